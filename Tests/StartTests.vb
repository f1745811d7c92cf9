Imports WindowsApplication1

<Collection("Program")>
Public Class StartTests

    Private ReadOnly program As ProgramFixture

    Public Sub New(program As ProgramFixture)
        Me.program = program
    End Sub

    <Fact>
    Public Sub FreshStartShowsTheMenuAndMakesDatabasesAndFolders()
        Assert.True(form1_dsp.Visible)
        Assert.Same(program.MainForm, form1_dsp.MdiParent)
        For Each template In IO.Directory.GetFiles(IO.Path.Combine(Application.StartupPath, "app_file"), "*.*")
            Dim name As String = IO.Path.GetFileName(template)
            If name.EndsWith(".mdb") OrElse name.EndsWith(".ars") Then
                Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, name)), name)
            End If
        Next
        For Each folder In {"Ars800V1/print", "Ars800V1/rireki", "Ars800V1/kekka", "Ars800V1/work", "Ars800V1/file/xls", "lan", "work"}
            Assert.True(IO.Directory.Exists(IO.Path.Combine(Application.StartupPath, folder)), folder)
        Next
        Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Ars800V1/message/rectime.txt")))
    End Sub

    ' Under Mono another copy is named after the runtime, not the exe: a copy started from the same folder must be
    ' found, so that its start (which would reset the databases beside the exe) is refused.
    <Fact>
    Public Sub SecondCopyFromTheSameFolderIsFound()
        Assert.False(program.MainForm.PrevInstance())
        Dim copy As Process = Process.Start("mono", """" & GetType(Form68).Assembly.Location & """")
        Try
            Dim found As Boolean = False
            For i = 1 To 100
                found = program.MainForm.PrevInstance()
                If found Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(found)
        Finally
            copy.Kill()
            copy.WaitForExit()
        End Try
    End Sub

End Class
