' Stand-in for Microsoft SQL Server (TDS on 127.0.0.1, SQL handed to SQLite): writes the
' tokens of a TDS tabular result.

''' <summary>Builds the payload of a tabular result message, token by token.</summary>
Public Class TokenWriter

    Public Const DoneToken As Integer = &HFD
    Public Const DoneProcToken As Integer = &HFE
    Public Const DoneInProcToken As Integer = &HFF

    Private Const ColumnMetadataToken As Integer = &H81
    Private Const RowToken As Integer = &HD1
    Private Const ErrorToken As Integer = &HAA
    Private Const EnvironmentChangeToken As Integer = &HE3
    Private Const LoginAcknowledgementToken As Integer = &HAD
    Private Const ReturnStatusToken As Integer = &H79

    Private Const IntNType As Integer = &H26
    Private Const BitNType As Integer = &H68
    Private Const NVarCharType As Integer = &HE7

    Private Const CollationChange As Integer = 7
    Private Const ServerName As String = "SqlServer"

    ''' <summary>SQL_Latin1_General_CP1_CI_AS: locale 0x0409, case-insensitive, sort id 52 (code page 1252).</summary>
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly buffer As New MemoryStream()

    Public ReadOnly Property Length As Integer
        Get
            Return CInt(buffer.Length)
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return buffer.ToArray()
    End Function

    Public Sub WriteByte(value As Integer)
        buffer.WriteByte(CByte(value And &HFF))
    End Sub

    Public Sub WriteUInt16(value As Integer)
        WriteByte(value)
        WriteByte(value >> 8)
    End Sub

    Public Sub WriteInt32(value As Integer)
        WriteBytes(BitConverter.GetBytes(value))
    End Sub

    Public Sub WriteInt64(value As Long)
        WriteBytes(BitConverter.GetBytes(value))
    End Sub

    Public Sub WriteBytes(bytes As Byte())
        buffer.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>B_VARCHAR: a one-byte character count, then UCS-2.</summary>
    Public Sub WriteByteLengthText(text As String)
        WriteByte(text.Length)
        WriteBytes(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>US_VARCHAR: a two-byte character count, then UCS-2.</summary>
    Public Sub WriteShortLengthText(text As String)
        WriteUInt16(text.Length)
        WriteBytes(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>Writes a token whose body follows a two-byte length.</summary>
    Private Sub WriteTokenWithLength(token As Integer, body As TokenWriter)
        WriteByte(token)
        WriteUInt16(body.Length)
        WriteBytes(body.ToArray())
    End Sub

    Public Sub WriteEnvironmentChange(changeType As Integer, newValue As String, oldValue As String)
        Dim body As New TokenWriter()
        body.WriteByte(changeType)
        body.WriteByteLengthText(newValue)
        body.WriteByteLengthText(oldValue)
        WriteTokenWithLength(EnvironmentChangeToken, body)
    End Sub

    Public Sub WriteCollationChange()
        Dim body As New TokenWriter()
        body.WriteByte(CollationChange)
        body.WriteByte(Collation.Length)
        body.WriteBytes(Collation)
        body.WriteByte(0)
        WriteTokenWithLength(EnvironmentChangeToken, body)
    End Sub

    ''' <summary>LOGINACK, giving back the TDS version the client asked for (as written in LOGIN7).</summary>
    Public Sub WriteLoginAcknowledgement(clientTdsVersion As Byte())
        Dim body As New TokenWriter()
        body.WriteByte(1)
        ' Unlike SQL Server, which answers with the TDS version it supports itself, the stub
        ' always echoes the version the client asked for.
        For index As Integer = 3 To 0 Step -1
            body.WriteByte(clientTdsVersion(index))
        Next
        ' SQL Server gives its program name here as "Microsoft SQL Server"; the stub always sends
        ' the fixed name "SqlServer".
        body.WriteByteLengthText(ServerName)
        body.WriteBytes({11, 0, &H8, &H34})
        WriteTokenWithLength(LoginAcknowledgementToken, body)
    End Sub

    Public Sub WriteError(message As String)
        Dim body As New TokenWriter()
        ' Every error gets number 50000, state 1 and class 16, and below it line number 1 and no
        ' procedure name, whereas SQL Server reports the number, severity and batch line of the
        ' actual error.
        body.WriteInt32(50000)
        body.WriteByte(1)
        body.WriteByte(16)
        body.WriteShortLengthText(message)
        body.WriteByteLengthText(ServerName)
        body.WriteByteLengthText("")
        body.WriteInt32(1)
        WriteTokenWithLength(ErrorToken, body)
    End Sub

    Public Sub WriteDone(token As Integer, status As Integer, commandCode As Integer, rowCount As Long)
        WriteByte(token)
        WriteUInt16(status)
        WriteUInt16(commandCode)
        WriteInt64(rowCount)
    End Sub

    Public Sub WriteReturnStatus(value As Integer)
        WriteByte(ReturnStatusToken)
        WriteInt32(value)
    End Sub

    ''' <summary>COLMETADATA: int as INTN(4), bit as BITN(1), text as nvarchar(max).</summary>
    Public Sub WriteColumnMetadata(names As List(Of String), kinds As List(Of ColumnKind))
        WriteByte(ColumnMetadataToken)
        WriteUInt16(names.Count)
        For column As Integer = 0 To names.Count - 1
            ' Every column gets user type 0 and the same flags, whereas SQL Server takes these
            ' from each column's own definition.
            WriteInt32(0)
            WriteUInt16(&H9)
            Select Case kinds(column)
                Case ColumnKind.Int
                    WriteByte(IntNType)
                    WriteByte(4)
                Case ColumnKind.Bit
                    WriteByte(BitNType)
                    WriteByte(1)
                Case Else
                    WriteByte(NVarCharType)
                    WriteUInt16(&HFFFF)
                    WriteBytes(Collation)
            End Select
            WriteByteLengthText(names(column))
        Next
    End Sub

    Public Sub WriteRow(values As Object(), kinds As List(Of ColumnKind))
        WriteByte(RowToken)
        For column As Integer = 0 To values.Length - 1
            Dim value As Object = values(column)
            Select Case kinds(column)
                Case ColumnKind.Int
                    If IsDBNull(value) Then
                        WriteByte(0)
                    Else
                        WriteByte(4)
                        WriteInt32(CInt(value))
                    End If
                Case ColumnKind.Bit
                    If IsDBNull(value) Then
                        WriteByte(0)
                    Else
                        WriteByte(1)
                        WriteByte(If(CBool(value), 1, 0))
                    End If
                Case Else
                    WritePartiallyLengthPrefixedText(value)
            End Select
        Next
    End Sub

    ''' <summary>A PLP value: total length, one chunk, and the zero-length terminator; all ones for NULL.</summary>
    Private Sub WritePartiallyLengthPrefixedText(value As Object)
        If IsDBNull(value) Then
            WriteInt64(-1)
            Return
        End If
        Dim bytes As Byte() = Encoding.Unicode.GetBytes(CStr(value))
        WriteInt64(bytes.Length)
        If bytes.Length > 0 Then
            WriteInt32(bytes.Length)
            WriteBytes(bytes)
        End If
        WriteInt32(0)
    End Sub

End Class
