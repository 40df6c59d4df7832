<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module MessageBoxes
    ' Answers OK to the next message box that opens over the form under test, so that a box never
    ' blocks a test. The timer stops once it has answered, so a test can check that a box was shown.
    Friend Function AnswerNextBox(ByVal formUnderTest As Form) As Timer
        Dim boxTimer As New Timer With {.Interval = 200}
        AddHandler boxTimer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f IsNot formUnderTest Then
                        boxTimer.Stop()
                        f.DialogResult = DialogResult.OK
                        Exit For
                    End If
                Next
            End Sub
        boxTimer.Start()
        Return boxTimer
    End Function
End Module
