' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer), which needs
' COM on Windows. It plays no sound: it keeps what it is told and writes each change to standard output.
Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public OcxState As System.Windows.Forms.AxHost.State
        Public ReadOnly settings As New WMPSettings
        Public ReadOnly Ctlcontrols As New WMPControls
        Private songUrl As String

        Public Property URL() As String
            Get
                Return songUrl
            End Get
            Set(ByVal value As String)
                songUrl = value
                Console.WriteLine("player: playing " & value & " at volume " & settings.volume)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class WMPSettings
        Private level As Integer

        Public Property volume() As Integer
            Get
                Return level
            End Get
            Set(ByVal value As Integer)
                level = value
                Console.WriteLine("player: volume " & value)
            End Set
        End Property
    End Class

    Public Class WMPControls
        Public Sub [stop]()
            Console.WriteLine("player: stopped")
        End Sub
    End Class

End Namespace
