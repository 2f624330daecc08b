''' <summary>
''' Preferences dialog that copies the program's shared settings and Form1's four text boxes into
''' its controls on load, and copies them back only when the dialog closes with an OK result.
''' MenuItem1 sets that result to OK and MenuItem2 sets it to Cancel. Either way Form_Pref_Closing
''' runs, and on Cancel it writes nothing. The CheckedChanged handlers keep dependent inputs enabled
''' or disabled to match their checkboxes. Panels 1 to 4 share one press flag and start position, so
''' a vertical drag on any of them scrolls the form.
''' </summary>
Public Class Form_Pref

#Region " 定数・変数"
    ''' <summary>
    ''' Y position of the pointer, relative to the pressed panel, at the last MouseDown; each
    ''' MouseMove measures the drag from it.
    ''' </summary>
    Dim intOrgY As Integer
    ''' <summary>
    ''' True from a MouseDown on any of the four panels until a MouseUp on any of them; MouseMove
    ''' scrolls only while it is set.
    ''' </summary>
    Dim blPressed As Boolean

#End Region

#Region " フォームのロード"

    ''' <summary>
    ''' Fills captions from the strL_ strings and then loads current values, so the form shows the
    ''' settings as they stood when it opened.
    ''' </summary>
    Private Sub Form_Pref_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MenuItem1.Text = strL_OK
        MenuItem2.Text = strL_Can
        CheckBox1.Text = strL_UseButtonSound
        CheckBox2.Text = strL_OneTapToSlide
        CheckBox3.Text = strL_UseAlertSound
        CheckBox4.Text = strL_UseNotifyAlert
        CheckBox5.Text = strL_withVibration
        CheckBox6.Text = strL_withVibration
        chkDisableSuspend.Text = strL_DisableSuspend

        Label9.Text = strL_PreAlertTime
        Label8.Text = strL_WavFile
        Label1.Text = strL_WavFile
        Label7.Text = strL_SlideSensitive
        Label2.Text = strL_PilotsName
        Label3.Text = strL_Button1
        Label4.Text = strL_Button2
        Label5.Text = strL_Button3
        Label6.Text = strL_Button4

        ' Setting Checked fires the CheckedChanged handlers below, which enable the related
        ' boxes. A value left False fires nothing, so those boxes keep the disabled state set in
        ' the designer.
        CheckBox1.Checked = blUseSound
        CheckBox2.Checked = blTapSlide
        CheckBox3.Checked = blLapSound
        CheckBox4.Checked = blLapNotify
        CheckBox5.Checked = blVibrate
        CheckBox6.Checked = blSwVibrate
        chkDisableSuspend.Checked = blDisableSuspend

        TextBox1.Text = strWavFile
        TextBox7.Text = strWavFile2
        ' The number is converted implicitly to text for display; Form_Pref_Closing converts it
        ' back only if the edited text is numeric.
        TextBox8.Text = intLapNotifyTime

        TextBox2.Text = Form1.TextBox1.Text
        TextBox3.Text = Form1.TextBox2.Text
        TextBox4.Text = Form1.TextBox3.Text
        TextBox5.Text = Form1.TextBox4.Text
        TextBox6.Text = intSlideSens

        ' Sizes the form to end 5 pixels below Panel5, so the form's height depends on Panel5's
        ' designer position.
        Me.Height = (Panel5.Top + Panel5.Height) + 5
        lblVersion.Text = "Version:" & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString
        CheckBox1.Focus()
    End Sub
