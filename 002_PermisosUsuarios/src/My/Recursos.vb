' The project's own resources that the designers read: plain values.
Namespace My.Resources
    Friend Module General
        ''' <summary>Line of the utility buttons the switches of frmPermisos belong to.</summary>
        Friend Const Botones_Utilidades As Integer = 1
    End Module
End Namespace

Namespace My.Resources.LS.Vectores
    ''' <summary>Names of the audios LocucionVoz plays for frmPermisos.</summary>
    Friend Module Audios
        Friend Const NP_PermisosUsuar As String = "NP_PermisosUsuar"
        Friend Const PNT_Prg As String = "PNT_Prg"
    End Module
End Namespace

Namespace My.Resources.LS.LocucionVoz
    Friend Module General
        ''' <summary>Caption of LocucionVoz's button.</summary>
        Friend Const CambiarTextoBoton As String = "Escuchar"
    End Module
End Namespace
