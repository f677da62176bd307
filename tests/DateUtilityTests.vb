Imports Chrome
Imports Settings = Chrome.My.MySettings

Public Class DateUtilityTests
    Private ReadOnly util As New DateUtility

    ''' <summary>
    ''' nextMonth returns the day before the same date a month later, unpadded as d-M-yyyy. When
    ''' that day is missing, 30 and 31 January both give 28 February, in 2024 as well. Input without
    ''' dashes gives 0-0-0.
    ''' </summary>
    <Theory>
    <InlineData("15-03-2022", "14-4-2022")>
    <InlineData("15-12-2022", "14-1-2023")>
    <InlineData("01-05-2022", "1-6-2022")>
    <InlineData("30-01-2023", "28-2-2023")>
    <InlineData("31-01-2024", "28-2-2024")>
    <InlineData("2022", "0-0-0")>
    Public Sub NextMonthGivesTheDayBeforeTheSameDateNextMonth(datee As String, expected As String)
        Assert.Equal(expected, util.nextMonth(datee))
    End Sub

    ''' <summary>
    ''' addMonthsInCurrentDate pads day and month to two digits and carries whole years: 15-11-2022
    ''' plus 3 is 15-02-2023, and adding 12, 24 or 36 months to December stays in month 12. Slashes
    ''' give 0-0-0.
    ''' </summary>
    <Theory>
    <InlineData("15-11-2022", 3, "15-02-2023")>
    <InlineData("5-3-2022", 1, "05-04-2022")>
    <InlineData("15-01-2022", 11, "15-12-2022")>
    <InlineData("15-12-2022", 12, "15-12-2023")>
    <InlineData("15-12-2022", 24, "15-12-2024")>
    <InlineData("15-06-2022", 24, "15-06-2024")>
    <InlineData("15-12-2022", 36, "15-12-2025")>
    <InlineData("15/06/2022", 6, "0-0-0")>
    Public Sub AddMonthsRollsOverYears(datee As String, months As Integer, expected As String)
        Assert.Equal(expected, util.addMonthsInCurrentDate(datee, months))
    End Sub

    <Fact>
    Public Sub DateTimeFormatPadsOneDigitValues()
        Assert.Equal({"00", "09", "10", "2024"}, {0, 9, 10, 2024}.Select(Function(n) util.dateTimeFormatMethod(n)))
    End Sub

    <Fact>
    Public Sub OfflineTheUserIdComesFromTheSystemClock()
        ' With no server the live time is empty and haveInternetConnection ends False. The id then
        ' comes from the local clock as ddMMyyHHmmss, so it must match the second before or the
        ' second after the call. Its last two digits are stored in secondTime.
        Assert.Equal("", util.getLiveDateTime())
        Assert.False(Settings.Default.haveInternetConnection)
        Dim before = Now
        Dim id = util.userId()
        Dim after = Now
        Assert.Contains(id, {before.ToString("ddMMyyHHmmss"), after.ToString("ddMMyyHHmmss")})
        Assert.Equal(Settings.Default.secondTime, id.Substring(10))
    End Sub

    <Fact>
    Public Sub OnlineTheDateComesFromTheTimeService()
        Using New WebStandIn(Path.GetTempPath())
            ' Kolkata is UTC plus 330 minutes. The live string must begin with that date, and the
            ' day, month and year settings must hold its parts.
            Dim kolkata = Date.UtcNow.AddMinutes(330)
            Dim live = util.getLiveDateTime()
            Assert.StartsWith(kolkata.ToString("dd-MM-yyyy "), live)
            Assert.Equal(kolkata.ToString("dd-MM-yyyy"), Settings.Default.day & "-" & Settings.Default.month & "-" & Settings.Default.year)
            Assert.True(Settings.Default.haveInternetConnection)
        End Using
    End Sub
End Class
