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
        For Each name In {"設定.mdb", "個人情報.mdb", "グループ設定.mdb", "ＰＣ用設定.mdb", "PC2004_00.ars"}
            Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, name)), name)
        Next
        Assert.True(IO.Directory.Exists(IO.Path.Combine(Application.StartupPath, "Ars800V1/message")))
    End Sub

End Class
