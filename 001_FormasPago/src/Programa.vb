''' <summary>
''' Start of FormasPago.exe: frm_Principal through its own parameterless New(), which reads the
''' local reports file and asks for the data file.
''' </summary>
Module Programa
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frm_Principal())
    End Sub
End Module
