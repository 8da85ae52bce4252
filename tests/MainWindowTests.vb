''' <summary>The program as a user runs it: the main window's default instance, as the start runs it.</summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly main As Form1

    Public Sub New()
        TestEnv.Init()
        main = Selverix.My.MyProject.Forms.Form1
        main.Show()
        pump(2500)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
        pump(200)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ProgramStartsAndShowsTheStartPage()
        Dim splash As Form = CType(GetType(Form1).GetField("_splashScreen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), Form)
        Assert.True(splash.IsDisposed)
        Assert.Equal(1.0, main.Opacity)
        Assert.Same(myFormStartPage, main.ActiveMdiChild)
        Assert.False(main.GroupBoxSideMenu.Visible)
        Assert.Equal("Not connected", main.StatusLabelPort.Text)
    End Sub

    <Fact>
    Public Sub StartPageAndSideMenuReachTheReaderSettings()
        click(myFormStartPage.Controls.Find("MID_GOTO_READERSETTINGS", True)(0))
        pump(200)
        Assert.Same(myFormReaderSettings, main.ActiveMdiChild)
        Assert.True(main.GroupBoxSideMenu.Visible)
        Assert.True(main.CheckBoxReaderSettings.Checked)
        click(main.CheckBoxMemory)
        pump(200)
        Assert.Same(myFormMemory, main.ActiveMdiChild)
        Assert.False(main.CheckBoxReaderSettings.Checked)
        click(main.CheckBoxReaderSettings)
        pump(200)
        Assert.Same(myFormReaderSettings, main.ActiveMdiChild)
    End Sub
End Class
