''' <summary>
''' Checks that constructing ClsChinaDay sizes its private arrays, read by reflection, and that
''' assigning a ChinaDateInfo yields an independent copy.
''' </summary>
Public Class ClsChinaDayTests
    <Fact>
    Public Sub NewSizesTheDataArrays()
        Dim day As New ClsChinaDay()
        ' The null-conditional turns an unset field into Nothing, which the NewLunarInfo check
        ' expects.
        Dim length = Function(name As String) CType(GetType(ClsChinaDay).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(day), Array)?.Length
        Assert.Equal(13, length("SolarMonth"))
        Assert.Equal(25, length("SolarTerm"))
        Assert.Equal(25, length("sTermInfo"))
        Assert.Equal(151, length("LunarInfo"))
        Assert.Null(length("NewLunarInfo"))
    End Sub

    <Fact>
    Public Sub ChinaDateInfoCopiesAreIndependent()
        Dim info As New ClsChinaDay.ChinaDateInfo()
        info.WestDate = "2026-12-23"
        info.Animal = "Horse"
        Dim copy = info
        copy.Animal = "Goat"
        Assert.Equal("Horse", info.Animal)
        Assert.Equal("2026-12-23", copy.WestDate)
        ' Term is never assigned, so it stays Nothing.
        Assert.Null(info.Term)
    End Sub
End Class
