''' <summary>
''' まとめのダイアログ: dsMsgDialog_Msg をそのまま表示し、OK で閉じる。
''' </summary>
Public Class Friend_Message_OK_Form

    Private Sub Friend_Message_OK_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ラベルは AutoSize、フォームとボタンをメッセージの大きさに合わせる
        Friend_Message_OK_Label.Text = dsMsgDialog_Msg
        Friend_Message_OK_Button.Top = Friend_Message_OK_Label.Bottom + 15
        ' Centres the button across the label's right edge plus a 20-pixel margin. For a label
        ' ending at 300 and a button 80 wide, Left is (320 - 80) \ 2 = 120.
        Friend_Message_OK_Button.Left = (Friend_Message_OK_Label.Right + 20 - Friend_Message_OK_Button.Width) \ 2
        ' The tests check that the label lies wholly inside this client area.
        Me.ClientSize = New Size(Friend_Message_OK_Label.Right + 20, Friend_Message_OK_Button.Bottom + 15)

    End Sub

    Private Sub Friend_Message_OK_Button_Click(sender As Object, e As EventArgs) Handles Friend_Message_OK_Button.Click

        Me.Close()

    End Sub

End Class
