Option Explicit On

Imports Microsoft.Win32

Public Class cls_System
    Inherits frm_Main

    ''' <summary>
    ''' 100%などディスプレイの拡大縮小率を返す
    ''' </summary>
    ''' <returns></returns>
    Public Function Fnc_DPI_Scale() As Integer
        ' 拡大縮小率
        '   100%	96 DPI
        '   125%	120 DPI
        '   150%	144 DPI
        '   200%	192 DPI
        Dim def_value() As Integer = {96, 120, 144, 192}
        ' Parallel to def_value: index i maps a DPI to a percentage, e.g. 144 DPI gives 150.
        Dim ret_value() As Integer = {100, 125, 150, 200}

        Dim dpi As Integer
        Dim scale As Integer

        'レジストリキーのオープン
        Dim key As Microsoft.Win32.RegistryKey
        ' Opened read-only, since the second argument is False.
        key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop\WindowMetrics", False)

        'キー有無の確認　　https://www.sejuku.net/blog/31151
        If key.GetValue("AppliedDPI") Is Nothing Then
            ' A missing AppliedDPI value is reported as 100%.
            scale = 100
        Else
            ' 取得したキーの値(AppliedDPI)をDPIに設定
            dpi = CType(key.GetValue("AppliedDPI"), Integer)
            ' 表にない値は比例で求める (例: 168 DPI は 175%)
            scale = dpi * 100 \ 96

            ' 判定
            For i As Integer = 0 To def_value.Length - 1
                ' The four listed DPI values take their percentage from the table.
                If dpi = def_value(i) Then
                    scale = ret_value(i)
                    Exit For
                End If
            Next
        End If
        key.Close()

        Return scale
    End Function

    ''' <summary>
    ''' レジストの格納先
    ''' </summary>
    Public regkey As RegistryKey
    Public regSubKey As String = "Software\Microsoft\SoldeVia"

End Class
