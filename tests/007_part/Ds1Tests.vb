Imports System.IO
Imports 图书管理系统

Public Class Ds1Tests

    ''' <summary>
    ''' Filled builds a fresh dataset with one row in each of the five tables, so no test sees
    ''' another test's changes.
    ''' </summary>
    Private Shared Function Filled() As Ds1
        Dim ds As New Ds1()
        ds.管理员表.Add管理员表Row("admin", "pw", "admin")
        ds.学生信息表.Add学生信息表Row("S001", "张三", "男", "一班", #9/1/2024#)
        ds.图书类别表.Add图书类别表Row("C01", "小说")
        ds.图书信息表.Add图书信息表Row("B001", "红楼梦", "曹雪芹", "小说", "人民文学出版社", #3/1/2024#, #1/1/1982#, "是")
        ' The loan row repeats the book's key and title and the student's key and name as plain
        ' values.
        ds.借阅信息表.Add借阅信息表Row("J001", "红楼梦", "B001", "张三", "S001", #10/1/2024#, #11/1/2024#)
        Return ds
    End Function

    <Fact>
    Public Sub RowsAddedThroughTheTypedCallsAreFoundByKeyInEachTable()
        Dim ds = Filled()
        Assert.Equal("admin", ds.管理员表.FindBy用户ID("admin").权限)
        Assert.Equal(#9/1/2024#, ds.学生信息表.FindBy学号("S001").登记日期)
        Assert.Equal("小说", ds.图书类别表.FindBy编号("C01").名称)
        Assert.Equal("曹雪芹", ds.图书信息表.FindBy图书编号("B001").作者)
        Dim loan = ds.借阅信息表.FindBy借阅编号("J001")
        Assert.Equal("S001", loan.学生学号)
        Assert.Equal(#11/1/2024#, loan.还书日期)
        ' Looking up a key that was never added gives Nothing rather than an exception.
        Assert.Null(ds.学生信息表.FindBy学号("S002"))
    End Sub

    <Fact>
    Public Sub EachKeyRefusesADuplicateAndANull()
        Dim ds = Filled()
        Assert.Throws(Of ConstraintException)(Sub() ds.管理员表.Add管理员表Row("admin", "x", "reader"))
        Assert.Throws(Of ConstraintException)(Sub() ds.学生信息表.Add学生信息表Row("S001", "李四", "女", "二班", #9/2/2024#))
        Assert.Throws(Of ConstraintException)(Sub() ds.图书类别表.Add图书类别表Row("C01", "历史"))
        ' Only the key B001 repeats here; the other fields are empty or the current time, and the
        ' add is still refused, so the key alone decides.
        Assert.Throws(Of ConstraintException)(Sub() ds.图书信息表.Add图书信息表Row("B001", "", "", "", "", Now, Now, ""))
        Assert.Throws(Of ConstraintException)(Sub() ds.借阅信息表.Add借阅信息表Row("J001", "", "", "", "", Now, Now))
        ' A Nothing key is refused with NoNullAllowedException rather than ConstraintException.
        Assert.Throws(Of NoNullAllowedException)(Sub() ds.学生信息表.Add学生信息表Row(Nothing, "李四", "女", "二班", #9/2/2024#))
        ' None of the refused adds leaves a row behind: the student table still holds only S001.
        Assert.Equal(1, ds.学生信息表.Count)
    End Sub

    <Fact>
    Public Sub ANullColumnThrowsOnATypedReadAndSaysSo()
        Dim ds = Filled()
        Dim student = ds.学生信息表.FindBy学号("S001")
        Assert.False(student.Is登记日期Null())
        ' Set…Null stores DBNull in the column. After that, Is…Null reports it and the typed
        ' property throws StrongTypingException, so callers must test with Is…Null before reading.
        student.Set登记日期Null()
        student.Set姓名Null()
        Assert.True(student.Is登记日期Null())
        Assert.True(student.Is姓名Null())
        Assert.Throws(Of StrongTypingException)(Function() student.登记日期)
        Assert.Throws(Of StrongTypingException)(Function() student.姓名)
    End Sub

    <Fact>
    Public Sub TheXmlWithSchemaReadsBackIntoTheTypedTables()
        Dim file = Path.GetTempFileName()
        ' WriteSchema puts the schema in the file with the data, so ReadXml into an empty Ds1
        ' restores typed columns such as the dates.
        Filled().WriteXml(file, XmlWriteMode.WriteSchema)
        Dim copy As New Ds1()
        copy.ReadXml(file)
        ' The temporary file is deleted before the asserts, so a failing assert does not leave it
        ' behind.
        IO.File.Delete(file)
        Assert.Equal(5, copy.Tables.Count)
        Assert.Equal(#10/1/2024#, copy.借阅信息表.FindBy借阅编号("J001").出借日期)
        Assert.Equal("张三", copy.学生信息表.FindBy学号("S001").姓名)
        Assert.Equal("pw", copy.管理员表.FindBy用户ID("admin").密码)
    End Sub

End Class
