' Stand-in for the WagoModbusNet library, which no registry serves: a small Modbus TCP master
' (function codes 1, 3, 6 and 15) with only the members that the weigh station calls.
' Every call returns a wmnRet: Value 0 is success; any failure gives a non-zero Value and a Text
' that says why, and never throws. A failed read leaves the caller's array as it was.
Imports System.IO
Imports System.Net.Sockets

Public Class wmnRet
    Public ReadOnly Property Value As Integer
    Public ReadOnly Property Text As String

    Public Sub New(value As Integer, text As String)
        Me.Value = value
        Me.Text = text
    End Sub
End Class

Public MustInherit Class ModbusMaster

    ''' <summary>Sends one request PDU to the unit and returns the response PDU.</summary>
    Protected MustOverride Function Query(unitId As Byte, request As Byte()) As Byte()

    Public Function ReadCoils(unitId As Byte, startAddress As UShort, readCount As UShort, data As Boolean()) As wmnRet
        Return Transfer(unitId, {1, Hi(startAddress), Lo(startAddress), Hi(readCount), Lo(readCount)},
            Sub(response)
                For i As Integer = 0 To readCount - 1
                    data(i) = ((response(2 + i \ 8) >> (i Mod 8)) And 1) = 1
                Next
            End Sub)
    End Function

    Public Function ReadHoldingRegisters(unitId As Byte, startAddress As UShort, readCount As UShort, data As UShort()) As wmnRet
        Return Transfer(unitId, {3, Hi(startAddress), Lo(startAddress), Hi(readCount), Lo(readCount)},
            Sub(response)
                For i As Integer = 0 To readCount - 1
                    data(i) = CUShort(response(2 + 2 * i)) << 8 Or response(3 + 2 * i)
                Next
            End Sub)
    End Function

    Public Function WriteSingleRegister(unitId As Byte, address As UShort, value As UShort) As wmnRet
        Return Transfer(unitId, {6, Hi(address), Lo(address), Hi(value), Lo(value)}, Nothing)
    End Function

    Public Function WriteMultipleCoils(unitId As Byte, startAddress As UShort, data As Boolean()) As wmnRet
        Dim request((data.Length + 7) \ 8 + 5) As Byte
        request(0) = 15
        request(1) = Hi(startAddress)
        request(2) = Lo(startAddress)
        request(3) = Hi(data.Length)
        request(4) = Lo(data.Length)
        request(5) = CByte((data.Length + 7) \ 8)
        For i As Integer = 0 To data.Length - 1
            If data(i) Then request(6 + i \ 8) = request(6 + i \ 8) Or CByte(1 << (i Mod 8))
        Next
        Return Transfer(unitId, request, Nothing)
    End Function

    ''' <summary>
    ''' Runs one request; on a good answer hands the response to fill. An exception response, a
    ''' lost connection or a timeout becomes a non-zero wmnRet.
    ''' </summary>
    Private Function Transfer(unitId As Byte, request As Byte(), fill As Action(Of Byte())) As wmnRet
        Try
            Dim response As Byte() = Query(unitId, request)
            If response(0) = (request(0) Or &H80) Then
                Return New wmnRet(response(1), "Modbus exception " & response(1) & " to function " & request(0))
            End If
            If response(0) <> request(0) Then Throw New IOException("Answer to another function: " & response(0))
            If fill IsNot Nothing Then fill(response)
            Return New wmnRet(0, "Success")
        Catch ex As Exception
            Return New wmnRet(-1, ex.Message)
        End Try
    End Function

    Private Shared Function Hi(value As Integer) As Byte
        Return CByte((value >> 8) And &HFF)
    End Function

    Private Shared Function Lo(value As Integer) As Byte
        Return CByte(value And &HFF)
    End Function
End Class

Public Class ModbusMasterTcp
    Inherits ModbusMaster

    Private client As TcpClient
    Private transactionId As Integer

    Public Property Port As Integer = 502

    Public Function Connect(hostname As String) As wmnRet
        Disconnect()
        Try
            client = New TcpClient()
            client.ReceiveTimeout = 1000
            client.SendTimeout = 1000
            client.Connect(hostname, Port)
            Return New wmnRet(0, "Connected")
        Catch ex As Exception
            Disconnect()
            Return New wmnRet(-1, ex.Message)
        End Try
    End Function

    Public Sub Disconnect()
        If client IsNot Nothing Then client.Close()
        client = Nothing
    End Sub

    Protected Overrides Function Query(unitId As Byte, request As Byte()) As Byte()
        If client Is Nothing Then Throw New IOException("Not connected")
        transactionId = (transactionId + 1) And &HFFFF
        Dim frame(6 + request.Length) As Byte
        frame(0) = CByte(transactionId >> 8)
        frame(1) = CByte(transactionId And &HFF)
        frame(4) = CByte((request.Length + 1) >> 8)
        frame(5) = CByte((request.Length + 1) And &HFF)
        frame(6) = unitId
        request.CopyTo(frame, 7)
        Dim stream As NetworkStream = client.GetStream()
        stream.Write(frame, 0, frame.Length)
        Dim header As Byte() = ReadExact(stream, 7)
        If header(0) * 256 + header(1) <> transactionId Then Throw New IOException("Answer to another transaction")
        Return ReadExact(stream, header(4) * 256 + header(5) - 1)
    End Function

    Private Shared Function ReadExact(stream As NetworkStream, count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim offset As Integer = 0
        While offset < count
            Dim read As Integer = stream.Read(buffer, offset, count - offset)
            If read = 0 Then Throw New IOException("Connection closed by the controller")
            offset += read
        End While
        Return buffer
    End Function
End Class
