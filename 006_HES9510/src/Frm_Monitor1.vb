' Sets the captions of a monitoring form's group boxes and labels from the current Language value,
' choosing one of three fixed caption sets. The fields hold the controls, and Linguister writes a
' caption into each of them. The captions cover electrical readings for a bus section, a load
' section and a new-energy section. Language and the _Language enumeration come from the imported
' NorleNix.Common namespace. Linguister only writes Text, so the controls must already be created
' when it runs.
Imports System.Windows.Forms
Imports NorleNix.Common

Partial Public Class Frm_Monitor1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in the class can bind to their events. Each
    ''' field must hold a created control before Linguister runs, because assigning Text through a
    ''' field that is Nothing raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents G1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents G3 As System.Windows.Forms.GroupBox
    Friend WithEvents l6 As System.Windows.Forms.Label
    Friend WithEvents l5 As System.Windows.Forms.Label
    Friend WithEvents l7 As System.Windows.Forms.Label
    Friend WithEvents l8 As System.Windows.Forms.Label
    Friend WithEvents G4 As System.Windows.Forms.GroupBox
    Friend WithEvents G10 As System.Windows.Forms.GroupBox
    Friend WithEvents l12 As System.Windows.Forms.Label
    Friend WithEvents G8 As System.Windows.Forms.GroupBox
    Friend WithEvents l10 As System.Windows.Forms.Label
    Friend WithEvents G9 As System.Windows.Forms.GroupBox
    Friend WithEvents l11 As System.Windows.Forms.Label
    Friend WithEvents G5 As System.Windows.Forms.GroupBox
    Friend WithEvents G7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label

    ''' <summary>
    ''' Picks one caption set from Language and assigns the Text of every control declared above.
    ''' Only Text changes, so layout and the values shown elsewhere on the form stay as they were.
    ''' Running it again after Language changes overwrites the old captions cleanly, because all
    ''' three branches set the same controls.
    ''' </summary>
    Private Sub Linguister()
        ' _Language.ch selects simplified Chinese captions and _Language.tw selects traditional
        ' Chinese. Any other value falls through to the English captions, including an enumeration
        ' member added later.
        If Language = _Language.ch Then
            Me.G1.Text = "电参量显示"
            Me.G3.Text = "母排"
            Me.l5.Text = "L1相序"
            Me.l6.Text = "L2相序"
            Me.l7.Text = "L3相序"
            Me.l8.Text = "频率"

            ' In the load section the group headers carry the unit in parentheses, while the total
            ' and average labels inside them carry none.
            Me.G4.Text = "负载"
            Me.G5.Text = "电流(A)"
            Me.G7.Text = "有功功率(kW)"
            Me.Label45.Text = "总有功功率"
            Me.G9.Text = "无功功率(kvar)"
            Me.l11.Text = "总无功功率"
            Me.G8.Text = "视在功率(kVA)"
            Me.l10.Text = "总视在功率"
            Me.G10.Text = "功率因数"
            Me.l12.Text = "平均功率因数"

            Me.Label202.Text = "负序电流百分比"
            Me.Label204.Text = "零序电流百分比"
            Me.Label206.Text = "负序电流"

            ' In the new-energy section, the first four labels reuse the bus phase and frequency
            ' captions. The next eight give output and target percentages, then cumulative
            ' generation time, cumulative energy and output power.
            Me.GroupBox1.Text = "新能源"
            Me.Label58.Text = "L1相序"
            Me.Label55.Text = "L2相序"
            Me.Label67.Text = "L3相序"
            Me.Label83.Text = "频率"
            Me.Label29.Text = "有功功率输出百分比"
            Me.Label23.Text = "无功功率输出百分比"
            Me.Label27.Text = "有功功率目标百分比"
            Me.Label25.Text = "无功功率目标百分比"
            Me.Label31.Text = "累计发电时间"
            Me.Label49.Text = "累计发电"
            Me.Label56.Text = "输出有功功率"
            Me.Label57.Text = "输出无功功率"


            ' The same four captions (cumulative time, cumulative energy, active output and
            ' reactive output) repeat for three more label groups: 100/95/96/94, 132/130/131/128
            ' and 183/181/182/178. Keep all groups in step when editing one.
            Me.Label100.Text = "累计发电时间"
            Me.Label95.Text = "累计发电"
            Me.Label96.Text = "输出有功功率"
            Me.Label94.Text = "输出无功功率"

            Me.Label132.Text = "累计发电时间"
            Me.Label130.Text = "累计发电"
            Me.Label131.Text = "输出有功功率"
            Me.Label128.Text = "输出无功功率"

            Me.Label183.Text = "累计发电时间"
            Me.Label181.Text = "累计发电"
            Me.Label182.Text = "输出有功功率"
            Me.Label178.Text = "输出无功功率"

        ElseIf Language = _Language.tw Then
            Me.G1.Text = "電參量顯示"
            Me.G3.Text = "母排"
            Me.l5.Text = "L1相序"
            Me.l6.Text = "L2相序"
            Me.l7.Text = "L3相序"
            Me.l8.Text = "頻率"

            Me.G4.Text = "負載"
            Me.G5.Text = "電流(A)"
            Me.G7.Text = "有功功率(kW)"
            Me.Label45.Text = "總有功功率"
            Me.G9.Text = "無功功率(kvar)"
            Me.l11.Text = "總無功功率"
            Me.G8.Text = "視在功率(kVA)"
            Me.l10.Text = "總視在功率"
            Me.G10.Text = "功率因數"
            Me.l12.Text = "平均功率因數"


            Me.Label202.Text = "負序電流百分比"
            Me.Label204.Text = "零序電流百分比"
            Me.Label206.Text = "負序電流"

            Me.GroupBox1.Text = "新能源"
            Me.Label58.Text = "L1相序"
            Me.Label55.Text = "L2相序"
            Me.Label67.Text = "L3相序"
            Me.Label83.Text = "頻率"
            Me.Label29.Text = "有功功率輸出百分比"
            Me.Label23.Text = "無功功率輸出百分比"
            Me.Label27.Text = "有功功率目標百分比"
            Me.Label25.Text = "無功功率目標百分比"
            Me.Label31.Text = "累計發電時間"
            Me.Label49.Text = "累計發電"
            Me.Label56.Text = "輸出有功功率"
            Me.Label57.Text = "輸出無功功率"


            Me.Label100.Text = "累計發電時間"
            Me.Label95.Text = "累計發電"
            Me.Label96.Text = "輸出有功功率"
            Me.Label94.Text = "輸出無功功率"

            Me.Label132.Text = "累計發電時間"
            Me.Label130.Text = "累計發電"
            Me.Label131.Text = "輸出有功功率"
            Me.Label128.Text = "輸出無功功率"


            Me.Label183.Text = "累計發電時間"
            Me.Label181.Text = "累計發電"
            Me.Label182.Text = "輸出有功功率"
            Me.Label178.Text = "輸出無功功率"
        Else
            ' The English captions are terser. Totals read just Total or Avg because the group
            ' header names the quantity, and the generation labels fold their unit into the text,
            ' for example Total(h) and Total(kWh), where the Chinese captions carry no unit.
            Me.G1.Text = "Electricity Quantity"
            Me.G3.Text = "Bus"
            Me.l5.Text = "L1Phase"
            Me.l6.Text = "L2Phase"
            Me.l7.Text = "L3Phase"
            Me.l8.Text = "Frequency"

            Me.G4.Text = "Load"
            Me.G5.Text = "Current(A)"
            Me.G7.Text = "Active Power(kW)"
            Me.Label45.Text = "Total"
            Me.G9.Text = "Reactive Power(kvar)"
            Me.l11.Text = "Total"
            Me.G8.Text = "Apparent Power(kVA)"
            Me.l10.Text = "Total"
            Me.G10.Text = "Power Factor"
            Me.l12.Text = "Avg"


            ' PCT stands for percentage here, matching 百分比 in the Chinese branches.
            Me.Label202.Text = "Negative Sequence Current PCT"
            Me.Label204.Text = "Earth Fault Current PCT"
            Me.Label206.Text = "Negative Sequence Current"

            Me.GroupBox1.Text = "New Energy"
            Me.Label58.Text = "L1Phase"
            Me.Label55.Text = "L2Phase"
            Me.Label67.Text = "L3Phase"
            Me.Label83.Text = "Frequency"
            Me.Label29.Text = "kW Output PCT"
            Me.Label23.Text = "kvar Output PCT"
            Me.Label27.Text = "kW Target PCT"
            Me.Label25.Text = "kvar Target PCT"
            Me.Label31.Text = "Total(h)"
            Me.Label49.Text = "Total(kWh)"
            Me.Label56.Text = "Output(kW)"
            Me.Label57.Text = "Output(kvar)"


            Me.Label100.Text = "Total(h)"
            Me.Label95.Text = "Total(kWh)"
            Me.Label96.Text = "Output(kW)"
            Me.Label94.Text = "Output(kvar)"

            Me.Label132.Text = "Total(h)"
            Me.Label130.Text = "Total(kWh)"
            Me.Label131.Text = "Output(kW)"
            Me.Label128.Text = "Output(kvar)"

            Me.Label183.Text = "Total(h)"
            Me.Label181.Text = "Total(kWh)"
            Me.Label182.Text = "Output(kW)"
            Me.Label178.Text = "Output(kvar)"
        End If
    End Sub

End Class
