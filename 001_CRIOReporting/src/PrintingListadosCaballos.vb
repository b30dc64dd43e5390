' Prints horse listings one page at a time from the page event: the offspring of a heading horse,
' its siblings, a plain list, a list with sire and dam under each horse, and a grid of pictures.
' Each page method reads PrintingHorse items from genCollection, starting at the shared
' currentIterador, and draws as many as fit on the page. When items remain it sets HasMorePages
' and increments currentPageNumber; at the end it adds the pages to globalPageNumber and resets
' the counters and the preview flag. DoPrintEvent fills genCollection with the offspring before
' drawing; the other listings read a genCollection they never fill. Column positions are computed
' backwards from the right edge, and rows are 30 units tall except in the parents listing.
Imports GalriRel
Imports System.Drawing
Imports System.Drawing.Printing

''' <summary>
''' Every listing method reads and updates the same page state it uses but does not declare:
''' genCollection, currentIterador, currentPageNumber, globalPageNumber and estoyEnElPreview. It
''' also uses shared string formats, the font name and the header and footer drawing helpers.
''' </summary>
Public Class PrintingListadosCaballos
  Inherits PrintingBase

  ''' <summary>
  ''' Column captions and sex abbreviations are looked up through PrintTranslator once, when the
  ''' instance is created, so every page of a job uses the same texts.
  ''' </summary>
  Dim intlNOMBRE As String = PrintTranslator.GetTextFor("_intl_PR_NOMBRE_")
  Dim intlMADRE As String = PrintTranslator.GetTextFor("_intl_PR_MADRE_")
  Dim intlPADRE As String = PrintTranslator.GetTextFor("_intl_PR_PADRE_")
  Dim intlNaciemientoAbr As String = PrintTranslator.GetTextFor("_intl_PR_NaciemientoAbr_")
  Dim intlRP As String = PrintTranslator.GetTextFor("_intl_PR_RP_")
  Dim intlMachoAbr As String = PrintTranslator.GetTextFor("_intl_PR_MachoAbr_")
  Dim intlHembraAbr As String = PrintTranslator.GetTextFor("_intl_PR_HembraAbr_")
  Dim intlBU As String = PrintTranslator.GetTextFor("_intl_PR_BU_")
  Dim intlHERMANO As String = PrintTranslator.GetTextFor("_intl_PR_Hermano_")
  Dim intlPELO As String = PrintTranslator.GetTextFor("_intl_PR_PELO_")

  ''' <summary>
  ''' Titles for the picture, offspring and siblings listings; each is upper-cased when it is stored
  ''' into Titulo1DelListado on the first page.
  ''' </summary>
  Dim intlTituloListadoImagenes As String = PrintTranslator.GetTextFor("_intl_PR_ListadoImagenes_")
  Dim intlTituloListadoHijos As String = PrintTranslator.GetTextFor("_intl_PR_ListadoHijos_")
  Dim intlTituloListadoHermanos As String = PrintTranslator.GetTextFor("_intl_PR_ListadoHermanos_")

  ''' <summary>
  ''' Entry point for the offspring listing. It rebuilds the item list from the heading horse on
  ''' every page event and then draws one page through ListadoHijos.
  ''' </summary>
  Public Overrides Sub DoPrintEvent(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

    'lo primero es generar la coleccion de objetos a imprimir
    If Not (CaballoEncabezadoDeListado Is Nothing) Then
      ' The OR between the two conditions selects every horse whose sire or dam is the heading
      ' horse, so the list holds offspring of either sex of parent.
      Dim oFiltro As New MGFiltro
      oFiltro.agregarCondicion("oidPadre", MGFiltro.Operador.igual, CaballoEncabezadoDeListado.oidCaballo)
      oFiltro.agregarOR()
      oFiltro.agregarCondicion("oidMadre", MGFiltro.Operador.igual, CaballoEncabezadoDeListado.oidCaballo)
      Dim colHijos As Collection = CCaballo.GetCaballos(oFiltro)

      ' genCollection is replaced on each call, but currentIterador is not touched here, so the
      ' page drawn next continues from where the previous page stopped.
      genCollection = New Collection
      For Each c As CCaballo In colHijos
        genCollection.Add(New PrintingHorse(c))
      Next

      ' With no heading horse, nothing is drawn and HasMorePages is left at its default of False,
      ' so printing ends.
      ListadoHijos(sender, ev)
    End If

  End Sub

  ''' <summary>
  ''' Draws one page of the offspring table: name, sex, RP, birth date, and the other parent,
  ''' meaning the sire when the heading horse is a mare and the dam otherwise. Rows come from
  ''' genCollection starting at currentIterador, and the page counters are updated at the end.
  ''' </summary>
  Public Sub ListadoHijos(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

    ev.HasMorePages = False
    ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
    Dim hayMasPaginas As Boolean = False

    Dim xLeftMargin As Single = ev.MarginBounds.Left

    Dim xRightMargin As Single = ev.MarginBounds.Right

    Dim yTopMargin As Single = ev.MarginBounds.Top
    ' Columns are laid out right to left. For example, with xRightMargin 750: xFechaNac is 550,
    ' xSexo is 460, xRP is 340 and xBU is 315. The birth date goes between xSexo and xFechaNac, RP
    ' between xRP and xSexo, sex between xBU and xRP, and the parent from xFechaNac to the right
    ' edge.
    Dim xNombre As Single = xLeftMargin + 10
    Dim xSexo As Single
    Dim xFechaNac As Single = xRightMargin - 200
    xSexo = xFechaNac - 90
    Dim xRP As Single = xSexo - 120
    Dim xBU As Single = xRP - 25
    ' The footer is drawn 20 units above the bottom margin.
    Dim yBottomMargin As Single = ev.MarginBounds.Bottom - 20

    'para el tema de los fonts
    Dim normalFont As New Font(nombreFuente, 11, FontStyle.Bold)
    Dim smallFont As New Font(nombreFuente, 10, FontStyle.Regular)
    Dim altoDelEncabezado As Integer = 100

    Dim yMargenHeader As Integer

    ' Only the first page gets the title header, with the table starting 20 units below it; later
    ' pages start the table at a fixed y of 50.
    If currentPageNumber = 1 Then
      Titulo1DelListado = intlTituloListadoHijos.ToUpper
      Titulo2DelListado = PrintDatosComprador.GetNombreCabaña

      DrawHeaderListado(ev.MarginBounds.Width, altoDelEncabezado, xLeftMargin, xRightMargin, yTopMargin, ev.Graphics)
      yMargenHeader = yTopMargin + altoDelEncabezado + 20 'y + h + margen entre el header y los datos
    Else
      yMargenHeader = 50
    End If

    Const yMargenPie As Integer = 30

    ' Rows that fit on the page. The table's starting y is subtracted from the margin height, and
    ' the division by 30 is rounded to an Integer. Example: height 900, top margin 100, so start
    ' 220: (900 - 220 - 30) / 30 = 21.67, which rounds to 22 rows.
    Dim cantRenglonesPorPag As Integer = (ev.MarginBounds.Height - yMargenHeader - yMargenPie) / 30

    Dim cantRenglones As Integer = 0

    'pongo el marco del 'renglon vacio sup'
    PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xLeftMargin, yMargenHeader, ev.MarginBounds.Width, 30, 15, Color.White, Color.LightSteelBlue, Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)
    ev.Graphics.DrawString(intlNOMBRE, normalFont, Brushes.Black, New RectangleF(xLeftMargin + 5, yMargenHeader, xRP - xLeftMargin, 30), formatoCentrado)
    ' The caption follows the heading horse's sex: "Hembra" labels the column with the sire,
    ' anything else with the dam. The row code below uses the same test.
    If Not (CaballoEncabezadoDeListado Is Nothing) Then
      If (CaballoEncabezadoDeListado.Sexo = "Hembra") Then
        ev.Graphics.DrawString(intlPADRE, normalFont, Brushes.Black, New RectangleF(xFechaNac, yMargenHeader, xRightMargin - xFechaNac, 30), formatoCentrado)
      Else
        ev.Graphics.DrawString(intlMADRE, normalFont, Brushes.Black, New RectangleF(xFechaNac, yMargenHeader, xRightMargin - xFechaNac, 30), formatoCentrado)
      End If
    End If
    ev.Graphics.DrawString(intlNaciemientoAbr, normalFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xFechaNac - xSexo, 30), formatoCentrado)
    ev.Graphics.DrawString(intlRP, normalFont, Brushes.Black, New RectangleF(xRP, yMargenHeader, xSexo - xRP, 30), formatoCentrado)
    ' The sex column caption is the literal "S", placed between xBU and xRP.
    ev.Graphics.DrawString("S", normalFont, Brushes.Black, New RectangleF(xBU, yMargenHeader, xRP - xBU, 30), formatoCentrado)

    ' Moves past the caption row, so the first data row starts 30 units lower.
    yMargenHeader += 30

    ' genCollection is a 1-based VB Collection, so currentIterador runs from 1 to Count inclusive.
    Do While currentIterador <= genCollection.Count
      If (cantRenglones < cantRenglonesPorPag) Then
        Dim ca As PrintingHorse = genCollection(currentIterador)
        Dim c As CCaballo = ca.Caballo
        ' LeerRef is called before Padre and Madre are read, both here and in GetTipoDeHermano.
        c.LeerRef()

        'pongo el sombreado del interlineado...
        If currentIterador Mod 2 = 0 And UsarInterlineadoEnListados Then
          ev.Graphics.FillRectangle(Brushes.Gainsboro, xLeftMargin, yMargenHeader, ev.MarginBounds.Width, 30)
        End If

        'rectangulo de cada renglon (para mantener el interlineado)
        ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(xLeftMargin, yMargenHeader, ev.MarginBounds.Width, 30))


        ' The name is upper-cased and drawn with a font from GetBestFitFont, sized to the space
        ' between xNombre and xBU.
        Dim fuenteNombreAjustado = PrintingLogicCommon.GetBestFitFont(c.Nombre.ToUpper, normalFont, xBU - xNombre, ev.Graphics)
        ev.Graphics.DrawString(c.Nombre.ToUpper, fuenteNombreAjustado, Brushes.Black, New RectangleF(xNombre, yMargenHeader, xBU - xNombre, 30), formatoIzquierdo)

        If Not (CaballoEncabezadoDeListado Is Nothing) Then
          ' The parent cell is filled only when the heading horse is "Hembra" or "Macho" and the
          ' matching parent exists. Any other value, or a missing parent, leaves it blank.
          If (CaballoEncabezadoDeListado.Sexo = "Hembra" And Not (c.Padre Is Nothing)) Then
            'imprimir el padre
            Dim fuentePadre = PrintingLogicCommon.GetBestFitFont(c.Padre.Nombre.ToUpper, smallFont, xRightMargin - xFechaNac - 5, ev.Graphics)
            ev.Graphics.DrawString(c.Padre.Nombre.ToUpper, fuentePadre, Brushes.Black, New RectangleF(xFechaNac + 5, yMargenHeader, xRightMargin - xFechaNac - 5, 30), formatoIzquierdo)
          ElseIf (CaballoEncabezadoDeListado.Sexo = "Macho" And Not (c.Madre Is Nothing)) Then
            Dim fuenteMadre = PrintingLogicCommon.GetBestFitFont(c.Madre.Nombre.ToUpper, smallFont, xRightMargin - xFechaNac - 5, ev.Graphics)
            ev.Graphics.DrawString(c.Madre.Nombre.ToUpper, fuenteMadre, Brushes.Black, New RectangleF(xFechaNac + 5, yMargenHeader, xRightMargin - xFechaNac - 5, 30), formatoIzquierdo)
          End If
        End If

        ' In VB, comparing a Date with Nothing tests for the default date, so a horse with no
        ' birth date gets an empty cell.
        If Not c.Nacimiento = Nothing Then
          Dim fuenteFecha = PrintingLogicCommon.GetBestFitFont(c.Nacimiento.Date.ToString(PrintFormatoFecha), normalFont, xFechaNac - xSexo - 2, ev.Graphics)
          ev.Graphics.DrawString(c.Nacimiento.Date.ToString(PrintFormatoFecha), fuenteFecha, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xFechaNac - xSexo, 30), formatoCentrado)
        End If
        Dim fuenteRP = PrintingLogicCommon.GetBestFitFont(c.RP, normalFont, xSexo - xRP - 2, ev.Graphics)
        ' RP is right-aligned in a box 5 units narrower than the column, leaving a gap before the
        ' xSexo line.
        ev.Graphics.DrawString(c.RP, fuenteRP, Brushes.Black, New RectangleF(xRP, yMargenHeader, xSexo - xRP - 5, 30), formatoDerecho)

        ' Only "Hembra" prints the female abbreviation; any other value prints the male one.
        If (c.Sexo = "Hembra") Then
          ev.Graphics.DrawString(intlHembraAbr, normalFont, Brushes.Black, New RectangleF(xBU, yMargenHeader, xRP - xBU, 30), formatoCentrado)
        Else
          ev.Graphics.DrawString(intlMachoAbr, normalFont, Brushes.Black, New RectangleF(xBU, yMargenHeader, xRP - xBU, 30), formatoCentrado)
        End If

        yMargenHeader += 30
        cantRenglones += 1
        currentIterador += 1

      Else
        ' When the page is full, the item at currentIterador has not been drawn and becomes the
        ' first row of the next page.
        hayMasPaginas = True
        Exit Do
      End If
    Loop

    ' Vertical separators run from the top of the caption row down to the bottom of the last drawn
    ' row. That top is yTopMargin + 120 on the first page and 50 on later pages, matching where
    ' the table started.
    If currentPageNumber = 1 Then
      ev.Graphics.DrawLine(Pens.Black, xFechaNac, yTopMargin + altoDelEncabezado + 20, xFechaNac, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xRP, yTopMargin + altoDelEncabezado + 20, xRP, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xBU, yTopMargin + altoDelEncabezado + 20, xBU, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xSexo, yTopMargin + altoDelEncabezado + 20, xSexo, yMargenHeader)
    Else
      ev.Graphics.DrawLine(Pens.Black, xFechaNac, 50, xFechaNac, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xRP, 50, xRP, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xBU, 50, xBU, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xSexo, 50, xSexo, yMargenHeader)
    End If
    normalFont.Dispose()
    smallFont.Dispose()

    DibujarPieDePaginas(ev.Graphics, yBottomMargin, xLeftMargin, xRightMargin)

    'si se trata de una version de demo, imprimo el watermark
    If (PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview) Then
      PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
    End If

    ' A full page asks for another page. Otherwise the job is finished: its page count is added to
    ' globalPageNumber, the counters return to 1, and the preview flag is cleared so the next job
    ' starts fresh.
    If hayMasPaginas Then
      currentPageNumber += 1
      ev.HasMorePages = True
    Else
      globalPageNumber += currentPageNumber
      currentPageNumber = 1
      currentIterador = 1
      ev.HasMorePages = False
      estoyEnElPreview = False
    End If

  End Sub

  ''' <summary>
  ''' Draws one page of the siblings table. The first page also shows the heading horse with its
  ''' sire and dam above the table, and each row ends with the kind of sibling from
  ''' GetTipoDeHermano. This path reads CaballoEncabezadoDeListado.Nombre without a check, so the
  ''' heading horse must be set before the first page.
  ''' </summary>
  Public Sub ListadoHermanos(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

    ev.HasMorePages = False
    ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
    Dim hayMasPaginas As Boolean = False

    Dim xLeftMargin As Single = ev.MarginBounds.Left

    Dim xRightMargin As Single = ev.MarginBounds.Right

    Dim yTopMargin As Single = ev.MarginBounds.Top
    Dim xNombre As Single = xLeftMargin + 10
    Dim xFechaNac As Single
    Dim xRP As Single
    Dim xBU As Single
    Dim xSexo As Single
    ' Example with xRightMargin 750: xTipoHermano is 650, xFechaNac 560, xRP 420, xBU 280 and
    ' xSexo 255. The name runs from xNombre to xSexo, followed by sex, BU, RP, birth date and
    ' sibling type.
    Dim xTipoHermano As Single = xRightMargin - 100
    Dim yBottomMargin As Single = ev.MarginBounds.Bottom - 20
    xFechaNac = xTipoHermano - 90
    xRP = xFechaNac - 140
    xBU = xRP - 140

    xSexo = xBU - 25


    'para el tema de los fonts
    Dim normalFont As New Font(nombreFuente, 11, FontStyle.Regular)
    Dim boldFont As New Font(nombreFuente, 10, FontStyle.Bold)
    Dim altoDelEncabezado As Integer = 100
    Dim yMargenHeader As Integer

    'imprimo el header
    If currentPageNumber = 1 Then
      Titulo1DelListado = intlTituloListadoHermanos.ToUpper
      Titulo2DelListado = PrintDatosComprador.GetNombreCabaña

      'imprimo el header
      DrawHeaderListado(ev.MarginBounds.Width, altoDelEncabezado, xLeftMargin, xRightMargin, yTopMargin, ev.Graphics)

      yMargenHeader = yTopMargin + altoDelEncabezado + 20

      'imprimo los datos del caballo encabezado
      'imprimo el nombre
      Dim anchoCaballo As Integer = (ev.MarginBounds.Right - ev.MarginBounds.Left) / 2 - 30
      PrintingLogicCommon.DrawRoundRect(ev.Graphics, Pens.Black, xLeftMargin + 15, yMargenHeader, anchoCaballo, 30, 5)
      ' The font fitted to the heading horse's name is reused for the sire and dam names, so all
      ' three are drawn at the same size.
      Dim fuenteCaballo = PrintingLogicCommon.GetBestFitFont(CaballoEncabezadoDeListado.Nombre.ToUpper, boldFont, anchoCaballo - 5, ev.Graphics)
      ev.Graphics.DrawString(CaballoEncabezadoDeListado.Nombre.ToUpper, fuenteCaballo, Brushes.Black, New RectangleF(xLeftMargin + 5, yMargenHeader, anchoCaballo, 30), formatoCentrado)

      'imprimo el padre
      PrintingLogicCommon.DrawRoundRect(ev.Graphics, Pens.Black, xLeftMargin + anchoCaballo + 30, yMargenHeader - 5, anchoCaballo, 20, 5)
      If (Not CaballoEncabezadoDeListado.Padre Is Nothing) Then
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Padre.Nombre.ToUpper, fuenteCaballo, Brushes.Black, New RectangleF(xLeftMargin + anchoCaballo + 35, yMargenHeader - 5, anchoCaballo, 20), formatoCentrado)
      End If

      'imprimo la madre
      PrintingLogicCommon.DrawRoundRect(ev.Graphics, Pens.Black, xLeftMargin + anchoCaballo + 30, yMargenHeader + 20, anchoCaballo, 20, 5)
      If (Not CaballoEncabezadoDeListado.Madre Is Nothing) Then
        ev.Graphics.DrawString(CaballoEncabezadoDeListado.Madre.Nombre.ToUpper, fuenteCaballo, Brushes.Black, New RectangleF(xLeftMargin + anchoCaballo + 35, yMargenHeader + 20, anchoCaballo, 20), formatoCentrado)
      End If

      ' The dam box ends 40 units below the start, so adding 55 leaves a 15-unit gap before the
      ' caption row.
      yMargenHeader += 55
    Else
      yMargenHeader = 50
    End If

    Const yMargenPie As Integer = 30

    Dim cantRenglonesPorPag As Integer = (ev.MarginBounds.Height - yMargenHeader - yMargenPie) / 30

    Dim cantRenglones As Integer = 0

    'pongo el marco del 'renglon vacio sup'
    PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xLeftMargin, yMargenHeader, ev.MarginBounds.Width, 30, 15, Color.White, Color.LightSteelBlue, Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)
    ev.Graphics.DrawString(intlNOMBRE, boldFont, Brushes.Black, New RectangleF(xLeftMargin + 5, yMargenHeader, xSexo - xLeftMargin, 30), formatoCentrado)
    ev.Graphics.DrawString(intlNaciemientoAbr, boldFont, Brushes.Black, New RectangleF(xFechaNac, yMargenHeader, xTipoHermano - xFechaNac, 30), formatoCentrado)
    ev.Graphics.DrawString(intlRP, boldFont, Brushes.Black, New RectangleF(xRP, yMargenHeader, xFechaNac - xRP, 30), formatoCentrado)
    ev.Graphics.DrawString(intlBU, boldFont, Brushes.Black, New RectangleF(xBU, yMargenHeader, xRP - xBU, 30), formatoCentrado)
    ev.Graphics.DrawString("S", boldFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xBU - xSexo, 30), formatoCentrado)
    ' The sibling-type caption appears only when a heading horse is set, because GetTipoDeHermano
    ' returns an empty string without one.
    If Not (CaballoEncabezadoDeListado Is Nothing) Then
      ev.Graphics.DrawString(intlHERMANO, boldFont, Brushes.Black, New RectangleF(xTipoHermano, yMargenHeader, xRightMargin - xTipoHermano, 30), formatoCentrado)
    End If

    yMargenHeader += 30

    Do While currentIterador <= genCollection.Count
      If (cantRenglones < cantRenglonesPorPag) Then
        Dim ca As PrintingHorse = genCollection(currentIterador)
        Dim c As CCaballo = ca.Caballo
        c.LeerRef()

        'pongo el sombreado del interlineado...
        If currentIterador Mod 2 = 0 And UsarInterlineadoEnListados Then
          ev.Graphics.FillRectangle(Brushes.Gainsboro, xLeftMargin, yMargenHeader, ev.MarginBounds.Width, 30)
        End If

        'rectangulo de cada renglon (para mantener el interlineado)
        ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(xLeftMargin, yMargenHeader, ev.MarginBounds.Width, 30))


        Dim fuenteNombreAjustado = PrintingLogicCommon.GetBestFitFont(c.Nombre.ToUpper, normalFont, xSexo - xNombre, ev.Graphics)
        ev.Graphics.DrawString(c.Nombre.ToUpper, fuenteNombreAjustado, Brushes.Black, New RectangleF(xNombre, yMargenHeader, xSexo - xNombre, 30), formatoIzquierdo)
        If Not c.Nacimiento = Nothing Then
          Dim fuenteFecha = PrintingLogicCommon.GetBestFitFont(c.Nacimiento.Date.ToString(PrintFormatoFecha), normalFont, xTipoHermano - xFechaNac - 2, ev.Graphics)
          ev.Graphics.DrawString(c.Nacimiento.Date.ToString(PrintFormatoFecha), fuenteFecha, Brushes.Black, New RectangleF(xFechaNac, yMargenHeader, xTipoHermano - xFechaNac, 30), formatoCentrado)
        End If
        Dim fuenteRP = PrintingLogicCommon.GetBestFitFont(c.RP, normalFont, xFechaNac - xRP - 2, ev.Graphics)
        ev.Graphics.DrawString(c.RP, fuenteRP, Brushes.Black, New RectangleF(xRP, yMargenHeader, xFechaNac - xRP - 5, 30), formatoCentrado)
        Dim fuenteBU = PrintingLogicCommon.GetBestFitFont(c.BUaMostrar, normalFont, xRP - xBU - 2, ev.Graphics)
        ev.Graphics.DrawString(c.BUaMostrar, fuenteBU, Brushes.Black, New RectangleF(xBU, yMargenHeader, xRP - xBU - 2, 30), formatoCentrado)

        Dim tipoDeHermano As String = ""
        ' Returns "" when the horse shares no parent with the heading horse, which leaves the cell
        ' blank.
        tipoDeHermano = GetTipoDeHermano(c)
        ev.Graphics.DrawString(tipoDeHermano, normalFont, Brushes.Black, New RectangleF(xTipoHermano + 5, yMargenHeader, xRightMargin - xTipoHermano - 5, 30), formatoIzquierdo)

        ' Here the test is on "Macho", so any other value prints the female abbreviation.
        If (c.Sexo = "Macho") Then
          ev.Graphics.DrawString(intlMachoAbr, normalFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xBU - xSexo, 30), formatoCentrado)
        Else
          ev.Graphics.DrawString(intlHembraAbr, normalFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xBU - xSexo, 30), formatoCentrado)
        End If

        yMargenHeader += 30
        cantRenglones += 1
        currentIterador += 1

      Else
        hayMasPaginas = True
        Exit Do
      End If
    Loop

    If currentPageNumber = 1 Then
      ' On the first page the lines start at yTopMargin + 175, the top of the caption row: the
      ' header's 120 plus the 55 used by the heading horse boxes.
      ev.Graphics.DrawLine(Pens.Black, xTipoHermano, yTopMargin + altoDelEncabezado + 75, xTipoHermano, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xRP, yTopMargin + altoDelEncabezado + 75, xRP, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xBU, yTopMargin + altoDelEncabezado + 75, xBU, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xSexo, yTopMargin + altoDelEncabezado + 75, xSexo, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xFechaNac, yTopMargin + altoDelEncabezado + 75, xFechaNac, yMargenHeader)
    Else
      ev.Graphics.DrawLine(Pens.Black, xTipoHermano, 50, xTipoHermano, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xRP, 50, xRP, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xBU, 50, xBU, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xSexo, 50, xSexo, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xFechaNac, 50, xFechaNac, yMargenHeader)
    End If
    normalFont.Dispose()
    boldFont.Dispose()

    DibujarPieDePaginas(ev.Graphics, yBottomMargin, xLeftMargin, xRightMargin)

    'si se trata de una version de demo, imprimo el watermark
    If (PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview) Then
      PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
    End If

    If hayMasPaginas Then
      currentPageNumber += 1
      ev.HasMorePages = True
    Else
      globalPageNumber += currentPageNumber
      currentPageNumber = 1
      currentIterador = 1
      ev.HasMorePages = False
      estoyEnElPreview = False
    End If

  End Sub

  ''' <summary>
  ''' Draws one page of the general list: name, sex, RP, BU, birth date and coat. Unlike the
  ''' offspring and siblings listings, it does not set Titulo1DelListado or Titulo2DelListado, so
  ''' the first-page header shows whatever they currently hold.
  ''' </summary>
  Public Sub Listado(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

    ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

    Dim hayMasPaginas As Boolean = False
    Dim xLeftMargin As Single
    ' In preview the page's margin bounds are used. When printing, left and top are fixed at 20
    ' and the right edge is where the rows end, as in preview.
    If (estoyEnElPreview) Then
      xLeftMargin = ev.MarginBounds.Left + 10
    Else
      xLeftMargin = 20
    End If

    Dim xRightMargin As Single
    If (estoyEnElPreview) Then
      xRightMargin = ev.MarginBounds.Right
    Else
      xRightMargin = xLeftMargin + ev.MarginBounds.Width - 10
    End If

    Dim yTopMargin As Single
    If (estoyEnElPreview) Then
      yTopMargin = ev.MarginBounds.Top
    Else
      yTopMargin = 20
    End If
    Dim xNombre As Single = xLeftMargin + 10
    Dim xFechaNac As Single
    Dim xRP As Single
    Dim xBU As Single
    Dim xSexo As Single
    Dim xPelo As Single
    ' These positions come from the margin width alone, not from xLeftMargin. With a width of 650:
    ' xPelo is 530, xFechaNac 440, xBU 345, xRP 250 and xSexo 225.
    xPelo = ev.MarginBounds.Width - 120
    xFechaNac = xPelo - 90
    xBU = xFechaNac - 95
    xRP = xBU - 95
    xSexo = xRP - 25
    ' The footer is 30 units above the bottom margin, whether previewing or printing.
    Dim yBottomMargin As Single = ev.MarginBounds.Bottom - 30

    'para el tema de los fonts
    Dim normalFont As New Font(nombreFuente, 11, FontStyle.Bold)
    Dim smallFont As New Font(nombreFuente, 10, FontStyle.Regular)
    Dim altoDelEncabezado As Integer = 100
    Dim yMargenHeader As Integer
    If currentPageNumber = 1 Then
      DrawHeaderListado(ev.MarginBounds.Width, altoDelEncabezado, xLeftMargin, xRightMargin, yTopMargin, ev.Graphics)
      yMargenHeader = yTopMargin + altoDelEncabezado + 20 'y + h + margen entre el header y los datos
    Else
      yMargenHeader = 50
    End If

    Const yMargenPie As Integer = 30

    ' Same row count as the offspring listing, 30 units per row, after taking away the table's
    ' starting y and the 30-unit footer space.
    Dim cantRenglonesPorPag As Integer = (ev.MarginBounds.Height - yMargenHeader - yMargenPie) / 30

    Dim cantRenglones As Integer = 0

    'pongo el marco del 'renglon vacio sup'
    PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, Pens.Black, xNombre, yMargenHeader, ev.MarginBounds.Width - 20, 30, 15, Color.White, Color.LightSteelBlue, Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Arriba)
    ev.Graphics.DrawString(intlNOMBRE, normalFont, Brushes.Black, New RectangleF(xNombre, yMargenHeader, xSexo - xNombre, 30), formatoCentrado)
    ev.Graphics.DrawString(intlNaciemientoAbr, normalFont, Brushes.Black, New RectangleF(xFechaNac, yMargenHeader, xPelo - xFechaNac, 30), formatoCentrado)
    ev.Graphics.DrawString(intlPELO, normalFont, Brushes.Black, New RectangleF(xPelo, yMargenHeader, xRightMargin - 10 - xPelo, 30), formatoCentrado)
    ev.Graphics.DrawString(intlBU, normalFont, Brushes.Black, New RectangleF(xBU, yMargenHeader, xFechaNac - xBU, 30), formatoCentrado)
    ev.Graphics.DrawString(intlRP, normalFont, Brushes.Black, New RectangleF(xRP, yMargenHeader, xBU - xRP, 30), formatoCentrado)
    ev.Graphics.DrawString("S", normalFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xRP - xSexo, 30), formatoCentrado)

    yMargenHeader += 30

    ' A local format with left and vertically centred alignment, used for the name and coat cells;
    ' it is disposed at the end of the page.
    Dim formato As New StringFormat
    formato.Alignment = StringAlignment.Near
    formato.LineAlignment = StringAlignment.Center

    Do While currentIterador <= genCollection.Count
      If (cantRenglones < cantRenglonesPorPag) Then
        Dim ca As PrintingHorse = genCollection(currentIterador)
        Dim c As CCaballo = ca.Caballo
        c.LeerRef()

        'pongo el sombreado del interlineado...
        If currentIterador Mod 2 = 0 And UsarInterlineadoEnListados Then
          ev.Graphics.FillRectangle(Brushes.Gainsboro, xNombre, yMargenHeader, ev.MarginBounds.Width - 20, 30)
        End If

        'rectangulo de cada renglon (para mantener el interlineado)
        ev.Graphics.DrawRectangle(Pens.Black, New Rectangle(xNombre, yMargenHeader, ev.MarginBounds.Width - 20, 30))


        ' The font is fitted to the upper-case form of the name, but the name is drawn as stored.
        Dim fuenteNombreAjustado = PrintingLogicCommon.GetBestFitFont(c.Nombre.ToUpper, smallFont, xSexo - xNombre - 2, ev.Graphics)
        ev.Graphics.DrawString(c.Nombre, fuenteNombreAjustado, Brushes.Black, New RectangleF(xNombre + 5, yMargenHeader, xSexo - xNombre - 5, 30), formato)

        If Not c.Nacimiento = Nothing Then
          Dim fuenteFecha = PrintingLogicCommon.GetBestFitFont(c.Nacimiento.ToString(PrintFormatoFecha), smallFont, xPelo - xFechaNac - 2, ev.Graphics)
          ev.Graphics.DrawString(c.Nacimiento.ToString(PrintFormatoFecha), fuenteFecha, Brushes.Black, New RectangleF(xFechaNac, yMargenHeader, xPelo - xFechaNac, 30), formatoCentrado)
        End If
        ' The font is fitted to the full coat text, while the cell shows the result of
        ' GetPeloAbreviado.
        Dim fuentePelo = PrintingLogicCommon.GetBestFitFont(c.Pelo.ToUpper, smallFont, xRightMargin - 6 - xPelo, ev.Graphics)
        ev.Graphics.DrawString(GetPeloAbreviado(c.Pelo), fuentePelo, Brushes.Black, New RectangleF(xPelo + 5, yMargenHeader, xRightMargin - 10 - xPelo, 30), formato)
        Dim fuenteBU = PrintingLogicCommon.GetBestFitFont(c.BUaMostrar.ToUpper, smallFont, xFechaNac - xBU - 2, ev.Graphics)
        ev.Graphics.DrawString(c.BUaMostrar.ToUpper, fuenteBU, Brushes.Black, New RectangleF(xBU, yMargenHeader, xFechaNac - xBU, 30), formatoCentrado)
        Dim fuenteRP = PrintingLogicCommon.GetBestFitFont(c.RP, smallFont, xBU - xRP - 2, ev.Graphics)
        ev.Graphics.DrawString(c.RP, fuenteRP, Brushes.Black, New RectangleF(xRP, yMargenHeader, xBU - xRP, 30), formatoCentrado)
        If (c.Sexo = "Hembra") Then
          ev.Graphics.DrawString(intlHembraAbr, smallFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xRP - xSexo, 30), formatoCentrado)
        Else
          ev.Graphics.DrawString(intlMachoAbr, smallFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xRP - xSexo, 30), formatoCentrado)
        End If

        yMargenHeader += 30
        cantRenglones += 1
        currentIterador += 1

      Else
        hayMasPaginas = True
        Exit Do
      End If
    Loop

    If currentPageNumber = 1 Then
      ev.Graphics.DrawLine(Pens.Black, xBU, yTopMargin + altoDelEncabezado + 20, xBU, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xRP, yTopMargin + altoDelEncabezado + 20, xRP, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xSexo, yTopMargin + altoDelEncabezado + 20, xSexo, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xPelo, yTopMargin + altoDelEncabezado + 20, xPelo, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xFechaNac, yTopMargin + altoDelEncabezado + 20, xFechaNac, yMargenHeader)
    Else
      ev.Graphics.DrawLine(Pens.Black, xBU, 50, xBU, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xRP, 50, xRP, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xSexo, 50, xSexo, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xPelo, 50, xPelo, yMargenHeader)
      ev.Graphics.DrawLine(Pens.Black, xFechaNac, 50, xFechaNac, yMargenHeader)
    End If
    normalFont.Dispose()
    smallFont.Dispose()
    formato.Dispose()

    DibujarPieDePaginas(ev.Graphics, yBottomMargin, xLeftMargin, xRightMargin)

    'si se trata de una version de demo, imprimo el watermark
    If (PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview) Then
      PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
    End If

    If hayMasPaginas Then
      currentPageNumber += 1
      ev.HasMorePages = True
    Else
      globalPageNumber += currentPageNumber
      currentPageNumber = 1
      currentIterador = 1
      ev.HasMorePages = False
      estoyEnElPreview = False
    End If

  End Sub

  ''' <summary>
  ''' Draws one page where each horse takes two bands. The top band holds name, sex, RP, BU, birth
  ''' date and coat; the lower band holds a running number, the sire's name and the dam's name. Each
  ''' record is 53 units tall instead of 30.
  ''' </summary>
  Public Sub ListadoConPadres(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

    ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

    ' Sets the page settings to portrait for this listing.
    ev.PageSettings.Landscape = False

    Dim hayMasPaginas As Boolean = False
    Dim xLeftMargin As Single
    If (estoyEnElPreview) Then
      xLeftMargin = ev.MarginBounds.Left + 10
    Else
      xLeftMargin = 20
    End If

    Dim xRightMargin As Single
    If (estoyEnElPreview) Then
      xRightMargin = ev.MarginBounds.Right
    Else
      xRightMargin = xLeftMargin + ev.MarginBounds.Width - 10
    End If

    Dim yTopMargin As Single
    If (estoyEnElPreview) Then
      yTopMargin = ev.MarginBounds.Top
    Else
      yTopMargin = 20
    End If
    Dim xNombre As Single = xLeftMargin + 5
    Dim xFechaNac As Single
    Dim xRP As Single
    Dim xBU As Single
    Dim xSexo As Single
    ' Columns are again taken from the margin width. With a width of 650: xPelo is 520, xFechaNac
    ' 440, xBU 345, xRP 250 and xSexo 230.
    Dim xPelo As Single = ev.MarginBounds.Width - 130
    xFechaNac = xPelo - 80
    xBU = xFechaNac - 95
    xRP = xBU - 95
    xSexo = xRP - 20
    ' The footer position is measured from yTopMargin, so in print mode, where the top is fixed at
    ' 20, it follows the printed area rather than the margin bounds.
    Dim yBottomMargin As Single = yTopMargin + ev.MarginBounds.Height - 30

    'para el tema de los fonts
    Dim normalFont As New Font(nombreFuente, 11, FontStyle.Bold)
    Dim nombreFont As New Font(nombreFuente, 11, FontStyle.Bold)
    Dim numberFont As New Font(nombreFuente, 10, FontStyle.Bold)
    Dim jovenesFont As New Font(nombreFuente, 10, FontStyle.Italic)
    Dim altoDelEncabezado As Integer = 100
    Dim yMargenHeader As Integer
    If currentPageNumber = 1 Then
      DrawHeaderListado(ev.MarginBounds.Width, altoDelEncabezado, xLeftMargin, xRightMargin, yTopMargin, ev.Graphics)
      yMargenHeader = yTopMargin + altoDelEncabezado + 20
    Else
      yMargenHeader = 50
    End If

    ' Each record uses 53 units: 25 for the top band, 23 for the lower band and 5 spare. Example:
    ' height 900 with start 220 gives (900 - 220 - 20) / 53 = 12.45, which rounds to 12 records.
    Dim cantRenglonesPorPag As Integer = (ev.MarginBounds.Height - yMargenHeader - 20) / 53
    Dim cantRenglones As Integer = 0

    ' Sets NoWrap on the shared left format so names stay on one line. The flag stays set on that
    ' object after this page.
    formatoIzquierdo.FormatFlags = StringFormatFlags.NoWrap
    Dim lapizGrueso As New Pen(Color.Black, 2S)
    Dim lapizFino As New Pen(Color.Black, 1S)

    Do While currentIterador <= genCollection.Count
      If (cantRenglones < cantRenglonesPorPag) Then
        nombreFont = normalFont
        Dim ca As PrintingHorse = genCollection(currentIterador)
        Dim c As CCaballo = ca.Caballo
        c.LeerRef()

        ' Drawing order matters. The blue number tab and the white lower band are drawn first,
        ' then the top band is drawn over their upper edge.
        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, lapizGrueso, xNombre, yMargenHeader + 25, 100, 20, 5, Color.SteelBlue, Color.White, Drawing2D.LinearGradientMode.Horizontal, PrintingLogicCommon.TipoDeRectangulo.Cuarto)
        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, lapizFino, xNombre + 35, yMargenHeader + 25, ev.MarginBounds.Width - 65, 23, 18, Color.White, Color.White, Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Cuarto)

        PrintingLogicCommon.DrawFilledHalfRoundedRect(ev.Graphics, lapizGrueso, xNombre, yMargenHeader, ev.MarginBounds.Width - 20, 25, 20, Color.White, Color.LightSteelBlue, Drawing2D.LinearGradientMode.Vertical, PrintingLogicCommon.TipoDeRectangulo.Primero)
        ' The running number is currentIterador, the position in the whole collection, so
        ' numbering continues across pages. VB converts the Integer to a string for DrawString.
        ev.Graphics.DrawString(currentIterador, numberFont, Brushes.White, New RectangleF(xNombre, yMargenHeader + 25, 35, 22), formatoCentrado)

        Dim fuenteNombre As Font = PrintingLogicCommon.GetBestFitFont(c.Nombre.ToUpper, nombreFont, xSexo - xNombre - 5, ev.Graphics)
        ev.Graphics.DrawString(c.Nombre.ToUpper, fuenteNombre, Brushes.Black, New RectangleF(xNombre + 5, yMargenHeader, xSexo - xNombre - 5, 25), formatoIzquierdo)

        Dim fuentePelo = PrintingLogicCommon.GetBestFitFont(c.Pelo, numberFont, xRightMargin - 10 - xPelo, ev.Graphics)
        ev.Graphics.DrawString(c.Pelo, fuentePelo, Brushes.Black, New RectangleF(xPelo + 5, yMargenHeader, xRightMargin - 10 - xPelo, 25), formatoIzquierdo)

        If Not c.Nacimiento = Nothing Then
          Dim fuenteFecha = PrintingLogicCommon.GetBestFitFont(c.Nacimiento.ToString(PrintFormatoFecha), numberFont, xPelo - xFechaNac, ev.Graphics)
          ev.Graphics.DrawString(c.Nacimiento.ToString(PrintFormatoFecha), fuenteFecha, Brushes.Black, New RectangleF(xFechaNac, yMargenHeader, xPelo - xFechaNac, 25), formatoCentrado)
        End If
        Dim fuenteBU = PrintingLogicCommon.GetBestFitFont(c.BUaMostrar, numberFont, xFechaNac - xBU - 2, ev.Graphics)
        ev.Graphics.DrawString(c.BUaMostrar, fuenteBU, Brushes.Black, New RectangleF(xBU, yMargenHeader, xFechaNac - xBU, 25), formatoCentrado)
        Dim fuenteRP = PrintingLogicCommon.GetBestFitFont(c.RP, numberFont, xBU - xRP - 2, ev.Graphics)
        ev.Graphics.DrawString(c.RP, fuenteRP, Brushes.Black, New RectangleF(xRP, yMargenHeader, xBU - xRP, 25), formatoCentrado)
        If (c.Sexo = "Hembra") Then
          ev.Graphics.DrawString(intlHembraAbr, numberFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xRP - xSexo, 25), formatoCentrado)
        Else
          ev.Graphics.DrawString(intlMachoAbr, numberFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader, xRP - xSexo, 25), formatoCentrado)
        End If

        If Not c.Padre Is Nothing Then
          ' The sire's name starts 40 units in, clear of the 35-unit number tab; the dam's name is
          ' centred between xSexo and xPelo.
          ev.Graphics.DrawString(c.Padre.Nombre, jovenesFont, Brushes.Black, New RectangleF(xNombre + 40, yMargenHeader + 25, xSexo - xNombre, 22), formatoCentrado)
        End If

        If Not c.Madre Is Nothing Then
          ev.Graphics.DrawString(c.Madre.Nombre, jovenesFont, Brushes.Black, New RectangleF(xSexo, yMargenHeader + 25, xPelo - xSexo, 22), formatoCentrado)
        End If

        ' The xSexo and xPelo separators run through both bands (25 + 23) to divide sire, dam and
        ' coat; the other separators stay in the top band.
        ev.Graphics.DrawLine(Pens.Black, xBU, yMargenHeader, xBU, yMargenHeader + 25)
        ev.Graphics.DrawLine(Pens.Black, xRP, yMargenHeader, xRP, yMargenHeader + 25)
        ev.Graphics.DrawLine(Pens.Black, xSexo, yMargenHeader, xSexo, yMargenHeader + 25 + 23)
        ev.Graphics.DrawLine(Pens.Black, xPelo, yMargenHeader, xPelo, yMargenHeader + 25 + 23)
        ev.Graphics.DrawLine(Pens.Black, xFechaNac, yMargenHeader, xFechaNac, yMargenHeader + 25)

        yMargenHeader += 53
        cantRenglones += 1
        currentIterador += 1

      Else
        hayMasPaginas = True
        Exit Do
      End If
    Loop
    lapizGrueso.Dispose()
    lapizFino.Dispose()
    normalFont.Dispose()
    nombreFont.Dispose()
    numberFont.Dispose()
    jovenesFont.Dispose()

    DibujarPieDePaginas(ev.Graphics, yBottomMargin, xLeftMargin, xRightMargin)

    'si se trata de una version de demo, imprimo el watermark
    If (PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview) Then
      PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
    End If

    If hayMasPaginas Then
      currentPageNumber += 1
      ev.HasMorePages = True
    Else
      globalPageNumber += currentPageNumber
      currentPageNumber = 1
      currentIterador = 1
      ev.HasMorePages = False
      estoyEnElPreview = False
    End If

  End Sub

  ''' <summary>
  ''' Draws one page of a picture grid: three pictures across and four rows down, each with the name
  ''' beneath. Only horses with an ImagenCaballo take a cell. When the twelfth cell is filled,
  ''' QuedanImagenes decides whether another page is needed.
  ''' </summary>
  Public Sub ListadoImagenes(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

    ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

    Dim hayMasPaginas As Boolean = False
    Dim xLeftMargin As Single
    If (estoyEnElPreview) Then
      xLeftMargin = ev.MarginBounds.Left + 10
    Else
      xLeftMargin = 20
    End If

    Dim y As Integer
    Dim xRightMargin As Single
    If (estoyEnElPreview) Then
      xRightMargin = ev.MarginBounds.Right
    Else
      xRightMargin = xLeftMargin + ev.MarginBounds.Width - 10
    End If

    Dim yTopMargin As Single
    If (estoyEnElPreview) Then
      yTopMargin = ev.MarginBounds.Top
    Else
      yTopMargin = 20
    End If
    Dim xNombre As Single = xLeftMargin + 10

    Dim yBottomMargin As Single = ev.MarginBounds.Bottom - 30

    'para el tema de los fonts
    Dim normalFont As New Font(nombreFuente, 11, FontStyle.Bold)
    Dim nombreFont As New Font(nombreFuente, 11, FontStyle.Bold)
    ' Sets NoWrap on the shared centred format so each name stays on one line under its picture.
    ' The flag stays set afterwards.
    formatoCentrado.FormatFlags = StringFormatFlags.NoWrap

    Dim altoDelEncabezado As Integer = 100
    If currentPageNumber = 1 Then
      Titulo1DelListado = intlTituloListadoImagenes.ToUpper
      Titulo2DelListado = PrintDatosComprador.GetNombreCabaña
      DrawHeaderListado(ev.MarginBounds.Width, altoDelEncabezado, xLeftMargin, xRightMargin, yTopMargin, ev.Graphics)
      y = yTopMargin + altoDelEncabezado + 20
    Else
      ' Later pages have no header, so the grid starts at the top margin.
      y = yTopMargin
    End If

    'linea divisora
    ev.Graphics.DrawLine(Pens.Black, xLeftMargin, y - 5, xRightMargin, y - 5)

    ' cantSupFila is the number of pictures across a row and cantSupCol the number of rows. Each
    ' picture cell is 220 by 200, with a 20-unit name strip below it.
    Dim cantXFila As Integer = 0
    Dim anchoCelda As Integer = 220
    Dim altoCelda As Integer = 200
    Dim cantSupFila As Integer = 3
    Dim cantSupCol As Integer = 4
    Dim altoNombre As Integer = 20

    Dim altoDispImagenes As Single = ev.MarginBounds.Bottom - y

    ' The drawable height runs from the grid top down to the footer line, which is 30 units above
    ' the bottom margin.
    Dim altoDib As Integer = altoDispImagenes - (ev.MarginBounds.Bottom - yBottomMargin)
    ' ancho is the horizontal gap between the three cells. A width of 700 gives (700 - 20 - 660) /
    ' 2 = 10. When the width is below 680, the cells shrink to a third of Width - 20 and the gap
    ' becomes 0.
    Dim ancho As Integer = (ev.MarginBounds.Width - 20 - anchoCelda * 3) / 2
    If ancho < 0 Then
      anchoCelda = (ev.MarginBounds.Width - 20) \ 3
      ancho = 0
    End If
    ' This is the vertical gap for each row. Four rows of 220 take 880, so an altoDib of 1000
    ' gives (1000 - 880) / 4 = 30; below 880 the gap is 0 and the pictures are made shorter.
    Dim alto As Integer = (altoDib - (altoCelda + altoNombre) * 4) / 4
    If alto < 0 Then
      altoCelda = altoDib \ 4 - altoNombre
      alto = 0
    End If

    ' iFila counts the position within the current row (1 to 3) and iCol counts the row (1 to 4).
    Dim iFila As Integer = 1
    Dim iCol As Integer = 1

    Dim posActual As Point = New Point(xNombre, y)
    Do While currentIterador <= genCollection.Count
      Dim ca As PrintingHorse = genCollection(currentIterador)

      ' A horse without a picture is skipped without using a cell; only the iterator moves on.
      If Not ca.ImagenCaballo Is Nothing Then

        PrintingLogicCommon.DibujarImagen(ev.Graphics, posActual.X, posActual.Y, anchoCelda, altoCelda, ca.ImagenCaballo, True, True)
        Dim fuenteNombre = PrintingLogicCommon.GetBestFitFont(ca.Caballo.Nombre.ToUpper, normalFont, anchoCelda, ev.Graphics)
        ev.Graphics.DrawString(ca.Caballo.Nombre.ToUpper, fuenteNombre, Brushes.Black, New RectangleF(posActual.X, posActual.Y + altoCelda, anchoCelda, altoNombre), formatoCentrado)

        ' After the twelfth picture the iterator is advanced past it, so the next page starts with
        ' the following horse, and QuedanImagenes reports whether any later horse has a picture.
        If iFila = cantSupFila And iCol = cantSupCol Then
          currentIterador += 1
          hayMasPaginas = QuedanImagenes(currentIterador)
          Exit Do
        End If

        ' After the third picture in a row, x returns to xNombre and y drops by the cell height,
        ' the row gap and the name strip.
        If iFila < cantSupFila Then
          iFila += 1
          posActual.X += ancho + anchoCelda
        Else
          iFila = 1
          iCol += 1
          posActual.X = xNombre
          posActual.Y += altoCelda + alto + altoNombre
        End If
      End If

      currentIterador += 1
    Loop
    normalFont.Dispose()
    nombreFont.Dispose()

    DibujarPieDePaginas(ev.Graphics, yBottomMargin, xLeftMargin, xRightMargin)

    'si se trata de una version de demo, imprimo el watermark
    If (PrintDatosComprador.EsVersionDePrueba And Not estoyEnElPreview) Then
      PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
    End If

    If hayMasPaginas Then
      currentPageNumber += 1
      ev.HasMorePages = True
    Else
      globalPageNumber += currentPageNumber
      currentPageNumber = 1
      estoyEnElPreview = False
      currentIterador = 1
      ev.HasMorePages = False
    End If

  End Sub

  ''' <summary>
  ''' Returns the translated kind of sibling by comparing parent oids with the heading horse. A
  ''' shared dam gives the maternal text and a shared sire the paternal text; when both are shared,
  ''' the last check overrides both with the full-sibling text. It returns an empty string when
  ''' there is no heading horse or no parent is shared.
  ''' </summary>
  Private Function GetTipoDeHermano(ByVal cab As CCaballo) As String
    Dim encabezado As CCaballo = CaballoEncabezadoDeListado
    Dim result As String = ""
    If Not (encabezado Is Nothing) Then
      encabezado.LeerRef()

      If Not (cab.Madre Is Nothing) And Not (encabezado.Madre Is Nothing) Then
        If (cab.Madre.oid = encabezado.Madre.oid) Then
          result = PrintTranslator.GetTextFor("_intl_PR_MATERNO_")
        End If
      End If

      If Not (cab.Padre Is Nothing) And Not (encabezado.Padre Is Nothing) Then
        If (cab.Padre.oid = encabezado.Padre.oid) Then
          result = PrintTranslator.GetTextFor("_intl_PR_PATERNO_")
        End If
      End If

      ' This check runs last so that a full sibling, which also passed both earlier checks, ends
      ' up with the full-sibling text.
      If Not (cab.Padre Is Nothing) And Not (cab.Madre Is Nothing) And Not (encabezado.Padre Is Nothing) And Not (encabezado.Madre Is Nothing) Then
        If (cab.Padre.oid = encabezado.Padre.oid And cab.Madre.oid = encabezado.Madre.oid) Then
          result = PrintTranslator.GetTextFor("_intl_PR_ENTERO_")
        End If
      End If

    End If

    Return result

  End Function

  ''' <summary>
  ''' Scans genCollection from the given position to the end and returns True at the first item with
  ''' a picture. When desde is past Count the loop does not run and the result is False.
  ''' </summary>
  Private Function QuedanImagenes(ByVal desde As Integer) As Boolean
    For i As Integer = desde To genCollection.Count
      Dim ph As PrintingHorse = genCollection(i)
      If Not ph.ImagenCaballo Is Nothing Then Return True
    Next
    Return False
  End Function
End Class
