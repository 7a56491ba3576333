Imports Hindi_English_Typing_Tool

' The main window's jobs, each through Form1 as the program starts it, unregistered.
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' The caption of the results box, which both End Test and the timeout show.
    ''' </summary>
    Private Const ResultsTitle As String = "Performance analyse done!! Press Start to begin New Test."
    Private ReadOnly main As Form1

    ''' <summary>
    ''' Each test gets a fresh window, started with no licence files, so it runs in trial mode.
    ''' </summary>
    Public Sub New()
        SetFiles(Nothing, Nothing)
        main = StartMain()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

    <Fact>
    Public Sub StartsInTrialModeWithStartTestEnabled()
        Assert.Equal("Hindi English Typing Tool: (Trail Mode).", main.Text)
        Assert.Equal("Activate Here!!", main.BtnActivateNow.Text)
        Assert.True(main.btn_start.Enabled)
        ' Starting the window records the current time for the check on a clock that was set back.
        Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "LicenceDate.dat")))
    End Sub

    <Fact>
    Public Sub AddTextFileShowsTheTextAndHidesTheImagePanel()
        Dim file = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, "The quick brown fox")
        ' Made visible first, so that the test shows that loading text hides the panel.
        main.Panel1.Visible = True

        Dim seen = Answering(AddressOf main.btn_add_text_file.PerformClick, file)

        ' Only the file dialog appears, so loading text opens no message box.
        Assert.Single(seen)
        Assert.Equal("The quick brown fox", main.RichTextBox1.Text)
        Assert.False(main.Panel1.Visible)
    End Sub

    <Fact>
    Public Sub AddImageShowsThePictureOverTheReferenceBox()
        ' The file gets a fresh name ending in .png, and the picture is a 40 by 30 solid blue
        ' square.
        Dim file = IO.Path.GetTempFileName() & ".png"
        Using picture As New Bitmap(40, 30), paint = Graphics.FromImage(picture)
            paint.Clear(Color.Blue)
            picture.Save(file, Imaging.ImageFormat.Png)
        End Using

        ' The window is wider than Xvfb's screen: its left edge is put on the screen.
        main.Location = Point.Empty
        Answering(AddressOf main.btn_add_image.PerformClick, file)
        ' One second of message pumping lets the window paint before the screen is read.
        Wait(1)

        Assert.True(main.Panel1.Visible)
        Assert.Equal(New Rectangle(11, 118, 1185, 312), main.Panel1.Bounds)
        Assert.Equal(New Size(40, 30), main.PictureBox1.Image.Size)
        ' What the screen shows in the middle of the picture.
        Using shown As New Bitmap(1, 1), look = Graphics.FromImage(shown)
            ' Point 20,15 is the picture's centre, so a blue pixel there shows that the image is
            ' drawn and not only loaded.
            look.CopyFromScreen(main.PictureBox1.PointToScreen(New Point(20, 15)), Point.Empty, shown.Size)
            Dim pixel = shown.GetPixel(0, 0)
            Assert.True(pixel.B > 200 AndAlso pixel.R < 50, pixel.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub FontStyleAndFontSetTheFontOfBothBoxes()
        ' The font dialog's OK gives back its current font, and both boxes must then take that
        ' font.
        Dim seen = Answering(AddressOf main.btn_font.PerformClick)
        Assert.Equal(seen(0), main.rich_txtbox.Font.ToString())
        Assert.Equal(seen(0), main.RichTextBox1.Font.ToString())

        ' Each style button sets size 20 in the typing box and copies that font to the reference
        ' box.
        For Each style In {main.RadioButton2, main.RadioButton1}
            style.PerformClick()
            Assert.Equal(20, main.rich_txtbox.Font.Size)
            Assert.Equal(main.rich_txtbox.Font, main.RichTextBox1.Font)
        Next
    End Sub

    <Fact>
    Public Sub StartTestInTrialModeFixesTwoMinutesAndClearsTheCounters()
        ' A seven-minute limit is typed in, but trial mode replaces it with two minutes.
        main.txt_time_limit.Text = "7"
        main.btn_start.PerformClick()
        ' Typing and ending a first test leaves counters above zero, so the second Start must
        ' clear them.
        Press(main, Keys.A)
        Press(main, Keys.Back)
        Answering(AddressOf main.btn_end_test.PerformClick)

        main.btn_start.PerformClick()

        Assert.Equal("2", main.txt_time_limit.Text)
        Assert.True(main.txt_time_limit.ReadOnly)
        Assert.Equal({"0", "0", "0", ""}, {main.ans_total_keypressd.Text, main.ans_delete_pressed.Text, main.ans_net_pressed.Text, main.rich_txtbox.Text})
        ' The total time shows the two-minute limit in hours, minutes and seconds.
        Assert.Equal("00:02:00", main.ans_total_time.Text)
        Assert.False(main.btn_start.Enabled)
        Assert.True(main.grpbox_text_entry.Enabled)
        Assert.False(main.rich_txtbox.ReadOnly)
    End Sub

    <Fact>
    Public Sub TypingCountsKeysDeletionsAndNetKeys()
        main.btn_start.PerformClick()
        ' Shift counts no key; A, B and Space count three keys; Backspace and Delete count two
        ' deletions; the net is keys less deletions, 3 - 2 = 1.
        For Each key In {Keys.ShiftKey, Keys.A, Keys.B, Keys.Space, Keys.Back, Keys.Delete}
            Press(main, key)
        Next

        Assert.Equal("AB", main.rich_txtbox.Text)
        Assert.Equal({"3", "2", "1"}, {main.ans_total_keypressd.Text, main.ans_delete_pressed.Text, main.ans_net_pressed.Text})
    End Sub

    <Fact>
    Public Sub LockDeletionSwallowsDeleteAndBackspaceUntilUnlocked()
        main.btn_start.PerformClick()
        Press(main, Keys.A)
        Press(main, Keys.B)

        main.btn_lock_deletion.PerformClick()
        ' Between the two letters, where both Backspace and Delete would take one away.
        main.rich_txtbox.SelectionStart = 1
        Assert.Equal("Unlock Deletion", main.btn_lock_deletion.Text)
        ' Press returns True when the text stayed the same, so Backspace and Delete are swallowed
        ' while C is still typed.
        Assert.True(Press(main, Keys.Back))
        Assert.True(Press(main, Keys.Delete))
        Assert.False(Press(main, Keys.C))
        ' Swallowed deletions are not counted, giving 3 keys, 0 deletions and a net of 3.
        Assert.Equal({"ACB", "3", "0", "3"}, {main.rich_txtbox.Text, main.ans_total_keypressd.Text, main.ans_delete_pressed.Text, main.ans_net_pressed.Text})

        main.btn_lock_deletion.PerformClick()
        Assert.Equal("Lock Deletion", main.btn_lock_deletion.Text)
        ' Backspace now removes the C before the caret, so deletions rise to 1, the net falls to 2
        ' and the key total stays at 3.
        Assert.False(Press(main, Keys.Back))
        Assert.Equal({"AB", "3", "1", "2"}, {main.rich_txtbox.Text, main.ans_total_keypressd.Text, main.ans_delete_pressed.Text, main.ans_net_pressed.Text})
    End Sub

    <Fact>
    Public Sub PauseStopsTypingAndTheClockUntilResumed()
        main.btn_start.PerformClick()
        ' A little over a second, so the remaining time has moved before the pause.
        Wait(1.2)

        main.btn_pause.PerformClick()
        Dim paused = main.ans_time_remaining.Text
        Wait(1.5)
        Assert.Equal("Resume", main.btn_pause.Text)
        Assert.False(main.grpbox_text_entry.Enabled)
        ' The remaining time holds still while paused, and after Resume it moves again.
        Assert.Equal(paused, main.ans_time_remaining.Text)

        main.btn_pause.PerformClick()
        Wait(1.5)
        Assert.Equal("Pause", main.btn_pause.Text)
        Assert.True(main.grpbox_text_entry.Enabled)
        Assert.NotEqual(paused, main.ans_time_remaining.Text)
    End Sub

    <Fact>
    Public Sub EndTestWorksOutTheSpeedFromTheCountsAndTheElapsedTime()
        Dim watch = Stopwatch.StartNew()
        main.btn_start.PerformClick()
        For Each key In {Keys.A, Keys.B, Keys.C, Keys.Back, Keys.D}
            Press(main, key)
        Next
        ' The text is replaced directly, so the counts stay as typed while the box now holds two
        ' lines.
        main.rich_txtbox.Text = "abd" & vbLf & "ef"
        Wait(1)

        Dim seen = Answering(AddressOf main.btn_end_test.PerformClick)
        Dim minutes = watch.Elapsed.TotalMinutes

        Assert.Equal({ResultsTitle & "|Test ended successfully."}, seen)
        ' 3 / cpm is the time the program measured, which must lie between the one-second Wait and
        ' the stopwatch time around the whole test.
        Dim charsPerMinute = CDbl(main.lbl_cpm.Text)
        ' 4 keys less 1 deletion over the elapsed time; five characters a word; two lines.
        Assert.InRange(3 / charsPerMinute, 1 / 60, minutes)
        Assert.Equal(charsPerMinute / 5, CDbl(main.lbl_wpm.Text), 6)
        Assert.Equal(charsPerMinute * 2 / 3, CDbl(main.lbl_speed_wpm.Text), 6)
        ' Ending the test locks the typing box and enables Start again.
        Assert.True(main.rich_txtbox.ReadOnly)
        Assert.True(main.btn_start.Enabled)
    End Sub

    <Fact>
    Public Sub WhenTimeRunsOutTheResultsTheTrialNoticeAndTheActivationDialogFollow()
        main.btn_start.PerformClick()
        For Each key In {Keys.A, Keys.B, Keys.C}
            Press(main, key)
        Next
        Wait(1.5)
        ' About 1.5 seconds into the two-minute trial limit, the clock shows 1:5x remaining.
        Assert.Matches("^00:01:5[0-9]$", main.ans_time_remaining.Text)

        ' Waits up to 130 seconds, past the two-minute limit, until the timeout enables Start
        ' again.
        Dim seen = Answering(Sub() Wait(130, Function() main.btn_start.Enabled))

        ' The dialogs come in this order: first the trial notice, then the Activation dialog, and
        ' last the results box.
        Assert.Equal({"Hindi English Typing Tool: (Trail Mode).|Your Free 5 minute Trial period just started, or You can also activate Your license by clicking on Activate your license.",
                      "Activation", ResultsTitle & "|Time Completed."}, seen)
        Assert.Equal("00:00:00", main.ans_time_remaining.Text)
        ' Three net keys over two minutes give 3 / 2 = 1.5 characters per minute.
        Assert.Equal(1.5, CDbl(main.lbl_cpm.Text), 2)
        Assert.False(main.grpbox_text_entry.Enabled)
        Assert.True(main.btn_start.Enabled)
    End Sub

    <Fact>
    Public Sub ActivateHereOpensTheActivationDialog()
        ' The button opens the Activation dialog and nothing else, and Answering closes it.
        Assert.Equal({"Activation"}, Answering(AddressOf main.BtnActivateNow.PerformClick))
    End Sub
End Class
