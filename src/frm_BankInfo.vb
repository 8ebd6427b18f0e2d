''' <summary>
''' Copies the donor's entries on the bank-details screen into the contact form's default instance,
''' which then handles the mail.
''' </summary>
Public Class frm_BankInfo

    ''' <summary>
    ''' お名前・メールアドレス・寄付金額・コメントを連絡フォームに入れて表示します。
    ''' 確認用のメールアドレスの再入力と送信は、連絡フォームで行います。
    ''' </summary>
    Private Sub btn_Submit_Click(sender As Object, e As EventArgs) Handles btn_Submit.Click
        ' 先に表示する（Load で［送信］ボタンが無効にされるため）
        LinkForm_SendMail.Show()
        With LinkForm_SendMail
            .txt_UserName.Text = Me.txt_Name.Text
            .txt_address_1.Text = Me.txt_Address.Text
            ' The memo's first line is the label, a full-width colon and the amount, for example
            ' 寄付金額：500円  -  コーヒー１杯, and the comment follows on the next line.
            .txt_Memo.Text = Me.lbl_Donate_Fee.Text & "：" & Me.txt_Donate_Fee.Text & vbCrLf & Me.txt_Comment.Text
        End With
    End Sub

End Class
