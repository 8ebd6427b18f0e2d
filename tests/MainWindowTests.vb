Imports System.Reflection
Imports ZXing

''' <summary>
''' Each test shows frm_Main's default instance and closes it afterwards. Input drives the window
''' through the same events a user triggers.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly Main As frm_Main = Forms.frm_Main

    Public Sub New()
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
    End Sub

    Private Function Input(code_type As Integer, text As String) As String
        ' Setting the same index again raises no event, but setting Text raises TextChanged, so
        ' prc_Make_Code always runs.
        Main.cmb_CodeType.SelectedIndex = code_type
        Main.txt_Input.Text = text
        Return Main.lbl_Msg_Top.Text
    End Function

    <Fact>
    Public Sub CodeType_ChangesHintAndLength()
        ' Each tuple holds a type, a hint expected in txt_Remarks and the expected MaxLength. QR
        ' comes last, so the loop ends back on QR.
        For Each type_hint In {(Main.cnst_JAN8, "桁数は固定の8桁です。", 8),
                               (Main.cnst_JAN13, "桁数は固定の13桁です。", 13),
                               (Main.cnst_CODE39, "本システムでは100文字に制限しています", 100),
                               (Main.cnst_QR, "ＱＲコードには漢字も使えます。", 32767)}
            Main.cmb_CodeType.SelectedIndex = type_hint.Item1
            Assert.Contains(type_hint.Item2, Main.txt_Remarks.Text)
            Assert.Equal(type_hint.Item3, Main.txt_Input.MaxLength)
        Next
    End Sub

    <Fact>
    Public Sub Input_IsCheckedForItsType()
        ' Empty input shows a hint yet still counts as an error.
        Assert.Equal("ＱＲコードならドラッグ・ドロップで文字をデコードできます", Input(Main.cnst_QR, ""))
        Assert.True(Main.Is_Exist_Error)
        ' Text set from code ignores MaxLength, so all 1,001 characters reach the check.
        Assert.Equal("入力文字が 1,000文字を超えました。", Input(Main.cnst_QR, New String("a"c, 1001)))
        Assert.True(Main.Is_Exist_Error)
        Assert.Equal("8桁の数字を入力してください。", Input(Main.cnst_JAN8, "1234567"))
        Assert.True(Main.Is_Exist_Error)
        Assert.Null(Main.pic_Code.Image)
        ' A valid CODE39 input still shows a note, but the error flag is cleared and an image is
        ' made.
        Assert.Equal("［CODE39］入力は100文字まで", Input(Main.cnst_CODE39, "ABC-123"))
        Assert.False(Main.Is_Exist_Error)
        Assert.NotNull(Main.pic_Code.Image)
    End Sub

    <Fact>
    Public Sub QRCode_KeepsKanjiAndColour()
        ' The colour is set before Input so that the QR code is drawn in it. Only red and white
        ' pixels may appear.
        Main.ColorDialog1.Color = Color.Red
        Input(Main.cnst_QR, "漢字のＱＲコード")
        Dim code As Bitmap = Main.pic_Code.Image
        Assert.Equal("漢字のＱＲコード", New BarcodeReader().Decode(code).Text)
        Dim colours = (From x In Enumerable.Range(0, code.Width) From y In Enumerable.Range(0, code.Height) Select code.GetPixel(x, y).ToArgb()).Distinct()
        Assert.Equal({Color.Red.ToArgb(), Color.White.ToArgb()}.OrderBy(Function(c) c), colours.OrderBy(Function(c) c))
    End Sub

    <Fact>
    Public Sub BadCheckDigit_ShowsMessageAndNoCode()
        ' The input has 13 digits but a wrong check digit, so Write throws and the message is
        ' caught.
        Assert.StartsWith("コードを作成できません。", Input(Main.cnst_JAN13, "4901234567890"))
        Assert.Null(Main.pic_Code.Image)
    End Sub

    <Fact>
    Public Sub Save_WritesCodeAsPng()
        ' A folder of its own: Mono's file dialog can hang making thumbnails of other images.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim file_name As String = Path.Combine(folder, "code.png")
        Input(Main.cnst_CODE39, "SAVE-39")
        Main.SaveFileDialog1.FileName = file_name
        ' ShowDialog blocks, but timer ticks still run in its modal loop and press the dialog's
        ' accept button.
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.AcceptButton IsNot Nothing).ToList()
                        dialog.AcceptButton.PerformClick()
                    Next
                End Sub
            timer.Start()
            Main.btn_Save.PerformClick()
        End Using
        Using saved As New Bitmap(file_name)
            Assert.Equal("SAVE-39", New BarcodeReader().Decode(saved).Text)
        End Using
        Directory.Delete(folder, True)
    End Sub

    Private Sub Drop(file_name As String)
        Dim args As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {file_name}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is protected, so it is invoked by reflection. This raises DragDrop without a
        ' real drag, and DragEnter is skipped.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {args})
    End Sub

    <Fact>
    Public Sub DropQRImage_ShowsFileNameAndTextAtScale()
        Dim file_name As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Input(Main.cnst_QR, "ドロップした ＱＲコード")
        Main.pic_Code.Image.Save(file_name)
        Drop(file_name)
        Assert.True(Forms.frm_DD.Visible)
        Assert.Equal(file_name, Forms.frm_DD.txt_DD_FileName.Text)
        Assert.Equal("ドロップした ＱＲコード", Forms.frm_DD.txt_QR_String.Text)
        ' AppliedDPI 120 (125 %) in the registry stand-in.
        Assert.Equal(New Point(Main.Left + 37, Main.Top + 250), Forms.frm_DD.Location)
        File.Delete(file_name)
    End Sub

    <Fact>
    Public Sub DropImageWithoutQR_ShowsMessageOnly()
        Dim file_name As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using blank As New Bitmap(100, 100)
            blank.Save(file_name)
        End Using
        Drop(file_name)
        Assert.Equal("ＱＲコードを読み取れませんでした。", Main.lbl_Msg_Top.Text)
        ' No code is found in a blank image, so frm_DD is never shown.
        Assert.False(Forms.frm_DD.Visible)
        File.Delete(file_name)
    End Sub

End Class
