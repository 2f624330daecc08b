Imports System.Reflection

Public Class PrefTests
    ''' <summary>Opens Preferences as the program does, from Form1's menu item, and runs act in it; act closes it.</summary>
    Private Shared Sub WithPref(ByVal act As Action(Of Form_Pref))
        ' The menu click is Drive's start and blocks in ShowDialog, while the single step runs on
        ' a timer inside that modal loop. If act never closes the dialog, ShowDialog does not
        ' return.
        Drive(Sub() Main.MenuItem1.PerformClick(), Sub() act(Open(Of Form_Pref)()))
    End Sub

    Private Shared ReadOnly Property Main As Form1
        Get
            ' Uses the My.Forms default instance, which is the same Form1 whose menu item the
            ' tests click and whose text boxes Preferences edits.
            Return StopWatch.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>
    ''' The arguments map in order to the seven globals, so at least seven are required. Boxes
    ''' returns the check boxes in the same order, which lets the two arrays be compared directly.
    ''' </summary>
    Private Shared Sub Flags(ByVal ParamArray v() As Boolean)
        blUseSound = v(0) : blTapSlide = v(1) : blLapSound = v(2) : blLapNotify = v(3)
        blVibrate = v(4) : blSwVibrate = v(5) : blDisableSuspend = v(6)
    End Sub

    Private Shared Function Boxes(ByVal p As Form_Pref) As Boolean()
        Return {p.CheckBox1.Checked, p.CheckBox2.Checked, p.CheckBox3.Checked, p.CheckBox4.Checked,
                p.CheckBox5.Checked, p.CheckBox6.Checked, p.chkDisableSuspend.Checked}
    End Function

    ''' <summary>
    ''' Form1's four boxes are joined with "|" so the whole saved state compares as one array.
    ''' </summary>
    Private Shared Function Saved() As Object()
        Return {blUseSound, blTapSlide, blLapSound, blLapNotify, blVibrate, blSwVibrate, blDisableSuspend,
                strWavFile, strWavFile2, intLapNotifyTime, intSlideSens,
                String.Join("|", Main.TextBox1.Text, Main.TextBox2.Text, Main.TextBox3.Text, Main.TextBox4.Text)}
    End Function

    <Fact>
    Sub OpeningShowsTheSettingsAndForm1Names()
        Flags(False, True, False, True, True, False, True)
        strWavFile = "/w/a.wav" : strWavFile2 = "/w/b.wav" : intLapNotifyTime = 25 : intSlideSens = 40
        ' Set to a non-default value to show the OK item takes its caption from strL_OK, then
        ' restored at the end so other tests see "OK".
        strL_OK = "Okay"
        Main.TextBox1.Text = "Ann" : Main.TextBox2.Text = "Bo" : Main.TextBox3.Text = "Cy" : Main.TextBox4.Text = "Di"
        WithPref(Sub(p)
                     Assert.Equal({False, True, False, True, True, False, True}, Boxes(p))
                     ' TextBox1 and TextBox7 show the two wave paths, TextBox8 the lap notify
                     ' time, TextBox6 the slide sensitivity, and TextBox2 to TextBox5 show Form1's
                     ' TextBox1 to TextBox4.
                     Assert.Equal({"/w/a.wav", "/w/b.wav", "25", "40", "Ann", "Bo", "Cy", "Di"},
                                  {p.TextBox1.Text, p.TextBox7.Text, p.TextBox8.Text, p.TextBox6.Text,
                                   p.TextBox2.Text, p.TextBox3.Text, p.TextBox4.Text, p.TextBox5.Text})
                     Assert.Equal("Okay", p.MenuItem1.Text)
                     Assert.Equal("Version:" & GetType(Form_Pref).Assembly.GetName().Version.ToString(), p.lblVersion.Text)
                     ' MenuItem2 closes Preferences without saving.
                     p.MenuItem2.PerformClick()
                 End Sub)
        strL_OK = "OK"
    End Sub

    <Fact>
    Sub OkSavesEveryValueWhileCancelOrCloseDiscards()
        ' Toggling each box turns these flags into False, True, False, False, True, True, False.
        ' Appending digits turns "3" into "38" and "4" into "46". The empty Form1 names become "2"
        ' through "5", which gives the values expected at 126.
        Flags(True, False, True, True, False, False, True)
        Dim edit = Sub(p As Form_Pref)
                       p.CheckBox1.Checked = Not p.CheckBox1.Checked : p.CheckBox2.Checked = Not p.CheckBox2.Checked
                       p.CheckBox3.Checked = Not p.CheckBox3.Checked : p.CheckBox4.Checked = Not p.CheckBox4.Checked
                       p.CheckBox5.Checked = Not p.CheckBox5.Checked : p.CheckBox6.Checked = Not p.CheckBox6.Checked
                       p.chkDisableSuspend.Checked = Not p.chkDisableSuspend.Checked
                       p.TextBox1.Text &= "1" : p.TextBox7.Text &= "7" : p.TextBox8.Text &= "8" : p.TextBox6.Text &= "6"
                       p.TextBox2.Text &= "2" : p.TextBox3.Text &= "3" : p.TextBox4.Text &= "4" : p.TextBox5.Text &= "5"
                   End Sub
        strWavFile = "a" : strWavFile2 = "b" : intLapNotifyTime = 3 : intSlideSens = 4
        Main.TextBox1.Text = "" : Main.TextBox2.Text = "" : Main.TextBox3.Text = "" : Main.TextBox4.Text = ""
        WithPref(Sub(p)
                     edit(p)
                     p.MenuItem1.PerformClick()
                 End Sub)
        Dim ok = Saved()
        Assert.Equal(New Object() {False, True, False, False, True, True, False, "a1", "b7", 38, 46, "2|3|4|5"}, ok)
        WithPref(Sub(p)
                     edit(p)
                     p.MenuItem2.PerformClick()
                 End Sub)
        ' Cancelling after the same edits must leave every saved value as OK left it.
        Assert.Equal(ok, Saved())
        WithPref(Sub(p)
                     edit(p)
                     ' Closing the window directly is also treated as a discard.
                     p.Close()
                 End Sub)
        Assert.Equal(ok, Saved())
        WithPref(Sub(p)
                     ' The non-numeric "abc" and the empty string do not replace 38 and 46, yet
                     ' the name "Eve" is still saved, so the bad numbers do not stop the rest from
                     ' saving.
                     p.TextBox8.Text = "abc" : p.TextBox6.Text = "" : p.TextBox5.Text = "Eve"
                     p.MenuItem1.PerformClick()
                 End Sub)
        Assert.Equal(New Object() {38, 46, "Eve"}, {intLapNotifyTime, intSlideSens, Main.TextBox4.Text})
    End Sub

    <Fact>
    Sub OptionsSwitchTheirFieldsOnOpeningAndOnClick()
        Flags(True, True, True, True, False, False, False)
        WithPref(Sub(p)
                     Dim state = Function() {p.TextBox1.Enabled, p.Button1.Enabled, p.TextBox6.Enabled, p.TextBox7.Enabled,
                                             p.Button2.Enabled, p.TextBox8.Enabled, p.CheckBox3.Enabled}
                     ' With these flags, TextBox6 is the only disabled field at opening.
                     Assert.Equal({True, True, False, True, True, True, True}, state())
                     p.CheckBox1.Checked = False : p.CheckBox2.Checked = False : p.CheckBox3.Checked = False : p.CheckBox4.Checked = False
                     ' Clearing the four options inverts the pattern, leaving TextBox6 as the only
                     ' enabled field.
                     Assert.Equal({False, False, True, False, False, False, False}, state())
                     p.MenuItem2.PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Sub WavButtonsOpenTheFileDialogAtTheBoxPathAndTakeOnlyAnOkChoice()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "sw-wav-test")
        IO.Directory.CreateDirectory(dir)
        Dim chosen = IO.Path.Combine(dir, "b.wav")
        ' The chosen file must exist, because the Open dialog accepts only an existing file.
        IO.File.WriteAllText(chosen, "")
        Flags(True, False, True, True, False, False, False)
        Dim p As Form_Pref = Nothing
        ' The file dialog is found among the open forms by its title.
        Dim dialog = Function() Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Open")
        Dim press = Sub(text As String) dialog().Controls.OfType(Of Button)().Single(Function(b) b.Text = text).PerformClick()
        ' Each step's timer is set before the step before it runs. This lets the third step fire
        ' inside the file dialog that Button1 opens and the fifth inside the one Button2 opens.
        Drive(Sub() Main.MenuItem1.PerformClick(),
              Sub()
                  p = Open(Of Form_Pref)()
                  p.TextBox1.Text = dir & "\a.wav"
                  p.Button1.PerformClick()
              End Sub,
              Sub()
                  ' The box path is split into the dialog's starting folder and its file name.
                  Assert.Equal({dir, "a.wav"}, {p.OpenFileDialog1.InitialDirectory, p.OpenFileDialog1.FileName})
                  ' The chosen path is entered in the combo box that holds the file name.
                  dialog().Controls.OfType(Of ComboBox)().Single(Function(c) c.Text = "a.wav").Text = chosen
                  press("Open")
              End Sub,
              Sub()
                  Assert.Equal(chosen, p.TextBox1.Text)
                  p.TextBox7.Text = ""
                  p.Button2.PerformClick()
              End Sub,
              Sub()
                  ' An empty box gives empty values for both, so nothing from Button1's dialog
                  ' carries over.
                  Assert.Equal({"", ""}, {p.OpenFileDialog1.InitialDirectory, p.OpenFileDialog1.FileName})
                  press("Cancel")
              End Sub,
              Sub()
                  ' A cancelled choice leaves the box unchanged.
                  Assert.Equal("", p.TextBox7.Text)
                  p.MenuItem2.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Sub DraggingOnAPanelScrollsTheForm()
        ' OnMouseDown, OnMouseMove and OnMouseUp are protected members of Control, so they are
        ' invoked through reflection with a left-button event at x 10.
        Dim raise = Sub(c As Control, name As String, y As Integer)
                        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
                            c, {New MouseEventArgs(MouseButtons.Left, 1, 10, y, 0)})
                    End Sub
        WithPref(Sub(p)
                     Assert.Equal(0, p.AutoScrollPosition.Y)
                     raise(p.Panel1, "OnMouseDown", 200)
                     raise(p.Panel1, "OnMouseMove", 180)
                     ' Dragging up by 20 pixels, from 200 to 180, scrolls 20 down.
                     ' AutoScrollPosition reports that offset as negative.
                     Assert.Equal(-20, p.AutoScrollPosition.Y)
                     raise(p.Panel1, "OnMouseUp", 180)
                     ' After mouse up, a move no longer scrolls the form.
                     raise(p.Panel1, "OnMouseMove", 100)
                     Assert.Equal(-20, p.AutoScrollPosition.Y)
                     p.MenuItem2.PerformClick()
                 End Sub)
    End Sub
End Class
