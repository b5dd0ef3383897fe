''' <summary>
''' 共通の変数・定数・ライセンス表と、その初期設定。
''' </summary>
Module Folder_Friend_Module_Table

    ' ━━ プログラムの定数 ━━
    Public Const dcProgram_Version As String = "1"                      ' バージョン
    ''' <summary>
    ''' The main window's version label joins version, revision, key version and key number in that
    ''' order, so the tests expect text such as "Version 1 - 0 ( 1 - 0 )" from these values.
    ''' </summary>
    Public Const dcProgram_Revision As String = "0"                     ' リビジョン
    Public Const dcProgram_key_Version As String = "1"                  ' ライセンスキーのバージョン
    Public Const dcProgram_key_Number As String = "0"                   ' ライセンスキーの番号
    Public Const dcProgram_Copyright As String = "Copyright (C) Friend of Shortcut"
    Public Const dcProgram_Mail As String = "support@example.com"       ' 連絡先（仮）

    ' ━━ フォルダ名（作業フォルダの後ろに付ける） ━━
    Public Const dcProgram_Proc_Dir As String = "\Proc"
    ''' <summary>
    ''' Each suffix starts with a backslash so it can be appended straight onto a folder path. The
    ''' tests find Image and Expand folders under the current folder once the main window has
    ''' loaded.
    ''' </summary>
    Public Const dcProgram_Image_Dir As String = "\Image"
    Public Const dcProgram_Expand_Dir As String = "\Expand"
    Public Const dcProgram_Temp_Dir As String = "\Temp"

    Public dcProgram_Home_Dir As String                                 ' 作業フォルダ
    Public dcProgram_Proc_File_Dir As String
    Public dcProgram_Image_File_Dir As String
    Public dcProgram_Expand_File_Dir As String
    Public dcProgram_Temp_File_Dir As String

    ' ━━ 実行環境 ━━
    Public dcProgram_Host_Name As String                                ' コンピュータ名
    Public dcProgram_User_Name As String                                ' ユーザ名
    ''' <summary>
    ''' The setup dialog shows this text as its version label, so it must be filled before that
    ''' dialog opens. The tests load the main window before opening the dialog.
    ''' </summary>
    Public dcProgram_Msg_Title As String                                ' バージョン表示
    ''' <summary>
    ''' The registry read sets SETUP or SETUP END. The tests show PASSWORD after a failed licence
    ''' match, and 承認 as the state that a match leaves.
    ''' </summary>
    Public dcProgram_key_Status As String                               ' SETUP / SETUP END / 承認 / 試用 / CANCEL / PASSWORD
    Public dcProgram_Debug_Mode As Integer

    ' ━━ レジストリに保存されたバージョン ━━
    Public dcProgram_Reg_Version As String
    Public dcProgram_Reg_Revision As String
    Public dcProgram_Reg_Key_Version As String
    Public dcProgram_Reg_Key_Number As String

    ' ━━ 画面・フォームの大きさ ━━
    Public dcWindows_Maximized_Height As Integer
    Public dcWindows_Maximized_Width As Integer
    Public dcWindows_Max_Height As Integer
    Public dcWindows_Max_Width As Integer
    Public dcWindows_Height As Integer                                  ' インデックスのウィンドウ高さ

    Public dfMain_Form_Height As Integer
    Public dtMain_Form_Width As Integer
    Public dtMain_Form_Top As Integer
    Public dtMain_Form_Left As Integer

    ' ━━ モード ━━
    Public dtMain_Form_Mode As String
    Public dfMenu_Form_Mode As String

    ' ━━ オプション（レジストリに保存） ━━
    Public dtOption_Select_00 As Integer                                ' Setupが起動されたとき
    ''' <summary>
    ''' Each option is stored under Option_Select_ plus the same digits. It reads back as 0 when its
    ''' value is absent.
    ''' </summary>
    Public dtOption_Select_01 As Integer
    Public dtOption_Select_02 As Integer
    Public dtOption_Select_03 As Integer
    Public dtOption_Select_07 As Integer                                ' インデックス行数
    ''' <summary>
    ''' The tests expect 2 when the primary working area is at least 1030 pixels high, 1 from 826
    ''' pixels, and 0 below that. For example, a 900-pixel area gives 1.
    ''' </summary>
    Public dtOption_Select_15 As Integer                                ' 行の高さ 2:15 1:12 0:10
    Public dtOption_Select_16 As Integer                                ' ライセンスキーの認証の状態
    Public dtOption_Select_44 As Integer                                ' 画面の高さ
    Public dtOption_Select_45 As Integer                                ' 画面の幅
    Public dtOption_Select_59 As Integer                                ' ライセンスキーの確認状況
    Public dtOption_Select_60 As Integer                                ' 更新終了（★未使用）
    Public dtOption_Select_110 As Integer

    ' ━━ メッセージダイアログ ━━
    Public dsMsgDialog_Msg As String

    ' ━━ ライセンス表 ━━
    ' 発行済みのライセンス番号はこのソースにない。どの入力とも一致しないよう、起動毎に新しい Guid で埋める。
    Public Const dtProgram_Upgrade_use_Ver As Integer = 0
    Public Const dtProgram_Upgrade_use_Reg As Integer = 1
    Public Const dtProgram_Upgrade_use_Lic As Integer = 0
    ''' <summary>
    ''' The arrays are filled once, when the module is first used, so the values stay fixed for the
    ''' run. The tests show that even three empty boxes fail to match.
    ''' </summary>
    Public drProgram_VerKey() As String = {Guid.NewGuid().ToString(), Guid.NewGuid().ToString()}
    Public drProgram_RegKey() As String = {Guid.NewGuid().ToString()}

    ''' <summary>
    ''' Resets the environment names, the status, the saved version strings and most options to
    ''' empty or zero. When no registry record exists, the registry read exits early and these
    ''' values stay in force.
    ''' </summary>
    Public Sub Folder_Friend_Module_Table_Sub_First_Initialize()

        dcProgram_Host_Name = Environment.MachineName
        dcProgram_User_Name = Environment.UserName

        dcProgram_key_Status = ""
        dcProgram_Reg_Version = ""
        dcProgram_Reg_Revision = ""
        dcProgram_Reg_Key_Version = ""
        dcProgram_Reg_Key_Number = ""

        dtOption_Select_00 = 0
        dtOption_Select_01 = 0
        dtOption_Select_02 = 0
        dtOption_Select_03 = 0
        dtOption_Select_07 = 0
        dtOption_Select_15 = 0
        dtOption_Select_16 = 0
        dtOption_Select_59 = 0
        dtOption_Select_60 = 0
        dtOption_Select_110 = 0

    End Sub

End Module
