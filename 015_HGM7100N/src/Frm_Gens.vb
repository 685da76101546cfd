' Edits a block of generator settings held in BigConfig_1300.ConfigList (entries 0 to 8 plus 37
' and 38) through a combo box, numeric EditConfig controls and check boxes. On load the combo is
' filled and captions set before ReadValue copies the list into the controls. WriteValue copies
' the controls back when the form closes, and each time the form is re-enabled ReadValueFlag
' decides which of the two directions runs. Value-change handlers keep the pole count even and
' show the on-load voltage and frequency as a percentage plus a computed absolute value.
Option Explicit On
Public Class Frm_Gens


  ''' <summary>
  ''' Only the change to enabled acts; disabling does nothing, so data moves once each time the form
  ''' comes back into use.
  ''' </summary>
  Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    If (Me.Enabled = True) Then
      If ReadValueFlag = True Then
        ReadValue()
      Else
        WriteValue()
      End If
    End If
  End Sub
  ''' <summary>
  ''' Closing always writes, so edits reach the shared list even if the form was never re-enabled
  ''' after them.
  ''' </summary>
  Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Call WriteValue()
  End Sub
  ''' <summary>
  ''' Items must be added before ReadValue, because setting SelectedIndex beyond the item count
  ''' throws and would end the read early in its Catch.
  ''' </summary>
  Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Common_7100N.AddComboItem(ComboBox0, MainsType_C, MainsType_TW, MainsType_E)
    Call Linguister()
    Call ReadValue()
  End Sub

  Private Sub ReadValue()
    ' Any exception stops the copy at the failing entry, leaves the later controls unchanged and
    ' shows a single message.
    Try
      ComboBox0.SelectedIndex = BigConfig_1300.ConfigList(0).IndataValue
      EditConfig_1.CValue = BigConfig_1300.ConfigList(1).IndataValue
      EditConfig_3.CValue = BigConfig_1300.ConfigList(2).IndataValue
      EditConfig_sfdjxx_dzeddy.CValue = BigConfig_1300.ConfigList(3).IndataValue
      EditConfig_6.CValue = BigConfig_1300.ConfigList(4).IndataValue
      EditConfig_2.CValue = BigConfig_1300.ConfigList(5).IndataValue
      ' Only a stored 1 checks a box; 0 or any other number clears it.
      CheckBox2.Checked = IIf(BigConfig_1300.ConfigList(37).IndataValue = 1, True, False)
      CheckBox5.Checked = IIf(BigConfig_1300.ConfigList(38).IndataValue = 1, True, False)

      CheckBox1.Checked = IIf(BigConfig_1300.ConfigList(6).IndataValue = 1, True, False)
      EditConfig_4.CValue = BigConfig_1300.ConfigList(7).IndataValue
      EditConfig_5.CValue = BigConfig_1300.ConfigList(8).IndataValue
      ' Called directly because CheckedChanged fires only on an actual change; if the stored flag
      ' matches the box's current state, GroupBox1 would otherwise keep a stale Enabled value.
      Call Me.CheckBox1_CheckedChanged(New Object(), New System.EventArgs())
    Catch ex As Exception
      MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
    End Try
  End Sub
  ''' <summary>
  ''' Mirrors ReadValue index for index, and check boxes are stored as 1 or 0. A failure partway
  ''' leaves the earlier entries already overwritten.
  ''' </summary>
  Private Sub WriteValue()
    Try
      BigConfig_1300.ConfigList(0).IndataValue = ComboBox0.SelectedIndex
      BigConfig_1300.ConfigList(1).IndataValue = EditConfig_1.CValue
      BigConfig_1300.ConfigList(2).IndataValue = EditConfig_3.CValue
      BigConfig_1300.ConfigList(3).IndataValue = EditConfig_sfdjxx_dzeddy.CValue
      BigConfig_1300.ConfigList(4).IndataValue = EditConfig_6.CValue
      BigConfig_1300.ConfigList(5).IndataValue = EditConfig_2.CValue
      BigConfig_1300.ConfigList(37).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
      BigConfig_1300.ConfigList(38).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)

      BigConfig_1300.ConfigList(6).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
      BigConfig_1300.ConfigList(7).IndataValue = EditConfig_4.CValue
      BigConfig_1300.ConfigList(8).IndataValue = EditConfig_5.CValue
    Catch ex As Exception
      MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
    End Try
  End Sub

  ''' <summary>
  ''' Any language other than C or TW falls through to the English captions.
  ''' </summary>
  Public Sub Linguister()

    If NorleNix.Common.Language = NorleNix.Common._Language.C Then
      GroupBox6.Text = "发电机选项"
      CheckBox1.Text = "电压互感器"
      Label0.Text = "供电系统"
      Me.EditConfig_1.CName = "发电机极数"
      Me.EditConfig_3.CName = "额定电压"
      Me.EditConfig_sfdjxx_dzeddy.CName = "带载电压"
      Me.EditConfig_6.CName = "额定频率"
      Me.EditConfig_2.CName = "带载频率"
      CheckBox2.Text = "缺相"
      CheckBox5.Text = "逆相"

      EditConfig_4.CName = "初级电压"
      EditConfig_5.CName = "次级电压"
    ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
      GroupBox6.Text = "發電機選項"
      CheckBox1.Text = "電壓互感器"
      Label0.Text = "供電系統"
      Me.EditConfig_1.CName = "發電機極數"
      Me.EditConfig_3.CName = "額定電壓"
      Me.EditConfig_sfdjxx_dzeddy.CName = "帶載電壓"
      Me.EditConfig_6.CName = "額定頻率"
      Me.EditConfig_2.CName = "帶載頻率"
      CheckBox2.Text = "缺相"
      CheckBox5.Text = "逆相"

      EditConfig_4.CName = "初級電壓"
      EditConfig_5.CName = "次級電壓"
    Else
      GroupBox6.Text = "Generator"
      CheckBox1.Text = "Voltage Transform(PT)"
      Label0.Text = "AC System"
      Me.EditConfig_1.CName = "Poles"
      Me.EditConfig_3.CName = "Rated Voltage"
      Me.EditConfig_sfdjxx_dzeddy.CName = "Voltage On Load"
      Me.EditConfig_6.CName = "Rated Frequency"
      Me.EditConfig_2.CName = "Frequency On Load"
      CheckBox2.Text = "Loss Of Phase"
      CheckBox5.Text = "Reverse Phase"

      EditConfig_4.CName = "PT Primary"
      EditConfig_5.CName = "PT Secondary"
    End If
  End Sub

  Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
    ' Odd pole counts are raised to the next even number, e.g. 5 becomes 6 and -3 becomes -2,
    ' since Mod keeps the sign and -3 Mod 2 is -1.
    If EditConfig_1.CValue Mod 2 <> 0 Then
      EditConfig_1.CValue += 1
    End If
  End Sub

  Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
    ' Built from both voltage fields, so a change to either one refreshes it. Integer division
    ' truncates: rated 400 with 95 shows "95%(380V)", and 401 with 95 also gives 380 rather than
    ' 380.95.
    EditConfig_sfdjxx_dzeddy.CView = EditConfig_sfdjxx_dzeddy.CValue & "%(" & EditConfig_3.CValue * EditConfig_sfdjxx_dzeddy.CValue \ 100 & "V)"
  End Sub

  Private Sub EditConfig_sfdjxx_dzeddy_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_sfdjxx_dzeddy.CValueChange
    ' Same text as the rated-voltage handler, so the display matches whichever field changed last.
    EditConfig_sfdjxx_dzeddy.CView = EditConfig_sfdjxx_dzeddy.CValue & "%(" & EditConfig_3.CValue * EditConfig_sfdjxx_dzeddy.CValue \ 100 & "V)"
  End Sub
  Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
    ' Divides by 1000 rather than 100, e.g. 500 with 98 shows "98%(49Hz)"; the on-load frequency
    ' handler below builds the same text.
    EditConfig_2.CView = EditConfig_2.CValue & "%(" & EditConfig_6.CValue * EditConfig_2.CValue \ 1000 & "Hz)"
  End Sub

  Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
    EditConfig_2.CView = EditConfig_2.CValue & "%(" & EditConfig_6.CValue * EditConfig_2.CValue \ 1000 & "Hz)"
  End Sub

  Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
    ' The group's Enabled state simply follows the box.
    GroupBox1.Enabled = CheckBox1.Checked
  End Sub

End Class
