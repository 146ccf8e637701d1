' Stand-in for the suite's Utilidades library (class Idiomas): puts a form's texts in the language
' of the data file (ConfiguracionMoneda, Identificador 0), read from its table
' Idiomas(Idioma, Formulario, Control, Texto). A control without a row keeps its own text.
Imports System.Data.OleDb

Namespace Global.Utilidades

    Public Class Idiomas
        Public Sub New()
        End Sub

        ''' <summary>Sets the Text of the form (Control = form name) and of its controls, recursively.</summary>
        Public Sub TraducirFormulario(conn As OleDbConnection, formulario As Form)
            Dim idioma As Object
            Using cmd As New OleDbCommand("SELECT Descripcion FROM ConfiguracionMoneda WHERE Identificador = 0", conn)
                idioma = cmd.ExecuteScalar()
            End Using
            If idioma Is Nothing OrElse IsDBNull(idioma) Then Return

            Dim textos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim cmdTextos As New OleDbCommand("SELECT Control, Texto FROM Idiomas WHERE Idioma = ? AND Formulario = ?", conn)
            cmdTextos.Parameters.AddWithValue("Idioma", CStr(idioma))
            cmdTextos.Parameters.AddWithValue("Formulario", formulario.Name)
            Dim tabla As New DataTable()
            Dim adaptador As New OleDbDataAdapter(cmdTextos)
            adaptador.Fill(tabla)
            For Each fila As DataRow In tabla.Rows
                If Not IsDBNull(fila("Control")) AndAlso Not IsDBNull(fila("Texto")) Then textos(CStr(fila("Control"))) = CStr(fila("Texto"))
            Next

            If textos.ContainsKey(formulario.Name) Then formulario.Text = textos(formulario.Name)
            Traducir(formulario, textos)
        End Sub

        Private Shared Sub Traducir(padre As Control, textos As Dictionary(Of String, String))
            For Each c As Control In padre.Controls
                If c.Name <> "" AndAlso textos.ContainsKey(c.Name) Then c.Text = textos(c.Name)
                Traducir(c, textos)
            Next
        End Sub
    End Class

End Namespace
