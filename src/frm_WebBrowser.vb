' Hosts an embedded browser with a wait label, back and close buttons and a track bar. The label
' shows on load and hides once a document finishes loading. The track bar value is sent to the
' native browser object through reflection. The close button stays pinned near the right edge
' whenever the form resizes.
Imports System.Reflection

Public Class frm_WebBrowser

    Private Sub frm_WebBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' False leaves script error dialogs visible rather than ignoring them.
        WebBrowser1.ScriptErrorsSuppressed = False
        lbl_Please_Wait.Visible = True

        '［閉じる］ボタンの位置
        btn_Close.Location = New System.Drawing.Point(Me.Width - 150, 5)
    End Sub


    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        lbl_Please_Wait.Visible = False
    End Sub

    Private Sub btnCanGoBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browser_GoBack.Click

        If WebBrowser1.CanGoBack Then
            WebBrowser1.GoBack()
        Else
            MessageBox.Show("前のページはありません", "WULF3")
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub TrackBar_Browser_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Browser.ValueChanged
        Dim wb As Object = WebBrowser1.ActiveXInstance
        ' When the native browser object is not available, the track bar change is ignored.
        If wb Is Nothing = False Then
            Dim asm As Assembly = Assembly.GetAssembly(GetType(System.Windows.Forms.Form))
            ' IWebBrowser2 is a non-public nested type of the Windows Forms assembly, so it is
            ' looked up by name. Its ExecWB is then invoked late-bound on the ActiveX object with
            ' command 63 and the track bar value as the input argument.
            Dim IWebBrowser2Type As Type = asm.GetType _
            ("System.Windows.Forms.UnsafeNativeMethods+IWebBrowser2")
            IWebBrowser2Type.GetMethod("ExecWB").Invoke(wb, BindingFlags.InvokeMethod, _
                                   Nothing, New Object() {63, 0, TrackBar_Browser.Value, IntPtr.Zero}, Nothing)
        End If
    End Sub

    Private Sub btn_Browser_GoBack_MouseEnter(sender As Object, e As EventArgs) Handles btn_Browser_GoBack.MouseEnter
        btn_Browser_GoBack.BackColor = Color.Yellow
    End Sub

    Private Sub btn_Browser_GoBack_MouseLeave(sender As Object, e As EventArgs) Handles btn_Browser_GoBack.MouseLeave
        btn_Browser_GoBack.BackColor = Color.Gainsboro
    End Sub

    Private Sub btn_Close_MouseEnter(sender As Object, e As EventArgs) Handles btn_Close.MouseEnter
        btn_Close.BackColor = Color.Yellow
    End Sub

    Private Sub btn_Close_MouseLeave(sender As Object, e As EventArgs) Handles btn_Close.MouseLeave
        btn_Close.BackColor = Color.Gainsboro
    End Sub

    Private Sub frm_WebBrowser_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        '［閉じる］ボタンの位置
        btn_Close.Location = New System.Drawing.Point(Me.Width - 150, 5)
    End Sub

End Class
