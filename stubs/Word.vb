' Stand-in for Microsoft Word's interop library: Word is a host program that can't be had here
' and is not rebuilt. A document holds plain text; only the members that frmMain calls are here,
' and the spelling and grammar checks leave the text as it is, since Word's dialogs are not
' rebuilt.

Namespace Microsoft.Office.Interop.Word

    Public Enum WdWindowState
        wdWindowStateNormal = 0
    End Enum

    Public Class Application
        Public ReadOnly Property Documents As New Documents
        Public Property Visible As Boolean
        Public Property WindowState As WdWindowState
        Public Property Top As Integer

        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        Public Function Add() As Document
            Return New Document
        End Function

        ''' <summary>
        ''' Reads an RTF file as its plain text and any other file as plain text; a binary Word 97
        ''' file is not read. The options take Word's optional Open arguments, which change nothing.
        ''' </summary>
        Public Function Open(ByVal FileName As Object, ByVal ParamArray Options() As Object) As Document
            Dim doc As New Document
            doc.Content.Text = IO.File.ReadAllText(FileName)
            If doc.Content.Text.StartsWith("{\rtf") Then
                Using converter As New RichTextBox
                    converter.Rtf = doc.Content.Text
                    doc.Content.Text = converter.Text
                End Using
            End If
            Return doc
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Content As New Range
        Public ReadOnly Property ActiveWindow As New Window(Me)
        Public Property Saved As Boolean

        Public Sub Activate()
        End Sub

        Public Sub CheckSpelling()
        End Sub

        Public Sub CheckGrammar()
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Range
        Friend Text As String = ""

        ''' <summary>Takes the clipboard's text in place of the range's.</summary>
        Public Sub Paste()
            Text = Clipboard.GetText()
        End Sub

        Public Sub Copy()
            Clipboard.SetDataObject(Text, True)
        End Sub
    End Class

    Public Class Window
        Public ReadOnly Property Selection As Selection

        Friend Sub New(ByVal doc As Document)
            Selection = New Selection(doc)
        End Sub
    End Class

    Public Class Selection
        Private ReadOnly doc As Document
        Private selected As New Range

        Friend Sub New(ByVal doc As Document)
            Me.doc = doc
        End Sub

        Public Sub WholeStory()
            selected = doc.Content
        End Sub

        Public Sub Copy()
            selected.Copy()
        End Sub
    End Class

End Namespace
