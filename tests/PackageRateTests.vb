Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

' Drives the Package Rate screen over HTTP as the browser does, against the started site and its database
Public Class PackageRateTests
    Const PageUrl As String = "http://127.0.0.1:8080/FrontDesk/PackageRate.aspx"
    ''' <summary>
    ''' Adds Q1 to Q10, described 'Pack 01' to 'Pack 10'; the zero padding keeps the description
    ''' order numeric, so after the two seeded rows Pack 09 and Pack 10 sort to places 11 and 12.
    ''' </summary>
    Const TenMorePackages As String = "INSERT INTO PACKAGEMASTER SELECT 'Q' || g, 'Pack ' || lpad(g::text, 2, '0'), 'A' || g, g * 100, '', 1, 'Days' FROM generate_series(1, 10) g"
    ''' <summary>
    ''' Two folders up from the test binaries to the site's source folder, where Web.config and
    ''' App_Data/Log.txt are read.
    ''' </summary>
    Shared ReadOnly Site As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "src")
    ''' <summary>
    ''' The attribute axis yields the connectionString of the first add entry only.
    ''' </summary>
    Shared ReadOnly Connection As String = XDocument.Load(Path.Combine(Site, "Web.config"))...<connectionStrings>.<add>.@connectionString
    ''' <summary>
    ''' xUnit builds a new instance for each test, so client and fields start fresh; the default
    ''' handler keeps cookies between requests.
    ''' </summary>
    ReadOnly client As New HttpClient
    ReadOnly fields As New Dictionary(Of String, String)

    ''' <summary>
    ''' Runs before each test, so every test starts with just P01 and P02, whatever earlier tests
    ''' added or deleted.
    ''' </summary>
    Public Sub New()
        Sql("DELETE FROM PACKAGEMASTER")
        ' There is no column list, so the values follow the table's column order.
        Sql("INSERT INTO PACKAGEMASTER VALUES ('P01', 'Cardiac Checkup', 'CARD', 1500.5, 'Fasting', 1, 'Days'), ('P02', 'Maternity Normal', 'MAT', 25000, 'Ward', 3, 'Days')")
    End Sub

    ''' <summary>
    ''' Uses one connection per statement, so each change is in place before the next HTTP request
    ''' reads the table.
    ''' </summary>
    Private Shared Sub Sql(ByVal text As String)
        Using con As New NpgsqlConnection(Connection)
            con.Open()
            Using cmd As New NpgsqlCommand(text, con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' Runs a step while the package table can't be read, as when the database fails
    Private Shared Function WithoutPackageTable(Of T)(ByVal stepToRun As Func(Of T)) As T
        ' Renaming keeps the rows, unlike a drop; meanwhile any query on PACKAGEMASTER fails with
        ' 42P01, relation does not exist.
        Sql("ALTER TABLE PACKAGEMASTER RENAME TO PACKAGEMASTER_HIDDEN")
        Try
            Return stepToRun()
        Finally
            Sql("ALTER TABLE PACKAGEMASTER_HIDDEN RENAME TO PACKAGEMASTER")
        End Try
    End Function

    ' Keeps the hidden fields that a full page or a partial postback's answer sends
    Private Function Keep(ByVal body As String) As String
        ' The first alternative reads a hidden input's name and value from full HTML, with name
        ' before value; the second reads the delta form '|hiddenField|__VIEWSTATE|abc|', giving
        ' key __VIEWSTATE and value abc.
        For Each m As Match In Regex.Matches(body, "<input(?=[^>]*type=""hidden"")[^>]*name=""([^""]+)""[^>]*value=""([^""]*)""|\|hiddenField\|([^|]+)\|([^|]*)\|")
            ' Only one alternative matches at a time, so joining the groups gives its pair; a
            ' later answer overwrites earlier values.
            fields(m.Groups(1).Value & m.Groups(3).Value) = WebUtility.HtmlDecode(m.Groups(2).Value & m.Groups(4).Value)
        Next
        Return body
    End Function

    Private Function Open() As String
        Return Keep(client.GetStringAsync(PageUrl).Result)
    End Function

    ' Posts the form back; a partial postback goes through the UpdatePanel, as its triggers do
    Private Function Post(ByVal target As String, Optional ByVal argument As String = "", Optional ByVal throughPanel As Boolean = True, Optional ByVal package As String = "") As HttpResponseMessage
        ' This is a copy, so per-post keys such as __ASYNCPOST never enter fields.
        Dim form As New Dictionary(Of String, String)(fields)
        form("ddlPackageName") = package
        form("__EVENTTARGET") = target
        form("__EVENTARGUMENT") = argument
        ' A submit button is recognised by its name and caption in the form, not by __EVENTTARGET,
        ' so the target is cleared.
        If target = "btnPackageSearch" Then
            form("__EVENTTARGET") = ""
            form("btnPackageSearch") = "Search[Alt+R]"
        End If
        Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl)
        If throughPanel Then
            ' Names the panel and the triggering control; with __ASYNCPOST and the header, the
            ' answer is the pipe-delimited delta, otherwise a full page.
            form("ScriptManger1") = "UpdatePanel1|" & target
            form("__ASYNCPOST") = "true"
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        End If
        request.Content = New FormUrlEncodedContent(form)
        Return client.SendAsync(request).Result
    End Function

    Private Function Search(Optional ByVal package As String = "") As String
        ' Keeps the answer's hidden fields so that a following pager or clear post carries the
        ' grid's state.
        Return Keep(Post("btnPackageSearch", package:=package).Content.ReadAsStringAsync.Result)
    End Function

    <Fact>
    Public Sub OpeningThePageFillsTheDropdownAndTheDecimals()
        Dim body As String = Open()
        Assert.Matches("<select[^>]*ddlPackageName[^>]*>\s*<option[^>]*value="""">--Select--</option>\s*<option value=""P01"">Cardiac Checkup</option>\s*<option value=""P02"">Maternity Normal</option>", body)
        Assert.Equal("2", fields("hiddecimalcount"))
    End Sub

    <Fact>
    Public Sub SearchShowsTheChosenPackageOrEveryPackage()
        Open()
        Dim body As String = Search("P01")
        ' Dropping the line feeds lets .* span rendered lines, since . doesn't match a newline by
        ' default.
        Assert.Matches("<td>\s*1\s*</td><td align=""left"">Cardiac Checkup</td><td align=""left"">CARD</td>.*>1,500.50</span>.*<td align=""left"">Fasting</td>.*>1</span>\s*<span[^>]*>Days</span>", body.Replace(vbLf, ""))
        Assert.DoesNotContain("Maternity Normal</td>", body)
        Assert.Contains("|updatePanel|UpdatePanel1|", body)
        Assert.Contains("$('#divdemmy').show();", body)
        body = Search()
        Assert.Contains("Cardiac Checkup</td>", body)
        Assert.Contains(">25,000.00</span>", body)
    End Sub

    <Fact>
    Public Sub SearchForARemovedPackageWarnsAndLeavesTheGridEmpty()
        Open()
        ' Deleted after Open, so the dropdown still offers P01 while the search finds no row.
        Sql("DELETE FROM PACKAGEMASTER WHERE PK_CODE = 'P01'")
        Dim body As String = Search("P01")
        Assert.DoesNotContain("<table", body)
        Assert.Contains("ShowError('Warning','No packages found in given criteria');", body)
    End Sub

    <Fact>
    Public Sub FailedSearchWarnsAndWritesTheLog()
        Open()
        Dim log As String = Path.Combine(Site, "App_Data", "Log.txt")
        ' Cleared first so the read below sees only this test's entry; this is the path
        ' GenFunction.AddToLogFile writes to.
        File.Delete(log)
        Assert.Contains("ShowError('Warning','Failed to search packages');", WithoutPackageTable(Function() Search()))
        ' PostgreSQL folds the unquoted table name to lower case in its message.
        Assert.Contains("Method : PackageSearch , Exception: 42P01: relation ""packagemaster"" does not exist", File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub PagerShowsTheRestOnPageTwo()
        Sql(TenMorePackages)
        Open()
        Dim body As String = Search()
        Assert.Contains("Page$2", body)
        Assert.DoesNotContain("Pack 10</td>", body)
        ' Page$2 is the GridView's paging argument, posted with the fields that Search kept.
        body = Keep(Post("grdPackageSearch", "Page$2").Content.ReadAsStringAsync.Result)
        Assert.Contains("Pack 09</td>", body)
        Assert.Contains("Pack 10</td>", body)
        Assert.DoesNotContain("Cardiac Checkup</td>", body)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheGridAndResetsTheDropdown()
        Open()
        Search("P02")
        Dim body As String = Post("btnClear", package:="P02").Content.ReadAsStringAsync.Result
        Assert.DoesNotContain("<table", body)
        Assert.Matches("<option selected=""selected"" value="""">--Select--</option>", body)
        Assert.Contains("$('#divdemmy').hide();", body)
    End Sub

    <Fact>
    Public Sub CloseEmptiesTheGridAndResetsTheDropdown()
        Open()
        Search("P02")
        ' A full postback, so the answer is a whole page and must still contain the dropdown.
        Dim body As String = Post("btnExit", throughPanel:=False, package:="P02").Content.ReadAsStringAsync.Result
        Assert.Contains("<select", body)
        Assert.DoesNotContain("Maternity Normal</td>", body)
        Assert.Matches("<option selected=""selected"" value="""">--Select--</option>", body)
    End Sub

    <Fact>
    Public Sub ExportSendsEveryMatchingPackageAsAnAttachment()
        Sql(TenMorePackages)
        Open()
        Search()
        Dim answer As HttpResponseMessage = Post("btnExportExcel", throughPanel:=False)
        Dim body As String = answer.Content.ReadAsStringAsync.Result
        Assert.Equal("attachment", answer.Content.Headers.ContentDisposition.DispositionType)
        Assert.Equal("PackageSearchResult.xls", answer.Content.Headers.ContentDisposition.FileName)
        ' Twelve rows, the two seeded and the ten added, so the export holds every match, not just
        ' the grid's first page.
        Assert.Equal(12, Regex.Matches(body, "<tr style=""height:25px;"">").Count)
        Assert.Contains("Pack 10</td>", body)
        Assert.DoesNotContain("<form", body)
        answer = WithoutPackageTable(Function() Post("btnExportExcel", throughPanel:=False))
        ' Without the table no attachment header is sent, and the page returns with the warning
        ' script instead.
        Assert.Null(answer.Content.Headers.ContentDisposition)
        Assert.Contains("ShowError('Warning','Failed to export packages');", answer.Content.ReadAsStringAsync.Result)
    End Sub
End Class
