''' <summary>
''' Holds two fixed tables of Short pairs: 41 rows in GSMAction and 8 in GSMAction1, with rows
''' grouped by their first value. It also holds WriteValueDes, which turns a Nothing string into an
''' empty one, strips null characters and trims surrounding spaces.
''' </summary>
Module GSM
	Public GSMAction(,) As Short = {{20, 0}, _
								 {20, 1}, _
								 {20, 2}, _
								 {20, 3}, _
								 {20, 4}, _
								 {20, 5}, _
								 {20, 6}, _
								 {20, 7}, _
								 {20, 8}, _
								 {20, 9}, _
								 {20, 10}, _
								 {20, 11}, _
								 {20, 12}, _
								 {20, 13}, _
								 {20, 14}, _
								 {20, 15}, _
								 {21, 0}, _
								 {21, 1}, _
								 {21, 4}, _
								 {21, 7}, _
								 {21, 8}, _
								 {21, 9}, _
								 {21, 10}, _
								 {21, 12}, _
								 {21, 14}, _
								 {22, 0}, _
								 {22, 2}, _
								 {22, 4}, _
								 {22, 5}, _
								 {22, 6}, _
								 {22, 8}, _
								 {22, 9}, _
								 {22, 10}, _
								 {27, 0}, _
								 {29, 0}, _
								 {29, 1}, _
								 {29, 2}, _
								 {29, 3}, _
								 {29, 4}, _
								 {29, 5}, _
								 {29, 6}}
	Public GSMAction1(,) As Short = {{34, 0}, _
								 {34, 1}, _
								 {34, 2}, _
								 {34, 3}, _
								 {34, 4}, _
								 {34, 5}, _
								 {34, 6}, _
								 {34, 7}}
	Public Sub WriteValueDes(ByVal GSMString As String, ByVal bitint As Integer)
		If GSMString Is Nothing Then
			GSMString = ""
		End If
		GSMString = Trim(GSMString.Replace(Chr(0), ""))
	End Sub
End Module
