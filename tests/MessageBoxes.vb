''' <summary>
''' A MsgBox blocks the run, so a test answers it as the user would: a timer ticks in the box's
''' own message loop and gives it the chosen result. The timer stops once it has answered.
''' </summary>
Friend Module MessageBoxes

    Friend Function Answer(ByVal result As DialogResult) As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name = "MessageBoxForm" Then
                        timer.Stop()
                        box.DialogResult = result
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Return timer
    End Function

End Module
