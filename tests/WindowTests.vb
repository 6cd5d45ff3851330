<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The start, the trial, the settings, the text options and the links.</summary>
Public Class WindowTests

    ''' <summary>A new user: no trial count yet and the settings' defaults.</summary>
    Private Shared Sub NewUser()
        ' DeleteSetting throws when the key is absent, while GetSetting returns an empty string in
        ' that case, so the delete runs only when a count is stored.
        If GetSetting("MicroREG", "REGR", "KEYS") <> "" Then DeleteSetting("MicroREG", "REGR", "KEYS")
        ' Reset puts the user settings back to their defaults, so the assertions see defaults and
        ' not a previous test's choices.
        Text_to_Speach_Project.My.MySettings.Default.Reset()
    End Sub

    <Fact>
    Public Sub StartFillsTheListsAndCountsTheTries()
        NewUser()
        Dim first = Ui.Open()
        Ui.Run(Sub()
                   ' With no stored count, the first start reports 15 tries; the second start
                   ' below reports 14, so each start uses up one.
                   Assert.EndsWith("15 TRIES REMAIN FOR TRIAL", first.Text)
                   Assert.Contains("English_(America)", first.cboVoxOptions.Items.Cast(Of String))
                   Assert.Equal(0, first.cboVoxOptions.SelectedIndex)
                   ' Range(12, 49) gives the sizes 12 through 60, in order.
                   Assert.Equal(Enumerable.Range(12, 49), first.cmbFont.Items.Cast(Of Integer))
                   Assert.Equal("12", first.cmbFont.Text)
                   Assert.True(first.radReg.Checked)
                   first.Close()
               End Sub)
        Dim second = Ui.Open()
        Ui.Run(Sub()
                   Assert.EndsWith("14 TRIES REMAIN FOR TRIAL", second.Text)
                   second.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PastFifteenStartsThePromptShowsAndTheProgramEnds()
        Dim count = GetSetting("MicroREG", "REGR", "KEYS")
        ' A count of 16 is past the fifteen allowed starts, so this start leads to the Trial End!
        ' prompt.
        SaveSetting("MicroREG", "REGR", "KEYS", "16")
        ' Mono writes its registry some seconds after a change; the program reads it from the file.
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\MicroREG\REGR").Flush()
        Try
            ' This start ends the program, so it runs as its own mono process rather than on the
            ' shared UI thread.
            Dim program = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TexttoSpeachProject.exe") & """")
            ' The prompt, answered No.
            Process.Start("timeout", "20 xdotool search --sync --name ""Trial End!"" key --window %1 Tab Return").WaitForExit()
            ' Once the prompt is answered No, the program must exit within twenty seconds.
            Assert.True(program.WaitForExit(20000))
            ' The ending start leaves the count at 16 and does not count it down further.
            Assert.Equal("16", GetSetting("MicroREG", "REGR", "KEYS"))
        Finally
            ' The earlier count is put back even when an assertion fails, so later starts see the
            ' same trial state.
            SaveSetting("MicroREG", "REGR", "KEYS", count)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingSavesTheSettingsAndTheNextStartRestoresThem()
        Dim first = Ui.Open()
        Ui.Run(Sub()
                   first.cboVoxOptions.SelectedIndex = 3
                   first.trkSpeed.Value = 7
                   first.trkVolume.Value = 40
                   first.cmbFont.SelectedItem = 20
                   first.radBold.PerformClick()
                   first.cmdColor.PerformClick()
                   first.Close()
               End Sub)
        ' Read after Close, the box's BackColor is the value that closing saved and that the next
        ' start must restore.
        Dim saved = Ui.Run(Function() first.txt1.BackColor)
        Dim second = Ui.Open()
        Ui.Run(Sub()
                   Assert.Equal(3, second.cboVoxOptions.SelectedIndex)
                   Assert.Equal(7, second.trkSpeed.Value)
                   Assert.Equal(40, second.trkVolume.Value)
                   Assert.Equal(20.0F, second.txt1.Font.Size)
                   Assert.True(second.radBold.Checked)
                   Assert.True(second.txt1.Font.Bold)
                   Assert.Equal(saved, second.txt1.BackColor)
                   second.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FontSizePickedOrTypedSetsTheFontAndTextWithoutDigitsResetsIt()
        Dim form = Ui.Main()
        Ui.Run(Sub()
                   form.cmbFont.SelectedItem = 20
                   Assert.Equal(20.0F, form.txt1.Font.Size)
                   ' The typed size takes effect once a style button is clicked; the asserts show
                   ' that 14pt gives 14, so the size comes from the text's digits.
                   form.cmbFont.Text = "14pt"
                   form.radReg.PerformClick()
                   form.radBold.PerformClick()
                   Assert.Equal(14.0F, form.txt1.Font.Size)
                   Assert.True(form.txt1.Font.Bold)
                   ' Picking a size from the list keeps the bold style already chosen.
                   form.cmbFont.SelectedItem = 16
                   Assert.True(form.txt1.Font.Bold)
                   ' Text with no digits is only rejected at the next style click, which opens a
                   ' modal box, so that click is started with Begin.
                   form.cmbFont.Text = "big"
               End Sub)
        Dim pending = Ui.Begin(Sub() form.radReg.PerformClick())
        Assert.Equal("Invalid Font Selection", Ui.Answer("Read to Me", "OK"))
        Ui.Finish(pending)
        Ui.Run(Sub()
                   ' After the error, both the box's text and the font fall back to size 12.
                   Assert.Equal("12", form.cmbFont.Text)
                   Assert.Equal(12.0F, form.txt1.Font.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeColorsStepsThroughThePairsAndBackAndClearEmptiesTheBox()
        Dim form = Ui.Main()
        Ui.Run(Sub()
                   Dim seen As New List(Of Tuple(Of Color, Color))
                   ' Four clicks give four different background and text colour pairs, one of them
                   ' white on black, and the fifth click brings back the first pair.
                   For clicks = 1 To 4
                       form.cmdColor.PerformClick()
                       seen.Add(Tuple.Create(form.txt1.BackColor, form.txt1.ForeColor))
                   Next
                   Assert.Equal(4, seen.Distinct.Count)
                   Assert.Contains(Tuple.Create(Color.White, Color.Black), seen)
                   form.cmdColor.PerformClick()
                   Assert.Equal(seen(0), Tuple.Create(form.txt1.BackColor, form.txt1.ForeColor))
                   form.txt1.Text = "Some text."
                   form.cmdClear.PerformClick()
                   Assert.Equal("", form.txt1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GetExtensionTakesTheTextFromTheLastDot()
        Dim form = Ui.Main()
        ' The extension is taken from the last dot and includes it, and a name with no dot gives
        ' an empty string.
        Assert.Equal(".txt", form.GetExtension("notes.v2.txt"))
        Assert.Equal("", form.GetExtension("notes"))
    End Sub
End Class
