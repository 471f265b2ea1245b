Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class nomineedetails_aspx
        Inherits Global.NomineeDetails
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/NomineeDetails.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/NomineeDetails.aspx"
                dependencies(1) = "~/NomineeDetails.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            parser.AddParsedSubObject(New LiteralControl("Beneficiary Details"))
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "css/bootstrap.min.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldynamicStyleSheet() As HtmlLink
            Dim link As New HtmlLink()
            dynamicStyleSheet = link
            link.Href = "css/StyleSheet_Master.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            link.ID = "dynamicStyleSheet"
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim title As HtmlTitle = __BuildControl__control2()
            Dim bootstrapLink As HtmlLink
            Dim styleLink As HtmlLink
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(title)
            bootstrapLink = __BuildControl__control3()
            parser.AddParsedSubObject(bootstrapLink)
            styleLink = __BuildControldynamicStyleSheet()
            parser.AddParsedSubObject(styleLink)
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxMessageInfo() As Label
            Dim label As New Label()
            uxMessageInfo = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "uxMessageInfo"
            label.Font.Bold = True
            CType(label, IAttributeAccessor).SetAttribute("Style", "text-align: center")
            label.Text = "Label"
            label.Visible = False
            Dim labelWidth As New Unit(611.0, UnitType.Pixel)
            label.Width = labelWidth
            label.ForeColor = Global.System.Drawing.Color.Red
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
            __ctrl.VerticalAlign = VerticalAlign.Middle
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "selnora-th"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As BoundField
            Dim field As New BoundField()
            field.DataField = "Name1"
            field.HeaderText = "Name"
            __BuildControl__control6(field.ItemStyle)
            __BuildControl__control7(field.HeaderStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As TableItemStyle)
            __ctrl.VerticalAlign = VerticalAlign.Middle
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "selnora-th"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As BoundField
            Dim field As New BoundField()
            field.DataField = "DOB"
            field.HeaderText = "Date Of Birth"
            __BuildControl__control9(field.ItemStyle)
            __BuildControl__control10(field.HeaderStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
            __ctrl.VerticalAlign = VerticalAlign.Middle
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "selnora-th"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As BoundField
            Dim field As New BoundField()
            field.DataField = "address"
            field.HeaderText = "Address"
            __BuildControl__control12(field.ItemStyle)
            __BuildControl__control13(field.HeaderStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.VerticalAlign = VerticalAlign.Middle
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "selnora-th"
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As BoundField
            Dim field As New BoundField()
            field.DataField = "Relation"
            field.HeaderText = "Relation"
            __BuildControl__control15(field.ItemStyle)
            __BuildControl__control16(field.HeaderStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As DataControlFieldCollection)
            Dim nameField As BoundField = __BuildControl__control5()
            __ctrl.Add(nameField)
            Dim birthField As BoundField = __BuildControl__control8()
            __ctrl.Add(birthField)
            Dim addressField As BoundField = __BuildControl__control11()
            __ctrl.Add(addressField)
            Dim relationField As BoundField = __BuildControl__control14()
            __ctrl.Add(relationField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxNomineeGrid() As GridView
            Dim grid As New GridView()
            uxNomineeGrid = grid
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "uxNomineeGrid"
            grid.AutoGenerateColumns = False
            Dim gridWidth As New Unit(612.0, UnitType.Pixel)
            grid.Width = gridWidth
            __BuildControl__control4(grid.Columns)
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim messageLabel As Label
            Dim grid As GridView
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    "))
            messageLabel = __BuildControluxMessageInfo()
            parser.AddParsedSubObject(messageLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <br />" & vbCrLf & vbCrLf & "                                    " & vbCrLf & vbCrLf & "                                    "))
            grid = __BuildControluxNomineeGrid()
            parser.AddParsedSubObject(grid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As nomineedetails_aspx)
            __ctrl.Theme = "bank_theme1"
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 529, True))
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "    </div>" & vbCrLf & vbCrLf & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1486739230
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
