' Draws one portrait page of a horse record card in response to a print page event. The page holds
' the stud logo and name, the horse name between two gradient rules, a box of labelled registry
' data, a stored photo, boxes for observations and competitions, and a three-generation pedigree
' with drop shadows. Each block's top is computed from the block above it plus that block's
' height, so changing one height moves everything below it. The record comes from
' CaballoEncabezadoDeListado. The method ends by advancing currentIterador and the page counters,
' and sets HasMorePages to decide whether another page follows.
Option Strict Off
Option Explicit On 

Imports GalriRel
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Public Class PrintingDatosCaballos
    Inherits PrintingBase


#Region " generar DrawFicha "
    ''' <summary>
    ''' Renders the whole card into ev.Graphics at fixed pixel offsets from the card origin. With a
    ''' 650-wide margin box, the data column is 335 wide and the photo and competition column is 295
    ''' wide. The pedigree frame runs from origin plus 600 to origin plus 1010, and the footer
    ''' starts at origin plus 1020.
    ''' </summary>
    Private Sub CaballoDrawFicha( _
        ByVal ev As PrintPageEventArgs)

        ' These two are set only in the pedigree section, where every ancestor box is 260 by 40.
        Dim nuevoAncho, nuevoAltura As Integer

        ' Antialiasing smooths the rounded corners and gradient edges drawn below.
        ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        '------------------------------------------------------------------------------
        ' Tamaño Hoja vertical
        '------------------------------------------------------------------------------
        ev.PageSettings.Landscape = False
        ' Built in the competitions section to select this horse's competitions by its oid, newest
        ' first.
        Dim miFiltro As MGFiltro
        '---------------------------------------------------------------------------
        Dim fontTituloFicha, fontSubtitulo, fontTitulo3 As Font
        Dim font2 As Font

        Dim formatoCentrado As StringFormat
        Dim fontTitulos As Font
        Dim fontDescripciones As Font
        Dim minX As Integer
        Dim hEndImage As Integer
        Dim marcaDrawFicha As Integer
        Dim nombreCategoria As String

        Dim minY As Integer

        ' Ubicacion en eje Y de dentro de la tarjeta
        Dim pedigreeStartPos As Integer

        Dim cont As Integer

        Dim marginAbsoluteLeft, marginAbsoluteRight, marginAbsoluteTop As Single

        ' In preview the layout follows MarginBounds. When printing, the origin is fixed at 20,20
        ' and the right edge stays 10 inside the card, as in preview.
        If estoyEnElPreview Then
            ' Worked example: MarginBounds at left 100, top 100 and width 650 gives a preview
            ' origin of 110,100 and a right edge of 750. When printing, the origin is 20,20 and
            ' the right edge is 20 + 650 - 10 = 660.
            marginAbsoluteLeft = ev.MarginBounds.Left + 10
            marginAbsoluteTop = ev.MarginBounds.Top
            marginAbsoluteRight = ev.MarginBounds.Right
        Else
            marginAbsoluteLeft = 20
            marginAbsoluteTop = 20
            marginAbsoluteRight = marginAbsoluteLeft + ev.MarginBounds.Width - 10
        End If

        '-----------------------------------------------------------------------------------
        fontTituloFicha = New Font(nombreFuente, 18, FontStyle.Bold)
        ' fontTitulo3 is the label size in the data box and font2 the value size. fontSubtitulo is
        ' used for the observation and competition headings, fontDescripciones for ancestor names
        ' and fontTitulos for their registry lines.
        fontSubtitulo = New Font(nombreFuente, 12, FontStyle.Bold)
        fontTitulo3 = New Font(nombreFuente, 10, FontStyle.Bold)
        font2 = New Font(nombreFuente, 9, FontStyle.Regular)
        fontDescripciones = New Font(nombreFuente, 11, FontStyle.Bold)
        fontTitulos = New Font(nombreFuente, 9, FontStyle.Italic)

        ' Inner left edge, 10 right of the origin. The observations heading and text and the whole
        ' pedigree tree (hastaX) start from here.
        Dim marginRightBoxLeft As Integer = CInt(marginAbsoluteLeft + 10)
        formatoCentrado = New StringFormat
        formatoCentrado.LineAlignment = StringAlignment.Center
        formatoCentrado.Alignment = StringAlignment.Center
        formatoCentrado.FormatFlags = StringFormatFlags.NoWrap

        ' These two formats are not created in this method. NoWrap keeps each label and value on
        ' one line inside its 15-high row box, so long text is cut at the box edge instead of
        ' wrapping onto the next row.
        formatoDerecho.FormatFlags = StringFormatFlags.NoWrap
        formatoIzquierdo.FormatFlags = StringFormatFlags.NoWrap

        ' The photo top sits at origin plus hEndImage plus 10, i.e. origin plus 90. marcaDrawFicha
        ' starts as the 140-high band for the logo and titles, so the data box begins at origin
        ' plus 150. The same variable is later reused for two other heights.
        hEndImage = 80
        marcaDrawFicha = 140

        ' The logo is drawn from the origin into a 280 by 134 area. Its returned width pushes the
        ' stud name, the horse name and both rules to the right, so a wider logo leaves them less
        ' room.
        Dim anchoImagenCebaña As Integer
        Dim yMarginTitulo As Integer
        ' Imagen logo cabaña
        anchoImagenCebaña = DibujarLogoCabaña(ev.Graphics, _
                                              CInt(marginAbsoluteLeft + 5), _
                                              CInt(marginAbsoluteTop + 1), _
                                              marcaDrawFicha * 2, _
                                              marcaDrawFicha - 6, _
                                              PrintDatosComprador.GetImagenCabañaHorizontal(), _
                                              True)

        ' Nombre de la cabaña
        yMarginTitulo = CInt(marginAbsoluteTop + 5)

        ' The stud name is right-aligned in a 20-high strip that starts 10 right of the logo.
        ' Example: origin 20, logo width 200 and margin width 650 give a strip at x 230 that is
        ' 440 wide.
        Dim titulo2Rectangle As New RectangleF(marginAbsoluteLeft + 10 + anchoImagenCebaña, yMarginTitulo, _
                                              ev.MarginBounds.Width - anchoImagenCebaña - 10, 20)

        ev.Graphics.DrawString(PrintDatosComprador.GetNombreCabaña, fontTitulo2, _
                               Brushes.DimGray, titulo2Rectangle, formatoDerecho)

        ' Linea Gradiente
        yMarginTitulo += 25
        ' The first rule sits 25 below the stud name, starts 20 right of the logo and is 4 high.
        ' With origin 20 and logo width 200 it starts at x 240 and is 430 long.
        Dim lineaRectangle As Rectangle
        lineaRectangle = New Rectangle( _
                                    CInt(marginAbsoluteLeft + anchoImagenCebaña + 20), _
                                    yMarginTitulo, _
                                    ev.MarginBounds.Width - 20 - anchoImagenCebaña, _
                                    4 _
                                    )

        Dim LGBrush1 As LinearGradientBrush
        ' Fades horizontally from transparent on the left to DimGray; the blend attached further
        ' down shapes the ramp.
        LGBrush1 = New LinearGradientBrush(lineaRectangle, Color.Transparent, _
                                           Color.DimGray, _
                                           LinearGradientMode.Horizontal)

        ' The horse name is upper-cased and right-aligned in a 50-high box that starts at the
        ' first rule's y. The rule is filled after this call, so it is painted over the top edge
        ' of that box.
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Nombre.ToUpper, _
                                fontTitulo1, _
                                Brushes.DimGray, _
                                New RectangleF(marginAbsoluteLeft + 10 + anchoImagenCebaña, yMarginTitulo, _
                                               ev.MarginBounds.Width - anchoImagenCebaña - 10, 50), _
                                formatoDerecho)

        ' Linea Gradiente
        yMarginTitulo += 40
        ' The second rule sits 40 below the first, at origin plus 70, with the same x and width.
        Dim rectanguloLineaOscura As Rectangle
        rectanguloLineaOscura = New Rectangle(CInt(marginAbsoluteLeft + anchoImagenCebaña + 20), _
                                               yMarginTitulo, _
                                               ev.MarginBounds.Width - 20 - anchoImagenCebaña, _
                                               4)
        Dim LGBrush2 As LinearGradientBrush
        ' Built over lineaRectangle, which has the same x and width as rectanguloLineaOscura, so
        ' the horizontal fade lines up on the second rule as well.
        LGBrush2 = New LinearGradientBrush(lineaRectangle, Color.Transparent, _
                                           Color.DimGray, _
                                           LinearGradientMode.Horizontal)

        Dim Blend1 As Blend
        Dim BlendFactors1, BlendPos1 As Single()
        ' Factors 0, 0.7, 1, 1, 1 apply at quarter positions. The rule is fully transparent at its
        ' left end and 70 percent of the way to DimGray at a quarter of its length. It is solid
        ' DimGray from the middle to the right end.
        BlendFactors1 = New Single(4) {0.0F, 0.7F, 1.0F, 1.0F, 1.0F}
        BlendPos1 = New Single(4) {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}
        Blend1 = New Blend
        Blend1.Factors = BlendFactors1
        Blend1.Positions = BlendPos1
        LGBrush1.Blend = Blend1

        ' Both rules share one blend, so they fade identically.
        LGBrush2.Blend = Blend1

        ' Filled only after the blend is attached to both brushes, so the drawn rules carry the
        ' blend.
        ev.Graphics.FillRectangle(LGBrush1, lineaRectangle)
        ev.Graphics.FillRectangle(LGBrush2, rectanguloLineaOscura)

        '---------------------------------------------------------------------------
        Dim Ancho, AnchoPedigree As Integer
        Dim OrigenY As Integer

        ' AnchoPedigree is the 300-high data box. Ancho bounds the photo height: FixedSize gets
        ' Ancho minus 10, i.e. 350.
        AnchoPedigree = 300
        Ancho = 360


        ' The photo top is at origin plus 90 and the data box top (pedigreeStartPos) at origin
        ' plus 150. minX is half the margin width plus 10, e.g. 335 for a width of 650; it serves
        ' as both the data box width and the offset of the right column.
        OrigenY = CInt(marginAbsoluteTop + hEndImage + 10)
        pedigreeStartPos = CInt(marginAbsoluteTop + marcaDrawFicha + 10)
        minX = CInt((ev.MarginBounds.Width * 0.5) + 10)
        ' Recuadro de los datos del caballo

        cont = pedigreeStartPos + 10
        ' Each row is split at origin plus 140: the label is right-aligned in the 140-wide column
        ' to its left, and the value is left-aligned from that point.
        Dim vStartPosX As Integer


        vStartPosX = CInt(marginAbsoluteLeft + 140)

        ' Draws the rounded outline of the data box: origin x, 150 below the origin, minX wide and
        ' 300 high.
        PrintingLogicCommon.DrawRoundRect(ev.Graphics, New Pen(Color.Gray, 1), marginAbsoluteLeft, pedigreeStartPos, _
                       minX, AnchoPedigree, 10)
        ' Caja1 is the label cell and Caja3 the value cell of the current row, both 15 high. They
        ' always move together with Offset, 20 down per row, starting 10 below the box top.
        Dim Caja1, Caja3 As RectangleF
        Caja1 = New RectangleF(marginAbsoluteLeft, cont, vStartPosX - marginAbsoluteLeft, 15)
        Caja3 = New RectangleF(vStartPosX, cont, minX - Caja1.Width, 15)

        ev.Graphics.DrawString(intlSEXO & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)

        ' Sexo "Macho" with EstaCastrado set prints the castrated label, and "Macho" alone prints
        ' the male label. Any other Sexo value, empty included, prints the female label. And is
        ' not short-circuiting, so both operands are evaluated.
        If (CaballoEncabezadoDeListado.EstaCastrado And CaballoEncabezadoDeListado.Sexo = "Macho") Then
            ev.Graphics.DrawString(intlMachoCastrado, _
                font2, Brushes.Black, Caja3, formatoIzquierdo)
        Else
            If CaballoEncabezadoDeListado.Sexo = "Macho" Then
                ev.Graphics.DrawString(intlMACHO, _
                    font2, Brushes.Black, Caja3, formatoIzquierdo)
            Else
                ev.Graphics.DrawString(intlHEMBRA, _
                    font2, Brushes.Black, Caja3, formatoIzquierdo)
            End If
        End If


        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlRP & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.RP, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        ' This row holds two pairs. RP sits in the normal columns and BU is shifted 130 to the
        ' right on the same row.
        Caja1.Offset(130, 0)
        Caja3.Offset(130, 0)
        ev.Graphics.DrawString(intlBU & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.BUaMostrar, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        ' The -130 undoes the BU shift while moving down one row, returning both cells to their
        ' columns.
        Caja1.Offset(-130, 20)
        Caja3.Offset(-130, 20)
        ev.Graphics.DrawString(intlNACIMIENTO & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ' A Nacimiento equal to Date.MinValue means no birth date, so the value cell stays blank.
        ' Otherwise the date is formatted with PrintFormatoFecha.
        If (CaballoEncabezadoDeListado.Nacimiento.Date <> Date.MinValue) Then
            ev.Graphics.DrawString(CaballoEncabezadoDeListado.Nacimiento.Date.ToString(PrintFormatoFecha), _
                font2, Brushes.Black, Caja3, formatoIzquierdo)
        End If

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlMicrochip & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Microchip, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        ' nuevo ADN
        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ' The ADN label is trimmed and, unlike the other labels, gets no colon appended.
        ev.Graphics.DrawString(intlADN.Trim, fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.RegistroADN, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlPELO & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Pelo, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        Dim strCriador, strPropietario As String
        ev.Graphics.DrawString(intlCRIADOR & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ' "Indefinido" marks an unset breeder, so the cell stays blank and no lookup is made. Any
        ' other value is passed as an OID to CCriador.GetCriadorDeOID, and the Nombre of the
        ' result is printed.
        If (CaballoEncabezadoDeListado.Criador <> "Indefinido") Then
            ' Cargo Criador
            strCriador = CCriador.GetCriadorDeOID(CaballoEncabezadoDeListado.Criador).Nombre
            ev.Graphics.DrawString(strCriador, _
                font2, Brushes.Black, Caja3, formatoIzquierdo)
        End If

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlPROPIETARIO & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ' The owner follows the same "Indefinido" rule and is resolved through the same CCriador
        ' lookup as the breeder.
        If (CaballoEncabezadoDeListado.Propietario <> "Indefinido") Then
            ' Cargo Propitarario
            strPropietario = CCriador.GetCriadorDeOID(CaballoEncabezadoDeListado.Propietario).Nombre
            ev.Graphics.DrawString(strPropietario, _
                font2, Brushes.Black, Caja3, formatoIzquierdo)
        End If

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlCRIADERO.ToUpper & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Cabaña, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlRAZA & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Raza, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlASOCIACION & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Asociacion, _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ' A blank or whitespace-only PrintNombreCategoria falls back to intlCATEGORIA. Otherwise
        ' the custom name, upper-cased, becomes the label.
        If PrintNombreCategoria.Trim = "" Then
            nombreCategoria = intlCATEGORIA
        Else
            nombreCategoria = PrintNombreCategoria.ToUpper
        End If
        ev.Graphics.DrawString(nombreCategoria & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)

        ' Categoria may be Nothing, in which case the value cell stays empty.
        If Not CaballoEncabezadoDeListado.Categoria Is Nothing Then
            ev.Graphics.DrawString(CaballoEncabezadoDeListado.Categoria.Nombre, _
                font2, Brushes.Black, Caja3, formatoIzquierdo)
        End If

        Caja1.Offset(0, 20)
        Caja3.Offset(0, 20)
        ev.Graphics.DrawString(intlSEÑAS & ":", fontTitulo3, Brushes.DimGray, Caja1, _
                               formatoDerecho)
        ' Señas is the last of 13 rows, 240 below the first. At origin plus 400 it still fits
        ' inside the 300-high box, which ends at origin plus 450.
        ev.Graphics.DrawString(GetSeñasParticulares(CaballoEncabezadoDeListado), _
            font2, Brushes.Black, Caja3, formatoIzquierdo)

        Caja1.Offset(0, 50)
        Caja3.Offset(0, 20)

        '---------------------------------------------------------------------------
        ' Imagenes
        Dim anchoImagen As Integer
        Dim minXFoto As Integer
        Dim ImagenOriginal As Image
        ' The photo column is half the margin width minus 30 and starts 20 right of the data box.
        ' Example: width 650 and origin 20 give a 295-wide column at x 375.
        anchoImagen = CInt((ev.MarginBounds.Width * 0.5) - 30)
        minXFoto = CInt(marginAbsoluteLeft + minX + 20)
        ' LEO LA IMAGEN

        If CaballoEncabezadoDeListado.Imagenes.Count > 0 Then
            Dim objadress
            objadress = DIR_IMG & CType(CaballoEncabezadoDeListado.Imagenes(1), CImagen).Ubicacion
            If IO.File.Exists(CStr(objadress)) Then
                ImagenOriginal = Image.FromFile(objadress)
            Else
                ImagenOriginal = Nothing
            End If
        Else
            ImagenOriginal = Nothing
        End If
        Dim MyImage As Image
        Dim fixedWidth, fixedHeight As Integer
        Dim imgx, imgy As Single

        ' The photo is inset 5 from the column's left and from the photo top, i.e. at origin plus
        ' 95.
        imgx = minXFoto + 5
        imgy = OrigenY + 5
        If Not ImagenOriginal Is Nothing Then
            Try

                ' For width 650, FixedSize is asked for 285 by 350 (column width minus 10, by
                ' Ancho minus 10). The result is drawn at its own Width and Height rather than
                ' stretched to those bounds.
                fixedWidth = anchoImagen - 10
                fixedHeight = Ancho - 10
                MyImage = PrintingLogicCommon.FixedSize(ImagenOriginal, _
                                                        fixedWidth, _
                                                        fixedHeight)
                ev.Graphics.DrawImage(MyImage, imgx, imgy, MyImage.Width, MyImage.Height)
            Catch ex As Exception
                Dim msg As String = ex.Message
            Finally
                ' Finally disposes both images after the attempt. Disposing ImagenOriginal also
                ' releases the file that Image.FromFile keeps open.
                If Not MyImage Is Nothing Then MyImage.Dispose()
                ImagenOriginal.Dispose()
            End Try
        End If
        '---------------------------------------------------------------------------

        minY = pedigreeStartPos + AnchoPedigree + 10

        ' The two lower boxes start 10 below the data box, at origin plus 460, and marcaDrawFicha
        ' now holds their height of 130. The left box spans the data column (minX) and the right
        ' box the photo column. Both get a diagonal WhiteSmoke to Linen fill.
        marcaDrawFicha = 130
        'recuadro 1
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, New Pen(Color.DimGray, 1), marginAbsoluteLeft, minY, minX, _
                       marcaDrawFicha, 10, Color.WhiteSmoke, Color.Linen, LinearGradientMode.ForwardDiagonal)

        'recuadro 2
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, New Pen(Color.DimGray, 1), marginAbsoluteLeft + minX + 20, minY, anchoImagen, _
                       marcaDrawFicha, 10, Color.WhiteSmoke, Color.Linen, LinearGradientMode.ForwardDiagonal)


        '-----------------------------------------------------------------------------

        Dim stringSizeSub As SizeF
        ' The heading height is measured first, so the underline and the text below sit just under
        ' it whatever size nombreFuente gives.
        stringSizeSub = ev.Graphics.MeasureString(intlOBSERVACIONES, fontSubtitulo)
        ev.Graphics.DrawString(intlOBSERVACIONES, fontSubtitulo, Brushes.DimGray, marginRightBoxLeft, minY + 12)
        ' The underline spans the whole left box, 2 below the heading.
        ev.Graphics.DrawLine(Pens.DimGray, marginAbsoluteLeft, minY + 12 + stringSizeSub.Height + 2, marginAbsoluteLeft + minX, minY + 12 + stringSizeSub.Height + 2)
        '-----------------------------------------------------------------------------
        Dim descripcionDetalle As RectangleF
        Dim formatoOverFlowDetalle As StringFormat
        formatoOverFlowDetalle = New StringFormat
        ' Word trimming inside a fixed 100-high box: the description wraps across the box width,
        ' and whatever does not fit is cut at a word boundary instead of running into the pedigree
        ' below.
        formatoOverFlowDetalle.Trimming = StringTrimming.Word

        ' Width is half the margin width minus 10, the left column less its inner padding.
        descripcionDetalle = New RectangleF(marginRightBoxLeft, minY + 12 + stringSizeSub.Height + 5, ev.MarginBounds.Width * 0.5 - 10, 100)

        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Descripcion, font2, Brushes.Black, descripcionDetalle, formatoOverFlowDetalle)
        '-----------------------------------------------------------------------------

        '-----------------------------------------------------------------------------
        ' competencias
        stringSizeSub = ev.Graphics.MeasureString(intlCOMPETENCIAS, fontSubtitulo)
        ' The competition heading starts at half the margin width plus 40 from the origin. Since
        ' the right box starts at minX plus 20, i.e. half the width plus 30, the heading sits 10
        ' inside it.
        ev.Graphics.DrawString(intlCOMPETENCIAS, fontSubtitulo, Brushes.DimGray, marginAbsoluteLeft + (ev.MarginBounds.Width * 0.5) + 40, minY + 12)
        ev.Graphics.DrawLine(Pens.DimGray, marginAbsoluteLeft + minX + 20, minY + 12 + stringSizeSub.Height + 2, marginAbsoluteLeft + minX + 20 + anchoImagen, minY + 12 + stringSizeSub.Height + 2)

        Dim posYBase, posYFecha As Integer
        Dim cantCompetencias As Integer
        ' posYBase is the y of the first competition row, 5 below the heading underline. Each row
        ' adds 20.
        posYBase = CInt(minY + 12 + stringSizeSub.Height + 5)

        ' Selects competitions whose oidC equals this horse's oid, sorted by Fecha descending, so
        ' the rows kept below are the most recent ones.
        miFiltro = New MGFiltro
        miFiltro.agregarCondicion("oidC", MGFiltro.Operador.igual, CaballoEncabezadoDeListado.oid)
        miFiltro.ordenarPor("Fecha DESC")

        ' A 16 by 16 check icon is drawn at the start of each competition row.
        Dim imagenCheck As Image = PrintingLogicCommon.GetEmbeddedImage("CheckSmall.gif", 16, 16)

        Dim SexCollection As Collection = GalriRel.CCompetencia.GetCompetencias(miFiltro)

        Dim marginCompetiX, marginFechaComp, anchoTextoCompetencia As Integer

        ' Each row has the icon 10 inside the right box, the text 20 right of the icon (posYFecha
        ' holds that x), and the date in an 80-wide cell at the box's right edge. Example with
        ' origin 20 and width 650: icon at x 385, text at x 405 and 190 wide, date at x 590.
        marginCompetiX = CInt(marginAbsoluteLeft + minX + 30)
        marginFechaComp = CInt(marginAbsoluteLeft + minX + 20 + anchoImagen - 80)
        posYFecha = marginCompetiX + 20
        anchoTextoCompetencia = marginFechaComp - marginCompetiX - 15
        For Each objCompe As CCompetencia In SexCollection
            ev.Graphics.DrawImage(imagenCheck, marginCompetiX, posYBase + 5, 16, 16)
            ev.Graphics.DrawString(objCompe.Actuacion, font2, Brushes.Black, _
                                              New RectangleF(posYFecha, posYBase + 5, anchoTextoCompetencia, 16))
            ev.Graphics.DrawString(objCompe.Fecha.Date.ToString(PrintFormatoFecha), font2, Brushes.Black, _
                                    New RectangleF(marginFechaComp, posYBase + 5, 80, 16))
            posYBase += 20
            cantCompetencias += 1
            ' Stops after the fourth row, keeping the list inside the 130-high box.
            If cantCompetencias = 4 Then
                Exit For
            End If
        Next

        '-----------------------------------------------------------------------------


        ' Pedigree 
        Dim hastaX, hastaY As Integer
        ' The pedigree frame starts 10 below the lower boxes, at origin plus 600. marcaDrawFicha
        ' becomes its height, 410, and the footer is later placed 10 below that frame.
        OrigenY = minY + marcaDrawFicha + 10
        nuevoAncho = 260
        nuevoAltura = 40
        marcaDrawFicha = 410

        ' The frame spans the full margin width.
        PrintingLogicCommon.DrawRoundRect(ev.Graphics, New Pen(Color.DimGray, 1), marginAbsoluteLeft, OrigenY, _
                      ev.MarginBounds.Width, marcaDrawFicha, 10)

        ' sombra is the offset of each gray shadow box. All 14 shadows are drawn before the 14
        ' white boxes, so the white boxes cover them except for a 2-pixel gray strip on the right
        ' and bottom.
        Dim sombra As Integer
        sombra = 2

        ' Tree layout relative to hastaX and hastaY. Parents sit at x plus 15, y plus 85 and 285.
        ' Grandparents sit at x plus 185, y plus 35, 135, 235 and 335. Great-grandparents sit at x
        ' plus 450, every 50 from y plus 10 to 360. Each box's center lies midway between its two
        ' parents' centers: sire at 85 to 125, center 105, versus 55 and 155.
        hastaX = marginRightBoxLeft
        hastaY = OrigenY


        ' Each shadow uses its white box's coordinates plus sombra on both axes. Sums such as 75 +
        ' 10 equal the matching white box's y.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 10 + 5 + sombra, hastaY + 75 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                           hastaX + 175 + 10 + sombra, hastaY + 25 + 10 + sombra, _
                           nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 60 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 175 + 10 + sombra, hastaY + 135 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 100 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 150 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        'abuelo madre
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 10 + 5 + sombra, hastaY + 275 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                           hastaX + 175 + 10 + sombra, hastaY + 225 + 10 + sombra, _
                           nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 200 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 250 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 175 + 10 + sombra, hastaY + 325 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 300 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Gray, _
                            hastaX + 440 + 10 + sombra, hastaY + 350 + 10 + sombra, _
                            nuevoAncho, nuevoAltura, 5, Color.Gray, Color.Gray, LinearGradientMode.Vertical)

        'padre
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 10 + 5, hastaY + 75 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        ' White boxes with black borders go over the shadows. No two white boxes overlap, so their
        ' order within this group does not matter.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 175 + 10, hastaY + 25 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 50 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 175 + 10, hastaY + 100 + 10 + 25, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 110, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 160, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        'Madre
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 10 + 5, hastaY + 275 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 175 + 10, hastaY + 225 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 200 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 250 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 175 + 10, hastaY + 325 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 300 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, _
                            hastaX + 440 + 10, hastaY + 350 + 10, _
                            nuevoAncho, nuevoAltura, 5, Color.White, Color.White, LinearGradientMode.Vertical)


        Dim caballo As CCaballo
        Dim cab As CCaballo
        Dim Caballo_11, Caballo_21, Caballo_12, Caballo_13, _
            Caballo_22, Caballo_14, _
            Caballo_23, Caballo_24 As CCaballo

        ' Padre and Madre of the listed horse are read directly. Every ancestor further up has
        ' LeerRef called on it before its own Padre and Madre are read.
        caballo = CaballoEncabezadoDeListado.Padre
        cab = CaballoEncabezadoDeListado.Madre

        If Not caballo Is Nothing Then
            ' Each ancestor gets two lines inside its box: the upper-cased name 5 below the box
            ' top and a BU, RP and Preparatorio line about 20 below. A missing ancestor leaves its
            ' box empty and its own parents are not looked up.
            ev.Graphics.DrawString(caballo.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                     hastaX + 20, hastaY + 90)

            ev.Graphics.DrawString(intlBU & ":" & caballo.BUaMostrar & " - " & intlRP & ":" & caballo.RP & " " & caballo.Preparatorio, _
                                   fontTitulos, Brushes.Black, hastaX + 21, hastaY + 105)
            'rectangulo mas grande
            caballo.LeerRef()
            Caballo_12 = caballo.Madre
            Caballo_11 = caballo.Padre
            ' The sire's sire fills the grandparent box at y plus 35, and his parents fill the
            ' great-grandparent boxes at 10 and 60.
            If Not Caballo_11 Is Nothing Then
                ev.Graphics.DrawString(Caballo_11.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                   hastaX + 170 + 10 + 10, hastaY + 40)

                ev.Graphics.DrawString(intlBU & ":" & Caballo_11.BUaMostrar & " - " & intlRP & ":" & Caballo_11.RP & " " & Caballo_11.Preparatorio, _
                    fontTitulos, Brushes.Black, hastaX + 170 + 10 + 10, hastaY + 55)

                Caballo_11.LeerRef()
                Caballo_14 = Caballo_11.Padre
                Caballo_13 = Caballo_11.Madre

                If Not Caballo_14 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_14.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                             hastaX + 435 + 10 + 10, hastaY + 15)


                    ev.Graphics.DrawString(intlBU & ":" & Caballo_14.BUaMostrar & " - " & intlRP & ":" & Caballo_14.RP & " " & Caballo_14.Preparatorio, _
                        fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 30)
                End If
                If Not Caballo_13 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_13.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                             hastaX + 435 + 10 + 10, hastaY + 65)


                    ev.Graphics.DrawString(intlBU & ":" & Caballo_13.BUaMostrar & " - " & intlRP & ":" & Caballo_13.RP & " " & Caballo_13.Preparatorio, _
                        fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 80)
                End If

            End If
            'rectangulo segundo padre
            If Not Caballo_12 Is Nothing Then
                ' The sire's dam fills the box at y plus 135, and her parents fill the boxes at
                ' 110 and 160.
                ev.Graphics.DrawString(Caballo_12.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                              hastaX + 170 + 10 + 10, hastaY + 140)


                ev.Graphics.DrawString(intlBU & ":" & Caballo_12.BUaMostrar & " - " & intlRP & ":" & Caballo_12.RP & " " & Caballo_12.Preparatorio, _
                    fontTitulos, Brushes.Black, hastaX + 170 + 10 + 10, hastaY + 140 + 15)

                Caballo_12.LeerRef()
                Caballo_22 = Caballo_12.Padre
                Caballo_23 = Caballo_12.Madre
                If Not Caballo_22 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_22.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                                           hastaX + 435 + 10 + 10, hastaY + 115)


                    ev.Graphics.DrawString(intlBU & ":" & Caballo_22.BUaMostrar & " - " & intlRP & ":" & Caballo_22.RP & " " & Caballo_22.Preparatorio, _
                          fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 130)
                End If
                If Not Caballo_23 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_23.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                             hastaX + 435 + 10 + 10, hastaY + 165)


                    ev.Graphics.DrawString(intlBU & ":" & Caballo_23.BUaMostrar & " - " & intlRP & ":" & Caballo_23.RP & " " & Caballo_23.Preparatorio, _
                        fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 180)
                End If

            End If

        End If
        ' The dam side mirrors the sire side 200 lower. The dam is at 285; her sire is at 235 with
        ' parents at 210 and 260, and her dam at 335 with parents at 310 and 360. Caballo_22,
        ' Caballo_13, Caballo_14 and Caballo_23 are reassigned here before any use, so sire-side
        ' values never carry over.
        If Not cab Is Nothing Then
            '--------------------------------
            ev.Graphics.DrawString(cab.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                   hastaX + 20, hastaY + 290)

            ev.Graphics.DrawString(intlBU & ":" & cab.BUaMostrar & " - " & intlRP & ":" & cab.RP & " " & cab.Preparatorio, _
                       fontTitulos, Brushes.Black, hastaX + 21, hastaY + 305)

            cab.LeerRef()

            Caballo_21 = cab.Madre
            Caballo_22 = cab.Padre

            If Not Caballo_22 Is Nothing Then
                ev.Graphics.DrawString(Caballo_22.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                           hastaX + 170 + 10 + 10, hastaY + 240)

                ev.Graphics.DrawString(intlBU & ":" & Caballo_22.BUaMostrar & " - " & intlRP & ":" & Caballo_22.RP & " " & Caballo_22.Preparatorio, _
                    fontTitulos, Brushes.Black, hastaX + 170 + 10 + 10, hastaY + 240 + 15)

                Caballo_22.LeerRef()
                Caballo_14 = Caballo_22.Padre
                Caballo_13 = Caballo_22.Madre

                If Not Caballo_14 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_14.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                                           hastaX + 435 + 10 + 10, hastaY + 215)


                    ev.Graphics.DrawString(intlBU & ":" & Caballo_14.BUaMostrar & " - " & intlRP & ":" & Caballo_14.RP & " " & Caballo_14.Preparatorio, _
                        fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 230)
                End If

                If Not Caballo_13 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_13.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                             hastaX + 435 + 10 + 10, hastaY + 265)


                    ev.Graphics.DrawString(intlBU & ":" & Caballo_13.BUaMostrar & " - " & intlRP & ":" & Caballo_13.RP & " " & Caballo_13.Preparatorio, _
                        fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 282)
                End If
            End If
            'rectangulo segundo padre
            If Not Caballo_21 Is Nothing Then
                ev.Graphics.DrawString(Caballo_21.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                hastaX + 170 + 10 + 10, hastaY + 340)


                ev.Graphics.DrawString(intlBU & ":" & Caballo_21.BUaMostrar & " - " & intlRP & ":" & Caballo_21.RP & " " & Caballo_21.Preparatorio, _
                    fontTitulos, Brushes.Black, hastaX + 170 + 10 + 10, hastaY + 340 + 15)

                Caballo_21.LeerRef()
                Caballo_24 = Caballo_21.Padre
                Caballo_23 = Caballo_21.Madre
                If Not Caballo_24 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_24.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                                           hastaX + 435 + 10 + 10, hastaY + 315)


                    ev.Graphics.DrawString(intlBU & ":" & Caballo_24.BUaMostrar & " - " & intlRP & ":" & Caballo_24.RP & " " & Caballo_24.Preparatorio, _
                        fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 332)
                End If

                If Not Caballo_23 Is Nothing Then
                    ev.Graphics.DrawString(Caballo_23.Nombre.ToUpper, fontDescripciones, Brushes.Black, _
                             hastaX + 435 + 10 + 10, hastaY + 365)

                    ev.Graphics.DrawString(intlBU & ":" & Caballo_23.BUaMostrar & " - " & intlRP & ":" & Caballo_23.RP & " " & Caballo_23.Preparatorio, _
                        fontTitulos, Brushes.Black, hastaX + 435 + 10 + 10, hastaY + 382)
                End If
            End If
        End If


        ' Imagen FOLIO
        If PrintDatosComprador.EsVersionDePrueba() And (Not estoyEnElPreview) Then
            ' The demo watermark is added only when a trial version prints for real, never in
            ' preview.
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' Dibujo los datos del Comprador
        DibujarPieDePaginas(ev.Graphics, OrigenY + marcaDrawFicha + 10, CInt(marginAbsoluteLeft), CInt(marginAbsoluteRight))

        ' Paso de Pagina
        If currentIterador < genCollection.Count Then
            ' Another page is requested while currentIterador is below genCollection.Count. The
            ' increment comes after this test, so a call entered with currentIterador equal to
            ' Count prints the last page. Example: Count 3 and currentIterador 2 requests one more
            ' page and leaves currentIterador at 3.
            ev.HasMorePages = True
        End If
        ' globalPageNumber adds the pages this record used, and currentPageNumber restarts at 1
        ' for the next record.
        globalPageNumber = globalPageNumber + currentPageNumber
        currentPageNumber = 1
        currentIterador += 1
    End Sub

#End Region


End Class
