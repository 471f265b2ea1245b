''' <summary>
''' Loads App_Data/Messages.xml afresh on each call and returns the text of the first Message
''' element whose Page, Key and Id attributes equal the arguments, with the Id compared as text;
''' First throws when nothing matches.
''' </summary>
Public Class ApplicationHelper
    ' The site's messages, by page, key and number, from App_Data/Messages.xml.
    Public Shared Function GetMessage(ByVal page As String, ByVal key As String, ByVal id As Integer) As String
        Dim messages As XDocument = XDocument.Load(HostingEnvironment.MapPath("~/App_Data/Messages.xml"))
        Return (From message In messages.Root.Elements("Message")
                Where message.@Page = page AndAlso message.@Key = key AndAlso message.@Id = CStr(id)
                Select message.Value).First()
    End Function
End Class
