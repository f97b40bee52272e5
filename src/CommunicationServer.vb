Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Listens on a TCP port on all interfaces. Each chunk a client sends goes to the callback, and
''' the bytes the callback returns are written back to that client.
''' </summary>
Public Class CommunicationServer
    Public Delegate Function ProcessMsgDelegate(ByRef buffer() As Byte, numByte As Integer) As Byte()

    Private listener As TcpListener
    Private callback As ProcessMsgDelegate
    Private clients As New List(Of TcpClient)

    Public Sub New(port As Integer, callback As ProcessMsgDelegate)
        Me.callback = callback
        listener = New TcpListener(IPAddress.Any, port)
        listener.Start()
        Dim acceptThread As New Thread(AddressOf AcceptClients)
        acceptThread.IsBackground = True
        acceptThread.Start()
    End Sub

    Private Sub AcceptClients()
        Try
            Do
                Dim client As TcpClient = listener.AcceptTcpClient()
                SyncLock clients
                    clients.Add(client)
                End SyncLock
                Dim clientThread As New Thread(AddressOf ServeClient)
                clientThread.IsBackground = True
                clientThread.Start(client)
            Loop
        Catch ex As SocketException
            ' StopServer closed the listener.
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub ServeClient(client As TcpClient)
        Dim buffer(259) As Byte
        Try
            Dim stream As NetworkStream = client.GetStream()
            Dim numByte As Integer = stream.Read(buffer, 0, buffer.Length)
            Do While numByte > 0
                Dim reply() As Byte = callback(buffer, numByte)
                stream.Write(reply, 0, reply.Length)
                numByte = stream.Read(buffer, 0, buffer.Length)
            Loop
        Catch ex As Exception
            ' The client went away, the server was stopped, or the window could not answer.
        Finally
            client.Close()
            SyncLock clients
                clients.Remove(client)
            End SyncLock
        End Try
    End Sub

    Public Sub StopServer()
        listener.Stop()
        SyncLock clients
            For Each client In clients
                client.Close()
            Next
            clients.Clear()
        End SyncLock
    End Sub
End Class