#End Region

    ''' <summary>
    ''' Commits only on OK. Any other close leaves every shared setting and Form1's text boxes
    ''' unchanged.
    ''' </summary>
    Private Sub Form_Pref_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            blUseSound = CheckBox1.Checked
            blTapSlide = CheckBox2.Checked
            blLapSound = CheckBox3.Checked
            blLapNotify = CheckBox4.Checked
            blVibrate = CheckBox5.Checked
            blSwVibrate = CheckBox6.Checked
            blDisableSuspend = chkDisableSuspend.Checked

            strWavFile = TextBox1.Text
            strWavFile2 = TextBox7.Text
            ' Text that is not numeric, such as "abc", is ignored and the previous value stays in
            ' place.
            If IsNumeric(TextBox8.Text) Then intLapNotifyTime = TextBox8.Text

            Form1.TextBox1.Text = TextBox2.Text
            Form1.TextBox2.Text = TextBox3.Text
            Form1.TextBox3.Text = TextBox4.Text
            Form1.TextBox4.Text = TextBox5.Text
            ' Same guard as the alert time: a non-numeric sensitivity keeps the old value.
            If IsNumeric(TextBox6.Text) Then intSlideSens = TextBox6.Text

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextBox1.Enabled = CheckBox1.Checked
        Button1.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Sensitivity is editable only when one-tap sliding is off.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        TextBox6.Enabled = Not (CheckBox2.Checked)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        TextBox7.Enabled = CheckBox3.Checked
        Button2.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Disabling CheckBox3 does not clear it, so TextBox7 and Button2 still follow CheckBox3's own
    ''' checked state.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        TextBox8.Enabled = CheckBox4.Checked
        CheckBox3.Enabled = CheckBox4.Checked
    End Sub

#Region " ボタン選択"
    ''' <summary>
    ''' Splits the current path at its last backslash to seed the dialog. For example,
    ''' "\Windows\alarm.wav" gives folder "\Windows" and file "alarm.wav". With no backslash, the
    ''' folder is empty and the whole text is the file name. If the dialog is cancelled, the text
    ''' box keeps its value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sFolder As String
        Dim sFileName As String

        Dim sFilePath As String = TextBox1.Text
        If sFilePath.LastIndexOf("\") >= 0 Then
            sFolder = sFilePath.Substring(0, sFilePath.LastIndexOf("\"))
            sFileName = sFilePath.Substring(sFilePath.LastIndexOf("\") + 1)
        Else
            sFolder = ""
            sFileName = sFilePath
        End If

        OpenFileDialog1.InitialDirectory = sFolder
        OpenFileDialog1.FileName = sFileName
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Same path split and picker as Button1_Click, but for the second sound file in TextBox7.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sFolder As String
        Dim sFileName As String

        Dim sFilePath As String = TextBox7.Text
        If sFilePath.LastIndexOf("\") >= 0 Then
            sFolder = sFilePath.Substring(0, sFilePath.LastIndexOf("\"))
            sFileName = sFilePath.Substring(sFilePath.LastIndexOf("\") + 1)
        Else
            sFolder = ""
            sFileName = sFilePath
        End If

        OpenFileDialog1.InitialDirectory = sFolder
        OpenFileDialog1.FileName = sFileName
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox7.Text = OpenFileDialog1.FileName
        End If

    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown as a dialog closes it, which raises Form_Pref_Closing
    ''' and commits the edits.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#Region " パネルのドラッグスクロール"
    ''' <summary>
    ''' Every panel's MouseDown records the start point in the same shared fields, so a drag begun
    ''' on any panel is tracked alike.
    ''' </summary>
    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        blPressed = True
        intOrgY = e.Y
    End Sub
    Private Sub Panel2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseDown
        blPressed = True
        intOrgY = e.Y
    End Sub
    Private Sub Panel3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseDown
        blPressed = True
        intOrgY = e.Y
    End Sub
    Private Sub Panel4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseDown
        blPressed = True
        intOrgY = e.Y
    End Sub

    ''' <summary>
    ''' AutoScrollPosition reads back negative offsets but is set with positive ones, hence the 0 -
    ''' negation. For example, with the form scrolled 100 down (Y reads -100), a press at 50 and a
    ''' move to 30 gives 100 - (30 - 50) = 120, so dragging upward scrolls further down. intOrgY is
    ''' not updated here, so each move is measured from the original press point. Refresh repaints
    ''' at once instead of waiting for the next paint.
    ''' </summary>
    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        If blPressed Then
            Me.AutoScrollPosition = New Point(0 - Me.AutoScrollPosition.X, 0 - Me.AutoScrollPosition.Y - (e.Y - intOrgY))
            Me.Refresh()
        End If
    End Sub
    Private Sub Panel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseMove
        If blPressed Then
            Me.AutoScrollPosition = New Point(0 - Me.AutoScrollPosition.X, 0 - Me.AutoScrollPosition.Y - (e.Y - intOrgY))
            Me.Refresh()
        End If
    End Sub
    Private Sub Panel3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseMove
        If blPressed Then
            Me.AutoScrollPosition = New Point(0 - Me.AutoScrollPosition.X, 0 - Me.AutoScrollPosition.Y - (e.Y - intOrgY))
            Me.Refresh()
        End If
    End Sub
    Private Sub Panel4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseMove
        If blPressed Then
            Me.AutoScrollPosition = New Point(0 - Me.AutoScrollPosition.X, 0 - Me.AutoScrollPosition.Y - (e.Y - intOrgY))
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Clearing the flag ends the drag, so later moves without a press do not scroll.
    ''' </summary>
    Private Sub Panel1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp
        blPressed = False
    End Sub
    Private Sub Panel2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseUp
        blPressed = False
    End Sub
    Private Sub Panel3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseUp
        blPressed = False
    End Sub
    Private Sub Panel4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseUp
        blPressed = False
    End Sub

#End Region

End Class
