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
            Document = New HtmlDocument With {.forms = New HtmlFormCollection With {.browser = Me, .page = page}}
            Text = address.AbsoluteUri & vbCrLf & page.Body.TextContent
        End Sub
    End Class

    ' The page as Form1 reaches it late-bound, with the members it calls: Document.forms.item(name, index).
    Public Class HtmlDocument
        Public forms As HtmlFormCollection
    End Class

    Public Class HtmlFormCollection
        Friend browser As AxWebBrowser, page As IHtmlDocument

        ' The form by name, or by index when the name is left out.
        Public Function item(Optional ByVal name As Object = Nothing, Optional ByVal index As Object = Nothing) As HtmlForm
            Return New HtmlForm With {.browser = browser, .form = If(name Is Nothing, page.Forms(CInt(index)), page.Forms(CStr(name)))}
        End Function
    End Class

    Public Class HtmlForm
        Friend browser As AxWebBrowser, form As IHtmlFormElement

        ' The form's control by that name; its value is the input's value.
        Public Function elements(ByVal name As String) As Object
            Return form.Elements(name)
        End Function

        ' Submits as a browser does: the browser goes where the form submits, its fields in the query for GET.
        Public Sub submit()
            browser.Navigate(form.GetSubmission().Target.Href)
        End Sub
    End Class
End Namespace
