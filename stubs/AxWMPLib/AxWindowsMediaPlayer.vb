' Stand-in for AxWMPLib.AxWindowsMediaPlayer, the media player device of the main window. It plays
' no sound: URL and Ctlcontrols.play() / .stop() change the state label it shows.
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private mState As New Label
        Private mURL As String = ""
        Private mControls As PlayerControls

        Public Sub New()
            mState.Dock = DockStyle.Fill
            mState.Text = "Stopped"
            Me.Controls.Add(mState)
            mControls = New PlayerControls(Me)
        End Sub

        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' The file to play.
        ''' </summary>
        Public Property URL As String
            Get
                Return mURL
            End Get
            Set(ByVal value As String)
                mURL = value
                mState.Text = "Ready: " & FileName()
            End Set
        End Property

        Public ReadOnly Property Ctlcontrols As PlayerControls
            Get
                Return mControls
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private Function FileName() As String
            Return mURL.Substring(mURL.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        End Function

        ''' <summary>
        ''' The player's play and stop commands. Play of a file that is not there shows it as not found.
        ''' </summary>
        Public Class PlayerControls
            Private mPlayer As AxWindowsMediaPlayer

            Friend Sub New(ByVal player As AxWindowsMediaPlayer)
                mPlayer = player
            End Sub

            Public Sub play()
                If System.IO.File.Exists(mPlayer.mURL) Then
                    mPlayer.mState.Text = "Playing: " & mPlayer.FileName()
                Else
                    mPlayer.mState.Text = "Not found: " & mPlayer.FileName()
                End If
            End Sub

            Public Sub [stop]()
                mPlayer.mState.Text = "Stopped"
            End Sub
        End Class
    End Class

End Namespace
