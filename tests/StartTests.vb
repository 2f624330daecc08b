<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Sub StartShowsForm1WhosePreferencesItemOpensTheDialog()
        Dim main As Form1 = Nothing
        ' Run blocks in the message loop while the steps open Preferences from the menu, cancel
        ' it, and then close Form1.
        Drive(Sub() Call New StopWatch.My.MyApplication().Run(New String() {}),
              Sub()
                  main = Open(Of Form1)()
                  Assert.Same(StopWatch.My.MyProject.Forms.Form1, main)
                  Assert.True(main.TextBox4.Visible)
                  main.MenuItem1.PerformClick()
              End Sub,
              Sub() Open(Of Form_Pref)().MenuItem2.PerformClick(),
              Sub() main.Close())
        ' Once Run returns, no form may remain open.
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
