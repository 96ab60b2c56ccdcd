' Stand-in for Microsoft SQL Server (TDS on 127.0.0.1, SQL handed to SQLite): reads the
' payload of a TDS request message.

''' <summary>Reads little-endian numbers, UCS-2 text and typed RPC parameter values from a request payload.</summary>
Public Class PayloadReader

    Private Const IntNType As Integer = &H26
    Private Const BitNType As Integer = &H68
    Private Const NVarCharType As Integer = &HE7
    Private Const NCharType As Integer = &HEF
    Private Const VarCharType As Integer = &HA7
    Private Const CharType As Integer = &HAF

    ''' <summary>Code page of the collation the server announces; the client encodes VarChar values with it.</summary>
    Private Shared ReadOnly SingleByteEncoding As Encoding = Encoding.GetEncoding(1252)

    Private ReadOnly payload As Byte()
    Private position As Integer

    Public Sub New(payload As Byte())
        Me.payload = payload
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return payload.Length - position
        End Get
    End Property

    Public Function ReadByte() As Integer
        Dim value As Integer = payload(position)
        position += 1
        Return value
    End Function

    Public Function ReadUInt16() As Integer
        Dim value As Integer = BitConverter.ToUInt16(payload, position)
        position += 2
        Return value
    End Function

    Public Function ReadInt32() As Integer
        Dim value As Integer = BitConverter.ToInt32(payload, position)
        position += 4
        Return value
    End Function

    Public Function ReadInt64() As Long
        Dim value As Long = BitConverter.ToInt64(payload, position)
        position += 8
        Return value
    End Function

    Public Function ReadBytes(count As Integer) As Byte()
        Dim bytes(count - 1) As Byte
        Array.Copy(payload, position, bytes, 0, count)
        position += count
        Return bytes
    End Function

    Public Function ReadUnicode(characterCount As Integer) As String
        Return Encoding.Unicode.GetString(ReadBytes(characterCount * 2))
    End Function

    ''' <summary>Skips the ALL_HEADERS block that starts SQL batch and RPC requests.</summary>
    Public Sub SkipAllHeaders()
        Dim totalLength As Integer = BitConverter.ToInt32(payload, position)
        position += totalLength
    End Sub

    ''' <summary>
    ''' Reads a parameter's TYPE_INFO and value: INTN, BITN, NVARCHAR, NCHAR, VARCHAR or CHAR.
    ''' Gives an Integer or Long, 1 or 0 for a bit, a String, or DBNull.
    ''' </summary>
    Public Function ReadParameterValue() As Object
        Dim typeCode As Integer = ReadByte()
        Select Case typeCode
            Case IntNType
                ReadByte()
                Select Case ReadByte()
                    Case 0
                        Return DBNull.Value
                    Case 1
                        Return ReadByte()
                    Case 2
                        Return CInt(BitConverter.ToInt16(ReadBytes(2), 0))
                    Case 4
                        Return ReadInt32()
                    Case 8
                        Return ReadInt64()
                End Select
            Case BitNType
                ReadByte()
                If ReadByte() = 0 Then Return DBNull.Value
                Return If(ReadByte() <> 0, 1, 0)
            Case NVarCharType, NCharType, VarCharType, CharType
                Dim maximumLength As Integer = ReadUInt16()
                ReadBytes(5)
                Dim bytes As Byte()
                If maximumLength = &HFFFF Then
                    bytes = ReadPartiallyLengthPrefixed()
                Else
                    Dim length As Integer = ReadUInt16()
                    bytes = If(length = &HFFFF, Nothing, ReadBytes(length))
                End If
                If bytes Is Nothing Then Return DBNull.Value
                If typeCode = NVarCharType OrElse typeCode = NCharType Then Return Encoding.Unicode.GetString(bytes)
                Return SingleByteEncoding.GetString(bytes)
        End Select
        Throw New NotSupportedException("parameter type 0x" & Hex(typeCode) & " is not supported")
    End Function

    ''' <summary>Reads a PLP value (total length, then chunks up to a zero-length one); Nothing for NULL.</summary>
    Private Function ReadPartiallyLengthPrefixed() As Byte()
        If ReadInt64() = -1 Then Return Nothing
        Dim bytes As New MemoryStream()
        Do
            Dim chunkLength As Integer = ReadInt32()
            If chunkLength = 0 Then Exit Do
            bytes.Write(payload, position, chunkLength)
            position += chunkLength
        Loop
        Return bytes.ToArray()
    End Function

End Class
