Imports System.Diagnostics
Imports System.Linq
Imports System.Windows.Forms
Imports Xunit

Public Class SplashScreen1Tests

    <Fact>
    Public Sub ShownSplashFadesOutShowsMainWindowAndCloses()
        Dim splash As New SplashScreen1()
        Dim wasVisible As Boolean = False
        ' OrElse latches true once the splash is ever visible, because by the asserts below it is
        ' expected to be disposed already.
        AddHandler splash.VisibleChanged, Sub() wasVisible = wasVisible OrElse splash.Visible
        splash.Show()

        Assert.True(wasVisible)
        Assert.True(splash.IsDisposed)
        ' The third argument compares to two decimal places.
        Assert.Equal(0.1, splash.Opacity, 2)
        Dim main As main_window = Application.OpenForms.OfType(Of main_window)().Single()
        Assert.True(main.Visible)
        main.Close()
    End Sub

    <Fact>
    Public Sub ProgramKeepsRunningAfterSplashCloses()
        ' The assembly is launched under mono as its own process, so its real message loop runs.
        Dim exe As String = New Uri(GetType(SplashScreen1).Assembly.CodeBase).LocalPath
        Dim start As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        Using program As Process = Process.Start(start)
            Try
                ' Success means the process is still running after 15000 ms.
                Assert.False(program.WaitForExit(15000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

End Class
