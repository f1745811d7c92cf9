' Validates a set of registration settings by running a fixed sequence of check helpers and
' showing a modal warning for the first one that reports a problem. The sel argument picks which
' groups run: 0 runs every group, 2 the one-touch groups, 3 the one-touch recording groups and 4
' the information-specific groups. The line-setting, remote ID, personal-extension and nested
' message checks are not gated on sel. With any other sel value, only those ungated checks run.
' Each failing check returns True as soon as its warning is acknowledged, so later checks are
' skipped and the caller sees one problem at a time.
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    Function fugouri_chk(ByVal sel As Byte) As Boolean
        Dim retc As Boolean
        Dim RET As DialogResult

        ' retc stays False unless a check below fails and its warning is acknowledged, and it is
        ' the value handed back at the end.
        retc = False

        ' A zero from the helper counts as failure here, so this warning fires before any other
        ' helper is called.
        If mikaisen_settei_chk() = 0 Then
            RET = MessageBox.Show("回線種別選択で使用する回線を設定してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' The box offers only an OK button, so this test is what turns a shown warning into a
            ' True result and an early return that skips every later check.
            If RET = Windows.Forms.DialogResult.OK Then
                retc = True
                Return retc
            End If
        End If

        ' The incoming-line check applies only when chakuin_settei_chk reports a nonzero value,
        ' and a zero from kaisen_c_chk then fails it.
        If chakuin_settei_chk() <> 0 Then
            If kaisen_c_chk() = 0 Then
                RET = MessageBox.Show("回線種別選択で着信使用する回線を設定してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        ' A zero from remote_id_chk fails this check for every sel value.
        If remote_id_chk() = 0 Then
            RET = MessageBox.Show("回線種別選択でリモコン使用する回線があります。　リモコンＩＤの設定を確認してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            If RET = Windows.Forms.DialogResult.OK Then
                retc = True
                Return retc
            End If
        End If

        ' When sel is 0 the left side is True, so the test reduces to the helper result being
        ' nonzero; for any other sel the And yields zero and the check is skipped.
        If ((sel = 0) And test_hassin_chk()) <> 0 Then
            RET = MessageBox.Show("テスト発信する回線種別の設定を確認してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            If RET = Windows.Forms.DialogResult.OK Then
                retc = True
                Return retc
            End If
        End If

        ' The two message-reference checks inside run only when all three conditions hold:
        ' tsuuch_pre_msg_chk returns 0, chakuin_settei_chk is nonzero, and chakuin_pre_msg_chk is
        ' nonzero. chakuin_settei_chk is called again here rather than reusing its earlier result.
        If tsuuch_pre_msg_chk() = 0 Then
            If chakuin_settei_chk() <> 0 Then
                If chakuin_pre_msg_chk() <> 0 Then
                    ' Inside this block the one-touch check runs for sel 0 or 2 and the
                    ' information-specific check for sel 0 or 4.
                    If ((sel = 0) Or (sel = 2)) And (one_msg_chk() <> 0) Then
                        RET = MessageBox.Show("ワンタッチ登録の着信情報で <<本人確認メッセージ使用>> に通知ＣＨの参照があります。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        If RET = Windows.Forms.DialogResult.OK Then
                            retc = True
                            Return retc
                        End If
                    End If
                    If ((sel = 0) Or (sel = 4)) And (jouhou_msg_chk() <> 0) Then
                        RET = MessageBox.Show("情報別登録の中に着信 << 本人確認メッセージ使用 >> に通知ＣＨの設定を通知対象にしています", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        If RET = Windows.Forms.DialogResult.OK Then
                            retc = True
                            Return retc
                        End If
                    End If
                End If
            End If
        End If

        ' This warning is shown but neither sets retc nor returns, so the remaining checks still
        ' run and this warning alone never makes the function return True.
        If kojin_naisen_sitei_chk() = 0 Then
            RET = MessageBox.Show("個人情報の登録で内線使用があります。回線種別設定を確認してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If

        ' These two checks sit outside the nested block above, so they apply even when its three
        ' conditions are not met.
        If ((sel = 0) Or (sel = 2)) And (one_jouhou_chk() <> 0) Then
            RET = MessageBox.Show("ワンタッチ登録の着信情報で <<情報メッセージ>> に通知ＣＨの参照があります。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            If RET = Windows.Forms.DialogResult.OK Then
                retc = True
                Return retc
            End If
        End If
        If ((sel = 0) Or (sel = 4)) And (jouhou_jouhou_chk() <> 0) Then
            RET = MessageBox.Show("情報別登録の着信情報で <<情報メッセージ>> に通知ＣＨの参照があります。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            If RET = Windows.Forms.DialogResult.OK Then
                retc = True
                Return retc
            End If
        End If

        ' tsuuch_one_message_chk returns a code: 1 and 3 show the same identity-message warning, 2
        ' and 4 the same information-message warning, and any other value, including 0, passes
        ' silently.
        If (sel = 0) Or (sel = 2) Then
            Dim temp As Integer

            temp = tsuuch_one_message_chk()
            If temp = 1 Then
                RET = MessageBox.Show("ワンタッチ登録の中に未登録の本人確認用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 2 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("ワンタッチ登録の中に未登録の情報用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 3 Then
                RET = MessageBox.Show("ワンタッチ登録の中に未登録の本人確認用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 4 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("ワンタッチ登録の中に未登録の情報用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        ' Uses the same code mapping as the one-touch block above, applied to the
        ' information-specific notification registrations for sel 0 or 4.
        If (sel = 0) Or (sel = 4) Then
            Dim temp As Integer

            temp = tsuuch_jouhou_message_chk()
            If temp = 1 Then
                RET = MessageBox.Show("情報別通知登録の中に未登録の本人確認用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 2 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("情報別通知登録の中に未登録の情報用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 3 Then
                RET = MessageBox.Show("情報別通知登録の中に未登録の本人確認用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 4 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("情報別通知登録の中に未登録の情報用メッセージデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        'ワンタッチ録音のポケベル登録チェック
        If (sel = 0) Or (sel = 3) Then
            Dim temp As Integer

            ' Code 1 gives a warning with the hand icon and code 2 a caution with the exclamation
            ' icon, but both stop the checks and return True.
            temp = tsuuch_onerec_pokt_chk()
            If temp = 1 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("通知設定のワンタッチ録音登録の中に未登録のポケベルデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 2 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("通知設定のワンタッチ録音登録の中に未登録のポケベルデータを参照設定しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        '情報別登録のポケベル登録チェック
        If (sel = 0) Or (sel = 4) Then
            Dim temp As Integer

            ' Only code 1 is reported, and any other value from jouhou_pokebell_chk passes.
            temp = jouhou_pokebell_chk()
            If temp = 1 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("情報別登録の中に未登録のポケベルデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        'ワンタッチ登録のポケベル登録チェック
        If (sel = 0) Or (sel = 2) Then
            Dim temp As Integer

            ' Uses the same split as the one-touch recording check: 1 is a warning, 2 a caution,
            ' and both end the checks with True.
            temp = one_pokebell_chk()
            If temp = 1 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("ワンタッチ登録の中に未登録のポケベルデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 2 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("ワンタッチ登録の中に未登録のポケベルデータを参照設定しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        'ワンタッチ録音登録のメール登録チェック
        If (sel = 0) Or (sel = 3) Then
            Dim temp As Integer

            ' Code 1 reports an unregistered mail entry and code 3 shows the message that no mail
            ' settings are registered. Code 2 has no branch here, so it passes.
            temp = tsuuch_onerec_mail_chk()
            If temp = 1 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("通知設定　ワンタッチ録音登録の中に未登録のメールデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 3 Then
                RET = MessageBox.Show("メール設定が登録されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        '情報別登録のメール登録チェック
        If (sel = 0) Or (sel = 4) Then
            Dim temp As Integer

            ' As in the recording mail check, only codes 1 and 3 are reported.
            temp = jouhou_mail_chk()
            If temp = 1 Then
                'レスポンス警告用コードに変更
                RET = MessageBox.Show("情報別登録の中に未登録のメールデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            ElseIf temp = 3 Then
                RET = MessageBox.Show("メール設定が登録されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                    Return retc
                End If
            End If
        End If

        'ワンタッチ登録のメール登録チェック
        If (sel = 0) Or (sel = 2) Then
            Dim temp As Integer

            ' In this last group the branches set retc without returning early. Control reaches
            ' the final assignment either way, so the outcome matches the earlier blocks.
            temp = one_mail_chk()
            If temp = 1 Then
                RET = MessageBox.Show("ワンタッチ登録の中に未登録のメールデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                End If
            ElseIf temp = 2 Then
                RET = MessageBox.Show("ワンタッチ登録の中に未登録のメールデータを参照設定しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                End If
            ElseIf temp = 3 Then
                RET = MessageBox.Show("メール設定が登録されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                If RET = Windows.Forms.DialogResult.OK Then
                    retc = True
                End If
            End If
        End If


        ' Assigning to the function name returns retc, which is True only when a warning other
        ' than the personal-extension one was acknowledged.
        fugouri_chk = retc

    End Function

End Class
