''' <summary>
''' Answers test clients with the same frames as ModbusServer, from the controller's ModbusCmd on
''' the window's thread, but without the trace.
''' </summary>
Public Class TestServer
    Private MySimulator As Simulator
    Private MyController As PlungerController.Controller

    Public Sub New(TheSimulator As Simulator, TheController As PlungerController.Controller)
        MySimulator = TheSimulator
        MyController = TheController
    End Sub

    Public Function MyRxCallback(ByRef buffer() As Byte, numByte As Integer) As Byte()
        Return MySimulator.Invoke(New Func(Of Byte(), Byte())(AddressOf MyController.ModbusCmd), New Object() {buffer})
    End Function
End Class
