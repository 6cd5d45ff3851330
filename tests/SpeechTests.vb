''' <summary>Reading aloud, the voice's settings, and Convert above Text To Audio.</summary>
Public Class SpeechTests

    <Fact>
    Public Sub ReadPauseResumeAndStop()
        ' Ui.Main hands back one window shared by several tests, so each step here sets the text
        ' and controls it relies on rather than counting on a fresh start.
        Dim form = Ui.Main()
        Ui.Run(Sub()
                   form.txt1.Text = "One two three."
                   form.btnSpeek.PerformClick()
                   ' The slider's value goes straight to Rate, and SpVoice turns a rate r into
                   ' espeak-ng's speed of 175 times 3 to the power r/10 words a minute.
                   Assert.Equal(form.trkSpeed.Value, form.vox.Rate)
                   Assert.Equal(form.cboVoxOptions.Text, form.vox.Voice.GetDescription())
                   Assert.True(form.cmdPause.Enabled)
                   form.cmdPause.PerformClick()
                   ' After Pause, Resume is enabled and Pause is not, so the user can only go on
                   ' from the paused state.
                   Assert.True(form.cmdResume.Enabled)
                   Assert.False(form.cmdPause.Enabled)
               End Sub)
        ' Paused for longer than the words take to say.
        Assert.False(form.vox.WaitUntilDone(4000))
        Ui.Run(Sub() form.cmdResume.PerformClick())
        Assert.True(Ui.Run(Function() form.cmdPause.Enabled AndAlso Not form.cmdResume.Enabled))
        ' Once resumed, the short sentence is allowed to finish, so the espeak-ng process must
        ' exit within ten seconds.
        Assert.True(form.vox.WaitUntilDone(10000))
        Ui.Run(Sub()
                   ' Twenty sentences take far longer than a second to say, so the one-second wait
                   ' below passes only if Stop ends the speech itself.
                   form.txt1.Text = String.Join(" ", Enumerable.Repeat("A long sentence to read.", 20))
                   form.btnSpeek.PerformClick()
                   form.cmdStop.PerformClick()
                   Assert.False(form.cmdPause.Enabled OrElse form.cmdResume.Enabled)
               End Sub)
        Assert.True(form.vox.WaitUntilDone(1000))
    End Sub

    <Fact>
    Public Sub SpeedVolumeAndVoiceSetTheVoice()
        Dim form = Ui.Main()
        Ui.Run(Sub()
                   form.trkSpeed.Value = 6
                   form.trkVolume.Value = 30
                   form.cboVoxOptions.SelectedIndex = 2
               End Sub)
        ' Setting Value from code does not raise Scroll, so OnScroll is invoked through
        ' reflection; that is how the sliders reach the voice.
        Ui.Raise(form.trkSpeed, "OnScroll", EventArgs.Empty)
        Ui.Raise(form.trkVolume, "OnScroll", EventArgs.Empty)
        ' Rate 6 gives espeak-ng a speed of 338, since 175 times 3 to the power 0.6 is about
        ' 338.3.
        Assert.Equal(6, form.vox.Rate)
        Assert.Equal(30, form.vox.Volume)
        Assert.Equal(Ui.Run(Function() form.cboVoxOptions.Items(2)), form.vox.Voice.GetDescription())
    End Sub

    <Fact>
    Public Sub ConvertWritesTheSpokenTextToTheChosenFileAndPlaysIt()
        ' wmplayer now resolves to a script that only logs its arguments, so the test can see
        ' playback without any sound.
        Dim played = Ui.Fake("wmplayer")
        Dim form = Ui.Main()
        Dim fast = IO.Path.Combine(Ui.Temp, "fast.wav")
        Dim slow = IO.Path.Combine(Ui.Temp, "slow.wav")
        Ui.Run(Sub()
                   form.txt1.Text = "Hello there. This is the second sentence."
                   form.trkSpeed.Value = 10
               End Sub)
        Dim pending = Ui.Begin(Sub() form.cmdWav.PerformClick())
        ' The click blocks while this save dialog is open, which is why it was started with Begin
        ' and the dialog is filled from this thread.
        Ui.Choose("Save to a wave format file", fast)
        Ui.Answer("Open Folder", "No")
        Ui.Finish(pending)
        Ui.Run(Sub() form.trkSpeed.Value = 1)
        pending = Ui.Begin(Sub() form.cmdWav.PerformClick())
        Ui.Choose("Save to a wave format file", slow)
        Ui.Answer("Open Folder", "Yes")
        Ui.Finish(pending)
        Assert.False(Ui.Run(Function() Text_to_Speach_Project.My.MyProject.Forms.frmWorking.Visible))
        Assert.Equal("RIFF", IO.File.ReadAllText(fast).Substring(0, 4))
        ' Speed 10 gives -s 525 and speed 1 gives -s 195, about 2.7 times slower, so the slow WAV
        ' must be more than twice the size of the fast one.
        Assert.True(New IO.FileInfo(slow).Length > New IO.FileInfo(fast).Length * 2)
        ' The log must hold exactly the slow path, so only the second conversion, answered Yes,
        ' may start the player.
        Assert.Equal(slow, Ui.Noted(played))
    End Sub

    <Fact>
    Public Sub ConvertWithAnEmptyBoxAsksForText()
        Dim form = Ui.Main()
        Ui.Run(Sub() form.txt1.Text = "")
        Dim pending = Ui.Begin(Sub() form.cmdWav.PerformClick())
        ' An empty box stops the conversion with a box titled Read to Me, and no save dialog opens
        ' after it, or Finish would block.
        Assert.Equal("You must enter text to convert", Ui.Answer("Read to Me", "OK"))
        Ui.Finish(pending)
    End Sub
End Class
