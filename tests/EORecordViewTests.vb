Imports System.Collections.Specialized
Imports System.Globalization
Imports System.Net
Imports System.Text.RegularExpressions
Imports MySqlConnector
Imports Xunit

' Runs against the site that start.sh serves; SITE_URL points elsewhere.
Public Class EORecordViewTests

    ''' <summary>
    ''' Falls back to the local address when SITE_URL is unset.
    ''' </summary>
    Private Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://localhost:8080")
    ''' <summary>
    ''' Direct database access, used to seed rows and to rename the table around the page request.
    ''' </summary>
    Private Const Connection As String = "Server=localhost;Database=cas;User ID=cas;Password=cas"

    Private Shared Function NewCode() As String
        ' Twelve hex characters of a new GUID, so each test reads only the rows it inserted
        ' itself.
        Return Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Private Shared Sub Execute(ByVal sql As String, ParamArray values() As Object)
        Using db As New MySqlConnection(Connection)
            db.Open()
            Dim command As New MySqlCommand(sql, db)
            For i As Integer = 0 To values.Length - 1
                ' Values bind to @p0, @p1, … in argument order.
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub AddRecord(ByVal hoCode As String, ByVal cenCode As String, ByVal user As String, ByVal eoDate As DateTime)
        Execute("INSERT INTO EO_RECORD (HO_CODE, CEN_CODE, USNAME, EODATE) VALUES (@p0, @p1, @p2, @p3)", hoCode, cenCode, user, eoDate)
    End Sub

    Private Shared Function PageUrl(ByVal hoCode As String) As String
        ' SignInModule copies this HoCode query value into the session.
        Return Site & "/CSSD/EORecordView.aspx?HoCode=" & hoCode
    End Function

    ' Each row as: number, user name, date, then the hidden user, CEN_CODE and date values.
    Private Shared Function Rows(ByVal html As String) As List(Of String())
        Dim result As New List(Of String())
        ' Singleline lets .*? span line breaks, and the lazy match stops at each row's own </tr>.
        For Each row As Match In Regex.Matches(html, "<tr class=""TableData"".*?</tr>", RegexOptions.Singleline)
            ' Each tag becomes "|", and splitting on pipes drops blank pieces. For example,
            ' "<td>1</td><td>user.one</td>" becomes "||1||user.one||", which gives "1" and
            ' "user.one".
            Dim texts = Regex.Split(Regex.Replace(row.Value, "<[^>]*>", "|"), "\s*\|\s*").Where(Function(t) t.Trim() <> "")
            ' The hidden inputs' values follow the visible texts, at indexes 3 to 5.
            Dim values = Regex.Matches(row.Value, "value=""([^""]*)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value)
            result.Add(texts.Concat(values).ToArray())
        Next
        Return result
    End Function

    Private Shared Function Field(ByVal html As String, ByVal name As String) As String
        ' This needs the id attribute directly before value, and it returns an empty string when
        ' there is no match.
        Return Regex.Match(html, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
    End Function

    Private Shared Sub AssertRow(ByVal row As String(), ByVal number As String, ByVal user As String, ByVal cenCode As String, ByVal eoDate As DateTime)
        Assert.Equal({number, user, user, cenCode}, {row(0), row(1), row(3), row(4)})
        ' Both dates are parsed invariantly, so the page's date format only has to be parseable,
        ' not match exactly.
        Assert.Equal(eoDate, DateTime.Parse(row(2), CultureInfo.InvariantCulture))
        Assert.Equal(eoDate, DateTime.Parse(row(5), CultureInfo.InvariantCulture))
    End Sub

    <Fact>
    Public Sub ListsTheRecordsOfTheSignedInHospitalInDateOrder()
        Dim hoCode As String = NewCode(), other As String = NewCode()
        AddRecord(hoCode, "C2", "user.two", #3/2/2026 10:15:00 AM#)
        AddRecord(hoCode, "C1", "user.one", #3/1/2026 8:30:00 AM#)
        ' This other hospital's row must not show up on hoCode's page.
        AddRecord(other, "C9", "other.user", #3/1/2026#)

        Dim html As String = New WebClient().DownloadString(PageUrl(hoCode))

        Dim found = Rows(html)
        Assert.Equal(2, found.Count)
        ' user.one was inserted second but has the earlier date, so it comes first and is numbered
        ' 1.
        AssertRow(found(0), "1", "user.one", "C1", #3/1/2026 8:30:00 AM#)
        AssertRow(found(1), "2", "user.two", "C2", #3/2/2026 10:15:00 AM#)
        Assert.DoesNotContain("other.user", html)
        Assert.Contains("SetDatatable();", html)
    End Sub

    <Fact>
    Public Sub AHospitalWithoutRecordsGetsTheHeaderAndNoRows()
        Dim html As String = New WebClient().DownloadString(PageUrl(NewCode()))

        ' The header row is still rendered when the table is empty.
        Assert.Contains("<th>EO Date</th>", html)
        Assert.Empty(Rows(html))
        Assert.DoesNotContain("ShowError('", html)
    End Sub

    <Fact>
    Public Sub AFailedLoadIsLoggedAndShown()
        Dim hoCode As String = NewCode()
        Dim html As String
        ' The rename makes the page's query fail. Finally restores the table even if the download
        ' throws, so other tests keep a working table.
        Execute("RENAME TABLE EO_RECORD TO EO_RECORD_OFF")
        Try
            html = New WebClient().DownloadString(PageUrl(hoCode))
        Finally
            Execute("RENAME TABLE EO_RECORD_OFF TO EO_RECORD")
        End Try

        Assert.Contains("ShowError('Error','Unable to load Monthly Inputs ');", html)
        ' Walks up from the test output folder to src/App_Data, which assumes the site is served
        ' from src.
        Dim log As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/App_Data/ErrorLog.txt"))
        Dim entry As String = "Method : fillExistingEOR , Exception: Table 'cas.EO_RECORD' doesn't exist Exception Path : /CSSD/EORecordView.aspx?HoCode=" & hoCode & vbLf & "MySqlConnector.MySqlException"
        ' The entry contains this test's unique HoCode, so exactly one match shows the failure was
        ' logged once.
        Assert.Single(Regex.Matches(log, Regex.Escape(entry)))
    End Sub

    <Fact>
    Public Sub APostbackRendersTheSameRowsFromViewState()
        Dim hoCode As String = NewCode()
        AddRecord(hoCode, "C1", "user.one", #3/1/2026 8:30:00 AM#)
        Dim html As String = New WebClient().DownloadString(PageUrl(hoCode))
        ' This row is inserted after the first load; the postback must not show it, which shows
        ' the rows come from view state and not a fresh query.
        AddRecord(hoCode, "C2", "added.later", #3/2/2026#)

        ' Only the hidden __VIEWSTATE and __EVENTVALIDATION fields from the first response are
        ' posted back.
        Dim form As New NameValueCollection From {{"__VIEWSTATE", Field(html, "__VIEWSTATE")}, {"__EVENTVALIDATION", Field(html, "__EVENTVALIDATION")}}
        Dim posted As String = Text.Encoding.UTF8.GetString(New WebClient().UploadValues(PageUrl(hoCode), form))

        Dim found = Rows(posted)
        Assert.Single(found)
        AssertRow(found(0), "1", "user.one", "C1", #3/1/2026 8:30:00 AM#)
        Assert.Contains("SetDatatable();", posted)
    End Sub

End Class
