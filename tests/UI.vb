''' <summary>
''' The program's default instances, and the closing of the message boxes it shows.
''' </summary>
Friend Module UI

    Friend ReadOnly Property Forms As BelvoRio.My.MyProject.MyForms
        Get
            Return BelvoRio.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs action, closing each message box that it shows; returns how many were shown.
    ''' </summary>
    Friend Function CloseMessageBoxes(action As Action) As Integer
        Dim count As Integer = 0
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If box.GetType().Name = "MessageBoxForm" Then
                            count += 1
                            box.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return count
    End Function

End Module
