' Stand-in for the Windows Media Player ActiveX control (AxWMPLib / WMPLib), which is a renderer
' and a COM control that cannot be had here. It plays nothing: it only keeps the members the form
' calls, so the code runs. Setting URL "opens" at once, so the form's wait loops end.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace WMPLib
    Public Enum WMPOpenState
        wmposUndefined = 0
        wmposOpeningUnknownURL = 12
        wmposMediaOpen = 13
    End Enum
End Namespace

Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Private _url As String = ""
        Public Property OcxState As AxHost.State
        Public Property fullScreen As Boolean
        Public Property openState As WMPLib.WMPOpenState = WMPLib.WMPOpenState.wmposUndefined
        Public ReadOnly Property Ctlcontrols As New Controls
        Public ReadOnly Property currentPlaylist As New Playlist

        Public Property URL As String
            Get
                Return _url
            End Get
            Set(ByVal value As String)
                _url = value
                openState = WMPLib.WMPOpenState.wmposMediaOpen
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Class Controls
            Public ReadOnly Property currentItem As New Media
            Public Sub [stop]()
            End Sub
        End Class

        Public Class Media
            Public ReadOnly Property durationString As String = ""
            Public ReadOnly Property imageSourceWidth As Integer
            Public ReadOnly Property imageSourceHeight As Integer
        End Class

        Public Class Playlist
            Public Property name As String = ""
        End Class
    End Class
End Namespace
