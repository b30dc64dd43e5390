' Draws one printed page for a single horse. The page has a header with the horse's name, a sex
' icon and labelled values, followed by a three-generation pedigree of up to fourteen ancestors in
' rounded boxes. CaballoDrawTree reads the horse at currentIterador from genCollection and places
' everything at fixed pixel offsets from an origin. That origin depends on whether the preview is
' active. For each ancestor, LeerRef is called before that ancestor's Padre and Madre are read. At
' the end the method advances currentIterador and the page counters that PrintingDatosCaballos
' shares with its other members, so each call consumes one item.
Imports GalriRel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Partial Public Class PrintingDatosCaballos
    Inherits PrintingBase

    ''' <summary>
    ''' Expects currentIterador to index a PrintingHorse in genCollection, because DirectCast throws
    ''' for any other item type. All fourteen pedigree boxes are painted whether or not the
    ''' ancestors exist, so a missing ancestor leaves an empty coloured box.
    ''' </summary>
    Private Sub CaballoDrawTree(ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ev.PageSettings.Landscape = True
        ' Anti-aliasing smooths the curved corners of every rounded rectangle and the gradient
        ' edges drawn below.
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        Dim yPosStart As Single
        Dim yEndColorFondo As Single
        Dim xPosStart As Single

        ' In preview the drawing is anchored to the margin rectangle (left margin plus 10). When
        ' printing it uses a fixed 20,20 origin. Despite its name, yEndColorFondo is an x
        ' coordinate: the right end of the header's horizontal divider.
        If Me.estoyEnElPreview Then
            xPosStart = ev.MarginBounds.Left + 10
            yPosStart = ev.MarginBounds.Top
            yEndColorFondo = ev.MarginBounds.Right
        Else
            xPosStart = 20
            yPosStart = 20
            ' For example, a margin width of 1000 gives a right end of 20 + 1000 - 10 = 1010 when
            ' printing.
            yEndColorFondo = xPosStart + ev.MarginBounds.Width - 10
        End If


        '***************** FONTS ******************+

        Dim titlefont As Font = New Font(nombreFuente, 18, FontStyle.Bold)
        Dim boldfont As Font = New Font(nombreFuente, 12, FontStyle.Bold)
        Dim boldfontTitle As Font = New Font(nombreFuente, 15, FontStyle.Bold)
        Dim Smallfont As Font = New Font(nombreFuente, 12, FontStyle.Regular)
        ' Centred alignment is used only for the horse's name inside the title rectangle.
        Dim centerPrintFormat As New StringFormat()
        centerPrintFormat.Alignment = StringAlignment.Center


        '****************** ENCABEZADO ***********************'

        Dim hr As PrintingHorse = DirectCast(genCollection(currentIterador), PrintingHorse)
        Dim caballo As CCaballo = hr.Caballo


        ' Header height in pixels. It also sets the side of the square icon box, and the two label
        ' rows are centred at its quarter points (25 and 75).
        Dim hRectangEncabezado As Integer = 100

        Dim penBorde As New Pen(Color.DimGray, 2)
        Dim penLinea As New Pen(Color.DarkGray, 2)

        'SUPERIOR
        DrawRoundRect(ev.Graphics, penBorde, ((xPosStart + hRectangEncabezado) + 5), yPosStart, (ev.MarginBounds.Width - hRectangEncabezado) - 5, hRectangEncabezado, 10)

        ' The header is two rounded boxes: this 100x100 square at the origin for the sex icon, and
        ' the box drawn just above. That box starts 5 pixels right of the square and ends at
        ' xPosStart + MarginBounds.Width.
        DrawRoundRect(ev.Graphics, penBorde, xPosStart, yPosStart, hRectangEncabezado, hRectangEncabezado, 10)

        'CENTER

        Dim xRectangTitle As Integer = CInt(ev.MarginBounds.Width * 0.6)

        ' The header's right part is split by vertical lines at 60% and 75% of the margin width
        ' (0.6 * 1.25 = 0.75), measured from x = 0 rather than from xPosStart. With a width of
        ' 1000 they fall at x 600 and 750: BU and RP go between them, and Pelo and the birth date
        ' go right of 750.
        Dim xPosLine1 As Integer = CInt(xRectangTitle + xRectangTitle * 0.25)

        ev.Graphics.DrawLine(penLinea, xRectangTitle, yPosStart, xRectangTitle, yPosStart + hRectangEncabezado)
        ev.Graphics.DrawLine(penLinea, xPosLine1, yPosStart, xPosLine1, yPosStart + hRectangEncabezado)
        ' This horizontal line, from the first divider to yEndColorFondo, halves the header height
        ' and gives two rows for the labelled values.
        ev.Graphics.DrawLine(penLinea, xRectangTitle, (yPosStart + hRectangEncabezado * 0.5F), yEndColorFondo, (yPosStart + hRectangEncabezado * 0.5F))

        ' The name is measured so its layout rectangle is exactly one line tall and vertically
        ' centred on the header's midline. The width spans from after the icon box to the first
        ' divider, so a name wider than that span does not fit on the one line.
        Dim sizeTitle As SizeF = ev.Graphics.MeasureString(caballo.Nombre.ToUpper(), titlefont)

        ev.Graphics.DrawString(caballo.Nombre.ToUpper(), titlefont, Brushes.DimGray, New RectangleF(xPosStart + hRectangEncabezado + 5, CSng(yPosStart + hRectangEncabezado / 2 - sizeTitle.Height / 2), (xRectangTitle - hRectangEncabezado - 5) - xPosStart, sizeTitle.Height), centerPrintFormat)

        Dim imgGenero As Image
        ' Only the exact string "Macho" selects a male icon, which EstaCastrado then splits into
        ' two variants. Any other Sexo value, including an empty one, gets the female icon.
        If caballo.Sexo = "Macho" Then
            If caballo.EstaCastrado Then
                imgGenero = GetEmbeddedImage("MachoCastrado.png")
            Else
                imgGenero = GetEmbeddedImage("Macho.png")
            End If
        Else
            imgGenero = GetEmbeddedImage("Hembra.png")
        End If

        ' Without background colours the icon is converted to grey to match the colourless boxes
        ' below.
        If Not Me.UsarColoresDeFondo Then
            imgGenero = PrintingLogicCommon.ImagenAGrises(imgGenero)
        End If
        ' The icon is centred in the 100-pixel square, then drawn 5 pixels up and left. For
        ' example, a 64x64 image at origin 20,20 gives 20 + 50 - 32 = 38 and is drawn at 33,33.
        Dim yPosGenero As Integer = CInt(yPosStart + hRectangEncabezado / 2 - imgGenero.Height / 2)
        Dim xPosGenero As Integer = CInt(xPosStart + hRectangEncabezado / 2 - imgGenero.Width / 2)

        ev.Graphics.DrawImage(imgGenero, xPosGenero - 5, yPosGenero - 5)
        ' Disposed right after drawing; the image is not used again in this method.
        imgGenero.Dispose()


        ' Each labelled value is a bold label, measured so the regular-weight value can start just
        ' after it. Both are vertically centred on their row (y 25 or 75 inside the header) with a
        ' 2-pixel downward nudge.
        Dim sizePelo As SizeF = ev.Graphics.MeasureString(intlPELO & ": ", boldfontTitle)

        ev.Graphics.DrawString(intlPELO & ": ", boldfontTitle, Brushes.Black, CSng(xPosLine1 + 6), CSng(yPosStart + 25.0 - sizePelo.Height / 2 + 2))

        ' An empty Pelo draws only the label. In VB a Nothing string also compares equal to "", so
        ' a null value is skipped too.
        If caballo.Pelo <> "" Then
            Dim sizerPeloValue As SizeF = ev.Graphics.MeasureString(caballo.Pelo, Smallfont)

            ev.Graphics.DrawString(caballo.Pelo, Smallfont, Brushes.Black, CSng(xPosLine1 + 6 + sizePelo.Width + 5), CSng(yPosStart + 25.0 - sizerPeloValue.Height / 2 + 2))
        End If

        Dim sizeFecha As SizeF = ev.Graphics.MeasureString(intlNACIMIENTO & ": ", boldfontTitle)

        ev.Graphics.DrawString(intlNACIMIENTO & ": ", boldfontTitle, Brushes.Black, CSng(xPosLine1 + 6), CSng(yPosStart + 50 + 25.0 - sizeFecha.Height / 2 + 2))
        ' Comparing a Date with Nothing compares it with the default Date (midnight, 1 January
        ' 0001), so an unset birth date prints only the label.
        If caballo.Nacimiento.Date <> Nothing Then
            Dim sizeFechaValor As SizeF = ev.Graphics.MeasureString(caballo.Nacimiento.Date.ToString(PrintFormatoFecha), Smallfont)

            ev.Graphics.DrawString(caballo.Nacimiento.Date.ToString(PrintFormatoFecha), Smallfont, Brushes.Black, CSng(xPosLine1 + 6 + sizeFecha.Width + 8), CSng(yPosStart + 50 + 25.0 - sizeFechaValor.Height / 2 + 2))
        End If


        'right top
        Dim sizeBU As SizeF = ev.Graphics.MeasureString(intlBU & ": ", boldfontTitle)

        ' BU and RP occupy the middle column between the two dividers, in the top and bottom rows.
        ' Their values are drawn without an empty check.
        ev.Graphics.DrawString(intlBU & ": ", boldfontTitle, Brushes.Black, CSng(xRectangTitle + 6), CSng(yPosStart + 25.0 - sizeBU.Height / 2 + 2))


        Dim sizerBUValue As SizeF = ev.Graphics.MeasureString(caballo.BUaMostrar, Smallfont)

        ev.Graphics.DrawString(caballo.BUaMostrar, Smallfont, Brushes.Black, CSng(xRectangTitle + 6 + sizeBU.Width + 8), CSng(yPosStart + 25.0 - sizerBUValue.Height / 2 + 2))


        Dim sizeRP As SizeF = ev.Graphics.MeasureString(intlRP & ": ", boldfontTitle)

        ev.Graphics.DrawString(intlRP & ": ", boldfontTitle, Brushes.Black, CSng(xRectangTitle + 6), CSng(yPosStart + 50 + 25.0 - sizeRP.Height / 2 + 2))


        Dim sizerRPValue As SizeF = ev.Graphics.MeasureString(caballo.RP, Smallfont)

        ev.Graphics.DrawString(caballo.RP, Smallfont, Brushes.Black, CSng(xRectangTitle + 6 + sizeRP.Width + 8), CSng(yPosStart + 50 + 25.0 - sizerRPValue.Height / 2 + 2))


        '****************** DATOS DEL CABALLO ***********************'

        Dim hPdfield As Integer = 600
        ' The pedigree block is 600 pixels tall. yStart is the height left after the header and
        ' the block, and half of it goes above the block so the block sits centred in the
        ' remaining space. For a margin height of 850, yStart = 150 and yBasico = yPosStart + 100
        ' + 75. A margin height under 700 makes yStart negative and pulls the block up over the
        ' header.
        Dim yStart As Integer = ev.MarginBounds.Height - hPdfield - hRectangEncabezado

        Dim yBasico As Integer = CInt(yPosStart + hRectangEncabezado + yStart / 2)

        ' Every pedigree box is 350 wide and 60 high. Columns start at x offsets 20, 240 and 600,
        ' so the last column ends at 950. The first two columns overlap horizontally, but their y
        ' offsets are staggered so the boxes do not collide.
        Dim xLargo As Integer = 350
        Dim hRectang As Integer = 60


        ' These two fonts use a fixed Arial face, unlike the header fonts built from nombreFuente.
        Dim fonttexto As New Font("Arial", 11, FontStyle.Bold)
        Dim fontheader As New Font("Arial", 9, FontStyle.Regular)

        Dim xbasicoTextos As Integer = CInt(xPosStart)

        DrawRoundRect(ev.Graphics, penBorde, xbasicoTextos, yBasico, ev.MarginBounds.Width, hPdfield, 10)
        ' The translated text is passed to EscribirVertical with x 20 pixels left of
        ' yEndColorFondo, a y near the bottom of the block, and a length of hPdfield - 20.
        EscribirVertical(ev.Graphics, PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_CreadoPor_"), (yEndColorFondo - 20), yBasico + 10 + hPdfield - 20, hPdfield - 20, 35, boldfont, Color.DarkGray)

        'back colors

        Dim colorMacho As Color = Color.LightSteelBlue
        Dim colorHembra As Color = Color.Pink

        ' Tints by generation: parents use the full colour, grandparents alpha 200 and
        ' great-grandparents alpha 120, whatever the suffixes in the names say. colorMacho tints
        ' the boxes filled with a Padre link and colorHembra those filled with a Madre link.
        Dim colorMacho70 As Color = Color.FromArgb(200, colorMacho)
        Dim colorHembra70 As Color = Color.FromArgb(200, colorHembra)
        Dim colorMacho20 As Color = Color.FromArgb(120, colorMacho)
        Dim colorHembra20 As Color = Color.FromArgb(120, colorHembra)


        Dim backcolorMacho As Color = Color.AliceBlue
        Dim backcolorHembra As Color = Color.Snow

        ' With background colours off, every fill becomes white, so the boxes print as plain
        ' outlined shapes and the gradients run white to white.
        If Not Me.UsarColoresDeFondo Then
            colorHembra = Color.White
            colorMacho = Color.White
            colorHembra70 = Color.White
            colorMacho70 = Color.White
            colorMacho20 = Color.White
            colorHembra20 = Color.White
            backcolorMacho = Color.White
            backcolorHembra = Color.White

        End If
        ' Boxes are painted in three passes over the same fourteen positions. First a grey copy
        ' offset 3 pixels down and right as a shadow, then an opaque white fill, then the tinted
        ' fill. The white pass matters because the tints are partly transparent: without it the
        ' grey shadow would show through where it overlaps each box.
        Dim sombraOff As Integer = 3

        ' Positions are y offsets from yBasico. Parents sit at 120 and 420, grandparents at 50,
        ' 190, 350 and 490, and great-grandparents at 15, 85, 155, 225, 315, 385, 455 and 525.
        ' They must stay in step with the text offsets below, where each name sits 5 pixels right
        ' of and 5 below its box corner.
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 20 + sombraOff, yBasico + 120 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 240 + sombraOff, yBasico + 50 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 15 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)

        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 85 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 240 + sombraOff, yBasico + 190 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 155 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 225 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 20 + sombraOff, yBasico + 420 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 240 + sombraOff, yBasico + 350 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 315 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 385 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 240 + sombraOff, yBasico + 490 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 455 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Gray, xbasicoTextos + 600 + sombraOff, yBasico + 525 + sombraOff, xLargo, hRectang, 10, Color.Gray, Color.Gray, LinearGradientMode.Vertical)

        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 20, yBasico + 120, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 50, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 15, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 85, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 190, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 155, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 225, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 20, yBasico + 420, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 350, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 315, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 385, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 490, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 455, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 525, xLargo, hRectang, 10, Color.White, Color.White, LinearGradientMode.Vertical)

        ' Each call passes the back colour and the tint matching the sex and generation of the
        ' ancestor whose text lands in that box.
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 20, yBasico + 120, xLargo, hRectang, 10, backcolorMacho, colorMacho, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 50, xLargo, hRectang, 10, backcolorMacho, colorMacho70, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 15, xLargo, hRectang, 10, backcolorMacho, colorMacho20, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 85, xLargo, hRectang, 10, backcolorHembra, colorHembra20, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 190, xLargo, hRectang, 10, backcolorHembra, colorHembra70, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 155, xLargo, hRectang, 10, backcolorMacho, colorMacho20, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 225, xLargo, hRectang, 10, backcolorHembra, colorHembra20, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 20, yBasico + 420, xLargo, hRectang, 10, backcolorHembra, colorHembra, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 350, xLargo, hRectang, 10, backcolorMacho, colorMacho70, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 315, xLargo, hRectang, 10, backcolorMacho, colorMacho20, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 385, xLargo, hRectang, 10, backcolorHembra, colorHembra20, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 240, yBasico + 490, xLargo, hRectang, 10, backcolorHembra, colorHembra70, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 455, xLargo, hRectang, 10, backcolorMacho, colorMacho20, LinearGradientMode.Vertical)
        DrawFilledRoundRect(ev.Graphics, Pens.Black, xbasicoTextos + 600, yBasico + 525, xLargo, hRectang, 10, backcolorHembra, colorHembra20, LinearGradientMode.Vertical)


        ''********************************* DATOS **********************************

        Dim padre As CCaballo = caballo.Padre

        ' A missing ancestor skips its whole subtree, leaving its boxes and those of its ancestors
        ' empty.
        Dim madre As CCaballo = caballo.Madre

        ' The father's branch fills the top half: his box at 120, his parents at 50 and 190, and
        ' their parents at 15/85 and 155/225.
        If padre Is Nothing = False Then


            ev.Graphics.DrawString(padre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 25, yBasico + 125)
            ev.Graphics.DrawString(intlBU & ": " & padre.BUaMostrar & "  " & padre.Preparatorio & "   -  " & intlRP & ": " & padre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 35, yBasico + 140)
            ev.Graphics.DrawString(padre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 30, yBasico + 155)


            ' LeerRef runs after this ancestor's own text is drawn and before its Padre and Madre
            ' are read; keep that order when moving code.
            padre.LeerRef()

            ' Despite its name, padreDeMadre holds the father's mother (padre.Madre). She is drawn
            ' in the box at 190 with the female tint.
            Dim padreDeMadre As CCaballo = padre.Madre
            Dim padreDePadre As CCaballo = padre.Padre


            If Not padreDePadre Is Nothing = True Then

                '******************************** abuelos padre******** 

                ev.Graphics.DrawString(padreDePadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 245, yBasico + 55)
                ev.Graphics.DrawString(intlBU & ": " & padreDePadre.BUaMostrar & "  " & padreDePadre.Preparatorio & "   -  " & intlRP & ": " & padreDePadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 70)
                ev.Graphics.DrawString(padreDePadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 85)

                padreDePadre.LeerRef()

                ' The names do not match the links: padrePadresPadre is the paternal grandfather's
                ' father and PadresMadresMadre is his mother, drawn at 15 and 85.
                Dim padrePadresPadre As CCaballo = padreDePadre.Padre
                Dim PadresMadresMadre As CCaballo = padreDePadre.Madre


                If Not padrePadresPadre Is Nothing = True Then

                    ev.Graphics.DrawString(padrePadresPadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 20)
                    ev.Graphics.DrawString(intlBU & ": " & padrePadresPadre.BUaMostrar & "  " & padrePadresPadre.Preparatorio & "   -  " & intlRP & ": " & padrePadresPadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 35)
                    ev.Graphics.DrawString(padrePadresPadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 50)

                End If
                If Not PadresMadresMadre Is Nothing = True Then
                    ev.Graphics.DrawString(PadresMadresMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 90)

                    ev.Graphics.DrawString(intlBU & ": " & PadresMadresMadre.BUaMostrar & "  " & PadresMadresMadre.Preparatorio & "   -  " & intlRP & ": " & PadresMadresMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 105)
                    ev.Graphics.DrawString(PadresMadresMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 120)

                End If

            End If


            If Not padreDeMadre Is Nothing = True Then
                'madre
                ev.Graphics.DrawString(padreDeMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 245, yBasico + 195)
                ev.Graphics.DrawString(intlBU & ": " & padreDeMadre.BUaMostrar & "  " & padreDeMadre.Preparatorio & "   -  " & intlRP & ": " & padreDeMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 210)
                ev.Graphics.DrawString(padreDeMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 225)

                padreDeMadre.LeerRef()

                ' madreDePadre and madreDeMadre are the parents of the father's mother, drawn at
                ' 155 and 225.
                Dim madreDePadre As CCaballo = padreDeMadre.Padre
                Dim madreDeMadre As CCaballo = padreDeMadre.Madre

                If Not madreDePadre Is Nothing = True Then
                    ev.Graphics.DrawString(madreDePadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 160)
                    ev.Graphics.DrawString(intlBU & ": " & madreDePadre.BUaMostrar & "  " & madreDePadre.Preparatorio & "   -  " & intlRP & ": " & madreDePadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 175)
                    ev.Graphics.DrawString(madreDePadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 190)
                End If

                If Not madreDeMadre Is Nothing = True Then
                    ev.Graphics.DrawString(madreDeMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 230)

                    ev.Graphics.DrawString(intlBU & ": " & madreDeMadre.BUaMostrar & "  " & madreDeMadre.Preparatorio & "   -  " & intlRP & ": " & madreDeMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 245)
                    ev.Graphics.DrawString(madreDeMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 260)

                End If

            End If

        End If


        ' The mother's branch mirrors the father's in the bottom half, shifted down by 300. Her
        ' box is at 420, her parents at 350 and 490, and their parents at 315/385 and 455/525.
        If Not madre Is Nothing = True Then
            ev.Graphics.DrawString(madre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 25, yBasico + 425)
            ev.Graphics.DrawString(intlBU & ": " & madre.BUaMostrar & "  " & madre.Preparatorio & "   -  " & intlRP & ": " & madre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 30, yBasico + 440)
            ev.Graphics.DrawString(madre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 30, yBasico + 455)

            madre.LeerRef()

            Dim madreDeLaMadre As CCaballo = madre.Madre
            Dim padreDeLaMadre As CCaballo = madre.Padre


            If Not padreDeLaMadre Is Nothing = True Then
                '******************************** abuelos Madre******** 

                ev.Graphics.DrawString(padreDeLaMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 245, yBasico + 355)

                ev.Graphics.DrawString(intlBU & ": " & padreDeLaMadre.BUaMostrar & "  " & padreDeLaMadre.Preparatorio & "   -  " & intlRP & ": " & padreDeLaMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 370)
                ev.Graphics.DrawString(padreDeLaMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 385)

                padreDeLaMadre.LeerRef()

                Dim padreDePadreDeLaMadre As CCaballo = padreDeLaMadre.Padre
                ' madreDePadreDeLaMapre, name as written, is the mother of the mother's father.
                Dim madreDePadreDeLaMapre As CCaballo = padreDeLaMadre.Madre

                If Not padreDePadreDeLaMadre Is Nothing = True Then
                    ev.Graphics.DrawString(padreDePadreDeLaMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 320)


                    ev.Graphics.DrawString(intlBU & ": " & padreDePadreDeLaMadre.BUaMostrar & "  " & padreDePadreDeLaMadre.Preparatorio & "   -  " & intlRP & ": " & padreDePadreDeLaMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 335)
                    ev.Graphics.DrawString(padreDePadreDeLaMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 350)
                End If

                If Not madreDePadreDeLaMapre Is Nothing = True Then
                    ev.Graphics.DrawString(madreDePadreDeLaMapre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 390)

                    ev.Graphics.DrawString(intlBU & ": " & madreDePadreDeLaMapre.BUaMostrar & "  " & madreDePadreDeLaMapre.Preparatorio & "   -  " & intlRP & ": " & madreDePadreDeLaMapre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 405)
                    ev.Graphics.DrawString(madreDePadreDeLaMapre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 420)

                End If

            End If

            If Not madreDeLaMadre Is Nothing = True Then
                'madre
                ev.Graphics.DrawString(madreDeLaMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 245, yBasico + 495)
                ev.Graphics.DrawString(intlBU & ": " & madreDeLaMadre.BUaMostrar & "  " & madreDeLaMadre.Preparatorio & "   -  " & intlRP & ": " & madreDeLaMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 510)
                ev.Graphics.DrawString(madreDeLaMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 250, yBasico + 525)

                madreDeLaMadre.LeerRef()

                ' These padreDeMadre and madreDeMadre are new locals scoped to this block,
                ' separate from the same-named ones in the father's branch. Here they are the
                ' parents of the mother's mother.
                Dim padreDeMadre As CCaballo = madreDeLaMadre.Padre
                Dim madreDeMadre As CCaballo = madreDeLaMadre.Madre


                If Not padreDeMadre Is Nothing = True Then
                    ev.Graphics.DrawString(padreDeMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 460)
                    ev.Graphics.DrawString(intlBU & ": " & padreDeMadre.BUaMostrar & "  " & padreDeMadre.Preparatorio & "   -  " & intlRP & ": " & padreDeMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 475)
                    ev.Graphics.DrawString(padreDeMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 490)
                End If

                If Not madreDeMadre Is Nothing = True Then
                    ev.Graphics.DrawString(madreDeMadre.Nombre.ToUpper(), fonttexto, Brushes.Black, xbasicoTextos + 605, yBasico + 530)
                    ev.Graphics.DrawString(intlBU & ": " & madreDeMadre.BUaMostrar & "  " & madreDeMadre.Preparatorio & "   -  " & intlRP & ": " & madreDeMadre.RP & "   ", fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 545)
                    ev.Graphics.DrawString(madreDeMadre.Pelo, fontheader, Brushes.Black, xbasicoTextos + 610, yBasico + 560)
                End If
            End If

        End If


        ' Advancing currentIterador makes the next call draw the next horse. globalPageNumber then
        ' accumulates the page count of the item just finished, and currentPageNumber restarts at
        ' 1 for the next item.
        currentIterador = currentIterador + 1
        globalPageNumber += currentPageNumber
        currentPageNumber = 1

        ' The demo watermark is drawn only when actually printing with the trial version, never in
        ' the preview.
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba And Not Me.estoyEnElPreview Then
            DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' Only objects created in this method are disposed. Brushes.* and Pens.* are shared system
        ' objects and must not be disposed.
        titlefont.Dispose()
        boldfont.Dispose()
        boldfontTitle.Dispose()
        Smallfont.Dispose()
        fonttexto.Dispose()
        fontheader.Dispose()
        centerPrintFormat.Dispose()
        penBorde.Dispose()
        penLinea.Dispose()

    End Sub

End Class
