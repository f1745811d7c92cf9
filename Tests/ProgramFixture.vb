Imports WindowsApplication1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once for the tests as its Main does: Form68 shown, Form1 inside it, and Form1_Load's start-up
''' work, from the tests' output folder (the program's startup folder here, holding what the build puts next to the exe).
''' It is a fresh start: what an earlier run made there is removed first, so the program makes its databases and
''' folders again from app_file.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Public ReadOnly MainForm As Form68

    Public Sub New()
        Dim startup As String = Application.StartupPath
        For Each folder In IO.Directory.GetDirectories(startup)
            If Not {"app_file", "bmp", "help"}.Contains(IO.Path.GetFileName(folder)) Then IO.Directory.Delete(folder, True)
        Next
        For Each file In IO.Directory.GetFiles(startup, "*.mdb").Concat(IO.Directory.GetFiles(startup, "*.ars"))
            IO.File.Delete(file)
        Next
        MainForm = New Form68
        MainForm.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If lan_thread IsNot Nothing Then lan_thread.Abort()
        MainForm.Close()
    End Sub

End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
