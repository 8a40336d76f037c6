Imports Hosts_Block
Imports Xunit

Public Class RemoveCommTests

    <Fact>
    Public Sub ShowsStoredLines()
        Hosts_Block.My.Settings.RemoveComm = "# stored"
        Using form As New RemoveComm()
            form.Show()
            Assert.Equal("# stored", form.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseStoresBoxText()
        ' A fresh GUID makes the text unique, so a value left in settings by an earlier run cannot
        ' satisfy the assertion.
        Dim text As String = "# " & Guid.NewGuid().ToString()
        Dim form As New RemoveComm()
        form.Show()
        form.RichTextBox1.Text = text
        form.Close()
        ' Reload rereads the persisted settings, so the assertion passes only if closing the form
        ' saved the box text.
        Hosts_Block.My.Settings.Reload()
        Assert.Equal(text, Hosts_Block.My.Settings.RemoveComm)
    End Sub
End Class
