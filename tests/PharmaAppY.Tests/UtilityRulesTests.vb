Imports Newtonsoft.Json.Linq
Imports PharmaLibUtility

''' <summary>
''' Rules of the own utility library that the screens rest on: era text, date arithmetic, conversion of API values.
''' </summary>
Public Class UtilityRulesTests

    <Fact>
    Public Sub WarekiText_ChangesEraAtBoundary()
        ' The boundary cases pass False twice and the later calls use the defaults; years are two
        ' digits, so an era's first year reads 01.
        Assert.Equal("昭和64年01月07日", ConvertFunctions.ConvWarekiYear("19890107", False, False))
        Assert.Equal("平成01年01月08日", ConvertFunctions.ConvWarekiYear("19890108", False, False))
        Assert.Equal("平成31年04月30日", ConvertFunctions.ConvWarekiYear("20190430"))
        Assert.Equal("令和01年05月01日", ConvertFunctions.ConvWarekiYear("20190501"))
    End Sub

    <Fact>
    Public Sub CalcAddDate_CrossesMonthAndYearEnd()
        ' The cases cross a month end, a leap-year February and a year end, and a negative count
        ' goes back one day.
        Assert.Equal("20260201", CalcFunctions.CalcAddDate("20260131", 1))
        Assert.Equal("20240301", CalcFunctions.CalcAddDate("20240228", 2))
        Assert.Equal("20270102", CalcFunctions.CalcAddDate("20261231", 2))
        Assert.Equal("20261130", CalcFunctions.CalcAddDate("20261201", -1))
    End Sub

    <Fact>
    Public Sub ConvStr_JsonNullAndDBNullGiveDefault()
        Dim objJson = JObject.Parse("{""a"":null,""b"":""薬局"",""c"":12}")
        ' A JSON null and a missing key, whose indexer gives Nothing, both yield the default.
        Assert.Equal("-", ConvertFunctions.ConvStr(objJson("a"), "-"))
        Assert.Equal("-", ConvertFunctions.ConvStr(objJson("missing"), "-"))
        Assert.Equal("薬局", ConvertFunctions.ConvStr(objJson("b"), "-"))
        ' A JSON number comes back as its text, here with the default left out.
        Assert.Equal("12", ConvertFunctions.ConvStr(objJson("c")))
        Assert.Equal("x", ConvertFunctions.ConvStr(DBNull.Value, "x"))
    End Sub

End Class
