''' <summary>
''' Runs the license-key setup screen: the user either enters three keys, starts a trial or cancels,
''' and each choice records a status string in dcProgram_key_Status. Trial, cancel and a successful
''' key match each start Setup_MSG_Timer, whose single tick shows a message for that status through
''' dsMsgDialog_Msg and Friend_Message_OK_Form. For trial and approval the tick then stores version
''' and key values, sizes the window and saves to the registry. A second one-second timer closes the
''' form. A failed key match starts no timer, so the form stays open for another try.
''' </summary>
Public Class Friend_SetUp_Form

#Region "━━【 Setup 】ライセンスキー入力関係━━────────────────────────────"

    Private Sub Friend_SetUp_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Setup_Version_Label.Text = dcProgram_Msg_Title
        Setup_Copyright_Label.Text = dcProgram_Copyright & "  " & dcProgram_Mail

        ' Masks all three key boxes and empties them so every setup session starts with blank,
        ' hidden input.
        Setup_Password_Textbox_000.PasswordChar = "*"
        Setup_Password_Textbox_001.PasswordChar = "*"
        Setup_Password_Textbox_002.PasswordChar = "*"

        Setup_Password_Textbox_000.Text = ""
        Setup_Password_Textbox_001.Text = ""
        Setup_Password_Textbox_002.Text = ""

    End Sub

    Private Sub Setup_登録_Button_Click(sender As Object, e As EventArgs) Handles Setup_登録_Button.Click

        ' All three boxes must equal their expected entries exactly; the first two are checked
        ' against drProgram_VerKey and the third against drProgram_RegKey, each at an index held
        ' in a dtProgram_Upgrade_use_ value. A mismatch in any one box sends control to the Else
        ' branch.
        If (Setup_Password_Textbox_000.Text = drProgram_VerKey(dtProgram_Upgrade_use_Ver)) And (Setup_Password_Textbox_001.Text = drProgram_VerKey(dtProgram_Upgrade_use_Reg)) And
            (Setup_Password_Textbox_002.Text = drProgram_RegKey(dtProgram_Upgrade_use_Lic)) Then          ' 認証成功（アップグレード）

            ' "承認" is the status the timer tick reads to show a license-registered message and
            ' save to the registry.
            dcProgram_key_Status = "承認"        ' 認証されたライセンスキー

            ' These three flags are read later by the tick: together they pick which license
            ' message is shown, and flag 00 is also printed in the version string.
            dtOption_Select_00 = 1              ' Setupが起動されたとき
            dtOption_Select_16 = 1              ' ライセンスキーの認証の状態（Setup_Registration_Form: Close Timer) 
            dtOption_Select_59 = 1              ' ライセンスキーの確認状況（ライセンスキーの入力）

            ' The form stays visible here and is only hidden once the tick runs one second later.
            Setup_MSG_Timer.Interval = 1000
            Setup_MSG_Timer.Enabled = True

        Else
            ' 認証失敗（ライセンス番号に相違）　

            dcProgram_key_Status = "PASSWORD"

            ' On a mismatch no timer is started, so the form stays open with masked, empty boxes
            ' for a new attempt.
            Setup_Password_Textbox_000.PasswordChar = "*"
            Setup_Password_Textbox_001.PasswordChar = "*"
            Setup_Password_Textbox_002.PasswordChar = "*"

            Setup_Password_Textbox_000.Text = ""
            Setup_Password_Textbox_001.Text = ""
            Setup_Password_Textbox_002.Text = ""

        End If

    End Sub

    Private Sub Setup_試用_Button_Click(sender As Object, e As EventArgs) Handles Setup_試用_Button.Click

        ' Trial clears the same three flags the register button sets, so the tick and the version
        ' string see the trial state.
        dtOption_Select_00 = 0          ' Setupが起動されたとき
        dtOption_Select_16 = 0          ' ライセンスキーの認証の状態（Setup_Registration_Form: Close Timer) 
        dtOption_Select_59 = 0          ' ライセンスキーの確認状況（ライセンスキーの入力）

        dcProgram_key_Status = "試用"

        ' Hides the form at once while the timer waits one second before showing the trial
        ' message.
        Me.Opacity = 0

        Setup_MSG_Timer.Interval = 1000
        Setup_MSG_Timer.Enabled = True

    End Sub

    Private Sub Setup_キャンセル_Button_Click(sender As Object, e As EventArgs) Handles Setup_キャンセル_Button.Click

        ' Cancel changes no flags; the tick only shows a message for this status and saves
        ' nothing.
        dcProgram_key_Status = "CANCEL"

        ' Hides the form at once while the timer waits one second before showing the cancel
        ' message.
        Me.Opacity = 0

        Setup_MSG_Timer.Interval = 1000
        Setup_MSG_Timer.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs once per setup choice: shows the message for the chosen status, saves values for trial
    ''' or approval, then starts the close timer.
    ''' </summary>
    Private Sub Setup_MSG_Timer_Tick(sender As Object, e As EventArgs) Handles Setup_MSG_Timer.Tick

        ' Stops the timer first so it cannot tick again while the modal message dialog below is
        ' still open.
        Setup_MSG_Timer.Enabled = False

        Me.Opacity = 0

        ' Only "CANCEL", "試用" and "承認" have a case; any other status skips straight to the close
        ' timer.
        Select Case dcProgram_key_Status
            Case "CANCEL"

                ' The version line ends with flags 00 to 03 joined as digits, so the shown code
                ' reflects the current license flags.
                dsMsgDialog_Msg = "【ソフト名称】ショートカットの友（拡張ユーザーアップグレード）     [Friend of Shortcut」 " & vbCrLf &
                            "【　用　途　】インデックスに登録された「ショートカット」や「フォルダ」、「ファイル」への即時アクセス」" & vbCrLf &
                            "【 動作環境 】Windows_10が動作しているパソコン。" & vbCrLf &
                            vbCrLf &
                            "<Friend of Shortcut>をご利用頂きありがとうございます。！！" & vbCrLf &
                            "気に入って頂けたらライセンスのご購入をお願いします。！！    " & vbCrLf &
                            vbCrLf &
                            "　コンピュータ　: " & dcProgram_Host_Name & vbCrLf &
                            "　ご利用ユーザ　: " & dcProgram_User_Name & " " & vbCrLf &
                            vbCrLf &
                            " Friend of Shortcut   Version " & dcProgram_Version & "-" & dcProgram_Revision & " (" & dcProgram_key_Version & "." & dcProgram_key_Number & "_" & dtOption_Select_00 & dtOption_Select_01 & dtOption_Select_02 & dtOption_Select_03 & ") "

                Friend_Message_OK_Form.ShowDialog()

            Case "試用"

                dsMsgDialog_Msg = "【ソフト名称】ショートカットの友（拡張ユーザーアップグレード）     [Friend of Shortcut」 " & vbCrLf &
                            "【　用　途　】インデックスに登録された「ショートカット」や「フォルダ」、「ファイル」への即時アクセス」" & vbCrLf &
                            "【 動作環境 】Windows_10が動作しているパソコン。" & vbCrLf &
                            vbCrLf &
                            "<Friend of Shortcut>をご利用頂きありがとうございます。！！      " & vbCrLf &
                            vbCrLf &
                            "試用のため一部の機能が制限されます。！！" & vbCrLf &
                            "気に入って頂けたらライセンスのご購入をお願いします。 ！！    " & vbCrLf &
                            vbCrLf &
                            "　コンピュータ　: " & dcProgram_Host_Name & vbCrLf &
                            "　ご利用ユーザ　: " & dcProgram_User_Name & " " & vbCrLf &
                            vbCrLf &
                            "　Friend of Shortcut   Version " & dcProgram_Version & "-" & dcProgram_Revision & " (" & dcProgram_key_Version & "." & dcProgram_key_Number & "_" & dtOption_Select_00 & dtOption_Select_01 & dtOption_Select_02 & dtOption_Select_03 & ") "

                Friend_Message_OK_Form.ShowDialog()

                ' Copies the running version and key values into the registered-version fields so
                ' the registry save below records them.
                dcProgram_Reg_Version = dcProgram_Version
                dcProgram_Reg_Revision = dcProgram_Revision

                dcProgram_Reg_Key_Version = dcProgram_key_Version
                dcProgram_Reg_Key_Number = dcProgram_key_Number

                dtOption_Select_60 = 0                                              ' 更新終了（★未使用） 0: 終了 

                ' ★ ウィンドウ高さの計算
                dtOption_Select_07 = 68
                ' Tries the tallest row height first: 68 rows × 15 + 10 = 1030. If the screen
                ' limit allows it, tier 2 is chosen; otherwise 68 × 12 + 10 = 826 gives tier 1;
                ' failing both, 68 × 10 + 10 = 690 gives tier 0 without a further check. For
                ' example, a limit of 900 rejects 1030, accepts 826 and sets tier 1.
                dcWindows_Height = ((dtOption_Select_07 * 15) + 10)                                 ' Windows_Max_Height / Height  ' インデックス行数(Default)
                If (dcWindows_Max_Height >= dcWindows_Height) Then
                    dtOption_Select_15 = 2
                Else
                    dcWindows_Height = ((dtOption_Select_07 * 12) + 10)                             ' Windows_Max_Height / Height  ' インデックス行数(Default)
                    If (dcWindows_Max_Height >= dcWindows_Height) Then
                        dtOption_Select_15 = 1
                    Else
                        dcWindows_Height = ((dtOption_Select_07 * 10) + 10)                         ' Windows_Max_Height / Height  ' インデックス行数(Default)
                        dtOption_Select_15 = 0
                    End If
                End If

                ' These calls come after all the assignments above, so any of those values they
                ' read are already current.
                Call Friend_Module_Registry_Sub_Version_Save()                          ' Version管理情報をレジストリーに書き込む
                Call Friend_Module_Registry_Sub_Registry_Save()                         ' レジストリ情報をレジストリーに書き込む

            Case "承認"

                ' Picks the general-user message only when flags 00 and 59 are 1 and flag 16 is 0;
                ' any other mix shows the extended-user message.
                If (dtOption_Select_00 = 1) And (dtOption_Select_16 = 0) And (dtOption_Select_59 = 1) Then

                    dsMsgDialog_Msg = "【ソフト名称】ショートカットの友（拡張ユーザーアップグレード）     [Friend of Shortcut」 " & vbCrLf &
                                "【　用　途　】インデックスに登録された「ショートカット」や「フォルダ」、「ファイル」への即時アクセス」" & vbCrLf &
                                "【 動作環境 】Windows_10が動作しているパソコン。" & vbCrLf &
                                vbCrLf &
                                "<Friend of Shortcut>をご利用頂きありがとうございます。！！      " & vbCrLf &
                                vbCrLf &
                                "ライセンスの登録が終了致しました。！！" & vbCrLf &
                                vbCrLf &
                                "　ライセンス　　: 一般ユーザ    " & vbCrLf &
                                "　コンピュータ　: " & dcProgram_Host_Name & vbCrLf &
                                "　ご利用ユーザ　: " & dcProgram_User_Name & " " & vbCrLf &
                                vbCrLf &
                                "　Friend of Shortcut   Version " & dcProgram_Version & "-" & dcProgram_Revision & " (" & dcProgram_key_Version & "." & dcProgram_key_Number & "_" & dtOption_Select_00 & dtOption_Select_01 & dtOption_Select_02 & dtOption_Select_03 & ") "

                    Friend_Message_OK_Form.ShowDialog()

                Else

                    dsMsgDialog_Msg = "【ソフト名称】ショートカットの友（拡張ユーザーアップグレード）     [Friend of Shortcut」 " & vbCrLf &
                                "【　用　途　】インデックスに登録された「ショートカット」や「フォルダ」、「ファイル」への即時アクセス」" & vbCrLf &
                                "【 動作環境 】Windows_10が動作しているパソコン。" & vbCrLf &
                                vbCrLf &
                                "<Friend of Shortcut>をご利用頂きありがとうございます。！！      " & vbCrLf &
                                vbCrLf &
                                "ライセンスの登録が終了致しました。！！" & vbCrLf &
                                vbCrLf &
                                "　ライセンス　　: 拡張ユーザ    " & vbCrLf &
                                "　コンピュータ　: " & dcProgram_Host_Name & vbCrLf &
                                "　ご利用ユーザ　: " & dcProgram_User_Name & " " & vbCrLf &
                                vbCrLf &
                                "　Friend of Shortcut   Version " & dcProgram_Version & "-" & dcProgram_Revision & " (" & dcProgram_key_Version & "." & dcProgram_key_Number & "_" & dtOption_Select_00 & dtOption_Select_01 & dtOption_Select_02 & dtOption_Select_03 & ") "

                    Friend_Message_OK_Form.ShowDialog()

                End If

                ' Runs after either approval message, so both license types record the same
                ' version and key values.
                dcProgram_Reg_Version = dcProgram_Version
                dcProgram_Reg_Revision = dcProgram_Revision

                dcProgram_Reg_Key_Version = dcProgram_key_Version
                dcProgram_Reg_Key_Number = dcProgram_key_Number

                dtOption_Select_60 = 0                                              ' 更新終了（★未使用） 0: 終了 

                '  ↑
                '　拡張ユーザによるアップデートのためクリアーする

                ' ★ ウィンドウ高さの計算
                dtOption_Select_07 = 68
                ' Same three-tier height choice as in the trial case: 1030, then 826, then 690
                ' without a check, with tiers 2, 1 and 0.
                dcWindows_Height = ((dtOption_Select_07 * 15) + 10)                                 ' Windows_Max_Height / Height  ' インデックス行数(Default)
                If (dcWindows_Max_Height >= dcWindows_Height) Then
                    dtOption_Select_15 = 2
                Else
                    dcWindows_Height = ((dtOption_Select_07 * 12) + 10)                             ' Windows_Max_Height / Height  ' インデックス行数(Default)
                    If (dcWindows_Max_Height >= dcWindows_Height) Then
                        dtOption_Select_15 = 1
                    Else
                        dcWindows_Height = ((dtOption_Select_07 * 10) + 10)                         ' Windows_Max_Height / Height  ' インデックス行数(Default)
                        dtOption_Select_15 = 0
                    End If
                End If

                Call Friend_Module_Registry_Sub_Version_Save()                          ' Version管理情報をレジストリーに書き込む
                Call Friend_Module_Registry_Sub_Registry_Save()                         ' レジストリ情報をレジストリーに書き込む

        End Select

        ' Waits one more second after the dialog is closed before the form itself closes.
        Setup_Close_Timer.Interval = 1000
        Setup_Close_Timer.Enabled = True

    End Sub

    Private Sub Setup_Close_Timer_Tick(sender As Object, e As EventArgs) Handles Setup_Close_Timer.Tick

        Setup_Close_Timer.Enabled = False
        ' Sets the shared mode to "SETUP END" before closing, so code that reads dfMenu_Form_Mode
        ' after this form goes away sees that setup has finished.
        dfMenu_Form_Mode = "SETUP END"
        Me.Close()
        MyBase.Dispose()

    End Sub

#End Region

End Class
