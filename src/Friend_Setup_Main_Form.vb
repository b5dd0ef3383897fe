''' <summary>
''' Startup window for the setup program, centered on the primary screen's working area. On load it
''' builds the program's folder paths from the current directory and creates the image and expand
''' folders if they are missing. It then runs the table and registry initializers and either
''' continues or quits, depending on dcProgram_key_Status. The install button is enabled only when
''' two option flags both equal 1. The mode string moves from "INIT" to "SETUP" or "SETUP END", and
''' ends at "OPEN".
''' </summary>
Public Class Friend_Setup_Main_Form

    Private Sub Friend_Setup_Main_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Maximized_Monitor As Rectangle

        Maximized_Monitor = Screen.PrimaryScreen.WorkingArea()

        dcWindows_Maximized_Height = Maximized_Monitor.Height
        dcWindows_Max_Height = dcWindows_Maximized_Height                   'ウィンドウの最大数
        dcWindows_Maximized_Width = Maximized_Monitor.Width
        dcWindows_Max_Width = dcWindows_Maximized_Width                     'ウィンドウの最大数

        dfMain_Form_Height = Me.Height
        dtMain_Form_Width = Me.Width
        ' Integer division centers the form; for example, a working height of 1080 and a form
        ' height of 400 give 540 - 200 = 340.
        dtMain_Form_Top = dcWindows_Max_Height \ 2 - dfMain_Form_Height \ 2
        dtMain_Form_Left = dcWindows_Max_Width \ 2 - dtMain_Form_Width \ 2
        Me.Top = dtMain_Form_Top
        Me.Left = dtMain_Form_Left

        ' The paths depend on the process's current directory, so launching from another folder
        ' changes where the files are looked for.
        dcProgram_Home_Dir = System.IO.Directory.GetCurrentDirectory
        dcProgram_Proc_File_Dir = dcProgram_Home_Dir & dcProgram_Proc_Dir
        dcProgram_Image_File_Dir = dcProgram_Home_Dir & dcProgram_Image_Dir
        dcProgram_Expand_File_Dir = dcProgram_Home_Dir & dcProgram_Expand_Dir
        dcProgram_Temp_File_Dir = dcProgram_Home_Dir & dcProgram_Temp_Dir

        ' デイレクトりが存在しない場合作成処理
        If Not System.IO.Directory.Exists(dcProgram_Image_File_Dir) Then
            My.Computer.FileSystem.CreateDirectory(dcProgram_Image_File_Dir)
        End If
        If Not System.IO.Directory.Exists(dcProgram_Expand_File_Dir) Then
            My.Computer.FileSystem.CreateDirectory(dcProgram_Expand_File_Dir)
        End If

        dtMain_Form_Mode = "INIT"
        dcProgram_Debug_Mode = 0                                           'デバック　S:デバック、else:通常

        dtOption_Select_110 = 0

        '変数初期設定
        Call Folder_Friend_Module_Table_Sub_First_Initialize()

        ' Both initializers run before the status check below, which reads dcProgram_key_Status.
        Call Friend_Module_Registry_Initialize()


        Select Case dcProgram_key_Status

            Case "SETUP END"
                dtMain_Form_Mode = "SETUP END"

            Case "SETUP"
                dtMain_Form_Mode = "SETUP"

            ' Any other status ends the program; Exit Sub keeps the rest of Load from running
            ' after the exit request.
            Case Else
                Application.Exit()
                Exit Sub

        End Select

        dcProgram_Msg_Title = "［Friend of Shortcut］ Setup Version " & dcProgram_Version & " - " & dcProgram_Revision &
                         " ( " & dcProgram_key_Version & " - " & dcProgram_key_Number & " ) "
        Friend_Main_Version_Label.Text = dcProgram_Msg_Title

        Friend_Main_Copyright_Label.Text = dcProgram_Copyright & "  " & dcProgram_Mail
        dtOption_Select_44 = dcWindows_Max_Height
        dtOption_Select_45 = dcWindows_Max_Width

        '  セットアップ情報の実行環境が当アプリケションに適合ならインストール版は実行可能、適合しない場合はエラーメッセージを表示
        If dtOption_Select_00 = 1 And dtOption_Select_59 = 1 Then
            Friend_Install_Button.Enabled = True
            Friend_Main_Msg_Label.ForeColor = Color.White
        Else
            Friend_Main_Msg_Label.Text = "[注] 一般ユーザライセンスのセットアップから実行して下さい。"
            Friend_Main_Msg_Label.ForeColor = Color.Red
            Friend_Install_Button.Enabled = False
        End If
        dtMain_Form_Mode = "OPEN"

    End Sub

    Private Sub Friend_Install_Button_Click(sender As Object, e As EventArgs) Handles Friend_Install_Button.Click
        ' The main window shrinks to the screen corner while the setup dialog runs modally, and
        ' the program exits once that dialog closes.
        Me.Width = 10
        Me.Height = 10
        Me.Top = 0
        Me.Left = 0
        Friend_SetUp_Form.ShowDialog()
        'ShowDialogでフォームを表示。
        Application.Exit()
    End Sub

    Private Sub Friend_Cancel_Button_Click(sender As Object, e As EventArgs) Handles Friend_Cancel_Button.Click

        ' Exit application.
        Application.Exit()

    End Sub

End Class
