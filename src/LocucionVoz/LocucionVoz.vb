' Header button that reads a text aloud: it plays the program's recording
' Audios/<AudiosNomPrograma>/<AudiosTipoProgramaAyuda>/<IdAudio>.wav from the startup folder.
Imports System.IO
Namespace LocucionVoz
    Public Class LocucionVoz
        Inherits UserControl
        Friend WithEvents cmdLocucion As New Button With {.Dock = DockStyle.Fill}

        Public Property AudiosBotonAyuda As String = ""
        Public Property AudiosNomPrograma As String = ""
        Public Property AudiosTipoProgramaAyuda As String = ""
        Public Property IdAudio As String = ""

        Public Property CambiarTextoBoton As String
            Get
                Return cmdLocucion.Text
            End Get
            Set(value As String)
                cmdLocucion.Text = value
            End Set
        End Property

        Public Sub New()
            Me.Controls.Add(cmdLocucion)
        End Sub

        Private Sub cmdLocucion_Click(sender As Object, e As EventArgs) Handles cmdLocucion.Click
            ' Path.Combine skips empty parts, so with the default properties the file sought is
            ' the startup folder's Audios/.wav; with AudiosNomPrograma "A",
            ' AudiosTipoProgramaAyuda "B" and IdAudio "7" it is Audios/A/B/7.wav.
            Dim sonido As New Media.SoundPlayer(Path.Combine(Application.StartupPath, "Audios", AudiosNomPrograma, AudiosTipoProgramaAyuda, IdAudio & ".wav"))
            ' Play loads the file before it returns and plays it on another thread, so a missing
            ' file throws here.
            sonido.Play()
        End Sub
    End Class
End Namespace
