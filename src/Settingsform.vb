''' <summary>
''' Edits three settings that are kept as the strings "1" and "0". On load, any stored value other
''' than "0" checks its box, and that includes an empty value. Only OK writes the boxes back as "1"
''' or "0", saves and closes. The other button shows Mainform's Label1 and loads the update page
''' into Mainform's WebBrowser1.
''' </summary>
Public Class Settingsform

    Private Sub Settingsform_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        CheckBox1.Checked = My.Settings.newitem <> "0"
        CheckBox2.Checked = My.Settings.icon <> "0"
        CheckBox3.Checked = My.Settings.autoup <> "0"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.newitem = IIf(CheckBox1.Checked, "1", "0")
        My.Settings.icon = IIf(CheckBox2.Checked, "1", "0")
        My.Settings.autoup = IIf(CheckBox3.Checked, "1", "0")
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Mainform.Label1.Visible = True
        Mainform.WebBrowser1.Navigate("https://updates.example/update/mc.htm")
    End Sub

End Class
