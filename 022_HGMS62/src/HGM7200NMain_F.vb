' Moves font and display-text data between the controller and the configuration blocks.
' ReadAllUnicode loads the stored character list into ConstHZ_Str and NewHZ_Str, and WriteZiKu
' appends any unseen Chinese characters to NewHZ_Str. String_Conversion_Config and
' Config_Conversion_String translate between strings and 16-bit config words using each
' character's position in that combined list. WriteFont writes glyph data and the list back to the
' device. Because stored words hold positions rather than characters, the list on the device must
' match the one used for encoding.
Imports NorleNix.Common
Imports System.Threading

Module HGM7200NMain_F
	''' <summary>
	''' Sets the progress bar according to whether a config write is under way. It then makes two
	''' function-9 calls at Chinese_Addr with arguments 0 and 1; the first failure sets WorkNum to 0
	''' and stops.
	''' </summary>
	Public Sub ClrFlashZK()
		If ComCmd.WConfig Then
			ProgressBar.Value = 10
		Else
			ProgressBar.Value = 35
		End If
		If ReadWriteZiKu(0, 9, Chinese_Addr, 0, "0", -1, -1) = False Then
			WorkNum = 0
			Exit Sub
		End If
		If ReadWriteZiKu(0, 9, Chinese_Addr, 1, "0", -1, -1) = False Then
			WorkNum = 0
			Exit Sub
		End If
	End Sub

	Public Function WriteFont(ByVal startBarValue As Integer, ByVal endBarValue As Integer) As Boolean
		Try
			Dim i As UInt16	'下标循环
			Dim ConstHZ_StrLenInt As Integer	'已有的汉字数据长度
			ProgressBar.Value = startBarValue
			' Two function-9 calls with 0 and 1 precede the 200 ms wait and the function-10 data
			' write, the same order WriteFlashString uses.
			If ReadWrite_09_10(0, 9, 1, 0, 0, "0") = False Then Return False

			If ReadWrite_09_10(0, 9, 1, 0, 1, "0") = False Then Return False

			Thread.Sleep(200)
			ByteNum = ""
			' Glyph data is appended in ConstHZ_Str-then-NewHZ_Str order, the same order whose
			' positions String_Conversion_Config encodes.
			ConstHZ_StrLenInt = Len(ConstHZ_Str & NewHZ_Str)
			For i = 1 To ConstHZ_StrLenInt
				ByteNum &= GetZiku(AscW(Mid$(ConstHZ_Str & NewHZ_Str, i, 1)))
			Next
			If ReadWrite_09_10(0, 10, 1, 0, Len(ByteNum) / 2, ByteNum) = False Then Return False

			If ReadWrite_09_10(0, 9, 1, 0, 2, "0") = False Then Return False

			' Writes the new-character count to ChineseUcode_Addr + 1, the register ReadAllUnicode
			' reads back as InData(1).
			If ReadWriteData(0, 6, ChineseUcode_Addr + 1, Len(NewHZ_Str), 0, -1) = False Then
				Return False
			End If

			ByteNum = ""
			Dim WordStr As String
			For Each WordStr In NewHZ_Str
				ByteNum &= Right("0000" & Hex(AscW(WordStr)), 4)
			Next

			i = 0
			Dim WordChar As Char
			For Each WordChar In NewHZ_Str
				' New codes go after the stored ones. With 100 constant characters, the second new
				' one (i = 1) lands at ChineseUcode_Addr + 105, matching the +4 start
				' ReadAllUnicode reads from.
				If ReadWriteData(0, 6, ChineseUcode_Addr + Len(ConstHZ_Str) + 4 + i, WordChar, 0, -1) = False Then
					Return False
				End If
				i += 1
			Next
			Return True
		Catch Ex As Exception
			Return False
		End Try
	End Function

	'写mainotherString_Addr 'Start_001E，字符串区。写入必要的英文
	Public Function WriteFlashString() As Boolean
		' Follows the same 9/0, 9/1, wait, 10 sequence as WriteFont, but sends MenuString with its
		' length as the count.
		If ReadWriteZiKu(0, 9, mainotherString_Addr, 0, "0", -1, -1) = False Then Return False
		If ReadWriteZiKu(0, 9, mainotherString_Addr, 1, "0", -1, -1) = False Then Return False
		Thread.Sleep(200)	' Dormir 200ms
		If ReadWriteZiKu(0, 10, mainotherString_Addr, Len(MenuString), MenuString, 50, 100) = False Then
			Return False
		End If
		Return True
	End Function

	'功能:读取所有的收藏汉字，放在ConstHZ_Str 中，将加载到字库中的汉字，放在NewHZ_Str中
	Public Function ReadAllUnicode() As Boolean
		Dim ReadWriteDataFlag As Boolean = False
		Dim unicodeAddrint As UInt16
		Dim NewWordcountint As UInt16
		Dim tmpInt As Integer

		' The two header registers are read first because their sum sets how many character
		' registers follow at ChineseUcode_Addr + 4.
		If ReadWriteData(ModAddr, 3, ChineseUcode_Addr, 2, 0, -1) = False Then
			Return False
		Else
			'【1000，0089】汉字个数，首两个字节存放【预存储汉字区】的UNICODE水平，再两个字节存放【预存储汉字区】的UNICODE数量。
			'【1001，0089】新增汉字存储区
			unicodeAddrint = InData(0)
			NewWordcountint = InData(1)
		End If

		If ReadWriteData(ModAddr, 3, ChineseUcode_Addr + 4, unicodeAddrint + NewWordcountint, 0, -1) = False Then
			Return False
		End If

		ConstHZ_Str = ""
		NewHZ_Str = ""
		' Example: counts 3 and 2 read five codes; InData(0) to InData(2) become ConstHZ_Str and
		' InData(3) to InData(4) become NewHZ_Str. With both counts zero the loop never runs and
		' both strings stay empty.
		For tmpInt = 0 To (unicodeAddrint + NewWordcountint - 1)
			If tmpInt < unicodeAddrint Then
				ConstHZ_Str &= ChrW(InData(tmpInt))
			Else
				NewHZ_Str &= ChrW(InData(tmpInt))
			End If
		Next

		Return True
	End Function

	Public Function String_to_Config() As Boolean
		Try
			' WriteZiKu runs before each conversion so that any new character is already in
			' NewHZ_Str; otherwise it would be encoded as a space. The start offsets and 10-word
			' length here must match those in Config_to_String.
			WriteZiKu(Config_string.传感器4字符串)
			String_Conversion_Config(Config_string.传感器4字符串, BigConfig_2000, 175, 10)

			WriteZiKu(Config_string.传感器5字符串)
			String_Conversion_Config(Config_string.传感器5字符串, BigConfig_2000, 219, 10)

			WriteZiKu(Config_string.开关量输入口1显示字符串)
			String_Conversion_Config(Config_string.开关量输入口1显示字符串, BigConfig_2500, 5, 10)
			WriteZiKu(Config_string.开关量输入口2显示字符串)
			String_Conversion_Config(Config_string.开关量输入口2显示字符串, BigConfig_2500, 20, 10)
			WriteZiKu(Config_string.开关量输入口3显示字符串)
			String_Conversion_Config(Config_string.开关量输入口3显示字符串, BigConfig_2500, 35, 10)
			WriteZiKu(Config_string.开关量输入口4显示字符串)
			String_Conversion_Config(Config_string.开关量输入口4显示字符串, BigConfig_2500, 50, 10)
			WriteZiKu(Config_string.开关量输入口5显示字符串)
			String_Conversion_Config(Config_string.开关量输入口5显示字符串, BigConfig_2500, 65, 10)
			WriteZiKu(Config_string.开关量输入口6显示字符串)
			String_Conversion_Config(Config_string.开关量输入口6显示字符串, BigConfig_2500, 80, 10)
			WriteZiKu(Config_string.开关量输入口7显示字符串)
			String_Conversion_Config(Config_string.开关量输入口7显示字符串, BigConfig_2500, 95, 10)
			WriteZiKu(Config_string.开关量输入口8显示字符串)
			String_Conversion_Config(Config_string.开关量输入口8显示字符串, BigConfig_2500, 110, 10)
			WriteZiKu(Config_string.开关量输入口9显示字符串)
			String_Conversion_Config(Config_string.开关量输入口9显示字符串, BigConfig_2500, 125, 10)

			WriteZiKu(Config_string.维护警告字符串)
			String_Conversion_Config(Config_string.维护警告字符串, BigConfig_1900, 84, 10)
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	Public Sub WriteZiKu(ByVal NewStr As String)
		NewStr = Trim(NewStr)
		'将字符串不在收藏区的汉字全部记入NewHZ_Str中，在后续写码表的时候，全部写入。每写一次码表就清空NewHZ_Str
		Dim Word As String
		' Only characters above code 255 are collected. Checking both strings means a character
		' repeated within NewStr is added once.
		For Each Word In NewStr
			If AscW(Word) > 255 Then	'中文字符
				If InStr(ConstHZ_Str, Word) = 0 And InStr(NewHZ_Str, Word) = 0 Then
					Flag_WriteNewWord = True
					NewHZ_Str &= Word
				End If
			End If
		Next
	End Sub

	Public Sub String_Conversion_Config(ByVal inString As String, ByRef Config As BigConfig, ByVal Start As UInt16, ByVal Length As UInt16)
		Dim ByteList As New List(Of Byte)
		Dim AllChineseString As String = ConstHZ_Str & NewHZ_Str
		Dim Word As String
		Dim Chratindex As UInt16
		For Each Word In inString
			' Encodes a Chinese character's 1-based position p as two bytes, 250 + (p-1)\256 then
			' (p-1) And 255; for example, p = 300 gives 251 and 43. A character missing from the
			' list becomes one space byte, and any other character is stored as its Asc byte.
			If AscW(Word) > 255 Then
				Chratindex = InStr(AllChineseString, Word)
				If Chratindex = 0 Then
					ByteList.Add(32)
				Else
					ByteList.Add(250 + (Chratindex - 1) \ 256)
					ByteList.Add((Chratindex - 1) And 255)
				End If
			Else
				ByteList.Add((Asc(Word)))
			End If
		Next

		Dim i As Int32
		' Pads with spaces or cuts so that every target word gets a byte pair.
		If ByteList.Count < Length * 2 Then
			For i = 0 To Length * 2 - ByteList.Count - 1
				ByteList.Add(32)
			Next
		ElseIf ByteList.Count > Length * 2 Then
			ByteList.RemoveRange(20, ByteList.Count - Length * 2)
		End If

		' Packs each byte pair low byte first: "AB" gives 66 * 256 + 65 = 16961 in the first word.
		For i = 0 To Length - 1
			Config.ConfigList(Start + i).IndataValue = ByteList(i * 2 + 1) * 256 + ByteList(i * 2)
		Next
	End Sub

	''' <summary>
	''' Expects ConstHZ_Str and NewHZ_Str to hold the list used when the words were encoded, as they
	''' do after ReadAllUnicode.
	''' </summary>
	Public Sub Config_to_String()
		Config_string.传感器4字符串 = Trim(Config_Conversion_String(BigConfig_2000, 175, 10))
		Config_string.传感器5字符串 = Trim(Config_Conversion_String(BigConfig_2000, 219, 10))

		Config_string.开关量输入口1显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 5, 10))
		Config_string.开关量输入口2显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 20, 10))
		Config_string.开关量输入口3显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 35, 10))
		Config_string.开关量输入口4显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 50, 10))
		Config_string.开关量输入口5显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 65, 10))
		Config_string.开关量输入口6显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 80, 10))
		Config_string.开关量输入口7显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 95, 10))
		Config_string.开关量输入口8显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 110, 10))
		Config_string.开关量输入口9显示字符串 = Trim(Config_Conversion_String(BigConfig_2500, 125, 10))

		Config_string.维护警告字符串 = Trim(Config_Conversion_String(BigConfig_1900, 84, 10))
	End Sub

	Public Function Config_Conversion_String(ByRef Config As BigConfig, ByVal Start As Short, ByVal Length As Short) As String
		Dim ByteList As New List(Of Byte)
		Dim OutString As String = ""
		Dim AllChineseString As String = ConstHZ_Str & NewHZ_Str
		Dim i As Integer, ChrAtIndex As Integer

		For i = 0 To Length - 1
			' Unpacks each word low byte first, reversing the packing in String_Conversion_Config.
			ByteList.Add(Config.ConfigList(Start + i).IndataValue And 255)
			ByteList.Add(Config.ConfigList(Start + i).IndataValue >> 8)
		Next

		For i = 0 To ByteList.Count - 1
			' A byte of 250 or more starts a two-byte code: 251 and 43 give index 299, the 300th
			' character. A lead byte at the end of the list, or an index past the character list,
			' yields a space. In every case i is advanced to skip the second byte.
			If ByteList(i) >= 250 Then
				ChrAtIndex = If(i + 1 < ByteList.Count, (ByteList(i) - 250) * 256 + ByteList(i + 1), Len(AllChineseString))
				If ChrAtIndex >= Len(AllChineseString) Then	'20150204 汉字越界时，置为空格
					OutString &= " "
				Else
					OutString &= AllChineseString(ChrAtIndex)
				End If
				i += 1
			Else
				OutString &= Chr(ByteList(i))
			End If
		Next
		Return Trim(OutString)
	End Function
End Module
