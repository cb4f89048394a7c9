' Stand-in for the station's WAGO controller, a device that is not rebuilt here. It serves
' Modbus TCP on 127.0.0.1 (port from the second argument, 502 by default), one client at a time,
' with function codes 1, 3, 6 and 15 on 65536 coils and 65536 holding registers, for any unit id.
' Its inputs come from the plain text state file named by the first argument, read again before
' each request is answered, as the controller's own program keeps its inputs current on every
' scan. Lines: "coil ADDRESS V V ..." and "register ADDRESS V V ..." (values from ADDRESS on).
' It prints every write it receives.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module Program
    Private ReadOnly Coils(65535) As Boolean
    Private ReadOnly Registers(65535) As UShort
    Private StateFile As String

    Sub Main(args As String())
        StateFile = args(0)
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 502)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Console.WriteLine("WAGO stand-in on 127.0.0.1:" & port & ", state from " & StateFile)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client.GetStream())
                Catch ex As Exception
                    Console.WriteLine("client dropped: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Serve(stream As NetworkStream)
        Do
            Dim header As Byte() = ReadExact(stream, 7)
            If header Is Nothing Then Return
            Dim request As Byte() = ReadExact(stream, header(4) * 256 + header(5) - 1)
            LoadState()
            Dim reply As Byte() = Answer(request)
            header(4) = CByte((reply.Length + 1) >> 8)
            header(5) = CByte((reply.Length + 1) And &HFF)
            stream.Write(header, 0, 7)
            stream.Write(reply, 0, reply.Length)
        Loop
    End Sub

    Private Sub LoadState()
        For Each line As String In File.ReadAllLines(StateFile)
            Dim parts As String() = line.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If parts.Length < 3 Then Continue For
            Dim address As Integer = CInt(parts(1))
            For i As Integer = 2 To parts.Length - 1
                If parts(0) = "coil" Then Coils(address + i - 2) = parts(i) <> "0"
                If parts(0) = "register" Then Registers(address + i - 2) = CUShort(parts(i))
            Next
        Next
    End Sub

    Private Function Answer(request As Byte()) As Byte()
        Dim code As Byte = request(0)
        Dim address As Integer = request(1) * 256 + request(2)
        Dim count As Integer = request(3) * 256 + request(4)
        Select Case code
            Case 1
                Dim reply(1 + (count + 7) \ 8) As Byte
                reply(0) = code
                reply(1) = CByte((count + 7) \ 8)
                For i As Integer = 0 To count - 1
                    If Coils(address + i) Then reply(2 + i \ 8) = reply(2 + i \ 8) Or CByte(1 << (i Mod 8))
                Next
                Return reply
            Case 3
                Dim reply(1 + 2 * count) As Byte
                reply(0) = code
                reply(1) = CByte(2 * count)
                For i As Integer = 0 To count - 1
                    reply(2 + 2 * i) = CByte(Registers(address + i) >> 8)
                    reply(3 + 2 * i) = CByte(Registers(address + i) And &HFF)
                Next
                Return reply
            Case 6
                Registers(address) = CUShort(count)
                Console.WriteLine("register " & address & ": " & count)
                Return request
            Case 15
                Dim values(count - 1) As String
                For i As Integer = 0 To count - 1
                    Coils(address + i) = ((request(6 + i \ 8) >> (i Mod 8)) And 1) = 1
                    values(i) = If(Coils(address + i), "1", "0")
                Next
                Console.WriteLine("coil " & address & ": " & String.Join(" ", values))
                Return {code, request(1), request(2), request(3), request(4)}
            Case Else
                Return {CByte(code Or &H80), 1}
        End Select
    End Function

    ''' <summary>Reads count bytes; Nothing when the client closed before the first one.</summary>
    Private Function ReadExact(stream As NetworkStream, count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim offset As Integer = 0
        While offset < count
            Dim read As Integer = stream.Read(buffer, offset, count - offset)
            If read = 0 Then
                If offset = 0 Then Return Nothing
                Throw New IOException("request cut short")
            End If
            offset += read
        End While
        Return buffer
    End Function
End Module
