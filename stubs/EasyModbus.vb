' Stand-in for the EasyModbus library: a Modbus TCP client that can write one holding register.

Namespace EasyModbus

    ''' <summary>Modbus TCP client (unit id 1) with function 06, write single register.</summary>
    Public Class ModbusClient

        Private Const TimeoutMilliseconds As Integer = 1000

        Private ReadOnly ipAddress As String
        Private ReadOnly port As Integer
        Private client As TcpClient
        Private stream As NetworkStream
        Private transactionId As Integer

        Public Sub New(ipAddress As String, port As Integer)
            Me.ipAddress = ipAddress
            Me.port = port
        End Sub

        ''' <summary>Opens the TCP connection. Throws when it cannot.</summary>
        Public Sub Connect()
            client = New TcpClient()
            client.ReceiveTimeout = TimeoutMilliseconds
            client.SendTimeout = TimeoutMilliseconds
            client.Connect(ipAddress, port)
            stream = client.GetStream()
            stream.ReadTimeout = TimeoutMilliseconds
            stream.WriteTimeout = TimeoutMilliseconds
        End Sub

        ''' <summary>
        ''' Writes value to the holding register at startingAddress (function 06) and checks the
        ''' reply. Throws on an exception reply, a short or closed reply, or a time-out.
        ''' </summary>
        Public Sub WriteSingleRegister(startingAddress As Integer, value As Integer)
            If stream Is Nothing Then
                Throw New InvalidOperationException("Not connected.")
            End If

            transactionId = (transactionId + 1) And &HFFFF
            Dim request As Byte() = {
                CByte(transactionId >> 8), CByte(transactionId And &HFF),
                0, 0,
                0, 6,
                1,
                6,
                CByte((startingAddress >> 8) And &HFF), CByte(startingAddress And &HFF),
                CByte((value >> 8) And &HFF), CByte(value And &HFF)}
            stream.Write(request, 0, request.Length)

            ' An exception reply is 9 bytes (function code with the high bit set and one code byte);
            ' a normal reply echoes the 12-byte request.
            Dim reply(11) As Byte
            ReadExactly(reply, 0, 9)
            If (reply(7) And &H80) <> 0 Then
                Throw New IOException("Modbus exception reply, code " & reply(8).ToString() & ".")
            End If
            ReadExactly(reply, 9, 3)
            If reply(0) <> request(0) OrElse reply(1) <> request(1) OrElse reply(7) <> 6 Then
                Throw New IOException("Unexpected Modbus reply.")
            End If
        End Sub

        ''' <summary>Closes the connection; safe to call when not connected.</summary>
        Public Sub Disconnect()
            If stream IsNot Nothing Then
                stream.Close()
                stream = Nothing
            End If
            If client IsNot Nothing Then
                client.Close()
                client = Nothing
            End If
        End Sub

        Private Sub ReadExactly(buffer As Byte(), offset As Integer, count As Integer)
            While count > 0
                Dim n As Integer = stream.Read(buffer, offset, count)
                If n <= 0 Then
                    Throw New IOException("The Modbus reply was cut short.")
                End If
                offset += n
                count -= n
            End While
        End Sub

    End Class

End Namespace
