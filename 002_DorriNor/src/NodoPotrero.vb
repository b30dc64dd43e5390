' Draws one paddock as a self-painted card and lets the user select it or open its detail dialog.
' The constructor takes a GalriRel.Potrero, loads three embedded icons and reads the horse count
' by the paddock's id. OnPaint then lays out, top to bottom, a name header, three level indicators
' drawn by DibujoIndicadores, a divider, a population box with counts, stocking per hectare and
' area, and a footer band. A single click toggles the highlight colours and raises Seleccionado. A
' double click opens frmDetallePotrero modally, reloads the data through ActualizarControl and
' raises Modificado.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports GalriRel
Imports CRIOReporting
Imports DorriNor.MetodosShared

''' <summary>
''' The card has no child controls: everything is painted in OnPaint from the paddock object and the
''' cached horse count.
''' </summary>
Public Class NodoPotrero
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised after every single click, once the highlight has been toggled; the sender is the
    ''' control itself.
    ''' </summary>
    Public Event Seleccionado(ByVal sender As Object)
    ''' <summary>
    ''' Raised after the detail dialog closes and the paddock record and horse count have been
    ''' reread, so listeners see fresh values.
    ''' </summary>
    Public Event Modificado(ByVal sender As Object)
    'gradient colors and angle 
    Private _text As String
    Private _ColorInicial As Color
    Private _ColorFinal As Color
    Private _ColorInicialClicked As Color
    Private _ColorFinalClicked As Color
    ''' <summary>
    ''' True while the card uses the clicked gradient pair; flipped by a single click and forced on
    ''' while the detail dialog is open.
    ''' </summary>
    Private _clicking As Boolean = False
    ''' <summary>
    ''' The icons are loaded once in the constructor at the same pixel sizes OnPaint draws them at.
    ''' </summary>
    Private _iconoAgua As System.Drawing.Image
    Private _iconoSombra As System.Drawing.Image
    Private _iconoPasto As System.Drawing.Image
    Private _array As System.Collections.Hashtable

    ''' <summary>
    ''' Must not be Nothing: the constructor reads its id, and OnPaint reads its name, levels,
    ''' animal count and area without checks.
    ''' </summary>
    Private _potrero As GalriRel.Potrero

    ''' <summary>
    ''' Horse count shown in the population box, taken from the id-based query in the constructor
    ''' and in ActualizarControl rather than from the paddock object.
    ''' </summary>
    Dim nroCab As Integer

    Public Sub New(ByVal unPotrero As GalriRel.Potrero)
        MyBase.New()
        ' Double buffering with AllPaintingInWmPaint and UserPaint lets OnPaint draw the whole
        ' card off-screen in one pass. ResizeRedraw repaints on every size change, because the
        ' layout is proportional to Width and Height.
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        ' This style must be enabled before BackColor is set to Transparent below, because
        ' WinForms rejects a transparent back colour on a control without it.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.BackColor = Color.Transparent
        'gradient colors and angle
        _ColorInicial = Color.YellowGreen
        _ColorFinal = Color.DarkGreen

        _ColorInicialClicked = Color.Wheat
        _ColorFinalClicked = Color.Red

        ' The overridden Text getter appends an empty string, so this stores an empty string
        ' rather than Nothing. The header in OnPaint shows the paddock's Nombre, not Text.
        _text = Text
        _iconoAgua = GetEmbeddedImage("water.png", 20, 23)
        _iconoSombra = GetEmbeddedImage("tree-icon.png", 24, 24)
        _iconoPasto = GetEmbeddedImage("grass2.png", 26, 20)
        ' Assigned before the horse count query below, which reads its id.
        _potrero = unPotrero

        'El nro de caballos de la BD unas veces es bueno y otras no, por ahora lo resuelvo asi
        nroCab = GalriRel.Potrero.GetCantidadCaballos(_potrero.idPotrero)
    End Sub


    'PROPIEDADES

#Region " Propiedades "


    'new property for text 
    <Browsable(True), CategoryAttribute("Potrero"), _
    DefaultValueAttribute(""), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            ' Concatenation turns a Nothing field into an empty string, so callers never receive
            ' Nothing.
            Return (_text & "")
        End Get
        Set(ByVal Value As String)
            _text = Value
            Invalidate()
        End Set
    End Property

    <CategoryAttribute("Potrero"), _
    DefaultValueAttribute(GetType(Color), "180, 207, 254")> _
    Public Property ColorInicial() As Color
        Get
            Return (_ColorInicial)
        End Get
        Set(ByVal Value As Color)
            _ColorInicial = Value
            Invalidate()
        End Set
    End Property

    <DefaultValueAttribute(GetType(Color), "216, 228, 248"), CategoryAttribute("Potrero")> _
    Public Property ColorFinal() As Color
        Get
            Return (_ColorFinal)
        End Get
        Set(ByVal Value As Color)
            _ColorFinal = Value
            Invalidate()
        End Set
    End Property

    <DefaultValueAttribute(GetType(Color), "180, 207, 254"), _
    CategoryAttribute("Potrero")> _
    Public Property ColorInicialClicked() As Color
        Get
            Return (_ColorInicialClicked)
        End Get
        Set(ByVal Value As Color)
            _ColorInicialClicked = Value
            Invalidate()
        End Set
    End Property

    <CategoryAttribute("Potrero"), DefaultValueAttribute(GetType(Color), "216, 228, 248")> _
    Public Property ColorFinalClicked() As Color
        Get
            Return (_ColorFinalClicked)
        End Get
        Set(ByVal Value As Color)
            _ColorFinalClicked = Value
            Invalidate()
        End Set
    End Property


    'Propiedad clicking
    Public Property Clicked() As Boolean
        Get
            Return (_clicking)
        End Get
        Set(ByVal Value As Boolean)
            ' Invalidate makes the next paint switch between the normal and clicked gradient
            ' pairs.
            _clicking = Value
            Invalidate()
        End Set
    End Property

    'Propiedad Potrero
    Public ReadOnly Property Potrero() As GalriRel.Potrero
        Get
            Return (_potrero)
        End Get

    End Property

#End Region

    'PAINT
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Every later position derives from this rectangle, so the card scales with the control's
        ' size.
        Dim recControl As New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height)
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias

        Dim colorTransparente As Color = Color.FromArgb(100, Color.Wheat)
        Dim colorOtroTransp As Color = Color.FromArgb(200, Color.Wheat)

        ' In the clicked state the background uses the Clicked colour pair and a newly created
        ' Sienna pen instead of the shared one.
        If _clicking = True Then
            PrintingLogicCommon.DrawFilledHalfRoundedRect(e.Graphics, New Pen(Color.Sienna, 1), recControl.X, recControl.Y, recControl.Width - 1, recControl.Height - 1, 10, _ColorInicialClicked, _ColorFinalClicked, Drawing2D.LinearGradientMode.ForwardDiagonal, PrintingLogicCommon.TipoDeRectangulo.Redondeado)
        Else
            PrintingLogicCommon.DrawFilledHalfRoundedRect(e.Graphics, Pens.Sienna, recControl.X, recControl.Y, recControl.Width - 1, recControl.Height - 1, 10, _ColorInicial, _ColorFinal, Drawing2D.LinearGradientMode.ForwardDiagonal, PrintingLogicCommon.TipoDeRectangulo.Redondeado)
        End If
        Dim SF As New StringFormat
        SF.Alignment = StringAlignment.Center
        SF.LineAlignment = StringAlignment.Center
        SF.FormatFlags = StringFormatFlags.NoClip

        Dim sfIz As New StringFormat
        sfIz.Alignment = StringAlignment.Near
        sfIz.LineAlignment = StringAlignment.Center

        Dim sfDer As New StringFormat
        sfDer.Alignment = StringAlignment.Far
        sfDer.LineAlignment = StringAlignment.Center

        Dim altoCabecera As Single = 25.0F
        ' Header band, 25 pixels tall, rounded only at the top and filled with a vertical
        ' gradient.
        PrintingLogicCommon.DrawFilledHalfRoundedRect(e.Graphics, Pens.DarkGreen, recControl.X, recControl.Y, recControl.Width - 1, altoCabecera, 10, _ColorInicial, _ColorFinal, Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)
        'nueva letra para cada control, de modo de ajustar el nombre entero
        Dim f1 As Font = PrintingLogicCommon.GetBestFitFont(_potrero.Nombre, Me.Font, recControl.Width - 7, e.Graphics)
        ' The best-fit font shrinks the name to the header width minus margins, so long names fit
        ' in the 20-pixel text box.
        e.Graphics.DrawString(_potrero.Nombre, f1, Brushes.White, New RectangleF(recControl.X + 3, recControl.Y + 2, recControl.Width - 7, 20), SF)

        ' Footer band of the same height, rounded only at the bottom, with the gradient colours
        ' reversed so it mirrors the header.
        PrintingLogicCommon.DrawFilledHalfRoundedRect(e.Graphics, Pens.DarkGreen, recControl.X, recControl.Y + recControl.Height - altoCabecera, recControl.Width - 1, altoCabecera - 1, 10, _ColorFinal, _ColorInicial, Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Abajo)

        ' Three indicator columns share the width. For a 300x300 control, anchoTexto is 100 - 30 =
        ' 70, altoTexto is (300 - 50 - 30) / 2.5 = 88, and both margins are 15. That places the
        ' columns at x = 15, 115 and 215 with 30-pixel gaps, each starting at y = 40, just below
        ' the header.
        Dim anchoTexto As Single = (Me.Width / 3) - (Me.Width / 10)
        Dim altoTexto As Single = (Me.Height - 50 - (Me.Width / 10)) / 2.5
        Dim topeY As Single = Me.Width / 20
        Dim topeX As Single = Me.Width / 20
        Dim fontNeutra As Font

        'Aca vuelvo a multiidioma, y voy a dibujar los indicadores que me van a reportar cada indicador por separado       

        Dim txtAgua As String = Traductor.GetTextFor("_intl_pot_AGUA_")
        Dim txtSombra As String = Traductor.GetTextFor("_intl_pot_SOMBRA_")
        Dim txtPasto As String = Traductor.GetTextFor("_intl_pot_PASTO_")
        Dim fontAgua As Font = PrintingLogicCommon.GetBestFitFont(txtAgua, Me.Font, anchoTexto, e.Graphics)
        Dim fontSombra As Font = PrintingLogicCommon.GetBestFitFont(txtSombra, Me.Font, anchoTexto, e.Graphics)
        Dim fontPasto As Font = PrintingLogicCommon.GetBestFitFont(txtPasto, Me.Font, anchoTexto, e.Graphics)

        'me elijo la mas chica de las tres y la uso para todos los indicadores        
        fontNeutra = fontAgua
        ' Keeps the smallest of the three fitted fonts, so all three captions share one size.
        If fontNeutra.Size >= fontSombra.Size Then fontNeutra = fontSombra
        If fontNeutra.Size >= fontPasto.Size Then fontNeutra = fontPasto

        Dim recPasto As System.Drawing.Rectangle = New Rectangle(topeX, altoCabecera + topeY, anchoTexto, altoTexto)

        DibujoIndicadores(recPasto, e.Graphics, Color.Brown, Color.LightSalmon, txtPasto, _potrero.NivelDePastura, fontNeutra)
        ' The icon sits at the top of its column, indented by a tenth of the column width.
        e.Graphics.DrawImage(_iconoPasto, New RectangleF(recPasto.X + (recPasto.Width / 10), recPasto.Y, 26, 20))
        ' Advance by one column width plus twice the margin.
        topeX = topeX + anchoTexto + topeY * 2

        Dim recAgua As System.Drawing.Rectangle = New Rectangle(topeX, altoCabecera + topeY, anchoTexto, altoTexto)
        DibujoIndicadores(recAgua, e.Graphics, Color.RoyalBlue, Color.LightSteelBlue, txtAgua, _potrero.NivelDeAgua, fontNeutra)
        e.Graphics.DrawImage(_iconoAgua, New RectangleF(recAgua.X + (recAgua.Width / 10) + 3, recAgua.Y, 20, 23))
        topeX = topeX + anchoTexto + topeY * 2

        Dim recSombra As System.Drawing.Rectangle = New Rectangle(topeX, altoCabecera + topeY, anchoTexto, altoTexto)
        DibujoIndicadores(recSombra, e.Graphics, Color.Orange, Color.Moccasin, txtSombra, _potrero.NivelDeSombra, fontNeutra)
        e.Graphics.DrawImage(_iconoSombra, New RectangleF(recSombra.X + recSombra.Width / 10, recSombra.Y, 24, 24))

        'dibujo una linea para marcar el centro        
        Dim rc As New System.Drawing.Rectangle(topeY, CInt(Me.Height / 2 - 2), CInt(Me.Width - topeY * 2), 4)
        Dim color2 As Color = Color.DarkGreen
        Dim lgBrush3 As New System.Drawing.Drawing2D.LinearGradientBrush(rc, Color.Transparent, color2, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

        ' With these factors the divider goes from transparent at both ends to full dark green in
        ' the middle, so it fades out towards the edges.
        Dim myFactors As Single() = {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim myPositions As Single() = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim myBlend As New Blend

        myBlend.Factors = myFactors
        myBlend.Positions = myPositions

        lgBrush3.Blend = myBlend
        e.Graphics.FillRectangle(lgBrush3, rc)

        '-----------------NOMBRES CABALLOS AQUI-----------------------
        Dim bgSemi As SolidBrush = New SolidBrush(Color.FromArgb(150, Color.White))
        ' The population box starts just below the divider and stops 25 pixels plus two margins
        ' above the bottom, which keeps it clear of the footer. For 300x300 it is at x 15, y 167,
        ' and is 270 wide and 95 high.
        Dim rec As System.Drawing.Rectangle = New Rectangle(topeY, CInt(Me.Height / 2 + topeY + 2), CInt(Me.Width - 2 * topeY), CInt(Me.Height / 2 - 25 - 2 * (Me.Width / 20)))
        e.Graphics.FillRectangle(bgSemi, rec)
        Dim posYContenedor As Single = rec.Y
        Dim fontActual As Font

        Dim txtPoblacion As String = Traductor.GetTextFor("_intl_pot_Poblacion_")
        fontActual = PrintingLogicCommon.GetBestFitFont(txtPoblacion, New Font(Me.Font, FontStyle.Bold), rec.Width, e.Graphics)
        e.Graphics.DrawString(txtPoblacion, fontActual, Brushes.DarkGreen, New RectangleF(rec.X + topeY / 2, rec.Y, rec.Width - topeY, 15), sfIz)
        ' Each row is 15 pixels tall, so rows advance by this fixed step.
        posYContenedor += 15

        ' The right fifth of the box holds the numbers, 54 pixels for a 270-wide box. Labels are
        ' right-aligned in the remaining width, so each label ends where its number cell begins.
        Dim anchoValor As Single = (rec.Width / 5)
        Dim txtCaballos As String = Traductor.GetTextFor("_intl_pot_Caballos_")
        fontActual = PrintingLogicCommon.GetBestFitFont(txtCaballos, Me.Font, rec.Width, e.Graphics)
        e.Graphics.DrawString(txtCaballos, fontActual, Brushes.DarkGreen, New RectangleF(rec.X + topeY / 2, posYContenedor, rec.Width - topeY - anchoValor, 15), sfDer)

        ' Running total: it receives the horse count and then the other animals, and it feeds both
        ' the Total row and the per-hectare load.
        Dim nroCaballos As Integer = 0
        fontActual = PrintingLogicCommon.GetBestFitFont(nroCab.ToString, New Font(Me.Font, FontStyle.Bold), rec.Width, e.Graphics)
        e.Graphics.DrawString(nroCab.ToString, fontActual, Brushes.Red, New RectangleF(rec.X + rec.Width - topeY - anchoValor + topeY / 2, posYContenedor, anchoValor, 15), sfDer)
        nroCaballos += nroCab
        posYContenedor += 15

        Dim txtOtros As String = Traductor.GetTextFor("_intl_pot_Otros_")
        fontActual = PrintingLogicCommon.GetBestFitFont(txtOtros, Me.Font, rec.Width, e.Graphics)
        e.Graphics.DrawString(txtOtros, fontActual, Brushes.DarkGreen, New RectangleF(rec.X + topeY / 2, posYContenedor, rec.Width - topeY - anchoValor, 15), sfDer)
        Dim nroOtros As Integer
        ' Other animals come from the paddock object itself, unlike the horse count.
        nroOtros = _potrero.CantidadOtrosAnimales

        fontActual = PrintingLogicCommon.GetBestFitFont(nroOtros.ToString, New Font(Me.Font, FontStyle.Bold), rec.Width, e.Graphics)
        e.Graphics.DrawString(nroOtros.ToString, fontActual, Brushes.Red, New RectangleF(rec.X + rec.Width - topeY - anchoValor + topeY / 2, posYContenedor, anchoValor, 15), sfDer)
        nroCaballos += nroOtros
        posYContenedor += 15

        ' Short separator under the two counts, spanning the right half of the card just above the
        ' Total row.
        Dim rec2 As System.Drawing.Rectangle = New Rectangle(CInt(Me.Width / 2), CInt(posYContenedor - 1), CInt(Me.Width / 2 - topeY), 2)
        Dim lgBrush4 As New System.Drawing.Drawing2D.LinearGradientBrush(rec2, Color.Transparent, color2, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

        ' These factors ramp from transparent to full colour at the midpoint and then stay full,
        ' so this line fades in from the left only.
        myFactors = New Single() {0.0F, 0.5F, 1.0F, 1.0F, 1.0F}
        myPositions = New Single() {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Dim myBlend2 As New Blend

        myBlend2.Factors = myFactors
        myBlend2.Positions = myPositions

        lgBrush4.Blend = myBlend2
        e.Graphics.FillRectangle(lgBrush4, rec2)

        'Numero total de Animales
        posYContenedor += 5
        Dim txtTotal As String = Traductor.GetTextFor("_intl_pot_Total_")
        fontActual = PrintingLogicCommon.GetBestFitFont(txtTotal, Me.Font, rec.Width, e.Graphics)
        e.Graphics.DrawString(txtTotal, fontActual, Brushes.DarkGreen, New RectangleF(rec.X + topeY / 2, posYContenedor, rec.Width - topeY - anchoValor, 15), sfDer)

        fontActual = PrintingLogicCommon.GetBestFitFont(nroCaballos.ToString, New Font(Me.Font, FontStyle.Bold), rec.Width, e.Graphics)
        e.Graphics.DrawString(nroCaballos.ToString, fontActual, Brushes.Red, New RectangleF(rec.X + rec.Width - topeY - anchoValor + topeY / 2, posYContenedor, anchoValor, 15), sfDer)

        'Dibujo Cargas --------------------------------------------------------------
        Dim alto As Integer = 15
        ' totalCarga is the distance from the box bottom up to the next line's top. The load row
        ' takes the bottom 15 pixels only when the area is positive, which also keeps the division
        ' from dividing by zero.
        Dim totalCarga As Integer = 0
        If _potrero.Superficie > 0 Then
            totalCarga = alto
            Dim carga As Double
            ' Example: 12 horses and 3 other animals on 5 hectares give 15 / 5 = 3, shown with the
            ' F format's two decimals.
            carga = nroCaballos / _potrero.Superficie
            Dim texto As String = carga.ToString("F") & " / Há"
            fontActual = PrintingLogicCommon.GetBestFitFont(texto, New Font(Me.Font, FontStyle.Bold), CInt(rec.Width / 2), e.Graphics)
            e.Graphics.DrawString(texto, fontActual, Brushes.Brown, New RectangleF(rec.X + topeY / 2, rec.Y + rec.Height - totalCarga, rec.Width / 2 - topeY, alto), sfIz)
        End If
        ' The area row goes one row above the load row, or into the bottom row when no load was
        ' drawn.
        totalCarga += alto

        'Dibujo Cantidad de Hectareas
        Dim totalHa As Double = _potrero.Superficie
        Dim texto2 As String = totalHa.ToString("F") & " Há."
        ' Fitted to half the box width, starting from a 16-pixel bold font, so the area can appear
        ' larger than the other texts.
        fontActual = PrintingLogicCommon.GetBestFitFont(texto2, New Font(Me.Font.FontFamily, 16, FontStyle.Bold, GraphicsUnit.Pixel), CInt(rec.Width / 2), e.Graphics)
        e.Graphics.DrawString(texto2, fontActual, Brushes.DarkBlue, New RectangleF(rec.X + topeY / 2, rec.Y + rec.Height - totalCarga, rec.Width / 2 - topeY, alto), sfIz)
    End Sub

    ''' <summary>
    ''' Draws one level indicator inside a column: the caption fills the bottom 15 pixels, with a
    ''' stack of slanted bars above it. The lowest bar is always drawn, a second is added for Medio
    ''' or Bajo, and a third only for Bajo. Bars are a tenth of the column height, each higher bar
    ''' ends one bar height further left, and half a bar separates them. Example for a 70x88 column
    ''' at (15, 40): bars are 8.8 high and start at x = 22. The lowest bar's base is at y = 108.6
    ''' and its right end at x = 78.
    ''' </summary>
    Private Sub DibujoIndicadores(ByVal recContenedor As Rectangle, ByVal g As Graphics, ByVal color1 As Color, ByVal color2 As Color, ByVal texto As String, ByVal grado As GalriRel.Potrero.Grado, ByVal fontInd As Font)
        'Dibujo de Niveles de Agua, Sombra y Pasto--------------------

        Dim alto As Single = recContenedor.Height / 10
        Dim tope As Single = recContenedor.Width / 10
        Dim x2, y2 As Single
        x2 = recContenedor.X + tope
        ' The lowest bar's base sits half a bar height plus the 15-pixel caption strip above the
        ' column bottom.
        y2 = recContenedor.Y + recContenedor.Height - alto / 2 - 15

        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        sf.FormatFlags = StringFormatFlags.NoClip

        g.DrawString(texto, fontInd, Brushes.White, New RectangleF(recContenedor.X, recContenedor.Y + recContenedor.Height - 15, recContenedor.Width, 15), sf)

        Dim myPath As New Drawing2D.GraphicsPath()
        ' The bottom edge runs right to left and the left edge upward. The top edge stops half a
        ' bar short of the bottom's right end, and closing the figure draws the slanted right
        ' side.
        myPath.AddLine(recContenedor.X + recContenedor.Width - tope, y2, x2, y2)
        myPath.AddLine(x2, y2, x2, y2 - alto)
        myPath.AddLine(x2, y2 - alto, recContenedor.X + recContenedor.Width - tope - alto / 2, y2 - alto)
        myPath.CloseFigure()

        Dim recc As Rectangle = New Rectangle(CInt(x2), CInt(y2 - alto), CInt(recContenedor.Width - x2 * 2), CInt(alto))
        Dim myLinearGradientBrush1 As New Drawing2D.LinearGradientBrush(recc, color1, color2, Drawing2D.LinearGradientMode.Vertical)
        g.FillPath(myLinearGradientBrush1, myPath)
        g.DrawPath(Pens.Black, myPath)
        ' Move up one and a half bar heights: one for the bar just drawn plus half a bar of gap.
        y2 -= (1.5 * alto)

        ' Or evaluates both comparisons; the outcome is the same as OrElse here.
        If ((grado = GalriRel.Potrero.Grado.Medio) Or (grado = GalriRel.Potrero.Grado.Bajo)) Then

            Dim myPath2 As New Drawing2D.GraphicsPath()
            myPath2.AddLine(recContenedor.X + recContenedor.Width - tope - 2 * (alto / 2), y2, x2, y2)
            myPath2.AddLine(x2, y2, x2, y2 - alto)
            myPath2.AddLine(x2, y2 - alto, recContenedor.X + recContenedor.Width - tope - 3 * (alto / 2), y2 - alto)
            myPath2.CloseFigure()

            recc = New Rectangle(CInt(x2), CInt(y2 - alto), CInt(recContenedor.Width - x2 * 2), CInt(alto))
            Dim myLinearGradientBrush2 As New Drawing2D.LinearGradientBrush(recc, color1, color2, Drawing2D.LinearGradientMode.Vertical)
            g.FillPath(myLinearGradientBrush2, myPath2)
            g.DrawPath(Pens.Black, myPath2)
            y2 -= (1.5 * alto)

            ' Nested, so the third bar is reached only for Bajo, which has already drawn the
            ' second.
            If grado = GalriRel.Potrero.Grado.Bajo Then
                Dim myPath3 As New Drawing2D.GraphicsPath()
                myPath3.AddLine(recContenedor.X + recContenedor.Width - tope - 4 * (alto / 2), y2, x2, y2)
                myPath3.AddLine(x2, y2, x2, y2 - alto)
                myPath3.AddLine(x2, y2 - alto, recContenedor.X + recContenedor.Width - tope - 5 * (alto / 2), y2 - alto)
                myPath3.CloseFigure()

                recc = New Rectangle(CInt(x2), CInt(y2 - alto), CInt(recContenedor.Width - x2 * 2), CInt(alto))
                Dim myLinearGradientBrush3 As New Drawing2D.LinearGradientBrush(recc, color1, color2, Drawing2D.LinearGradientMode.Vertical)
                g.FillPath(myLinearGradientBrush3, myPath3)
                g.DrawPath(Pens.Black, myPath3)
            End If

        End If


    End Sub

    Private Sub LayOutControls()

    End Sub 'LayOutControls

    ''' <summary>
    ''' Refresh repaints at once rather than only queuing a paint.
    ''' </summary>
    Private Sub MGBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        LayOutControls()
        Me.Refresh()
    End Sub

    Private Sub MGBar_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        Me.Invalidate()
    End Sub

    Private Sub NodoEstablo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LayOutControls()
    End Sub


    ''' <summary>
    ''' Calls LeerRegistro on the paddock and re-queries the horse count by id. Invalidate then
    ''' queues a paint that draws from these values. The double-click handler relies on this to
    ''' repaint after clearing the highlight.
    ''' </summary>
    Public Sub ActualizarControl()
        'Aca habria que refrescar los datos
        _potrero.LeerRegistro()
        'Cargo el objeto traidoo de la Base, en lugar del iterado
        nroCab = GalriRel.Potrero.GetCantidadCaballos(_potrero.idPotrero)
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Handles DoubleClick. The highlight is switched on and a paint queued before the modal
    ''' dialog, whose message loop lets the highlighted card be drawn while it is open. Afterwards
    ''' the highlight is cleared without its own Invalidate, because ActualizarControl invalidates.
    ''' Modificado is raised only after the reload.
    ''' </summary>
    Private Sub NodoEstablo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick

        If Not _potrero Is Nothing Then
            _clicking = True
            Me.Invalidate()
            Dim f As New frmDetallePotrero(_potrero)
            f.ShowDialog(Me)
            _clicking = False
            ActualizarControl()
            RaiseEvent Modificado(Me)
        End If

    End Sub

    ''' <summary>
    ''' Toggles rather than sets the highlight, so a second click deselects. Seleccionado fires on
    ''' every click whatever the new state, so listeners must read Clicked to learn it.
    ''' </summary>
    Private Sub NodoPotrero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        _clicking = Not _clicking
        Me.Invalidate()
        RaiseEvent Seleccionado(Me)
    End Sub

End Class
