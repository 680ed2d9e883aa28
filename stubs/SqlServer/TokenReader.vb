'''<summary>
'''Reads the parameters of an RPC request: names, types and values as SqlClient sends them.
'''</summary>
Friend Class TokenReader
    
    Private ReadOnly data() As Byte
    
    Private position As Integer
    
    Public Sub New(ByVal data() As Byte, ByVal position As Integer)
        Me.data = data
        Me.position = position
    End Sub
    
    Public ReadOnly Property HasMore() As Boolean
        Get
            Return Me.position < Me.data.Length
        End Get
    End Property
    
    Public Function ReadByte() As Byte
        Me.position += 1
        Return Me.data(Me.position - 1)
    End Function
    
    Public Function ReadUInt16() As UShort
        Me.position += 2
        Return BitConverter.ToUInt16(Me.data, Me.position - 2)
    End Function
    
    Public Function ReadInt32() As Integer
        Me.position += 4
        Return BitConverter.ToInt32(Me.data, Me.position - 4)
    End Function
    
    Public Function ReadUnicode(ByVal byteCount As Integer) As String
        Return Me.ReadString(byteCount, Encoding.Unicode)
    End Function
    
    Private Function ReadString(ByVal byteCount As Integer, ByVal encoding As Encoding) As String
        Me.position += byteCount
        Return encoding.GetString(Me.data, Me.position - byteCount, byteCount)
    End Function
    
    ' TYPE_INFO then the value: int, the character types (collation: code page 1252) and text, ntext.
    Public Function ReadValue() As Object
        Dim type As Byte = Me.ReadByte()
        Dim encoding As Encoding = If(type = &HE7 OrElse type = &HEF OrElse type = &H63, Encoding.Unicode, Encoding.GetEncoding(1252))
        Select Case type
            Case &H26
                Me.ReadByte()
                If Me.ReadByte() = 0 Then
                    Return Global.System.DBNull.Value
                End If
                Return Me.ReadInt32()
            Case &HA7, &HAF, &HE7, &HEF
                Dim maxLength As UShort = Me.ReadUInt16()
                Me.position += 5
                If maxLength = &HFFFF Then
                    Return Me.ReadPartlyLengthPrefixed(encoding)
                End If
                Dim length As UShort = Me.ReadUInt16()
                Return If(length = &HFFFF, Global.System.DBNull.Value, CObj(Me.ReadString(length, encoding)))
            Case &H23, &H63
                Me.ReadInt32()
                Me.position += 5
                Dim length As Integer = Me.ReadInt32()
                Return If(length = -1, Global.System.DBNull.Value, CObj(Me.ReadString(length, encoding)))
            Case Else
                ' A parameter of any other type, such as bigint, bit, datetime or decimal, ends
                ' the connection: Serve catches this exception, prints it and closes the client,
                ' where SQL Server accepts every parameter type.
                Throw New NotSupportedException("The stand-in reads no parameters of TDS type 0x" & type.ToString("X2") & ".")
        End Select
    End Function
    
    ' PLP: a total length (all ones for NULL), then chunks, each with its length, up to an empty one.
    Private Function ReadPartlyLengthPrefixed(ByVal encoding As Encoding) As Object
        Me.position += 8
        If BitConverter.ToUInt64(Me.data, Me.position - 8) = ULong.MaxValue Then
            Return Global.System.DBNull.Value
        End If
        Dim value As New MemoryStream()
        Dim length As Integer = Me.ReadInt32()
        Do While length > 0
            value.Write(Me.data, Me.position, length)
            Me.position += length
            length = Me.ReadInt32()
        Loop
        Return encoding.GetString(value.ToArray())
    End Function
End Class
