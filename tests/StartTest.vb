''' <summary>
''' Starts the app's entry point, grabs the first open form once its message loop idles, closes it,
''' and checks it holds one fill-docked WebBrowser.
''' </summary>
Public Class StartTest
    <Xunit.Fact>
    Public Sub StartOpensMyGithubFilledByItsBrowser()
        Dim main = GetType(WindowsApplication1.my_github).Assembly.EntryPoint
        Dim form As Form = Nothing, browser As Control = Nothing, count = 0
        AddHandler Application.Idle, Sub()
                                         ' Idle fires repeatedly, so this guard keeps the capture
                                         ' to the first call.
                                         If form IsNot Nothing Then Return
                                         form = Application.OpenForms(0)
                                         count = form.Controls.Count
                                         browser = form.Controls(0)
                                         form.Close()
                                     End Sub
        ' Blocks until the handler's Close ends the message loop.
        main.Invoke(Nothing, Nothing)
        Xunit.Assert.IsType(Of WindowsApplication1.my_github)(form)
        Xunit.Assert.Equal(1, count)
        Xunit.Assert.IsType(Of WebBrowser)(browser)
        Xunit.Assert.Equal(DockStyle.Fill, browser.Dock)
    End Sub
End Class
