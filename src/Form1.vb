Public Class Form1

    ''' <summary>
    ''' Opens a new Preferences dialog each time, so its Load shows the current settings.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Using frm As New Form_Pref
            frm.ShowDialog()
        End Using
    End Sub

End Class
