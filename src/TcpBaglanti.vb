Imports System.Net.Sockets

Namespace TcpBaglanti

    ''' <summary>
    ''' One client of the TCP listener. The bytes it sends are queued in DataQueue, which the
    ''' monitor loop drains.
    ''' </summary>
    Public Class ConnectionInfo
        Public ReadOnly Property Listener As TcpListener
        Public Property Client As TcpClient
        Public ReadOnly Property DataQueue As New Queue(Of Byte)
        Private ReadOnly _Buffer(1023) As Byte

        Public Sub New(listener As TcpListener)
            Me.Listener = listener
        End Sub

        ''' <summary>
        ''' Ends the pending accept into Client.
        ''' </summary>
        Public Sub AcceptClient(ar As IAsyncResult)
            Client = Listener.EndAcceptTcpClient(ar)
        End Sub

        ''' <summary>
        ''' Reads the client's stream asynchronously and keeps reading until the client closes.
        ''' </summary>
        Public Sub AwaitData()
            Client.GetStream.BeginRead(_Buffer, 0, _Buffer.Length, AddressOf DoReadData, Nothing)
        End Sub

        Private Sub DoReadData(ar As IAsyncResult)
            Try
                Dim okunan As Integer = Client.GetStream.EndRead(ar)
                If okunan > 0 Then
                    SyncLock DataQueue
                        For i = 0 To okunan - 1
                            DataQueue.Enqueue(_Buffer(i))
                        Next
                    End SyncLock
                    AwaitData()
                    Return
                End If
            Catch ex As Exception
            End Try
            ' The client has closed: closing the socket makes Client.Connected False, so the
            ' monitor removes this connection.
            Client.Client.Close()
        End Sub
    End Class

    ''' <summary>
    ''' What the monitor task works on: the listener, the same connection list as _Connections,
    ''' and Cancel, set by the Stop click.
    ''' </summary>
    Public Class MonitorInfo
        Public Property Cancel As Boolean
        Public ReadOnly Property Listener As TcpListener
        Public ReadOnly Property Connections As List(Of ConnectionInfo)

        Public Sub New(listener As TcpListener, connections As List(Of ConnectionInfo))
            Me.Listener = listener
            Me.Connections = connections
        End Sub
    End Class

End Namespace
