Imports 图书管理系统

Public Class LoginTests
    Implements IDisposable

    ''' <summary>
    ''' Each test works on its own DatabaseCopy, so a registration in one test does not reach
    ''' another.
    ''' </summary>
    Private ReadOnly db As New DatabaseCopy("database.mdb")
    Private ReadOnly identity As New Form1()

    ''' <summary>
    ''' The login form is shown in the constructor. The other windows it opens are found through
    ''' Application.OpenForms.
    ''' </summary>
    Public Sub New()
        identity.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied to a list first, because disposing a form removes it from the
        ' collection being enumerated.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        db.Dispose()
    End Sub

    ''' <summary>
    ''' LogIn fills both boxes, clicks the login button and returns what the windows it opens show,
    ''' answering them in order.
    ''' </summary>
    Private Function LogIn(user As String, password As String, ParamArray answers() As Action(Of Form)) As List(Of String)
        identity.Text1.Text = user
        identity.Text2.Text = password
        Return Answering(Sub() identity.Button1.PerformClick(), answers)
    End Function

    Private Shared Function Opened(Of T As Form)() As T
        ' SingleOrDefault gives Nothing when no such window is open and fails the test if two are.
        Return Application.OpenForms.OfType(Of T)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub AnEmptyUserOrPasswordIsRefused()
        ' An empty user and an empty password give the same single message, and neither opens the
        ' main window.
        Assert.Contains("用户名或密码为空，请重新输入！", LogIn("", "admin", Press(DialogResult.OK)).Single())
        Assert.Contains("用户名或密码为空，请重新输入！", LogIn("admin", "", Press(DialogResult.OK)).Single())
        Assert.Null(Opened(Of mainform)())
    End Sub

    <Fact>
    Public Sub AnUnknownUserIsAskedToRegister()
        Assert.Contains("用户不存在，请先注册!", LogIn("nobody", "x", Press(DialogResult.OK)).Single())
        ' For an unknown user the user box is cleared.
        Assert.Equal("", identity.Text1.Text)
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefused()
        Assert.Contains("密码错误!", LogIn("admin", "wrong", Press(DialogResult.OK)).Single())
        ' For a wrong password only the password box is cleared.
        Assert.Equal("", identity.Text2.Text)
        Assert.Null(Opened(Of mainform)())
    End Sub

    <Fact>
    Public Sub TheAdminReachesTheMainWindowAndItsThreeManagementWindows()
        ' The admin login shows no message, hides the login window and opens the main window, not
        ' the reader's book list.
        Assert.Empty(LogIn("admin", "admin"))
        Dim main = Opened(Of mainform)()
        Assert.NotNull(main)
        Assert.False(identity.Visible)
        Assert.Null(Opened(Of UserSelect)())
        ' Buttons 1 to 3 each open one management window.
        main.Button1.PerformClick()
        Assert.NotNull(Opened(Of studentgl)())
        main.Button2.PerformClick()
        Assert.NotNull(Opened(Of booklbgl)())
        main.Button3.PerformClick()
        Assert.NotNull(Opened(Of bookjieyue)())
        ' Closing the main window closes the hidden login window, which ends the program.
        main.Button4.PerformClick()
        Assert.True(identity.IsDisposed)
    End Sub

    <Fact>
    Public Sub AReaderSeesTheBooks()
        Assert.Empty(LogIn("reader", "123456"))
        Assert.Null(Opened(Of mainform)())
        Dim books = Opened(Of UserSelect)()
        ' The books come from the database copy. They are sorted because the order in which they
        ' are read is not checked.
        Assert.Equal({"B001", "B002"}, books.Ds.图书信息表.Rows.Cast(Of Ds1.图书信息表Row)().Select(Function(b) b.图书编号).OrderBy(Function(n) n))
        Assert.Same(books.Ds, books.DataGrid1.DataSource)
        Assert.Equal("图书信息表", books.DataGrid1.DataMember)
        ' The grid shows the dataset's book table and does not allow editing.
        Assert.True(books.DataGrid1.ReadOnly)
    End Sub

    Private Shared Function Registering(user As String, password As String) As Action(Of Form)
        ' Registering answers the registration window: it fills both fields and clicks register.
        ' If the window is still open, registration was refused, and 取消 closes it.
        Return Sub(f)
                   Dim form = CType(f, readadd)
                   form.Text1.Text = user
                   form.Text2.Text = password
                   form.Button1.PerformClick()
                   ' Refused, the window stays open until 取消 closes it.
                   If form.Visible Then form.Button2.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub ANewlyRegisteredIdLogsInAsAReaderAndAnExistingIdIsRefused()
        Dim shown = Answering(Sub() identity.Button3.PerformClick(), Registering("admin", "pw"), Press(DialogResult.OK))
        Assert.Contains("已存在", shown(1))
        ' The existing account keeps its password.
        Assert.Contains("密码错误!", LogIn("admin", "pw", Press(DialogResult.OK)).Single())

        ' The second text shown is the message after registering, answered with OK.
        shown = Answering(Sub() identity.Button3.PerformClick(), Registering("newreader", "pw"), Press(DialogResult.OK))
        Assert.Contains("注册成功", shown(1))
        ' A newly registered account logs in with no message and opens the reader's book list, not
        ' the main window.
        Assert.Empty(LogIn("newreader", "pw"))
        Assert.NotNull(Opened(Of UserSelect)())
        Assert.Null(Opened(Of mainform)())
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAnEmptyField()
        Dim shown = Answering(Sub() identity.Button3.PerformClick(), Registering("someone", ""), Press(DialogResult.OK))
        Assert.Contains("用户名或密码为空", shown(1))
        ' The refused registration created no account, so that user is still unknown.
        Assert.Contains("用户不存在，请先注册!", LogIn("someone", "x", Press(DialogResult.OK)).Single())
    End Sub

End Class
