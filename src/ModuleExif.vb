''' <summary>
''' Reads EXIF metadata from an image file through System.Drawing: the capture date, and GPS
''' latitude and longitude as decimal-degree strings. Each public function checks that the file
''' exists, loads a Bitmap, scans all of its property items and then disposes it. The coordinate
''' functions share GetExifPos for the degree-minute-second conversion and apply the hemisphere sign
''' after the scan, so tag order does not matter. A missing file yields "" for the date and "0" for
''' coordinates.
''' </summary>
Friend Module ModuleExif

	Public Function ExifSatueibi(ByVal FileName As String) As String

		Dim ret As String = ""

        '-- ファイルの存在を確認
        If Not System.IO.File.Exists(FileName) Then
            Return (ret)
        End If
		'-- ファイルのロードの確認とBitmapオブジェクトの生成
		Dim exifBmp As New System.Drawing.Bitmap(FileName)


		Dim pi As System.Drawing.Imaging.PropertyItem
		For Each pi In exifBmp.PropertyItems

            ' Tag 36867 is the EXIF original capture date, ASCII type 2, formatted yyyy:MM:dd
            ' HH:mm:ss and null-terminated.
            ' A camera whose clock was never set writes zeros or blanks, which leave ret empty.
            If pi.Id = 36867 And pi.Type = 2 Then

                Dim Satueibi As DateTime
                ' The null terminator is trimmed before parsing. A Nothing provider means the
                ' current culture is used, and assigning the DateTime to the String ret formats it
                ' in the current culture's style. If the tag repeats, the last valid one wins.
                If DateTime.TryParseExact(System.Text.Encoding.ASCII.GetString(pi.Value).Trim(vbNullChar), _
                                    "yyyy:MM:dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, Satueibi) Then ret = Satueibi

            End If
		Next pi
        exifBmp.Dispose()

        Return ret
	End Function

	Public Function ExifKeido(ByVal FileName As String) As String
		'Exifの経度を十進数で返す
		Dim pi As System.Drawing.Imaging.PropertyItem


		Dim ret As String = "0"

		'-- ファイルの存在を確認
		If Not System.IO.File.Exists(FileName) Then
			Return (ret)
		End If

		Dim exifBmp As New System.Drawing.Bitmap(FileName)
		Dim Seikei As Boolean = False

		For Each pi In exifBmp.PropertyItems
			' GPS tag 3 is the longitude reference; "W" makes the longitude negative.
			If pi.Id = 3 And pi.Type = 2 Then Seikei = System.Text.Encoding.ASCII.GetString(pi.Value).StartsWith("W")
			' Tag 4 holds the longitude as three unsigned rationals. Its value is stored as text,
			' so the sign step below parses it back with CDbl in the same culture.
			If pi.Id = 4 And pi.Type = 5 Then
				ret = GetExifPos(pi.Value).ToString
			End If
		Next pi
		exifBmp.Dispose()
		' For example, 139.75 with reference "W" becomes -139.75.
		If Seikei Then ret = (-CDbl(ret)).ToString

		Return ret
	End Function

	Public Function ExifIdo(ByVal Filename As String) As String
		'Exifの緯度を十進数で返す
		Dim pi As System.Drawing.Imaging.PropertyItem

		Dim ret As String = "0"

		'-- ファイルの存在を確認
		If Not System.IO.File.Exists(Filename) Then
			Return (ret)
		End If

		Dim exifBmp As New System.Drawing.Bitmap(Filename)
		Dim Minami As Boolean = False

		For Each pi In exifBmp.PropertyItems
			' GPS tag 1 is the latitude reference; "S" makes the latitude negative.
			If pi.Id = 1 And pi.Type = 2 Then Minami = System.Text.Encoding.ASCII.GetString(pi.Value).StartsWith("S")
			If pi.Id = 2 And pi.Type = 5 Then
				ret = GetExifPos(pi.Value).ToString
			End If
		Next pi
		exifBmp.Dispose()
		If Minami Then ret = (-CDbl(ret)).ToString

		Return ret
	End Function

	''' <summary>
	''' Pos holds three rationals for degrees, minutes and seconds, each made of two 4-byte
	''' little-endian unsigned integers with the numerator first. For example, 35/1, 30/1 and 36/1
	''' give 35 + 30/60 + 36/3600 = 35.51.
	''' </summary>
	Private Function GetExifPos(ByVal Pos() As Byte) As Double
		Dim ret As Double
		Dim Dosu2 As Double
		Dim Dosu As Double
		Dim Fun As Double
		Dim Fun2 As Double
		Dim Byou As Double
		Dim Byou2 As Double

		'度の計算
		Dosu = CDbl(Pos(0)) + CDbl(Pos(1) * &H100) + CDbl(Pos(2) * &H10000) + CDbl(Pos(3) * &H1000000)
		Dosu2 = CDbl(Pos(4))
		Dosu2 = Dosu2 + CDbl(Pos(5) * &H100)
		Dosu2 = Dosu2 + CDbl(Pos(6) * &H10000)
		Dosu2 = Dosu2 + CDbl(Pos(7) * &H1000000)
		ret = Dosu / Dosu2

		'分の計算
		Fun = CDbl(Pos(8))
		Fun = Fun + CDbl(Pos(9) * &H100)
		Fun = Fun + CDbl(Pos(10) * &H10000)
		Fun = Fun + CDbl(Pos(11) * &H1000000)
		Fun2 = CDbl(Pos(12))
		Fun2 = Fun2 + CDbl(Pos(13) * &H100)
		Fun2 = Fun2 + CDbl(Pos(14) * &H10000)
		Fun2 = Fun2 + CDbl(Pos(15) * &H1000000)

		' Dividing minutes by 60 here and seconds by 3600 below turns both into fractions of a
		' degree.
		Fun = Fun / Fun2 / 60
		'秒の計算
		Byou = CDbl(Pos(16))
		Byou = Byou + CDbl(Pos(17) * &H100)
		Byou = Byou + CDbl(Pos(18) * &H10000)
		Byou = Byou + CDbl(Pos(19) * &H1000000)
		Byou2 = CDbl(Pos(20))
		Byou2 = Byou2 + CDbl(Pos(21) * &H100)
		Byou2 = Byou2 + CDbl(Pos(22) * &H10000)
		Byou2 = Byou2 + CDbl(Pos(23) * &H1000000)

		Byou = Byou / Byou2 / 3600

		ret = ret + Fun + Byou

		Return ret
	End Function

End Module
