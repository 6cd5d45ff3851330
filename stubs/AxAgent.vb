' Stand-in for the Agent ActiveX control (AxAgentObjects.AxAgent), a Windows control that
' can't be had here: a plain control that keeps its OcxState and shows nothing.

Namespace AxAgentObjects

    Public Class AxAgent
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
