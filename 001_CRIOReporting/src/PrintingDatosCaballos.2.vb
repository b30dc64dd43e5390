' Draws catalogue pages as a PrintPage handler, placing up to two horse cards on each portrait
' page, one in the upper half and one in the lower half. Each card shows a header band with an
' icon chosen from Sexo and EstaCastrado, the name, BU, RP, coat and birth date. Below that come
' boxes for the parents and grandparents joined by connector lines, then up to six competitions
' with the newest first, and the entry's observations. The handler shares CurrentIterador,
' genCollection, estoyEnElPreview, docToPrint and formatoCentrado with the rest of the class. It
' advances CurrentIterador once per card and sets HasMorePages while entries remain. On the last
' entry it resets the iterator to 1 and clears the preview flag.
Imports GalriRel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class PrintingDatosCaballos
    Inherits PrintingBase


    Public Sub ImprimirCatalogo2X(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        ' Anti-aliasing keeps the rounded card corners and the two-pixel connector lines smooth.
        ev.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        ' Portrait is set on this page's settings on every call, so each page is laid out as
        ' portrait whatever the caller chose.
        ev.PageSettings.Landscape = False
        docToPrint.DocumentName = intlTituloCatalogo2x


        ' Declared inside the handler, so it is True again at the start of every page, and only
        ' the first card of a page shifts the layout down.
        Dim ImprimirHorseDetails As Boolean = True

        ' Default for the page. The loop overwrites it after each card, and the value left by the
        ' last card drawn is what the print engine sees.
        ev.HasMorePages = False
        Dim margenFoto2x As Int32
        Dim fntTituloCatalogo2x, fntPequeña, fntNormal, fntTitulo, fntNegrita As Font
        Dim strLeftFormat As StringFormat
        Dim margenCatalogo2x, margenCatalogo2xDerecha As Single
        Dim margenTituloTopY As Single
        ' In preview the layout follows MarginBounds. On the printer it starts 20 from the page
        ' origin and stops 10 short of the card's right edge, as in preview.
        If estoyEnElPreview Then
            margenCatalogo2x = ev.MarginBounds.Left + 10
            margenTituloTopY = ev.MarginBounds.Top
            margenCatalogo2xDerecha = ev.MarginBounds.Right
        Else
            margenCatalogo2x = 20
            margenTituloTopY = 20
            ' Worked example: a margin width of 750 gives a right limit of 20 + 750 - 10 = 760.
            margenCatalogo2xDerecha = margenCatalogo2x + ev.MarginBounds.Width - 10
        End If

        ' Subtracted from half the margin height further down to size altoFotoCab.
        margenFoto2x = 400

        fntTituloCatalogo2x = New Font(nombreFuente, 13, FontStyle.Bold) 'el titulo de la impresion
        fntTitulo = New Font(nombreFuente, 9, FontStyle.Bold) 'los labels
        fntNormal = New Font(nombreFuente, 9, FontStyle.Regular)
        fntNegrita = New Font(nombreFuente, 9, FontStyle.Bold)
        fntPequeña = New Font(nombreFuente, 8, FontStyle.Regular)

        ' formatoCentrado is not declared in this method, so this changes the shared object
        ' itself. Every later use of it, on this card or elsewhere, draws on a single line without
        ' wrapping.
        formatoCentrado.FormatFlags = StringFormatFlags.NoWrap
        ' Left-aligned and vertically centred on one line, used for the birth-date label and the
        ' competition text so both sit in the middle of their row.
        strLeftFormat = New StringFormat
        strLeftFormat.Alignment = StringAlignment.Near
        strLeftFormat.LineAlignment = StringAlignment.Center
        strLeftFormat.FormatFlags = StringFormatFlags.NoWrap
        ' These pens, strLeftFormat and the five fonts are created on every page and disposed at
        ' the end of the handler.
        Dim penNegro2 As New Pen(System.Drawing.Color.Black, 2)
        Dim penAzul2 As New Pen(Color.RoyalBlue, 2)
        Dim penRojo2 As New Pen(Color.Red, 2)


        Dim cantidadPullDownsPorPagina As Int32 = 1
        ' The For statement overwrites the initial 1. Two passes give two cards per page, unless
        ' the collection ends on the first pass.
        For cantidadPullDownsPorPagina = 1 To 2

            ' CurrentIterador is compared with genCollection.Count and reset to 1 further down, so
            ' it runs from 1 to Count across the pages.
            Dim crdo As PrintingHorse = genCollection.Item(CurrentIterador)
            Dim cab As CCaballo = crdo.Caballo
            ' Called before Padre and Madre are read, the same way padre.LeerRef and madre.LeerRef
            ' are called before the grandparents are read.
            cab.LeerRef()

            Dim altoLineaLabel, idxComp, altoComp, alturaAFrontRect, altoFotoCab, anchoFotoCab, anchoHorseBox, margenRectPadres As Int32

            ' Serves as both the side of the square icon box and the height of the header band, so
            ' every header row is 60 tall.
            Dim anchoNombreCaballo As Int32 = 60 'nose me quedo el ancho no funcaba
            ' Declared As Object, so it holds 60 / 2 = 30.0 and the sums that use it are
            ' late-bound. Half of it, 15, is the centre of the upper header row, and 30 + 15 = 45
            ' is the centre of the lower row.
            Dim mitadDelAnchoNombreCaballo As Object = anchoNombreCaballo / 2
            ' The name starts 10 past the right edge of the 60-wide icon box, at left + 70.
            Dim margenNombreCaballo As Int32 = CInt(margenCatalogo2x + 10 + anchoNombreCaballo)
            ' Width of the vertical text strip on the right edge. It is also subtracted from the
            ' width of the competitions and observations columns so they stay clear of that strip.
            altoLineaLabel = 15

            ' The three outlines are the whole card (half the margin height minus 20 tall), the
            ' square icon box in its top-left corner, and the full-width header band.
            DrawRoundRect(ev.Graphics, penNegro2, margenCatalogo2x, margenTituloTopY, ev.MarginBounds.Width, CSng(ev.MarginBounds.Height / 2 - 20), 10)
            DrawRoundRect(ev.Graphics, penNegro2, margenCatalogo2x, margenTituloTopY, anchoNombreCaballo, anchoNombreCaballo, 10)
            DrawRoundRect(ev.Graphics, penNegro2, margenCatalogo2x, margenTituloTopY, ev.MarginBounds.Width, anchoNombreCaballo, 10)
            ' The position passed is the card's bottom edge (top plus half the margin height minus
            ' 20), the length is the card height, and the strip is 15 wide, 15 in from the right
            ' limit.
            EscribirVertical(ev.Graphics, PrintTranslator.GetTextFor("_intl_PR_CreadoPor_"), margenCatalogo2xDerecha - altoLineaLabel, CSng(margenTituloTopY + ev.MarginBounds.Height / 2 - 20), CSng(ev.MarginBounds.Height / 2 - 20), altoLineaLabel, fntNegrita, Color.DarkGray)

            ' An x coordinate rather than a width: the left edge plus 60 plus 59% of the remaining
            ' width. With a left of 60 and a width of 700, that is 120 + 0.59 × 640 = 497.6,
            ' converted to 498.
            Dim anchoRectCabDatos As Int32 = (margenCatalogo2x + anchoNombreCaballo + ((ev.MarginBounds.Width - anchoNombreCaballo) * 0.59F))
            ' Scales that x position by 1.23, so 498 becomes 612.54, rounded to 613. The BU/RP
            ' column therefore spans 498 to 613, and coat and birth date take the rest up to the
            ' right limit.
            Dim anchoRectBU As Int32 = CInt(anchoRectCabDatos + (anchoRectCabDatos * 0.23))
            'línea vertical que divide los dos datos de RP y BU
            ev.Graphics.DrawLine(Pens.Black, anchoRectCabDatos, margenTituloTopY, anchoRectCabDatos, margenTituloTopY + anchoNombreCaballo)
            ev.Graphics.DrawLine(Pens.Black, anchoRectBU, margenTituloTopY, anchoRectBU, margenTituloTopY + anchoNombreCaballo)
            ' This mid-height line splits both right-hand columns into an upper row (BU, coat) and
            ' a lower row (RP, birth date).
            ev.Graphics.DrawLine(Pens.Black, anchoRectCabDatos, margenTituloTopY + anchoNombreCaballo * 0.5F, margenCatalogo2xDerecha, margenTituloTopY + anchoNombreCaballo * 0.5F)

            'nombre caballo
            Dim sizeNombreCaballo As SizeF = ev.Graphics.MeasureString(cab.Nombre.ToUpper, fntTituloCatalogo2x)
            ' The name is centred in the space between margenNombreCaballo and the first divider,
            ' over the full header height. Because the format does not wrap, a long name is cut at
            ' that divider.
            ev.Graphics.DrawString(cab.Nombre.ToUpper, fntTituloCatalogo2x, Brushes.Navy, New RectangleF(margenNombreCaballo, margenTituloTopY, anchoRectCabDatos - margenNombreCaballo, anchoNombreCaballo), formatoCentrado)

            'Sexo
            Dim genImage As Image
            ' Only the exact text "Macho" picks a male icon. Any other Sexo value, empty included,
            ' gets the Hembra image.
            If cab.Sexo = "Macho" Then
                If cab.EstaCastrado Then
                    genImage = PrintingLogicCommon.GetEmbeddedImage("MachoCastrado.png")
                Else
                    genImage = PrintingLogicCommon.GetEmbeddedImage("Macho.png")
                End If
            Else
                genImage = PrintingLogicCommon.GetEmbeddedImage("Hembra.png")
            End If

            ' Centres the icon in the 60 × 60 box: for a 32-pixel-high image, y is top + 30 - 16 =
            ' top + 14.
            Dim posYlogoGen As Int32 = CInt(margenTituloTopY + (anchoNombreCaballo / 2) - (genImage.Height / 2))
            Dim posXlogoGen As Int32 = CInt(margenCatalogo2x + (anchoNombreCaballo / 2) - (genImage.Width / 2))
            ev.Graphics.DrawImage(genImage, posXlogoGen, posYlogoGen)

            'Label Pelo
            Dim sizeLabelPelo As SizeF = ev.Graphics.MeasureString(String.Concat(intlPELO, ": "), fntTitulo)
            ' top + 15 - h / 2 + 2 centres the label on the upper row, with a 2-unit downward
            ' nudge.
            ev.Graphics.DrawString(String.Concat(intlPELO, ": "), fntTitulo, Brushes.Black, anchoRectBU + 6, CSng(margenTituloTopY + mitadDelAnchoNombreCaballo / 2 - sizeLabelPelo.Height / 2 + 2))
            'Pelo
            Dim sizePelo As SizeF = ev.Graphics.MeasureString(cab.Pelo, fntNormal)
            ' Only the height of the measurement is used, so measuring the full coat text still
            ' centres the abbreviated text that is drawn.
            ev.Graphics.DrawString(GetPeloAbreviado(cab.Pelo), fntNormal, Brushes.Black, anchoRectBU + 6 + sizeLabelPelo.Width, CSng(margenTituloTopY + mitadDelAnchoNombreCaballo / 2 - sizePelo.Height / 2 + 2))

            'label Nacimiento
            sizeLabelPelo = ev.Graphics.MeasureString(String.Concat(intlNACIMIENTO, ": "), fntTitulo)
            ev.Graphics.DrawString(String.Concat(intlNACIMIENTO, ": "), fntTitulo, Brushes.Black, New RectangleF(anchoRectBU + 6, margenTituloTopY + anchoNombreCaballo * 0.5F, margenCatalogo2xDerecha - anchoRectBU, anchoNombreCaballo * 0.5F), strLeftFormat)
            ' Date.MinValue counts as no birth date, so only the label is printed.
            If cab.Nacimiento.Date <> Date.MinValue Then
                'Nacimiento
                sizePelo = ev.Graphics.MeasureString(cab.Nacimiento.Date.ToString(PrintFormatoFecha), fntNormal)
                ' This rectangle starts at the label's width past the column's left edge and is
                ' centred, so the date sits in the space to the right of the label.
                ev.Graphics.DrawString(cab.Nacimiento.Date.ToString(PrintFormatoFecha), fntNormal, Brushes.Black, New RectangleF(anchoRectBU + sizeLabelPelo.Width - 2, margenTituloTopY + anchoNombreCaballo * 0.5F, margenCatalogo2xDerecha - anchoRectBU - sizeLabelPelo.Width + 10, anchoNombreCaballo * 0.5F), formatoCentrado)
            End If

            'Label BU
            sizeLabelPelo = ev.Graphics.MeasureString(String.Concat(intlBU, ": "), fntTitulo)
            ev.Graphics.DrawString(String.Concat(intlBU, ": "), fntTitulo, Brushes.Black, anchoRectCabDatos + 6, CSng(margenTituloTopY + mitadDelAnchoNombreCaballo / 2 - sizeLabelPelo.Height / 2 + 2))
            'BU
            Dim sizeBU As SizeF = ev.Graphics.MeasureString(cab.BUaMostrar, fntNormal)
            ' The value starts 8 past the measured label width, so labels of different lengths
            ' still leave the same gap.
            ev.Graphics.DrawString(cab.BUaMostrar, fntNormal, Brushes.Black, anchoRectCabDatos + 6 + sizeLabelPelo.Width + 8, CSng(margenTituloTopY + mitadDelAnchoNombreCaballo / 2 - sizeBU.Height / 2 + 2))

            'label rp
            sizeLabelPelo = ev.Graphics.MeasureString(String.Concat(intlRP, ": "), fntTitulo)
            ' The lower-row centre is top + 30 + 15 = top + 45, matching the row below the
            ' mid-height line.
            ev.Graphics.DrawString(String.Concat(intlRP, ": "), fntTitulo, Brushes.Black, anchoRectCabDatos + 6, CSng(margenTituloTopY + mitadDelAnchoNombreCaballo + mitadDelAnchoNombreCaballo / 2 - sizeLabelPelo.Height / 2 + 2))
            'RP
            sizeBU = ev.Graphics.MeasureString(cab.RP, fntNormal)
            ev.Graphics.DrawString(cab.RP, fntNormal, Brushes.Black, anchoRectCabDatos + 6 + sizeLabelPelo.Width + 8, CSng(margenTituloTopY + mitadDelAnchoNombreCaballo + mitadDelAnchoNombreCaballo / 2 - sizeBU.Height / 2 + 2))

            'Coord X donde se dibuja el Rect de Foto
            idxComp = CInt(margenCatalogo2x)
            ' Worked example: a margin height of 1000 gives 500 - 400 - 60 - 20 = 20. That makes
            ' altoComp equal to top + 60 + 10, and every pedigree y below is measured from there.
            altoFotoCab = CInt(ev.MarginBounds.Height / 2 - margenFoto2x - 60 - 20)

            'Coord Y donde se dibuja el Rect de Foto
            altoComp = CInt(margenTituloTopY + 60 + (altoFotoCab / 2))
            ' Each pedigree box is 250 wide and 50 tall. Parents are indented 20 from the left and
            ' grandparents 200, so the grandparent column starts at left + 200.
            anchoFotoCab = 250

            alturaAFrontRect = 50
            margenRectPadres = 20
            anchoHorseBox = 200


            ' The father box, from 90 to 140, sits between the paternal grandparent boxes at 30
            ' and 150. The mother box, from 270 to 320, sits between the maternal grandparent
            ' boxes at 210 and 330. All offsets are below altoComp.
            Dim posYVertRect1 As Int32 = altoComp + 90
            Dim posYVertRect2 As Int32 = altoComp + 270

            Dim posYHorzRect1 As Int32 = altoComp + 30
            Dim posYHorzRect2 As Int32 = altoComp + 150
            Dim posYHorzRect3 As Int32 = altoComp + 210
            Dim posYHorzRect4 As Int32 = altoComp + 330

            ' Each gray copy is drawn 2 units down and right, and the white face is drawn
            ' afterwards at the true position. The gray shows only along the lower-right edge, and
            ' reversing the order would paint the shadows over the faces.
            Dim miniMargen2 As Int32 = 2
            'Rects Verticales del HorseDetail
            DrawFilledRoundRect(ev.Graphics, Pens.Gray, idxComp + margenRectPadres + miniMargen2, posYVertRect1 + miniMargen2, anchoFotoCab, alturaAFrontRect, 8, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
            'Rects Horizontales del HorseDetail
            DrawFilledRoundRect(ev.Graphics, Pens.Gray, idxComp + anchoHorseBox + miniMargen2, posYHorzRect1 + miniMargen2, anchoFotoCab, alturaAFrontRect, 8, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Gray, idxComp + anchoHorseBox + miniMargen2, posYHorzRect2 + miniMargen2, anchoFotoCab, alturaAFrontRect, 8, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Gray, idxComp + margenRectPadres + miniMargen2, posYVertRect2 + miniMargen2, anchoFotoCab, alturaAFrontRect, 8, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Gray, idxComp + anchoHorseBox + miniMargen2, posYHorzRect3 + miniMargen2, anchoFotoCab, alturaAFrontRect, 8, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Gray, idxComp + anchoHorseBox + miniMargen2, posYHorzRect4 + miniMargen2, anchoFotoCab, alturaAFrontRect, 8, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
            '/Rects Verticales del HorseDetail
            DrawFilledRoundRect(ev.Graphics, Pens.Black, idxComp + margenRectPadres, posYVertRect1, anchoFotoCab, alturaAFrontRect, 8, Color.White, Color.White, LinearGradientMode.Vertical)
            '/Rects Horizontales del HorseDetail
            DrawFilledRoundRect(ev.Graphics, Pens.Black, idxComp + anchoHorseBox, posYHorzRect1, anchoFotoCab, alturaAFrontRect, 8, Color.White, Color.White, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Black, idxComp + anchoHorseBox, posYHorzRect2, anchoFotoCab, alturaAFrontRect, 8, Color.White, Color.White, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Black, idxComp + margenRectPadres, posYVertRect2, anchoFotoCab, alturaAFrontRect, 8, Color.White, Color.White, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Black, idxComp + anchoHorseBox, posYHorzRect3, anchoFotoCab, alturaAFrontRect, 8, Color.White, Color.White, LinearGradientMode.Vertical)
            DrawFilledRoundRect(ev.Graphics, Pens.Black, idxComp + anchoHorseBox, posYHorzRect4, anchoFotoCab, alturaAFrontRect, 8, Color.White, Color.White, LinearGradientMode.Vertical)
            '/conectores
            ev.Graphics.DrawLine(penAzul2, idxComp + 150, altoComp + 30 + 25, idxComp + 200, altoComp + 30 + 25)
            ev.Graphics.DrawLine(penRojo2, idxComp + 150, altoComp + 150 + 25, idxComp + 200, altoComp + 150 + 25)
            ev.Graphics.DrawLine(penAzul2, idxComp + 150, altoComp + 210 + 25, idxComp + 200, altoComp + 210 + 25)
            ev.Graphics.DrawLine(penRojo2, idxComp + 150, altoComp + 330 + 25, idxComp + 200, altoComp + 330 + 25)

            'verticales
            ev.Graphics.DrawLine(penAzul2, idxComp + 150, altoComp + 30 + 25, idxComp + 150, altoComp + 90)
            ev.Graphics.DrawLine(penRojo2, idxComp + 150, altoComp + 150 + 25, idxComp + 150, altoComp + 140)
            ev.Graphics.DrawLine(penAzul2, idxComp + 150, altoComp + 210 + 25, idxComp + 150, altoComp + 270)
            ev.Graphics.DrawLine(penRojo2, idxComp + 150, altoComp + 330 + 25, idxComp + 150, altoComp + 320)

            Dim padre, madre As CCaballo
            padre = cab.Padre
            madre = cab.Madre
            Dim abuelaPaterna, abueloPaterno, abuelaMaterna, abueloMaterno As CCaballo

            ' Without a father, his box and both paternal grandparent boxes stay empty, although
            ' the boxes and lines are already drawn. Each box holds three lines (a 20-tall name
            ' plus two 15-tall lines), filling its 50 units.
            If padre IsNot Nothing Then
                ev.Graphics.DrawString(padre.Nombre.ToUpper, fntNegrita, Brushes.Black, New RectangleF(idxComp + margenRectPadres + 5, posYVertRect1, anchoFotoCab - 5, 20), formatoCentrado)
                ev.Graphics.DrawString(String.Concat(intlRP, ": ", padre.RP, "  ", intlBU, ": ", padre.BUaMostrar), fntPequeña, Brushes.Black, New RectangleF(idxComp + margenRectPadres + 5, posYVertRect1 + 20, anchoFotoCab - 5, 15), formatoCentrado)
                ev.Graphics.DrawString(padre.Pelo, fntPequeña, Brushes.Black, New RectangleF(idxComp + margenRectPadres + 5, posYVertRect1 + 35, anchoFotoCab - 5, 15), formatoCentrado)

                padre.LeerRef()

                ' The father's mother goes in the lower paternal box (posYHorzRect2) and his
                ' father in the upper one (posYHorzRect1), matching the red and blue connectors.
                abuelaPaterna = padre.Madre
                abueloPaterno = padre.Padre
                If abueloPaterno IsNot Nothing Then
                    ev.Graphics.DrawString(abueloPaterno.Nombre.ToUpper, fntNegrita, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect1, anchoFotoCab - 5, 20), formatoCentrado)
                    ev.Graphics.DrawString(String.Concat(intlRP, ": ", abueloPaterno.RP, "  ", intlBU, ": ", abueloPaterno.BUaMostrar), fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect1 + 20, anchoFotoCab - 5, 15), formatoCentrado)
                    ev.Graphics.DrawString(abueloPaterno.Pelo, fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect1 + 35, anchoFotoCab - 5, 15), formatoCentrado)
                End If
                If abuelaPaterna IsNot Nothing Then
                    ev.Graphics.DrawString(abuelaPaterna.Nombre.ToUpper, fntNegrita, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect2, anchoFotoCab - 5, 20), formatoCentrado)
                    ev.Graphics.DrawString(String.Concat(intlRP, ": ", abuelaPaterna.RP, "  ", intlBU, ": ", abuelaPaterna.BUaMostrar), fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect2 + 20, anchoFotoCab - 5, 15), formatoCentrado)
                    ev.Graphics.DrawString(abuelaPaterna.Pelo, fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect2 + 35, anchoFotoCab - 5, 15), formatoCentrado)
                End If
            End If

            If madre IsNot Nothing Then
                ev.Graphics.DrawString(madre.Nombre.ToUpper, fntNegrita, Brushes.Black, New RectangleF(idxComp + margenRectPadres + 5, posYVertRect2, anchoFotoCab - 5, 20), formatoCentrado)
                ev.Graphics.DrawString(String.Concat(intlRP, ": ", madre.RP, "  ", intlBU, ": ", madre.BUaMostrar), fntPequeña, Brushes.Black, New RectangleF(idxComp + margenRectPadres + 5, posYVertRect2 + 20, anchoFotoCab - 5, 15), formatoCentrado)
                ev.Graphics.DrawString(madre.Pelo, fntPequeña, Brushes.Black, New RectangleF(idxComp + margenRectPadres + 5, posYVertRect2 + 35, anchoFotoCab - 5, 15), formatoCentrado)

                madre.LeerRef()
                ' Likewise, the mother's father goes in posYHorzRect3 and her mother in
                ' posYHorzRect4.
                abuelaMaterna = madre.Madre
                abueloMaterno = madre.Padre
                If abueloMaterno IsNot Nothing Then
                    ev.Graphics.DrawString(abueloMaterno.Nombre.ToUpper, fntNegrita, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect3, anchoFotoCab - 5, 20), formatoCentrado)
                    ev.Graphics.DrawString(String.Concat(intlRP, ": ", abueloMaterno.RP, "  ", intlBU, ": ", abueloMaterno.BUaMostrar), fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect3 + 20, anchoFotoCab - 5, 15), formatoCentrado)
                    ev.Graphics.DrawString(abueloMaterno.Pelo, fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect3 + 35, anchoFotoCab - 5, 15), formatoCentrado)
                End If
                If abuelaMaterna IsNot Nothing Then
                    ev.Graphics.DrawString(abuelaMaterna.Nombre.ToUpper, fntNegrita, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect4, anchoFotoCab - 5, 20), formatoCentrado)
                    ev.Graphics.DrawString(String.Concat(intlRP, ": ", abuelaMaterna.RP, "  ", intlBU, ": ", abuelaMaterna.BUaMostrar), fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect4 + 20, anchoFotoCab - 5, 15), formatoCentrado)
                    ev.Graphics.DrawString(abuelaMaterna.Pelo, fntPequeña, Brushes.Black, New RectangleF(idxComp + anchoHorseBox + 5, posYHorzRect4 + 35, anchoFotoCab - 5, 15), formatoCentrado)
                End If
            End If

            Dim margenRectCaballoCanu As Int32 = 3   ' margen que separa el rect de la imagen del Caballo
            ' This column starts 20 past the grandparent boxes' right edge (left + 200 + 250).
            ' With a left of 60 and a right limit of 760, x is 530 and the width is 760 - 530 - 15
            ' - 20 = 195.
            Dim posXColumnaCaballoCanu As Int32 = CInt(margenCatalogo2x + anchoHorseBox + anchoFotoCab + 20) 'LUEGO DE LA IMAGEN DEL CABALLO Y UN POCO DE MARGEN
            Dim posYColumnaCaballoCanu As Int32 = posYHorzRect1
            Dim anchoColumnaCaballosCanu As Int32 = CInt(margenCatalogo2xDerecha - posXColumnaCaballoCanu - altoLineaLabel - 20)

            ' The height runs from the top of posYHorzRect1 to the bottom of posYHorzRect2: 150 +
            ' 50 - 30 = 170. It is drawn as a shadow first and then a gradient face, as with the
            ' pedigree boxes.
            DrawFilledRoundRect(ev.Graphics, Pens.Gray, posXColumnaCaballoCanu + margenRectCaballoCanu, posYColumnaCaballoCanu + margenRectCaballoCanu, anchoColumnaCaballosCanu, posYHorzRect2 + alturaAFrontRect - posYColumnaCaballoCanu, 8, Color.Gray, Color.Gray, LinearGradientMode.ForwardDiagonal)
            DrawFilledRoundRect(ev.Graphics, Pens.Black, posXColumnaCaballoCanu, posYColumnaCaballoCanu, anchoColumnaCaballosCanu, posYHorzRect2 + alturaAFrontRect - posYColumnaCaballoCanu, 8, Color.WhiteSmoke, Color.Linen, LinearGradientMode.ForwardDiagonal)
            sizeNombreCaballo = ev.Graphics.MeasureString(intlCOMPETENCIAS, fntTitulo)

            ev.Graphics.DrawString(intlCOMPETENCIAS, fntTitulo, Brushes.Black, New RectangleF(posXColumnaCaballoCanu, posYColumnaCaballoCanu, anchoColumnaCaballosCanu, 25), formatoCentrado)
            ' A 25-tall title band closes with this rule, and the rows start 5 below it.
            ev.Graphics.DrawLine(Pens.Black, posXColumnaCaballoCanu, posYColumnaCaballoCanu + 25, posXColumnaCaballoCanu + anchoColumnaCaballosCanu, posYColumnaCaballoCanu + 25)

            Dim altoActualRectComp As Int32 = posYColumnaCaballoCanu + 30
            Dim filtroCaballosCanus As New MGFiltro
            ' Selects the competitions whose oidC equals this horse's Oid, newest date first, so
            ' the cap below keeps the most recent ones.
            filtroCaballosCanus.agregarCondicion("oidC", MGFiltro.Operador.Igual, cab.Oid)
            filtroCaballosCanus.ordenarPor("Fecha DESC")
            Dim checkImage As Image = GetEmbeddedImage("CheckSmall.gif", 16, 16)
            Dim jer As Int32 = 0
            Dim lstCompetencias As Collection = CCompetencia.GetCompetencias(filtroCaballosCanus)
            Dim posXTexto As Int32 = posXColumnaCaballoCanu + 10
            Dim posXCheck As Int32 = posXTexto + 20
            Dim posXDate As Int32 = posXColumnaCaballoCanu + 10 + anchoColumnaCaballosCanu - 80
            ' The date column starts 70 before the column's right edge and is 80 wide. The text
            ' width is the space between the icon start and the date, minus 15; with a width of
            ' 195 that gives 100.
            Dim anchoDate As Int32 = posXDate - posXTexto - 15
            For Each comp As CCompetencia In lstCompetencias
                ev.Graphics.DrawImage(checkImage, posXTexto, altoActualRectComp + 5, 16, 16)
                ev.Graphics.DrawString(comp.Actuacion, fntNormal, Brushes.Black, New RectangleF(posXCheck, altoActualRectComp + 5, anchoDate, 16), strLeftFormat)
                ev.Graphics.DrawString(comp.Fecha.Date.ToString(PrintFormatoFecha), fntNormal, Brushes.Black, New RectangleF(posXDate, altoActualRectComp + 5, 80, 16))

                ' Rows are 20 apart. After the sixth row, 30 + 6 × 20 = 150 of the 170-unit box is
                ' used, which is why the loop stops at 6. An empty list leaves the box with only
                ' its title.
                altoActualRectComp += 20
                jer += 1
                If jer = 6 Then Exit For
            Next


            ' The observations box mirrors the competitions box, spanning posYHorzRect3 to the
            ' bottom of posYHorzRect4, again 170 tall.
            posYColumnaCaballoCanu = posYHorzRect3

            DrawFilledRoundRect(ev.Graphics, Pens.Gray, posXColumnaCaballoCanu + margenRectCaballoCanu, posYColumnaCaballoCanu + margenRectCaballoCanu, anchoColumnaCaballosCanu, posYHorzRect4 + alturaAFrontRect - posYColumnaCaballoCanu, 8, Color.Gray, Color.Gray, LinearGradientMode.ForwardDiagonal)
            DrawFilledRoundRect(ev.Graphics, Pens.Black, posXColumnaCaballoCanu, posYColumnaCaballoCanu, anchoColumnaCaballosCanu, posYHorzRect4 + alturaAFrontRect - posYColumnaCaballoCanu, 8, Color.WhiteSmoke, Color.LightSteelBlue, LinearGradientMode.ForwardDiagonal)
            sizeNombreCaballo = ev.Graphics.MeasureString(intlOBSERVACIONES, fntTitulo)

            ev.Graphics.DrawString(intlOBSERVACIONES, fntTitulo, Brushes.Black, New RectangleF(posXColumnaCaballoCanu, posYColumnaCaballoCanu, anchoColumnaCaballosCanu, 25), formatoCentrado)
            ev.Graphics.DrawLine(Pens.Black, posXColumnaCaballoCanu, posYColumnaCaballoCanu + 25, posXColumnaCaballoCanu + anchoColumnaCaballosCanu, posYColumnaCaballoCanu + 25)

            altoActualRectComp = posYColumnaCaballoCanu + 30
            'obs
            ev.Graphics.DrawString(crdo.ObservacionesCaballo, fntNormal, Brushes.Black, New RectangleF(posXColumnaCaballoCanu + 5, altoActualRectComp, anchoColumnaCaballosCanu - 10, posYHorzRect4 + alturaAFrontRect - 5 - altoActualRectComp))


            If ImprimirHorseDetails Then
                ' Moves the second entry to the lower half: half the margin height plus 15 below the
                ' first entry's top, so a top of 20 and a height of 1000 give 535. The flag
                ' makes the move happen once per page, and margenTituloTopY is set again at the
                ' start of each call.
                margenTituloTopY = CSng(margenTituloTopY + ev.MarginBounds.Height / 2 + 15)
                ImprimirHorseDetails = Not ImprimirHorseDetails
            End If

            ' On the last entry the loop ends even if this is the first slot, leaving the lower
            ' half blank. The iterator goes back to 1 so the next run starts from the first entry.
            ' The preview flag is cleared, so the next run uses printer positions unless the
            ' caller sets it again.
            If CurrentIterador = genCollection.Count Then
                ev.HasMorePages = False
                CurrentIterador = 1
                estoyEnElPreview = False
                Exit For
            Else
                ' HasMorePages is set to True here even after the first card, but the second pass
                ' overwrites it, so it only reaches the engine when the page's second card is not
                ' the last entry.
                CurrentIterador += 1
                ev.HasMorePages = True
            End If

        Next
        ' Checked after the loop, so on the page that reaches the last entry estoyEnElPreview has
        ' just been cleared. Because VB's And does not short-circuit, EsVersionDePrueba is called
        ' on every page.
        If PrintDatosComprador.EsVersionDePrueba() And Not estoyEnElPreview Then DibujarWatermarkDemo(ev.Graphics, ev)
        ' formatoCentrado is left undisposed because it is shared beyond this method; only the
        ' objects created in this call are released.
        penNegro2.Dispose()
        penAzul2.Dispose()
        penRojo2.Dispose()
        strLeftFormat.Dispose()
        fntTituloCatalogo2x.Dispose()
        fntTitulo.Dispose()
        fntNormal.Dispose()
        fntNegrita.Dispose()
        fntPequeña.Dispose()
    End Sub


End Class
