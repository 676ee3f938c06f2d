''' <summary>
''' Clicks each About menu item in turn. OpenForm needs exactly one open AboutBox1, so OK must
''' dispose the first box before the second click.
''' </summary>
Public Class AboutBox1Tests
    Inherits FormTest

    <Fact>
    Public Sub BothAboutItemsShowTheVersion()
        For Each item As ToolStripMenuItem In {main.AboutToolStripMenuItem1, main.AboutToolStripMenuItem}
            item.PerformClick()
            Dim box As AboutBox1 = OpenForm(Of AboutBox1)()
            Assert.Equal("Version " & GetType(AboutBox1).Assembly.GetName().Version.ToString(), box.LabelVersion.Text)
            box.OKButton.PerformClick()
            Assert.True(box.IsDisposed)
        Next
    End Sub

End Class
