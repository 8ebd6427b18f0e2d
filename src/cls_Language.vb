' Localizes the donation dialog according to the current culture. prc_Set_Language picks Japanese
' for ja-JP and English otherwise, records the choice in Disp_Language, and fills the captions,
' description and donation list of frm_CoffeeWare. The Japanese path also fills frm_BankInfo with
' transfer details, while the English path leaves that form untouched. The public message pairs
' hold the same text in both languages, and their _JA/_EN suffixes match the two Disp_Language
' values.
Option Explicit On

Imports System.Globalization

Public Class cls_Language
    Inherits frm_CoffeeWare

    ''' <summary>
    ''' Holds "JA" or "EN" once prc_Set_Language has run; before that it is Nothing.
    ''' </summary>
    Public Disp_Language As String
    Public Msg_Click_JA As String = "［履歴 取得］ボタンをクリックしてください"
    Public Msg_Click_EN As String = "Click [Get History] button"
    Public Msg_NotFound_JA As String = "履歴情報が見つかりませんでした。"
    Public Msg_NotFound_EN As String = "History info not found."
    Public Msg_NoHistry_JA As String = "現時点では履歴がありません。"
    Public Msg_NoHistry_EN As String = "No Histroy info at this time."
    ''' <summary>
    ''' The found messages carry no number and begin with a space, so they read after a count: 3
    ''' followed by Msg_Found_EN gives "3 records found."
    ''' </summary>
    Public Msg_Found_JA As String = " 件、見つかりました。"
    Public Msg_Found_EN As String = " records found."
    Public Msg_RightClick_JA As String = "右クリックでコンテキストメニュー表示"
    Public Msg_RightClick_EN As String = "Display Context Menu by Right-Click"

    ''' <summary>
    ''' The culture name is lowercased before matching, so "ja-JP" becomes "ja-jp" and selects
    ''' Japanese. A neutral "ja" or any other culture, such as "en-US", falls through to English.
    ''' </summary>
    Public Sub prc_Set_Language()
        Dim dsp_lng = CultureInfo.CurrentCulture.Name.ToLower()
        Select Case dsp_lng
            Case "ja-jp"
                Disp_Language = "JA"
                prc_Display_Japanese()
            Case Else
                Disp_Language = "EN"
                prc_Display_English()
        End Select
    End Sub

    ''' <summary>
    ''' Writes through the forms reached by name, first frm_CoffeeWare and then frm_BankInfo, so
    ''' their captions are set on those instances.
    ''' </summary>
    Private Sub prc_Display_Japanese()
        With frm_CoffeeWare
            .Text = "CoffeeWare のご案内"
            .lbl_Select.Text = "寄付金額をお選びください"
            .lbl_Description.Text = "　　本ソフトウェアは、南風工房が開発・公開しているフリーウェアです。" & vbCrLf &
            "　　どなたでも無料でお使いいただけます。" & vbCrLf &
            vbCrLf &
            "　　とはいえ、ソフトウェア開発にはそれなりに工数がかかります。" & vbCrLf &
            "　　そこで、本ソフトを 「コーヒー ウェア」と名づけて、" & vbCrLf &
            "　　皆さまからのご寄付をお願いすることにしました。" & vbCrLf &
            vbCrLf &
            "　　このソフトを気に入っていただき、開発者の労をねぎらおうとのお気持ちがあれば、" & vbCrLf &
            "　　コーヒー１杯分（あるいはもう少し）のご寄付をお願いいたします。" & vbCrLf &
            vbCrLf &
            "　　皆さまのご支援・ご協力に感謝いたします。　　　　　　　　南風工房：山田太郎"
            ' Clearing first keeps the list at four entries when the language is set again. The
            ' amounts rise from 500 to 2,000 yen in steps of 500.
            .lbx_Donate_List.Items.Clear()
            .lbx_Donate_List.Items.Add("    500円  -  コーヒー１杯")
            .lbx_Donate_List.Items.Add("  1,000円  -  コーヒー２杯")
            .lbx_Donate_List.Items.Add("  1,500円  -  コーヒーとケーキ")
            .lbx_Donate_List.Items.Add("  2,000円  -  たくさんの寄付")

            .btn_Display_Bank.Text = "　　　振込先 表示   "
        End With

        ' Only this path labels the bank form, covering the same-bank and other-bank transfer
        ' blocks and the thank-you mail fields.
        With frm_BankInfo
            .Text = "振込先"
            .lbl_Thanks_Heading.Text = "　　「コーヒーウェア」の趣旨にご賛同いただき、誠にありがとうございます。　コーヒー代（寄付金）の振り込み先は、下記のとおりです。"
            .grp_Donate_Fee.Text = "　お選びいただいた寄付金額"
            .lbl_Donate_Fee.Text = "寄付金額"

            .grp_BankInfo.Text = "　ゆうちょ銀行（普通預金）"
            .lbl_Header_Left.Text = "ゆうちょ銀行から振込"
            .lbl_Header_L1_A.Text = "記号："
            .lbl_Header_L1_B.Text = "12340"
            .lbl_Header_L2_A.Text = "番号："
            .lbl_Header_L2_B.Text = "12345671"
            .lbl_Header_L3_A.Text = "名義："
            .lbl_Header_L3_B.Text = "ヤマダ　タロウ"

            .lbl_Header_Right.Text = "他行から振込"
            .lbl_Header_R1_A.Text = "店名："
            .lbl_Header_R1_B.Text = "〇九八（ゼロキュウハチ）"
            .lbl_Header_R2_A.Text = "店番："
            .lbl_Header_R2_B.Text = "098"
            .lbl_Header_R3_A.Text = "口座："
            .lbl_Header_R3_B.Text = "1234567"
            .lbl_Header_R4_A.Text = "名義："
            .lbl_Header_R4_B.Text = "ヤマダ　タロウ"

            .grp_Mail.Text = "お礼メールの宛先"
            .lbl_Mail.Text = "お礼のメールをお送りいたします。" & vbCrLf &
                "お名前とメールアドレスをお知らせください。"
            .lbl_Name.Text = "お名前"
            .lbl_NameSuffix.Text = "様"
            .lbl_Address.Text = "メールアドレス"

            .lbl_Comment.Text = "作者へのコメント"

            .btn_Submit.Text = "　　送信"
        End With
    End Sub

    ''' <summary>
    ''' Changes frm_CoffeeWare only, so the bank form keeps whatever text it already has.
    ''' </summary>
    Private Sub prc_Display_English()
        With frm_CoffeeWare
            .Text = "about CoffeeWare"
            .lbl_Select.Text = "Choose:"
            .lbl_Description.Text = vbCrLf &
            "　　This software is a 'freeware'," & vbCrLf &
            "    developed by T.Yamada (Nanpu Kobo:Japan)." & vbCrLf &
            vbCrLf &
            "　　You can use it freely at NO CHARGE." & vbCrLf &
            "　　However, software developing requires time and power." & vbCrLf &
            "　　Thus I situate this software as 'CoffeeWare.' " & vbCrLf &
            vbCrLf &
            "　　I will be happy, if you recognize my services" & vbCrLf &
            "　　and will make a donation of a cup of coffee." & vbCrLf &
            vbCrLf &
            "　　Thank you.  (Taro Yamada)"
            ' Builds the same four-entry list as the Japanese path, in USD from $5 to $20, so
            ' position 0 is the single-coffee amount in both languages.
            .lbx_Donate_List.Items.Clear()
            .lbx_Donate_List.Items.Add("  $5.0  USD:  a cup of coffee")
            .lbx_Donate_List.Items.Add(" $10.0  USD:  two cups of coffee")
            .lbx_Donate_List.Items.Add(" $15.0  USD:  + a peace of cake")
            .lbx_Donate_List.Items.Add(" $20.0  USD:  + many")
            .btn_Display_Bank.Text = "    Donate"
        End With
    End Sub

End Class
