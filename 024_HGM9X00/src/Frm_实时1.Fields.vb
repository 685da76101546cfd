''' <summary>
''' The generator status screen's controls, as its designer creates them, and the start of its
''' display timer.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer container field for the form's components; none of the methods in this part of the
    ''' class read or set it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label30 is the caption SensorName rewrites for a default name ending in "1", with the sensor
    ''' text at word 411.
    ''' </summary>
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label31 is the caption SensorName rewrites for any other default name, with the sensor text
    ''' at word 458.
    ''' </summary>
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox7 is the ECU lamp group; ECUDataVisible hides it while word 39 of ModConfig is 0.
    ''' </summary>
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label123 is one of the four mains-side rows that ControlTypeVisible shows or hides together.
    ''' </summary>
    Friend WithEvents Label123 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label136 is another mains-side row that ControlTypeVisible toggles with Label123, Label138
    ''' and Label140.
    ''' </summary>
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label138 is hidden with the other mains rows when the model name is HGM9510, HGM9520,
    ''' HGM9530 or HGM9540.
    ''' </summary>
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label140 is the last of the four mains rows that share one visibility value in
    ''' ControlTypeVisible.
    ''' </summary>
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Label49 to Label55 are the seven input captions InputOutput fills, so Label49 shows input 1
    ''' (word 511) and Label55 shows input 7 (word 601).
    ''' </summary>
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Label80, Label81 and Label82 are the first three output captions, for words 685, 687 and
    ''' 689.
    ''' </summary>
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label24, Label23 and Label22 follow in that descending order as outputs 4 to 6, for words
    ''' 691, 693 and 695. Swapping their order in InputOutput would swap the captions.
    ''' </summary>
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' The display timer that the form's Load handler switches on, so it runs from the moment the
    ''' form has loaded.
    ''' </summary>
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage

    ''' <summary>
    ''' The timer is enabled here rather than at construction, so it cannot tick before the form's
    ''' controls are loaded.
    ''' </summary>
    Private Sub Frm_实时1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TmrDisplay.Enabled = True
    End Sub
    ''' <summary>
    ''' The captions beside the input and output lamps: the function each of the seven inputs (word
    ''' 511 on, 15 apart) and each of the six relay outputs (word 685 on, 2 apart) is set to.
    ''' </summary>
    Private Sub InputOutput()
        ' The position of a label in each array is its input or output number minus one. That
        ' position alone picks the configuration word, so reordering an array moves captions
        ' between lamps.
        Dim InLabels() As Label = {Label49, Label50, Label51, Label52, Label53, Label54, Label55}
        Dim OutLabels() As Label = {Label80, Label81, Label82, Label24, Label23, Label22}
        ' The loop bound comes from the array length. Adding an eighth input label would read word
        ' 511 + 15 × 7 = 616 with no other change.
        For k As Integer = 0 To InLabels.Length - 1
            ' Each input occupies a block of 15 words, and its function code is the first word of
            ' the block. For example, k = 2 reads ModConfig(541), and DInItemStr turns that code
            ' into the caption text.
            InLabels(k).Text = DInItemStr(ModConfig(511 + 15 * k))
        Next
        ' The bound again follows the array, so six labels read six words.
        For k As Integer = 0 To OutLabels.Length - 1
            ' Outputs are 2 words apart, so k = 0 reads word 685 and k = 5 reads 685 + 10 = 695.
            ' OutItemStr maps the stored function code to its text.
            OutLabels(k).Text = OutItemStr(ModConfig(685 + 2 * k))
        Next
    End Sub

    ''' <summary>
    ''' The ECU lamps show only when the engine type (word 39) is an ECU engine, not 0.
    ''' </summary>
    Private Sub ECUDataVisible()
        ' Any nonzero engine-type value shows the group. There is no range check, so an unknown
        ' nonzero code still shows the ECU lamps.
        GroupBox7.Visible = ModConfig(39) <> 0
    End Sub

    ''' <summary>
    ''' The switch and mains state rows show only for the models with a mains side: the bus models
    ''' (9510 to 9540) have none.
    ''' </summary>
    Private Sub ControlTypeVisible()
        ' Mains is False only when ConName exactly equals one of the four bus model names. Any
        ' other value, including an empty name, leaves the mains rows visible.
        Dim Mains As Boolean = Not (MonitoringControl.ConName = "HGM9510" Or MonitoringControl.ConName = "HGM9520" Or MonitoringControl.ConName = "HGM9530" Or MonitoringControl.ConName = "HGM9540")
        ' All four rows get the same value, so they always appear or disappear together.
        Label123.Visible = Mains
        Label136.Visible = Mains
        Label140.Visible = Mains
        Label138.Visible = Mains
    End Sub

    ''' <summary>
    ''' The caption of a programmable sensor: the name set in the configuration (the sensor texts at
    ''' 411 and 458), or its default name while none is set.
    ''' </summary>
    Private Sub SensorName(ByVal DefaultName As String)
        ' The label is chosen by the last character of DefaultName only. "Sensor 1" selects
        ' Label30, while "Sensor 2" or any name not ending in "1" selects Label31. A name such as
        ' "Sensor 11" would therefore also select Label30.
        Dim Caption As Label = IIf(DefaultName.EndsWith("1"), Label30, Label31)
        ' The same end-of-name test picks the text start, 411 for Label30 and 458 for Label31, so
        ' label and text stay paired. Trim makes a text of only spaces count as no name, and a
        ' name set with padding shows without it.
        Dim Name As String = Trim(GetSensorName(IIf(DefaultName.EndsWith("1"), 411, 458)))
        ' With a configured text of "  Oil temp  " the caption becomes "Oil temp". With "   " it
        ' falls back to DefaultName, so the caption is never left blank.
        Caption.Text = IIf(Name = "", DefaultName, Name)
    End Sub
End Class
