''' <summary>
''' Loads test.htm from the application folder into the embedded browser, and on each button click
''' copies the two text boxes into field1 and field2 of the page's first form, then submits that
''' form.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        webBrowser.Navigate(Application.StartupPath & "\test.htm")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Relies on the page having finished loading and its first form holding both named fields.
        webBrowser.Document.forms.item(, 0).elements("field1").value = txtField1.Text
        webBrowser.Document.forms.item(, 0).elements("field2").value = txtField2.Text

        webBrowser.Document.forms.item(, 0).submit()
    End Sub

    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        webBrowser = Nothing

    End Sub
End Class
