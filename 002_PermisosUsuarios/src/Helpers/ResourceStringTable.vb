Namespace Helpers
''' <summary>
''' The strings AppGlobals reads by number are hidden from a reader of the first commit: their
''' table and its decoder are not part of it, and decoding them is not allowed. So there is no
''' table and no decoder here, and no plain text stands in their place: every number reads as an
''' empty string. What rests on them (the parameterless frmPermisosAutocobro start, LoadSessionUser,
''' GetDatabaseName, UpdatePanelVisibility and InitializeConnection's AppConnection) does not do
''' its job, as the project plan says.
''' </summary>
Friend Module ResourceStringTable
    Function ReadString(numero As Integer) As String
        Return ""
    End Function
End Module
End Namespace
