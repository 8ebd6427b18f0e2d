Imports System.Drawing.Imaging
Imports ZXing
Imports ZXing.QrCode
Imports ZXing.Rendering

''' <summary>
''' Every change of code type or input text rebuilds the image through prc_Make_Code, and an image
''' dropped on the window is decoded and shown in frm_DD.
''' </summary>
Public Class frm_Main

    ''' <summary>
    ''' コードタイプ。cmb_CodeType の並び順と同じ
    ''' </summary>
    Public ReadOnly cnst_QR As Integer = 0
    ''' <summary>
    ''' These values also index Code_Format and Max_Length, so all three must keep the same order.
    ''' </summary>
    Public ReadOnly cnst_JAN8 As Integer = 1
    Public ReadOnly cnst_JAN13 As Integer = 2
    Public ReadOnly cnst_CODE39 As Integer = 3
    ''' <summary>
    ''' This is set only from cmb_CodeType's index, and both KeyPress and prc_Make_Code read it.
    ''' </summary>
    Public CodeType As Integer

    ''' <summary>
    ''' cls_Common.prc_Check_Number が入力エラーの有無を設定します。
    ''' </summary>
    Public Is_Exist_Error As Boolean

    ''' <summary>
    ''' Read from the running assembly and shown in the title bar.
    ''' </summary>
    Public App_Name As String = GetType(frm_Main).Assembly.GetName().Name
    Public App_Version As String = GetType(frm_Main).Assembly.GetName().Version.ToString()

    ' CodeType ごとのコード形式と入力文字数の上限（QR は 1,000文字超えのチェックが効くように既定値のまま）
    Private ReadOnly Code_Format() As BarcodeFormat = {BarcodeFormat.QR_CODE, BarcodeFormat.EAN_8, BarcodeFormat.EAN_13, BarcodeFormat.CODE_39}
    Private ReadOnly Max_Length() As Integer = {32767, 8, 13, 100}

    Private Sub frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = App_Name & "  ver." & App_Version
        ' Changing the index from -1 to 0 raises SelectedIndexChanged, which sets MaxLength and
        ' draws the first code.
        Me.cmb_CodeType.SelectedIndex = cnst_QR
    End Sub

    Private Sub cmb_CodeType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_CodeType.SelectedIndexChanged
        CodeType = Me.cmb_CodeType.SelectedIndex
        ' MaxLength only limits typing; text set from code is not cut. For example, JAN8 blocks a
        ' ninth typed digit.
        Me.txt_Input.MaxLength = Max_Length(CodeType)
        ' 色を付けられるのは ＱＲコードのみ
        Me.btn_Color.Enabled = (CodeType = cnst_QR)
        Dim cmn As New cls_Common
        cmn.prc_Change_Remarks()
        ' The code is rebuilt because text that was valid for the old type may not fit the new
        ' one.
        prc_Make_Code()
    End Sub

    Private Sub txt_Input_TextChanged(sender As Object, e As EventArgs) Handles txt_Input.TextChanged
        prc_Make_Code()
    End Sub

    Private Sub txt_Input_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Input.KeyPress
        ' JAN8・JAN13 は数字のみ入力可能
        If (CodeType = cnst_JAN8 OrElse CodeType = cnst_JAN13) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' 入力文字をチェックし、エラーがなければコードを作成して表示します。
    ''' </summary>
    Private Sub prc_Make_Code()
        ' The old message and image are cleared first, so a failed check never leaves a stale code
        ' on screen.
        Me.lbl_Msg_Top.Text = ""
        Me.pic_Code.Image = Nothing
        Dim cmn As New cls_Common
        cmn.prc_Check_Number()
        ' The error flag is set on this form by cls_Common, so an error returns with no image.
        If Is_Exist_Error Then Exit Sub

        ' 漢字を使えるように UTF-8 で符号化する
        Dim writer As New BarcodeWriter With {
            .Format = Code_Format(CodeType),
            .Options = New QrCodeEncodingOptions With {.CharacterSet = "UTF-8", .Width = 250, .Height = If(CodeType = cnst_QR, 250, 120)},
            .Renderer = New BitmapRenderer With {.Foreground = If(CodeType = cnst_QR, Me.ColorDialog1.Color, Color.Black)}}
        ' Write throws on data the format rejects, such as a JAN13 whose last digit is not its
        ' check digit. The message is shown and the picture stays empty.
        Try
            Me.pic_Code.Image = writer.Write(Me.txt_Input.Text)
        Catch ex As Exception
            Me.lbl_Msg_Top.Text = "コードを作成できません。" & ex.Message
        End Try
    End Sub

    Private Sub btn_Color_Click(sender As Object, e As EventArgs) Handles btn_Color.Click
        ' Cancel keeps the previous colour and leaves the code as it is.
        If Me.ColorDialog1.ShowDialog() = DialogResult.OK Then
            prc_Make_Code()
        End If
    End Sub

    Private Sub btn_Save_Click(sender As Object, e As EventArgs) Handles btn_Save.Click
        ' After an input error there is no image, so there is nothing to save.
        If Me.pic_Code.Image Is Nothing Then Exit Sub
        If Me.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The file is written as PNG whatever extension the user types.
            Me.pic_Code.Image.Save(Me.SaveFileDialog1.FileName, ImageFormat.Png)
        End If
    End Sub

    Private Sub frm_Main_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        ' Only file drops get the Copy effect; anything else keeps None, so DragDrop is not
        ' raised.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' ドロップされた画像ファイルの ＱＲコードをデコードして frm_DD に表示します。
    ''' </summary>
    Private Sub frm_Main_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        ' When several files are dropped, only the first is read.
        Dim file_name As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Dim result As Result = Nothing
        Try
            ' Disposing the bitmap releases the file lock. Decode gives Nothing when no code is
            ' found.
            Using bmp As New Bitmap(file_name)
                result = New BarcodeReader().Decode(bmp)
            End Using
        Catch ex As ArgumentException
            ' 画像ファイルではない
        End Try
        ' A file that is not an image and an image with no code both end here with the same
        ' message.
        If result Is Nothing Then
            Me.lbl_Msg_Top.Text = "ＱＲコードを読み取れませんでした。"
            Exit Sub
        End If

        frm_DD.txt_DD_FileName.Text = file_name
        frm_DD.txt_QR_String.Text = result.Text
        ' Passing Me makes frm_DD owned by this window. Its position is set after Show.
        frm_DD.Show(Me)
        ' 100% で配置した位置を拡大縮小率に合わせる
        Dim sys As New cls_System
        Dim scale As Integer = sys.Fnc_DPI_Scale()
        ' At a scale of 125: 30*125\100 = 37 and 200*125\100 = 250, because integer division
        ' truncates.
        frm_DD.Location = New Point(Me.Left + 30 * scale \ 100, Me.Top + 200 * scale \ 100)
    End Sub

    Private Sub mnu_Contact_Click(sender As Object, e As EventArgs) Handles mnu_Contact.Click
        LinkForm_SendMail.Show()
    End Sub

    Private Sub mnu_CoffeeWare_Click(sender As Object, e As EventArgs) Handles mnu_CoffeeWare.Click
        frm_CoffeeWare.Show()
    End Sub

    Private Sub mnu_HomePage_Click(sender As Object, e As EventArgs) Handles mnu_HomePage.Click
        ' A new browser window is made on each click, unlike the contact and donation menus, which
        ' reuse default instances.
        Dim browser As New frm_WebBrowser
        browser.lbl_URI.Text = "https://www.sample.example/"
        browser.WebBrowser1.Navigate(browser.lbl_URI.Text)
        browser.Show()
    End Sub

End Class
