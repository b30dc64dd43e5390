' Draws two kinds of landscape print page for a stable, each as a handler with the
' PrintPageEventArgs signature. Establo_DrawLayout draws every stall of the stable set through
' PotreroActual, row by row, with occupancy shown and a summary footer. Establo_DrawBoxDoor draws
' a sign for the single stall in the public fields box and nrobox. The sign has three columns:
' stall data and a large number, the horse's daily feeding plan, and ruled lines for notes. Both
' handlers read the inherited estoyEnElPreview flag to choose their margins. Only the door handler
' clears that flag when it finishes.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports GalriRel
Imports CRIOReporting.PrintingLogicCommon
Imports FormTranslator

Public Class PrintingEstablos
    Inherits PrintingBase


    ''' <summary>
    ''' Backing field for PotreroActual. Establo_DrawLayout reads it from its first lines, so it
    ''' must be set before that handler runs.
    ''' </summary>
    Private currentEstablo As Establo
    ''' <summary>
    ''' Read only by Establo_DrawBoxDoor, for the entry date, exit date and responsible person. It
    ''' must be set before that handler runs. The For Each in Establo_DrawLayout declares its own
    ''' local box, which hides this field and leaves it unchanged.
    ''' </summary>
    Public box As Caballeriza
    ''' <summary>
    ''' Stall number printed inside the circle on the door page, padded to two digits ("7" becomes
    ''' "07").
    ''' </summary>
    Public nrobox As Integer

    Public Property PotreroActual() As Establo
        Get
            Return currentEstablo
        End Get
        Set(ByVal Value As Establo)
            currentEstablo = Value
        End Set
    End Property


    Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

    End Sub

    ''' <summary>
    ''' Computes one box size and a top Y for each row from the row count and Disposicion. It then
    ''' queries and draws each stall of each row left to right, and finally draws the footer panel
    ''' with logo, stable name, occupancy and print date.
    ''' </summary>
    Public Sub Establo_DrawLayout(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ev.PageSettings.Landscape = True


        ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Dim marginLeft As Single
        Dim marginTop As Single
        Dim marginRight As Single
        ' In preview the drawing follows the page's margin bounds, shifted 10 to the right. When
        ' printing it starts at a fixed 20,20 from the page corner.
        If Me.estoyEnElPreview Then
            marginLeft = ev.MarginBounds.Left + 10
            marginTop = ev.MarginBounds.Top
            marginRight = ev.MarginBounds.Right
        Else
            marginLeft = 20
            marginTop = 20
            marginRight = ev.MarginBounds.Right - marginLeft
        End If

        Dim fontTituloH As Font = New Font(Me.nombreFuente, 18, FontStyle.Bold)
        Dim fontSubTituloH As Font = New Font(Me.nombreFuente, 11, FontStyle.Bold)
        Dim fontSubTituloEmbebido As Font = New Font(Me.nombreFuente, 9, FontStyle.Bold)
        Dim fontNormal As Font = New Font(Me.nombreFuente, 9, FontStyle.Bold)
        ' In VB the bound is the upper index, so the array holds CantidadHileras + 1 entries.
        ' Entry i is the top Y of row i + 1, measured from the page top.
        Dim arrHileras(currentEstablo.CantidadHileras) As Integer
        Dim offsetX As Integer
        Dim maxBoxes As Integer = currentEstablo.GetCantidadMaximaDeBoxesPorLinea()
        Dim numeroBox As Integer
        ' The height stops 150 above MarginBounds.Bottom. That keeps the rows clear of the
        ' 130-high footer panel drawn at Bottom - 130. Row tops are computed from y 0 against this
        ' height, not from r.Top.
        Dim r As New RectangleF(marginLeft, marginTop, ev.MarginBounds.Right - marginLeft, ev.MarginBounds.Bottom - 150)
        Dim tamRect As Size
        Dim separacion As Integer
        Dim complete As Boolean

        offsetX = marginLeft
        If currentEstablo.CantidadHileras > 2 Then
            complete = False
            If (currentEstablo.CantidadHileras = 3) Then
                tamRect.Width = 100
                tamRect.Height = 105
                ' Each box takes its width plus a 5 gap, and the width shrinks by 1 until maxBoxes
                ' of them fit r.Width. With r.Width 1000 and 10 boxes, 100 + 5 gives 1050, so the
                ' width drops to 95 (950 + 50 = 1000).
                While ((tamRect.Width * maxBoxes) + (maxBoxes * 5) > r.Width)
                    tamRect.Width = tamRect.Width - 1
                End While
                ' Centres the widest row on the margin area: half the margin width minus half the
                ' row's total width. The same expression is used for each row count.
                offsetX = marginLeft + ev.MarginBounds.Width / 2 - ((tamRect.Width * maxBoxes) + (maxBoxes * 5)) / 2
                If (currentEstablo.Disposicion = Establo.TipoDeDisposicion.Layout_1_1_1_1) Then
                    ' Layout_1_1_1_1 spreads three rows with four equal gaps, measured on the full
                    ' margin height. With a height of 700 and rows of 105, each gap is (700 -
                    ' 315) / 4, which rounds to 96.
                    separacion = (ev.MarginBounds.Height - (3 * tamRect.Height)) / 4
                    arrHileras(0) = separacion
                    arrHileras(1) = arrHileras(0) + separacion + tamRect.Height
                    arrHileras(2) = arrHileras(1) + separacion + tamRect.Height
                ElseIf (currentEstablo.Disposicion = Establo.TipoDeDisposicion.Layout_1_2_1) Then
                    ' Layout_1_2_1 places rows 2 and 3 back to back, with gaps only above row 1
                    ' and between rows 1 and 2.
                    separacion = (r.Height - (3 * tamRect.Height)) / 3
                    arrHileras(0) = separacion
                    arrHileras(1) = arrHileras(0) + separacion + tamRect.Height
                    arrHileras(2) = arrHileras(1) + tamRect.Height
                ElseIf (currentEstablo.Disposicion = Establo.TipoDeDisposicion.Layout_2_2) Then
                    ' Layout_2_2 places rows 1 and 2 back to back, with the one inner gap
                    ' before row 3.
                    separacion = (r.Height - (3 * tamRect.Height)) / 3
                    arrHileras(0) = separacion
                    arrHileras(1) = arrHileras(0) + tamRect.Height
                    arrHileras(2) = arrHileras(1) + tamRect.Height + separacion
                End If

            Else ' 4 hileras
                ' Four rows use a wider but shorter start size than three, and the same
                ' shrink-to-fit and centring.
                tamRect.Width = 125
                tamRect.Height = 110
                While ((tamRect.Width * maxBoxes) + (maxBoxes * 5) > r.Width)
                    tamRect.Width = tamRect.Width - 1
                End While
                offsetX = marginLeft + ev.MarginBounds.Width / 2 - ((tamRect.Width * maxBoxes) + (maxBoxes * 5)) / 2
                If (currentEstablo.Disposicion = Establo.TipoDeDisposicion.Layout_1_1_1_1) Then
                    ' Five equal gaps, one above each row and one below the last. With r.Height
                    ' 650: (650 - 440) / 5 = 42, so rows start at 42, 194, 346 and 498, and the
                    ' last ends at 608, leaving 42.
                    separacion = (r.Height - (4 * tamRect.Height)) / 5
                    arrHileras(0) = separacion
                    arrHileras(1) = arrHileras(0) + separacion + tamRect.Height
                    arrHileras(2) = arrHileras(1) + separacion + tamRect.Height
                    arrHileras(3) = arrHileras(2) + separacion + tamRect.Height
                ElseIf (currentEstablo.Disposicion = Establo.TipoDeDisposicion.Layout_2_2) Then
                    ' Rows form two touching pairs, with three gaps: above, between the pairs and
                    ' below. With r.Height 650 the gap is 70, and rows start at 70, 180, 360 and
                    ' 470.
                    separacion = (r.Height - (4 * tamRect.Height)) / 3
                    arrHileras(0) = separacion
                    arrHileras(1) = arrHileras(0) + tamRect.Height
                    arrHileras(2) = arrHileras(1) + tamRect.Height + separacion
                    arrHileras(3) = arrHileras(2) + tamRect.Height
                ElseIf (currentEstablo.Disposicion = Establo.TipoDeDisposicion.Layout_1_2_1) Then
                    ' Rows group as 1 | 2-3 | 4 with four gaps. With r.Height 660 the gap is 55,
                    ' and rows start at 55, 220, 330 and 495, ending at 605.
                    separacion = (r.Height - (4 * tamRect.Height)) / 4
                    arrHileras(0) = separacion
                    arrHileras(1) = arrHileras(0) + tamRect.Height + separacion
                    arrHileras(2) = arrHileras(1) + tamRect.Height
                    arrHileras(3) = arrHileras(2) + tamRect.Height + separacion
                End If
            End If
        Else ' 1 o 2 hileras
            ' One or two rows get the largest box, 150 by 190, before the same width shrink.
            tamRect.Width = 150
            tamRect.Height = 190
            complete = True
            While ((tamRect.Width * maxBoxes) + (maxBoxes * 5) > r.Width)
                tamRect.Width = tamRect.Width - 1
            End While
            offsetX = marginLeft + ev.MarginBounds.Width / 2 - ((tamRect.Width * maxBoxes) + (maxBoxes * 5)) / 2
            If (currentEstablo.CantidadHileras = 1) Then
                ' A single row is centred vertically: with r.Height 600 it starts at 300 - 95 =
                ' 205.
                arrHileras(0) = r.Height / 2 - (tamRect.Height / 2)
            Else
                If currentEstablo.Disposicion = Establo.TipoDeDisposicion.Layout_1_2_1 Then
                    ' Layout_1_2_1 with two rows places them touching, the first ending and the
                    ' second starting at half of r.Height.
                    arrHileras(0) = (r.Height / 2) - tamRect.Height
                    arrHileras(1) = (r.Height / 2)
                Else
                    ' Any other two-row layout uses three equal gaps: above, between and below.
                    separacion = (r.Height - (2 * tamRect.Height)) / 3
                    arrHileras(0) = separacion
                    arrHileras(1) = arrHileras(0) + separacion + tamRect.Height
                End If
            End If


        End If
        r = New RectangleF(offsetX, r.Top, r.Width, r.Height)



        Dim hileraActual As Integer
        Dim boxesOcupados As Integer
        Dim boxesLibres As Integer
        Dim HorizBrush As LinearGradientBrush
        Dim cb As CCaballo
        Dim sf2 As StringFormat = New StringFormat
        sf2.Alignment = StringAlignment.Center
        sf2.LineAlignment = StringAlignment.Center
        sf2.FormatFlags = StringFormatFlags.NoClip

        ' With GDI+ Blend, factor 1 means the end colour (White) and 0 means the start colour
        ' (Transparent). The brush stays fully white for 65% of the diagonal, then fades to
        ' transparent at the far corner, so the hatch under a free box shows only near that
        ' corner.
        Dim bri2 As Drawing2D.Blend = New Drawing2D.Blend
        Dim flo1() As Single = {1.0F, 1.0F, 0.6F, 0.0F}
        Dim flo2() As Single = {0.0F, 0.65F, 0.85F, 1.0F}
        bri2.Factors = flo1
        bri2.Positions = flo2
        boxesOcupados = 0
        boxesLibres = 0
        ' Counts every box drawn across all rows, starting at 1. After the loops, numeroBox - 1 is
        ' the number of boxes drawn.
        numeroBox = 1

        For hileraActual = 1 To currentEstablo.CantidadHileras
            Dim filtro As New MGFiltro
            ' Integer.Parse throws a FormatException if oid is not integer text. The boxes of each
            ' row come back ordered by NumeroBox.
            filtro.agregarCondicion("idEstablo", MGFiltro.Operador.Igual, Integer.Parse(currentEstablo.oid))
            filtro.agregarCondicion("NumeroHilera", MGFiltro.Operador.Igual, hileraActual)
            filtro.ordenarPor("NumeroBox")

            ' Resets for each row, so every row starts at the same left edge.
            Dim offsetXMasAncho As Integer = offsetX

            For Each box As Caballeriza In Caballeriza.GetCaballerizas(filtro)
                ' The upper body is the box height minus 30. The bottom 30 is left for the number
                ' strip drawn after the branch.
                Dim boxRectangle As RectangleF = New RectangleF(offsetXMasAncho, arrHileras(hileraActual - 1), tamRect.Width, tamRect.Height - 30)
                ev.Graphics.DrawRectangle(Pens.Black, offsetXMasAncho, arrHileras(hileraActual - 1), tamRect.Width, tamRect.Height - 30)
                HorizBrush = New LinearGradientBrush(boxRectangle, Color.Transparent, Color.White, LinearGradientMode.BackwardDiagonal)
                HorizBrush.Blend = bri2

                ' A stall with a horse shows the horse's name in upper case, centred, loaded by a
                ' separate record read per box.
                If Not box.oidCaballo Is Nothing Then
                    cb = New CCaballo(box.oidCaballo)
                    cb.LeerRegistro()
                    ev.Graphics.DrawString(cb.Nombre.ToUpper, fontSubTituloH, Brushes.Black, boxRectangle, sf2)
                    boxesOcupados += 1
                Else
                    ' Stalls used for another purpose are grey and labelled with that purpose, or
                    ' a translated default when the name is blank. They go into boxesLibres, which
                    ' the footer subtracts from the total.
                    If box.TieneOtraFuncion Then
                        Using grisBrush As New LinearGradientBrush(boxRectangle, Color.Gray, Color.White, LinearGradientMode.ForwardDiagonal)
                            ev.Graphics.FillRectangle(grisBrush, boxRectangle)
                        End Using
                        If box.NombreOtraFuncion.Trim = "" Then
                            ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_PR_OtraFuncion_").ToUpper, fontNormal, Brushes.Black, boxRectangle, sf2)
                        Else
                            ev.Graphics.DrawString(box.NombreOtraFuncion.Trim, fontNormal, Brushes.Black, boxRectangle, sf2)
                        End If
                        boxesLibres += 1
                    Else
                        ' A free stall gets a hatch and then the white fade over it, plus a short
                        ' label at its top-left. Free stalls are counted in neither counter.
                        Using hatch As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Gray, Color.White)
                            ev.Graphics.FillRectangle(hatch, boxRectangle)
                        End Using
                        ev.Graphics.FillRectangle(HorizBrush, boxRectangle)
                        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_PR_BoxLibre_"), fontNormal, Brushes.Black, New RectangleF(offsetXMasAncho + 5, arrHileras(hileraActual - 1), tamRect.Width, 25))
                    End If
                End If

                HorizBrush.Dispose()
                ' Rounded bottom strip, 30 high, filling the space left below the body rectangle.
                PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, offsetXMasAncho, arrHileras(hileraActual - 1) + (tamRect.Height - 30), tamRect.Width, 30, 8, Color.DarkGray, Color.White, LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Abajo)
                Dim circuloNumero As RectangleF = New RectangleF(offsetXMasAncho + 5, arrHileras(hileraActual - 1) + (tamRect.Height - 25), 20, 20)
                ev.Graphics.DrawEllipse(Pens.Navy, circuloNumero)
                ev.Graphics.FillEllipse(Brushes.Navy, circuloNumero)
                ' Prints the running count, not the stall's stored NumeroBox, so numbering runs
                ' across rows: 01, 02, ... and 100 and above print as is.
                ev.Graphics.DrawString(numeroBox.ToString("00"), fontSubTituloEmbebido, Brushes.White, circuloNumero, sf2)
                ' Steps by the width plus 5, matching the gap assumed by the shrink loop.
                offsetXMasAncho += tamRect.Width + 5
                numeroBox += 1
            Next
        Next

        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.FormatFlags = StringFormatFlags.LineLimit
        sf.LineAlignment = StringAlignment.Center


        Dim sf1 As StringFormat = New StringFormat()
        sf1.Alignment = StringAlignment.Center
        sf1.FormatFlags = StringFormatFlags.LineLimit
        sf1.LineAlignment = StringAlignment.Far


        'Datos del comprador

        Dim anchoLogo As Integer
        Dim maxWidthLogoComprador As Integer = 130


        Dim logo As Image = PrintDatosComprador.GetImagenCabañaHorizontal()
        ' Scales the logo to a height of 130 and keeps its aspect: a 400 by 200 logo becomes 260
        ' wide.
        anchoLogo = (logo.Width * maxWidthLogoComprador) / logo.Height

        ' A grey copy offset 6 right and 6 up sits behind the white bordered panel as a shadow.
        ' The panel is wide enough for the logo plus a 20 gap and 400 for text.
        ev.Graphics.FillRectangle(Brushes.Gray, marginLeft + 6, ev.MarginBounds.Bottom - maxWidthLogoComprador - 6, anchoLogo + 400 + 20, maxWidthLogoComprador)
        ev.Graphics.FillRectangle(Brushes.White, marginLeft, ev.MarginBounds.Bottom - maxWidthLogoComprador, anchoLogo + 400 + 20, maxWidthLogoComprador)
        ev.Graphics.DrawRectangle(Pens.Black, marginLeft, ev.MarginBounds.Bottom - maxWidthLogoComprador, anchoLogo + 400 + 20, maxWidthLogoComprador)

        DibujarLogoCabaña(ev.Graphics, marginLeft, ev.MarginBounds.Bottom - maxWidthLogoComprador, anchoLogo, maxWidthLogoComprador, logo, False)
        ' GetBestFitFont picks the font for the stable name against the 350-wide slot that the
        ' next line draws into.
        Dim fontTitulo As Font = GetBestFitFont(currentEstablo.Nombre, fontTituloH, 350, ev.Graphics)
        ev.Graphics.DrawString(currentEstablo.Nombre, fontTitulo, Brushes.Black, New RectangleF(marginLeft + anchoLogo + 20, ev.MarginBounds.Bottom - maxWidthLogoComprador + 5, 350, 30))


        ' The total excludes stalls used for another purpose. With 12 boxes, 2 of them used
        ' otherwise and 7 holding horses, the arguments are 7 and 10.
        ev.Graphics.DrawString(String.Format(PrintTranslator.GetTextFor("_intl_PR_XBoxesOcupadosDeUnTotalDeX_"), boxesOcupados, numeroBox - 1 - boxesLibres), fontNormal, Brushes.Black, New RectangleF(marginLeft + anchoLogo + 20, ev.MarginBounds.Bottom - maxWidthLogoComprador + 5 + 30, (350), 20))

        ' The month name is a translation key built from the month number: March gives
        ' "_intl_PR_Mes3_".
        Dim fechaImpresion As String = PrintTranslator.GetTextFor("_intl_PR_Mes" & Date.Now.Month & "_")
        ev.Graphics.DrawString(String.Format(PrintTranslator.GetTextFor("_intl_PR_ImpresoEn_"), Date.Now.Day, fechaImpresion, Date.Now.Year), fontNormal, Brushes.Black, New RectangleF(marginLeft + anchoLogo + 20, ev.MarginBounds.Bottom - maxWidthLogoComprador + 5 + 30 + 20, (350), 20))

        logo = GetEmbeddedImage("logoDorriNor.jpg")

        ' A small 80 by 50 image in the bottom-right corner, with its credit text bottom-aligned
        ' in a 210-wide rectangle to its left.
        DibujarImagen(ev.Graphics, ev.MarginBounds.Right - 80, ev.MarginBounds.Bottom - 50, 80, 50, logo, False, False)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_PR_GeneradoPorDorriNor_") & Environment.NewLine & PrintDatosComprador.WebDorriNor, fontNormal, Brushes.Black, New RectangleF(ev.MarginBounds.Right - 100 - 180, ev.MarginBounds.Bottom - 40, 210, 43), sf1)

        ' The demo watermark goes only on real printing, never on the preview.
        If PrintDatosComprador.EsVersionDePrueba And Not Me.estoyEnElPreview Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

    End Sub

    ''' <summary>
    ''' Draws a one-page door sign in three equal columns. The first holds the logo, dates,
    ''' responsible person and stall number, the second the feeding plan and the third the notes
    ''' area. A rounded header with the horse's name spans the second and third columns.
    ''' </summary>
    Public Sub Establo_DrawBoxDoor(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ev.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ev.PageSettings.Landscape = True

        Dim marginLeft As Single
        Dim marginTop As Single
        Dim marginRight As Single
        If Me.estoyEnElPreview Then
            marginLeft = ev.MarginBounds.Left + 10
            marginTop = ev.MarginBounds.Top
            marginRight = ev.MarginBounds.Right
        Else
            marginLeft = 20
            marginTop = 20
            marginRight = ev.MarginBounds.Right - marginLeft
        End If

        Dim tamTitulo2 As Font = New Font(Me.nombreFuente, 24, FontStyle.Bold)
        Dim fonthuge As Font = New Font(Me.nombreFuente, 16, FontStyle.Bold)
        Dim fontBiggiest As Font = New Font(Me.nombreFuente, 14, FontStyle.Bold)
        Dim fontNormal As Font = New Font(Me.nombreFuente, 14, FontStyle.Regular)

        Dim sf As StringFormat = New StringFormat()
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center
        sf.FormatFlags = StringFormatFlags.NoWrap

        Dim sf2 As StringFormat = New StringFormat()
        sf2.Alignment = StringAlignment.Center
        sf2.LineAlignment = StringAlignment.Center

        Dim sf1 As StringFormat = New StringFormat()
        sf1.Alignment = StringAlignment.Near
        sf1.LineAlignment = StringAlignment.Center
        sf1.Trimming = StringTrimming.EllipsisCharacter

        Dim tamHeaderCaballo As Integer = 100
        Dim leftDatosCaballo As Integer
        Dim leftHistoriaClinica As Integer
        Dim heightcaballeriza As Integer
        ' Each column is a third of the margin width minus 15, and the leftover is split into two
        ' gaps. With a width of 1000: column 318, gap (1000 - 954) / 2 = 23.
        Dim widthcolumna As Integer = (ev.MarginBounds.Width / 3) - 15
        Dim SeparacionEntreColumnas As Integer = (ev.MarginBounds.Width - (3 * widthcolumna)) / 2


        Dim topEstablo As Integer

        Dim bgColor As Color
        If Me.UsarColoresDeFondo Then
            bgColor = Color.LightSteelBlue
        Else
            bgColor = Color.Gainsboro
        End If

        Dim logoEstablo As Image = PrintDatosComprador.GetImagenCabañaHorizontal()
        If (Not Me.UsarColoresDeFondo) Then
            logoEstablo = ImagenAGrises(logoEstablo)
        End If
        ' The height returned for the logo sets where the date rows start, 30 below it.
        heightcaballeriza = DibujarLogoCabaña(ev.Graphics, (marginLeft + 5), (marginTop + 1), (widthcolumna - 7), (widthcolumna - 7), logoEstablo, False)
        ' Header box over the second and third columns, 100 high, with the horse name centred in
        ' it.
        DrawRoundRect(ev.Graphics, New Pen(Color.Black, 3), (marginLeft + widthcolumna + SeparacionEntreColumnas), marginTop, (widthcolumna * 2) + SeparacionEntreColumnas, tamHeaderCaballo, 10)

        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Nombre.ToUpper, tamTitulo2, Brushes.Navy, New RectangleF(marginLeft + widthcolumna + SeparacionEntreColumnas, marginTop, (widthcolumna * 2) + SeparacionEntreColumnas, tamHeaderCaballo), sf)

        Dim heightEncabezados As Integer = 40
        topEstablo = (marginTop + heightcaballeriza + 30)

        Dim corner1 As Image = PrintingLogicCommon.GetEmbeddedImage("FlechaVerde.png")
        Dim corner2 As Image = PrintingLogicCommon.GetEmbeddedImage("FlechaRoja.png")
        Dim corner3 As Image = PrintingLogicCommon.GetEmbeddedImage("users.png", 40, 40)
        If (Not Me.UsarColoresDeFondo) Then
            corner1 = PrintingLogicCommon.ImagenAGrises(corner1)
            corner2 = PrintingLogicCommon.ImagenAGrises(corner2)
            corner3 = PrintingLogicCommon.ImagenAGrises(corner3)
        End If
        ev.Graphics.DrawImage(corner1, marginLeft, topEstablo, 40, 40)
        ' Rows of icon plus text, 50 apart. Each text starts 60 right of the column edge and is 65
        ' narrower than the column.
        ev.Graphics.DrawString(box.FechaDeEntrada.ToString(PrintFormatoFecha), fonthuge, Brushes.Black, New RectangleF(marginLeft + 40 + 20, topEstablo, widthcolumna - 65, 40))
        topEstablo = topEstablo + 50
        ev.Graphics.DrawImage(corner2, marginLeft, topEstablo, 40, 40)
        ev.Graphics.DrawString(box.FechaDeSalida.ToString(PrintFormatoFecha), fonthuge, Brushes.Black, New RectangleF(marginLeft + 40 + 20, topEstablo, widthcolumna - 65, 40))
        topEstablo = topEstablo + 50
        ev.Graphics.DrawImage(corner3, marginLeft, topEstablo, 40, 40)
        ev.Graphics.DrawString(box.Responsable, fonthuge, Brushes.Black, New RectangleF(marginLeft + 40 + 20, topEstablo, widthcolumna - 65, 40))
        topEstablo = topEstablo + 40
        Const tamanhoLetra As Integer = 100
        Dim fontbox As Font = New Font("Arial", tamanhoLetra, FontStyle.Bold, GraphicsUnit.Point)
        ' The circle diameter is two thirds of the column width, placed against the bottom margin.
        ' With a column of 318 it is 212. If that would rise above the last text row, it shrinks
        ' to the remaining space and starts at topEstablo instead.
        Dim height As Integer = widthcolumna / 1.5
        Dim top As Integer = ev.MarginBounds.Bottom - height
        If (top < topEstablo) Then
            height = ev.MarginBounds.Bottom - topEstablo
            top = topEstablo
        End If

        ' Centres the circle horizontally within the first column.
        Dim left As Integer = marginLeft + widthcolumna / 2 - height / 2
        If Me.UsarColoresDeFondo Then
            ev.Graphics.FillEllipse(Brushes.Navy, left, top, height, height)
            ev.Graphics.DrawEllipse(New Pen(Color.Black, 1), left, top, height, height)
            ' Scales the 100-point Arial down to fit the diameter. The text rectangle is moved 10
            ' down inside the circle.
            Dim fontbox2 As Font = PrintingLogicCommon.GetBestFitFont(nrobox.ToString("00"), fontbox, height, ev.Graphics)
            ev.Graphics.DrawString(nrobox.ToString("00"), fontbox2, Brushes.White, New RectangleF(left, top + 10, height, height), sf2)
        Else
            ev.Graphics.FillEllipse(Brushes.White, left, top, height, height)
            ev.Graphics.DrawEllipse(New Pen(Color.Black, 1), left, top, height, height)
            Dim fontbox3 As Font = PrintingLogicCommon.GetBestFitFont(nrobox.ToString("00"), fontbox, height, ev.Graphics)
            ev.Graphics.DrawString(nrobox.ToString("00"), fontbox3, Brushes.Black, New RectangleF(left, top + 10, height, height), sf2)


        End If


        leftDatosCaballo = marginLeft + widthcolumna + SeparacionEntreColumnas
        heightcaballeriza = ev.MarginBounds.Bottom - tamHeaderCaballo - 15 - marginTop 'el tamano que queda de la pagina

        ' The feeding column runs from below the header to the bottom margin, with a 40-high
        ' gradient title strip at its top.
        PrintingLogicCommon.DrawRoundRect(ev.Graphics, New Pen(Color.Black, 3), marginLeft + widthcolumna + SeparacionEntreColumnas, marginTop + tamHeaderCaballo + 15, widthcolumna, ev.MarginBounds.Bottom - tamHeaderCaballo - 15 - marginTop, 10)
        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, New Pen(Color.Black, 1), marginLeft + widthcolumna + SeparacionEntreColumnas, marginTop + tamHeaderCaballo + 15, widthcolumna, heightEncabezados, 10, Color.White, bgColor, LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_PR_ALIMENTACION_"), fonthuge, Brushes.Navy, New RectangleF(marginLeft + widthcolumna + SeparacionEntreColumnas, marginTop + tamHeaderCaballo + 15, widthcolumna, heightEncabezados), sf)


        ' A value of -1 or less skips the plan, leaving the column empty under its title.
        Dim idAlimentacion As Integer = CaballoEncabezadoDeListado.GetIDAlimentacion

        If idAlimentacion > -1 Then
            Dim alimentacionCaballo As Alimentacion = New Alimentacion(CType(idAlimentacion, String))
            alimentacionCaballo.LeerRegistro()
            Dim turnoActual As Integer = 0
            Dim topComidas As Integer = marginTop + tamHeaderCaballo + 15 + heightEncabezados + 10
            Dim lefTurno As Integer = 0

            ' Rows come sorted by Turno, and only the first row of each new Turno acts: it prints
            ' a heading and then every row of that Turno. With Turno values 1, 1, 2 the headings
            ' come at the first and third rows. A Turno of 0 equals the starting turnoActual and
            ' gets no heading.
            For Each rowA As ComidasDiarias.ComidasRow In alimentacionCaballo.Comidas.Comidas.Select("1=1", "Turno ASC")
                If rowA.Turno <> turnoActual Then
                    turnoActual = rowA.Turno
                    Dim strTitulo As String = PrintTranslator.GetTextFor("_intl_PR_TURNO" & CType(turnoActual, String) & "_").ToUpper

                    ev.Graphics.DrawString(strTitulo, fontBiggiest, Brushes.Black, New RectangleF(CType(leftDatosCaballo, Integer) + 5, topComidas + lefTurno, CType(widthcolumna, Integer), 25))
                    ' Items start 27 below their heading, 24 apart. After two items lefOfDelta is
                    ' 75, and the next heading comes 20 further down, at 95.
                    Dim lefOfDelta As Integer = lefTurno + 27
                    For Each drComida As ComidasDiarias.ComidasRow In alimentacionCaballo.Comidas.Comidas.Select("Turno =" & turnoActual)
                        Dim tipo As New TipoAlimentacion(drComida.TipoAlimento)
                        tipo.LeerRegistro()
                        Dim alimento As String
                        ' The food type's name is used unless it is blank, in which case the row's
                        ' own description is printed.
                        If tipo.Nombre.Trim.Length > 0 Then
                            alimento = tipo.Nombre
                        Else
                            alimento = drComida.Descripcion
                        End If
                        ev.Graphics.DrawString("- " & alimento & ": " & drComida.Cantidad, fontNormal, Brushes.Black, New RectangleF(CType(leftDatosCaballo + 25, Integer), topComidas + lefOfDelta, CType(widthcolumna - 25, Integer), 22), sf1)
                        lefOfDelta = lefOfDelta + 24
                        ' Stops a Turno's items once the next 22-high line would pass the bottom
                        ' margin.
                        If topComidas + lefOfDelta + 22 > ev.MarginBounds.Bottom Then Exit For
                    Next
                    lefTurno = lefOfDelta + 20

                    ' Stops all further Turno blocks once a 25-high heading would no longer fit.
                    If topComidas + lefTurno + 25 > ev.MarginBounds.Bottom Then Exit For
                End If
            Next

        End If


        ' Third column, after two columns and two gaps.
        leftHistoriaClinica = marginLeft + widthcolumna + widthcolumna + SeparacionEntreColumnas + SeparacionEntreColumnas
        heightcaballeriza = ev.MarginBounds.Bottom - tamHeaderCaballo - 15 - marginTop 'el tamano que queda de la pagina

        PrintingLogicCommon.DrawRoundRect(ev.Graphics, New Pen(Color.Black, 2), leftHistoriaClinica, marginTop + tamHeaderCaballo + 15, widthcolumna, heightcaballeriza, 10)
        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, New Pen(Color.Black, 1), leftHistoriaClinica, marginTop + tamHeaderCaballo + 15, widthcolumna, heightEncabezados, 10, Color.White, bgColor, LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)
        ev.Graphics.DrawString(PrintTranslator.GetTextFor("_intl_PR_NOTAS_"), fonthuge, Brushes.Navy, New RectangleF(leftHistoriaClinica, marginTop + tamHeaderCaballo + 15, widthcolumna, heightEncabezados), sf)


        ' Ruled note lines every 25 from just below the title strip down to the bottom margin,
        ' inset 3 on the left and 6 on the right.
        Dim top2 As Integer = (marginTop + tamHeaderCaballo + 15 + heightEncabezados + 25)

        While top2 < ev.MarginBounds.Bottom
            ev.Graphics.DrawLine(Pens.Gainsboro, (leftHistoriaClinica + 3), top2, (leftHistoriaClinica + widthcolumna - 6), top2)

            top2 = top2 + 25

        End While
        If PrintDatosComprador.EsVersionDePrueba And Not Me.estoyEnElPreview Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If
        ' The sign is always one page. The preview flag is cleared so that a later page uses the
        ' print margins unless the caller sets the flag again.
        ev.HasMorePages = False
        Me.estoyEnElPreview = False
    End Sub

End Class
