' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer and WMPLib),
' which needs COM and Windows. It plays nothing, as there is no sound device here: it writes what it
' was asked to play, and at what volume, to standard error.
Imports System.ComponentModel

Namespace Global.WMPLib

    Public Class IWMPSettings
        Public Property volume As Integer = 50
    End Class
End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Private playUrl As String

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public ReadOnly Property settings As New WMPLib.IWMPSettings

        ' Setting the URL starts playing it, as the control does with autoStart on.
        Public Property URL As String
            Get
                Return playUrl
            End Get
            Set(ByVal value As String)
                playUrl = value
                Console.Error.WriteLine("Windows Media Player stand-in: play " & value & " at volume " & settings.volume)
            End Set
        End Property

        ' The control has no ActiveX state to load here.
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
