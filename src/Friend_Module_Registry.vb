''' <summary>
''' セットアップ情報のレジストリ（HKEY_CURRENT_USER\Software\Friend of Shortcut）の読み書き。
''' </summary>
Module Friend_Module_Registry

    Public Const dcProgram_Registry_Key As String = "Software\Friend of Shortcut"

    ' レジストリ情報を読み込む。保存されたバージョンがあれば "SETUP END"、なければ "SETUP"
    Public Sub Friend_Module_Registry_Initialize()

        ' OpenSubKey opens the key read-only and gives Nothing when it is missing. Using closes
        ' the key on every path, including the early exit.
        Using Reg_Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(dcProgram_Registry_Key)

            ' Only Reg_Version decides. A key that holds options but no Reg_Version counts as not
            ' set up: nothing is read, and the values from First_Initialize stay.
            If Reg_Key Is Nothing OrElse Reg_Key.GetValue("Reg_Version") Is Nothing Then
                dcProgram_key_Status = "SETUP"
                Exit Sub
            End If

            ' Version管理情報
            dcProgram_Reg_Version = Reg_Key.GetValue("Reg_Version", "")
            ' GetValue returns an Object, which is converted implicitly. A missing name yields the
            ' given default.
            dcProgram_Reg_Revision = Reg_Key.GetValue("Reg_Revision", "")
            dcProgram_Reg_Key_Version = Reg_Key.GetValue("Reg_Key_Version", "")
            dcProgram_Reg_Key_Number = Reg_Key.GetValue("Reg_Key_Number", "")

            ' オプション
            dtOption_Select_00 = Reg_Key.GetValue("Option_Select_00", 0)
            ' A record that holds only Option_Select_00 and Option_Select_59, as the tests write,
            ' reads every other option as 0.
            dtOption_Select_01 = Reg_Key.GetValue("Option_Select_01", 0)
            dtOption_Select_02 = Reg_Key.GetValue("Option_Select_02", 0)
            dtOption_Select_03 = Reg_Key.GetValue("Option_Select_03", 0)
            dtOption_Select_07 = Reg_Key.GetValue("Option_Select_07", 0)
            dtOption_Select_15 = Reg_Key.GetValue("Option_Select_15", 0)
            dtOption_Select_16 = Reg_Key.GetValue("Option_Select_16", 0)
            dtOption_Select_44 = Reg_Key.GetValue("Option_Select_44", 0)
            dtOption_Select_45 = Reg_Key.GetValue("Option_Select_45", 0)
            dtOption_Select_59 = Reg_Key.GetValue("Option_Select_59", 0)
            dtOption_Select_60 = Reg_Key.GetValue("Option_Select_60", 0)
            dtOption_Select_110 = Reg_Key.GetValue("Option_Select_110", 0)

            ' The status is set only after all values are read, so it can be SETUP END only when
            ' Reg_Version exists.
            dcProgram_key_Status = "SETUP END"

        End Using

    End Sub

    ' Version管理情報をレジストリーに書き込む
    Public Sub Friend_Module_Registry_Sub_Version_Save()

        ' CreateSubKey opens the key for writing and creates it if needed. Because Initialize
        ' checks Reg_Version, saving the options without this version save still leaves the next
        ' start in SETUP.
        Using Reg_Key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(dcProgram_Registry_Key)
            Reg_Key.SetValue("Reg_Version", dcProgram_Reg_Version)
            Reg_Key.SetValue("Reg_Revision", dcProgram_Reg_Revision)
            Reg_Key.SetValue("Reg_Key_Version", dcProgram_Reg_Key_Version)
            Reg_Key.SetValue("Reg_Key_Number", dcProgram_Reg_Key_Number)
        End Using

    End Sub

    ' レジストリ情報（オプション）をレジストリーに書き込む
    Public Sub Friend_Module_Registry_Sub_Registry_Save()

        ' Integer values are written as DWORD entries and read back as Integer.
        Using Reg_Key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(dcProgram_Registry_Key)
            Reg_Key.SetValue("Option_Select_00", dtOption_Select_00)
            Reg_Key.SetValue("Option_Select_01", dtOption_Select_01)
            Reg_Key.SetValue("Option_Select_02", dtOption_Select_02)
            Reg_Key.SetValue("Option_Select_03", dtOption_Select_03)
            Reg_Key.SetValue("Option_Select_07", dtOption_Select_07)
            Reg_Key.SetValue("Option_Select_15", dtOption_Select_15)
            Reg_Key.SetValue("Option_Select_16", dtOption_Select_16)
            Reg_Key.SetValue("Option_Select_44", dtOption_Select_44)
            Reg_Key.SetValue("Option_Select_45", dtOption_Select_45)
            Reg_Key.SetValue("Option_Select_59", dtOption_Select_59)
            Reg_Key.SetValue("Option_Select_60", dtOption_Select_60)
            Reg_Key.SetValue("Option_Select_110", dtOption_Select_110)
        End Using

    End Sub

End Module
