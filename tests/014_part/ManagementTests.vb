Imports 图书管理系统

''' <summary>The three management windows that mainform opens, each on a copy of database.mdb.</summary>
Public Class ManagementTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own fresh
    ''' copy of database.mdb, and Dispose removes that copy afterwards.
    ''' </summary>
    Private ReadOnly db As New DatabaseCopy("database.mdb")

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because disposing a form removes it from Application.OpenForms
        ' during the loop. The forms are disposed before the copy's folder is deleted, so none of
        ' them is still using the file.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        db.Dispose()
    End Sub

    ''' <summary>What the database holds now, read by a new window of the same kind.</summary>
    Private Shared Function Stored(Of T As {Form, New})(table As Func(Of T, DataTable), key As String) As String()
        ' Showing the window runs its loading, which fills its data set from the database. The key
        ' column is then read in table order, and the window is disposed. For example, after a
        ' student is added, Students() returns {"2024001", "2024002", "2024003"}.
        Using f As New T()
            f.Show()
            Return table(f).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(key))).ToArray()
        End Using
    End Function

    Private Shared Function Students() As String()
        Return Stored(Of studentgl)(Function(f) f.Ds.学生信息表, "学号")
    End Function

    Private Shared Function Categories() As String()
        Return Stored(Of booklbgl)(Function(f) f.Ds.图书类别表, "编号")
    End Function

    Private Shared Function Loans() As String()
        Return Stored(Of bookjieyue)(Function(f) f.Ds.借阅信息表, "借阅编号")
    End Function

    ''' <summary>Types into a box as a user does: into it, then out of it, which hands the text to its binding.</summary>
    Private Shared Sub TypeInto(box As TextBox, text As String)
        ' The box gets focus, so moving focus away from it afterwards validates it and writes its
        ' text to the bound row. Setting Text alone does not do this.
        box.Focus()
        box.Text = text
        box.FindForm().SelectNextControl(box, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Boxes and values are paired by index. Only Text is set and focus never moves, so nothing is
    ''' pushed to the bindings. The values array must be at least as long as the boxes array.
    ''' </summary>
    Private Shared Sub Fill(boxes() As TextBox, values() As String)
        For i = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
    End Sub

    <Fact>
    Public Sub StudentsAreShownAddedAsDatesAndMarkedCurrent()
        Using f As New studentgl()
            f.Show()
            Assert.Same(f.Ds, f.DataGrid1.DataSource)
            Assert.Equal(2, f.Ds.学生信息表.Count)
            Assert.Equal("2024001", f.txt1.Text)
            ' Picking a row in the grid shows it in the boxes.
            f.DataGrid1.CurrentRowIndex = 1
            Assert.Equal("2024002", f.txt1.Text)
            Fill({f.txt1, f.Txt2, f.Txt3, f.Txt4, f.Txt5}, {"2024003", "王五", "男", "计算机三班", "2024-09-03"})
            ' Button1 opens one message box, which the answer closes with OK.
            Dim shown = Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.OK))
            Assert.Contains("恭喜你，保存成功！", shown.Single())
            Assert.Equal(#9/3/2024#, f.Ds.学生信息表.FindBy学号("2024003").登记日期)
            ' The new row becomes current: index 2 of three rows.
            Assert.Equal(2, f.BindingContext(f.Ds, "学生信息表").Position)
            Assert.Equal("2024003", f.txt1.Text)
            f.DataGrid1.CurrentRowIndex = 0
            Assert.Equal("2024001", f.txt1.Text)
        End Using
        ' The window is closed by now, so a new window reads the saved rows back from the
        ' database.
        Assert.Equal({"2024001", "2024002", "2024003"}, Students())
    End Sub

    <Fact>
    Public Sub AStudentWithARepeatedNumberOrAFalseDateIsRefused()
        Using f As New studentgl()
            f.Show()
            Fill({f.txt1, f.Txt2, f.Txt3, f.Txt4, f.Txt5}, {"2024001", "重复", "男", "一班", "2024-09-03"})
            ' A repeated number is refused with the duplicate-record message.
            Assert.Contains("已经有相同的记录存在！", Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.OK)).Single())
            ' A date that cannot be parsed gets the same duplicate-record message.
            Fill({f.txt1, f.Txt2, f.Txt3, f.Txt4, f.Txt5}, {"2024009", "日期", "男", "一班", "不是日期"})
            Assert.Contains("已经有相同的记录存在！", Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.OK)).Single())
        End Using
        ' Neither refused row reaches the database.
        Assert.Equal({"2024001", "2024002"}, Students())
    End Sub

    <Fact>
    Public Sub AStudentIsDeletedByTheNumberInTheBoxAfterOk()
        Using f As New studentgl()
            f.Show()
            ' The delete takes its number from txt1, so the second row is made current first.
            f.BindingContext(f.Ds, "学生信息表").Position = 1
            Assert.Equal("2024002", f.txt1.Text)
            ' Answering Cancel on the confirmation leaves both rows in place.
            Answering(Sub() f.Button3.PerformClick(), Press(DialogResult.Cancel))
            Assert.Equal(2, f.Ds.学生信息表.Count)
            ' This click opens two windows in turn: the confirmation, then the result. shown(1) is
            ' the result.
            Dim shown = Answering(Sub() f.Button3.PerformClick(), Press(DialogResult.OK), Press(DialogResult.OK))
            Assert.Contains("已被删除", shown(1))
            Assert.Null(f.Ds.学生信息表.FindBy学号("2024002"))
        End Using
        Assert.Equal({"2024001"}, Students())
    End Sub

    <Fact>
    Public Sub AFailedStudentDeleteIsReportedAndLeavesTheConnectionClosed()
        ' This is the copy's path inside the folder that DataDirectory points to.
        Dim file = IO.Path.Combine(db.Folder, "database.mdb")
        Using f As New studentgl()
            f.Show()
            ' With the file moved away, the delete fails when it tries to reach the database.
            IO.File.Move(file, file & ".away")
            Dim shown = Answering(Sub() f.Button3.PerformClick(), Press(DialogResult.OK), Press(DialogResult.OK))
            ' The failure still produces a confirmation and a second window, but that second
            ' window does not report a deletion.
            Assert.Equal(2, shown.Count)
            Assert.DoesNotContain("已被删除", shown(1))
            ' The connection is closed again even though the delete failed.
            Assert.Equal(ConnectionState.Closed, f.OleDbConnection1.State)
            ' The file is put back before the form closes, so Students() can read it and Dispose
            ' can delete the folder.
            IO.File.Move(file & ".away", file)
        End Using
        Assert.Equal({"2024001", "2024002"}, Students())
    End Sub

    <Fact>
    Public Sub AnEditedStudentReachesTheDatabase()
        Using f As New studentgl()
            f.Show()
            ' The edit goes through TypeInto so that the new name reaches the bound row before
            ' Button2 saves it.
            TypeInto(f.Txt2, "张小三")
            Assert.Contains("该学生信息更新成功!", Answering(Sub() f.Button2.PerformClick(), Press(DialogResult.OK)).Single())
        End Using
        Using again As New studentgl()
            again.Show()
            Assert.Equal("张小三", again.Ds.学生信息表.FindBy学号("2024001").姓名)
            ' Only the name changed; the registration date keeps its value of 9/1/2024.
            Assert.Equal(#9/1/2024#, again.Ds.学生信息表.FindBy学号("2024001").登记日期)
        End Using
    End Sub

    <Fact>
    Public Sub ACategoryIsAddedAndBecomesCurrent()
        Using f As New booklbgl()
            f.Show()
            Assert.Same(f.Ds, f.DataGrid1.DataSource)
            Assert.Equal(2, f.Ds.图书类别表.Count)
            f.DataGrid1.CurrentRowIndex = 1
            Assert.Equal("历史", f.bookname.Text)
            f.booknumber.Text = "C03"
            f.bookname.Text = "诗歌"
            ' A successful add opens no window, so Answering, given no answers, returns an empty
            ' list.
            Assert.Empty(Answering(Sub() f.Button4.PerformClick()))
            ' The added C03 becomes current at index 2.
            Assert.Equal(2, f.BindingContext(f.Ds, "图书类别表").Position)
            Assert.Equal("C03", f.booknumber.Text)
        End Using
        Assert.Equal({"C01", "C02", "C03"}, Categories())
    End Sub

    <Fact>
    Public Sub AnEmptyFieldIsNamedAndARepeatedNumberRefused()
        Using f As New booklbgl()
            f.Show()
            f.booknumber.Text = ""
            f.bookname.Text = "诗歌"
            ' A missing number, a missing name and both missing each get their own message.
            Assert.Contains("请输入图书类别编号！！", Answering(Sub() f.Button4.PerformClick(), Press(DialogResult.OK)).Single())
            f.booknumber.Text = "C09"
            f.bookname.Text = ""
            Assert.Contains("请输入图书类别名称！！", Answering(Sub() f.Button4.PerformClick(), Press(DialogResult.OK)).Single())
            f.booknumber.Text = ""
            Assert.Contains("请输入图书类别名称编号！！", Answering(Sub() f.Button4.PerformClick(), Press(DialogResult.OK)).Single())
            f.booknumber.Text = "C01"
            f.bookname.Text = "重复"
            ' A number already present, C01, is refused.
            Assert.Contains("程序中不允许有相同的关键字段存在", Answering(Sub() f.Button4.PerformClick(), Press(DialogResult.OK)).Single())
        End Using
        Assert.Equal({"C01", "C02"}, Categories())
    End Sub

    <Fact>
    Public Sub ACategoryIsChangedAfterYesAndTheCurrentOneDeleted()
        Using f As New booklbgl()
            f.Show()
            TypeInto(f.bookname, "长篇小说")
            ' Answering No to the confirmation leaves the stored names unchanged, as a new window
            ' reads them.
            Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.No))
            Assert.Equal({"小说", "历史"}, Stored(Of booklbgl)(Function(w) w.Ds.图书类别表, "名称"))
            ' Yes confirms the change, and the second window reports success.
            Dim shown = Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.Yes), Press(DialogResult.OK))
            Assert.Contains("更新成功！", shown(1))
            ' Deletes the current row: C02 of C01, C02 and C03.
            f.booknumber.Text = "C03"
            f.bookname.Text = "诗歌"
            ' Add and delete both run without Answering because, on success, neither opens a
            ' window that would block.
            f.Button4.PerformClick()
            f.BindingContext(f.Ds, "图书类别表").Position = 1
            f.Button2.PerformClick()
        End Using
        Assert.Equal({"C01", "C03"}, Categories())
        Assert.Equal({"长篇小说", "诗歌"}, Stored(Of booklbgl)(Function(w) w.Ds.图书类别表, "名称"))
    End Sub

    <Fact>
    Public Sub TheDeleteTakesTheRowShownOnASortedGridAndARefusedDeleteKeepsIt()
        Using f As New booklbgl()
            f.Show()
            ' A click on the 编号 header sorts the grid's view, C02 first.
            CType(CType(f.BindingContext(f.Ds, "图书类别表"), CurrencyManager).List, DataView).Sort = "编号 DESC"
            f.BindingContext(f.Ds, "图书类别表").Position = 0
            Assert.Equal("C02", f.booknumber.Text)
            ' The delete removes C02, the row shown at position 0 of the sorted view, not the
            ' table's first row, C01.
            f.Button2.PerformClick()
            Assert.Equal({"C01"}, Categories())

            ' Another window renames C01 first, so this window's delete matches no row.
            Using other As New booklbgl()
                other.Show()
                TypeInto(other.bookname, "长篇小说")
                Answering(Sub() other.Button1.PerformClick(), Press(DialogResult.Yes), Press(DialogResult.OK))
            End Using
            ' The failed delete opens exactly one window.
            Assert.Single(Answering(Sub() f.Button2.PerformClick(), Press(DialogResult.OK)))
            ' The row is not left marked as deleted in the data set.
            Assert.Equal(DataRowState.Unchanged, f.Ds.图书类别表.FindBy编号("C01").RowState)
        End Using
        ' C01 survives in the database, carrying the other window's new name.
        Assert.Equal({"C01"}, Categories())
    End Sub

    <Fact>
    Public Sub TheCategoryWindowOpensOnASingleCategory()
        Using f As New booklbgl()
            f.Show()
            ' This deletes the current row at opening, C01, which leaves only C02.
            f.Button2.PerformClick()
        End Using
        Using f As New booklbgl()
            f.Show()
            Assert.Equal("C02", f.booknumber.Text)
            ' The count is taken through the grid's own binding context.
            Assert.Equal(1, f.DataGrid1.BindingContext(f.Ds, "图书类别表").Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheLoanButtonsMoveOverTheLoansAndExitCloses()
        Using f As New bookjieyue()
            f.Show()
            Assert.Equal("J001", f.TextBox1.Text)
            ' With only two loans, every move lands on an end. Button7 goes from J001 to J002,
            ' Button3 goes to J002 and stays there, and Button5 and Button6 go back to J001.
            f.Button7.PerformClick()
            Assert.Equal("J002", f.TextBox1.Text)
            f.Button3.PerformClick()
            Assert.Equal("J002", f.TextBox1.Text)
            f.Button5.PerformClick()
            Assert.Equal("J001", f.TextBox1.Text)
            f.Button3.PerformClick()
            Assert.Equal("J002", f.TextBox1.Text)
            f.Button6.PerformClick()
            Assert.Equal("J001", f.TextBox1.Text)
            ' Button4 hides the window.
            f.Button4.PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ALoanIsAddedAndTheBoxesMoveToIt()
        Using f As New bookjieyue()
            f.Show()
            ' The seven boxes are filled in order, J003 first.
            Fill({f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5, f.TextBox6, f.TextBox7},
                 {"J003", "红楼梦", "B001", "李四", "2024002", "2024-12-01", "2025-01-01"})
            Assert.Contains("增加信息成功！", Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.OK)).Single())
            Assert.Equal("J003", f.TextBox1.Text)
            ' The lending date, typed as text, is stored as the date 12/1/2024.
            Assert.Equal(#12/1/2024#, f.Ds.借阅信息表.FindBy借阅编号("J003").出借日期)
        End Using
        Assert.Equal({"J001", "J002", "J003"}, Loans())
    End Sub

    <Fact>
    Public Sub ALoanWithoutANumberARepeatedNumberOrAFalseDateIsRefused()
        Using f As New bookjieyue()
            f.Show()
            Dim boxes = {f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5, f.TextBox6, f.TextBox7}
            Fill(boxes, {"", "红楼梦", "B001", "李四", "2024002", "2024-12-01", "2025-01-01"})
            ' An empty loan number has its own message.
            Assert.Contains("关键字段不能为空", Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.OK)).Single())
            Fill(boxes, {"J001", "红楼梦", "B001", "李四", "2024002", "2024-12-01", "2025-01-01"})
            Assert.Contains("程序中不允许有相同的关键字段存在，请重新填写！", Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.OK)).Single())
            ' A return date that cannot be parsed gets the duplicate-number message.
            Fill(boxes, {"J008", "红楼梦", "B001", "李四", "2024002", "2024-12-01", "下个月"})
            Assert.Contains("程序中不允许有相同的关键字段存在，请重新填写！", Answering(Sub() f.Button1.PerformClick(), Press(DialogResult.OK)).Single())
        End Using
        Assert.Equal({"J001", "J002"}, Loans())
    End Sub

    <Fact>
    Public Sub ALoanIsDeletedByTheNumberInTheBoxAfterOk()
        Using f As New bookjieyue()
            f.Show()
            ' J002 is made current, so its number is in TextBox1 when the delete runs.
            f.Button7.PerformClick()
            Answering(Sub() f.Button2.PerformClick(), Press(DialogResult.Cancel))
            Assert.Equal(2, f.Ds.借阅信息表.Count)
            Dim shown = Answering(Sub() f.Button2.PerformClick(), Press(DialogResult.OK), Press(DialogResult.OK))
            Assert.Contains("已被删除", shown(1))
        End Using
        ' Only J001 remains in the database.
        Assert.Equal({"J001"}, Loans())
    End Sub

End Class
