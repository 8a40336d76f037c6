''' <summary>
''' Keeps the text box contents in application settings, restoring them when the form loads and
''' saving them whenever it closes.
''' </summary>
Public Class RemoveComm

    Private Sub RemoveComm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        My.Settings.RemoveComm = RichTextBox1.Text
        My.Settings.Save()

    End Sub

    Private Sub RemoveComm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RichTextBox1.Text = My.Settings.RemoveComm
    End Sub
End Class
