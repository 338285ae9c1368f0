''' <summary>
''' Runs Form1 in a real message loop: Run lets each test act once the window is shown, then closes
''' it, so assertions afterwards see the closed form.
''' </summary>
Public Class Form1Tests
    ' Runs Form1 as the program's start does; whenShown acts on the shown window, which is then closed.
    Private Shared Function Run(ByVal whenShown As Action(Of Form1)) As Form1
        Dim form As New Form1()
        AddHandler form.Shown, Sub()
                                   whenShown(form)
                                   form.Close()
                               End Sub
        ' Blocks until the Close in the Shown handler ends the loop.
        Application.Run(form)
        Return form
    End Function

    <Fact>
    Public Sub StartShowsTestPageAndCloseReleasesBrowser()
        Dim address As String = Nothing, firstForm As Object = Nothing
        Dim form As Form1 = Run(Sub(shown)
                                    ' The browser's first text line holds the page address.
                                    address = shown.webBrowser.Lines(0)
                                    ' The left-out name makes item pick the form by index, here
                                    ' the first.
                                    firstForm = shown.webBrowser.Document.forms.item(, 0)
                                End Sub)
        Assert.Equal(New Uri(Application.StartupPath & "/test.htm").AbsoluteUri, address)
        Assert.NotNull(firstForm.elements("field1"))
        Assert.NotNull(firstForm.elements("field2"))
        ' Nothing here shows that closing Form1 released its browser.
        Assert.Null(form.webBrowser)
    End Sub

    <Theory>
    <InlineData("abc", "d e&f", "field1=abc&field2=d+e%26f")>
    Public Sub ButtonFillsFirstFormAndSubmits(ByVal field1 As String, ByVal field2 As String, ByVal query As String)
        Dim address As String = Nothing
        Run(Sub(shown)
                shown.txtField1.Text = field1
                shown.txtField2.Text = field2
                shown.Button1.PerformClick()
                address = shown.webBrowser.Lines(0)
            End Sub)
        ' Form encoding turns "d e&f" into d+e%26f, so its ampersand is not read as a field
        ' separator.
        Assert.Equal(New Uri(Application.StartupPath & "/test.htm").AbsoluteUri & "?" & query, address)
    End Sub
End Class
