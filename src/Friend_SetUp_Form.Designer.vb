<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Friend_SetUp_Form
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Friend_SetUp_Form))
        Me.Setup_Password_Textbox_001 = New System.Windows.Forms.TextBox()
        Me.Setup_Password_Textbox_002 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Setup_登録_Button = New System.Windows.Forms.Button()
        Me.Setup_試用_Button = New System.Windows.Forms.Button()
        Me.Setup_キャンセル_Button = New System.Windows.Forms.Button()
        Me.Setup_Copyright_Label = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Setup_Version_Label = New System.Windows.Forms.Label()
        Me.Setup_MSG_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Setup_Close_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Setup_Password_Textbox_000 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Setup_Password_Textbox_001
        '
        Me.Setup_Password_Textbox_001.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Password_Textbox_001.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Setup_Password_Textbox_001.Location = New System.Drawing.Point(92, 328)
        Me.Setup_Password_Textbox_001.Name = "Setup_Password_Textbox_001"
        Me.Setup_Password_Textbox_001.Size = New System.Drawing.Size(44, 20)
        Me.Setup_Password_Textbox_001.TabIndex = 3
        Me.Setup_Password_Textbox_001.Text = "0000"
        Me.Setup_Password_Textbox_001.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Setup_Password_Textbox_002
        '
        Me.Setup_Password_Textbox_002.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Password_Textbox_002.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Setup_Password_Textbox_002.ForeColor = System.Drawing.Color.Blue
        Me.Setup_Password_Textbox_002.Location = New System.Drawing.Point(155, 328)
        Me.Setup_Password_Textbox_002.Name = "Setup_Password_Textbox_002"
        Me.Setup_Password_Textbox_002.Size = New System.Drawing.Size(125, 20)
        Me.Setup_Password_Textbox_002.TabIndex = 4
        Me.Setup_Password_Textbox_002.Text = "111111"
        Me.Setup_Password_Textbox_002.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(140, 333)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "-"
        '
        'Setup_登録_Button
        '
        Me.Setup_登録_Button.BackColor = System.Drawing.Color.Gray
        Me.Setup_登録_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Setup_登録_Button.ForeColor = System.Drawing.Color.Snow
        Me.Setup_登録_Button.Location = New System.Drawing.Point(293, 325)
        Me.Setup_登録_Button.Name = "Setup_登録_Button"
        Me.Setup_登録_Button.Size = New System.Drawing.Size(89, 28)
        Me.Setup_登録_Button.TabIndex = 5
        Me.Setup_登録_Button.Text = "登録"
        Me.Setup_登録_Button.UseVisualStyleBackColor = False
        '
        'Setup_試用_Button
        '
        Me.Setup_試用_Button.BackColor = System.Drawing.Color.Gray
        Me.Setup_試用_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Setup_試用_Button.ForeColor = System.Drawing.Color.Snow
        Me.Setup_試用_Button.Location = New System.Drawing.Point(386, 325)
        Me.Setup_試用_Button.Name = "Setup_試用_Button"
        Me.Setup_試用_Button.Size = New System.Drawing.Size(89, 28)
        Me.Setup_試用_Button.TabIndex = 6
        Me.Setup_試用_Button.Text = "試用"
        Me.Setup_試用_Button.UseVisualStyleBackColor = False
        '
        'Setup_キャンセル_Button
        '
        Me.Setup_キャンセル_Button.BackColor = System.Drawing.Color.Gray
        Me.Setup_キャンセル_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Setup_キャンセル_Button.ForeColor = System.Drawing.Color.Snow
        Me.Setup_キャンセル_Button.Location = New System.Drawing.Point(480, 324)
        Me.Setup_キャンセル_Button.Name = "Setup_キャンセル_Button"
        Me.Setup_キャンセル_Button.Size = New System.Drawing.Size(89, 28)
        Me.Setup_キャンセル_Button.TabIndex = 7
        Me.Setup_キャンセル_Button.Text = "Cancel"
        Me.Setup_キャンセル_Button.UseVisualStyleBackColor = False
        '
        'Setup_Copyright_Label
        '
        Me.Setup_Copyright_Label.AutoSize = True
        Me.Setup_Copyright_Label.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Setup_Copyright_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Copyright_Label.Location = New System.Drawing.Point(14, 357)
        Me.Setup_Copyright_Label.Name = "Setup_Copyright_Label"
        Me.Setup_Copyright_Label.Size = New System.Drawing.Size(49, 15)
        Me.Setup_Copyright_Label.TabIndex = 6
        Me.Setup_Copyright_Label.Text = "Label2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(18, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(560, 68)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(18, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(556, 34)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "・本アプリのライセンス購入時にご連絡いたします「シリアル番号」を入力いただき、「登録」ボタンをクリック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "して下さい。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(18, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(438, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "本プログラムを気に入っていただけましたら、「ライセンス」のご購入をお願いします。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(17, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(480, 17)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "・「試用」ボタンのクリックにて「試用期間」でのご利用も可能ですが、機能が制限されます。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(15, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(560, 119)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Setup_Version_Label
        '
        Me.Setup_Version_Label.AutoSize = True
        Me.Setup_Version_Label.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Setup_Version_Label.ForeColor = System.Drawing.Color.White
        Me.Setup_Version_Label.Location = New System.Drawing.Point(13, 13)
        Me.Setup_Version_Label.Name = "Setup_Version_Label"
        Me.Setup_Version_Label.Size = New System.Drawing.Size(54, 17)
        Me.Setup_Version_Label.TabIndex = 14
        Me.Setup_Version_Label.Text = "Label3"
        '
        'Setup_MSG_Timer
        '
        '
        'Setup_Close_Timer
        '
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LightYellow
        Me.Label3.Location = New System.Drawing.Point(107, 308)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "ライセンス番号"
        '
        'Setup_Password_Textbox_000
        '
        Me.Setup_Password_Textbox_000.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Password_Textbox_000.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Setup_Password_Textbox_000.Location = New System.Drawing.Point(28, 329)
        Me.Setup_Password_Textbox_000.Name = "Setup_Password_Textbox_000"
        Me.Setup_Password_Textbox_000.Size = New System.Drawing.Size(44, 20)
        Me.Setup_Password_Textbox_000.TabIndex = 1
        Me.Setup_Password_Textbox_000.Text = "0000"
        Me.Setup_Password_Textbox_000.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(76, 334)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "-"
        '
        'Friend_SetUp_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(597, 376)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Setup_Password_Textbox_000)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Setup_Version_Label)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Setup_Copyright_Label)
        Me.Controls.Add(Me.Setup_キャンセル_Button)
        Me.Controls.Add(Me.Setup_試用_Button)
        Me.Controls.Add(Me.Setup_登録_Button)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Setup_Password_Textbox_002)
        Me.Controls.Add(Me.Setup_Password_Textbox_001)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Friend_SetUp_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Folder_Friend_SetUp_Form"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Setup_Password_Textbox_001 As TextBox
    Friend WithEvents Setup_Password_Textbox_002 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Setup_登録_Button As Button
    Friend WithEvents Setup_試用_Button As Button
    Friend WithEvents Setup_キャンセル_Button As Button
    Friend WithEvents Setup_Copyright_Label As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Setup_Version_Label As Label
    Private WithEvents Setup_MSG_Timer As Timer
    Private WithEvents Setup_Close_Timer As Timer
    Friend WithEvents Label3 As Label
    Friend WithEvents Setup_Password_Textbox_000 As TextBox
    Friend WithEvents Label7 As Label
End Class
