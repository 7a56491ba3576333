''' <summary>
''' Runs a timed typing test. Start reads a minute limit, resets a stopwatch and lets Timer1 count
''' down, while KeyDown tallies keys and deletions into counters shown live on labels. The test ends
''' through the End Test button or when Timer1 sees the remaining time reach zero. Both paths
''' compute characters per minute, words per minute and line speed from the same counters and the
''' stopwatch's elapsed time. On load a BackgroundWorker sets the shared CON_LICENCE_EXPIRE_BY_DATE
''' string, which LicenceTimer polls on the UI thread to set expired; expired then decides whether
''' the time limit can be edited.
''' </summary>
Public Class Form1
   
    ''' <summary>
    ''' word4 and word5 are each raised by one on every Space KeyDown, and word3 is only zeroed by
    ''' clear_stats; the rates are computed from total_keypressed and delete_pressed alone.
    ''' </summary>
    Dim total_keypressed, delete_pressed, word3, word4, word5 As Integer
    ''' <summary>
    ''' Pause stops this stopwatch and Resume restarts it, so Elapsed leaves out paused spans;
    ''' restart zeroes it.
    ''' </summary>
    Private timer As New Stopwatch()
    ''' <summary>
    ''' Set by restart from timeleft; Timer1_Tick subtracts the stopwatch's elapsed time from it to
    ''' get the remaining time.
    ''' </summary>
    Private duration As TimeSpan = Nothing
    ''' <summary>
    ''' Held in seconds, converted from the minutes typed into txt_time_limit.
    ''' </summary>
    Dim timeleft As Integer
    Dim deletion_locked As Boolean = False
    Dim isPaused As Integer = 0
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The licence check runs off the UI thread and reports only through the shared string;
        ' DoWork sets it to "No" first, so LicenceTimer waits until a real result is stored.
        BackgroundWorker1.RunWorkerAsync()
        Me.Text = Class1.CON_PROG_TITLE_NAME
        Panel1.Visible = False
    End Sub
    Private Sub btn_add_image_Click(sender As System.Object, e As System.EventArgs) Handles btn_add_image.Click
        Dim ofd As New OpenFileDialog()
        ofd.InitialDirectory = Application.StartupPath
        ofd.Filter = "Image Files(*.JPG;*.PNG; *.JPEG;*.GIF;*.BMP)|*.JPG;*.PNG;*.JPEG; *.GIF;*.BMP"
        ofd.FilterIndex = 2
        ofd.RestoreDirectory = True

        If ofd.ShowDialog() = DialogResult.OK Then
            ' The file is re-encoded as JPEG into memory so the Bitmap can be disposed, which
            ' frees the file straight away.
            Dim Bitmap As New Bitmap(ofd.FileName)
            Dim mstream As New System.IO.MemoryStream()
            Bitmap.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' Disposing the bitmap releases the image file.
            Bitmap.Dispose()
            Panel1.Visible = True
            ' These are the same bounds the text-file handler gives RichTextBox1, so the reference
            ' image and the reference text share one area; that handler hides the panel again.
            Panel1.Location = New Point(11, 118)
            Panel1.Size = New Size(1185, 312)
            ' The JPEG read back from the stream is 24-bit, which Mono's PictureBox doesn't paint, so
            ' the picture box gets a 32-bit copy of it.
            Dim jpeg As Image = Image.FromStream(mstream)
            PictureBox1.Image = New Bitmap(jpeg)
            jpeg.Dispose()
            
        End If


    End Sub
    Private Sub btn_add_text_file_Click(sender As System.Object, e As System.EventArgs) Handles btn_add_text_file.Click

        ' Create an instance of the open file dialog box.
        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()

        ' Set filter options and filter index.
        openFileDialog1.InitialDirectory = Application.StartupPath
        ' FilterIndex is 1-based, so 2 preselects "All Files".
        openFileDialog1.Filter = "Text Files (.txt)|*.txt|All Files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        ' Call the ShowDialog method to show the dialog box.
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The whole file goes into RichTextBox1, the reference box; the typed text lives in
            ' rich_txtbox.
            Dim sr As System.IO.StreamReader = IO.File.OpenText(openFileDialog1.FileName)
            Panel1.Visible = False
            RichTextBox1.Text = sr.ReadToEnd()
            sr.Close()
            RichTextBox1.Location = New Point(11, 118)
            RichTextBox1.Size = New Size(1185, 312)

        End If
    End Sub

    Private Sub btn_lock_deletion_Click(sender As System.Object, e As System.EventArgs) Handles btn_lock_deletion.Click
        ' The toggle state is read from the caption, so changing either caption string breaks the
        ' switch.
        If btn_lock_deletion.Text = "Lock Deletion" Then
            deletion_locked = True
            btn_lock_deletion.Text = "Unlock Deletion"
        Else
            deletion_locked = False
            btn_lock_deletion.Text = "Lock Deletion"
        End If
        ' Focus returns to the typing box so that clicking the button doesn't interrupt typing.
        rich_txtbox.Focus()

    End Sub

    Private Sub Form1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub
    ''' <summary>
    ''' Resets the typed text, the live labels and the counters, but not the result labels, the
    ''' stopwatch or timeleft.
    ''' </summary>
    Private Sub clear_stats()
        rich_txtbox.Text = ""
        ans_total_time.Text = "0"
        ans_time_remaining.Text = "0"
        ans_total_keypressd.Text = "0"
        ans_delete_pressed.Text = "0"
        ans_net_pressed.Text = "0"
        total_keypressed = 0
        delete_pressed = 0
        word3 = 0
        word4 = 0
        word5 = 0

    End Sub
    ''' <summary>
    ''' Each KeyDown counts once, including auto-repeats while a key is held. Only the Shift key
    ''' itself is excluded, so Shift+A adds 1 while Ctrl+A adds 2.
    ''' </summary>
    Private Sub rich_txtbox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rich_txtbox.KeyDown
        If deletion_locked Then
            ' While deletion is locked, Delete and Backspace are swallowed and not counted as
            ' deletions.
            If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                e.SuppressKeyPress = True
            Else
                If e.KeyCode <> Keys.ShiftKey Then

                    total_keypressed = total_keypressed + 1
                    ans_total_keypressd.Text = total_keypressed
                End If
            End If


        Else
            ' With deletion unlocked, Delete and Backspace raise delete_pressed and leave
            ' total_keypressed unchanged.
            If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                delete_pressed = delete_pressed + 1
                ans_delete_pressed.Text = delete_pressed
            Else
                If e.KeyCode <> Keys.ShiftKey Then
                    total_keypressed = total_keypressed + 1
                    ans_total_keypressd.Text = total_keypressed
                End If
            End If

        End If
        ' The net count is recomputed on every key; for example, 120 keys with 15 deletions shows
        ' 105.
        ans_net_pressed.Text = total_keypressed - delete_pressed
        If e.KeyCode = Keys.Space Then
            word4 = word4 + 1
        End If
        If e.KeyCode = Keys.Space Then
            word5 = word5 + 1
        End If

    End Sub

    Private Sub btn_pause_Click(sender As System.Object, e As System.EventArgs) Handles btn_pause.Click
        ' The caption drives the state. Stopping the stopwatch also makes Timer1_Tick return
        ' early, so the remaining-time display freezes until Resume.
        If btn_pause.Text = "Pause" Then
            grpbox_text_entry.Enabled = False
            btn_pause.Text = "Resume"
            timer.Stop()
        Else
            grpbox_text_entry.Enabled = True
            btn_pause.Text = "Pause"
            timer.Start()
        End If
        rich_txtbox.Focus()
    End Sub

    Private Sub btn_end_test_Click(sender As System.Object, e As System.EventArgs) Handles btn_end_test.Click

        timer.Stop()
        rich_txtbox.ReadOnly = True
        ' The net keys are divided by the elapsed minutes; 300 net keys in 2 minutes gives 150
        ' here and 150 / 5 = 30 words per minute below. Because this is Double division, zero
        ' elapsed time yields Infinity or NaN rather than an exception.
        lbl_cpm.Text = ((total_keypressed - delete_pressed) / timer.Elapsed.TotalMinutes)
        lbl_wpm.Text = ((total_keypressed - delete_pressed) / (timer.Elapsed.TotalMinutes * 5))
        Dim j As Integer = 0
        ' Every CR or LF character counts, so a CR LF pair counts twice; j + 1 is the line count.
        ' For example, 9 breaks in 2 minutes gives 10 / 2 = 5.
        For Each ch In rich_txtbox.Text

            If (ch = Chr(10) Or ch = Chr(13)) Then
                j = j + 1
            End If
        Next
        lbl_speed_wpm.Text = (j + 1) / timer.Elapsed.TotalMinutes

        Dim msg As String
        Dim title As String
        msg = "Test ended successfully." 'Defining the message
        title = "Performance analyse done!! Press Start to begin New Test." 'Defining the title
        Dim mb As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Information)

        If mb = DialogResult.Yes Then
            clear_stats()
        End If
        ' The typing box stays read-only until Start runs again, and Start also clears the stats.
        btn_start.Enabled = True


    End Sub

    ''' <summary>
    ''' Polls the stopwatch. The early return keeps a paused or finished test from being recomputed,
    ''' and since expiry stops the stopwatch, the results below are produced only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If Not timer.IsRunning Then
            Return
        End If
        Dim remaining As TimeSpan = duration - timer.Elapsed
        ' Only the Hours, Minutes and Seconds components are shown, zero-padded to HH:MM:SS.
        ans_time_remaining.Text = remaining.Hours.ToString().PadLeft(2, "0"c) + ":" + remaining.Minutes.ToString().PadLeft(2, "0"c) + ":" + remaining.Seconds.ToString().PadLeft(2, "0"c)


        ' Ticks are discrete, so remaining usually passes below zero rather than landing on it.
        ' The rates then divide by the actual elapsed time, such as 2:00.05, and not by the exact
        ' limit.
        If remaining.TotalMilliseconds <= 0 Then
            timer.[Stop]()
            grpbox_text_entry.Enabled = False

            lbl_cpm.Text = ((total_keypressed - delete_pressed) / timer.Elapsed.TotalMinutes)
            lbl_wpm.Text = ((total_keypressed - delete_pressed) / (timer.Elapsed.TotalMinutes * 5))
            Dim j As Integer = 0
            For Each ch In rich_txtbox.Text

                If (ch = Chr(10) Or ch = Chr(13)) Then
                    j = j + 1
                End If
            Next
            lbl_speed_wpm.Text = (j + 1) / timer.Elapsed.TotalMinutes
            Dim msg As String
            Dim title As String
            msg = "Time Completed." 'Defining the message
            title = "Performance analyse done!! Press Start to begin New Test." 'Defining the title
            ' When expired is False, which covers every state except the one LicenceTimer marks
            ' "Registered", the trial notice and the modal licence form appear before the results
            ' box.
            If Not expired Then


                MsgBox("Your Free 5 minute Trial period just started, or You can also activate Your license by clicking on Activate your license.", vbOKOnly, title:=Class1.CON_PROG_TITLE_NAME + ": (Trail Mode).")
                expired = False
                Dim fdg = My.Forms.LicenceForm.ShowDialog()
            End If

            Dim mb As DialogResult = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            If mb = DialogResult.Yes Then
                clear_stats()
            End If
            btn_start.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Must run after timeleft is set. Stop, Reset and Start zero the stopwatch so a new test never
    ''' inherits elapsed time.
    ''' </summary>
    Private Sub restart()
        duration = TimeSpan.FromSeconds(timeleft)
        timer.[Stop]()
        timer.Reset()
        timer.Start()
    End Sub
    Private Sub btn_start_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_start.Click
        ' LicenceTimer sets expired to True only for the "Registered" state.
        ' Every other state forces a fixed 2-minute limit that cannot be edited.
        If expired Then
            txt_time_limit.ReadOnly = False
        Else
            ' In this branch the limit is fixed at 2 minutes and cannot be edited.
            txt_time_limit.Text = 2
            txt_time_limit.ReadOnly = True
        End If


        grpbox_text_entry.Enabled = True
        rich_txtbox.ReadOnly = False
        clear_stats()
        Try
            ' The text is converted implicitly to a number, so "1.5" gives 90 seconds; text that
            ' isn't numeric throws and falls back to 600 seconds.
            timeleft = CInt(txt_time_limit.Text * 60) 'seconds = minutes * 60
        Catch ex As Exception
            timeleft = 10 * 60
        End Try

        Timer1.Start()
        restart()
        ' Shows the full limit as HH:MM:SS, taken from the duration just set by restart.
        ans_total_time.Text = duration.Hours.ToString().PadLeft(2, "0"c) + ":" + duration.Minutes.ToString().PadLeft(2, "0"c) + ":" + duration.Seconds.ToString().PadLeft(2, "0"c)
        btn_start.Enabled = False

        rich_txtbox.Focus()
    End Sub

    ''' <summary>
    ''' The chosen font is applied to both the typing box and the reference box so the two match.
    ''' </summary>
    Private Sub btn_font_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_font.Click
        Dim MyFontDialog As New FontDialog

        If MyFontDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            rich_txtbox.Font = MyFontDialog.Font
            RichTextBox1.Font = MyFontDialog.Font
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ' Both boxes get the same named font at 20 points; the other radio button does the
            ' same with a second font.
            rich_txtbox.Font = New Font("Kruti Dev 010", 20)
            RichTextBox1.Font = New Font("Kruti Dev 010", 20)
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            rich_txtbox.Font = New Font("KrutiDev011Frame", 20)
            RichTextBox1.Font = New Font("KrutiDev011Frame", 20)
        End If
    End Sub

    Private Sub rich_txtbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rich_txtbox.KeyPress

    End Sub

    Private Sub BtnActivateNow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnActivateNow.Click
        ' In the "No" state (check still pending) and the "Registered" state, Process.Start opens
        ' ACTIVATION_TARGET; every other state shows the licence form.
        If CON_LICENCE_EXPIRE_BY_DATE <> "No" Then
            If CON_LICENCE_EXPIRE_BY_DATE <> "Registered" Then
                My.Forms.LicenceForm.ShowDialog()
            Else
                Process.Start("ACTIVATION_TARGET")
            End If
        Else
            Process.Start("ACTIVATION_TARGET")
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and writes only the shared string, never a control; LicenceTimer
    ''' carries the result to the UI.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork


        CON_LICENCE_EXPIRE_BY_DATE = "No"
        Dim applicationpath As String = Application.StartupPath + "\LicenceDate.dat"
        If Not System.IO.File.Exists(applicationpath) Then
            ' Create a new file     
            Dim sw As IO.StreamWriter = IO.File.AppendText(applicationpath)
            sw.Close()
        End If
        Dim licneceruntime As String = ""

        Using sr As New System.IO.StreamReader(applicationpath)
            licneceruntime = sr.ReadLine()
            sr.Close()
        End Using

        If licneceruntime = "" Then
            CON_LICENCE_EXPIRE_BY_DATE = "Yes"
        Else
            ' The checks run in order: registration, then expiry, then clock manipulation. Only an
            ' application that is registered, not expired and not flagged ends as "Registered".
            Dim securitymanager As New SecurityManager()
            'Control whether the application is installed.

            If securitymanager.IsRegisteredApplication() Then

                'Control whether the application is expired.
                If securitymanager.IsApplicationExpired() Then
                    CON_LICENCE_EXPIRE_BY_DATE = "IsApplicationExpired"
                Else
                    If ClockManipulationDetector.DetectClockManipulation Then

                        CON_LICENCE_EXPIRE_BY_DATE = "DetectClockManipulation"
                    Else
                        CON_LICENCE_EXPIRE_BY_DATE = "Registered"
                    End If
                End If
            Else

                CON_LICENCE_EXPIRE_BY_DATE = "Yes"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps ticking while the state is "No". Once any other state arrives, both branches disable
    ''' the timer, so this handling happens only once.
    ''' </summary>
    Private Sub LicenceTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenceTimer.Tick

        If CON_LICENCE_EXPIRE_BY_DATE = "No" Then

        Else
            If CON_LICENCE_EXPIRE_BY_DATE = "Registered" Then
                LicenceTimer.Enabled = False
                BtnActivateNow.Text = "Activate License"
                Me.Text = Class1.CON_PROG_TITLE_NAME + ": (License expired)."
                expired = True

            Else
                expired = False
                LicenceTimer.Enabled = False
                BtnActivateNow.Enabled = True
                BtnActivateNow.Text = "Activate Here!!"
                Me.Text = Class1.CON_PROG_TITLE_NAME + ": (Trail Mode)."
                If CON_LICENCE_EXPIRE_BY_DATE = "IsApplicationExpired" Then
                    MsgBox("Your trial version Time is expired. Please Update your system Time, or Activate License to get Licence. ", vbOKOnly, title:=Class1.CON_PROG_TITLE_NAME)
                Else
                    If CON_LICENCE_EXPIRE_BY_DATE = "DetectClockManipulation" Then
                        MsgBox("Sorry, Application has stopped working because You changed the System Time.", vbOKOnly, title:=Class1.CON_PROG_TITLE_NAME)
                    Else
                        Me.Text = Class1.CON_PROG_TITLE_NAME + ": (Trail Mode)."
                    End If


                End If

            End If

            ' Start is enabled only here, once the check has produced a result.
            btn_start.Enabled = True


        End If

    End Sub

    
End Class
