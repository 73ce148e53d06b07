Imports System.IO

''' <summary>
''' Fills each of the three typed DataSets through its typed calls, finds a row by its key, shows
''' that a second row with the same key is refused, and reads the DataSet back from XML.
''' </summary>
Module Example

    Sub Main()
        Dim d002 As New databaseDataSet1()
        ' The two values fill 名称 and 编号 in this order, and FindBy编号 looks a row up by the second.
        d002.图书类别表.Add图书类别表Row("小说", "C01")
        d002.图书类别表.Add图书类别表Row("历史", "C02")
        Console.WriteLine("002_part databaseDataSet1: FindBy编号(""C02"") -> " & d002.图书类别表.FindBy编号("C02").名称)
        ' C01 is already the key of 小说, so this add should raise ConstraintException.
        Refused(Sub() d002.图书类别表.Add图书类别表Row("诗歌", "C01"))
        ReadBack(d002, New databaseDataSet1())

        Dim d009 As New databaseDataSet()
        d009.图书类别表.Add图书类别表Row("计算机", "T01")
        Console.WriteLine("009_part databaseDataSet: FindBy编号(""T01"") -> " & d009.图书类别表.FindBy编号("T01").名称)
        Refused(Sub() d009.图书类别表.Add图书类别表Row("数学", "T01"))
        ReadBack(d009, New databaseDataSet())

        Dim d007 As New Ds1()
        d007.管理员表.Add管理员表Row("admin", "admin", "admin")
        ' VB date literals are month/day/year, so #9/1/2024# is 1 September 2024.
        d007.学生信息表.Add学生信息表Row("S001", "张三", "男", "一班", #9/1/2024#)
        d007.图书类别表.Add图书类别表Row("C01", "小说")
        d007.图书信息表.Add图书信息表Row("B001", "红楼梦", "曹雪芹", "小说", "人民文学出版社", #3/1/2024#, #1/1/1982#, "是")
        d007.借阅信息表.Add借阅信息表Row("J001", "红楼梦", "B001", "张三", "S001", #10/1/2024#, #11/1/2024#)
        Dim student = d007.学生信息表.FindBy学号("S001")
        ' ToShortDateString formats with the current culture, so the printed date differs from
        ' machine to machine.
        Console.WriteLine("007_part Ds1: FindBy学号(""S001"") -> " & student.姓名 & " " & student.登记日期.ToShortDateString())
        Console.WriteLine("007_part Ds1: FindBy借阅编号(""J001"") -> " & d007.借阅信息表.FindBy借阅编号("J001").图书名称)
        ' S001 already belongs to 张三.
        Refused(Sub() d007.学生信息表.Add学生信息表Row("S001", "李四", "女", "二班", #9/2/2024#))
        ReadBack(d007, New Ds1())
    End Sub

    ''' <summary>
    ''' Only ConstraintException is caught; any other exception from add ends Main.
    ''' </summary>
    Sub Refused(add As Action)
        Try
            add()
            Console.WriteLine("  a second row with the same key was taken")
        Catch ex As ConstraintException
            Console.WriteLine("  a second row with the same key is refused: " & ex.Message)
        End Try
    End Sub

    Sub ReadBack(data As DataSet, copy As DataSet)
        ' The file is named after DataSetName in the temp folder, so a later run overwrites the
        ' same file.
        Dim file = Path.Combine(Path.GetTempPath(), data.DataSetName & ".xml")
        ' WriteSchema puts the schema in the file ahead of the data, and ReadXml then reads both
        ' into the typed copy.
        data.WriteXml(file, XmlWriteMode.WriteSchema)
        copy.ReadXml(file)
        For Each table As DataTable In copy.Tables
            Console.WriteLine("  read back from " & file & ": " & table.TableName & ", " & table.Rows.Count & " row(s)")
        Next
    End Sub

End Module
