' Draws one numbered stall tile that shows the horse lodged in a Caballeriza record and lets the
' user assign a horse or give the stall another use. The stall is held in CaballerizaActual, and
' OnPaint chooses its layout from three things: whether oidCaballo is set, whether
' TieneOtraFuncion is set, and the control's height. The stall must be assigned before the control
' is shown, because LayOutControls and the click handlers read it. Mouse enter, mouse leave, load
' and resize show or hide the two picture-box buttons. Their click handlers and the tile click
' open modal dialogs, set _clicking around them and save the stall through
' CrearActualizarRegistro.
Imports System.Drawing.Drawing2D
Imports CRIOReporting.PrintingLogicCommon
Imports System.ComponentModel
Imports System.Drawing.Design

Public Class NodoEstablo
    Inherits System.Windows.Forms.UserControl

    Private _text As String
    'Propiedades
    '*****************************************************************************************
    ' Texto del control
    '*****************************************************************************************
    <Category("Establo"), _
    BrowsableAttribute(True), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
    DefaultValue("")> _
    Public Overrides Property Text() As String
        Get
            ' Concatenating with an empty string turns a never-set Nothing into "", so callers and
            ' the constructor always get a string.
            Return _text & ""
        End Get
        Set(ByVal value As String)
            _text = value
            ' Every appearance property invalidates after storing its value, so the tile repaints
            ' with the new text or colours on the next paint cycle.
            Me.Invalidate()
        End Set
    End Property
    Private _ColorInicial As Color
    '*****************************************************************************************
    ' Color de relleno inicial
    '*****************************************************************************************
    <Category("Establo"), _
         DefaultValue(GetType(Color), "180, 207, 254")> _
    Public Property ColorInicial() As Color
        Get
            Return _ColorInicial
        End Get
        Set(ByVal value As Color)
            _ColorInicial = value
            Me.Invalidate()
        End Set
    End Property
    Private _ColorFinal As Color
    '*****************************************************************************************
    ' Color de relleno final
    '*****************************************************************************************
    <Category("Establo"), _
          DefaultValue(GetType(Color), "216, 228, 248")> _
    Public Property ColorFinal() As Color
        Get
            Return _ColorFinal
        End Get
        Set(ByVal value As Color)
            _ColorFinal = value
            Me.Invalidate()
        End Set
    End Property

    Private _ColorInicialClicked As Color
    '*****************************************************************************************
    ' Color de relleno inicial de control clickeado
    '*****************************************************************************************
    <Category("Establo"), _
         DefaultValue(GetType(Color), "180, 207, 254")> _
    Public Property ColorInicialClicked() As Color
        Get
            Return _ColorInicialClicked
        End Get
        Set(ByVal value As Color)
            _ColorInicialClicked = value
            Me.Invalidate()
        End Set
    End Property
    Private _ColorFinalClicked As Color
    '*****************************************************************************************
    ' Color de relleno final de control clickeado
    '*****************************************************************************************
    <Category("Establo"), _
          DefaultValue(GetType(Color), "216, 228, 248")> _
    Public Property ColorFinalClicked() As Color
        Get
            Return _ColorFinalClicked
        End Get
        Set(ByVal value As Color)
            _ColorFinalClicked = value
            Me.Invalidate()
        End Set
    End Property

    Private _array As Hashtable
    '*****************************************************************************************
    ' propiedad : el array en la que se basa para su contenido el control
    '*****************************************************************************************
    <Category("Establo"), _
        DefaultValue(GetType(Hashtable), "{1,2,3}")> _
   Public Property elArray() As Hashtable
        Get
            Return _array
        End Get
        Set(ByVal value As Hashtable)
            _array = value
            Me.Invalidate()
        End Set
    End Property


    Private _currentCaballeriza As GalriRel.Caballeriza
    Private _esVertical As Boolean
    Private _numCaballeriza As Integer
    Private _caballoActual As GalriRel.CCaballo
    '*****************************************************************************************
    ' propiedad : La Caballeriza que represetan estos controles
    '*****************************************************************************************
    Public Property CaballerizaActual() As GalriRel.Caballeriza
        Get
            Return _currentCaballeriza
        End Get
        Set(ByVal value As GalriRel.Caballeriza)
            _currentCaballeriza = Value
            ' The horse record is loaded here, once, so that OnPaint can read its name and feed
            ' without a query on each repaint.
            If _currentCaballeriza.oidCaballo IsNot Nothing Then
                _caballoActual = New GalriRel.CCaballo(_currentCaballeriza.oidCaballo)
                _caballoActual.LeerRegistro()
            End If
        End Set
    End Property
    '*****************************************************************************************
    ' propiedad : Si la caballeriza esta ubicada en forma vertical
    '*****************************************************************************************
    Public Property PosicionVertical() As Boolean
        Get
            Return _esVertical
        End Get
        Set(ByVal value As Boolean)
            _esVertical = value
        End Set
    End Property
    '*****************************************************************************************
    ' propiedad : El numero secuencial de esta caballeriza
    '*****************************************************************************************
    Public Property NumeroDeCaballeriza() As Integer
        Get
            Return _numCaballeriza
        End Get
        Set(ByVal value As Integer)
            _numCaballeriza = value
        End Set
    End Property


    Public Sub New()
        MyBase.New()

        ' Double buffering, together with painting only in WM_PAINT, keeps the gradient tile from
        ' flickering. ResizeRedraw makes every size change trigger a full repaint.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' This style must be set before BackColor is made Transparent below; WinForms rejects a
        ' transparent back colour without it.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.BackColor = Color.Transparent
        ' These runtime colours differ from the DefaultValue attributes declared on the properties
        ' above.
        _ColorInicial = Color.Goldenrod
        _ColorFinal = Color.Maroon
        _ColorInicialClicked = Color.Wheat
        _ColorFinalClicked = Color.Red

        ' This reads the overridden getter while _text is still Nothing, so _text starts as "".
        _text = Me.Text

        'Iconos
        '****************************************************************************************************
        _iconoEntrada = GetEmbeddedImage("FlechaVerde.png", 20, 20)
        ' The icons are fetched once here and reused by every OnPaint call, rather than loaded on
        ' each paint.
        _iconoSalida = GetEmbeddedImage("FlechaRoja.png", 20, 20)
        _iconoResponsable = GetEmbeddedImage("users.png", 20, 20)
        _iconoAlimentacion = GetEmbeddedImage("Sesion.png", 18, 18)
        _iconoWarning = GetEmbeddedImage("warning.gif")
    End Sub

    Private Sub pictAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pictAdd.Click
        'Seleccionar un nuevo caballo que no este ya hospedado
        '**********************************************************************************************

        Dim frmSeleccCaballo As New frmSeleccCaballo(False)

        frmSeleccCaballo.ShowDialog(Me)
        ' Seleccionado stays Nothing when the dialog is closed without choosing, so nothing is
        ' changed in that case.
        If frmSeleccCaballo.Seleccionado IsNot Nothing Then

            Dim filtro As New GalriRel.MGFiltro
            filtro.agregarCondicion("oidCaballo", GalriRel.MGFiltro.Operador.Igual, frmSeleccCaballo.Seleccionado.oid)

            ' Looks for any stall already holding the chosen horse; the horse is saved here only
            ' if no stall holds it, which keeps a horse from being lodged twice.
            If GalriRel.Caballeriza.GetCaballerizas(filtro).Count = 0 Then
                _currentCaballeriza.oidCaballo = frmSeleccCaballo.Seleccionado.oid
                ' Taking a horse clears any other use of the stall, so OnPaint draws the horse
                ' layout instead of the other-use label.
                _currentCaballeriza.TieneOtraFuncion = False
                _currentCaballeriza.NombreOtraFuncion = ""
                _currentCaballeriza.CrearActualizarRegistro()
                ' The selected object is reused as the current horse, which avoids reloading it
                ' from its oid as the CaballerizaActual setter would.
                _caballoActual = frmSeleccCaballo.Seleccionado
                ' The stall is now occupied, so LayOutControls hides the add and config buttons.
                LayOutControls()
                Me.Invalidate()
            Else
                Dim objMessage = New InfoMessage(ANCHO_MSG, "CRIO", Traductor.GetTextFor("_intl_BARN_CaballoYaHospedadoMsg_"), InfoMessage.ImagenAMostrar.Information, False, True)
            End If
        End If
    End Sub

    Private Sub NodoEstablo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LayOutControls()
        ' LayOutControls may have made the buttons visible, and hiding them afterwards means they
        ' first appear only when the mouse enters.
        picConfig.Hide()
        pictAdd.Hide()
    End Sub
    Private Sub NodoEstablo_MouseEnters(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        ' Shown as LayOutControls allows: on an empty stall only.
        LayOutControls()
    End Sub

    Private Sub NodoEstablo_MouseLeaves(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        ' MouseLeave also fires when the pointer moves from the tile onto one of its child picture
        ' boxes. The cursor check keeps the buttons visible while they are under the pointer.
        If Not Me.ClientRectangle.Contains(Me.PointToClient(Windows.Forms.Cursor.Position)) Then
            picConfig.Hide()
            pictAdd.Hide()
        End If
    End Sub

    ''' <summary>
    ''' _clicking is true while a dialog opened from this tile is up, and OnPaint then uses the red
    ''' border and the clicked colours.
    ''' </summary>
    Private _clicking As Boolean = False

    Private Sub NodoEstablo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        'Mostrar Detalle
        '**********************************************************************************************
        If CaballerizaActual.oidCaballo IsNot Nothing Then
            ' The Invalidate call before the modal dialog lets the highlighted tile paint while
            ' the dialog runs its message loop. The flag is reset and the tile repainted once the
            ' dialog closes.
            _clicking = True
            Me.Invalidate()
            Dim elDetalle As New frmDetalleBox(_currentCaballeriza, _numCaballeriza)
            elDetalle.ShowDialog(Me)
            _clicking = False
            Me.Invalidate()
        End If
    End Sub

    Private _iconoEntrada As Image
    Private _iconoSalida As Image
    Private _iconoResponsable As Image
    Private _iconoAlimentacion As Image
    Private _iconoWarning As Image

    ''' <summary>
    ''' The translated default label is fetched once per instance, when the field is initialised.
    ''' </summary>
    Private intlOtraFuncion As String = Traductor.GetTextFor("_intl_EST_OtraFuncion_")

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        Dim layoutRectangle As New Rectangle(0, 0, Me.Width, Me.Height)

        Dim arcChico As Integer = 10

        Dim colorGrisInicio As Color = Color.FromArgb(100, Color.Wheat)
        Dim colorGrisFin As Color = Color.FromArgb(200, Color.Wheat)

        If _clicking Then
            ' The 3-pixel red pen needs the extra inset of width-2 and height-3 so the thick
            ' border is not cut off at the right and bottom edges.
            DrawFilledHalfRoundedRect(e.Graphics, New Pen(Color.Red, 3), layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width - 2, layoutRectangle.Height - 3, arcChico, _ColorInicialClicked, _ColorFinalClicked, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
        Else
            DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width - 1, layoutRectangle.Height - 1, arcChico, _ColorInicial, _ColorFinal, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
        End If

        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' NoClip lets text that is too long spill past its layout rectangle instead of being cut
        ' off.
        sf.FormatFlags = StringFormatFlags.NoClip

        If _currentCaballeriza IsNot Nothing Then
            If _currentCaballeriza.oidCaballo Is Nothing Then

                ' An empty stall with no other use gets only the base gradient and the number
                ' badge.
                If _currentCaballeriza.TieneOtraFuncion Then
                    'DIBJUAMOS el texto o la imagen

                    DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width - 1, layoutRectangle.Height - 1, arcChico, Color.Wheat, Color.Wheat, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)

                    Dim lyout As New RectangleF(layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width, layoutRectangle.Height)

                    ' A blank or whitespace-only name falls back to the translated default label,
                    ' shown in upper case.
                    If _currentCaballeriza.NombreOtraFuncion.Trim.Length = 0 Then
                        e.Graphics.DrawString(intlOtraFuncion.ToUpper, New Font(Me.Font, FontStyle.Bold), Brushes.Peru, lyout, sf)
                    Else
                        e.Graphics.DrawString(_currentCaballeriza.NombreOtraFuncion, New Font(Me.Font, FontStyle.Bold), Brushes.Peru, lyout, sf)
                    End If
                End If
            Else

                ' Tiles shorter than 110 pixels show only the name bar, sized Height-30 so the
                ' number badge fits below it. For example, a tile 100 high gets a 70-pixel bar,
                ' with the badge at 75 to 95.
                If Me.Height < 110 Then
                    DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width - 1, Me.Height - 30, arcChico, colorGrisInicio, colorGrisFin, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Arriba)
                    e.Graphics.DrawString(_caballoActual.Nombre.ToUpper(), New Font(Me.Font, FontStyle.Bold), Brushes.Black, New RectangleF(layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width - 1, Me.Height - 30), sf)
                Else
                    ' X is the 20-pixel icon column, so row text starts 23 pixels from the left
                    ' edge, while icons are drawn at 5.
                    Dim X As Single = 20
                    Dim inicio As Integer

                    'Draw the top rectangle with the name of the horsie
                    DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width - 1, 40, arcChico, colorGrisInicio, colorGrisFin, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Arriba)
                    e.Graphics.DrawString(_caballoActual.Nombre.ToUpper, New Font(Me.Font, FontStyle.Bold), Brushes.Black, New RectangleF(layoutRectangle.X, layoutRectangle.Y, layoutRectangle.Width - 1, 40), sf)
                    ' Rows are 20 high with a 23-pixel step, starting below the 40-pixel name bar.
                    ' They sit at 43, 66, 89 and 112, so the last row ends at 132.
                    inicio = 43

                    'Draw Entrada
                    DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X + 3, layoutRectangle.Y + inicio, layoutRectangle.Width - 7, 20, 5, colorGrisFin, colorGrisFin, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
                    e.Graphics.DrawString(_currentCaballeriza.FechaDeEntrada.ToString(userConfigSettings.FormatoFecha), Me.Font, Brushes.Black, New RectangleF(layoutRectangle.X + 3 + X, layoutRectangle.Y + inicio, layoutRectangle.Width - 7 - X, 20), sf)
                    e.Graphics.DrawImage(_iconoEntrada, layoutRectangle.X + 5, layoutRectangle.Y + inicio + 1, 20, 20)
                    inicio = inicio + 23

                    'Draw Salida
                    If _currentCaballeriza.FechaDeSalida < Date.Today Then 'Already leaves
                        DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X + 3, layoutRectangle.Y + inicio, layoutRectangle.Width - 7, 20, 5, Color.Red, colorGrisFin, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
                        e.Graphics.DrawImage(_iconoSalida, layoutRectangle.X + 5, layoutRectangle.Y + inicio + 1, 20, 20)
                        e.Graphics.DrawImage(_iconoWarning, layoutRectangle.X + 28, layoutRectangle.Y + inicio + 5, 12, 12)
                    Else
                        DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X + 3, layoutRectangle.Y + inicio, layoutRectangle.Width - 7, 20, 5, colorGrisFin, colorGrisFin, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
                        e.Graphics.DrawImage(_iconoSalida, layoutRectangle.X + 5, layoutRectangle.Y + inicio + 1, 20, 20)
                    End If
                    e.Graphics.DrawString(_currentCaballeriza.FechaDeSalida.ToString(userConfigSettings.FormatoFecha), Me.Font, Brushes.Black, New RectangleF(layoutRectangle.X + 3 + X, layoutRectangle.Y + inicio, layoutRectangle.Width - 7 - X, 20), sf)
                    inicio = inicio + 23

                    'Draw Responsable name
                    DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X + 3, layoutRectangle.Y + inicio, layoutRectangle.Width - 7, 20, 5, colorGrisFin, colorGrisFin, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
                    Dim nombre As String = _currentCaballeriza.Responsable
                    ' Names longer than 19 characters keep 18 and gain "...". A 25-character name
                    ' is therefore drawn as 21 characters, while a 19-character name is drawn
                    ' unchanged.
                    If nombre.Length > 19 Then
                        nombre = _currentCaballeriza.Responsable.Substring(0, 18) & "..."
                    End If
                    ' The font comes from GetBestFitFont, which is given the text, the base font
                    ' and the row's text width after the icon column.
                    Dim fuenteNombre = GetBestFitFont(nombre, Me.Font, CInt(layoutRectangle.Width - 7 - X), e.Graphics)
                    e.Graphics.DrawString(nombre, fuenteNombre, Brushes.Black, New RectangleF(layoutRectangle.X + 3 + X, layoutRectangle.Y + inicio, layoutRectangle.Width - 7 - X, 20), sf)
                    e.Graphics.DrawImage(_iconoResponsable, layoutRectangle.X + 5, layoutRectangle.Y + inicio + 1, 20, 20)
                    inicio = inicio + 23

                    'Draw Alimentacion
                    DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, layoutRectangle.X + 3, layoutRectangle.Y + inicio, layoutRectangle.Width - 7, 20, 5, colorGrisFin, colorGrisFin, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
                    Dim idAlim As Integer = _caballoActual.GetIDAlimentacion
                    ' An id of -1 means the horse has no feed. The lookup and text are skipped,
                    ' but the feed icon is still drawn.
                    If idAlim <> -1 Then
                        Dim ali As New GalriRel.Alimentacion(CStr(idAlim))
                        ' The feed record is read from storage on every paint of a tall, occupied
                        ' tile.
                        ali.LeerRegistro()
                        Dim font2 = GetBestFitFont(ali.Nombre, Me.Font, CInt(layoutRectangle.Width - 7 - X), e.Graphics)
                        e.Graphics.DrawString(ali.Nombre, font2, Brushes.Black, New RectangleF(layoutRectangle.X + 3 + X, layoutRectangle.Y + inicio, layoutRectangle.Width - 7 - X, 20), sf)
                    End If
                    e.Graphics.DrawImage(_iconoAlimentacion, layoutRectangle.X + 6, layoutRectangle.Y + inicio + 2, 18, 18)
                    '********************************************************************************************************************************'
                End If

            End If
        End If
        'Draw Caballeriza Numero
        Dim drawRectangle As New RectangleF(5, Me.Height - 25, 20, 20)
        e.Graphics.DrawEllipse(Pens.Navy, drawRectangle)
        e.Graphics.FillEllipse(Brushes.Navy, drawRectangle)
        ' The badge is drawn in all three states. The "00" format pads single digits, so 7 shows
        ' as "07", while 123 stays "123".
        e.Graphics.DrawString(_numCaballeriza.ToString("00"), New Font(Me.Font, FontStyle.Bold), Brushes.White, drawRectangle, sf)
    End Sub

    Private Sub LayOutControls()
        ' Buttons are shown only for an empty stall, whether or not it has another use, and are
        ' hidden once a horse is lodged. If no stall is set, visibility is left unchanged.
        If CaballerizaActual IsNot Nothing Then
            If CaballerizaActual.oidCaballo Is Nothing Then
                pictAdd.Visible = True
                picConfig.Visible = True
            Else
                pictAdd.Visible = False
                picConfig.Visible = False
            End If
        End If
    End Sub

    Private Sub MGBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        LayOutControls()
        ' Refresh paints right away instead of waiting for the next paint cycle as Invalidate
        ' does.
        Me.Refresh()
    End Sub
    Private Sub MGBar_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' The enabled state is not read by OnPaint, but the tile still repaints when it changes.
        Me.Invalidate()
    End Sub

    Private Sub picConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picConfig.Click
        'Darle un nombre a la otra funcion
        '**********************************************************************************************
        _clicking = True
        Me.Invalidate()
        Dim frmNombreOtraFuncion As New frmNombreOtraFuncion(_currentCaballeriza.NombreOtraFuncion)
        ' Cancelling the dialog leaves the stall unchanged and unsaved; only the highlight is
        ' cleared after it closes.
        If frmNombreOtraFuncion.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Any OK result empties the stall of its horse, because the config button is only
            ' offered on stalls without one.
            _currentCaballeriza.oidCaballo = Nothing
            If frmNombreOtraFuncion.RadioButton1.Checked Then

                ' With the first option checked and a blank name, the stored name is kept, and
                ' OnPaint then falls back to the translated label if it is also blank.
                If frmNombreOtraFuncion.txtNombreOtraFuncion.Text.Trim = "" Then
                Else
                    _currentCaballeriza.NombreOtraFuncion = frmNombreOtraFuncion.txtNombreOtraFuncion.Text
                End If
                _currentCaballeriza.TieneOtraFuncion = True
            Else
                ' The other option turns the stall back into a plain empty stall, with no other
                ' use and no name.
                _currentCaballeriza.TieneOtraFuncion = False
                _currentCaballeriza.NombreOtraFuncion = ""
            End If
            _currentCaballeriza.CrearActualizarRegistro()
            ' The horse reference is cleared to match the emptied stall, so no code reads a stale
            ' horse name.
            _caballoActual = Nothing
            LayOutControls()
            Me.Invalidate()
        End If
        _clicking = False
        Me.Invalidate()
    End Sub

End Class
