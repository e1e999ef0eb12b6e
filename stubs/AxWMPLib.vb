' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer and the WMPLib
' objects it hands out), which can't be had here: a device, so a plain control that keeps and shows
' what it was given to play. It plays nothing.
Imports System.ComponentModel

Namespace Global.WMPLib

    Public Class IWMPControls
        Public Property Playing As Boolean

        Public Sub play()
            Playing = True
        End Sub

        Public Sub [stop]()
            Playing = False
        End Sub
    End Class

    Public Class IWMPSettings
        Public ReadOnly Property Modes As New Dictionary(Of String, Boolean)

        Public Sub setMode(mode As String, value As Boolean)
            Modes(mode) = value
        End Sub
    End Class

    Public Class IWMPPlaylist
        Public ReadOnly Property Items As New List(Of String)

        Public Sub clear()
            Items.Clear()
        End Sub
    End Class
End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Label
        Implements ISupportInitialize

        Private _url As String = ""

        Public Property OcxState As AxHost.State
        Public ReadOnly Property Ctlcontrols As New Global.WMPLib.IWMPControls
        Public ReadOnly Property settings As New Global.WMPLib.IWMPSettings
        Public ReadOnly Property currentPlaylist As New Global.WMPLib.IWMPPlaylist

        Public Sub New()
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        ''' <summary>Like the player with autoStart on: a new URL replaces the playlist and starts.</summary>
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                currentPlaylist.clear()
                If _url = "" Then
                    Ctlcontrols.stop()
                Else
                    currentPlaylist.Items.Add(_url)
                    Ctlcontrols.play()
                End If
                Text = _url
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
