Imports System.Collections.Generic
Imports System.Diagnostics

Public Class Mainform

    Dim check As String
    ''' <summary>
    ''' Placeholder shown in the manual-entry box while it is empty. Both focus handlers and Timer3
    ''' compare against this value, so changing it affects all three.
    ''' </summary>
    Const MESSAGE As String = "Enter Something Manually"

    Private Sub ToolStripTextBox1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripTextBox1.GotFocus
        ' Only the placeholder is cleared, so text the user typed is kept when the box is focused
        ' again.
        If ToolStripTextBox1.Text = MESSAGE Then
            ToolStripTextBox1.Text = String.Empty
        End If
    End Sub

    Private Sub ToolStripTextBox1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripTextBox1.LostFocus
        ' Putting the placeholder back keeps Timer3 disabling the add button while nothing has
        ' been typed.
        If ToolStripTextBox1.Text = String.Empty Then
            ToolStripTextBox1.Text = MESSAGE
        End If
    End Sub

    ''' <summary>
    ''' RichTextBox1 holds the current clipboard text and RichTextBox2 the last captured text, and
    ''' an item is added only when they differ and the text is non-empty. For example, copying "abc"
    ''' twice in a row adds one entry, but copying "abc", then "x", then "abc" adds three.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            RichTextBox1.Text = My.Computer.Clipboard.GetText
        Catch ex As System.Runtime.InteropServices.ExternalException
            Exit Sub
        End Try
        If RichTextBox1.Text = RichTextBox2.Text Or RichTextBox1.Text = String.Empty Then
            Exit Sub
        End If
        RichTextBox2.Text = RichTextBox1.Text
        ListView1.Items.Add(RichTextBox1.Text)
        ' A newitem value of "0" suppresses the balloon, and any other value shows it for 2000 ms.
        If My.Settings.newitem = "0" Then Exit Sub
        NotifyIcon1.ShowBalloonTip(2000, "MELVANIA Multi Clipboard", "New item added.", ToolTipIcon.Info)

    End Sub

    ''' <summary>
    ''' RichTextBox2 is seeded with the current clipboard text at startup, so the first Timer1 tick
    ''' does not add that text a second time.
    ''' </summary>
    Private Sub Mainform_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Only "0" and "1" change the tray icon, and any other value leaves its designed
        ' visibility.
        If My.Settings.icon = "0" Then
            NotifyIcon1.Visible = False
        ElseIf My.Settings.icon = "1" Then
            NotifyIcon1.Visible = True
        End If
        ToolStripTextBox1.Text = MESSAGE
        Try
            RichTextBox1.Text = My.Computer.Clipboard.GetText
        Catch ex As System.Runtime.InteropServices.ExternalException
        End Try
        RichTextBox2.Text = RichTextBox1.Text
        If RichTextBox1.Text <> String.Empty Then ListView1.Items.Add(RichTextBox1.Text)
        ' Polling starts only after the baseline in RichTextBox2 is set.
        Timer1.Enabled = True

        ' The result of this check is handled silently in WebBrowser2_DocumentCompleted.
        If My.Settings.autoup <> "0" AndAlso My.Computer.Network.IsAvailable = True Then
            WebBrowser2.Navigate("https://updates.example/update/mc.htm")
        End If

        ' Both branches store "1". A value of "0" therefore opens the form normally once, and
        ' every later launch starts minimized until the setting is changed again.
        If My.Settings.visible = "1" Then
            Me.WindowState = FormWindowState.Minimized
            NotifyIcon1.ShowBalloonTip(4000, "MELVANIA Multi Clipboard", "I'm Here !!", ToolTipIcon.Info)
            My.Settings.visible = "1"
            My.Settings.Save()
            My.Settings.Reload()
        ElseIf My.Settings.visible = "0" Then
            Me.WindowState = FormWindowState.Normal
            My.Settings.visible = "1"
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    ''' <summary>
    ''' RichTextBox3 holds the text that ToolStripButton2 put on the clipboard. Capture stays off
    ''' until the clipboard differs from it, so restoring an entry does not add it to the list
    ''' again.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            RichTextBox4.Text = My.Computer.Clipboard.GetText
        Catch ex As System.Runtime.InteropServices.ExternalException
            Exit Sub
        End Try
        If RichTextBox3.Text = RichTextBox4.Text Then
            Exit Sub
        End If
        ' Timer2 is turned off before Timer1 resumes, so only one of the two timers polls at a
        ' time.
        Timer2.Enabled = False
        Timer1.Enabled = True
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ListView1.Items.Add(ToolStripTextBox1.Text)
        ToolStripTextBox1.Text = String.Empty
        ToolStripTextBox1.Text = MESSAGE
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' The timers are swapped before the selection check. With nothing selected, RichTextBox3
        ' keeps its old value, and Timer2 resumes capture on its next tick if the clipboard
        ' differs from that value.
        Timer1.Enabled = False
        Timer2.Enabled = True
        If ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Only the first selected item is used when several are selected.
        TextBox2.Text = ListView1.SelectedItems(0).Text
        Try
            My.Computer.Clipboard.SetText(ListView1.SelectedItems(0).Text)
            ' Reading the clipboard back stores the exact text it reports, which is what Timer2
            ' compares against.
            RichTextBox3.Text = My.Computer.Clipboard.GetText
        Catch ex As System.Runtime.InteropServices.ExternalException
            ' On failure, Timer2 keeps running with the previous value of RichTextBox3.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' The Delete key also reaches this confirmation through ListView1_KeyDown.
        If MessageBox.Show("Are you sure ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            For Each item In ListView1.SelectedItems
                item.Remove()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Button state is polled here rather than set by events. Copy and delete need a selection, and
    ''' add is disabled while the box shows the placeholder, including when the user types that
    ''' exact text.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If ListView1.SelectedItems.Count = 0 Then
            ToolStripButton2.Enabled = False
            ToolStripButton3.Enabled = False
        Else
            ToolStripButton2.Enabled = True
            ToolStripButton3.Enabled = True
        End If
        If ToolStripTextBox1.Text = MESSAGE Then
            ToolStripButton1.Enabled = False
        Else
            ToolStripButton1.Enabled = True
        End If
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        ' The copy routine ignores its arguments, so passing Nothing is enough.
        ToolStripButton2_Click(Nothing, Nothing)
    End Sub


    Private Sub show_form_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles show_form.Click
        ' This reverses the hiding that Mainform_SizeChanged does when the form is minimized to
        ' the tray.
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Visible = True
    End Sub

    Private Sub Exit_form_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_form.Click
        Application.Exit()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' This runs only when the icon setting is not "0". Minimizing then hides both the form and its
    ''' taskbar entry, leaving the tray icon as the way back. The show_form item is enabled only
    ''' while the form is minimized.
    ''' </summary>
    Private Sub Mainform_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If My.Settings.icon = "0" Then Exit Sub
        If Me.WindowState = FormWindowState.Minimized Then
            Me.ShowInTaskbar = False
            Me.Visible = False
        End If

        If Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized Then
            show_form.Enabled = False
        ElseIf Me.WindowState = FormWindowState.Minimized Then
            show_form.Enabled = True
        End If

    End Sub


    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        show_form_Click(Nothing, Nothing)
        ' Switching TopMost on and then off brings the form in front of other windows without
        ' keeping it on top.
        Me.TopMost = True
        Me.TopMost = False
    End Sub

    Private Sub Mainform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If My.Settings.icon = "0" Then Exit Sub
        If Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized Then
            show_form.Enabled = False
        ElseIf Me.WindowState = FormWindowState.Minimized Then
            show_form.Enabled = True
            ' The setting is set to "0" after the first balloon, so this hint appears only once
            ' across launches.
            If My.Settings.show = "1" Then
                NotifyIcon1.ShowBalloonTip(4000, "MELVANIA Multi Clipboard", "I'M Here!!. You can call me any time.", ToolTipIcon.Info)
                My.Settings.show = "0"
                My.Settings.Save()
                My.Settings.Reload()
            End If
        End If
        
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        TextBox4.Text = WebBrowser1.Document.Body.InnerText.Trim()
        If TextBox4.Text = My.Application.Info.Version.ToString Then
            MsgBox("You have the latest version, please check again later.", MsgBoxStyle.Information, Nothing)
            Label1.Visible = False
        Else
            Label1.Visible = False
            If MessageBox.Show("New update is available, Update now ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Process.Start("https://updates.example/downloads/programs/MELVANIA-Multi-Clipboard-setup.exe")
            End If
        End If

    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            ToolStripButton3_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Settingsform.Show()
    End Sub

    ''' <summary>
    ''' This handles the automatic check started from Mainform_Load. The comparison is the same as
    ''' in the manual check, but nothing is shown when the versions match.
    ''' </summary>
    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser2.DocumentCompleted
        TextBox4.Text = WebBrowser2.Document.Body.InnerText.Trim()
        If TextBox4.Text = My.Application.Info.Version.ToString Then
            Label1.Visible = False
        Else
            Label1.Visible = False
            If MessageBox.Show("New update is available, Update now ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Process.Start("https://updates.example/downloads/programs/MELVANIA-Multi-Clipboard-setup.exe")
            End If
        End If
    End Sub

    ''' <summary>
    ''' This expects at least one selected item, because it reads SelectedItems(0).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox1.Text = ListView1.SelectedItems(0).Text
    End Sub

    Private Sub ToolStripButton4_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.ButtonClick
        ' Clicking the main part of the split button opens its drop-down, the same as clicking the
        ' arrow.
        ToolStripButton4.ShowDropDown()
    End Sub

    ''' <summary>
    ''' One handler serves both About menu items.
    ''' </summary>
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click, AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub ReportABugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportABugToolStripMenuItem.Click
        reportform.Show()
    End Sub

End Class
