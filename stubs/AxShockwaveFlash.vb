' Stand-in for the Shockwave Flash ActiveX player (AxShockwaveFlashObjects), which cannot be had
' here: a plain control that keeps the movie address and the variables handed to it and plays
' nothing. No movie runs, so it never raises FSCommand by itself.
Imports System.ComponentModel

Namespace AxShockwaveFlashObjects

    Public Class _IShockwaveFlashEvents_FSCommandEvent
        Public command As String
        Public args As String

        Public Sub New(ByVal command As String, ByVal args As String)
            Me.command = command
            Me.args = args
        End Sub
    End Class

    Public Delegate Sub _IShockwaveFlashEvents_FSCommandEventHandler(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent)

    Public Class AxShockwaveFlash
        Inherits Control
        Implements ISupportInitialize

        Public Event FSCommand As _IShockwaveFlashEvents_FSCommandEventHandler

        Public Property Movie As String = ""
        Public Property OcxState As AxHost.State
        Public Property ContainingControl As ContainerControl
        Private ReadOnly Variables As New System.Collections.Generic.Dictionary(Of String, Object)
        Private Playing As Boolean

        Public Sub New()
            BackColor = Color.White
        End Sub

        Public Sub Play()
            Playing = True
        End Sub

        Public Sub SetVariable(ByVal name As String, ByVal value As Object)
            Variables(name) = value
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
