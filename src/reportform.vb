''' <summary>
''' Posts the text box's contents as a bug report with WebClient. On success it thanks the user and
''' closes. On a WebException it shows the error and keeps the form open with its text.
''' </summary>
Public Class reportform

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Using client As New System.Net.WebClient
                client.UploadString("http://updates.example/report", TextBox1.Text)
            End Using
        Catch ex As System.Net.WebException
            MessageBox.Show("The report could not be sent: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        MessageBox.Show("Thank you, your report has been sent.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

End Class
