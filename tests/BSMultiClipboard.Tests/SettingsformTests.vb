''' <summary>
''' Opens Settingsform from the toolbar. Checks that its boxes mirror the stored strings, that only
''' OK saves them, and that Mainform follows the saved tray setting.
''' </summary>
Public Class SettingsformTests
    Inherits FormTest

    Private Function OpenSettings() As Settingsform
        main.ToolStripButton5.PerformClick()
        Return OpenForm(Of Settingsform)()
    End Function

    <Fact>
    Public Sub UncheckedBoxIsSavedAndMainformActsOnIt()
        Dim form As Settingsform = OpenSettings()
        form.CheckBox2.Checked = False
        form.Button1.PerformClick()
        Assert.True(form.IsDisposed)
        ' Reload rereads the saved settings, so "0" here proves Save ran. With that setting,
        ' minimizing leaves the window visible instead of sending it to the tray.
        My.Settings.Reload()
        Assert.Equal("0", My.Settings.icon)
        main.WindowState = FormWindowState.Minimized
        Assert.True(WaitFor(Function() main.WindowState = FormWindowState.Minimized))
        WaitFor(Function() False, 0.3)
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub BoxesShowTheSavedSettingsAndOnlyOKChangesThem()
        My.Settings.newitem = "0"
        ' An empty string still checks its box, because only "0" unchecks it.
        My.Settings.autoup = ""
        Dim form As Settingsform = OpenSettings()
        Assert.False(form.CheckBox1.Checked)
        Assert.True(form.CheckBox2.Checked)
        Assert.True(form.CheckBox3.Checked)
        form.CheckBox2.Checked = False
        form.Close()
        Assert.Equal("1", My.Settings.icon)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesNowShowsCheckingOnTheMainWindow()
        OpenSettings().Button2.PerformClick()
        Assert.True(main.Label1.Visible)
    End Sub

End Class
