Imports System.IO

''' <summary>
''' A copy of a program's shipped database in a folder of its own, made the DataDirectory that
''' |DataDirectory| and a path of another machine resolve to; the copy goes when the test ends.
''' </summary>
Public Class DatabaseCopy
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "db" & Guid.NewGuid().ToString("N"))

    Public Sub New(fileName As String)
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fileName), Path.Combine(Folder, fileName))
        AppDomain.CurrentDomain.SetData("DataDirectory", Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(Folder, True)
    End Sub

End Class
