Imports System.Globalization
Imports System.Threading

''' <summary>
''' Drives frm_CoffeeWare's default instance under a chosen culture. Dispose restores the culture
''' and closes all open forms, so the next test gets fresh default instances.
''' </summary>
Public Class CoffeeWareTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this captures the culture that was in effect
    ''' before that test.
    ''' </summary>
    Private ReadOnly Culture As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = Culture
        ' The list is copied because closing forms changes OpenForms while it is being iterated.
        For Each open_form As Form In Application.OpenForms.Cast(Of Form).ToList()
            open_form.Close()
        Next
    End Sub

    Private Function ShowDialog(culture_name As String) As frm_CoffeeWare
        ' The culture is set before the form's first Show, so its Load picks it up.
        Thread.CurrentThread.CurrentCulture = New CultureInfo(culture_name)
        Dim dialog As frm_CoffeeWare = Forms.frm_CoffeeWare
        dialog.Show()
        Return dialog
    End Function

    <Theory>
    <InlineData("ja-JP", "寄付金額をお選びください", "  2,000円  -  たくさんの寄付")>
    <InlineData("en-US", "Choose:", " $20.0  USD:  + many")>
    Public Sub Dialog_FollowsCulture(culture_name As String, choose As String, last_tier As String)
        Dim dialog As frm_CoffeeWare = ShowDialog(culture_name)
        Assert.Equal(choose, dialog.lbl_Select.Text)
        Assert.Equal(4, dialog.lbx_Donate_List.Items.Count)
        ' The expected item keeps its leading spaces, because list items are not trimmed; only the
        ' value copied to frm_BankInfo is.
        Assert.Equal(last_tier, dialog.lbx_Donate_List.Items(3))
    End Sub

    <Fact>
    Public Sub DisplayBank_ShowsChosenTier()
        Dim dialog As frm_CoffeeWare = ShowDialog("ja-JP")
        dialog.lbx_Donate_List.SelectedIndex = 1
        dialog.btn_Display_Bank.PerformClick()
        Assert.True(Forms.frm_BankInfo.Visible)
        Assert.Equal("1,000円  -  コーヒー２杯", Forms.frm_BankInfo.txt_Donate_Fee.Text)
    End Sub

    <Fact>
    Public Sub DisplayBank_WithoutTier_AsksForOne()
        Dim dialog As frm_CoffeeWare = ShowDialog("ja-JP")
        ' Exactly one message box, the prompt, is expected, and the bank form stays hidden.
        Assert.Equal(1, CloseMessageBoxes(Sub() dialog.btn_Display_Bank.PerformClick()))
        Assert.False(Forms.frm_BankInfo.Visible)
    End Sub

    <Fact>
    Public Sub Submit_FillsContactForm()
        Dim dialog As frm_CoffeeWare = ShowDialog("ja-JP")
        dialog.lbx_Donate_List.SelectedIndex = 0
        dialog.btn_Display_Bank.PerformClick()
        Dim bank As frm_BankInfo = Forms.frm_BankInfo
        bank.txt_Name.Text = "山田花子"
        bank.txt_Address.Text = "hanako@example.jp"
        bank.txt_Comment.Text = "応援しています"
        bank.btn_Submit.PerformClick()
        Dim mail As LinkForm_SendMail = Forms.LinkForm_SendMail
        Assert.True(mail.Visible)
        Assert.Equal("山田花子", mail.txt_UserName.Text)
        Assert.Equal("hanako@example.jp", mail.txt_address_1.Text)
        ' Tier 0 is trimmed and put after the label and full-width colon, then CRLF, then the
        ' comment.
        Assert.Equal("寄付金額：500円  -  コーヒー１杯" & vbCrLf & "応援しています", mail.txt_Memo.Text)
        ' This passes only because frm_BankInfo shows the contact form before filling it.
        Assert.True(mail.btn_Send.Enabled)
    End Sub

End Class
