''' <summary>
''' Drives the default Mainform through its clipboard list, restore, remove and tray behaviour, with
''' FormTest's settings in force. Texts carry a GUID so that items left by earlier runs or tests
''' can't be miscounted. WaitFor pumps messages so that timers and handlers run between steps.
''' </summary>
Public Class MainformTests
    Inherits FormTest

    ''' <summary>
    ''' Counts list items whose text matches exactly, which is how the tests tell a new entry from a
    ''' duplicate.
    ''' </summary>
    Private Function Count(ByVal text As String) As Integer
        Return main.ListView1.Items.Cast(Of ListViewItem)().Count(Function(i) i.Text = text)
    End Function

    ''' <summary>
    ''' Calls a protected On* method by name through reflection, raising the event as user input
    ''' would. A wrong name leaves GetMethod with Nothing, and the call then fails.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub CopiedTextEntersTheListOnce()
        Dim first As String = "first " & Guid.NewGuid().ToString()
        Dim second As String = "second " & Guid.NewGuid().ToString()
        Clipboard.SetText(first)
        Assert.True(WaitFor(Function() Count(first) = 1))
        Clipboard.SetText(first)
        ' Gives capture half a second to add a duplicate. The wait's result is ignored, and the
        ' next line checks that the count stayed at 1.
        WaitFor(Function() Count(first) > 1, 0.5)
        Assert.Equal(1, Count(first))
        Clipboard.SetText(second)
        Assert.True(WaitFor(Function() Count(second) = 1))
    End Sub

    <Fact>
    Public Sub TypedItemIsAdded()
        ' The button stays disabled while the box holds its prompt text, and the same prompt comes
        ' back once an item has been added.
        Assert.True(WaitFor(Function() Not main.ToolStripButton1.Enabled))
        Assert.Equal("Enter Something Manually", main.ToolStripTextBox1.Text)
        main.ToolStripTextBox1.Text = "typed item"
        Assert.True(WaitFor(Function() main.ToolStripButton1.Enabled))
        main.ToolStripButton1.PerformClick()
        Assert.Equal(1, Count("typed item"))
        Assert.Equal("Enter Something Manually", main.ToolStripTextBox1.Text)
        Assert.True(WaitFor(Function() Not main.ToolStripButton1.Enabled))
    End Sub

    <Fact>
    Public Sub RestorePutsTheItemOnTheClipboardAndCaptureWaitsForAChange()
        Dim restored As ListViewItem = main.ListView1.Items.Add("restored " & Guid.NewGuid().ToString())
        restored.Selected = True
        Assert.True(WaitFor(Function() main.ToolStripButton2.Enabled))
        main.ToolStripButton2.PerformClick()
        Assert.Equal(restored.Text, Clipboard.GetText())
        ' After a restore, Timer2 runs and Timer1 is off. Only a later clipboard change is
        ' captured, so the restored text isn't listed twice.
        WaitFor(Function() False, 0.3)
        Assert.True(main.Timer2.Enabled)
        Assert.False(main.Timer1.Enabled)
        Dim changed As String = "changed " & Guid.NewGuid().ToString()
        Clipboard.SetText(changed)
        Assert.True(WaitFor(Function() Count(changed) = 1))
        Assert.Equal(1, Count(restored.Text))

        Dim clicked As ListViewItem = main.ListView1.Items.Add("double-clicked " & Guid.NewGuid().ToString())
        restored.Selected = False
        clicked.Selected = True
        Raise(main.ListView1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(clicked.Text, Clipboard.GetText())
        Assert.True(main.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub RemoveAsksFirst()
        Dim a As ListViewItem = main.ListView1.Items.Add("a")
        Dim b As ListViewItem = main.ListView1.Items.Add("b")
        main.ListView1.Items.Add("c")
        a.Selected = True
        b.Selected = True
        Assert.True(WaitFor(Function() main.ToolStripButton3.Enabled))
        ' Armed before the click, since the confirmation box is modal and PerformClick returns
        ' only after it is answered.
        Dim asked As List(Of String) = Answer(DialogResult.No)
        main.ToolStripButton3.PerformClick()
        Assert.Single(asked)
        Assert.Equal(2, Count("a") + Count("b"))

        asked = Answer(DialogResult.Yes)
        Raise(main.ListView1, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Single(asked)
        Assert.Equal(0, Count("a") + Count("b"))
        Assert.Equal(1, Count("c"))
    End Sub

    <Fact>
    Public Sub WindowSettingHoldsWithTheUpdateCheckOff()
        Assert.Equal(FormWindowState.Normal, main.WindowState)
        ' FormTest stores "0" before the form is created, so this "1" is written by Mainform
        ' itself.
        Assert.Equal("1", My.Settings.visible)
    End Sub

    <Fact>
    Public Sub MinimizeHidesToTheTrayAndADoubleClickThereBringsItBack()
        main.WindowState = FormWindowState.Minimized
        Assert.True(WaitFor(Function() Not main.Visible))
        Assert.False(main.ShowInTaskbar)
        Raise(main.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(main.Visible)
        Assert.True(WaitFor(Function() main.WindowState = FormWindowState.Normal))
    End Sub

End Class
