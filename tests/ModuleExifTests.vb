''' <summary>
''' The rules that every job's position rests on: ExifKeido and ExifIdo read the GPS tags through
''' GetExifPos, and give "0" where there is nothing to read.
''' </summary>
Public Class ModuleExifTests

    Friend Shared Function Data(image As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", image)
    End Function

    <Fact>
    Public Sub PositionIsZeroForAMissingFileOrAnImageWithoutGpsTags()
        Assert.Equal({"0", "0"}, {ModuleExif.ExifKeido(Data("missing.jpg")), ModuleExif.ExifIdo(Data("missing.jpg"))})
        Assert.Equal({"0", "0"}, {ModuleExif.ExifKeido(Data("nogps.jpg")), ModuleExif.ExifIdo(Data("nogps.jpg"))})
    End Sub

    <Fact>
    Public Sub DegreesMinutesAndSecondsEachDivideByTheirOwnDenominator()
        ' rational.jpg holds the latitude 71/2 degrees, 21/2 minutes, 3000/100 seconds.
        Assert.Equal(35.5 + 10.5 / 60 + 30 / 3600, CDbl(ModuleExif.ExifIdo(Data("rational.jpg"))), 9)
        Assert.Equal(139.7, CDbl(ModuleExif.ExifKeido(Data("rational.jpg"))), 9)
    End Sub

    <Fact>
    Public Sub WesternLongitudeAndSouthernLatitudeAreNegative()
        ' southwest.jpg is gps.jpg with the references W and S.
        Assert.Equal(-139.7, CDbl(ModuleExif.ExifKeido(Data("southwest.jpg"))), 9)
        Assert.Equal(-35.675, CDbl(ModuleExif.ExifIdo(Data("southwest.jpg"))), 9)
    End Sub

    <Fact>
    Public Sub CaptureDateIsReadAndEmptyWhereTheCameraClockWasNeverSet()
        Assert.Equal(#5/6/2024 7:08:09 AM#, CDate(ModuleExif.ExifSatueibi(Data("gps.jpg"))))
        ' nogps.jpg carries the capture date 0000:00:00 00:00:00.
        Assert.Equal("", ModuleExif.ExifSatueibi(Data("nogps.jpg")))
    End Sub

End Class
