' Stand-in for the suite's PanelTactil library: ObjetoPanel is one touch button of a PanelTactil, a
' button (its colour or its image) in a border of ColorMarcoBoton, with a label for its text. A
' click raises ClickBoton with the ObjetoPanel itself, so the handler can read its Valor.

Namespace Global.PanelTactil

    Public Class ObjetoPanel
        Inherits UserControl

        Friend WithEvents cmdBoton As New Button()
        Friend WithEvents marco As New Panel()
        Friend WithEvents lblTexto As New Label()

        Private _colorBoton As Color = Color.Transparent
        Private _colorMarco As Color = Color.Black
        Private _imagen As Image
        Private _modoImagen As PictureBoxSizeMode = PictureBoxSizeMode.Zoom
        Private _mostrarImagen As Boolean = True
        Private _conColor As Boolean = True

        ''' <summary>Raised by a click on the button; valor is this ObjetoPanel.</summary>
        Public Event ClickBoton(sender As Object, valor As Object)

        ''' <summary>What the caller keeps with the button (frm_Principal: its FormaPago).</summary>
        Public Property Valor As Object

        Public Sub New()
            Size = New Size(90, 90)
            cmdBoton.Name = "cmdBoton"
            cmdBoton.Dock = DockStyle.Fill
            cmdBoton.FlatStyle = FlatStyle.Flat
            cmdBoton.FlatAppearance.BorderSize = 0
            marco.Name = "marco"
            marco.Dock = DockStyle.Fill
            marco.Padding = New Padding(2)
            marco.Controls.Add(cmdBoton)
            lblTexto.Name = "lblTexto"
            lblTexto.Dock = DockStyle.Bottom
            lblTexto.Height = 20
            lblTexto.AutoEllipsis = True
            lblTexto.TextAlign = ContentAlignment.MiddleCenter
            Controls.Add(marco)
            Controls.Add(lblTexto)
            Pintar()
        End Sub

        Public Property TextoLabel As String
            Get
                Return lblTexto.Text
            End Get
            Set(value As String)
                lblTexto.Text = value
            End Set
        End Property

        Public Property VisibleLabel As Boolean
            Get
                Return lblTexto.Visible
            End Get
            Set(value As Boolean)
                lblTexto.Visible = value
            End Set
        End Property

        Public Property AlineacionTextoLabel As ContentAlignment
            Get
                Return lblTexto.TextAlign
            End Get
            Set(value As ContentAlignment)
                lblTexto.TextAlign = value
            End Set
        End Property

        Public Property ColorLetraLabel As Color
            Get
                Return lblTexto.ForeColor
            End Get
            Set(value As Color)
                lblTexto.ForeColor = value
            End Set
        End Property

        Public Property TextoBoton As String
            Get
                Return cmdBoton.Text
            End Get
            Set(value As String)
                cmdBoton.Text = value
            End Set
        End Property

        Public Property FuenteTextoBoton As Font
            Get
                Return cmdBoton.Font
            End Get
            Set(value As Font)
                cmdBoton.Font = value
            End Set
        End Property

        ''' <summary>The button's colour, shown while the panel shows colours.</summary>
        Public Property ColorBoton As Color
            Get
                Return _colorBoton
            End Get
            Set(value As Color)
                _colorBoton = value
                Pintar()
            End Set
        End Property

        ''' <summary>The colour of the button's border.</summary>
        Public Property ColorMarcoBoton As Color
            Get
                Return _colorMarco
            End Get
            Set(value As Color)
                _colorMarco = value
                Pintar()
            End Set
        End Property

        ''' <summary>The button's image, shown while the panel shows images.</summary>
        Public Property ImagenPictureBox As Image
            Get
                Return _imagen
            End Get
            Set(value As Image)
                _imagen = value
                Pintar()
            End Set
        End Property

        ''' <summary>How the image fits the button, as a PictureBox would fit it.</summary>
        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode
            Get
                Return _modoImagen
            End Get
            Set(value As PictureBoxSizeMode)
                _modoImagen = value
                Pintar()
            End Set
        End Property

        ''' <summary>False: no image even while the panel shows images.</summary>
        Public Property MostrarImagen As Boolean
            Get
                Return _mostrarImagen
            End Get
            Set(value As Boolean)
                _mostrarImagen = value
                Pintar()
            End Set
        End Property

        ''' <summary>Set by the PanelTactil: True shows ColorBoton, False shows ImagenPictureBox.</summary>
        Friend Property ConColor As Boolean
            Get
                Return _conColor
            End Get
            Set(value As Boolean)
                _conColor = value
                Pintar()
            End Set
        End Property

        Private Sub Pintar()
            marco.BackColor = _colorMarco
            If _conColor Then
                cmdBoton.BackgroundImage = Nothing
                cmdBoton.BackColor = If(_colorBoton.A = 0, SystemColors.Control, _colorBoton)
            Else
                cmdBoton.BackColor = SystemColors.Control
                cmdBoton.BackgroundImage = If(_mostrarImagen, _imagen, Nothing)
                Select Case _modoImagen
                    Case PictureBoxSizeMode.StretchImage
                        cmdBoton.BackgroundImageLayout = ImageLayout.Stretch
                    Case PictureBoxSizeMode.CenterImage
                        cmdBoton.BackgroundImageLayout = ImageLayout.Center
                    Case PictureBoxSizeMode.Zoom
                        cmdBoton.BackgroundImageLayout = ImageLayout.Zoom
                    Case Else
                        cmdBoton.BackgroundImageLayout = ImageLayout.None
                End Select
            End If
        End Sub

        Private Sub cmdBoton_Click(sender As Object, e As EventArgs) Handles cmdBoton.Click
            RaiseEvent ClickBoton(Me, Me)
        End Sub
    End Class

End Namespace
