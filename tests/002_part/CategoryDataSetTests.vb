' The typed DataSets of 002_part and 009_part have the same one table: each test project names
' its own as CategoryDataSet.
Imports System.IO

Public Class CategoryDataSetTests

    <Fact>
    Public Sub RowsAddedThroughTheTypedCallsAreFoundByKey()
        Dim ds As New CategoryDataSet()
        ds.图书类别表.Add图书类别表Row("小说", "C01")
        ds.图书类别表.Add图书类别表Row("历史", "C02")
        Dim row = ds.图书类别表.FindBy编号("C02")
        Assert.Equal("历史", row.名称)
        Assert.Equal("C02", row.编号)
        ' A key that is not in the table gives Nothing rather than an exception.
        Assert.Null(ds.图书类别表.FindBy编号("C03"))
    End Sub

    <Fact>
    Public Sub TheKeyRefusesADuplicateAndANull()
        Dim ds As New CategoryDataSet()
        ds.图书类别表.Add图书类别表Row("小说", "C01")
        Assert.Throws(Of ConstraintException)(Sub() ds.图书类别表.Add图书类别表Row("诗歌", "C01"))
        ' A Nothing key is refused with NoNullAllowedException, a different exception from the one
        ' for a duplicate.
        Assert.Throws(Of NoNullAllowedException)(Sub() ds.图书类别表.Add图书类别表Row("诗歌", Nothing))
        ' Neither refused add leaves a row behind, so only the first C01 row is counted.
        Assert.Equal(1, ds.图书类别表.Count)
    End Sub

    <Fact>
    Public Sub ANullColumnThrowsOnATypedReadAndSaysSo()
        Dim ds As New CategoryDataSet()
        Dim row = ds.图书类别表.Add图书类别表Row("小说", "C01")
        Assert.False(row.Is名称Null())
        row.Set名称Null()
        Assert.True(row.Is名称Null())
        ' Once 名称 holds DBNull, the typed getter throws StrongTypingException, so Is名称Null is the
        ' way to test first.
        Assert.Throws(Of StrongTypingException)(Function() row.名称)
    End Sub

    <Fact>
    Public Sub TheXmlWithSchemaReadsBackIntoTheTypedTables()
        Dim ds As New CategoryDataSet()
        ds.图书类别表.Add图书类别表Row("小说", "C01")
        Dim file = Path.GetTempFileName()
        ds.WriteXml(file, XmlWriteMode.WriteSchema)
        Dim copy As New CategoryDataSet()
        copy.ReadXml(file)
        IO.File.Delete(file)
        Assert.Equal("小说", copy.图书类别表.FindBy编号("C01").名称)
        ' The schema in the file matches the typed table, so ReadXml fills that table instead of
        ' adding a second one.
        Assert.Equal(1, copy.Tables.Count)
    End Sub

End Class
