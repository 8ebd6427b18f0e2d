' Drives the text on the main form that depends on the code type. One procedure fills the remarks
' box with usage notes, and the other checks the input length and reports the result through the
' form's error flag and top message label. Both work on the form reached by the name frm_Main
' inside With blocks, not on members this class inherits. Both branch on CodeType against the four
' code constants, and any other CodeType value changes nothing.
Option Explicit On

Public Class cls_Common
    Inherits frm_Main

    ''' <summary>
    ''' Each code type gets its own fixed note, which replaces whatever the box held before. The QR
    ''' note mentions kanji, colour and decoding by drag-and-drop, and the barcode notes say colour
    ''' is not possible.
    ''' </summary>
    Public Sub prc_Change_Remarks()
        With frm_Main
            Select Case .CodeType
                Case .cnst_QR
                    .txt_Remarks.Text = "ホームページやメールアドレス、住所・氏名などをＱＲコードにできます。" & vbCrLf &
                        "メーカーの場合なら、製造工場、ロット番号、シリアル番号、製品名などをＱＲコードにすることができます。" & vbCrLf &
                        vbCrLf &
                        "ＱＲコードには漢字も使えます。" & vbCrLf &
                        "色を付けることもできます。濃淡の判別ができる色にしてください。" & vbCrLf &
                        vbCrLf &
                        "ＱＲコードが含まれた画像ファイルをドラッグ＆ドロップすれば、テキストを復元することができます。"
                Case .cnst_JAN8
                    .txt_Remarks.Text = "数字のみ入力可能です。" & vbCrLf &
                        "桁数は固定の8桁です。" & vbCrLf &
                        "一般的な商品で使われます。" & vbCrLf &
                        vbCrLf &
                        "色を付けることはできません。"
                Case .cnst_JAN13
                    .txt_Remarks.Text = "数字のみ入力可能です。" & vbCrLf &
                        "桁数は固定の13桁です。" & vbCrLf &
                        "一般的な商品で使われます。" & vbCrLf &
                        vbCrLf &
                        "色を付けることはできません。"
                Case .cnst_CODE39
                    .txt_Remarks.Text = "英字・数字・記号が入力可能です。" & vbCrLf &
                        "桁数は可変です。（本システムでは100文字に制限しています）" & vbCrLf &
                        vbCrLf &
                        "物流・工業用途でよく使われます。" & vbCrLf &
                        vbCrLf &
                        "色を付けることはできません。"
            End Select
        End With
    End Sub

    ''' <summary>
    ''' コードタイプ［QR / JAN8 / JAN13 / CODE39］に応じて入力文字のチェックをします。
    ''' </summary>
    Public Sub prc_Check_Number()
        With frm_Main
            ' The flag is cleared first so that a failure from an earlier check does not linger;
            ' the branches below can only set it to True.
            .Is_Exist_Error = False
            Select Case .CodeType
                ' QR accepts 1 to 1,000 characters. The two length tests cannot both fire, so at
                ' most one message is written, and a valid length leaves the label as it was.
                Case .cnst_QR
                    'https://dechiffrement.com/qrcode_max_capacity
                    If .txt_Input.Text.Length = 0 Then
                        .Is_Exist_Error = True
                        .lbl_Msg_Top.Text = "ＱＲコードならドラッグ・ドロップで文字をデコードできます"
                    End If
                    If .txt_Input.Text.Length > 1000 Then
                        .Is_Exist_Error = True
                        .lbl_Msg_Top.Text = "入力文字が 1,000文字を超えました。"
                    End If
                Case .cnst_JAN8
                    ' Only the length is measured here. With 7 characters the error flag is set,
                    ' while 8 or more characters pass and just show the eight-character hint.
                    If .txt_Input.Text.Length < 8 Then
                        .Is_Exist_Error = True
                        .lbl_Msg_Top.Text = "8桁の数字を入力してください。"
                    End If
                    If .txt_Input.Text.Length >= 8 Then
                        .lbl_Msg_Top.Text = "［JAN8］入力は８文字まで"
                    End If
                Case .cnst_JAN13
                    If .txt_Input.Text.Length < 13 Then
                        .Is_Exist_Error = True
                        .lbl_Msg_Top.Text = "13桁の数字を入力してください。"
                    End If
                    If .txt_Input.Text.Length >= 13 Then
                        .lbl_Msg_Top.Text = "［JAN13］入力は１３文字まで"
                    End If
                Case .cnst_CODE39
                    ' CODE39 fails only on empty input; the 100-character limit appears in the
                    ' message but is not tested.
                    If .txt_Input.Text.Length = 0 Then
                        .Is_Exist_Error = True
                        .lbl_Msg_Top.Text = "コードを入力してください。"
                    Else
                        .lbl_Msg_Top.Text = "［CODE39］入力は100文字まで"
                    End If
            End Select
        End With
    End Sub

End Class
