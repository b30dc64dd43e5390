' Shared helpers for printing reports. Callers set process-wide settings through the properties: a
' translator, buyer info, an image directory, a date format, a footer, a category name and the
' assembly that holds embedded images. The drawing routines read some of these directly. The GDI+
' routines build GraphicsPath outlines with rounded corners, fill them with gradients, scale, grey
' or load images, and draw rotated text and a diagonal watermark. CrioAssembly must be set before
' any embedded-image call, and PrintTranslator must be set before a watermark is drawn. A
' name-to-abbreviation table is built lazily on first use and kept for the life of the process.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Reflection
Imports System.Drawing.Drawing2D
Imports System.IO
Imports CustomMediaData
Imports GalriRel

Public Module PrintingLogicCommon

#Region "Variables"
    ''' <summary>
    ''' DibujarWatermarkDemo reads this field directly, so it must be assigned through
    ''' PrintTranslator before a watermark is drawn.
    ''' </summary>
    Private _printTranslator As FormTranslator.Translator
    ''' <summary>
    ''' Starts as a fresh UserInfo, so PrintDatosComprador is not Nothing until a caller assigns
    ''' Nothing.
    ''' </summary>
    Private _datosComprador As UserInfo = New UserInfo
    Private _DIR_IMG As String
    Private _formatoFecha As String
    Private _footerReporteCustom As String
    Private _nomCategoria As String
    ''' <summary>
    ''' Read through CrioAssembly by the embedded-image loaders, which prefix every resource name
    ''' with "DorriNor.".
    ''' </summary>
    Private _currentAssembly As Assembly

    ''' <summary>
    ''' Stays Nothing until the first GetPeloAbreviado call fills it. After that it is reused
    ''' unchanged, so later changes to the source list are not picked up.
    ''' </summary>
    Private listaPelosAbreviados As Hashtable

#End Region

#Region "Properties"
    Public Property PrintTranslator() As FormTranslator.Translator
        Get
            Return _printTranslator
        End Get
        Set(ByVal Value As FormTranslator.Translator)
            _printTranslator = Value
        End Set
    End Property

    Public Property PrintDatosComprador() As UserInfo
        Get
            Return _datosComprador
        End Get
        Set(ByVal Value As UserInfo)
            _datosComprador = Value
        End Set
    End Property


    Public Property DIR_IMG() As String
        Get
            Return _DIR_IMG
        End Get
        Set(ByVal Value As String)
            _DIR_IMG = Value
        End Set
    End Property

    Public Property PrintFormatoFecha() As String
        Get
            Return _formatoFecha
        End Get
        Set(ByVal Value As String)
            _formatoFecha = Value
        End Set
    End Property

    Public Property PrintFooterReporteCustom() As String
        Get
            Return _footerReporteCustom
        End Get
        Set(ByVal Value As String)
            _footerReporteCustom = Value
        End Set
    End Property

    Public Property PrintNombreCategoria() As String
        Get
            Return _nomCategoria
        End Get
        Set(ByVal Value As String)
            _nomCategoria = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before GetEmbeddedImage, Get16X16EmbeddedImage or the sized overload is called,
    ''' because each calls GetManifestResourceStream on it.
    ''' </summary>
    Public Property CrioAssembly() As System.Reflection.Assembly
        Get
            Return _currentAssembly
        End Get
        Set(ByVal Value As System.Reflection.Assembly)
            _currentAssembly = Value
        End Set
    End Property

#End Region

