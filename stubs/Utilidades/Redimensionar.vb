' Stand-in for the suite's Utilidades library (class Redimensionar): scales a form and all its
' controls (place, size, font) to a new size, e.g. the display's, and opens the help file.
Imports System.Data.OleDb
Imports System.IO

Namespace Global.Utilidades

    Public Class Redimensionar
        ''' <summary>Share of the size that ReducirResolucion keeps.</summary>
        Private Const Reduccion As Double = 0.9

        Public Sub New(conn As OleDbConnection, usuario As String, clave As String)
        End Sub

        ''' <summary>Size of the primary display's working area (without the task bar).</summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            ancho = area.Width
            alto = area.Height
        End Sub

        ''' <summary>
        ''' Scales the form and, recursively, every control in it by destino / origen: size,
        ''' place (not the form's own place) and font (by the smaller of both factors). A form that
        ''' is maximized or minimized keeps its window size, only its controls are scaled. The flag
        ''' is not used by the stand-in.
        ''' </summary>
        Public Sub CambiarTamaño(formulario As Form, anchoOrigen As Double, altoOrigen As Double, anchoDestino As Double, altoDestino As Double, flag As Boolean)
            If formulario Is Nothing OrElse anchoOrigen <= 0 OrElse altoOrigen <= 0 OrElse anchoDestino <= 0 OrElse altoDestino <= 0 Then Return
            Dim fx As Double = anchoDestino / anchoOrigen
            Dim fy As Double = altoDestino / altoOrigen
            Dim ff As Double = Math.Min(fx, fy)

            Dim controles As New List(Of Control)
            Reunir(formulario, controles)
            ' Fonts are worked out from the sizes before any change, so a control that takes its
            ' font from its parent is not scaled twice. A container's own font (form, user
            ' control) is left alone: changing it would make it scale its controls by itself.
            Dim fuentes As New List(Of Font)
            For Each c As Control In controles
                fuentes.Add(If(TypeOf c Is ContainerControl, Nothing, Escalar(c.Font, ff)))
            Next
            ' Anchored controls would move or stretch when their parent changes size: they are
            ' pinned to the top left while scaling and get their anchors back afterwards.
            Dim anclas As New List(Of AnchorStyles)
            For Each c As Control In controles
                anclas.Add(c.Anchor)
                If c.Dock = DockStyle.None Then c.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Next

            formulario.SuspendLayout()
            If formulario.WindowState = FormWindowState.Normal Then
                formulario.Size = New Size(CInt(formulario.Width * fx), CInt(formulario.Height * fy))
            End If
            For i As Integer = 0 To controles.Count - 1
                Dim c As Control = controles(i)
                c.Bounds = New Rectangle(CInt(c.Left * fx), CInt(c.Top * fy), CInt(c.Width * fx), CInt(c.Height * fy))
                If fuentes(i) IsNot Nothing Then c.Font = fuentes(i)
            Next
            For i As Integer = 0 To controles.Count - 1
                If controles(i).Dock = DockStyle.None Then controles(i).Anchor = anclas(i)
            Next
            formulario.ResumeLayout(True)
        End Sub

        ''' <summary>Makes the form and its controls a step (10 %) smaller.</summary>
        Public Sub ReducirResolucion(formulario As Form)
            CambiarTamaño(formulario, formulario.Width, formulario.Height, formulario.Width * Reduccion, formulario.Height * Reduccion, False)
        End Sub

        ''' <summary>
        ''' Opens the help file at ruta with the program the system has for it; tells the user when
        ''' there is no such file. buscar (the topic) is not used by the stand-in.
        ''' </summary>
        Public Sub AbrirAyuda(buscar As String, ruta As String)
            Dim fichero As String = If(ruta, "").Replace("\"c, Path.DirectorySeparatorChar)
            If fichero <> "" AndAlso File.Exists(fichero) Then
                Try
                    Process.Start(fichero)
                Catch ex As Exception
                    MsgBox("No se ha podido abrir la ayuda: " & ex.Message, MsgBoxStyle.Exclamation, "Ayuda")
                End Try
            Else
                MsgBox("No se encuentra el fichero de ayuda: " & ruta, MsgBoxStyle.Information, "Ayuda")
            End If
        End Sub

        ''' <summary>Every control inside padre, parents before their children.</summary>
        Private Shared Sub Reunir(padre As Control, lista As List(Of Control))
            For Each hijo As Control In padre.Controls
                lista.Add(hijo)
                Reunir(hijo, lista)
            Next
        End Sub

        Private Shared Function Escalar(fuente As Font, factor As Double) As Font
            Dim tamaño As Single = CSng(Math.Max(1.0, fuente.Size * factor))
            Return New Font(fuente.FontFamily, tamaño, fuente.Style, fuente.Unit)
        End Function
    End Class

End Namespace
