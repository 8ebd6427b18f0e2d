' Collects a name, an email address typed twice (once whole, once split into the part before "@"
' and the domain) and a message, then emails it by SMTP to a fixed contact mailbox with the user
' copied in. The Send button stays disabled until the message box has text. Clicking it checks
' that every field is filled, that the two address entries agree, and that fnc_IsValidEmail
' accepts the address; only then does prc_Send_Mail run and the form close. fnc_IsValidEmail and
' fnc_DomainMapper share the is_Invalid_Address flag, which lets the domain conversion report
' failure from inside Regex.Replace.
Imports System.Globalization
Imports System.Net.Mail
Imports System.Text.RegularExpressions


Public Class LinkForm_SendMail
    Public ReturnCode As Integer
    Private Sub LinkForm_SendMail_Load(sender As Object, e As EventArgs) Handles Me.Load
        '基本設定
        Me.Text = frm_Main.App_Name & "  サンプル社への連絡"
        Me.lbl_Msg.Visible = False
        ' Sending is unlocked only by txt_Memo_TextChanged; the other fields are checked only on
        ' click.
        Me.btn_Send.Enabled = False
    End Sub

    Private Sub btn_Send_Click(sender As Object, e As EventArgs) Handles btn_Send.Click
        Const NO_INPUT_MSG As String = "未入力の項目があります。" & vbCr & "すべての項目に入力してください。"
        '名前、アドレス、内容の入力チェック
        If IsDBNull(Me.txt_UserName.Text) = False AndAlso Me.txt_UserName.Text <> "" AndAlso
            IsDBNull(Me.txt_address_1.Text) = False AndAlso Me.txt_address_1.Text <> "" AndAlso
            IsDBNull(Me.txt_Address_2_A.Text) = False AndAlso Me.txt_Address_2_A.Text <> "" AndAlso
            IsDBNull(Me.txt_Address_2_B.Text) = False AndAlso Me.txt_Address_2_B.Text <> "" AndAlso Not (
            IsDBNull(Me.txt_Memo.Text) OrElse Me.txt_Memo.Text = "") Then
            '一応、２回入力欄にも入力があるか確認
            If Me.txt_address_1.Text <> Me.txt_Address_2_A.Text & "@" & Me.txt_Address_2_B.Text Then
                MessageBox.Show("メールアドレスが不一致です。" & vbCr & "同じ内容を入力してください。")
                Me.txt_address_1.Select()
                Exit Sub
            End If
            If fnc_IsValidEmail(Me.txt_address_1.Text) = False Then
                MessageBox.Show("有効なメールアドレスではありません。" & vbCr & "入力された内容を見直してください。")
                Me.txt_address_1.Select()
                Exit Sub
            Else
                Me.lbl_Msg.Text = "メールを送信中です。10秒ほどお待ちください。"
                Me.lbl_Msg.Visible = True
                ' Send blocks the UI thread, so the label is repainted now or it would not show
                ' during the wait.
                Me.Refresh()
                If IsDBNull(Me.txt_Memo.Text) Then Me.txt_Memo.Text = ""

                prc_Send_Mail()
                ' The form closes whether or not sending worked, because prc_Send_Mail catches
                ' every exception and shows its own message.
                Close()
            End If

        Else
            MessageBox.Show(NO_INPUT_MSG)
            Me.txt_address_1.Select()
            Exit Sub
        End If
    End Sub

    Sub prc_Send_Mail()
        Dim Msg As MailMessage = New MailMessage
        Dim Sc As SmtpClient = New SmtpClient
        With Msg
            ' The user is both the sender and the CC recipient, so their own copy confirms
            ' delivery.
            .From = New MailAddress(Me.txt_address_1.Text, Me.txt_UserName.Text)
            .To.Add("contact@sample.example")
            .CC.Add(Me.txt_address_1.Text)
            .Priority = MailPriority.High
            ' The date comes from the local clock as yyyy-MM-dd.
            .Subject = "【サンプル社への連絡】 " & frm_Main.App_Name & " (ver. " & frm_Main.App_Version & ") " & Format(Now(), "yyyy-MM-dd") & " ： " & Me.txt_UserName.Text & " 様"
        End With
        Msg.IsBodyHtml = False
        Msg.Body = "【 " & frm_Main.App_Name & "  ver." & frm_Main.App_Version & " 】 " & vbCr & "----------------------------------------" & vbCr &
            "お名前：　" & Me.txt_UserName.Text & " 様" & vbCr &
            "メール：　" & Me.txt_address_1.Text & vbCr &
            "ソフト：　" & frm_Main.App_Name & "　　バージョン：" & frm_Main.App_Version & vbCr &
            "内容：" & vbCr &
            Me.txt_Memo.Text

        With Sc
            .Host = "mail.sample.example"
            .Port = 587
            .EnableSsl = True
            .DeliveryMethod = SmtpDeliveryMethod.Network
            .UseDefaultCredentials = False
            ' The SMTP login comes from the SmtpUser and SmtpPassword application settings.
            .Credentials = New System.Net.NetworkCredential(System.Configuration.ConfigurationManager.AppSettings("SmtpUser"), System.Configuration.ConfigurationManager.AppSettings("SmtpPassword"))
            ' After 15000 ms (15 s) Send throws, and the catch below handles it like any other
            ' failure.
            .Timeout = 15000
        End With
        Try
            Sc.Send(Msg)
            MessageBox.Show("サンプル社にメールを送信しました。" & vbCr & "ユーザー様にも CC でメールが届きます。" & vbCr & vbCr & "ご連絡いただき、ありがとうございました。")
        Catch ex As Exception
            ' Any failure, including a timeout or a refused login, ends with the same fallback
            ' message pointing the user to the contact address.
            MessageBox.Show("メール送信ができませんでした。" & vbCr & "お手数ですが、次のアドレス宛にご連絡ください。" & vbCr & "contact@sample.example")
        Finally
            ' Both objects are disposed on success and on failure alike.
            Msg.Dispose()
            Sc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Set by fnc_DomainMapper when the domain cannot be converted, and read by fnc_IsValidEmail
    ''' right after the replace.
    ''' </summary>
    Private is_Invalid_Address As Boolean = False

    Public Function fnc_IsValidEmail(strIn As String) As Boolean
        ' Reset on each call so that a failure left over from an earlier address does not reject
        ' this one.
        is_Invalid_Address = False
        ' メールアドレスが NULL または空の場合、正しくないとみなす
        If String.IsNullOrEmpty(strIn) Then
            Return False
        End If

        ' ドメイン名を Unicode から ASCII に変換する
        Try
            ' Group 1 is the first "@" and group 2 is everything after it, so a Unicode domain is
            ' rewritten into its ASCII form. If matching takes longer than 200 ms, the address is
            ' rejected.
            strIn = Regex.Replace(strIn, "(@)(.+)$", AddressOf fnc_DomainMapper, RegexOptions.None, TimeSpan.FromMilliseconds(200))
        Catch ex As RegexMatchTimeoutException
            Return False
        End Try
        ' 変換できなかったらここでリターンする
        If is_Invalid_Address Then
            Return False
        End If

        ' IsValidEmail か否かをチェックする
        Try
            Return Regex.IsMatch(strIn,
                "^(?("")(""[^""]+?""@)|(([0-9a-z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-z])@))" &
                "(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-z][-\w]*[0-9a-z]*\.)+[a-z0-9]{2,17}))$",
                RegexOptions.IgnoreCase, TimeSpan.FromMilliseconds(250))
        Catch ex As RegexMatchTimeoutException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ドメイン名の部分を Unicode から ASCII に変換する
    ''' </summary>
    Private Function fnc_DomainMapper(match As Match) As String
        ' IdnMapping クラスを使用することで変換する (大文字は小文字に変換される)
        Dim idn As New IdnMapping()

        ' @ マークより後ろを取得
        Dim domainName As String = match.Groups(2).Value
        Try
            ' When GetAscii throws, the flag is set and the unconverted domain is returned.
            domainName = idn.GetAscii(domainName)
        Catch e As ArgumentException
            is_Invalid_Address = True
        End Try
        ' @ マークと変換後の文字列を組み合わせて返す
        Return match.Groups(1).Value & domainName
    End Function

    Private Sub txt_address_1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_address_1.KeyPress
        ' 入力されたキーがスペースであるか調べる
        If e.KeyChar = " " Then
            ' Marking the key handled drops typed spaces; text pasted into the box is not seen by
            ' KeyPress.
            e.Handled = True
        End If
    End Sub

    Private Sub txt_Address_2_A_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Address_2_A.KeyPress
        ' 入力されたキーがスペースであるか調べる
        If e.KeyChar = " " Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_Address_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Address_2_A.KeyPress
        ' 入力されたキーがスペースであるか調べる
        If e.KeyChar = " " Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_Domain_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Address_2_B.KeyPress
        ' 入力されたキーがスペースであるか調べる
        If e.KeyChar = " " Then
            ' Same space filtering for the domain box.
            e.Handled = True
        End If
    End Sub

    Private Sub btn_Send_MouseEnter(sender As Object, e As EventArgs) Handles btn_Send.MouseEnter
        ' Highlights the button while the pointer is over it; MouseLeave restores the colour.
        Me.btn_Send.BackColor = Color.Yellow
    End Sub

    Private Sub btn_Send_MouseLeave(sender As Object, e As EventArgs) Handles btn_Send.MouseLeave
        Me.btn_Send.BackColor = Color.WhiteSmoke
    End Sub


    Private Sub txt_Memo_TextChanged(sender As Object, e As EventArgs) Handles txt_Memo.TextChanged
        ' Any memo text enables Send, and clearing the memo disables it again.
        If Me.txt_Memo.Text.Length > 0 Then
            Me.btn_Send.Enabled = True
        Else
            Me.btn_Send.Enabled = False
        End If
    End Sub
End Class
