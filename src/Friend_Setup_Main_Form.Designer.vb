<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Friend_Setup_Main_Form
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Friend_Setup_Main_Form))
        Me.Friend_Main_Version_Label = New System.Windows.Forms.Label()
        Me.Myu_Launcher_Start_Msg_Label_001 = New System.Windows.Forms.Label()
        Me.Myu_Launcher_Start_Msg_Label_003 = New System.Windows.Forms.Label()
        Me.Myu_Launcher_Main_Button = New System.Windows.Forms.Button()
        Me.Myu_Launcher_Start_Msg_Label_002 = New System.Windows.Forms.Label()
        Me.Friend_Main_Copyright_Label = New System.Windows.Forms.Label()
        Me.Friend_Cancel_Button = New System.Windows.Forms.Button()
        Me.Friend_Install_Button = New System.Windows.Forms.Button()
        Me.Friend_Main_Msg_Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Friend_Main_Version_Label
        '
        Me.Friend_Main_Version_Label.AutoSize = True
        Me.Friend_Main_Version_Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Friend_Main_Version_Label.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Friend_Main_Version_Label.ForeColor = System.Drawing.Color.White
        Me.Friend_Main_Version_Label.Location = New System.Drawing.Point(22, 9)
        Me.Friend_Main_Version_Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Friend_Main_Version_Label.Name = "Friend_Main_Version_Label"
        Me.Friend_Main_Version_Label.Size = New System.Drawing.Size(222, 17)
        Me.Friend_Main_Version_Label.TabIndex = 7
        Me.Friend_Main_Version_Label.Text = "Myu_Launcher_Msg_OK_Label"
        '
        'Myu_Launcher_Start_Msg_Label_001
        '
        Me.Myu_Launcher_Start_Msg_Label_001.AutoSize = True
        Me.Myu_Launcher_Start_Msg_Label_001.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Myu_Launcher_Start_Msg_Label_001.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Myu_Launcher_Start_Msg_Label_001.ForeColor = System.Drawing.Color.Snow
        Me.Myu_Launcher_Start_Msg_Label_001.Location = New System.Drawing.Point(16, 26)
        Me.Myu_Launcher_Start_Msg_Label_001.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Myu_Launcher_Start_Msg_Label_001.Name = "Myu_Launcher_Start_Msg_Label_001"
        Me.Myu_Launcher_Start_Msg_Label_001.Size = New System.Drawing.Size(560, 85)
        Me.Myu_Launcher_Start_Msg_Label_001.TabIndex = 10
        Me.Myu_Launcher_Start_Msg_Label_001.Text = resources.GetString("Myu_Launcher_Start_Msg_Label_001.Text")
        '
        'Myu_Launcher_Start_Msg_Label_003
        '
        Me.Myu_Launcher_Start_Msg_Label_003.AutoSize = True
        Me.Myu_Launcher_Start_Msg_Label_003.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Myu_Launcher_Start_Msg_Label_003.ForeColor = System.Drawing.Color.Snow
        Me.Myu_Launcher_Start_Msg_Label_003.Location = New System.Drawing.Point(34, 126)
        Me.Myu_Launcher_Start_Msg_Label_003.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Myu_Launcher_Start_Msg_Label_003.Name = "Myu_Launcher_Start_Msg_Label_003"
        Me.Myu_Launcher_Start_Msg_Label_003.Size = New System.Drawing.Size(489, 68)
        Me.Myu_Launcher_Start_Msg_Label_003.TabIndex = 12
        Me.Myu_Launcher_Start_Msg_Label_003.Text = "・本アプリはショートカットゃフォルダ、ファイル、ホームページへのリンク情報をインデックス」に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "展開します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　リンク情報を展開した「インデックス」のクリックで、ショート" &
    "カッットによるプログラムの起動や" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "フォルダ、ファイル、ホームページに直接アクセスできます。"
        '
        'Myu_Launcher_Main_Button
        '
        Me.Myu_Launcher_Main_Button.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Myu_Launcher_Main_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Myu_Launcher_Main_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Myu_Launcher_Main_Button.ForeColor = System.Drawing.Color.Blue
        Me.Myu_Launcher_Main_Button.Location = New System.Drawing.Point(-197, 160)
        Me.Myu_Launcher_Main_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Myu_Launcher_Main_Button.Name = "Myu_Launcher_Main_Button"
        Me.Myu_Launcher_Main_Button.Size = New System.Drawing.Size(85, 75)
        Me.Myu_Launcher_Main_Button.TabIndex = 13
        Me.Myu_Launcher_Main_Button.Text = "Menu"
        Me.Myu_Launcher_Main_Button.UseVisualStyleBackColor = True
        '
        'Myu_Launcher_Start_Msg_Label_002
        '
        Me.Myu_Launcher_Start_Msg_Label_002.AutoSize = True
        Me.Myu_Launcher_Start_Msg_Label_002.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Myu_Launcher_Start_Msg_Label_002.ForeColor = System.Drawing.Color.Snow
        Me.Myu_Launcher_Start_Msg_Label_002.Location = New System.Drawing.Point(15, 247)
        Me.Myu_Launcher_Start_Msg_Label_002.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Myu_Launcher_Start_Msg_Label_002.Name = "Myu_Launcher_Start_Msg_Label_002"
        Me.Myu_Launcher_Start_Msg_Label_002.Size = New System.Drawing.Size(560, 17)
        Me.Myu_Launcher_Start_Msg_Label_002.TabIndex = 14
        Me.Myu_Launcher_Start_Msg_Label_002.Text = "--------------------------------------------------------------------------------------------"
        '
        'Friend_Main_Copyright_Label
        '
        Me.Friend_Main_Copyright_Label.AutoSize = True
        Me.Friend_Main_Copyright_Label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Friend_Main_Copyright_Label.ForeColor = System.Drawing.Color.Snow
        Me.Friend_Main_Copyright_Label.Location = New System.Drawing.Point(15, 312)
        Me.Friend_Main_Copyright_Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Friend_Main_Copyright_Label.Name = "Friend_Main_Copyright_Label"
        Me.Friend_Main_Copyright_Label.Size = New System.Drawing.Size(239, 12)
        Me.Friend_Main_Copyright_Label.TabIndex = 15
        Me.Friend_Main_Copyright_Label.Text = "Myu_Launcher_Message_OK_Copy_Label"
        '
        'Friend_Cancel_Button
        '
        Me.Friend_Cancel_Button.BackColor = System.Drawing.Color.Gray
        Me.Friend_Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Friend_Cancel_Button.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Friend_Cancel_Button.ForeColor = System.Drawing.Color.White
        Me.Friend_Cancel_Button.Location = New System.Drawing.Point(295, 268)
        Me.Friend_Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Friend_Cancel_Button.Name = "Friend_Cancel_Button"
        Me.Friend_Cancel_Button.Size = New System.Drawing.Size(120, 30)
        Me.Friend_Cancel_Button.TabIndex = 18
        Me.Friend_Cancel_Button.Text = "Cancel"
        Me.Friend_Cancel_Button.UseVisualStyleBackColor = False
        '
        'Friend_Install_Button
        '
        Me.Friend_Install_Button.BackColor = System.Drawing.Color.Gray
        Me.Friend_Install_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Friend_Install_Button.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Friend_Install_Button.ForeColor = System.Drawing.Color.White
        Me.Friend_Install_Button.Location = New System.Drawing.Point(168, 268)
        Me.Friend_Install_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Friend_Install_Button.Name = "Friend_Install_Button"
        Me.Friend_Install_Button.Size = New System.Drawing.Size(120, 30)
        Me.Friend_Install_Button.TabIndex = 16
        Me.Friend_Install_Button.Text = "インストール"
        Me.Friend_Install_Button.UseVisualStyleBackColor = False
        '
        'Friend_Main_Msg_Label
        '
        Me.Friend_Main_Msg_Label.AutoSize = True
        Me.Friend_Main_Msg_Label.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Friend_Main_Msg_Label.ForeColor = System.Drawing.Color.Snow
        Me.Friend_Main_Msg_Label.Location = New System.Drawing.Point(38, 212)
        Me.Friend_Main_Msg_Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Friend_Main_Msg_Label.Name = "Friend_Main_Msg_Label"
        Me.Friend_Main_Msg_Label.Size = New System.Drawing.Size(285, 17)
        Me.Friend_Main_Msg_Label.TabIndex = 19
        Me.Friend_Main_Msg_Label.Text = "下のメニューから実行する機能をクリックしてください。"
        '
        'Friend_Setup_Main_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(586, 331)
        Me.ControlBox = False
        Me.Controls.Add(Me.Friend_Main_Msg_Label)
        Me.Controls.Add(Me.Friend_Cancel_Button)
        Me.Controls.Add(Me.Friend_Install_Button)
        Me.Controls.Add(Me.Friend_Main_Copyright_Label)
        Me.Controls.Add(Me.Myu_Launcher_Start_Msg_Label_002)
        Me.Controls.Add(Me.Myu_Launcher_Main_Button)
        Me.Controls.Add(Me.Myu_Launcher_Start_Msg_Label_003)
        Me.Controls.Add(Me.Myu_Launcher_Start_Msg_Label_001)
        Me.Controls.Add(Me.Friend_Main_Version_Label)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Friend_Setup_Main_Form"
        Me.Text = "_Friend_Setup_Main_Form"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Friend_Main_Version_Label As Label
    Friend WithEvents Myu_Launcher_Start_Msg_Label_001 As Label
    Friend WithEvents Myu_Launcher_Start_Msg_Label_003 As Label
    Friend WithEvents Myu_Launcher_Main_Button As Button
    Friend WithEvents Myu_Launcher_Start_Msg_Label_002 As Label
    Friend WithEvents Friend_Main_Copyright_Label As Label
    Friend WithEvents Friend_Cancel_Button As Button
    Friend WithEvents Friend_Install_Button As Button
    Friend WithEvents Friend_Main_Msg_Label As Label
End Class
