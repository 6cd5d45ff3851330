''' <summary>Spell Check and Check Grammar through Word, and opening and saving files.</summary>
Public Class WordTests

    <Theory>
    <InlineData("btnSpellCheck")>
    <InlineData("btnGrammarCheck")>
    Public Sub CheckSendsTheTextThroughWordAndBack(ByVal check As String)
        Dim form = Ui.Main()
        ' Find also searches nested containers because its second argument is True, and the theory
        ' runs once for each button name.
        Dim button = CType(form.Controls.Find(check, True)(0), Button)
        Ui.Run(Sub() form.txt1.Text = "Ths sentense has erors.")
        Dim pending = Ui.Begin(Sub() button.PerformClick())
        ' Both buttons end with the same message box, titled Spell Checker.
        Assert.Equal("The spelling check is complete.", Ui.Answer("Spell Checker", "OK"))
        Ui.Finish(pending)
        ' Document's CheckSpelling and CheckGrammar leave the text as it was, so it comes back
        ' through the clipboard unchanged, errors included.
        Assert.Equal("Ths sentense has erors.", Ui.Run(Function() form.txt1.Text))
    End Sub

    <Fact>
    Public Sub CheckWithAnEmptyBoxDoesNothing()
        Dim form = Ui.Main()
        Ui.Run(Sub() form.txt1.Text = "")
        ' True means the click returned within five seconds, so no modal dialog opened for the
        ' empty box.
        Assert.True(Ui.Begin(Sub() form.btnSpellCheck.PerformClick()).AsyncWaitHandle.WaitOne(5000))
    End Sub

    <Fact>
    Public Sub OpenFillsTheBoxFromTextWordAndRtfFiles()
        Dim form = Ui.Main()
        Dim files As New Dictionary(Of String, String) From {
            {"notes.txt", "Text file." & vbCrLf & "Second line."},
            {"notes.doc", "Saved as a document."},
            {"notes.rtf", "{\rtf1\ansi Rich {\b bold} text.\par}"}}
        For Each file In files
            Dim path = IO.Path.Combine(Ui.Temp, file.Key)
            IO.File.WriteAllText(path, file.Value)
            Dim pending = Ui.Begin(Sub() form.cmdTxt.PerformClick())
            Ui.Choose("Open", path)
            Ui.Finish(pending)
            ' TrimEnd drops any trailing line break, such as one left by the RTF's \par.
            Assert.Equal(If(file.Key.EndsWith(".rtf"), "Rich bold text.", file.Value), Ui.Run(Function() form.txt1.Text).TrimEnd())
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesTheTextToTheChosenFileAndReportsWhatIsNotSaved()
        Dim form = Ui.Main()
        Dim doc = IO.Path.Combine(Ui.Temp, "project.doc")
        Ui.Run(Sub() form.txt1.Text = "Words to keep.")
        Dim pending = Ui.Begin(Sub() form.cmdSave.PerformClick())
        Ui.Choose("Save Project", doc)
        Ui.Finish(pending)
        Assert.Equal("Words to keep.", IO.File.ReadAllText(doc))
        ' /proc takes no new files, not even from root.
        pending = Ui.Begin(Sub() form.cmdSave.PerformClick())
        Ui.Choose("Save Project", "/proc/project.doc")
        ' A failed save is reported in a message box with an empty title, and its text names the
        ' path.
        Assert.Contains("/proc/project.doc", Ui.Answer("", "OK"))
        Ui.Finish(pending)
        Ui.Run(Sub() form.txt1.Text = "")
        pending = Ui.Begin(Sub() form.cmdSave.PerformClick())
        ' An empty box is refused with a box titled Empty before any save dialog opens.
        Assert.Equal("There is nothing to Save", Ui.Answer("Empty", "OK"))
        Ui.Finish(pending)
    End Sub
End Class
