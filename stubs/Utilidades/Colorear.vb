' Stand-in for the suite's Utilidades library (class Colorear): a few colour schemes for the forms.
' The scheme chosen for a key (nombre) is kept in the data file, table Colores(Clave, Indice), so
' it is chosen again at the next start. Restricciones(Formulario, Modificar) says which forms do
' not let the user edit.
Imports System.Data.OleDb

Namespace Global.Utilidades

    Public Class Colorear

        Private Class Esquema
            Public Fondo, Panel, Letra, CajaTexto, LetraCaja, Foco, FondoBoton, MarcoBoton, CabeceraGrid As Color

            Public Sub New(fondo As Color, panel As Color, letra As Color, cajaTexto As Color, letraCaja As Color, foco As Color, fondoBoton As Color, marcoBoton As Color, cabeceraGrid As Color)
                Me.Fondo = fondo : Me.Panel = panel : Me.Letra = letra
                Me.CajaTexto = cajaTexto : Me.LetraCaja = letraCaja : Me.Foco = foco
                Me.FondoBoton = fondoBoton : Me.MarcoBoton = marcoBoton : Me.CabeceraGrid = cabeceraGrid
            End Sub
        End Class

        Private Shared ReadOnly Esquemas As Esquema() = {
            New Esquema(Color.FromArgb(235, 241, 250), Color.FromArgb(214, 226, 244), Color.FromArgb(20, 40, 80), Color.White, Color.Black,
                        Color.FromArgb(255, 250, 205), Color.FromArgb(190, 210, 240), Color.FromArgb(40, 80, 160), Color.FromArgb(60, 100, 170)),
            New Esquema(Color.FromArgb(238, 246, 236), Color.FromArgb(214, 234, 208), Color.FromArgb(30, 70, 30), Color.White, Color.Black,
                        Color.FromArgb(255, 245, 200), Color.FromArgb(186, 220, 176), Color.FromArgb(60, 130, 60), Color.FromArgb(80, 140, 80)),
            New Esquema(Color.FromArgb(250, 240, 230), Color.FromArgb(240, 222, 200), Color.FromArgb(90, 45, 10), Color.White, Color.Black,
                        Color.FromArgb(255, 235, 205), Color.FromArgb(235, 200, 160), Color.FromArgb(170, 90, 30), Color.FromArgb(180, 100, 40))}

        Private ReadOnly _conexion As OleDbConnection
        Private ReadOnly _nombre As String
        Private _indice As Integer

        ''' <summary>Reads the scheme kept for nombre; the first one when none is kept.</summary>
        Public Sub New(conn As OleDbConnection, usuario As String, clave As String, nombre As String)
            _conexion = conn
            _nombre = nombre
            Using cmd As New OleDbCommand("SELECT Indice FROM Colores WHERE Clave = ?", _conexion)
                cmd.Parameters.AddWithValue("Clave", _nombre)
                Dim valor As Object = cmd.ExecuteScalar()
                If valor IsNot Nothing AndAlso Not IsDBNull(valor) Then _indice = CInt(valor) Mod Esquemas.Length
            End Using
        End Sub

        Private ReadOnly Property Actual As Esquema
            Get
                Return Esquemas(_indice)
            End Get
        End Property

        ''' <summary>Paints the form and its controls, recursively, in the current scheme.</summary>
        Public Sub ColorearFormulario(formulario As Form)
            formulario.BackColor = Actual.Fondo
            formulario.ForeColor = Actual.Letra
            Pintar(formulario)
        End Sub

        ''' <summary>Moves to the next scheme (after the last, the first) and keeps it.</summary>
        Public Sub AumentarIndicecol()
            _indice = (_indice + 1) Mod Esquemas.Length
            Dim cambiadas As Integer
            Using cmd As New OleDbCommand("UPDATE Colores SET Indice = ? WHERE Clave = ?", _conexion)
                cmd.Parameters.AddWithValue("Indice", _indice)
                cmd.Parameters.AddWithValue("Clave", _nombre)
                cambiadas = cmd.ExecuteNonQuery()
            End Using
            If cambiadas = 0 Then
                Using cmd As New OleDbCommand("INSERT INTO Colores (Clave, Indice) VALUES (?, ?)", _conexion)
                    cmd.Parameters.AddWithValue("Clave", _nombre)
                    cmd.Parameters.AddWithValue("Indice", _indice)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        ''' <summary>True (the user may edit) unless Restricciones holds Modificar = 0 for the form.</summary>
        Public Function ObtenerRestriccionModificar(nombreForm As String) As Boolean
            Using cmd As New OleDbCommand("SELECT COUNT(*) FROM Restricciones WHERE Formulario = ? AND Modificar = 0", _conexion)
                cmd.Parameters.AddWithValue("Formulario", nombreForm)
                Return CInt(cmd.ExecuteScalar()) = 0
            End Using
        End Function

        Public Function ObtenerColor_MarcoBoton() As Color
            Return Actual.MarcoBoton
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return Actual.Foco
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Actual.CajaTexto
        End Function

        Public Function Obtenercolorletra() As Color
            Return Actual.Letra
        End Function

        Public Function ObtenercolorFondoBoton() As Color
            Return Actual.FondoBoton
        End Function

        Public Function ObtenerColor_Cabecera_Grid() As Color
            Return Actual.CabeceraGrid
        End Function

        ''' <summary>
        ''' Panels and group boxes, labels, text boxes and lists, buttons. A control of another
        ''' library (a switch, a touch panel, a help button) keeps its own look: it is neither
        ''' painted nor entered.
        ''' </summary>
        Private Sub Pintar(padre As Control)
            For Each c As Control In padre.Controls
                If c.GetType().Assembly IsNot GetType(Control).Assembly Then Continue For
                If TypeOf c Is Panel OrElse TypeOf c Is GroupBox OrElse TypeOf c Is TabPage Then
                    c.BackColor = Actual.Panel
                    c.ForeColor = Actual.Letra
                ElseIf TypeOf c Is TextBoxBase OrElse TypeOf c Is ListControl Then
                    c.BackColor = Actual.CajaTexto
                    c.ForeColor = Actual.LetraCaja
                ElseIf TypeOf c Is Button Then
                    Dim boton As Button = CType(c, Button)
                    boton.BackColor = Actual.FondoBoton
                    boton.ForeColor = Actual.Letra
                    boton.FlatAppearance.BorderColor = Actual.MarcoBoton
                ElseIf TypeOf c Is Label OrElse TypeOf c Is ButtonBase Then
                    c.ForeColor = Actual.Letra
                End If
                Pintar(c)
            Next
        End Sub
    End Class

End Namespace