#Region "Public Methods"


    ''' <summary>
    ''' Chooses which corners DrawFilledHalfRoundedRect rounds. Corners are numbered clockwise from
    ''' top-left: Primero top-left, Segundo top-right, Tercero bottom-right, Cuarto bottom-left.
    ''' Arriba rounds both top corners and Abajo both bottom corners, while Redondeado rounds all
    ''' four.
    ''' </summary>
    Public Enum TipoDeRectangulo
        Redondeado = 0
        PrimeroYTercero = 1
        SegundoYCuarto = 2
        Arriba = 3
        Abajo = 4
        Primero = 5
        Segundo = 6
        Tercero = 7
        Cuarto = 8
    End Enum
    ''' <summary>
    ''' The key is upper-cased and trimmed, so only entries stored that way can match. An empty or
    ''' blank name maps to a single space, an unknown name returns Nothing, and a Nothing argument
    ''' throws.
    ''' </summary>
    Public Function GetPeloAbreviado(ByVal pelo As String) As String
        inicializoHashPelos()
        Return CStr(listaPelosAbreviados.Item(pelo.ToUpper.Trim))
    End Function
#End Region
#Region "Private Methods"
    ''' <summary>
    ''' The table is assigned before it is filled. If Add throws on a duplicate Nombre, the partial
    ''' table stays in place and is not rebuilt by later calls.
    ''' </summary>
    Private Sub inicializoHashPelos()
        If listaPelosAbreviados Is Nothing Then
            listaPelosAbreviados = New Hashtable
            ' Pre-seeds the empty key so that an empty name prints as one space. A Pelo whose
            ' Nombre is "" would then collide here on Add.
            listaPelosAbreviados.Add("", " ")
            Dim unaListadepelos As Collection = Pelo.GetPelos(Nothing)
            For Each unpelo As Pelo In unaListadepelos
                listaPelosAbreviados.Add(unpelo.Nombre, unpelo.Abreviatura)
            Next
        End If

    End Sub
#End Region
#Region "Custom Drawings"


    ''' <summary>
    ''' Traces the outline clockwise, starting just after the top-left corner. Each corner is a
    ''' 90-degree arc inside a square of side 2*radius. GraphicsPath joins consecutive segments of
    ''' one figure with straight lines, so the straight parts only need to reach near each arc.
    ''' Example: x=0, y=0, width=100, height=50, radius=10 gives a top line from 10 to 80, then an
    ''' arc in the box (80,0,20,20) from 270 degrees ending at (100,10). A radius over half the
    ''' width or height makes the arcs overlap.
    ''' </summary>
    Public Sub DrawRoundRect(ByVal g As Graphics, ByVal p As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal radius As Single)
        Dim gp As New GraphicsPath
        gp.AddLine(x + radius, y, x + width - (radius * 2), y)
        gp.AddArc(x + width - (radius * 2), y, radius * 2, radius * 2, 270, 90)
        gp.AddLine(x + width, y + radius, x + width, y + height - (radius * 2))
        gp.AddArc(x + width - (radius * 2), y + height - (radius * 2), radius * 2, radius * 2, 0, 90)
        gp.AddLine(x + width - (radius * 2), y + height, x + radius, y + height)
        gp.AddArc(x, y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
        gp.AddLine(x, y + height - (radius * 2), x, y + radius)
        gp.AddArc(x, y, radius * 2, radius * 2, 180, 90)
        ' Joins the end of the last arc, at (x+radius, y), back to the first point so the outline
        ' is closed.
        gp.CloseFigure()
        g.DrawPath(p, gp)
        gp.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the outline chosen by pTipo, fills it with a linear gradient between Color1 and
    ''' Color2, then strokes it with p. A pTipo outside the enum matches no Case, so nothing is
    ''' filled or drawn. Pen and Graphics stay owned by the caller.
    ''' </summary>
    Public Sub DrawFilledHalfRoundedRect(ByVal g As Graphics, ByVal p As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal radius As Single, ByVal Color1 As Color, ByVal Color2 As Color, ByVal orientation As System.Drawing.Drawing2D.LinearGradientMode, ByVal pTipo As TipoDeRectangulo)
        Dim gp As New GraphicsPath
        Select Case pTipo
            Case TipoDeRectangulo.Redondeado
                gp.AddLine(x + radius, y, x + width - (radius * 2), y)
                gp.AddArc(x + width - (radius * 2), y, radius * 2, radius * 2, 270, 90)
                gp.AddLine(x + width, y + radius, x + width, y + height - (radius * 2))
                gp.AddArc(x + width - (radius * 2), y + height - (radius * 2), radius * 2, radius * 2, 0, 90)
                gp.AddLine(x + width - (radius * 2), y + height, x + radius, y + height)
                gp.AddArc(x, y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
                gp.AddLine(x, y + height - (radius * 2), x, y + radius)
                gp.AddArc(x, y, radius * 2, radius * 2, 180, 90)
            Case TipoDeRectangulo.Arriba
                gp.AddLine(x + radius, y, x + width - (radius * 2), y)
                gp.AddArc(x + width - (radius * 2), y, radius * 2, radius * 2, 270, 90)
                gp.AddLine(x + width, y + radius, x + width, y + height)
                gp.AddLine(x + width, y + height, x, y + height)
                gp.AddLine(x, y + height, x, y + radius)
                gp.AddArc(x, y, radius * 2, radius * 2, 180, 90)
            Case TipoDeRectangulo.Abajo
                gp.AddLine(x, y, x + width, y)
                gp.AddLine(x + width, y, x + width, y + height - (radius * 2))
                gp.AddArc(x + width - (radius * 2), y + height - (radius * 2), radius * 2, radius * 2, 0, 90)
                gp.AddLine(x + width - (radius * 2), y + height, x + radius, y + height)
                gp.AddArc(x, y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
                gp.AddLine(x, y + height - (radius * 2), x, y)
            ' Only the top-left corner is rounded. The other three corners are square.
            Case TipoDeRectangulo.Primero 'cuadrado
                gp.AddLine(x + radius, y, x + width - radius, y)
                gp.AddLine(x + width, y, x + width, y + height)
                gp.AddLine(x + width, y + height, x, y + height)
                gp.AddLine(x, y + height, x, y + radius)
                gp.AddArc(x, y, radius * 2, radius * 2, 180, 90)
            Case TipoDeRectangulo.Segundo 'cuadrado
                gp.AddLine(x, y, x + width - radius, y)
                gp.AddArc(x + width - (radius * 2), y, radius * 2, radius * 2, 270, 90)
                gp.AddLine(x + width, y + radius, x + width, y + height)
                gp.AddLine(x + width, y + height, x, y + height)
                gp.AddLine(x, y + height, x, y + radius)
            Case TipoDeRectangulo.Tercero 'cuadrado
                gp.AddLine(x, y, x + width, y)
                gp.AddLine(x + width, y, x + width, y + height - (radius * 2))
                gp.AddArc(x + width - (radius * 2), y + height - (radius * 2), radius * 2, radius * 2, 0, 90)
                gp.AddLine(x + width - (radius * 2), y + height, x, y + height)
                gp.AddLine(x, y + height, x, y)
            Case TipoDeRectangulo.Cuarto 'cuadrado
                gp.AddLine(x, y, x + width, y)
                gp.AddLine(x + width, y, x + width, y + height)
                gp.AddLine(x + width, y + height, x + radius, y + height)
                gp.AddArc(x, y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
                gp.AddLine(x, y + height - radius, x, y)
            ' Rounds the top-left and bottom-right corners, giving a diagonal pair.
            Case TipoDeRectangulo.PrimeroYTercero 'cuadrado
                gp.AddLine(x + radius, y, x + width, y)
                gp.AddLine(x + width, y, x + width, y + height - radius)
                gp.AddArc(x + width - (radius * 2), y + height - (radius * 2), radius * 2, radius * 2, 0, 90)
                gp.AddLine(x + width - (radius * 2), y + height, x, y + height)
                gp.AddLine(x, y + height, x, y + radius)
                gp.AddArc(x, y, radius * 2, radius * 2, 180, 90)
            ' Rounds the top-right and bottom-left corners, the opposite diagonal to
            ' PrimeroYTercero.
            Case TipoDeRectangulo.SegundoYCuarto 'cuadrado
                gp.AddLine(x, y, x + width - (radius * 2), y)
                gp.AddArc(x + width - (radius * 2), y, radius * 2, radius * 2, 270, 90)
                gp.AddLine(x + width, y + radius, x + width, y + height - radius)
                gp.AddLine(x + width, y + height, x + radius, y + height)
                gp.AddArc(x, y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
                gp.AddLine(x, y + height - (radius * 2), x, y)
        End Select
        gp.CloseFigure()
        ' Rectangle takes Integers, so the Single bounds are rounded for the gradient area. A
        ' width or height that rounds to zero makes the LinearGradientBrush constructor throw.
        Dim rect As New Rectangle(x, y, width, height)
        Dim painter As New LinearGradientBrush(rect, Color1, Color2, orientation)
        ' Filling before stroking keeps the outline on top of the gradient.
        g.FillPath(painter, gp)
        painter.Dispose()
        g.DrawPath(p, gp)
        gp.Dispose()
    End Sub

    ''' <summary>
    ''' Same outline as DrawRoundRect, filled with a gradient sized to the rounded bounding box
    ''' before it is stroked.
    ''' </summary>
    Public Sub DrawFilledRoundRect(ByVal g As Graphics, ByVal p As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal radius As Single, ByVal Color1 As Color, ByVal Color2 As Color, ByVal orientation As System.Drawing.Drawing2D.LinearGradientMode)
        Dim gp As New GraphicsPath
        gp.AddLine(x + radius, y, x + width - (radius * 2), y)
        gp.AddArc(x + width - (radius * 2), y, radius * 2, radius * 2, 270, 90)
        gp.AddLine(x + width, y + radius, x + width, y + height - (radius * 2))
        gp.AddArc(x + width - (radius * 2), y + height - (radius * 2), radius * 2, radius * 2, 0, 90)
        gp.AddLine(x + width - (radius * 2), y + height, x + radius, y + height)
        gp.AddArc(x, y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
        gp.AddLine(x, y + height - (radius * 2), x, y + radius)
        gp.AddArc(x, y, radius * 2, radius * 2, 180, 90)
        gp.CloseFigure()
        Dim rect As New Rectangle(x, y, width, height)
        Dim painter As New LinearGradientBrush(rect, Color1, Color2, orientation)
        g.FillPath(painter, gp)
        painter.Dispose()
        g.DrawPath(p, gp)
        gp.Dispose()
    End Sub

    ''' <summary>
    ''' Letterboxes the image into a Width x Height bitmap. It uses the smaller of the two scale
    ''' factors and centres along the other axis, leaving the rest transparent. Example: a 400x200
    ''' source into 100x100 gives nPercentW=0.25 and nPercentH=0.5, so it scales by 0.25 to 100x50
    ''' at destY=(100-50)/2=25. The offsets pass through Convert.ToInt16, so an offset beyond the
    ''' Int16 range throws OverflowException.
    ''' </summary>
    Public Function FixedSize(ByVal imgPhoto As Image, ByVal Width As Integer, ByVal Height As Integer) As System.Drawing.Image

        Dim sourceWidth As Integer = imgPhoto.Width
        Dim sourceHeight As Integer = imgPhoto.Height
        Dim sourceX As Integer = 0
        Dim sourceY As Integer = 0
        Dim destX As Integer = 0
        Dim destY As Integer = 0
        Dim nPercent As Single = 0
        Dim nPercentW As Single = 0
        Dim nPercentH As Single = 0

        nPercentW = (Width / sourceWidth)
        nPercentH = (Height / sourceHeight)

        If nPercentH < nPercentW Then
            nPercent = nPercentH
            destX = System.Convert.ToInt16((Width - (sourceWidth * nPercent)) / 2)
        Else
            nPercent = nPercentW
            destY = System.Convert.ToInt16((Height - (sourceHeight * nPercent)) / 2)
        End If

        Dim destWidth As Integer = CType(sourceWidth * nPercent, Integer)
        Dim destHeight As Integer = CType(sourceHeight * nPercent, Integer)

        Dim bmPhoto As Bitmap = New Bitmap(Width, Height, PixelFormat.Format32bppArgb)
        ' Copies the source DPI, so the result prints at the same physical scale per pixel.
        bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        grPhoto.InterpolationMode = InterpolationMode.HighQualityBicubic

        grPhoto.DrawImage(imgPhoto, New Rectangle(destX, destY, destWidth, destHeight), New Rectangle(sourceX, sourceY, sourceWidth, sourceHeight), GraphicsUnit.Pixel)

        grPhoto.Dispose()
        ' The caller owns and must dispose the returned bitmap. The source image is not disposed
        ' here.
        Return bmPhoto
    End Function

    ''' <summary>
    ''' Draws an L-shaped turn in pen p. When desdeArriba is set, it runs along the top edge, curves
    ''' down through the top-left arc and descends the left edge to a downward arrowhead. Otherwise
    ''' it mirrors this from the bottom edge up. Example: height=30, radius=10 leaves 20 &gt;= 10,
    ''' so the shaft runs from y+10 to y+20 and the triangle spans y+20 to y+30 with its base from
    ''' x-5 to x+5.
    ''' </summary>
    Public Sub DrawTurnArrow(ByVal g As Graphics, ByVal p As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal radius As Single, ByVal Color1 As Color, ByVal desdeArriba As Boolean)
        If desdeArriba Then
            g.DrawLine(p, x + radius, y, x + width, y)
            g.DrawArc(p, x, y, radius * 2, radius * 2, 180, 90)
            ' An arrowhead needs radius of height left after the arc. With less room the shaft
            ' runs to the edge and no head is drawn.
            If (height - radius >= radius) Then
                g.DrawLine(p, x, y + radius, x, y + height - radius)
                ' Triangle corners are rounded to whole pixels by CType, so they can sit half a
                ' pixel off the Single-coordinate lines.
                Dim p1 As Point = New Point(CType(x - (radius / 2), Integer), CType(y + height - radius, Integer))
                Dim p2 As Point = New Point(CType(x + (radius / 2), Integer), CType(y + height - radius, Integer))
                Dim p3 As Point = New Point(CType(x, Integer), CType(y + height, Integer))
                Dim myPoints As Point() = New Point() {p1, p2, p3}
                Using brocha As New SolidBrush(Color1)
                    g.FillPolygon(brocha, myPoints)
                End Using
            Else
                g.DrawLine(p, x, y + radius, x, y + height)
            End If
        Else
            g.DrawLine(p, x + width, y + height, x + radius, y + height)
            g.DrawArc(p, x, y + height - (radius * 2), radius * 2, radius * 2, 90, 90)
            If (height - radius >= radius) Then
                g.DrawLine(p, x, y + height - radius, x, y + radius)
                Dim p1 As Point = New Point(CType(x - (radius / 2), Integer), CType(y + radius, Integer))
                Dim p2 As Point = New Point(CType(x + (radius / 2), Integer), CType(y + radius, Integer))
                Dim p3 As Point = New Point(CType(x, Integer), CType(y, Integer))
                Dim myPoints As Point() = New Point() {p1, p2, p3}
                Using brocha As New SolidBrush(Color1)
                    g.FillPolygon(brocha, myPoints)
                End Using
            Else
                g.DrawLine(p, x, y + height - radius, x, y)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shrinks the font one unit at a time until the measured width is strictly below pWidth, or
    ''' until the size reaches 2 or less. Example: size 3 can step to 2, but 2 stops because 2-1 is
    ''' not above 1. Intermediate fonts are disposed, but never the caller's pFontInicial. The
    ''' result may be pFontInicial itself, so callers must check before disposing it.
    ''' </summary>
    Public Function GetBestFitFont(ByVal pTexto As String, ByVal pFontInicial As Font, ByVal pWidth As Integer, ByVal g As Graphics) As Font
        Dim _FontAtras As Font = pFontInicial
        ' The Single width is rounded into an Integer, so text within half a unit of pWidth can
        ' pass or fail the test by rounding.
        Dim _TamanioTexto As Integer = g.MeasureString(pTexto, _FontAtras).Width
        While _TamanioTexto >= pWidth
            If _FontAtras.Size - 1 > 1 Then
                Dim _FontNueva As Font = New Font(_FontAtras.FontFamily, _FontAtras.Size - 1, _FontAtras.Style, _FontAtras.Unit)
                If _FontAtras IsNot pFontInicial Then _FontAtras.Dispose()
                _FontAtras = _FontNueva
            Else
                Exit While
            End If
            _TamanioTexto = g.MeasureString(pTexto, _FontAtras).Width
        End While

        Return _FontAtras
    End Function

    ''' <summary>
    ''' Each output R, G and B is 0.5*(R+G+B), clamped to 1, and alpha is kept. Example: pure red
    ''' (1,0,0) becomes grey 0.5, while anything with R+G+B of 2 or more turns white, so the result
    ''' is lighter than luminance grey. A new bitmap is returned and the source stays with the
    ''' caller.
    ''' </summary>
    Public Function ImagenAGrises(ByVal image As Image) As Image
        Dim bmp As New Bitmap(image.Width, image.Height)
        Dim gr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)

        Dim colorMatrix As System.Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix(New Single()() _
            {New Single() {0.5, 0.5, 0.5, 0, 0}, _
             New Single() {0.5, 0.5, 0.5, 0, 0}, _
             New Single() {0.5, 0.5, 0.5, 0, 0}, _
             New Single() {0, 0, 0, 1, 0}, _
             New Single() {0, 0, 0, 0, 1}})

        Dim attributes As System.Drawing.Imaging.ImageAttributes = New System.Drawing.Imaging.ImageAttributes()

        attributes.SetColorMatrix(colorMatrix)

        gr.DrawImage(image, New Rectangle(0, 0, image.Width, _
           image.Height), 0, 0, image.Width, image.Height, _
           GraphicsUnit.Pixel, attributes)

        attributes.Dispose()
        gr.Dispose()
        Return bmp
    End Function

    ''' <summary>
    ''' After translating to (xCoord, yCoord) and rotating by -90 degrees, the local X axis points
    ''' up the page and the local Y axis points right. The alto x ancho rectangle therefore rises
    ''' from (xCoord, yCoord) as its bottom-left corner, and the text reads bottom to top, centred
    ''' in it. Save and Restore put the caller's transform back afterwards.
    ''' </summary>
    Public Sub EscribirVertical(ByVal g As Graphics, ByVal Texto As String, ByVal xCoord As Single, ByVal yCoord As Single, ByVal alto As Single, ByVal ancho As Single, ByVal fuente As Font, ByVal unColor As Color)
        Dim oldState As GraphicsState = g.Save()
        Dim unFormat As New StringFormat()
        unFormat.Alignment = StringAlignment.Center
        unFormat.LineAlignment = StringAlignment.Center
        g.TranslateTransform(xCoord, yCoord)
        g.RotateTransform(-90)
        g.DrawString(Texto, fuente, New SolidBrush(unColor), New RectangleF(0, 0, alto, ancho), unFormat)
        g.Restore(oldState)
    End Sub

    ''' <summary>
    ''' CrioAssembly must be set first. The name is prefixed with "DorriNor.", and a missing
    ''' resource makes Image.FromStream throw. The stream is left open, which Image.FromStream needs
    ''' for as long as the image is alive.
    ''' </summary>
    Public Function GetEmbeddedImage(ByVal nombreImagen As String) As System.Drawing.Image
        Return Image.FromStream(CrioAssembly.GetManifestResourceStream("DorriNor." + nombreImagen))
    End Function

    ''' <summary>
    ''' Always returns 16x16 whatever the source aspect ratio. The thumbnail is a separate image, so
    ''' the source image and the stream can be disposed here.
    ''' </summary>
    Public Function Get16X16EmbeddedImage(ByVal nombreImagen As String) As System.Drawing.Image
        Dim str As Stream = CrioAssembly.GetManifestResourceStream("DorriNor." + nombreImagen)
        Dim imgOrigen As Image = Image.FromStream(str)
        Dim miniatura As Image = imgOrigen.GetThumbnailImage(16, 16, Nothing, System.IntPtr.Zero)
        imgOrigen.Dispose()
        str.Dispose()
        Return miniatura
    End Function
    ''' <summary>
    ''' Same as the 16x16 loader, but the size comes from the caller and is not adjusted for aspect
    ''' ratio.
    ''' </summary>
    Public Function GetEmbeddedImage(ByVal nombreImagen As String, ByVal tamañoX As Integer, ByVal tamañoY As Integer) As System.Drawing.Image
        Dim str As Stream = CrioAssembly.GetManifestResourceStream("DorriNor." + nombreImagen)
        Dim imgOrigen As Image = Image.FromStream(str)
        Dim miniatura As Image = imgOrigen.GetThumbnailImage(tamañoX, tamañoY, Nothing, System.IntPtr.Zero)
        imgOrigen.Dispose()
        str.Dispose()
        Return miniatura
    End Function

    ''' <summary>
    ''' Fits the image into the pAncho x pAlto box. Landscape or square images fill the width and
    ''' sit on the box bottom, while portrait images fill the height and are centred horizontally.
    ''' Example: a 400x300 image into a 200x200 box at (10,10) gives ratio 0.75 and 200x150 at
    ''' (10,60). Landscape height is not capped by pAlto, so a box flatter than the image places the
    ''' top above pCoordY.
    ''' </summary>
    Public Sub DibujarImagen(ByVal g As Graphics, ByVal pCoordX As Integer, ByVal pCoordY As _
          Integer, ByVal pAncho As Integer, ByVal pAlto As Integer, ByVal pImage As Image, _
          ByVal pBorde As Boolean, ByVal pSombra As Boolean)
        Dim Height As Single
        Dim Width As Single
        Dim coordX As Integer
        Dim coordY As Integer
        Dim img As Image
        Dim proporcion As Double = 0
        Dim tamPhoto As New Size
        tamPhoto = pImage.Size
        If tamPhoto.Width >= tamPhoto.Height Then 'photo horizontal, calculo altura
            proporcion = CDbl(tamPhoto.Height) / CDbl(tamPhoto.Width)
            Width = pAncho
            Height = Width * proporcion
            coordX = pCoordX
            coordY = pCoordY + pAlto - Height
        Else 'photo vertical, calculo ancho
            If tamPhoto.Width < tamPhoto.Height Then
                proporcion = CDbl(tamPhoto.Width) / CDbl(tamPhoto.Height)
                Height = pAlto
                Width = Height * proporcion
                coordX = pCoordX + ((CDbl(pAncho) / 2) - (Width / 2))
                coordY = pCoordY

            End If
        End If
        ' A scaled copy at whole-pixel size is drawn and then disposed. pImage itself is left to
        ' the caller.
        img = pImage.GetThumbnailImage(CType(Width, Integer), CType(Height, Integer), Nothing, New System.IntPtr)
        If pSombra Then
            ' The shadow is offset 4 right and 4 up and drawn first, so the image covers all but a
            ' strip along its top and right.
            g.FillRectangle(Brushes.DarkGray, CType(coordX + 4, Single), CType(coordY - 4, Single), Width, Height)
        End If
        g.DrawImage(img, CType(coordX, Single), CType(coordY, Single), Width, Height)
        img.Dispose()
        If pBorde Then
            g.DrawRectangle(Pens.Black, New Rectangle(coordX, coordY, CType(Width, Integer), CType(Height, Integer)))
        End If
    End Sub

#Region "Water Marks"
    ''' <summary>
    ''' Passes only the margin size. The watermark is still drawn from the Graphics origin, offset
    ''' by 20 and by the margin height.
    ''' </summary>
    Public Sub DibujarWatermarkDemo(ByVal g As Graphics, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        DibujarWatermarkDemo(g, ev.MarginBounds.Width, ev.MarginBounds.Height)
    End Sub

    ''' <summary>
    ''' Moves the origin to (20, pHeight) and rotates by the angle of the pWidth x pHeight diagonal,
    ''' so the text rises from bottom-left to top-right. Example: 600x800 gives a diagonal of 1000,
    ''' a sine of 0.8 and about 53.13 degrees. The two lines are laid in bands 70 high, at -40 and
    ''' 30 across the diagonal. ResetTransform then clears every transform on g, including any the
    ''' caller set earlier.
    ''' </summary>
    Public Sub DibujarWatermarkDemo(ByVal g As Graphics, ByVal pWidth As Integer, ByVal pHeight As Integer)
        Dim unFormat As New StringFormat()
        unFormat.Alignment = StringAlignment.Center
        unFormat.LineAlignment = StringAlignment.Center
        Dim f As Font = New Font("Arial", 50, FontStyle.Bold)
        Dim c As Color = Color.FromArgb(150, Color.Red)
        g.TranslateTransform(20, pHeight)
        ' Math.Sqrt returns a Double that is rounded into an Integer. The diagonal length then
        ' sets the width of both text bands.
        Dim hipo As Integer = Math.Sqrt((Math.Pow(pWidth, 2) + Math.Pow(pHeight, 2)))
        Dim senA As Double = pHeight / hipo
        Dim gradosRotacion As Double = (Math.Asin(senA)) * (180.0 / Math.PI)
        g.RotateTransform(gradosRotacion * -1)
        ' Reads _printTranslator directly, so PrintTranslator must be assigned first or this line
        ' throws.
        g.DrawString(_printTranslator.GetTextFor("_intl_PR_VersionDePruebaDe_"), f, New SolidBrush(c), New RectangleF(0, -40, hipo, 70), unFormat)
        g.DrawString("CRIO Equine Software", f, New SolidBrush(c), New RectangleF(0, 30, hipo, 70), unFormat)
        g.ResetTransform()
    End Sub


#End Region
#End Region

End Module
