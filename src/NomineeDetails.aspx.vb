' Binds the session's nominee table to the grid on every load, postbacks included, or shows a
' looked-up message when that table has no rows.
Imports Pelravia.UserControls

Public Class NomineeDetails
    Inherits System.Web.UI.Page

    Protected WithEvents dynamicStyleSheet As Global.System.Web.UI.HtmlControls.HtmlLink
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents uxMessageInfo As Global.System.Web.UI.WebControls.Label
    Protected WithEvents uxNomineeGrid As Global.System.Web.UI.WebControls.GridView
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If (Not IsPostBack) Then
                dynamicStyleSheet.Href = "css/StyleSheet_Master.css"
            End If
            ' Without a session entry nothing is bound and no message appears.
            If (Not (Session("Nominee")) Is Nothing) Then
                Dim _objDataTable As DataTable
                ' A session value that is not a DataTable makes this cast throw into the handler
                ' below.
                _objDataTable = CType(Session("Nominee"), DataTable)
                If _objDataTable.Rows.Count > 0 Then
                    ViewState.Add("nominee", _objDataTable)
                    uxNomineeGrid.DataSource = _objDataTable
                    uxNomineeGrid.DataBind()
                Else
                    uxMessageInfo.Visible = True
                    uxMessageInfo.Text = ApplicationHelper.GetMessage("NomineeDetails", "Hd_Nominee", 3236)

                End If
                _objDataTable = Nothing
            End If

        Catch ex As Exception
            ' Any failure in casting or binding stops the load and only its message is passed on.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
