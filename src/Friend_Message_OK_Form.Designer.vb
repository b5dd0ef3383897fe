<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Friend_Message_OK_Form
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
        Me.Friend_Message_OK_Label = New System.Windows.Forms.Label()
        Me.Friend_Message_OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Friend_Message_OK_Label
        '
        Me.Friend_Message_OK_Label.AutoSize = True
        Me.Friend_Message_OK_Label.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Friend_Message_OK_Label.ForeColor = System.Drawing.Color.White
        Me.Friend_Message_OK_Label.Location = New System.Drawing.Point(20, 20)
        Me.Friend_Message_OK_Label.Name = "Friend_Message_OK_Label"
        Me.Friend_Message_OK_Label.Size = New System.Drawing.Size(0, 17)
        Me.Friend_Message_OK_Label.TabIndex = 0
        '
        'Friend_Message_OK_Button
        '
        Me.Friend_Message_OK_Button.BackColor = System.Drawing.Color.Gray
        Me.Friend_Message_OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Friend_Message_OK_Button.ForeColor = System.Drawing.Color.White
        Me.Friend_Message_OK_Button.Location = New System.Drawing.Point(20, 60)
        Me.Friend_Message_OK_Button.Name = "Friend_Message_OK_Button"
        Me.Friend_Message_OK_Button.Size = New System.Drawing.Size(120, 30)
        Me.Friend_Message_OK_Button.TabIndex = 1
        Me.Friend_Message_OK_Button.Text = "OK"
        Me.Friend_Message_OK_Button.UseVisualStyleBackColor = False
        '
        'Friend_Message_OK_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(160, 110)
        Me.Controls.Add(Me.Friend_Message_OK_Button)
        Me.Controls.Add(Me.Friend_Message_OK_Label)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Friend_Message_OK_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Friend_Message_OK_Form"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Friend_Message_OK_Label As Label
    Friend WithEvents Friend_Message_OK_Button As Button
End Class
