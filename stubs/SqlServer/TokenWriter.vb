'''<summary>
'''Writes the TDS tokens of a reply, little-endian as TDS has them.
'''</summary>
Friend Class TokenWriter
    Inherits BinaryWriter
    
    Public Sub New()
        MyBase.New(New MemoryStream())
    End Sub
    
    Public Sub WriteBigEndian(ByVal value As UShort)
        Me.Write(CByte(value >> 8))
        Me.Write(CByte(value And &HFF))
    End Sub
    
    ' B_VARCHAR: a length in characters (one byte), then UTF-16.
    Public Sub WriteBVarChar(ByVal value As String)
        Me.Write(CByte(value.Length))
        Me.Write(Encoding.Unicode.GetBytes(value))
    End Sub
    
    ' A token with a two-byte length before its body.
    Public Sub WriteToken(ByVal type As Byte, ByVal body As TokenWriter)
        Dim data() As Byte = body.ToArray()
        Me.Write(type)
        Me.Write(CUShort(data.Length))
        Me.Write(data)
    End Sub
    
    ' DONE, DONEPROC or DONEINPROC.
    Public Sub WriteDone(ByVal type As Byte, ByVal status As UShort, ByVal command As UShort, ByVal count As Long)
        Me.Write(type)
        Me.Write(status)
        Me.Write(command)
        Me.Write(count)
    End Sub
    
    Public Function ToArray() As Byte()
        Me.Flush()
        Return CType(Me.BaseStream, MemoryStream).ToArray()
    End Function
End Class
