''' <summary>
''' Shows the application's title and version, read from assembly info, on a form that the OK button
''' closes.
''' </summary>
Public Class Version1

    Private Sub Version1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelTitle.Text = My.Application.Info.Title
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
