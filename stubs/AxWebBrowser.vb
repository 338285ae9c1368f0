' Stand-in for the Internet Explorer WebBrowser ActiveX control, which needs COM and Windows.
' A plain text box: Navigate loads a page from a file with AngleSharp, then shows its address and text (no rendering).
Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As AxHost.State
        Public Property Document As Object

        Public Sub New()
            Multiline = True
            Me.ReadOnly = True
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' Takes a file path or a file: URL; backslashes are read as a browser reads them.
        Public Sub Navigate(ByVal url As String)
            Dim address As New Uri(url)
            Dim page As IHtmlDocument = BrowsingContext.[New]().OpenAsync( _
                Sub(response) response.Content(IO.File.ReadAllText(address.LocalPath)).Address(address.AbsoluteUri)).Result
            Document = page
            Text = address.AbsoluteUri & vbCrLf & page.Body.TextContent
        End Sub
    End Class
End Namespace
