Imports System.IO
Imports Mono.Data.Sqlite
Imports FormasPago

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Fresh sample data files, frm_Principal opened on one as a host opens it, and the modal windows a
''' click opens.
''' </summary>
Module Datos
    ''' <summary>A new data file made from sql/datos.sql, in a folder of its own.</summary>
    Function NuevoFichero() As String
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "fp" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Dim ruta As String = Path.Combine(carpeta, "Datos.mdb")
        Ejecutar(ruta, File.ReadAllText(Path.Combine(Application.StartupPath, "datos.sql")))
        Return ruta
    End Function

    Function Ejecutar(ruta As String, sql As String) As Object
        Using cn As New SqliteConnection("Data Source=" & ruta)
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>An open connection of the program's own data classes (their type can't be named here).</summary>
    Function Conexion(ruta As String) As Object
        Dim tipo As Type = GetType(frm_Principal).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        Dim cn As Object = Activator.CreateInstance(tipo, New Object() {c_Var.cADO & ruta})
        cn.Open()
        Return cn
    End Function

    Function Abrir(ruta As String, Optional idioma As String = "") As frm_Principal
        For Each abierta As Form In Application.OpenForms.Cast(Of Form).ToList()
            abierta.Close()
        Next
        Dim cn As Object = Conexion(ruta)
        Dim f As frm_Principal = frm_Principal.Instance(cn, "demo", "0000", New Utilidades.Redimensionar(cn, "demo", "0000"), idioma)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Runs accion and answers the first modal window that opens meanwhile with responder (by
    ''' default it closes it). Returns that window's name, text and labels, or Nothing.
    ''' </summary>
    Function Ventana(accion As Action, Optional responder As Action(Of Form) = Nothing) As String
        Dim visto As String = Nothing
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   Dim nueva As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                   If nueva Is Nothing Then Return
                                   reloj.Stop()
                                   visto = nueva.Name & "|" & nueva.Text & "|" & Textos(nueva) & "|" & Mensaje(nueva)
                                   If responder Is Nothing Then nueva.Close() Else responder(nueva)
                               End Sub
        reloj.Start()
        accion()
        Application.DoEvents()
        reloj.Stop()
        Return visto
    End Function

    ''' <summary>Types the file name into the open dialog and accepts it.</summary>
    Sub ElegirFichero(dialogo As Form, ruta As String)
        Todos(dialogo).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
        CType(dialogo.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>Picks the line in a list window and accepts, or cancels when linea is Nothing.</summary>
    Sub Responder(ventana As Form, linea As String)
        If linea Is Nothing Then
            CType(ventana.CancelButton, Button).PerformClick()
        Else
            Dim lista As ListBox = Todos(ventana).OfType(Of ListBox).First()
            lista.SelectedItem = linea
            CType(ventana.AcceptButton, Button).PerformClick()
        End If
    End Sub

    ''' <summary>The payment-method buttons the touch panel shows.</summary>
    Function Botones(f As frm_Principal) As List(Of PanelTactil.ObjetoPanel)
        Return Todos(f.panelFormasPago).OfType(Of PanelTactil.ObjetoPanel).ToList()
    End Function

    Private Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ''' <summary>The text a message box draws itself (Mono's MessageBoxForm keeps it in a field).</summary>
    Private Function Mensaje(ventana As Form) As String
        Dim campo As Reflection.FieldInfo = ventana.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(campo Is Nothing, "", campo.GetValue(ventana))
    End Function

    Private Function Textos(c As Control) As String
        Return String.Join("|", c.Controls.Cast(Of Control).Select(Function(x) x.Text & Textos(x)))
    End Function

    Sub Cerrar(f As Form)
        f.Close()
        Application.DoEvents()
    End Sub
End Module
