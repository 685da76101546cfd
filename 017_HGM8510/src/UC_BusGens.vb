' Shows up to 32 generator checkboxes as a 32-bit mask split into two 16-bit words: ReadValue
' ticks boxes from the words and SetValue packs the boxes back into one UInt32. Load must run
' before either, since it fills the array both use.
Imports NorleNix.Common

Public Class UC_BusGens
    Dim chks() As CheckBox
    Private Sub UC_BusGens_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Index i holds CB_(i+1), so bit i of the mask belongs to CB_(i+1).
        chks = New CheckBox(MaxGen - 1) {CB_1, CB_2, CB_3, CB_4, CB_5, CB_6, CB_7, CB_8, CB_9, CB_10, _
                                         CB_11, CB_12, CB_13, CB_14, CB_15, CB_16, CB_17, CB_18, CB_19, CB_20, _
                                         CB_21, CB_22, CB_23, CB_24, CB_25, CB_26, CB_27, CB_28, CB_29, CB_30, _
                                         CB_31, CB_32}
    End Sub

    Public Sub ReadValue(ByVal U_H As UInt16, ByVal U_L As UInt16)
        Dim i As Int32
        For i = 0 To 15
            ' Bit i of the low word drives box i; U_L = &H5 ticks CB_1 and CB_3.
            chks(i).Checked = ((U_L >> (i Mod 16)) And &H1) <> 0
        Next

        For i = 16 To 31
            chks(i).Checked = ((U_H >> ((i - 16) Mod 16)) And &H1) <> 0
        Next
    End Sub

    Public Function SetValue() As UInt32
        Dim i As Int32
        Dim temp As UInt32
        Dim t_H As UInt32
        temp = 0
        t_H = 0
        For i = 0 To MaxGen - 1
            If i < 16 Then
                SetValue(temp, i, chks(i).Checked)
            Else
                ' Mod 16 inside the helper sends index 16 to bit 0 of t_H, which becomes bit 16
                ' after the shift.
                SetValue(t_H, i, chks(i).Checked)
            End If
        Next
        Return (t_H << 16) Or temp
    End Function

    Private Sub SetValue(ByRef temValue As UInt16, ByVal index As Int32, ByVal flag As Boolean)
        ' A ticked box sets its bit and an unticked box clears it.
        temValue = IIf(flag, temValue Or (1 << (index Mod 16)), temValue And (Not (1 << (index Mod 16))))
    End Sub
    Public Sub Linguister()
        Dim i As Int32
        If Language = _Language.Chinese Then
            For i = 0 To MaxGen - 1
                ' Numbering starts at 0, so CB_1 is captioned "0#".
                Me.chks(i).Text = CStr(i) + "#机组"
            Next
        ElseIf Language = _Language.ChineseTrad Then
            For i = 0 To MaxGen - 1
                Me.chks(i).Text = CStr(i) + "#機組"
            Next
        Else
            For i = 0 To MaxGen - 1
                Me.chks(i).Text = CStr(i) + "# Gen"
            Next
        End If
    End Sub
End Class
