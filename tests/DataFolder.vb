<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's data files at a new temp folder, with an empty list and a master password.
''' </summary>
Public MustInherit Class DataFolder
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path. The data paths and
    ''' clsPass.colPasswords set below are not members of this class, so tests share them, and the
    ''' assembly attribute turns off parallel runs for that reason.
    ''' </summary>
    Protected ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Protected Sub New()
        IO.Directory.CreateDirectory(Folder)
        ' The paths are pointed into the folder before anything else, so any load or save a test
        ' makes reads and writes only there.
        passdat = IO.Path.Combine(Folder, "pass.dat")
        passdatBackup = IO.Path.Combine(Folder, "pass.bak")
        passdatToDo = IO.Path.Combine(Folder, "todo.dat")
        passdatConfig = IO.Path.Combine(Folder, "config.dat")
        logFile = IO.Path.Combine(Folder, "log.dat")
        clsPass.colPasswords = New Collection
        SetAppPass("master")
    End Sub

    Protected Shared Function Entry(nombre As String, pass As String, detail As String, Optional user As String = "", Optional extra As String = "") As clsPass
        Dim c As New clsPass
        c.SetValues(nombre, pass, detail, user, extra)
        Return c
    End Function

    Protected Shared Function Fields(c As clsPass) As String
        Return String.Join("|", c.GetNombre, c.GetPassword, c.GetDetail, c.GetUser, c.GetExtraInfo)
    End Function

    Protected Shared Function AllFields() As List(Of String)
        Dim l As New List(Of String)
        For Each c As clsPass In clsPass.colPasswords
            l.Add(Fields(c))
        Next
        ' Sorting removes any dependence on collection order, so a reload that reorders entries
        ' still compares equal.
        l.Sort()
        Return l
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, and the recursive delete removes every file the
        ' test wrote.
        IO.Directory.Delete(Folder, True)
    End Sub

End Class
