' Stand-in for the page of the larger application that puts the nominees in Session("Nominee") and
' opens NomineeDetails.aspx. Served at /NomineeEntry.aspx; it keeps no data of its own.
' A POST of "nominees" is read as a table: the first line holds the column names, each further line
' one row, fields separated by "|".
Public Class NomineeEntry
    Inherits Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Request.HttpMethod = "POST" Then
            Dim lines As String() = Request.Form("nominees").Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim _objDataTable As New DataTable
            For Each column As String In lines(0).Split("|"c)
                _objDataTable.Columns.Add(column)
            Next
            For Each line As String In lines.Skip(1)
                _objDataTable.Rows.Add(line.Split("|"c))
            Next
            Session("Nominee") = _objDataTable
            Response.Redirect("NomineeDetails.aspx")
        End If
    End Sub

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        writer.Write("<html><body><form method=""post""><textarea name=""nominees"" rows=""8"" cols=""60""></textarea><input type=""submit"" /></form></body></html>")
    End Sub
End Class
