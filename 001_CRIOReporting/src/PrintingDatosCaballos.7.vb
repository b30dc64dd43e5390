#Region " Imports "

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports GalriRel

#End Region

#Region " Datos Caballos "

Partial Public Class PrintingDatosCaballos
    Inherits PrintingBase

#Region " Para utilizar en export pedigree "
#End Region

#Region " Exportacion de pedigrees "

    ''' <summary>
    ''' Renders the current entry of genCollection as an 1100 x 810 pedigree image and moves
    ''' currentIterador on by one. All 14 ancestor boxes (2 parents, 4 grandparents, 8
    ''' great-grandparents) are always drawn; only ancestors that exist get their text filled
    ''' in.
    ''' </summary>
    Public Function CaballoExportPedigreeImage() As Image

        Dim dibujo As Bitmap
        Dim g As Graphics
        Dim margenX As Single
        Dim margenY As Single

        Dim intAlto As Integer
        Dim intAncho As Integer

        Dim opX1 As Integer
        Dim clX1 As Integer

        Dim halfWhite As Color
        Dim halfPink As Color
        Dim altohalfWhite As Color
        Dim altohalfPink As Color
        Dim alto2halfWhite As Color
        Dim alto2halfPink As Color

        Dim fondoArriba As Color
        Dim fondoAbajo As Color

        intAncho = 1100
        intAlto = 810
        dibujo = New Bitmap(intAncho, intAlto, PixelFormat.Format32bppPArgb)
        g = Graphics.FromImage(dibujo)
        Try
        ' A new Bitmap starts fully transparent, so this white fill gives the exported image
        ' an opaque background.
        g.FillRectangle(Brushes.White, 0, 0, intAncho, intAlto)
        g.SmoothingMode = SmoothingMode.AntiAlias

        Dim padre As CCaballo
        Dim madre As CCaballo

        ' Margenes de la pagina
        margenX = 20
        margenY = 20

        Dim x As Single = 20
        Dim xDerecha As Single = intAncho - 20

        Dim anchoMaximo, anchoColumna As Int32

        ' Defino los fonts que voy a usar para escribir
        Dim fBsubtitulo As New Font(nombreFuente, 12, FontStyle.Bold)
        Dim fRsubtitulo As New Font(nombreFuente, 12, FontStyle.Regular)

        ' DirectCast throws InvalidCastException if the entry is not a PrintingHorse.
        ' currentIterador is advanced only near the end, so a failure here or while drawing
        ' leaves it on the same entry.
        Dim caballo As PrintingHorse = DirectCast(genCollection(currentIterador), PrintingHorse)
        Dim h As CCaballo = caballo.Caballo
        ' Empiezo a armar el reporte

        ' Dibuja el header del reporte
        anchoColumna = DrawExportPedigreeHeader(g, intAncho, intAlto, h)
        ' Height of the pedigree panel. The lowest box ends at posY + 585 (525 + 60), leaving
        ' 15 pixels to the panel's bottom edge, the same as the 15 above the top box.
        Dim altoTitlo As Int32 = 600

        anchoMaximo = intAlto - (margenX * 2) - altoTitlo - anchoColumna

        ' posY centres the panel in the height left below the header. Example: a header of 50
        ' gives anchoMaximo = 810 - 40 - 600 - 50 = 120 and posY = 20 + 50 + 60 = 130, so the
        ' panel ends at 730. In general posY = 105 + anchoColumna / 2, so the panel fits
        ' inside the image only while anchoColumna is at most 210.
        Dim posY As Integer = CType(margenY + anchoColumna + (anchoMaximo / 2), Integer)

        ' Dibujo el titulo del pedigree

        opX1 = 350
        ' opX1 and clX1 are the width and height of every box (350 x 60). Columns start at 20,
        ' 240 and 600 from posicionX. Each box sits midway between its own parents' boxes: the
        ' sire's sire at 50 is centred on 15 and 85, and the sire at 120 is centred on 50 and
        ' 190. Moving one box means changing its shadow, white base, gradient and both text
        ' lines, which all repeat the same offsets.
        clX1 = 60

        Dim fIntRect As New Font(nombreFuente, 11, FontStyle.Bold)
        Dim fHoriz As New Font(nombreFuente, 9, FontStyle.Regular)
        Dim posicionX As Integer = CType(x, Integer)
        ' The panel is 1060 wide, from x = 20 to xDerecha (1080). It is drawn before the boxes
        ' so they sit on top of it.
        Using bordePanel As New Pen(Color.Black, 1)
            PrintingLogicCommon.DrawFilledHalfRoundedRect(g, bordePanel, posicionX, posY, intAncho - (margenX * 2), altoTitlo, 10.0F, Me.ColorAbajo, Me.ColorArriba, LinearGradientMode.ForwardDiagonal, PrintingLogicCommon.TipoDeRectangulo.Redondeado)
        End Using


        ' The credit line is placed in a 35-pixel band that ends at xDerecha, inside the
        ' panel's right border and clear of the third column, which ends at x = 970. It is
        ' anchored at posY + 590, 10 pixels above the panel bottom, with a length of 580
        ' (altoTitlo - 20).
        PrintingLogicCommon.EscribirVertical(g, PrintingLogicCommon.PrintTranslator.GetTextFor("_intl_PR_CreadoPor_"), xDerecha - 35, posY + 10 + altoTitlo - 20, altoTitlo - 20, 35, fBsubtitulo, Color.DarkGray)


        ' Blue boxes are male ancestors and pink ones are female. Parents use the full colour,
        ' grandparents alpha 200 and great-grandparents alpha 120, so the boxes fade with each
        ' generation. Blue gradients start from fondoAbajo and pink ones from fondoArriba.
        halfWhite = Color.LightSteelBlue
        halfPink = Color.Pink
        altohalfWhite = Color.FromArgb(200, halfWhite)
        altohalfPink = Color.FromArgb(200, halfPink)
        alto2halfWhite = Color.FromArgb(120, halfWhite)
        alto2halfPink = Color.FromArgb(120, halfPink)

        fondoAbajo = Color.AliceBlue
        fondoArriba = Color.Snow

        ' With background colours off, every gradient runs from white to white, which leaves
        ' plain black-bordered boxes. The panel colours ColorAbajo and ColorArriba are not
        ' affected by this flag.
        If (Not Me.UsarColoresDeFondo) Then
            halfWhite = Color.White
            halfPink = Color.White
            altohalfWhite = Color.White
            altohalfPink = Color.White
            alto2halfWhite = Color.White
            alto2halfPink = Color.White
            fondoAbajo = Color.White
            fondoArriba = Color.White
        End If

        ' Shadow offset in pixels. Each box is drawn in three passes at the same spot: a grey
        ' shadow shifted by this amount, an opaque white base, then the gradient. The gradient
        ' colours are partly transparent (alpha 200 or 120), so without the white base the
        ' shadow would show through most of the box. In the third column boxes are 70 apart,
        ' which leaves a 10-pixel gap that the 3-pixel shadow does not fill.
        Dim ajustarImagen As Integer = 3

        ' Dibujo los cuadrados grises
        Dim grisCuadradosSombra As Color = Color.FromArgb(200, Color.DarkGray)

        ' Dibujo las sombras
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 20 + ajustarImagen, posY + 120 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 240 + ajustarImagen, posY + 50 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 15 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 85 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 240 + ajustarImagen, posY + 190 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 155 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 225 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 20 + ajustarImagen, posY + 420 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 240 + ajustarImagen, posY + 350 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 315 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 385 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 240 + ajustarImagen, posY + 490 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 455 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Transparent, posicionX + 600 + ajustarImagen, posY + 525 + ajustarImagen, opX1, clX1, 10.0F, grisCuadradosSombra, grisCuadradosSombra, LinearGradientMode.Vertical)

        ' Dibujo los cuadrados blancos
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 20, posY + 120, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 50, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 15, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 85, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 190, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 155, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 225, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 20, posY + 420, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 350, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 315, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 385, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 490, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 455, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 525, opX1, clX1, 10.0F, Color.White, Color.White, LinearGradientMode.Vertical)

        ' Dibujo los cuadrados con el gradiente
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 20, posY + 120, opX1, clX1, 10.0F, fondoAbajo, halfWhite, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 50, opX1, clX1, 10.0F, fondoAbajo, altohalfWhite, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 15, opX1, clX1, 10.0F, fondoAbajo, alto2halfWhite, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 85, opX1, clX1, 10.0F, fondoArriba, alto2halfPink, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 190, opX1, clX1, 10.0F, fondoArriba, altohalfPink, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 155, opX1, clX1, 10.0F, fondoAbajo, alto2halfWhite, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 225, opX1, clX1, 10.0F, fondoArriba, alto2halfPink, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 20, posY + 420, opX1, clX1, 10.0F, fondoArriba, halfPink, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 350, opX1, clX1, 10.0F, fondoAbajo, altohalfWhite, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 315, opX1, clX1, 10.0F, fondoAbajo, alto2halfWhite, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 385, opX1, clX1, 10.0F, fondoArriba, alto2halfPink, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 240, posY + 490, opX1, clX1, 10.0F, fondoArriba, altohalfPink, LinearGradientMode.Vertical)

        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 455, opX1, clX1, 10.0F, fondoAbajo, alto2halfWhite, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(g, Drawing.Pens.Black, posicionX + 600, posY + 525, opX1, clX1, 10.0F, fondoArriba, alto2halfPink, LinearGradientMode.Vertical)


        ' Para cada caballo traido por la coleccion de impresion, voy imprimiendo su nombre, bu y preparatorio, y luego voy rellenando la ficha

        ' Tengo madre y padre, me fijo en cada uno y busco para cada uno de ellos sus respectivos ascendientes
        Dim padrePadre, madrePadre, padreMadre, madreMadre As CCaballo

        ' If either parent is Nothing, that whole half of the tree keeps its empty boxes;
        ' nothing else on the image is skipped.
        padre = h.Padre
        madre = h.Madre

        ' PADRE DEL CABALLO
        If Not padre Is Nothing Then
            ' BÙSQUEDA PADRE
            ' Dibuja el nombre del padre del caballo
            g.DrawString(padre.Nombre.ToUpper(), fIntRect, Brushes.Black, posicionX + 25, posY + 125)
            ' Dibuja el bu del padre del caballo
            g.DrawString(intlRP & ": " & padre.RP & "   -  " & intlBU & ": " & padre.BUaMostrar & "  " + padre.Preparatorio, fRsubtitulo, Brushes.Black, posicionX + 30, posY + 145)

            ' An ancestor's Padre and Madre are read only after LeerRef has been called on
            ' that same ancestor; keep this order when moving code or adding a level.
            ' Great-grandparents get no LeerRef call because their parents are not shown.
            padre.LeerRef()

            ' Busco madre y padre del padre del caballo
            madrePadre = padre.Madre
            padrePadre = padre.Padre
            If Not padrePadre Is Nothing Then
                ' Dibuja el nombre del padre del padre del caballo
                g.DrawString(padrePadre.Nombre.ToUpper(), fIntRect, Brushes.Black, posicionX + 245, posY + 55)
                ' Dibuja el bu del padre del padre del caballo
                g.DrawString(intlBU & ": " & padrePadre.BUaMostrar & "  " + padrePadre.Preparatorio & "   -  " & intlRP & ": " & padrePadre.RP & "   ", fRsubtitulo, Brushes.Black, posicionX + 250, posY + 70)

                padrePadre.LeerRef()

                Dim padrePadrePadre, padrePadreMadre As CCaballo

                padrePadrePadre = padrePadre.Padre
                padrePadreMadre = padrePadre.Madre
                If Not padrePadrePadre Is Nothing Then
                    ' Dibuja el nombre del padre del padre del padre del caballo
                    g.DrawString(padrePadrePadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 20)
                    ' Dibuja el bu del padre del padre del padre del caballo
                    g.DrawString(intlBU & ": " & padrePadrePadre.BUaMostrar & "  " + padrePadrePadre.Preparatorio + "   -  " & intlRP & ": " & padrePadrePadre.RP + "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 35)
                End If
                If Not padrePadreMadre Is Nothing Then
                    ' Dibuja el nombre de la madre del padre del padre del caballo
                    g.DrawString(padrePadreMadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 90)
                    ' Dibuja el bu de la madre del padre del padre del caballo
                    g.DrawString(intlBU & ": " & padrePadreMadre.BUaMostrar & "  " + padrePadreMadre.Preparatorio + "   -  " & intlRP & ": " & padrePadreMadre.RP + "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 105)
                End If
            End If

            ' Fin Busco madre y padre del padre del caballo

            If Not madrePadre Is Nothing Then
                ' BÙQUEDA MADRE DEL PADRE DEL CABALLO
                ' Dibuja el nombre de la madre del padre del caballo
                g.DrawString(madrePadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 245, posY + 195)
                ' Dibuja el bu de la madre del padre del caballo
                g.DrawString(intlBU & ": " & madrePadre.BUaMostrar & "  " + madrePadre.Preparatorio + "   -  " & intlRP & ": " & madrePadre.RP + "   ", fRsubtitulo, Brushes.Black, posicionX + 250, posY + 210)

                madrePadre.LeerRef()

                ' Busco madre y padre de la madre del padre del caballo
                Dim madrePadreMadre, madrePadrePadre As CCaballo
                madrePadrePadre = madrePadre.Padre
                madrePadreMadre = madrePadre.Madre
                If Not madrePadrePadre Is Nothing Then
                    ' Dibuja el nombre del padre de la madre del padre del caballo
                    g.DrawString(madrePadrePadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 160)
                    ' Dibuja el bu del padre de la madre del padre del caballo
                    g.DrawString(intlBU & ": " & madrePadrePadre.BUaMostrar & "  " + madrePadrePadre.Preparatorio & "   -  " & intlRP & ": " & madrePadrePadre.RP + "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 175)
                End If

                If Not madrePadreMadre Is Nothing Then
                    ' Dibuja el nombre de la madre de la madre del padre del caballo
                    g.DrawString(madrePadreMadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 230)
                    ' Dibuja el bu de la madre de la madre del padre del caballo
                    g.DrawString(intlBU & ": " & madrePadreMadre.BUaMostrar & "  " + madrePadreMadre.Preparatorio & "   -  " & intlRP & ": " & madrePadreMadre.RP + "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 245)
                End If

                ' Fin Busco madre y padre de la madre del padre del caballo
            End If
        End If

        'MADRE DEL CABALLO

        If Not madre Is Nothing Then

            g.DrawString(madre.Nombre.ToUpper(), fIntRect, Brushes.Black, posicionX + 25, posY + 425)
            ' Every data line except the sire's lists BU, preparatorio, then RP. The sire's
            ' line puts RP first.
            g.DrawString(intlBU & ": " & madre.BUaMostrar & "  " + madre.Preparatorio + "   -  " & intlRP & ": " & madre.RP + "   ", fRsubtitulo, Brushes.Black, posicionX + 30, posY + 440)

            madre.LeerRef()

            ' Busco madre y padre de la madre del caballo
            madreMadre = madre.Madre
            padreMadre = madre.Padre
            If Not padreMadre Is Nothing Then
                ' Dibuja el nombre del padre de la madre del caballo
                g.DrawString(padreMadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 245, posY + 355)
                ' Dibuja el bu del padre de la madre del caballo
                g.DrawString(intlBU & ": " & padreMadre.BUaMostrar & "  " + padreMadre.Preparatorio + "   -  " & intlRP & ": " & padreMadre.RP & "   ", fRsubtitulo, Brushes.Black, posicionX + 250, posY + 370)

                padreMadre.LeerRef()

                ' Busco madre y padre del padre de la madre del caballo
                Dim padreMadrePadrePadre, padreMadrePadreMadre As CCaballo
                padreMadrePadrePadre = padreMadre.Padre
                padreMadrePadreMadre = padreMadre.Madre
                If Not padreMadrePadrePadre Is Nothing Then
                    ' Dibuja el nombre del padre del padre de la madre del caballo
                    g.DrawString(padreMadrePadrePadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 320)
                    ' Dibuja el bu del padre del padre de la madre del caballo
                    g.DrawString(intlBU & ": " & padreMadrePadrePadre.BUaMostrar & "  " + padreMadrePadrePadre.Preparatorio & "   -  " & intlRP & ": " & padreMadrePadrePadre.RP & "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 335)
                End If
                If Not padreMadrePadreMadre Is Nothing Then
                    ' Dibuja el nombre de la madre del padre de la madre del caballo
                    g.DrawString(padreMadrePadreMadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 390)
                    ' Dibuja el bu de la madre del padre de la madre del caballo
                    g.DrawString(intlBU & ": " & padreMadrePadreMadre.BUaMostrar & "  " + padreMadrePadreMadre.Preparatorio + "   -  " & intlRP & ": " & padreMadrePadreMadre.RP & "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 405)
                End If
            End If

            ' Fin Busco madre y padre del padre de la madre del caballo

            If Not madreMadre Is Nothing Then
                ' Dibuja el nombre de la madre de la madre del caballo
                g.DrawString(madreMadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 245, posY + 495)
                ' Dibuja el bu de la madre de la madre del caballo
                g.DrawString(intlBU & ": " & madreMadre.BUaMostrar & "  " + madreMadre.Preparatorio & "   -  " & intlRP & ": " & madreMadre.RP + "   ", fRsubtitulo, Brushes.Black, posicionX + 250, posY + 510)

                madreMadre.LeerRef()

                Dim padreMadreMadrePadre, padreMadreMadreMadre As CCaballo
                padreMadreMadrePadre = madreMadre.Padre
                padreMadreMadreMadre = madreMadre.Madre
                If Not padreMadreMadrePadre Is Nothing Then
                    ' Dibuja el nombre del padre de la madre de la madre del caballo
                    g.DrawString(padreMadreMadrePadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 460)
                    ' Dibuja el bu del padre de la madre de la madre del caballo
                    g.DrawString(intlBU & ": " & padreMadreMadrePadre.BUaMostrar & "  " + padreMadreMadrePadre.Preparatorio & "   -  " & intlRP & ": " & padreMadreMadrePadre.RP & "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 475)
                End If

                If Not padreMadreMadreMadre Is Nothing Then
                    ' Dibuja el nombre de la madre de la madre de la madre del caballo
                    g.DrawString(padreMadreMadreMadre.Nombre.ToUpper, fIntRect, Brushes.Black, posicionX + 605, posY + 530)
                    ' Dibuja el bu de la madre de la madre de la madre del caballo
                    g.DrawString(intlBU & ": " & padreMadreMadreMadre.BUaMostrar & "  " + padreMadreMadreMadre.Preparatorio & "   -  " & intlRP & ": " & padreMadreMadreMadre.RP & "   ", fRsubtitulo, Brushes.Black, posicionX + 610, posY + 545)
                End If
            End If

        End If

        ' Avanzo la posicion en la colleccion
        Me.currentIterador += 1

        ' This check comes after all other drawing, so the demo watermark lies over the
        ' finished boxes and text.
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba() Then
            PrintingLogicCommon.DibujarWatermarkDemo(g, intAncho, intAlto)
        End If

        fBsubtitulo.Dispose()
        fRsubtitulo.Dispose()
        fIntRect.Dispose()
        fHoriz.Dispose()
        Finally
            g.Dispose()
        End Try

        ' The method keeps no reference to the bitmap, so the caller owns it.
        Return dibujo

    End Function

#End Region

End Class

#End Region
