Imports System.Data.OleDb
Imports System.Globalization
Imports Helpers

Namespace PermisosUsuarios
Partial Class frmPermisos

    ''' <summary>
    ''' Starts True so the switches' CambiaValor raised while the form is built and loaded writes
    ''' nothing, as frmPermisosAutocobro's _Cargando.
    ''' </summary>
    Private _cargando As Boolean = True

#Region "Eventos"
    ''' <summary>
    ''' Colours, scales and translates the form as frmPermisosAutocobro does with the globals it
    ''' set, then shows what is saved: the session role's permissions and switches, and the session
    ''' user's Empleado row (Nothing when the user has none).
    ''' </summary>
    Private Sub frmPermisos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Colorizer.ColorearFormulario(Me)
        trvPermisos.BackColor = Colorizer.ObtenercolorTextBox
        trvPermisos.ForeColor = Colorizer.Obtenercolorletra
        Resizer.ObtenerDimensiones(BaseWidth, BaseHeight)
        Resizer.CambiarTamaño(Me, Me.Width, Me.Height, BaseWidth, BaseHeight, True)
        SaveWindowSize(sender, e)
        ApplyTranslation(Me)

        CargarPermisos()
        _cargando = True
        For Each opcion As btnOnOff In {BtnOnOffPrecioLupa, BtnOnOffDescuentoLupa, BtnOnOffStockMinimo}
            Dim filas As DataTable = Consulta("SELECT Valor FROM OpcionesRol WHERE Rol = ? AND Opcion = ?", SessionRole, opcion.Name)
            opcion.Valor = filas.Rows.Count > 0 AndAlso CInt(filas.Rows(0)("Valor")) <> 0
        Next
        _cargando = False

        Dim empleados As DataTable = Consulta("SELECT Clave, Recordatorio, ApellidoMadre, FechaNacimiento FROM Empleados WHERE Usuario = ?", SessionUser)
        If empleados.Rows.Count > 0 Then
            Dim fila As DataRow = empleados.Rows(0)
            _empleadoActual = New Empleado With {.Contraseña = fila("Clave").ToString, .Recordatorio = fila("Recordatorio").ToString,
                .ApellidoMadre = fila("ApellidoMadre").ToString, .FechaNacimiento = IIf(IsDBNull(fila("FechaNacimiento")), Date.MinValue, fila("FechaNacimiento"))}
        End If
    End Sub

    ''' <summary>
    ''' Replaces the session role's Permisos rows with one row per checked node.
    ''' </summary>
    Private Sub cmdAplicarCambios_Click(sender As Object, e As EventArgs) Handles cmdAplicarCambios.Click
        Ejecutar("DELETE FROM Permisos WHERE Rol = ?", SessionRole)
        For Each nodo As TreeNode In trvPermisos.Nodes
            If nodo.Checked Then
                Dim permiso As Permisos = PermisoDe(nodo)
                Ejecutar("INSERT INTO Permisos (Rol, Libreria, Formulario, Boton) VALUES (?, ?, ?, ?)", SessionRole, permiso.LibraryName, permiso.formulario, permiso.boton)
            End If
        Next
        lblCambios.Text = "Permisos guardados para el rol " & SessionRole
    End Sub

    ''' <summary>
    ''' Undoes the checks made since the last save.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CargarPermisos()
        lblCambios.Text = "Se han vuelto a marcar los permisos guardados"
    End Sub

    Private Sub BtnOnOffPrecioLupa_CambiaValor() Handles BtnOnOffPrecioLupa.CambiaValor
        GuardarOpcion(BtnOnOffPrecioLupa)
    End Sub

    Private Sub BtnOnOffDescuentoLupa_CambiaValor() Handles BtnOnOffDescuentoLupa.CambiaValor
        GuardarOpcion(BtnOnOffDescuentoLupa)
    End Sub

    Private Sub BtnOnOffStockMinimo_CambiaValor() Handles BtnOnOffStockMinimo.CambiaValor
        GuardarOpcion(BtnOnOffStockMinimo)
    End Sub

    Private Sub cmdCambiarContraseña_Click(sender As Object, e As EventArgs) Handles cmdCambiarContraseña.Click
        txtAntigua.Text = ""
        txtNueva.Text = ""
        txtConfirmacion.Text = ""
        frCambioContraseñas.Visible = True
        txtAntigua.Focus()
    End Sub

    ''' <summary>
    ''' Stores the new password only when the old one is the stored one and the new one, not
    ''' empty, is typed the same twice; otherwise says why and stores nothing.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If _empleadoActual Is Nothing OrElse txtAntigua.Text <> _empleadoActual.Contraseña Then
            MsgBox("La contraseña actual no es correcta.", MsgBoxStyle.Exclamation, lblTitulo.Text)
        ElseIf txtNueva.Text = "" Then
            MsgBox("La nueva contraseña no puede quedar vacía.", MsgBoxStyle.Exclamation, lblTitulo.Text)
        ElseIf txtNueva.Text <> txtConfirmacion.Text Then
            MsgBox("La confirmación no coincide con la nueva contraseña.", MsgBoxStyle.Exclamation, lblTitulo.Text)
        Else
            Ejecutar("UPDATE Empleados SET Clave = ? WHERE Usuario = ?", txtNueva.Text, SessionUser)
            _empleadoActual.Contraseña = txtNueva.Text
            frCambioContraseñas.Visible = False
            lblCambios.Text = "Contraseña cambiada"
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click, Button1.Click
        frCambioContraseñas.Visible = False
    End Sub

    Private Sub cmdRecuerdaPW_Click(sender As Object, e As EventArgs) Handles cmdRecuerdaPW.Click
        txtApellidoMadre.Text = ""
        panelError.Visible = False
        Panel8.Visible = True
        txtApellidoMadre.Focus()
    End Sub

    ''' <summary>
    ''' With the stored mother's surname (case, accents and outer blanks aside) and birth date, the
    ''' questions give way to the stored reminder; otherwise panelError says so.
    ''' </summary>
    Private Sub cmdAceptarFin_Click(sender As Object, e As EventArgs) Handles cmdAceptarFin.Click
        If _empleadoActual IsNot Nothing AndAlso String.Compare(Trim(txtApellidoMadre.Text), _empleadoActual.ApellidoMadre, CultureInfo.InvariantCulture, CompareOptions.IgnoreCase Or CompareOptions.IgnoreNonSpace) = 0 _
            AndAlso DateSerial(numAnyo.Value, numMes.Value, numDia.Value) = _empleadoActual.FechaNacimiento Then
            txtPWRecordatorio.Text = _empleadoActual.Recordatorio
            Panel8.Visible = False
            Panel3.Visible = True
        Else
            panelError.Visible = True
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        panelError.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Panel3.Visible = False
    End Sub

    Private Sub cmdCancelar2_Click(sender As Object, e As EventArgs) Handles cmdCancelar2.Click
        Panel8.Visible = False
    End Sub

    ''' <summary>
    ''' The help file name follows the text lblTitulo shows at click time, lowercased and without
    ''' blanks, as in frm_Principal.
    ''' </summary>
    Private Sub cmd_Ayuda_Click(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click
        Resizer.AbrirAyuda("", Application.StartupPath & "\" & LCase(Replace(lblTitulo.Text, " ", "")) & ".chm")
    End Sub

    Private Sub Bandera_Click(sender As Object, e As EventArgs) Handles Bandera.Click
        Dim cRegional As New ConfRegional.frm_Principal(DataConnection, SessionUser, SessionRole, Resizer, LanguageCode)
        cRegional.Show()
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub
#End Region

#Region "Funciones y Procedimientos"
    ''' <summary>
    ''' Checks the nodes of trvPermisos saved in Permisos for the session role, unchecks the rest.
    ''' </summary>
    Private Sub CargarPermisos()
        Dim guardados As New List(Of Permisos)
        For Each fila As DataRow In Consulta("SELECT Libreria, Formulario, Boton FROM Permisos WHERE Rol = ?", SessionRole).Rows
            guardados.Add(New Permisos(fila("Libreria").ToString, fila("Formulario").ToString, fila("Boton").ToString))
        Next
        For Each nodo As TreeNode In trvPermisos.Nodes
            nodo.Checked = guardados.Contains(PermisoDe(nodo))
        Next
    End Sub

    ''' <summary>
    ''' A node's Tag is "library|form|button"; the button is empty for a whole form.
    ''' </summary>
    Private Function PermisoDe(nodo As TreeNode) As Permisos
        Dim partes() As String = (nodo.Tag & "||").Split("|"c)
        Return New Permisos(partes(0), partes(1), partes(2))
    End Function

    ''' <summary>
    ''' Keeps a switch's value for the session role in OpcionesRol, unless the form is loading it.
    ''' </summary>
    Private Sub GuardarOpcion(opcion As btnOnOff)
        If _cargando Then Return
        Ejecutar("DELETE FROM OpcionesRol WHERE Rol = ? AND Opcion = ?", SessionRole, opcion.Name)
        Ejecutar("INSERT INTO OpcionesRol (Rol, Opcion, Valor) VALUES (?, ?, ?)", SessionRole, opcion.Name, If(opcion.Valor, 1, 0))
    End Sub

    Private Function Comando(sql As String, valores() As Object) As OleDbCommand
        Dim cmd As New OleDbCommand(sql, DataConnection)
        For Each valor As Object In valores
            cmd.Parameters.AddWithValue("?", valor)
        Next
        Return cmd
    End Function

    Private Function Consulta(sql As String, ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Dim adaptador As New OleDbDataAdapter(Comando(sql, valores))
        adaptador.Fill(tabla)
        Return tabla
    End Function

    Private Sub Ejecutar(sql As String, ParamArray valores() As Object)
        Comando(sql, valores).ExecuteNonQuery()
    End Sub
#End Region

End Class
End Namespace
