''' <summary>
''' Drives modal windows: start runs the modal call, and each step runs on a timer of its own, set
''' before the step before it runs, so it also fires inside a window that step opens. A step that
''' fails closes every open form, so the modal call returns and the failure is rethrown.
''' </summary>
Module Ui
    Sub Drive(ByVal start As Action, ByVal ParamArray steps() As Action)
        Dim failure As Exception = Nothing
        Dim done As Integer = 0
        Dim over As Boolean = False
        Dim schedule As Action(Of Integer) = Nothing
        schedule = Sub(i)
                       Dim t As New Timer With {.Interval = 150}
                       AddHandler t.Tick, Sub()
                                              t.Dispose()
                                              If over OrElse failure IsNot Nothing Then Return
                                              If i + 1 < steps.Length Then schedule(i + 1)
                                              Try
                                                  steps(i)()
                                                  done += 1
                                              Catch ex As Exception
                                                  failure = ex
                                                  For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                                                      f.Close()
                                                  Next
                                              End Try
                                          End Sub
                       t.Start()
                   End Sub
        schedule(0)
        start()
        over = True
        If failure IsNot Nothing Then Throw New Exception("step failed", failure)
        Assert.Equal(steps.Length, done)
    End Sub

    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function
End Module
