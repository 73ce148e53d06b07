Imports System.Reflection

' Forms share one UI thread and one display, so the tests of an assembly run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Helpers that drive the programs' real forms.</summary>
Public Module FormTest

    ''' <summary>Runs the form's own Paint handler into a bitmap of the given size.</summary>
    Public Function PaintOf(form As Form, width As Integer, height As Integer) As Bitmap
        Dim bmp As New Bitmap(width, height)
        Using g = Graphics.FromImage(bmp)
            g.Clear(form.BackColor)
            Dim onPaint = GetType(Control).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance)
            onPaint.Invoke(form, New Object() {New PaintEventArgs(g, New Rectangle(0, 0, width, height))})
        End Using
        Return bmp
    End Function

    ''' <summary>How many pixels inside the rectangle the test accepts.</summary>
    Public Function Count(bmp As Bitmap, area As Rectangle, accept As Func(Of Color, Boolean)) As Integer
        Dim n = 0
        For x = area.Left To area.Right - 1
            For y = area.Top To area.Bottom - 1
                If accept(bmp.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>
    ''' Runs the action and answers, in turn, each modal window that it opens (a message box, a
    ''' file or colour dialog, an input box). Returns the text that each window showed.
    ''' </summary>
    Public Function Answering(action As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim shown As New List(Of String)
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim handled As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Modal AndAlso f.Visible AndAlso Not before.Contains(f) AndAlso Not handled.Contains(f) Then
                        handled.Add(f)
                        shown.Add(TextOf(f))
                        ' Answered from the message loop, not inside this tick, so that a window the
                        ' answer opens in turn is answered by a later tick.
                        Dim answer = If(handled.Count <= answers.Length, answers(handled.Count - 1), Sub(w As Form) w.Close())
                        f.BeginInvoke(answer, f)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>The answer that presses a message box's button.</summary>
    Public Function Press(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>The answer that types a name into a file dialog and accepts it.</summary>
    Public Function FileName(path As String) As Action(Of Form)
        Return Sub(f)
                   Dim box = Descendants(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   box.Text = path
                   Descendants(f).OfType(Of Button)().First(Function(b) b.Text.Contains("Open") OrElse b.Text.Contains("Save")).PerformClick()
               End Sub
    End Function

    ''' <summary>The answer that types a text into an input box and accepts it.</summary>
    Public Function Typing(text As String) As Action(Of Form)
        Return Sub(f)
                   Descendants(f).OfType(Of TextBox)().First().Text = text
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>The answer that picks a base colour in a colour dialog and accepts it.</summary>
    Public Function Choosing(color As Color) As Action(Of Form)
        Return Sub(f)
                   Dim swatch = Descendants(f).First(Function(c) c.GetType().Name = "SmallColorControl" AndAlso
                                                         Same(CType(FieldOf(c, "internalcolor"), Color), color))
                   Raise(swatch, "OnClick", EventArgs.Empty)
                   Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>Raises a control's event as its protected On… method does.</summary>
    Public Sub Raise(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    Public Function FieldOf(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do
            Dim field = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
            If field IsNot Nothing Then Return field.GetValue(o)
            t = t.BaseType
        Loop
    End Function

    Public Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>A window's caption, its message (a message box paints it) and its labels.</summary>
    Public Function TextOf(f As Form) As String
        Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim parts As New List(Of String) From {f.Text}
        If message IsNot Nothing Then parts.Add(CStr(message.GetValue(f)))
        parts.AddRange(Descendants(f).OfType(Of Label)().Select(Function(l) l.Text))
        Return String.Join(" ", parts)
    End Function

    Public Function Same(a As Color, b As Color) As Boolean
        Return a.ToArgb() = b.ToArgb()
    End Function

End Module
