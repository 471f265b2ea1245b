Namespace Pelravia.UserControls
    Public Class MessageBox
        ' Shows the message in the browser: an alert() that the page being processed runs when it loads.
        Public Shared Sub Show(ByVal message As String)
            Dim page As Page = CType(HttpContext.Current.CurrentHandler, Page)
            page.ClientScript.RegisterStartupScript(GetType(MessageBox), "alert", "alert('" & HttpUtility.JavaScriptStringEncode(message) & "');", True)
        End Sub
    End Class
End Namespace
