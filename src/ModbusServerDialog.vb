''' <summary>
''' Dialog that checks the entered port number before closing with OK, or closes with Cancel.
''' </summary>
Public Class ModbusServerDialog
    Private Function ValidateData()
        ' Check for port number conversion error
        Dim IsValid As Boolean = True
        Try
            Dim PortNumber As Integer = CInt(ModbusServerPortTextBox.Text)
            ' Non-numeric text makes CInt throw, and that also counts as invalid; only 1 to 65535
            ' passes.
            If PortNumber < 1 Or PortNumber > 65535 Then
                IsValid = False
            End If
        Catch ex As Exception
            IsValid = False
        End Try

        Return IsValid
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartStopButton.Click
        ' When the button reads Stop, the port is not validated, so a bad port entry never blocks
        ' stopping.
        If StartStopButton.Text = "Stop" OrElse ValidateData() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
