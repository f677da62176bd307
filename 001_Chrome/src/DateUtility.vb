' Gets the current date and time from an online time service, falling back to a second service and
' then to the local clock, and returns it as a dd-MM-yyyy HH:mm:ss string. getLiveDateTime and
' getSystemDateTime both write the zero-padded parts into the day, month, year, hourTime,
' minuteTime and secondTime settings. currentDate and userId read those settings back, so they
' reflect whichever fetch ran last. The remaining methods do month arithmetic on dash-separated
' day-month-year strings.
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json

Public Class DateUtility

    Private request As WebRequest
    ''' <summary>
    ''' Scratch holders for the parts parsed in getLiveDateTime; they keep the last fetch's values
    ''' between calls.
    ''' </summary>
    Dim day = 0
    Dim month = 0
    Dim year = 0
    Dim hour = 0
    Dim minute = 0
    Dim second = 0


    ''' <summary>
    ''' Checks connectivity first, then tries the primary service, and moves to the secondary
    ''' service on any exception, including the 3-second timeout. It returns an empty string when
    ''' offline or when both services fail, and callers test for that empty string.
    ''' </summary>
    Public Function getLiveDateTime() As String
        If haveInternetConnection() Then
            Try
                request = WebRequest.Create("http://worldtimeapi.org/api/timezone/Asia/Kolkata")
                request.Timeout = 3000
                Dim response As WebResponse = request.GetResponse()
                Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
                Dim result As String = reader.ReadToEnd()
                response.Close()
                Dim obj As OnlineDateBean = JsonConvert.DeserializeObject(Of OnlineDateBean)(result)

                Dim dateTime As String = obj.datetime
                ' For "2022-09-01T14:05:09.123+05:30", the part before "T" gives year, month and
                ' day, and the part before "." gives 14, 05 and 09. A time with no fraction keeps
                ' its offset on the seconds, so the conversion throws and control moves to the
                ' fallback.
                day = dateTime.Split("T")(0).Split("-")(2)
                month = dateTime.Split("T")(0).Split("-")(1)
                year = dateTime.Split("T")(0).Split("-")(0)
                hour = dateTime.Split("T")(1).Split(".")(0).Split(":")(0)
                minute = dateTime.Split("T")(1).Split(".")(0).Split(":")(1)
                second = dateTime.Split("T")(1).Split(".")(0).Split(":")(2)

                ' dateTimeFormatMethod takes an Integer, so "09" converts to 9 and is padded back
                ' to "09".
                My.Settings.day = dateTimeFormatMethod(day)
                My.Settings.month = dateTimeFormatMethod(month)
                My.Settings.year = dateTimeFormatMethod(year)
                My.Settings.hourTime = dateTimeFormatMethod(hour)
                My.Settings.minuteTime = dateTimeFormatMethod(minute)
                My.Settings.secondTime = dateTimeFormatMethod(second)

                Return My.Settings.day & "-" & My.Settings.month & "-" & My.Settings.year & " " &
        My.Settings.hourTime & ":" & My.Settings.minuteTime & ":" & My.Settings.secondTime
            Catch es1 As Exception
                ' Fallback service, parsed exactly like the primary response.
                Try
                    request = WebRequest.Create("https://timeapi.io/api/Time/current/zone?timeZone=asia/kolkata")
                    request.Timeout = 3000
                    Dim response As WebResponse = request.GetResponse()
                    Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
                    Dim result As String = reader.ReadToEnd()
                    response.Close()
                    Dim obj As OnlineDateBean = JsonConvert.DeserializeObject(Of OnlineDateBean)(result)

                    Dim dateTime As String = obj.datetime
                    day = dateTime.Split("T")(0).Split("-")(2)
                    month = dateTime.Split("T")(0).Split("-")(1)
                    year = dateTime.Split("T")(0).Split("-")(0)
                    hour = dateTime.Split("T")(1).Split(".")(0).Split(":")(0)
                    minute = dateTime.Split("T")(1).Split(".")(0).Split(":")(1)
                    second = dateTime.Split("T")(1).Split(".")(0).Split(":")(2)

                    My.Settings.day = dateTimeFormatMethod(day)
                    My.Settings.month = dateTimeFormatMethod(month)
                    My.Settings.year = dateTimeFormatMethod(year)
                    My.Settings.hourTime = dateTimeFormatMethod(hour)
                    My.Settings.minuteTime = dateTimeFormatMethod(minute)
                    My.Settings.secondTime = dateTimeFormatMethod(second)

                    Return My.Settings.day & "-" & My.Settings.month & "-" & My.Settings.year & " " &
             My.Settings.hourTime & ":" & My.Settings.minuteTime & ":" & My.Settings.secondTime
                Catch es2 As Exception
                End Try
            End Try
        End If
        Return ""
    End Function


    ''' <summary>
    ''' Uses the same padding and settings as the online path, so later readers cannot tell which
    ''' source filled them.
    ''' </summary>
    Public Function getSystemDateTime() As String
        My.Settings.day = dateTimeFormatMethod(Now.Day)
        My.Settings.month = dateTimeFormatMethod(Now.Month)
        My.Settings.year = dateTimeFormatMethod(Now.Year)
        My.Settings.hourTime = dateTimeFormatMethod(Now.Hour)
        My.Settings.minuteTime = dateTimeFormatMethod(Now.Minute)
        My.Settings.secondTime = dateTimeFormatMethod(Now.Second)
        Return My.Settings.day & "-" & My.Settings.month & "-" & My.Settings.year & " " &
            My.Settings.hourTime & ":" & My.Settings.minuteTime & ":" & My.Settings.secondTime
    End Function

    ''' <summary>
    ''' Treats a successful read from a well-known public site as being online, and stores the
    ''' answer in settings. Any exception counts as offline.
    ''' </summary>
    Function haveInternetConnection() As Boolean
        Try

            Using client = New WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    'have Internet Connection
                    My.Settings.haveInternetConnection = True
                    Return True
                End Using
            End Using

        Catch
            'don't have Internet Connection
            My.Settings.haveInternetConnection = False
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Pads 0–9 with a leading zero, so 7 gives "07" and 0 gives "00". Larger values convert
    ''' unchanged.
    ''' </summary>
    Public Function dateTimeFormatMethod(ByVal number As Integer) As String
        If number < 10 Then
            Return "0" & number
        Else
            Return number
        End If
    End Function

    ''' <summary>
    ''' Only as current as the last call that wrote the settings. If building the string throws, it
    ''' returns a fixed default.
    ''' </summary>
    Public Function currentDate() As String

        Try

            Return My.Settings.day & "-" & My.Settings.month & "-" & My.Settings.year
        Catch
            Return "01-01-2022"
        End Try
    End Function


    ''' <summary>
    ''' Keeps only the date part before the space, so "01-09-2022 14:05:09" becomes "01-09-2022".
    ''' </summary>
    Public Function liveDateIfNetIsOnOtherwiseSystemDate() As String
        Try

            Dim onlineDate As String = getLiveDateTime()
            If onlineDate = "" Then
            Else
                Return onlineDate.Split(" ")(0)
            End If
            Return getSystemDateTime().Split(" ")(0)
        Catch

        End Try
        Return getSystemDateTime().Split(" ")(0)

    End Function


    ''' <summary>
    ''' Advances one month and steps back one day, keeping day 1 as 1. For example, "15-03-2022"
    ''' gives "14-4-2022". Results are not zero-padded. Input without three parts gives "0-0-0".
    ''' </summary>
    Public Function nextMonth(ByVal datee As String) As String
        Dim day As Integer = 0
        Dim month As Integer = 0
        Dim year As Integer = 0
        Dim arrayOfDate = datee.Split("-")
        If arrayOfDate.Length = 3 Then


            If arrayOfDate(1) = 12 Then
                ' December rolls into January of the next year: "01-12-2022" gives "1-1-2023".
                day = If(arrayOfDate(0) = 1, 1, arrayOfDate(0) - 1)
                month = 1
                year = arrayOfDate(2) + 1
            Else
                ' January days above 29 become 28, so "31-01-2022" gives "28-2-2022".
                day = If(arrayOfDate(0) = 1, 1, If(arrayOfDate(1) = 1 And arrayOfDate(0) > 29, 28, arrayOfDate(0) - 1))
                month = arrayOfDate(1) + 1
                year = arrayOfDate(2)
            End If
        End If
        Return day & "-" & month & "-" & year
    End Function

    ''' <summary>
    ''' Keeps the day unchanged and carries whole years from the month total.
    ''' </summary>
    Public Function addMonthsInCurrentDate(ByVal datee As String, ByVal addMonth As Integer) As String
        Dim day As Integer = 0
        Dim month As Integer = 0
        Dim year As Integer = 0
        Dim arrayOfDate = datee.Split("-")
        If arrayOfDate.Length = 3 Then

            day = arrayOfDate(0)
            month = arrayOfDate(1) + addMonth
            ' For "15-11-2022" plus 3, the month total is 14, yearUp is 1 and 14 Mod 12 is 2,
            ' giving "15-02-2023". For plus 1, the total is 12 and Mod gives 0, so the month is
            ' set to 12 and the year stays 2022.
            Dim yearUp As Double = Int(month / 12)
            If month Mod 12 = 0 Then
                month = 12
                year = arrayOfDate(2) + yearUp - 1
            Else
                month = month Mod 12
                year = arrayOfDate(2) + yearUp
            End If
        End If
        Return twoDigitFormat(day) & "-" & twoDigitFormat(month) & "-" & twoDigitFormat(year)
    End Function

    ''' <summary>
    ''' Pads only 1–9, so 0 stays "0" here, unlike dateTimeFormatMethod.
    ''' </summary>
    Private Function twoDigitFormat(ByVal s As Integer) As String
        If s > 0 And s < 10 Then
            Return "0" & s
        End If
        Return s
    End Function
    ''' <summary>
    ''' Builds ddMMyyHHmmss from the settings, for example "010922140509". The live or system fetch
    ''' runs only to refresh those settings, and offlineDate itself goes unused. Any exception
    ''' returns a fixed default.
    ''' </summary>
    Public Function userId() As String
        Try


            Dim onlineDate As String = getLiveDateTime()
            If onlineDate = "" Then
                Dim offlineDate As String = getSystemDateTime()
            End If

            Return My.Settings.day & My.Settings.month & My.Settings.year.Substring(2, 2) & My.Settings.hourTime & My.Settings.minuteTime & My.Settings.secondTime

        Catch
            Return "010122000000"
        End Try
    End Function

End Class
