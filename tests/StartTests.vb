''' <summary>
''' Runs the application's startup through My.Application. A timer tick inside its message loop
''' checks that the visible main window is frm_Main's default instance, then closes all forms so
''' that Run returns.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsMainDefaultInstance()
        Dim shown_default As Boolean = False
        Using timer As New Timer With {.Interval = 500}
            AddHandler timer.Tick,
                Sub()
                    timer.Stop()
                    shown_default = Forms.frm_Main.Visible AndAlso Application.OpenForms.Cast(Of Form).Contains(Forms.frm_Main)
                    For Each open_form As Form In Application.OpenForms.Cast(Of Form).ToList()
                        open_form.Close()
                    Next
                End Sub
            timer.Start()
            BelvoRio.My.MyProject.Application.Run(New String() {})
        End Using
        Assert.True(shown_default)
    End Sub

End Class
