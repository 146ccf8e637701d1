' Stand-in for the suite's BotonAyuda library: a help button that opens its help web page
' (WebAyuda) with the system's browser.

Namespace Global.BotonAyuda

    Public Class BotonAyuda
        Inherits Button

        ''' <summary>Address of the help page; a click opens it when set.</summary>
        Public Property WebAyuda As String

        Public Sub New()
            Text = "?"
            Size = New Size(40, 40)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If String.IsNullOrEmpty(WebAyuda) Then Return
            Process.Start(New ProcessStartInfo(WebAyuda) With {.UseShellExecute = True})
        End Sub
    End Class

End Namespace
