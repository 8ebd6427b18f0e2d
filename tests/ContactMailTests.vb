Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Sends through the real contact form to the local SMTP server writing into Mail_Folder. Each test
''' sees only the .eml files that appeared during its own Send.
''' </summary>
Public Class ContactMailTests

    Private ReadOnly Mail_Folder As String = Path.Combine(Path.GetTempPath(), "belvorio-mail")

    ''' <summary>
    ''' Fills the contact form as the program shows it and clicks Send; returns the mails that the
    ''' stand-in received.
    ''' </summary>
    Private Function Send(name As String, address As String, again_A As String, again_B As String, memo As String) As String()
        ' This snapshot is taken so that mail left by earlier tests can be excluded.
        Dim before() As String = Directory.GetFiles(Mail_Folder)
        Dim form As LinkForm_SendMail = Forms.LinkForm_SendMail
        form.Show()
        form.txt_UserName.Text = name
        form.txt_address_1.Text = address
        form.txt_Address_2_A.Text = again_A
        form.txt_Address_2_B.Text = again_B
        form.txt_Memo.Text = memo
        ' One message box is expected per click, whether the mail is sent or refused.
        Assert.Equal(1, CloseMessageBoxes(Sub() form.btn_Send.PerformClick()))
        form.Close()
        ' An empty array means nothing reached the server.
        Return Directory.GetFiles(Mail_Folder).Except(before).Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub Send_ReachesMakerWithCopyToUser()
        Dim mail As String = Send("山田花子", "hanako@example.jp", "hanako", "example.jp", "お問い合わせの本文").Single()
        Assert.Contains(vbCrLf & "To: contact@sample.example" & vbCrLf, mail)
        Assert.Contains(vbCrLf & "Cc: hanako@example.jp" & vbCrLf, mail)
        ' Subject in Q encoding, body in base64.
        Dim subject As String = Regex.Match(mail, "Subject: =\?utf-8\?Q\?(.*)\?=").Groups(1).Value
        ' Undoes Q encoding: each =XX becomes that byte, and any other character becomes its own
        ' code.
        Dim subject_bytes() As Byte = Regex.Matches(subject, "=([0-9A-F]{2})|.").Cast(Of Match)().Select(
            Function(m) If(m.Groups(1).Success, Convert.ToByte(m.Groups(1).Value, 16), CByte(AscW(m.Value)))).ToArray()
        ' Expects a fixed prefix, the application name and version, ten digits or hyphens, then
        ' the sender's name and 様.
        Assert.Matches("^【サンプル社への連絡】 BelvoRio \(ver. 1\.0\.0\.0\) [-0-9]{10} ： 山田花子 様$", Encoding.UTF8.GetString(subject_bytes))
        ' The body starts after the first blank line, and CRLFs are removed so the base64 lines
        ' join into one.
        Dim body As String = mail.Substring(mail.IndexOf(vbCrLf & vbCrLf)).Replace(vbCrLf, "")
        Assert.EndsWith("お問い合わせの本文", Encoding.UTF8.GetString(Convert.FromBase64String(body)))
    End Sub

    <Fact>
    Public Sub Send_RefusesEmptyFieldMismatchAndInvalidAddress()
        ' The three cases are an empty name, a confirmation domain that differs, and a domain with
        ' no dot.
        Assert.Empty(Send("", "hanako@example.jp", "hanako", "example.jp", "本文"))
        Assert.Empty(Send("山田花子", "hanako@example.jp", "hanako", "example.com", "本文"))
        Assert.Empty(Send("山田花子", "hanako@example", "hanako", "example", "本文"))
    End Sub

    <Fact>
    Public Sub IsValidEmail_MapsUnicodeDomainAndRefusesBadDomains()
        ' fnc_IsValidEmail is called on a new form that is never shown.
        Dim form As New LinkForm_SendMail
        Assert.False(form.fnc_IsValidEmail("hanako@example..jp"))
        Assert.True(form.fnc_IsValidEmail("hanako@例え.jp"))
        Assert.False(form.fnc_IsValidEmail("hanako@example"))
    End Sub

End Class
