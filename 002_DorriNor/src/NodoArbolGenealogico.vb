' A user control that shows one horse of a pedigree tree, or an empty slot for a missing parent of
' a known child. The host sets caballoArbol, caballoHijo and Sexo, then calls escriboEnControl;
' only caballoHijo's setter updates the screen by itself. A filled node shows the name in colors
' based on sex, an optional category badge and two data fields, and clicking the name raises
' MostrarInformacionCaballo. An empty node with a child offers two buttons to create or pick a
' parent; the choice is saved on the child and the parent form, used as IArbolGenealogico,
' rebuilds the tree.
Imports GalriRel
Imports CommonUI

Public Class NodoArbolGenealogico
    'Creo un evento para cuando el usuario quiere ver la informacion
    'de algun caballo del arbol genealogico cliqueando en su nombre
    Public Event MostrarInformacionCaballo(ByVal caballo As CCaballo, ByVal sender As NodoArbolGenealogico)

    ''' <summary>
    ''' Sex of the parent slot this node stands for; the buttons compare it with "Macho" or
    ''' "Hembra", and any other value saves the child and reloads the tree without assigning a
    ''' parent.
    ''' </summary>
    <System.ComponentModel.Browsable(True), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible), _
     System.ComponentModel.DefaultValue("")> _
    Public Property Sexo() As String 'si es macho o hembra
        Get
            Return _sexo
        End Get
        Set(ByVal Value As String)
            _sexo = Value
        End Set
    End Property

    ''' <summary>
    ''' Horse shown in this node; setting it changes nothing on screen until escriboEnControl runs.
    ''' </summary>
    Public Property caballoArbol() As CCaballo
        Get
            Return _caballoArbol
        End Get
        Set(ByVal Value As CCaballo)
            _caballoArbol = Value
        End Set
    End Property

    ''' <summary>
    ''' Child whose parent this node represents; the buttons are shown as soon as it is set, though
    ''' escriboEnControl hides them again if caballoArbol is also set.
    ''' </summary>
    Public Property caballoHijo() As CCaballo
        Get
            Return _caballoHijo
        End Get
        Set(ByVal Value As CCaballo)
            _caballoHijo = Value
            If Not _caballoHijo Is Nothing Then
                BtnAgregar.Visible = True
                btnSeleccionar.Visible = True
            Else
                BtnAgregar.Visible = False
                btnSeleccionar.Visible = False
            End If
        End Set
    End Property

    Private mostrarCategoria As Boolean
    ''' <summary>
    ''' Icon and abbreviation are filled by escriboEnControl and read later by pnlCategoria_Paint.
    ''' </summary>
    Private iconoCategoria As Image
    Private txtCategoria As String
    Private fontCategorias As New Font("Verdana", 8.25, FontStyle.Bold, GraphicsUnit.Point)


    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)

        'setteo los iconos de los botones
        BtnAgregar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        btnSeleccionar.IconoBoton = MetodosShared.GetEmbeddedImage("buscar.png", 22, 22)
    End Sub

    Private _caballoArbol As CCaballo
    ''' <summary>
    ''' Refreshes labels, buttons and category badge from the current caballoArbol and caballoHijo,
    ''' so call it after changing either one.
    ''' </summary>
    Public Sub escriboEnControl()

        ' An empty slot clears the labels; its buttons appear only when a child exists to receive
        ' the new parent.
        If _caballoArbol Is Nothing Then
            'para q no me aparezcan a todos el nombre de txtnodo
            lblNombre.Visible = False
            lblNombre.Text = ""
            lblDatos.Text = ""
            pnlCategoria.Visible = False
            If Not _caballoHijo Is Nothing Then
                BtnAgregar.Visible = True
                btnSeleccionar.Visible = True
            Else
                BtnAgregar.Visible = False
                btnSeleccionar.Visible = False
            End If
        Else
            BtnAgregar.Visible = False
            btnSeleccionar.Visible = False
            lblNombre.Visible = True
            lblNombre.Text = _caballoArbol.Nombre

            ' Only the exact text "Hembra" gets the red scheme; every other value, including an
            ' empty one, gets the blue scheme.
            If _caballoArbol.Sexo = "Hembra" Then
                pnlCategoria.BackColor = Color.Tomato
                lblNombre.ColorBorde = Color.Transparent
                lblNombre.ColorInicial = Color.MistyRose
                lblNombre.ColorFinal = Color.Tomato
                lblNombre.ColorTexto = Color.Black
                lblNombre.OffsetSombra = 0

            Else
                pnlCategoria.BackColor = Color.MidnightBlue
                lblNombre.ColorBorde = Color.Transparent
                lblNombre.ColorInicial = Color.LightBlue
                lblNombre.ColorFinal = Color.MidnightBlue
                lblNombre.ColorTexto = Color.White
                lblNombre.ColorSombra = Color.Gray
            End If
            ' The badge needs both the user setting and a category on the horse; otherwise the
            ' panel is hidden.
            If MetodosShared.userConfigSettings.MostrarCategoriaEnPedigrees Then
                If Not _caballoArbol.Categoria Is Nothing Then

                    pnlCategoria.Visible = True
                    txtCategoria = _caballoArbol.Categoria.Abreviatura
                    ' An IndiceImagen of -1 means no icon; otherwise the resource name is the
                    ' index plus "B.png", so index 3 loads "3B.png".
                    If _caballoArbol.Categoria.IndiceImagen <> -1 Then
                        iconoCategoria = MetodosShared.GetEmbeddedImage((_caballoArbol.Categoria.IndiceImagen.ToString() + "B.png"), 16, 16)
                    Else
                        iconoCategoria = Nothing
                    End If
                    ' Forces the panel to repaint so the paint handler uses the new text and icon.
                    pnlCategoria.Invalidate()
                Else
                    pnlCategoria.Visible = False
                End If
            Else
                pnlCategoria.Visible = False
            End If
            lblNombre.MargenIcono = 0


            Dim bu As String = MetodosShared.Traductor.GetTextFor("_intl_BU:_")
            Dim rp As String = MetodosShared.Traductor.GetTextFor("_intl_RP:_")

            ' Gives a line like " " + translated BU label + BUaMostrar + "   -   " + translated RP
            ' label + RP.
            lblDatos.Text = " " & bu & _caballoArbol.BUaMostrar & "   -   " & rp & _caballoArbol.RP

        End If
    End Sub

    ''' <summary>
    ''' A click on an empty node raises nothing.
    ''' </summary>
    Private Sub lblNombre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNombre.Click
        If Not _caballoArbol Is Nothing Then
            RaiseEvent MostrarInformacionCaballo(_caballoArbol, Me)
        End If
    End Sub

    Private _sexo As String
    Private _caballoHijo As CCaballo

    ''' <summary>
    ''' Runs only while caballoHijo is set, because the button is visible only then; the quick-entry
    ''' form gets the slot sex and the child's breed.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles BtnAgregar.Click

        Dim ingresoRapido As New frmIngresoRapidoCaballos(_sexo, caballoHijo.Raza)
        ingresoRapido.ShowDialog(ParentForm)

        ' A null nuevoPadre means the dialog ended without a new horse, so nothing is changed or
        ' saved.
        If Not ingresoRapido.nuevoPadre Is Nothing Then
            'segun el sexo que corresponda, seteo el nuevo padre,
            If _sexo = "Macho" Then
                caballoHijo.Padre = ingresoRapido.nuevoPadre
            ElseIf _sexo = "Hembra" Then
                caballoHijo.Madre = ingresoRapido.nuevoPadre
            End If
            'guardo el cambio
            caballoHijo.CrearActualizarRegistro()
            'vuelvo a cargar el arbolgen
            Dim arbolg As IArbolGenealogico = ParentForm
            arbolg.inicializoVentanaArbolGen()
        End If
        ' ShowDialog does not dispose a modal form, so it is released here.
        ingresoRapido.Dispose()

    End Sub
    Private Sub btnSeleccionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnSeleccionar.Click

        ' Candidates must have the slot's sex and must not be the child itself.
        Dim filtro As New MGFiltro
        filtro.agregarCondicion("Sexo", MGFiltro.Operador.igual, _sexo)
        filtro.agregarCondicion("oidCaballo", MGFiltro.Operador.distinto, caballoHijo.oidCaballo)
        ' The date limit applies only when the child's birth date is not the type's default value,
        ' keeping parents born on or before the child.
        If Not caballoHijo.Nacimiento = Nothing Then
            filtro.agregarCondicion("Nacimiento", MGFiltro.Operador.MenorIgual, caballoHijo.Nacimiento)
        End If

        ' The selection form works from this filter; its Seleccionado is null when nothing was
        ' picked.
        Dim ingresoRapido As New frmSeleccCaballo(filtro, True, _sexo)
        ingresoRapido.ShowDialog(ParentForm)

        If Not ingresoRapido.Seleccionado Is Nothing Then
            'segun el sexo que corresponda, seteo el nuevo padre,
            If _sexo = "Macho" Then
                caballoHijo.Padre = ingresoRapido.Seleccionado
            ElseIf _sexo = "Hembra" Then
                caballoHijo.Madre = ingresoRapido.Seleccionado
            End If
            'guardo el cambio
            caballoHijo.CrearActualizarRegistro()
            'vuelvo a cargar el arbolgen
            Dim arbolg As IArbolGenealogico = ParentForm
            arbolg.inicializoVentanaArbolGen()
        End If
        ingresoRapido.Dispose()
    End Sub

    ''' <summary>
    ''' Paints the badge background as a vertical gradient in the name label's colors, then the
    ''' category text with a soft shadow.
    ''' </summary>
    Private Sub pnlCategoria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
    Handles pnlCategoria.Paint
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        'dibujo el panel con degradê
        Dim rect As New Rectangle(-1, -1, pnlCategoria.Width + 1, pnlCategoria.Height + 1)
        Dim brush As New Drawing2D.LinearGradientBrush(rect, lblNombre.ColorInicial, lblNombre.ColorFinal, _
                                                       Drawing2D.LinearGradientMode.Vertical)

        'hago el degradê no lineal
        Dim blendFactors As Single() = {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim blendPositions As Single() = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}

        'Guardo los valores en el objeto Blend.
        Dim blend As New Drawing2D.Blend
        blend.Factors = blendFactors
        blend.Positions = blendPositions

        'Set the LinearGradientBrush's Blend property to the custom Blend object.
        brush.Blend = blend

        e.Graphics.FillRectangle(brush, rect)
        brush.Dispose()

        If Not iconoCategoria Is Nothing Then
            ' The icon is drawn at 16x16 from (3,3), under the shadow and text.
            e.Graphics.DrawImage(iconoCategoria, New Rectangle(3, 3, 16, 16), 0, 0, iconoCategoria.Width, iconoCategoria.Height, GraphicsUnit.Pixel)
            ' The text is drawn at quarter scale, offset by 1,1, into a 6x6 bitmap and then
            ' stretched to 22x22 (about 3.7 times), which gives a blurred dark shadow behind the
            ' white text drawn at (3,3).
            Dim bmp As New Bitmap(6, 6)
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Dim m As New Drawing2D.Matrix(0.25, 0, 0, 0.25, 1, 1)
            g.Transform = m
            Using sombra As New Drawing.SolidBrush(Drawing.Color.FromArgb(200, Drawing.Color.Black))
                g.DrawString(txtCategoria, fontCategorias, sombra, 0, 0, StringFormat.GenericTypographic)
            End Using
            g.Dispose()
            e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            e.Graphics.DrawImage(bmp, New Drawing.Rectangle(0, 0, 22, 22), 0, 0, bmp.Width, bmp.Height, Drawing.GraphicsUnit.Pixel)
            e.Graphics.DrawString(txtCategoria, fontCategorias, System.Drawing.Brushes.White, 3, 3, StringFormat.GenericTypographic)
            bmp.Dispose()
        Else
            ' Same shadow and text as the branch above, just with no icon underneath.
            Dim bmp As New Bitmap(6, 6)
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Dim m As New Drawing2D.Matrix(0.25, 0, 0, 0.25, 1, 1)
            g.Transform = m
            Using sombra As New Drawing.SolidBrush(Drawing.Color.FromArgb(200, Drawing.Color.Black))
                g.DrawString(txtCategoria, fontCategorias, sombra, 0, 0, StringFormat.GenericTypographic)
            End Using
            g.Dispose()
            e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            e.Graphics.DrawImage(bmp, New Drawing.Rectangle(0, 0, 22, 22), 0, 0, bmp.Width, bmp.Height, Drawing.GraphicsUnit.Pixel)
            e.Graphics.DrawString(txtCategoria, fontCategorias, System.Drawing.Brushes.White, 3, 3, StringFormat.GenericTypographic)
            bmp.Dispose()
        End If

    End Sub

End Class
