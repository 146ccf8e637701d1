' Keeps the permissions form's layout and colours in step with user resizing and with the zoom and
' flag controls, sharing size state and helper objects through Helpers.AppGlobals. ResizeBegin
' stores the current size as a baseline. When a drag ends, or the window is maximized, the form is
' set back to that baseline and the Resizer is handed both the baseline and the newly chosen size.
' The size left after that call becomes the next baseline. Hovering a zoom button or the flag
' shows its info label, and a one-shot timer sizes Frame4 against the language list.
Namespace PermisosUsuarios
Partial Class frmPermisos
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Records the current size as the baseline that the resize handlers read from BaseWidth and
    ''' BaseHeight.
    ''' </summary>
    Private Sub SaveWindowSize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ResizeBegin
        Helpers.AppGlobals.BaseWidth = Me.Width
        Helpers.AppGlobals.BaseHeight = Me.Height
    End Sub

    Private Sub OnFormResize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        ' The size the user dragged to is captured before the form is put back to the baseline, so
        ' both sizes are available for the Resizer call.
        Dim anchoAnterior As Double
        Dim altoAnterior As Double
        anchoAnterior = Me.Width
        altoAnterior = Me.Height
        Me.Width = Helpers.AppGlobals.BaseWidth
        Me.Height = Helpers.AppGlobals.BaseHeight
        ' Baseline width and height come first, then the dragged-to size; with an 800x600 baseline
        ' dragged to 1000x750, the call receives 800, 600, 1000, 750.
        Helpers.AppGlobals.Resizer.CambiarTamaño(Me, Helpers.AppGlobals.BaseWidth, Helpers.AppGlobals.BaseHeight, anchoAnterior, altoAnterior, False)
        ' Whatever size the form has after the call becomes the baseline for the next resize.
        Helpers.AppGlobals.BaseWidth = Me.Width
        Helpers.AppGlobals.BaseHeight = Me.Height
    End Sub


    ''' <summary>
    ''' Resize fires on every size change, but only the maximized state is handled here; maximizing
    ''' does not raise ResizeBegin, so the baseline is the one left by the last drag.
    ''' </summary>
    Private Sub OnFormResizeMaximized(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Maximized Then
            Dim anchoAnterior As Double
            Dim altoAnterior As Double
            anchoAnterior = Me.Width
            altoAnterior = Me.Height
            Me.Width = Helpers.AppGlobals.BaseWidth
            Me.Height = Helpers.AppGlobals.BaseHeight
            Helpers.AppGlobals.Resizer.CambiarTamaño(Me, Helpers.AppGlobals.BaseWidth, Helpers.AppGlobals.BaseHeight, anchoAnterior, altoAnterior, False)
            Helpers.AppGlobals.BaseWidth = Me.Width
            Helpers.AppGlobals.BaseHeight = Me.Height
        End If
    End Sub

    ''' <summary>
    ''' The zoom buttons go to different helpers: this one to the Resizer, the second to the
    ''' Colorizer.
    ''' </summary>
    Private Sub OnZoom1Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom1.Click
        Helpers.AppGlobals.Resizer.ReducirResolucion(Me)
    End Sub
    ''' <summary>
    ''' Each info label is shown while the pointer moves over its control and hidden when the
    ''' pointer leaves.
    ''' </summary>
    Private Sub OnZoom1MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = True
    End Sub

    Private Sub OnZoom1MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub
    Private Sub OnZoom2MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub

    Private Sub OnZoom2MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub

    Private Sub OnZoom3MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub

    Private Sub OnZoom3MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub

    Private Sub OnZoom4MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub

    Private Sub OnBanderaMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub
    Private Sub OnBanderaMouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub


    Private Sub OnZoom2Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom2.Click
        ' The tree view's colours are set by hand after the form is recoloured, using the
        ' Colorizer's text-box and letter colours.
        Helpers.AppGlobals.Colorizer.AumentarIndicecol()
        Helpers.AppGlobals.Colorizer.ColorearFormulario(Me)
        trvPermisos.BackColor = Helpers.AppGlobals.Colorizer.ObtenercolorTextBox
        trvPermisos.ForeColor = Helpers.AppGlobals.Colorizer.Obtenercolorletra
    End Sub

    Private Sub OnZoom3Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fr_Zoom3.Click

    End Sub

    Private Sub OnIdiomasTick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrIdiomas.Tick
        ' Disabling the timer first makes this run once per enabling; Frame4 ends 200 units above
        ' the language list's top, so a Top of 900 gives a height of 700.
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 200
    End Sub

End Class
End Namespace
