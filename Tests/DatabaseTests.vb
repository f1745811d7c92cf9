Imports WindowsApplication1

<Collection("Program")>
Public Class DatabaseTests

    Public Sub New(program As ProgramFixture)
    End Sub

    ''' <summary>Opens the system settings screen as the 初期設定 menu does (Form80 with Form44 inside), sets the
    ''' memo display check and saves with 設定, which writes ＰＣ用設定.mdb and closes the screen.</summary>
    Private Shared Sub SaveMemoDisplay(shown As Boolean)
        Dim host As New Form80
        host.Show()
        Dim screen = DirectCast(host.MdiChildren(0), Form44)
        screen.CheckBox24.Checked = shown
        screen.Button7.PerformClick()
        Assert.True(host.IsDisposed)
    End Sub

    <Fact>
    Public Sub SystemSettingSavedThroughForm44IsReadBackByAFreshFill()
        Try
            SaveMemoDisplay(False)
            kojin_pc_memo = 1
            form1_dsp.pc_settei_ld()
            Assert.Equal(0, CInt(kojin_pc_memo))
        Finally
            SaveMemoDisplay(True)
            form1_dsp.pc_settei_ld()
        End Try
        Assert.Equal(1, CInt(kojin_pc_memo))
    End Sub

End Class
