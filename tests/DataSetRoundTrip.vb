'''<summary>
'''The serialization jobs that every typed DataSet shares: XmlSerializer, BinaryFormatter and Clone.
'''</summary>
Friend Module DataSetRoundTrip
    
    ' Each serialized copy gives back the rows in the typed table; the clone keeps the typed table, empty.
    Sub AssertRoundTrips(Of T As DataSet)(ByVal original As T, ByVal typedTable As Func(Of T, DataTable))
        Dim xml As New Xml.Serialization.XmlSerializer(GetType(T))
        Dim text As New StringWriter()
        xml.Serialize(text, original)
        Dim fromXml As T = CType(xml.Deserialize(New StringReader(text.ToString())), T)
        Dim binary As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        Dim stream As New MemoryStream()
        binary.Serialize(stream, original)
        stream.Position = 0
        Dim fromBinary As T = CType(binary.Deserialize(stream), T)
        Dim clone As T = CType(original.Clone(), T)
        For Each copy As T In New T() {fromXml, fromBinary, clone}
            Dim table As DataTable = typedTable(copy)
            Assert.IsType(typedTable(original).GetType(), table)
            Assert.Same(copy.Tables(table.TableName), table)
        Next
        For Each copy As T In New T() {fromXml, fromBinary}
            Assert.Equal(typedTable(original).Rows.Cast(Of DataRow)().Select(Function(row) row.ItemArray), typedTable(copy).Rows.Cast(Of DataRow)().Select(Function(row) row.ItemArray))
        Next
        Assert.Equal(0, typedTable(clone).Rows.Count)
    End Sub
End Module
