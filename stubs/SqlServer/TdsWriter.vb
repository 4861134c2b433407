' Stand-in for SQL Server: builds the TDS tokens of a server response and sends them in packets.
Imports System.IO
Imports System.Text

Public Class TdsWriter
    Public Const DoneMore As Integer = &H1, DoneError As Integer = &H2, DoneCount As Integer = &H10, DoneAttn As Integer = &H20

    Private ReadOnly _buf As New MemoryStream

    Public Sub U8(v As Integer)
        _buf.WriteByte(CByte(v And &HFF))
    End Sub

    Public Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub

    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub Bytes(b As Byte())
        _buf.Write(b, 0, b.Length)
    End Sub

    ''' <summary>Text with a one-byte character count.</summary>
    Public Sub BText(s As String)
        s = If(s, "")
        U8(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>Text with a two-byte character count.</summary>
    Public Sub UsText(s As String)
        s = If(s, "")
        U16(s.Length)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Integer, newValue As Byte(), oldValue As Byte())
        U8(&HE3)
        U16(3 + newValue.Length + oldValue.Length)
        U8(type)
        U8(newValue.Length) : Bytes(newValue)
        U8(oldValue.Length) : Bytes(oldValue)
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        U8(&HE3)
        U16(3 + 2 * (newValue.Length + oldValue.Length))
        U8(type)
        BText(newValue)
        BText(oldValue)
    End Sub

    ''' <summary>DONE (&HFD), DONEPROC (&HFE) or DONEINPROC (&HFF).</summary>
    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        U8(token)
        U16(status)
        U16(curCmd)
        I64(count)
    End Sub

    Public Sub [Error](number As Integer, state As Integer, severity As Integer, message As String)
        Dim server = Environment.MachineName
        U8(&HAA)
        U16(4 + 1 + 1 + 2 + 2 * message.Length + 1 + 2 * server.Length + 1 + 4)
        I32(number)
        U8(state)
        U8(severity)
        UsText(message)
        BText(server)
        BText("")
        ' SQL Server sends the line number of the failing statement in this field. This stub
        ' always sends 1, with an empty procedure name and the local machine name as the server.
        I32(1)
    End Sub

    ''' <summary>Sends what was written as one message of tabular-result packets no larger than packetSize.</summary>
    Public Sub Send(stream As Stream, packetSize As Integer)
        Dim data = _buf.ToArray()
        Dim room = packetSize - 8, pos = 0, id = 1
        Do
            Dim n = Math.Min(room, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim packet(7 + n) As Byte
            packet(0) = 4
            packet(1) = If(last, 1, 0)
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            ' Bytes 4–5 (SPID) and byte 7 (window) are left zero, whereas SQL Server puts the
            ' session's process id in bytes 4–5.
            packet(6) = CByte(id And &HFF)
            Array.Copy(data, pos, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
        stream.Flush()
        _buf.SetLength(0)
    End Sub
End Class
