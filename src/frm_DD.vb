''' <summary>
''' Copies the decoded text box contents to the clipboard and confirms it.
''' </summary>
Public Class frm_DD

    Private Sub btn_DD_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DD_Copy.Click
        Clipboard.SetText(txt_QR_String.Text)
        MsgBox("デコードした文字をクリップボードにコピーしました。")
    End Sub

End Class
