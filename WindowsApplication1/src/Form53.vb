''' <summary>
''' システム情報 (form26 Button1): application and PC information, display only.
''' </summary>
Public Class Form53

    ''' <summary>
    ''' Fills ListView1 with three groups of rows. Each group header has an empty second column, and
    ''' the full-width space before an item's name indents it under its header.
    ''' </summary>
    Private Sub Form53_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim os_name As New CFunction

        ListView1.Items.Clear()
        joho_add("アプリケーション", "")
        joho_add("　バージョン", version_3_1)
        joho_add("　ファイル名", app_filename_form)
        joho_add("　保存日時", app_filecal_form)
        joho_add("　保存先", app_filepass_form)
        joho_add("　フォルダ", _Application_StartupPath)
        joho_add("パソコン", "")
        joho_add("　ＯＳ", os_name.getOsVersion())
        joho_add("　ＯＳバージョン", System.Environment.OSVersion.VersionString)
        joho_add("　コンピュータ名", System.Environment.MachineName)
        joho_add("　ユーザー名", System.Environment.UserName)
        joho_add("　ランタイム", System.Environment.Version.ToString())
        joho_add("ＬＡＮ", "")
        ' The IP address and status rows appear only when lan_mode is non-zero. lan_log then picks
        ' the login or offline text.
        If lan_mode <> 0 Then
            joho_add("　ＬＡＮ接続", "使用する")
            joho_add("　ＩＰアドレス", lan_ip_address)
            If lan_log <> 0 Then
                joho_add("　状態", "ログイン中")
            Else
                joho_add("　状態", "オフライン")
            End If
        Else
            joho_add("　ＬＡＮ接続", "使用しない")
        End If
    End Sub

    ''' <summary>
    ''' Adds one row, with koumoku in the first column and naiyou in the second.
    ''' </summary>
    Private Sub joho_add(ByVal koumoku As String, ByVal naiyou As String)
        Dim it As New ListViewItem(koumoku)
        ' Appending "" turns a Nothing value into an empty string before it is added.
        it.SubItems.Add(naiyou & "")
        ListView1.Items.Add(it)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
