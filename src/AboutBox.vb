''' <summary>
''' Shows the about dialog: on load it fills the title and product name from a new BuildConfigData
''' and the version from the assembly, and OK closes it.
''' </summary>
Public Class AboutBox

    Public pc As PlungerController.Controller

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conf As New BuildConfigData()
        Me.Text = conf.ApplicationTitle
        ProductNameLabel.Text = conf.ProductName
        VersionLabel.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
