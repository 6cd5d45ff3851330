''' <summary>
''' One UI thread for the whole run, on which each frmMain is made and used as the program does,
''' and the modal dialogs that its jobs open are answered as a user would.
''' </summary>
Friend NotInheritable Class Ui
    Private Shared ReadOnly marshal As Control = Start()
    Private Shared common As frmMain
    ''' <summary>A folder of this run's own, whose bin folder comes first on PATH.</summary>
    Public Shared ReadOnly Temp As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName(), "bin")).Parent.FullName

    Private Shared Function Start() As Control
        Dim made As New Tasks.TaskCompletionSource(Of Control)
        Dim thread As New Thread(Sub()
                                     Dim c As New Control
                                     c.CreateControl()
                                     made.SetResult(c)
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        Return made.Task.Result
    End Function

    ''' <summary>Runs work on the UI thread and waits for it.</summary>
    Public Shared Function Run(Of T)(ByVal work As Func(Of T)) As T
        Return CType(marshal.Invoke(work), T)
    End Function

    Public Shared Sub Run(ByVal work As Action)
        marshal.Invoke(work)
    End Sub

    ''' <summary>Starts work that opens a modal dialog, without waiting for it.</summary>
    Public Shared Function Begin(ByVal work As Action) As IAsyncResult
        Return marshal.BeginInvoke(work)
    End Function

    Public Shared Sub Finish(ByVal started As IAsyncResult)
        marshal.EndInvoke(started)
    End Sub

    ''' <summary>Starts the program's main window, through its Load and the trial's gate.</summary>
    Public Shared Function Open() As frmMain
        Return Run(Function()
                       Dim form As New frmMain
                       form.Show()
                       Return form
                   End Function)
    End Function

    ''' <summary>One window that the tests which need no new start share.</summary>
    Public Shared Function Main() As frmMain
        If common Is Nothing Then common = Open()
        Return common
    End Function

    ''' <summary>Waits for the dialog with this title.</summary>
    Public Shared Function Dialog(ByVal title As String) As Form
        For tries = 1 To 100
            Dim found = Run(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = title AndAlso f.Visible))
            If found IsNot Nothing Then Return found
            Thread.Sleep(100)
        Next
        Throw New TimeoutException("No dialog titled " & title & "; open: " & Run(Function() String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Text))))
    End Function

    ''' <summary>
    ''' Presses a button of the message box with this title and returns its message, which Mono
    ''' draws rather than showing in a control.
    ''' </summary>
    Public Shared Function Answer(ByVal title As String, ByVal button As String) As String
        Dim box = Dialog(title)
        Return Run(Function()
                       box.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
                       Return CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                   End Function)
    End Function

    ''' <summary>Types a path into the open or save dialog with this title and confirms it.</summary>
    Public Shared Sub Choose(ByVal title As String, ByVal path As String)
        Dim chooser = Dialog(title)
        Run(Sub()
                chooser.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                chooser.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
            End Sub)
    End Sub

    ''' <summary>Raises a control's event as a user's action would, through its On method.</summary>
    Public Shared Sub Raise(ByVal control As Control, ByVal onEvent As String, ByVal e As EventArgs)
        Run(Sub() control.GetType.GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e}))
    End Sub

    ''' <summary>
    ''' Puts a program of this name first on PATH that only notes its arguments, and returns the
    ''' file where it notes them.
    ''' </summary>
    Public Shared Function Fake(ByVal program As String) As String
        Dim bin = IO.Path.Combine(Temp, "bin")
        Dim script = IO.Path.Combine(bin, program)
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & script & ".log""" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(bin) Then Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return script & ".log"
    End Function

    ''' <summary>Waits for a fake program's note.</summary>
    Public Shared Function Noted(ByVal log As String) As String
        For tries = 1 To 50
            If IO.File.Exists(log) Then Return IO.File.ReadAllText(log).Trim()
            Thread.Sleep(100)
        Next
        Return ""
    End Function
End Class
