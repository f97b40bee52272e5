''' <summary>
''' Form that, on load, shows the instruction image from a new BuildConfigData and removes its
''' window icon when that configuration sets NoIcon.
''' </summary>
Public Class InstructionLabel

    Public pc As PlungerController.Controller

    Private Sub InstructionLabel_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim conf As New BuildConfigData()
        LabelPic.Image = conf.InstructionLabel

        If conf.NoIcon Then
            Me.Icon = Nothing
        End If
    End Sub
    Private Sub LabelPic_Click(sender As Object, e As EventArgs) Handles LabelPic.Click

    End Sub

End Class
