''' <summary>
''' Shows the application's title and version, taken from the assembly info at load, and closes when
''' OK is clicked.
''' </summary>
Public Class AboutBox1
    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "About " + My.Application.Info.Title
        LabelTitle.Text = My.Application.Info.Title
        LabelVersion.Text = "Version " + My.Application.Info.Version.ToString()
    End Sub
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Close()
    End Sub
End Class
