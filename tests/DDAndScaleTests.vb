Imports Microsoft.Win32

Public Class DDAndScaleTests

    <Fact>
    Public Sub Copy_PutsDecodedTextOnClipboard()
        Dim dd As frm_DD = Forms.frm_DD
        dd.txt_QR_String.Text = "コピーする文字"
        dd.Show()
        ' Copying is expected to show exactly one message box.
        Assert.Equal(1, CloseMessageBoxes(Sub() dd.btn_DD_Copy.PerformClick()))
        Assert.Equal("コピーする文字", Clipboard.GetText())
        dd.Close()
    End Sub

    <Fact>
    Public Sub DPIScale_FollowsAppliedDPI()
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Control Panel\Desktop\WindowMetrics")
            Try
                ' Each pair is an AppliedDPI value and its expected percent, for example 144 gives
                ' 150, and a missing value gives 100.
                For Each dpi_scale In {(120, 125), (144, 150), (168, 175)}
                    key.SetValue("AppliedDPI", dpi_scale.Item1)
                    Assert.Equal(dpi_scale.Item2, New cls_System().Fnc_DPI_Scale())
                Next
                key.DeleteValue("AppliedDPI")
                Assert.Equal(100, New cls_System().Fnc_DPI_Scale())
            Finally
                ' The value is left at 120 (125 %), which DropQRImage_ShowsFileNameAndTextAtScale
                ' expects.
                key.SetValue("AppliedDPI", 120)
            End Try
        End Using
    End Sub

End Class
