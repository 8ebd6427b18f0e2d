''' <summary>
''' Calls cls_Language.prc_Set_Language on load, then hands the chosen donation tier, trimmed, to
''' the bank-details form's default instance and shows it.
''' </summary>
Public Class frm_CoffeeWare

    Private Sub frm_CoffeeWare_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lng As New cls_Language
        lng.prc_Set_Language()
    End Sub

    ''' <summary>
    ''' 選んだ寄付金額を振込先の画面に表示します。未選択なら選択を促します。
    ''' </summary>
    Private Sub btn_Display_Bank_Click(sender As Object, e As EventArgs) Handles btn_Display_Bank.Click
        ' SelectedIndex is -1 when no tier is chosen, and lbl_Select's text is reused as the
        ' prompt.
        If Me.lbx_Donate_List.SelectedIndex < 0 Then
            MessageBox.Show(Me.lbl_Select.Text)
            Exit Sub
        End If
        frm_BankInfo.txt_Donate_Fee.Text = Me.lbx_Donate_List.SelectedItem.ToString().Trim()
        frm_BankInfo.Show()
    End Sub

End Class
