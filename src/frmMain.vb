' A text-to-speech form: text in txt1 is spoken through a SAPI SpVoice, either live through the
' shared vox or into a WAV file through a separate voice, and can be loaded from or saved to
' files, with Word automation reading .doc/.rtf files and running spell and grammar checks. Voice,
' rate, volume, font size, font style and colour pair are restored from My.Settings on load and
' written back on closing. Load fills the font sizes and the voice list, restores the settings,
' shows the form and only then runs the trial counter, which may end the program. The Speak,
' Pause, Resume and Stop handlers keep the Pause and Resume buttons enabled in step with the
' voice's state.
Imports SpeechLib

Public Class frmMain

    ''' <summary>
    ''' refreshMe replaces this voice before every Speak, so Pause, Resume, Stop and the slider
    ''' handlers always act on the most recently created instance.
    ''' </summary>
    Public WithEvents vox As New SpVoice
    Public RateOfSpeech As Integer = 3
    Public firstRun As Boolean = True
    Public intFontType As Integer
    ''' <summary>
    ''' One-based index into the colour pairs in flipColors, persisted between runs.
    ''' </summary>
    Private intColor As Integer = 1
    Private Puses As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' These handlers have no Handles clause, so this is their only wiring; adding a Handles
        ' clause as well would make each fire twice.
        AddHandler trkSpeed.Scroll, AddressOf trkSpeed_Scroll
        AddHandler trkVolume.Scroll, AddressOf trkVolume_Scroll
        AddHandler cmdPause.Click, AddressOf cmdPause_Click
        AddHandler btnSpeek.Click, AddressOf btnSpeek_Click
        AddHandler cmdStop.Click, AddressOf cmdStop_Click
        AddHandler cmdResume.Click, AddressOf cmdResume_Click
        AddHandler cboVoxOptions.SelectedIndexChanged, AddressOf cboVoxOptions_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Every value written here is read back in getMySettings, so the two lists must be changed
    ''' together.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Save setting using the Save method for the Settings object
        My.Settings.MyVoice = cboVoxOptions.SelectedIndex
        My.Settings.MyVoiceSpeed = trkSpeed.Value
        My.Settings.MyFontSize = cmbFont.SelectedItem
        My.Settings.MyFontType = intFontType
        My.Settings.MyBackColor = txt1.BackColor
        My.Settings.MyForeColor = txt1.ForeColor
        My.Settings.MyIntColor = intColor
        My.Settings.MyVoiceVolume = trkVolume.Value
        My.Settings.Save()
    End Sub
    Friend Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdResume.Enabled = False
        cmdPause.Enabled = False

        frmWorking.Visible = False
        Dim x As Integer
        ' Sizes 12 to 60 are added as Integers, and 12 is the starting size.
        For x = 12 To 60
            cmbFont.Items.Add(x)
        Next
        cmbFont.Text = 12

        radReg.Checked = True
        Dim v As ISpeechObjectToken
        ' Items are added in GetVoices order, so a SelectedIndex here is also a GetVoices index,
        ' which the voice lookups rely on.
        For Each v In vox.GetVoices
            cboVoxOptions.Items.Add(v.GetDescription)
        Next
        ' Runs after the voice list is filled so that the saved voice index refers to an existing
        ' item.
        getMySettings()
        ' The form is shown and painted before gateKeeper so its title change and any trial
        ' message appear over a visible window.
        Me.Show()
        Application.DoEvents()
        gateKeeper()

    End Sub

    Private Sub cmdWav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWav.Click
        Dim Shell As Object
        Dim SayIt As Boolean = False
        Dim ssFileStream As New SpFileStream
        ' A separate voice is used so that redirecting output to the file leaves the live vox
        ' untouched.
        Dim wavVoice As New SpVoice
        Dim PathFName As String

        If txt1.Text = "" Then
            MsgBox("You must enter text to convert", , "Read to Me")
            Exit Sub
        End If

        Try

            Dim SaveFile As New SaveFileDialog

            SaveFile.Filter = "Wave files (*.wav)|*.wav|wav files (*.wav)|*.wav"
            SaveFile.Title = "Save to a wave format file"
            ' FilterIndex is one-based, so 2 preselects the second filter entry.
            SaveFile.FilterIndex = 2
            SaveFile.RestoreDirectory = True

            If SaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                PathFName = SaveFile.FileName
                ' CreateForWrite creates the file or overwrites an existing one. The last argument
                ' turns off SAPI events on the stream.
                ssFileStream.Open(SaveFile.FileName, SpeechStreamFileMode.SSFMCreateForWrite, False)
                wavVoice.AudioOutputStream = ssFileStream
                wavVoice.Voice = wavVoice.GetVoices.Item(cboVoxOptions.SelectedIndex)
                wavVoice.Rate = trkSpeed.Value
                wavVoice.Volume = trkVolume.Value
                Application.DoEvents()
                frmWorking.Visible = True
                wavVoice.Speak(txt1.Text, SpeechVoiceSpeakFlags.SVSFlagsAsync)
                Application.DoEvents()
                ' The stream may only be closed after this, or the file would be cut short.
                wavVoice.WaitUntilDone(Threading.Timeout.Infinite)
                ssFileStream.Close()
                wavVoice.AudioOutputStream = Nothing
                frmWorking.Visible = False
                Dim answer As String = MsgBox("Conversion complete, would you like to play the audio file you have just created?", vbYesNo, "Open Folder")

                If answer = vbYes Then
                    ' The path is quoted so that file names containing spaces reach wmplayer as a
                    ' single argument.
                    Shell = CreateObject("WScript.Shell")
                    Shell.Run("wmplayer " & ControlChars.Quote & PathFName & ControlChars.Quote)
                    Shell = Nothing
                End If
            End If
        Catch
            frmWorking.Visible = False
            ' The stream is closed only if the failure came after it had been attached to
            ' wavVoice.
            If wavVoice.AudioOutputStream IsNot Nothing Then ssFileStream.Close()
            MessageBox.Show("There is some error in converting to Wav file.")
        End Try
    End Sub


    Private Sub SpellOrGrammarCheck(ByVal blnSpellOnly As Boolean)

        Try
            ' Empty text returns quietly without starting Word.
            If txt1.Text = "" Then
                Exit Sub
            End If

            Dim app As Object = New Word.Application
            Dim doc As Object
            Dim ido As IDataObject

            doc = app.Documents.Add()

            app.Visible = False
            app.WindowState = Word.WdWindowState.wdWindowStateNormal
            ' Top of -3000 keeps Word's window off the visible screen.
            app.Top = -3000

            ' Text travels into Word through the clipboard and comes back the same way, replacing
            ' whatever the user had copied.
            System.Windows.Forms.Clipboard.SetDataObject(txt1.Text)

            doc.Content.Paste()
            doc.Activate()

            If blnSpellOnly = True Then
                ' Word's own checking dialog runs here, and the call returns once the user has
                ' finished with it.
                doc.CheckSpelling()
            Else
                doc.CheckGrammar()
            End If

            doc.Content.Copy()

            ido = System.Windows.Forms.Clipboard.GetDataObject()

            If (ido.GetDataPresent(DataFormats.Text)) Then
                txt1.Text = ido.GetData(DataFormats.Text)
            End If
            'have to set the doc.saved property to true or task will still wait for user input
            doc.Saved = True
            doc.Close()
            doc = Nothing
            app.Quit()

            MessageBox.Show("The spelling check is complete.", "Spell Checker", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exc As System.Runtime.InteropServices.COMException
            MessageBox.Show("Microsoft Word must be installed for Spell/Grammar Check to run.", "Spell Checker")
        Catch e As Exception
            MessageBox.Show("An error has occured.", "Spell Checker")
        End Try
    End Sub

    Private Sub btnSpellCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpellCheck.Click
        SpellOrGrammarCheck(True)
    End Sub

    Private Sub btnGrammarCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrammarCheck.Click
        SpellOrGrammarCheck(False)
    End Sub

    Private Sub cmdTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTxt.Click
        Dim reader As System.IO.StreamReader
        Try
            With OpenFile
                .Filter = "Word Document files (*.doc)|*.doc|Rich Text File (*.rtf)|*.rtf|Text Files|*.txt"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' GetExtension includes the dot, so a file such as "notes.rtf" yields ".rtf"
                    ' and goes to readWord.
                    If GetExtension(.FileName) = ".doc" Or GetExtension(.FileName) = "doc" Or GetExtension(.FileName) = ".rtf" Or GetExtension(.FileName) = "rtf" Then
                        readWord(.FileName)
                    ElseIf GetExtension(.FileName) = ".txt" Or GetExtension(.FileName) = "txt" Then
                        reader = New System.IO.StreamReader(.FileName)
                        txt1.Text = reader.ReadToEnd
                    End If
                End If
            End With
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        Finally
            ' Only the .txt branch creates a reader, so it is closed here only when that branch
            ' ran.
            If Not reader Is Nothing Then
                reader.Close()
            End If
        End Try

    End Sub

    Private Sub cmbFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFont.SelectedIndexChanged
        On Error GoTo errFontChange

        Dim fSize As Integer
        Dim myfont As System.Drawing.Font


        ' Val reads the leading number, so "14" gives 14; text without a number gives 0, which the
        ' Font constructor rejects, and that jumps to the handler, which puts the size back to 12.
        fSize = Val(cmbFont.Text)

        myfont = txt1.Font
        ' The font name and style are kept and only the size changes.
        txt1.Font = New Font(myfont.Name, fSize, myfont.Style)
        Exit Sub
errFontChange:

        MsgBox("Invalid Font Selection")
        cmbFont.Text = 12
    End Sub

    Private Sub radReg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radReg.CheckedChanged
        On Error GoTo ErrHandler

        Dim fSize As Integer
        Dim myfont As System.Drawing.Font

        fSize = Val(cmbFont.Text)

        myfont = txt1.Font
        txt1.Font = New Font(myfont.Name, fSize, FontStyle.Regular)
        ' 0 means regular and 1 means bold; getMySettings uses the stored value to choose which
        ' radio button to check.
        intFontType = 0 'set regular
        Exit Sub
ErrHandler:
        MsgBox("Invalid Font Selection", , "Read to Me")
        cmbFont.Text = 12
    End Sub

    Private Sub radBold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radBold.CheckedChanged
        On Error GoTo ErrHandler

        Dim fSize As Integer
        Dim myfont As System.Drawing.Font

        fSize = Val(cmbFont.Text)

        myfont = txt1.Font
        txt1.Font = New Font(myfont.Name, fSize, FontStyle.Bold)
        intFontType = 1
        Exit Sub

ErrHandler:
        MsgBox("Invalid Font Selection", , "Read to Me")
        cmbFont.Text = 12
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txt1.Text = ""
    End Sub
    ''' <summary>
    ''' Setting SelectedIndex and SelectedItem here fires the voice and font-size handlers, so vox
    ''' and the font follow. Setting the trackbar values does not raise Scroll, so the rate and
    ''' volume reach a voice only at the next refreshMe.
    ''' </summary>
    Private Sub getMySettings()
        'Logical Statement to match colors, fonts, and previous vox settings

        cboVoxOptions.SelectedIndex = My.Settings.MyVoice
        trkSpeed.Value = My.Settings.MyVoiceSpeed
        cmbFont.SelectedItem = My.Settings.MyFontSize
        intFontType = My.Settings.MyFontType
        txt1.BackColor = My.Settings.MyBackColor
        txt1.ForeColor = My.Settings.MyForeColor
        intColor = My.Settings.MyIntColor
        trkVolume.Value = My.Settings.MyVoiceVolume

        ' radReg is already checked in Load, so only the bold case raises a change event and
        ' restyles the text.
        If intFontType = 0 Then radReg.Checked = True Else radBold.Checked = True
        'resets the font to previous setting
    End Sub

    Private Sub cmdColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColor.Click
        ' intColor climbs past the last pair, and flipColors wraps it back to 1.
        intColor = intColor + 1
        flipColors()
    End Sub

    Private Sub readWord(ByVal filePath As Object)
        Dim doc As Word.Document
        Dim app As New Word.ApplicationClass
        Dim missing As Object = System.Reflection.Missing.Value
        ' Missing.Value fills each optional argument of Open, so Word uses its defaults.
        doc = app.Documents.Open(filePath, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing, missing)
        Try
            doc.ActiveWindow.Selection.WholeStory()
            doc.ActiveWindow.Selection.Copy()

            Dim IData As IDataObject
            IData = System.Windows.Forms.Clipboard.GetDataObject()
            txt1.Text = ""
            txt1.Text = IData.GetData(DataFormats.Text).ToString
            doc.Close()
            app.Quit()
            ' The clipboard is emptied after the document's text has been read from it.
            System.Windows.Forms.Clipboard.Clear()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The loop walks start positions from the end, and IndexOf returns the first dot at or after
    ''' each one, so the first match is the last dot: "a.b.txt" gives ".txt". A name with no dot, or
    ''' an empty string, gives "".
    ''' </summary>
    Public Function GetExtension(ByVal Full As String) As String
        Dim Place As Integer
        'Extract the thing after the final Dot
        For Chars As Integer = Full.Length - 1 To 0 Step -1
            Place = Full.IndexOf(".", Chars)
            If Place > -1 Then Return Full.Substring(Place)
        Next
        Return ""
    End Function

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim SaveFile As SaveFileDialog = New SaveFileDialog
        If txt1.Text = "" Then
            MsgBox("There is nothing to Save", , "Empty")
            Exit Sub
        Else

            Try
                SaveFile.Filter = "Text File (*.txt)|*.txt|Word Document (*.doc)|*.doc"
                SaveFile.Title = "Save Project"
                SaveFile.FilterIndex = 2
                SaveFile.RestoreDirectory = True

                If SaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The text is written as plain characters, whichever filter was chosen.
                    Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(SaveFile.FileName)
                    sw.Write(txt1.Text)
                    If sw IsNot Nothing Then
                        sw.Close()
                    End If
                    Call System.Windows.Forms.Clipboard.Clear()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' A launch counter kept through GetSetting/SaveSetting allows 15 runs. The first run finds
    ''' nothing stored, stores 1 and shows 15 remaining; a stored 1 shows 14 and stores 2; a stored
    ''' 15 shows 0 and stores 16; on the next launch 16 &gt; 15 ends the trial.
    ''' </summary>
    Private Sub gateKeeper()
        Dim regTitle As String = Text
        Dim StrSec As String
        Dim RemainUse As String
        Dim runAmt As String = 1
        Dim Usage As String
        StrSec = 15
        Dim Answer As String
        Dim UseString As String

        UseString = GetSetting("MicroREG", "REGR", "KEYS", "")
        If UseString = "" Then
            SaveSetting("MicroREG", "REGR", "KEYS", runAmt)
            Text = Text & "         " & StrSec & " TRIES REMAIN FOR TRIAL"
            Exit Sub
        End If

        ' Val turns both strings into numbers, so the comparison is numeric rather than textual.
        If Val(UseString) > Val(StrSec) Then
            Answer = MsgBox("The Trial Period has Ended, Would you Like to Purchase 'Read To Me v1' through Secure PayPal!, It will be an Instant Download after payment is Complete.", vbYesNo, "Trial End!")
            If Answer = vbYes Then
                System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=sales%40vendor%2eexample&item_name=Read%20to%20Me%20Text%20to%20Speech%20v1&amount=4%2e99&no_shipping=1&return=http%3a%2f%2fdownloads%2eexample%2fReadToMe_Fsetup%2eexe&cancel_return=http%3a%2f%2fwww%2evendor%2eexample%2findex%2ehtm&no_note=1&currency_code=USD&lc=US&bn=PP%2dBuyNowBF&charset=UTF%2d8")
            End If
            ' End stops the process at once, so no code after the trial check runs.
            Me.Close()
            End
        End If

        RemainUse = Val(StrSec) - Val(UseString)
        regTitle = regTitle & "         " & RemainUse & " TRIES REMAIN FOR TRIAL"
        Text = regTitle
        ' The stored count rises by one on every launch that passes the check.
        Usage = Val(UseString) + 1
        SaveSetting("MicroREG", "REGR", "KEYS", Usage)

    End Sub

    Private Sub lnkBuyMe_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBuyMe.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=sales%40vendor%2eexample&item_name=Read%20to%20Me%20Text%20to%20Speech%20v1&amount=4%2e99&no_shipping=1&return=http%3a%2f%2fdownloads%2eexample%2fReadToMe_Fsetup%2eexe&cancel_return=http%3a%2f%2fwww%2evendor%2eexample%2findex%2ehtm&no_note=1&currency_code=USD&lc=US&bn=PP%2dBuyNowBF&charset=UTF%2d8")
        Catch

        End Try
    End Sub

    Private Sub lnkSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSupport.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/index.htm")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub flipColors()
        ' Pair 1 is the settings' default, Black on White; after the last pair it starts over.
        Dim backColors() As Color = {Color.White, Color.Black, Color.LightYellow, Color.Navy}
        Dim foreColors() As Color = {Color.Black, Color.White, Color.DarkBlue, Color.Yellow}
        ' With four pairs, a value of 5 wraps to 1, giving white back and black text again.
        If intColor > backColors.Length Then intColor = 1
        txt1.BackColor = backColors(intColor - 1)
        txt1.ForeColor = foreColors(intColor - 1)
    End Sub

    Private Sub btnSpeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A fresh voice picks up the current voice, rate and volume, and the asynchronous Speak
        ' returns at once so the form stays responsive.
        refreshMe()
        vox.Speak(txt1.Text, SpeechVoiceSpeakFlags.SVSFlagsAsync)
        cmdPause.Enabled = True
        cmdResume.Enabled = False
    End Sub

    Private Sub cmdPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vox.Pause()
        cmdPause.Enabled = False
        cmdResume.Enabled = True
    End Sub

    Private Sub cmdResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vox.Resume()
        cmdPause.Enabled = True
        cmdResume.Enabled = False
    End Sub

    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Purging with empty text drops the current and queued speech, which stops playback.
        vox.Speak("", SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
        cmdPause.Enabled = False
        cmdResume.Enabled = False
    End Sub

    Private Sub trkSpeed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Slider changes are applied to the current voice immediately, even while it is speaking.
        vox.Rate = trkSpeed.Value
    End Sub

    Private Sub trkVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        vox.Volume = trkVolume.Value
    End Sub

    Private Sub cboVoxOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This relies on the combo items being in GetVoices order, as filled in Load.
        vox.Voice = vox.GetVoices.Item(cboVoxOptions.SelectedIndex)
    End Sub

    Private Sub refreshMe()
        ' Each call replaces vox, so any earlier voice is no longer reachable through the Pause,
        ' Resume and Stop handlers.
        vox = New SpVoice
        vox.Voice = vox.GetVoices.Item(cboVoxOptions.SelectedIndex)
        vox.Rate = trkSpeed.Value
        vox.Volume = trkVolume.Value
        Application.DoEvents()
    End Sub

End Class
