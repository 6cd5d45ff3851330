' Stand-in for SAPI's COM library SpeechLib, which can't be had here: only the members that
' frmMain calls, speaking through Debian's espeak-ng.

Namespace SpeechLib

    Public Enum SpeechVoiceSpeakFlags
        SVSFlagsAsync = 1
        SVSFPurgeBeforeSpeak = 2
    End Enum

    Public Enum SpeechStreamFileMode
        SSFMCreateForWrite = 3
    End Enum

    Public Interface ISpeechObjectToken
        Function GetDescription() As String
    End Interface

    ''' <summary>
    ''' One espeak-ng voice: Id is its voice file, as -v takes it, and the description its name.
    ''' </summary>
    Public Class SpObjectToken
        Implements ISpeechObjectToken

        Friend ReadOnly Id As String
        Private ReadOnly Name As String

        Friend Sub New(ByVal Id As String, ByVal Name As String)
            Me.Id = Id
            Me.Name = Name
        End Sub

        Public Function GetDescription() As String Implements ISpeechObjectToken.GetDescription
            Return Name
        End Function
    End Class

    ''' <summary>
    ''' A WAV file that a voice speaks into while the stream is its AudioOutputStream.
    ''' </summary>
    Public Class SpFileStream
        Friend FileName As String

        Public Sub Open(ByVal FileName As String, ByVal FileMode As SpeechStreamFileMode, ByVal DoEvents As Boolean)
            Me.FileName = FileName
            IO.File.Create(FileName).Dispose()
        End Sub

        ' espeak-ng writes the whole file and closes it before it ends.
        Public Sub Close()
        End Sub
    End Class

    Public Class SpVoice
        Public Property Voice As ISpeechObjectToken
        ''' <summary>-10 to 10 around espeak-ng's default speed, as SAPI's rate.</summary>
        Public Property Rate As Integer
        ''' <summary>0 to 100, espeak-ng's amplitude; 100 is its default.</summary>
        Public Property Volume As Integer = 100
        Public Property AudioOutputStream As SpFileStream
        Private speech As Process

        ''' <summary>The voices that espeak-ng --voices lists, in its order.</summary>
        Public Function GetVoices() As List(Of ISpeechObjectToken)
            Dim voices As New List(Of ISpeechObjectToken)
            Dim lister = Process.Start(New ProcessStartInfo("espeak-ng", "--voices") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            lister.StandardOutput.ReadLine()
            Do Until lister.StandardOutput.EndOfStream
                ' Pty, Language, Age/Gender, VoiceName, File, Other Languages
                Dim columns = lister.StandardOutput.ReadLine().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                voices.Add(New SpObjectToken(columns(4), columns(3)))
            Loop
            lister.WaitForExit()
            Return voices
        End Function

        ''' <summary>
        ''' Speaks to the AudioOutputStream's file, or else aloud; an async call returns at once.
        ''' A purge first ends the speech under way.
        ''' </summary>
        Public Function Speak(ByVal Text As String, Optional ByVal Flags As SpeechVoiceSpeakFlags = 0) As Integer
            If (Flags And SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak) <> 0 AndAlso Not WaitUntilDone(0) Then speech.Kill()
            ' SAPI's rate 10 is about three times the default speed of 175 words a minute, -10 a third.
            Dim args = "--stdin -s " & CInt(175 * 3 ^ (Rate / 10)) & " -a " & Volume
            If Voice IsNot Nothing Then args &= " -v " & CType(Voice, SpObjectToken).Id
            If AudioOutputStream IsNot Nothing Then args &= " -w """ & AudioOutputStream.FileName & """"
            speech = Process.Start(New ProcessStartInfo("espeak-ng", args) With {.UseShellExecute = False, .RedirectStandardInput = True})
            speech.StandardInput.Write(Text)
            speech.StandardInput.Close()
            If (Flags And SpeechVoiceSpeakFlags.SVSFlagsAsync) = 0 Then speech.WaitForExit()
            Return 1
        End Function

        ''' <summary>True once the speech has ended; -1 waits with no time limit.</summary>
        Public Function WaitUntilDone(ByVal msTimeout As Integer) As Boolean
            Return speech Is Nothing OrElse speech.WaitForExit(msTimeout)
        End Function

        Public Sub Pause()
            Signal("STOP")
        End Sub

        Public Sub [Resume]()
            Signal("CONT")
        End Sub

        Private Sub Signal(ByVal name As String)
            If Not WaitUntilDone(0) Then Process.Start("kill", "-" & name & " " & speech.Id).WaitForExit()
        End Sub
    End Class

End Namespace
