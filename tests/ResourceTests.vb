''' <summary>
''' Checks that the eight button bitmaps, Dn and Up for both button sets in L and P variants, load
''' from the project resources with a nonzero width.
''' </summary>
Public Class ResourceTests
    <Fact>
    Sub TheEightButtonBitmapsLoad()
        Dim r = Sub(b As Drawing.Bitmap) Assert.True(b.Width > 0)
        r(StopWatch.My.Resources.Button_L_Dn) : r(StopWatch.My.Resources.Button_L_Up)
        r(StopWatch.My.Resources.Button_P_Dn) : r(StopWatch.My.Resources.Button_P_Up)
        r(StopWatch.My.Resources.Button2_L_Dn) : r(StopWatch.My.Resources.Button2_L_Up)
        r(StopWatch.My.Resources.Button2_P_Dn) : r(StopWatch.My.Resources.Button2_P_Up)
    End Sub
End Class
