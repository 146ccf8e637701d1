' Stand-in for the suite's LocucionVoz library (spoken help). There is no sound device here, so it
' speaks nothing: it only holds the five texts the forms give it (which audios to play and the text
' of its button).

Namespace Global.LocucionVoz

    Public Class LocucionVoz
        Inherits UserControl

        Public Property AudiosBotonAyuda As String = ""
        Public Property AudiosNomPrograma As String = ""
        Public Property AudiosTipoProgramaAyuda As String = ""
        Public Property CambiarTextoBoton As String = ""
        Public Property IdAudio As String = ""

    End Class

End Namespace
