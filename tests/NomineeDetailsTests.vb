Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

' Goes through the site that "run.sh test" serves: each test is a new session that posts its nominees
' to the stand-in NomineeEntry.aspx, which puts them in Session("Nominee"), and reads NomineeDetails.aspx.
Public Class NomineeDetailsTests
    ''' <summary>
    ''' These are the column names as NomineeEntry reads them from the first posted line. The
    ''' binding-error test leaves out Name1 and expects that name in the alert.
    ''' </summary>
    Private Const Columns As String = "Name1|DOB|address|Relation"
    ''' <summary>
    ''' Rows are joined with vbLf, one of the two line breaks NomineeEntry splits on.
    ''' </summary>
    Private Const TwoNominees As String = Columns & vbLf & "Asha Rao|1980-02-01|12 Hill Rd|Wife" & vbLf & "Ravi Rao|2010-06-15|12 Hill Rd|Son"
    ''' <summary>
    ''' Cells returns these header texts first, followed by each row's cells in order.
    ''' </summary>
    Private ReadOnly Headers As String() = {"Name", "Date Of Birth", "Address", "Relation"}

    ''' <summary>
    ''' The cookie container keeps the session cookie across a test's requests. xUnit builds a new
    ''' instance for each test, so each test starts a fresh session; the port comes from PORT, or
    ''' 8080 if it is unset.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer}) With {
        .BaseAddress = New Uri("http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8080") & "/")}

    Private Function Post(ByVal path As String, ByVal fields As IEnumerable(Of KeyValuePair(Of String, String))) As String
        ' The client follows the redirect by default, so posting to NomineeEntry.aspx returns the
        ' NomineeDetails.aspx page.
        Return client.PostAsync(path, New FormUrlEncodedContent(fields)).Result.Content.ReadAsStringAsync().Result
    End Function

    Private Function ShowNominees(ByVal nominees As String) As String
        Return Post("NomineeEntry.aspx", {New KeyValuePair(Of String, String)("nominees", nominees)})
    End Function

    Private Shared Function Cells(ByVal page As String) As String()
        ' Only th or td cells that hold plain text are matched, in page order.
        Return (From cell As Match In Regex.Matches(page, "<t[hd][^>]*>([^<]*)</t[hd]>") Select cell.Groups(1).Value).ToArray()
    End Function

    <Fact>
    Public Sub ShowsEachNomineeInOrder()
        Assert.Equal(Headers.Concat({"Asha Rao", "1980-02-01", "12 Hill Rd", "Wife", "Ravi Rao", "2010-06-15", "12 Hill Rd", "Son"}), Cells(ShowNominees(TwoNominees)))
    End Sub

    <Fact>
    Public Sub PostbackRebindsTheGridFromTheSession()
        ' The first page's view state is posted back after the session's nominees have been
        ' replaced. Seeing only the new nominee shows that the grid is rebound from the session
        ' rather than restored from view state.
        Dim viewState As String = Regex.Match(ShowNominees(TwoNominees), "id=""__VIEWSTATE"" value=""([^""]+)""").Groups(1).Value
        ShowNominees(Columns & vbLf & "Meera Das|1975-11-30|4 Lake View|Sister")
        Assert.Equal(Headers.Concat({"Meera Das", "1975-11-30", "4 Lake View", "Sister"}), Cells(Post("NomineeDetails.aspx", {New KeyValuePair(Of String, String)("__VIEWSTATE", viewState)})))
    End Sub

    <Fact>
    Public Sub NoRowsShowsTheRedNotice()
        ' This walks four levels up from the test output folder to the site's Messages.xml, and
        ' expects the first Message element's text.
        Dim messages = XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/App_Data/Messages.xml"))
        ' Posting only the header line gives a table with no rows.
        Dim page As String = ShowNominees(Columns)
        Assert.Matches("<span id=""uxMessageInfo"" style=""[^""]*color:Red[^""]*"">" & Regex.Escape(messages.Root.Element("Message").Value) & "</span>", page)
        Assert.DoesNotContain("uxNomineeGrid", page)
    End Sub

    <Fact>
    Public Sub BindingErrorIsShownInAnAlert()
        Dim page As String = ShowNominees("DOB|address|Relation" & vbLf & "1980-02-01|12 Hill Rd|Wife")
        Assert.Matches("alert\('[^']*Name1[^']*'\);", page)
        Assert.DoesNotContain("Wife", page)
    End Sub

    <Fact>
    Public Sub WithoutNomineesThePageIsEmpty()
        Dim page As String = client.GetStringAsync("NomineeDetails.aspx").Result
        Assert.Contains("Beneficiary Details", page)
        ' The page's seven nested divs must come before the form.
        Assert.Matches("<body>\s*<div>\s*<div>\s*<div>\s*<div>\s*<div>\s*<div>\s*<div>\s*<form", page)
        Assert.Empty(Cells(page))
        Assert.DoesNotContain("uxMessageInfo", page)
        Assert.DoesNotContain("alert(", page)
    End Sub
End Class
