' Buttons that advance the plunger controller's simulated clock by fixed spans. Each span is
' converted to ticks at 100 ticks per second before being passed on.
Option Explicit On

Public Class TimeControl

    Const TicksPerSecond As Integer = 100
    Const SecondsPerMinute As Integer = 60
    Const SecondsPerHour As Integer = 60 * 60

    ''' <summary>
    ''' Must be assigned before any button is clicked, because AdvanceTicks calls through it.
    ''' </summary>
    Public plungerController As PlungerController.Controller

    Private Sub AdvanceTicks(ByVal ticksToAdvance)
        plungerController.AdvanceTicks(ticksToAdvance)
    End Sub

    Private Sub ButtonAdvance1s_Click(sender As Object, e As EventArgs) Handles ButtonAdvance1s.Click

        AdvanceTicks(TicksPerSecond)

    End Sub

    Private Sub ButtonAdvance10s_Click(sender As Object, e As EventArgs) Handles ButtonAdvance10s.Click

        AdvanceTicks(10 * TicksPerSecond)

    End Sub

    Private Sub ButtonAdvance1m_Click(sender As Object, e As EventArgs) Handles ButtonAdvance1m.Click

        AdvanceTicks(SecondsPerMinute * TicksPerSecond)

    End Sub

    Private Sub ButtonAdvance10m_Click(sender As Object, e As EventArgs) Handles ButtonAdvance10m.Click

        ' 10 × 60 × 100 gives 60,000 ticks.
        AdvanceTicks(10 * SecondsPerMinute * TicksPerSecond)

    End Sub

    Private Sub ButtonAdvance1h_Click(sender As Object, e As EventArgs) Handles ButtonAdvance1h.Click

        ' 3,600 s × 100 gives 360,000 ticks.
        AdvanceTicks(SecondsPerHour * TicksPerSecond)

    End Sub
End Class
