' Draws one landscape page of an extended pedigree for the horse at position currentIterador in
' genCollection. A 70-unit header holds a sex icon, the horse's name in capitals, its BU and RP,
' and its coat and birth date. Below the header, a frame holds five ancestor columns. Every column
' except the parents' is chained leftward from the right margin, and the parent column hangs from
' the left edge. Nested If blocks first walk Padre and Madre up five generations into locals,
' calling LeerRef on each ancestor through the fourth. The drawing pass then only reads those
' locals. At the end the horse index and the page counters advance, so each call uses up one
' horse.
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class PrintingDatosCaballos
    Inherits PrintingBase

    ''' <summary>
    ''' Handles one PrintPage event. Box widths, the header height and every gap are fixed
    ''' constants. Only the row height of the gen-4 and gen-5 columns, the vertical spacing of the
    ''' gen-2 and parent columns, and the x position of the chained columns follow MarginBounds.
    ''' Every box from parents to gen 4 is drawn whether or not its ancestor exists, so the shape of
    ''' the tree never changes; a missing ancestor only removes text. Fonts, formats and the pen are
    ''' created on each call and disposed before it returns. The class state currentIterador,
    ''' globalPageNumber and currentPageNumber is read and updated.
    ''' </summary>
    Private Sub CaballoDrawExtendedTree(ByVal ev As PrintPageEventArgs)
        ' Both settings are made on the event's objects before anything is drawn. Anti-aliasing
        ' smooths the rounded boxes, the gradient fills and the header dividers.
        ev.PageSettings.Landscape = True
        ev.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Height of one gen-5 name row, computed once MarginBounds is known. Each gen-4 box is
        ' exactly two of these rows tall, and every other height in the right-hand columns derives
        ' from it.
        Dim alturaDatosExtendidos As Integer

        Dim margenIzquierdo As Single
        Dim margenTop As Single
        Dim margenDerecho As Single
        ' In preview the header starts at the margin bounds, 10 units in from the left margin.
        ' On paper it starts 20 units from the Graphics origin, and the right edge stays 10
        ' inside the header box, as in preview.
        If estoyEnElPreview Then
            margenIzquierdo = ev.MarginBounds.Left + 10
            margenTop = ev.MarginBounds.Top
            ' Example for preview: with MarginBounds Left 100, Top 100 and Right 1000, the margins
            ' become 110, 100 and 1000. The header box is MarginBounds.Width wide starting at
            ' margenIzquierdo, so with a width of 900 it ends at 1010.
            margenDerecho = ev.MarginBounds.Right
        Else
            margenIzquierdo = 20
            margenTop = 20
            ' Example for paper: with MarginBounds.Width 900 the right margin value is 910, while
            ' the header box ends at 20 + 900 = 920.
            margenDerecho = margenIzquierdo + ev.MarginBounds.Width - 10
        End If

        ' Point sizes step down with distance from the horse: 18 for its name, 12 for parents, 11
        ' for grandparents, 10 for great-grandparents, 9 for gen 4 and 7 for gen-5 names. All are
        ' disposed at the end of the sub, so none may be stored beyond this call.
        Dim fontNombre As New Font("Arial", 18, FontStyle.Bold)
        Dim fontNombreHijo As New Font("Arial", 15, FontStyle.Bold)

        Dim fontAsesor As New Font("Arial", 10, FontStyle.Regular)
        Dim fontAsesorGen As New Font("Arial", 12, FontStyle.Regular)
        Dim fontNacioPadre As New Font("Arial", 12, FontStyle.Bold)
        Dim fontNacioPadreChico As New Font("Arial", 11, FontStyle.Bold)
        Dim fontPadreChico As New Font("Arial", 10, FontStyle.Bold)
        Dim fontVerChico As New Font("Arial", 9, FontStyle.Bold)
        Dim fontVersMuyChicas As New Font("Arial", 7, FontStyle.Bold)
        ' This 2-unit gray pen draws only the header boxes, the header dividers and the tree
        ' frame. Every ancestor box is outlined with the shared Pens.Black instead.
        Dim penMarco As New Pen(Color.DimGray, 2)

        Dim formatoCentrado As New StringFormat
        formatoCentrado.Alignment = StringAlignment.Center
        ' Centered horizontally and top-aligned. NoClip lets glyphs that overhang the layout
        ' rectangle stay visible rather than being cut at its edge. Every line of text inside the
        ' ancestor boxes uses this format.
        formatoCentrado.FormatFlags = StringFormatFlags.NoClip

        Dim formatoCentralMedio As New StringFormat
        formatoCentralMedio.Alignment = StringAlignment.Center
        formatoCentralMedio.FormatFlags = StringFormatFlags.NoClip
        ' Centered both ways. Only the horse's name uses it, so the name sits in the middle of its
        ' 70-unit header cell whether it takes one line or wraps to two.
        formatoCentralMedio.LineAlignment = StringAlignment.Center

        Dim formatoIzqMedio As New StringFormat
        formatoIzqMedio.Alignment = StringAlignment.Near
        formatoIzqMedio.FormatFlags = StringFormatFlags.NoClip
        ' Left-aligned and vertically centered. It is used for the coat and birth-date labels and
        ' values in the right-hand header cell, each within a half-height row.
        formatoIzqMedio.LineAlignment = StringAlignment.Center


        ' Height of the header, and also the side of the square icon cell. The name cell and the
        ' two stacked header rows all share this height, and the tree frame starts 5 units below
        ' it.
        Dim alturaCaballoFoto As Integer = 70

        ' Half the header height, 35. It is declared As Object, so it holds a boxed Double, and
        ' every expression below that uses it is resolved at run time to Double before the CType
        ' to Single. That late binding, like the implicit Double-to-Integer assignments elsewhere
        ' in the sub, compiles only with Option Strict Off.
        Dim intAlturaCaballoFoto_2 As Object = alturaCaballoFoto / 2

        ' The page's horse is the genCollection item at currentIterador, an index this sub
        ' increments at its end. The CType throws InvalidCastException if that item is not a
        ' PrintingHorse. Everything drawn in the header and in the tree starts from its Caballo.
        Dim caballoPresentacion As PrintingHorse = CType(genCollection.Item(currentIterador), PrintingHorse)
        Dim caballoImpr As GalriRel.CCaballo = caballoPresentacion.Caballo

        ' Outer header box. It starts 5 units right of the icon square and ends at margenIzquierdo
        ' + MarginBounds.Width. With the preview numbers above it runs from 185 to 1010 and is 825
        ' wide.
        PrintingLogicCommon.DrawRoundRect(ev.Graphics, penMarco, margenIzquierdo + alturaCaballoFoto + 5, margenTop, ev.MarginBounds.Width - alturaCaballoFoto - 5, alturaCaballoFoto, 10)
        ' Square 70-by-70 cell at the left margin that frames the sex icon.
        PrintingLogicCommon.DrawRoundRect(ev.Graphics, penMarco, margenIzquierdo, margenTop, alturaCaballoFoto, alturaCaballoFoto, 10)
        ' First divider, placed 53% of the way across the header box, which gives the name cell a
        ' bit more than half. With the box at 185 and 825 wide: 185 + 825 × 0.53 = 622.25, stored
        ' as 622.
        Dim divisorFoto As Integer = (margenIzquierdo + alturaCaballoFoto + 5) + ((ev.MarginBounds.Width - alturaCaballoFoto - 5) * 0.53F)
        ' Second divider, 25% further along measured from x = 0, not from the header box, so its
        ' place also shifts with the left margin. With 622: 622 + 155.5 = 777.5, which CInt rounds
        ' to the even 778. BU and RP sit between the two dividers; coat and birth date sit right
        ' of the second one.
        Dim divisorFoto2 As Integer = CInt(divisorFoto + divisorFoto * 0.25)
        ' Both dividers run the full header height.
        ev.Graphics.DrawLine(penMarco, CType(divisorFoto, Single), margenTop, CType(divisorFoto, Single), margenTop + alturaCaballoFoto)
        ev.Graphics.DrawLine(penMarco, CType(divisorFoto2, Single), margenTop, CType(divisorFoto2, Single), margenTop + alturaCaballoFoto)
        ' The half-height line starts at the first divider, so it splits the BU/RP and coat/birth
        ' cells into top and bottom rows without crossing the name cell. It ends at margenDerecho
        ' + 10, the header box's right edge in both preview and print.
        ev.Graphics.DrawLine(penMarco, CType(divisorFoto, Single), CType(margenTop + intAlturaCaballoFoto_2, Single), margenDerecho + 10, CType(margenTop + intAlturaCaballoFoto_2, Single))

        ' The name cell spans from the header box's left edge to the first divider, a width of
        ' divisorFoto - 75 - margenIzquierdo: 622 - 75 - 110 = 437 in the example. The text is
        ' centered in 70 units of height, so a long name wraps to a second line instead of running
        ' into the BU cell.
        ev.Graphics.DrawString(caballoImpr.Nombre.ToUpper, fontNombre, Brushes.DimGray, _
            New RectangleF(margenIzquierdo + alturaCaballoFoto + 5, margenTop, (divisorFoto - alturaCaballoFoto - 5) - margenIzquierdo, alturaCaballoFoto), formatoCentralMedio)
        Dim graficoCaballo As Image
        ' Only a Sexo equal to "Macho" selects a male icon, which then splits on EstaCastrado. Any
        ' other value, an empty one included, gets the female icon.
        If caballoImpr.Sexo = "Macho" Then
            If caballoImpr.EstaCastrado Then
                graficoCaballo = PrintingLogicCommon.GetEmbeddedImage("MachoCastrado.png")
            Else
                graficoCaballo = PrintingLogicCommon.GetEmbeddedImage("Macho.png")
            End If
        Else
            graficoCaballo = PrintingLogicCommon.GetEmbeddedImage("Hembra.png")
        End If
        ' With background colours turned off, the icon is replaced by what ImagenAGrises returns.
        ' This matches the all-white box fills chosen further down for the same flag.
        If Me.UsarColoresDeFondo = False Then
            graficoCaballo = PrintingLogicCommon.ImagenAGrises(graficoCaballo)
        End If
        ' Centers the icon on the square's middle point using the image's own Height and Width. A
        ' 40-unit-high image gives margenTop + 35 - 20 = margenTop + 15; x is found the same way
        ' from Width.
        Dim y As Integer = margenTop + (alturaCaballoFoto / 2) - graficoCaballo.Height / 2
        Dim x As Integer = margenIzquierdo + (alturaCaballoFoto / 2) - graficoCaballo.Width / 2
        ' The icon is drawn 5 units up and left of the centered point, at the image's own size;
        ' nothing here scales it to the 70-unit square.
        ev.Graphics.DrawImage(graficoCaballo, x - 5, y - 5)


        ' The label is measured in its own bold font so the value can start right after it. The
        ' label sits at divisorFoto2 + 5 and the value at divisorFoto2 + 7 + label width, 2 units
        ' past the label's end, taking whatever width remains up to margenDerecho.
        Dim TamDato As SizeF = ev.Graphics.MeasureString((intlPELO & ": "), fontNombreHijo)
        ev.Graphics.DrawString((intlPELO & ": "), fontNombreHijo, Brushes.Black, _
        New RectangleF(CType(divisorFoto2 + 5, Single), margenTop, margenDerecho - divisorFoto2, CType(alturaCaballoFoto / 2, Single)), formatoIzqMedio)
        ' An empty Pelo prints only the label. The label itself is drawn whatever the data holds.
        If Not (caballoImpr.Pelo = "") Then
            ev.Graphics.DrawString(caballoImpr.Pelo, fontAsesorGen, Brushes.Black, _
            New RectangleF(divisorFoto2 + 7 + TamDato.Width, margenTop, (margenDerecho - divisorFoto2 - 7 - TamDato.Width), CType(alturaCaballoFoto / 2, Single)), formatoIzqMedio)
        End If

        ' Same measure-then-offset layout, moved to the bottom row of the cell, which starts at
        ' margenTop + 35.
        TamDato = ev.Graphics.MeasureString((intlNACIMIENTO & ": "), fontNombreHijo)
        ev.Graphics.DrawString((intlNACIMIENTO & ": "), fontNombreHijo, Brushes.Black, _
        New RectangleF(CType(divisorFoto2 + 5, Single), CType(margenTop + (alturaCaballoFoto / 2), Single), margenDerecho - divisorFoto2, CType(alturaCaballoFoto / 2, Single)), formatoIzqMedio)
        ' A Nacimiento whose Date part equals Date.MinValue prints the label with no value. Only
        ' the Date part is compared, so a time of day never matters. Otherwise the date is written
        ' using the PrintFormatoFecha format string.
        If caballoImpr.Nacimiento.Date <> Date.MinValue Then
            ev.Graphics.DrawString(caballoImpr.Nacimiento.Date.ToString(PrintingLogicCommon.PrintFormatoFecha), fontAsesorGen, Brushes.Black, _
            New RectangleF(divisorFoto2 + 7 + TamDato.Width, CType(margenTop + (alturaCaballoFoto / 2), Single), (margenDerecho - divisorFoto2 - 7 - TamDato.Width), CType(alturaCaballoFoto / 2, Single)), formatoIzqMedio)
        End If

        'BU + RP
        TamDato = ev.Graphics.MeasureString((intlBU & ": "), fontNombreHijo)
        ' BU and RP are drawn at points, not in layout rectangles, so they neither wrap nor stop
        ' at the second divider. Each y centers the text in its half-row and adds 2. For example,
        ' a 24-unit-high label in the top half gives margenTop + 17.5 - 12 + 2 = margenTop + 7.5.
        ev.Graphics.DrawString((intlBU & ": "), fontNombreHijo, Brushes.Black, divisorFoto + 6, CType(margenTop + intAlturaCaballoFoto_2 / 2 - TamDato.Height / 2 + 2, Single))
        ' The value is measured in its own, smaller font so it is centered on its own height
        ' rather than the label's. Without this, value and label would not share a vertical
        ' midline.
        Dim TamDatoResultado As SizeF = ev.Graphics.MeasureString(caballoImpr.BUaMostrar, fontAsesorGen)
        ' The value starts 8 units past the label's measured width, whereas the coat and birth
        ' values start only 2 units past theirs.
        ev.Graphics.DrawString(caballoImpr.BUaMostrar, fontAsesorGen, Brushes.Black, divisorFoto + 6 + TamDato.Width + 8, CType(margenTop + intAlturaCaballoFoto_2 / 2 - TamDatoResultado.Height / 2 + 2, Single))

        TamDato = ev.Graphics.MeasureString((intlRP & ": "), fontNombreHijo)
        ' Same formula, shifted down one half-row, so the vertical center is 35 + 17.5 = 52.5
        ' below margenTop, in the middle of the bottom row.
        ev.Graphics.DrawString((intlRP & ": "), fontNombreHijo, Brushes.Black, divisorFoto + 6, CType(margenTop + intAlturaCaballoFoto_2 + intAlturaCaballoFoto_2 / 2 - TamDato.Height / 2 + 2, Single))
        ' TamDatoResultado is reused here for the RP value, so the BU measurement above is no
        ' longer available after this line.
        TamDatoResultado = ev.Graphics.MeasureString(caballoImpr.RP, fontAsesorGen)
        ev.Graphics.DrawString(caballoImpr.RP, fontAsesorGen, Brushes.Black, divisorFoto + 6 + TamDato.Width + 8, CType(margenTop + intAlturaCaballoFoto_2 + intAlturaCaballoFoto_2 / 2 - TamDatoResultado.Height / 2 + 2, Single))

        ' The tree frame shares the header's left edge and starts 5 units below it. Every y in the
        ' tree is measured from yMarcoArbol, which is 175 with the preview numbers.
        Dim xMarcoArbol As Integer = CInt(margenIzquierdo)
        Dim yMarcoArbol As Integer = CInt(margenTop + alturaCaballoFoto + 5)

        'Informacion extendida de padres
        Dim BoxAltoPadres, BoxAltoAbuelos, BoxAltoBisabuelos As Integer
        ' Height of each gen-4 box, two row units. The name takes the top row and the RP, BU and
        ' coat line the bottom row; beside the box, the same two rows hold the two gen-5 names.
        Dim BoxAltoDatos As Integer
        ' Widths are fixed in page units and do not follow MarginBounds.Width. Only the x
        ' positions of the columns depend on the margins.
        Dim BoxAnchoPadres, BoxAnchoAbuelos, BoxAnchoBisabuelos, BoxAnchoTatarabuelos, BoxAnchoGeneracion As Integer
        ' The parent, grandparent and great-grandparent heights are fixed. Unlike BoxAltoDatos,
        ' they do not shrink or grow with the page height.
        BoxAltoPadres = 60
        BoxAltoAbuelos = 50
        BoxAltoBisabuelos = 50
        ' One row unit is the tree height divided by 34. Sixteen gen-4 boxes of two units each use
        ' 32, and the two spare units leave room for the fifteen 1-unit gaps and the 10-unit top
        ' offset. With MarginBounds.Height 650: (650 - 80) / 34 = 16.76, converted to 17, so
        ' BoxAltoDatos is 34. The boxes then end 10 + 16 × 34 + 15 = 569 units below the frame
        ' top, inside its 575-unit height.
        alturaDatosExtendidos = CType(((ev.MarginBounds.Height - alturaCaballoFoto - 10) / 34), Integer)
        BoxAltoDatos = alturaDatosExtendidos * 2
        BoxAnchoPadres = 300
        BoxAnchoAbuelos = 250
        BoxAnchoBisabuelos = 250
        BoxAnchoTatarabuelos = 220
        BoxAnchoGeneracion = 200
        ' The parent column alone is placed from the left edge, 10 units inside the frame.
        Dim BoxXPadres As Integer = xMarcoArbol + 10
        ' Right-to-left chain: the gen-5 names take the last 200 units before margenDerecho. Then
        ' come a 10-unit gap, the 220-wide gen-4 column, and 5-unit gaps before the 250-wide gen-3
        ' and gen-2 columns. Relative to margenDerecho, their left edges fall at -200, -430, -685
        ' and -940.
        Dim BoxXGen As Integer = CType(margenDerecho - BoxAnchoGeneracion, Integer)
        Dim BoxXTatarabuelos As Integer = BoxXGen - 10 - BoxAnchoTatarabuelos
        Dim BoxXBisabuelos As Integer = BoxXTatarabuelos - 5 - BoxAnchoBisabuelos
        Dim BoxXAbuelos As Integer = BoxXBisabuelos - 5 - BoxAnchoAbuelos

        ' Sires use the blue family and dams the pink one, in every column. Each box fills with a
        ' vertical gradient from a light top colour to one of the variants below. Alpha falls with
        ' distance from the horse: parents use the opaque base colours, grandparents alpha 200,
        ' great-grandparents 120, and gen-4 boxes 50.
        Dim ColorBox1 As Color = Color.LightSteelBlue
        Dim ColorBox2 As Color = Color.Pink
        Dim ColorBoxBG1 As Color = Color.FromArgb(CType(200, Integer), ColorBox1)
        Dim ColorBoxBG2 As Color = Color.FromArgb(CType(200, Integer), ColorBox2)
        Dim ColorBoxBG1_a2 As Color = Color.FromArgb(CType(120, Integer), ColorBox1)
        Dim ColorBoxBG2_a2 As Color = Color.FromArgb(CType(120, Integer), ColorBox2)
        Dim ColorBoxBG1_a3 As Color = Color.FromArgb(CType(50, Integer), ColorBox1)
        Dim ColorBoxBG2_a3 As Color = Color.FromArgb(CType(50, Integer), ColorBox2)
        ' Light top colours for the gradients. The _claro pair, also at alpha 50, is used only by
        ' the gen-4 boxes; the opaque _full pair is used by every other column.
        Dim ColorBoxBG1_claro As Color = Color.FromArgb(CType(50, Integer), Color.AliceBlue)
        Dim ColorBoxBG2_claro As Color = Color.FromArgb(CType(50, Integer), Color.Snow)
        Dim ColorBoxBG1_full As Color = Color.AliceBlue
        Dim ColorBoxBG2_full As Color = Color.Snow

        ' With background colours off, every fill and gradient stop becomes white. Boxes then show
        ' only their black outlines, matching the icon passed through ImagenAGrises in the header.
        If Me.UsarColoresDeFondo = False Then
            ColorBox1 = Color.White
            ColorBox2 = Color.White
            ColorBoxBG1 = Color.White
            ColorBoxBG2 = Color.White
            ColorBoxBG1_a2 = Color.White
            ColorBoxBG2_a2 = Color.White
            ColorBoxBG1_a3 = Color.White
            ColorBoxBG2_a3 = Color.White
            ColorBoxBG1_claro = Color.White
            ColorBoxBG2_claro = Color.White
            ColorBoxBG1_full = Color.White
            ColorBoxBG2_full = Color.White
        End If

        ' One local per ancestor slot, named as the path from the horse. Each padre or madre step
        ' reads the Padre or Madre of the step before, so padremadrepadre is the sire of the
        ' sire's dam. The sire half has 1 + 2 + 4 + 8 + 16 = 31 slots for generations 1 to 5. Any
        ' slot left unassigned stays Nothing, which is exactly what each drawing step tests.
        Dim padre, padrepadre, padremadre As GalriRel.CCaballo
        Dim padrepadrepadre, padrepadremadre As GalriRel.CCaballo
        Dim padremadrepadre, padremadremadre As GalriRel.CCaballo
        Dim padrepadrepadrepadre, padrepadrepadremadre As GalriRel.CCaballo
        Dim padrepadremadrepadre, padrepadremadremadre As GalriRel.CCaballo
        Dim padremadrepadrepadre, padremadrepadremadre As GalriRel.CCaballo
        Dim padremadremadrepadre, padremadremadremadre As GalriRel.CCaballo
        Dim padrepadrepadrepadrepadre, padrepadrepadrepadremadre As GalriRel.CCaballo
        Dim padrepadrepadremadrepadre, padrepadrepadremadremadre As GalriRel.CCaballo
        Dim padrepadremadrepadrepadre, padrepadremadrepadremadre As GalriRel.CCaballo
        Dim padrepadremadremadrepadre, padrepadremadremadremadre As GalriRel.CCaballo
        Dim padremadrepadrepadrepadre, padremadrepadrepadremadre As GalriRel.CCaballo
        Dim padremadrepadremadrepadre, padremadrepadremadremadre As GalriRel.CCaballo
        Dim padremadremadrepadrepadre, padremadremadrepadremadre As GalriRel.CCaballo
        Dim padremadremadremadrepadre, padremadremadremadremadre As GalriRel.CCaballo


        ' The dam half mirrors the sire half, 31 more slots with the same naming; madrepadre is
        ' the dam's sire and madremadre her dam.
        Dim madre, madrepadre, madremadre As GalriRel.CCaballo
        Dim madrepadrepadre, madrepadremadre As GalriRel.CCaballo
        Dim madremadrepadre, madremadremadre As GalriRel.CCaballo
        Dim madrepadrepadrepadre, madrepadrepadremadre As GalriRel.CCaballo
        Dim madrepadremadrepadre, madrepadremadremadre As GalriRel.CCaballo
        Dim madremadrepadrepadre, madremadrepadremadre As GalriRel.CCaballo
        Dim madremadremadrepadre, madremadremadremadre As GalriRel.CCaballo
        Dim madrepadrepadrepadrepadre, madrepadrepadrepadremadre As GalriRel.CCaballo
        Dim madrepadrepadremadrepadre, madrepadrepadremadremadre As GalriRel.CCaballo
        Dim madrepadremadrepadrepadre, madrepadremadrepadremadre As GalriRel.CCaballo
        Dim madrepadremadremadrepadre, madrepadremadremadremadre As GalriRel.CCaballo
        Dim madremadrepadrepadrepadre, madremadrepadrepadremadre As GalriRel.CCaballo
        Dim madremadrepadremadrepadre, madremadrepadremadremadre As GalriRel.CCaballo
        Dim madremadremadrepadrepadre, madremadremadrepadremadre As GalriRel.CCaballo
        Dim madremadremadremadrepadre, madremadremadremadremadre As GalriRel.CCaballo

        ' Lo siguiente es un parche implementado hasta que se corrijan problemas de performance al utilizar
        ' Subelementos que se traen muchos datos extras en cada caballo.
        ' El parche de optimizacion de impresion extendida los lee con el nuevo metodo solo lectura.
        If Not caballoImpr.Padre Is Nothing Then
            ' LeerRef is called on each ancestor here and down through generation 4, before its
            ' own Padre and Madre are read. Generation-5 ancestors are stored without it, and the
            ' drawing pass reads only their Nombre.
            padre = caballoImpr.Padre
            padre.LeerRef()

            '- Columna Gen 2
            If Not padre.Padre Is Nothing Then
                ' Each level is reached only when its child exists. One missing link therefore
                ' leaves every ancestor behind it Nothing, and all of their boxes empty.
                padrepadre = padre.Padre
                padrepadre.LeerRef()

                '- Columna Gen 3
                If Not padrepadre.Padre Is Nothing Then
                    ' Reading padrepadre.Padre only after padrepadre.LeerRef keeps the pattern
                    ' used at every level: load a horse, then follow its links.
                    padrepadrepadre = padrepadre.Padre
                    padrepadrepadre.LeerRef()

                    '- Columna Gen 4
                    If Not padrepadrepadre.Padre Is Nothing Then
                        padrepadrepadrepadre = padrepadrepadre.Padre
                        padrepadrepadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not padrepadrepadrepadre.Padre Is Nothing Then
                            ' Generation-5 sire of padrepadrepadrepadre. It is only stored, with
                            ' no LeerRef, because only its name is printed.
                            padrepadrepadrepadrepadre = padrepadrepadrepadre.Padre
                        End If
                        If Not padrepadrepadrepadre.Madre Is Nothing Then
                            padrepadrepadrepadremadre = padrepadrepadrepadre.Madre
                        End If
                    End If
                    ' Back to padrepadrepadre for its dam. Her two parents become the gen-5 names
                    ' beside the second gen-4 box.
                    If Not padrepadrepadre.Madre Is Nothing Then
                        padrepadrepadremadre = padrepadrepadre.Madre
                        padrepadrepadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not padrepadrepadremadre.Padre Is Nothing Then
                            padrepadrepadremadrepadre = padrepadrepadremadre.Padre
                        End If
                        If Not padrepadrepadremadre.Madre Is Nothing Then
                            padrepadrepadremadremadre = padrepadrepadremadre.Madre
                        End If
                    End If
                End If
                ' Back to padrepadre for its dam. This branch fills gen-4 boxes three and four and
                ' the second gen-3 box.
                If Not padrepadre.Madre Is Nothing Then
                    padrepadremadre = padrepadre.Madre
                    padrepadremadre.LeerRef()

                    '- Columna Gen 4
                    If Not padrepadremadre.Padre Is Nothing Then
                        padrepadremadrepadre = padrepadremadre.Padre
                        padrepadremadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not padrepadremadrepadre.Padre Is Nothing Then
                            padrepadremadrepadrepadre = padrepadremadrepadre.Padre
                        End If
                        If Not padrepadremadrepadre.Madre Is Nothing Then
                            padrepadremadrepadremadre = padrepadremadrepadre.Madre
                        End If
                    End If
                    If Not padrepadremadre.Madre Is Nothing Then
                        padrepadremadremadre = padrepadremadre.Madre
                        padrepadremadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not padrepadremadremadre.Padre Is Nothing Then
                            padrepadremadremadrepadre = padrepadremadremadre.Padre
                        End If
                        If Not padrepadremadremadre.Madre Is Nothing Then
                            padrepadremadremadremadre = padrepadremadremadre.Madre
                        End If
                    End If
                End If
            End If


            ' The sire's dam and everything behind her. This branch fills gen-4 boxes five to
            ' eight, the third and fourth gen-3 boxes, and the second grandparent box.
            If Not padre.Madre Is Nothing Then
                padremadre = padre.Madre
                padremadre.LeerRef()

                '- Columna Gen 3
                If Not padremadre.Padre Is Nothing Then
                    ' Same pattern one level up: padremadrepadre is loaded, then its own parents
                    ' are followed.
                    padremadrepadre = padremadre.Padre
                    padremadrepadre.LeerRef()

                    '- Columna Gen 4
                    If Not padremadrepadre.Padre Is Nothing Then
                        padremadrepadrepadre = padremadrepadre.Padre
                        padremadrepadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not padremadrepadrepadre.Padre Is Nothing Then
                            padremadrepadrepadrepadre = padremadrepadrepadre.Padre
                        End If
                        If Not padremadrepadrepadre.Madre Is Nothing Then
                            padremadrepadrepadremadre = padremadrepadrepadre.Madre
                        End If
                    End If
                    If Not padremadrepadre.Madre Is Nothing Then
                        padremadrepadremadre = padremadrepadre.Madre
                        padremadrepadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not padremadrepadremadre.Padre Is Nothing Then
                            padremadrepadremadrepadre = padremadrepadremadre.Padre
                        End If
                        If Not padremadrepadremadre.Madre Is Nothing Then
                            padremadrepadremadremadre = padremadrepadremadre.Madre
                        End If
                    End If
                End If

                If Not padremadre.Madre Is Nothing Then
                    padremadremadre = padremadre.Madre
                    padremadremadre.LeerRef()

                    '- Columna Gen 4
                    If Not padremadremadre.Padre Is Nothing Then
                        padremadremadrepadre = padremadremadre.Padre
                        padremadremadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not padremadremadrepadre.Padre Is Nothing Then
                            padremadremadrepadrepadre = padremadremadrepadre.Padre
                        End If
                        If Not padremadremadrepadre.Madre Is Nothing Then
                            padremadremadrepadremadre = padremadremadrepadre.Madre
                        End If
                    End If
                    If Not padremadremadre.Madre Is Nothing Then
                        padremadremadremadre = padremadremadre.Madre
                        padremadremadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not padremadremadremadre.Padre Is Nothing Then
                            padremadremadremadrepadre = padremadremadremadre.Padre
                        End If
                        If Not padremadremadremadre.Madre Is Nothing Then
                            padremadremadremadremadre = padremadremadremadre.Madre
                        End If
                    End If
                End If
            End If
        End If

        ' The dam side repeats the sire side step for step. Its ancestors fill the lower half of
        ' every column.
        If Not caballoImpr.Madre Is Nothing Then
            madre = caballoImpr.Madre
            madre.LeerRef()

            '- Columna Gen 2
            If Not madre.Padre Is Nothing Then
                ' The dam's sire opens the third quarter of the gen-4 column, boxes nine to
                ' twelve.
                madrepadre = madre.Padre
                madrepadre.LeerRef()

                '- Columna Gen 3
                If Not madrepadre.Padre Is Nothing Then
                    madrepadrepadre = madrepadre.Padre
                    madrepadrepadre.LeerRef()

                    '- Columna Gen 4
                    If Not madrepadrepadre.Padre Is Nothing Then
                        madrepadrepadrepadre = madrepadrepadre.Padre
                        madrepadrepadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not madrepadrepadrepadre.Padre Is Nothing Then
                            madrepadrepadrepadrepadre = madrepadrepadrepadre.Padre
                        End If
                        If Not madrepadrepadrepadre.Madre Is Nothing Then
                            madrepadrepadrepadremadre = madrepadrepadrepadre.Madre
                        End If
                    End If
                    If Not madrepadrepadre.Madre Is Nothing Then
                        madrepadrepadremadre = madrepadrepadre.Madre
                        madrepadrepadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not madrepadrepadremadre.Padre Is Nothing Then
                            madrepadrepadremadrepadre = madrepadrepadremadre.Padre
                        End If
                        If Not madrepadrepadremadre.Madre Is Nothing Then
                            madrepadrepadremadremadre = madrepadrepadremadre.Madre
                        End If
                    End If
                End If
                If Not madrepadre.Madre Is Nothing Then
                    madrepadremadre = madrepadre.Madre
                    madrepadremadre.LeerRef()

                    '- Columna Gen 4
                    If Not madrepadremadre.Padre Is Nothing Then
                        madrepadremadrepadre = madrepadremadre.Padre
                        madrepadremadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not madrepadremadrepadre.Padre Is Nothing Then
                            madrepadremadrepadrepadre = madrepadremadrepadre.Padre
                        End If
                        If Not madrepadremadrepadre.Madre Is Nothing Then
                            madrepadremadrepadremadre = madrepadremadrepadre.Madre
                        End If
                    End If
                    If Not madrepadremadre.Madre Is Nothing Then
                        madrepadremadremadre = madrepadremadre.Madre
                        madrepadremadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not madrepadremadremadre.Padre Is Nothing Then
                            madrepadremadremadrepadre = madrepadremadremadre.Padre
                        End If
                        If Not madrepadremadremadre.Madre Is Nothing Then
                            madrepadremadremadremadre = madrepadremadremadre.Madre
                        End If
                    End If
                End If
            End If

            ' The dam's dam branch ends in the last four gen-4 boxes and the last gen-3 pair.
            If Not madre.Madre Is Nothing Then
                madremadre = madre.Madre
                madremadre.LeerRef()

                '- Columna Gen 3
                If Not madremadre.Padre Is Nothing Then
                    madremadrepadre = madremadre.Padre
                    madremadrepadre.LeerRef()

                    '- Columna Gen 4
                    If Not madremadrepadre.Padre Is Nothing Then
                        madremadrepadrepadre = madremadrepadre.Padre
                        madremadrepadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not madremadrepadrepadre.Padre Is Nothing Then
                            madremadrepadrepadrepadre = madremadrepadrepadre.Padre
                        End If
                        If Not madremadrepadrepadre.Madre Is Nothing Then
                            madremadrepadrepadremadre = madremadrepadrepadre.Madre
                        End If
                    End If

                    If Not madremadrepadre.Madre Is Nothing Then
                        madremadrepadremadre = madremadrepadre.Madre
                        madremadrepadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not madremadrepadremadre.Padre Is Nothing Then
                            madremadrepadremadrepadre = madremadrepadremadre.Padre
                        End If
                        If Not madremadrepadremadre.Madre Is Nothing Then
                            madremadrepadremadremadre = madremadrepadremadre.Madre
                        End If
                    End If
                End If

                If Not madremadre.Madre Is Nothing Then
                    madremadremadre = madremadre.Madre
                    madremadremadre.LeerRef()

                    '- Columna Gen 4
                    If Not madremadremadre.Padre Is Nothing Then
                        madremadremadrepadre = madremadremadre.Padre
                        madremadremadrepadre.LeerRef()

                        '- Columna Gen 5
                        If Not madremadremadrepadre.Padre Is Nothing Then
                            madremadremadrepadrepadre = madremadremadrepadre.Padre
                        End If
                        If Not madremadremadrepadre.Madre Is Nothing Then
                            madremadremadrepadremadre = madremadremadrepadre.Madre
                        End If
                    End If
                    If Not madremadremadre.Madre Is Nothing Then
                        madremadremadremadre = madremadremadre.Madre
                        madremadremadremadre.LeerRef()

                        '- Columna Gen 5
                        If Not madremadremadremadre.Padre Is Nothing Then
                            madremadremadremadrepadre = madremadremadremadre.Padre
                        End If
                        If Not madremadremadremadre.Madre Is Nothing Then
                            madremadremadremadremadre = madremadremadremadre.Madre
                        End If
                    End If
                End If
            End If
        End If

        '****************************************************************************************
        '********** Dibujo las cajas ************************************************************
        '****************************************************************************************

        '------Marco del arbol---------
        PrintingLogicCommon.DrawRoundRect(ev.Graphics, penMarco, xMarcoArbol, yMarcoArbol, ev.MarginBounds.Width, ev.MarginBounds.Height - alturaCaballoFoto - 5, 10)
        ' The frame drawn just before this line is MarginBounds.Width wide and MarginBounds.Height
        ' - 75 tall. Gen-4 boxes start 10 units inside its top. With yMarcoArbol 175 and
        ' BoxAltoDatos 34, the sixteen tops fall at 185, 220, 255 and so on, up to 710.
        Dim yInicial As Integer = yMarcoArbol + 10

        '****************************************************************************************
        '---------Tatarabuelos, con los nombres de sus padres -----------------------------------
        '****************************************************************************************

        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        ' DrawConnection gets this box's top and x, the gen-5 column x, the box size and the row
        ' unit. It runs for every box, filled or empty, and always before any text.
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        ' All text for this slot, the gen-5 names included, is skipped when this ancestor is
        ' Nothing; the box and connection above stay.
        If Not padrepadrepadrepadre Is Nothing Then
            ' Row one holds the name, centered in the top half of the box and 5 units in from its
            ' left edge.
            ev.Graphics.DrawString(padrepadrepadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ' Row two joins RP, BU and the value GetPeloAbreviado returns for Pelo with " - " and
            ' centers the result in the bottom half.
            ev.Graphics.DrawString(padrepadrepadrepadre.RP & " - " & padrepadrepadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padrepadrepadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ' The two gen-5 parents fill the two rows of the gen-5 column beside this box, sire on
            ' top and dam below. Each is drawn left-aligned with the default format and the
            ' 7-point font, 2 units in from the column edge.
            If Not padrepadrepadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(padrepadrepadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padrepadrepadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(padrepadrepadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        ' The next top is one unit below this box's bottom, a step of BoxAltoDatos + 1, which is
        ' 35 in the example.
        yInicial = yInicial + BoxAltoDatos + 1

        ' Second gen-4 box, padrepadrepadremadre, a dam in pink; its top is at 220 in the example.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not padrepadrepadremadre Is Nothing Then
            ' Same two-row text as the first box. Only the variable names change from box to box
            ' down the column.
            ev.Graphics.DrawString(padrepadrepadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(padrepadrepadremadre.RP & " - " & padrepadrepadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padrepadrepadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not padrepadrepadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(padrepadrepadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padrepadrepadremadremadre Is Nothing Then
                ev.Graphics.DrawString(padrepadrepadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Third box, padrepadremadrepadre, top at 255. Its names come from the padrepadremadre
        ' branch.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not padrepadremadrepadre Is Nothing Then
            ev.Graphics.DrawString(padrepadremadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(padrepadremadrepadre.RP & " - " & padrepadremadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padrepadremadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not padrepadremadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(padrepadremadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padrepadremadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(padrepadremadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Fourth box, padrepadremadremadre, top at 290. It closes the sire's-sire quarter of the
        ' column.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not padrepadremadremadre Is Nothing Then
            ev.Graphics.DrawString(padrepadremadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(padrepadremadremadre.RP & " - " & padrepadremadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padrepadremadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not padrepadremadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(padrepadremadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padrepadremadremadremadre Is Nothing Then
                ev.Graphics.DrawString(padrepadremadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Fifth box, padremadrepadrepadre, top at 325. It opens the quarter that comes from the
        ' sire's dam.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not padremadrepadrepadre Is Nothing Then
            ev.Graphics.DrawString(padremadrepadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(padremadrepadrepadre.RP & " - " & padremadrepadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padremadrepadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not padremadrepadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(padremadrepadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padremadrepadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(padremadrepadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Sixth box, padremadrepadremadre, top at 360.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not padremadrepadremadre Is Nothing Then
            ev.Graphics.DrawString(padremadrepadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(padremadrepadremadre.RP & " - " & padremadrepadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padremadrepadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not padremadrepadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(padremadrepadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padremadrepadremadremadre Is Nothing Then
                ev.Graphics.DrawString(padremadrepadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Seventh box, padremadremadrepadre, top at 395.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not padremadremadrepadre Is Nothing Then
            ev.Graphics.DrawString(padremadremadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(padremadremadrepadre.RP & " - " & padremadremadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padremadremadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not padremadremadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(padremadremadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padremadremadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(padremadremadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Eighth box, padremadremadremadre, top at 430. It is the last of the sire half.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not padremadremadremadre Is Nothing Then
            ev.Graphics.DrawString(padremadremadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(padremadremadremadre.RP & " - " & padremadremadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(padremadremadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not padremadremadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(padremadremadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not padremadremadremadremadre Is Nothing Then
                ev.Graphics.DrawString(padremadremadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Ninth box, madrepadrepadrepadre, top at 465. It is the first box of the dam half.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madrepadrepadrepadre Is Nothing Then
            ev.Graphics.DrawString(madrepadrepadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madrepadrepadrepadre.RP & " - " & madrepadrepadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madrepadrepadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madrepadrepadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(madrepadrepadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madrepadrepadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(madrepadrepadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Tenth box, madrepadrepadremadre, top at 500.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madrepadrepadremadre Is Nothing Then
            ev.Graphics.DrawString(madrepadrepadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madrepadrepadremadre.RP & " - " & madrepadrepadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madrepadrepadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madrepadrepadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(madrepadrepadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madrepadrepadremadremadre Is Nothing Then
                ev.Graphics.DrawString(madrepadrepadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Eleventh box, madrepadremadrepadre, top at 535.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madrepadremadrepadre Is Nothing Then
            ev.Graphics.DrawString(madrepadremadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madrepadremadrepadre.RP & " - " & madrepadremadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madrepadremadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madrepadremadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(madrepadremadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madrepadremadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(madrepadremadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Twelfth box, madrepadremadremadre, top at 570.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madrepadremadremadre Is Nothing Then
            ev.Graphics.DrawString(madrepadremadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madrepadremadremadre.RP & " - " & madrepadremadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madrepadremadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madrepadremadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(madrepadremadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madrepadremadremadremadre Is Nothing Then
                ev.Graphics.DrawString(madrepadremadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Thirteenth box, madremadrepadrepadre, top at 605. It opens the dam's-dam quarter.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madremadrepadrepadre Is Nothing Then
            ev.Graphics.DrawString(madremadrepadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madremadrepadrepadre.RP & " - " & madremadrepadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madremadrepadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madremadrepadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(madremadrepadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madremadrepadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(madremadrepadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Fourteenth box, madremadrepadremadre, top at 640.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madremadrepadremadre Is Nothing Then
            ev.Graphics.DrawString(madremadrepadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madremadrepadremadre.RP & " - " & madremadrepadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madremadrepadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madremadrepadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(madremadrepadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madremadrepadremadremadre Is Nothing Then
                ev.Graphics.DrawString(madremadrepadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Fifteenth box, madremadremadrepadre, top at 675.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG1_claro, ColorBoxBG1_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madremadremadrepadre Is Nothing Then
            ev.Graphics.DrawString(madremadremadrepadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madremadremadrepadre.RP & " - " & madremadremadrepadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madremadremadrepadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madremadremadrepadrepadre Is Nothing Then
                ev.Graphics.DrawString(madremadremadrepadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madremadremadrepadremadre Is Nothing Then
                ev.Graphics.DrawString(madremadremadrepadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If
        yInicial = yInicial + BoxAltoDatos + 1

        ' Sixteenth and last box, madremadremadremadre, top at 710 and bottom at 744. yInicial is
        ' not advanced after it.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXTatarabuelos, yInicial, BoxAnchoTatarabuelos, BoxAltoDatos, CType(7, Single), ColorBoxBG2_claro, ColorBoxBG2_a3, Drawing2D.LinearGradientMode.Vertical)
        DrawConnection(ev.Graphics, yInicial, BoxXTatarabuelos, BoxXGen, BoxAnchoTatarabuelos, BoxAltoDatos, alturaDatosExtendidos)
        If Not madremadremadremadre Is Nothing Then
            ev.Graphics.DrawString(madremadremadremadre.Nombre, fontVerChico, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, yInicial + 2, BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(madremadremadremadre.RP & " - " & madremadremadremadre.BUaMostrar & " - " & PrintingLogicCommon.GetPeloAbreviado(madremadremadremadre.Pelo), fontAsesor, Brushes.Black, _
                New RectangleF(BoxXTatarabuelos + 5, CType(yInicial + (BoxAltoDatos / 2), Single), BoxAnchoTatarabuelos - 5, CType(BoxAltoDatos / 2, Single)), formatoCentrado)
            If Not madremadremadremadrepadre Is Nothing Then
                ev.Graphics.DrawString(madremadremadremadrepadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
            If Not madremadremadremadremadre Is Nothing Then
                ev.Graphics.DrawString(madremadremadremadremadre.Nombre, fontVersMuyChicas, Brushes.Black, _
                    New RectangleF(BoxXGen + 2, yInicial + alturaDatosExtendidos + 2, BoxAnchoGeneracion - 2, alturaDatosExtendidos))
            End If
        End If

        '******************************************************************************************
        '**** Cajas Bisabuelos
        '******************************************************************************************
        Dim yBisabuelos As Integer = yMarcoArbol + 10 + 2
        ' Places the first gen-3 box so its centre sits at 12 + BoxAltoDatos below the frame top,
        ' level with the gap between the first two gen-4 boxes. In the example, 175 + 12 = 187 and
        ' 187 + 34 - 25 = 196. The box spans 196 to 246, and its centre, 221, lies just under the
        ' gap at 219 to 220.
        yBisabuelos = CInt(yBisabuelos + BoxAltoDatos - BoxAltoBisabuelos / 2)

        ' Gen-3 boxes fill from the opaque _full colour to the alpha-120 variant and pass 10 as
        ' the seventh argument.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG1_full, ColorBoxBG1_a2, Drawing2D.LinearGradientMode.Vertical)
        ' Three text rows: the name in the top half; "RP: … - BU: …" starting a third of the way
        ' down; then the full Pelo, not abbreviated, starting two thirds down.
        If Not padrepadrepadre Is Nothing Then
            ev.Graphics.DrawString(padrepadrepadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & padrepadrepadre.RP & "  -  " & intlBU & ": " & padrepadrepadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ' This rectangle starts 1 + 33.3 units down and is 33.3 tall, so it reaches past the
            ' box's bottom edge.
            ev.Graphics.DrawString(padrepadrepadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If
        ' Each step moves down by two gen-4 boxes plus their two gaps, one great-grandparent
        ' per pair of gen-4 boxes. Example: BoxAltoDatos 40 gives a step of 82, so the eight
        ' tops are 27, 109, 191, 273, 355, 437, 519 and 601 below the frame top.
        yBisabuelos = yBisabuelos + BoxAltoDatos * 2 + 2

        ' Second great-grandparent, a dam, top at 109.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG2_full, ColorBoxBG2_a2, Drawing2D.LinearGradientMode.Vertical)
        ' In the example this second box starts at 266, 70 below the first. Its centre, 291, sits
        ' by the gap between gen-4 boxes three and four, its two parents.
        If Not padrepadremadre Is Nothing Then
            ev.Graphics.DrawString(padrepadremadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & padrepadremadre.RP & "  -  " & intlBU & ": " & padrepadremadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(padrepadremadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If
        yBisabuelos = yBisabuelos + BoxAltoDatos * 2 + 2

        ' Third, a sire, top at 191, the first reached through padremadre.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG1_full, ColorBoxBG1_a2, Drawing2D.LinearGradientMode.Vertical)
        ' Top at 336 in the example, centre 361, just under the gap between gen-4 boxes five and
        ' six.
        If Not padremadrepadre Is Nothing Then
            ev.Graphics.DrawString(padremadrepadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & padremadrepadre.RP & "  -  " & intlBU & ": " & padremadrepadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(padremadrepadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If
        yBisabuelos = yBisabuelos + BoxAltoDatos * 2 + 2

        ' Fourth, a dam, top at 273.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG2_full, ColorBoxBG2_a2, Drawing2D.LinearGradientMode.Vertical)
        ' Top at 406 in the example; this is the last gen-3 box of the sire half.
        If Not padremadremadre Is Nothing Then
            ev.Graphics.DrawString(padremadremadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & padremadremadre.RP & "  -  " & intlBU & ": " & padremadremadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(padremadremadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If
        yBisabuelos = yBisabuelos + BoxAltoDatos * 2 + 2

        ' Fifth, a sire, top at 355, the first of the maternal half.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG1_full, ColorBoxBG1_a2, Drawing2D.LinearGradientMode.Vertical)
        ' Top at 476 in the example, beside gen-4 boxes nine and ten.
        If Not madrepadrepadre Is Nothing Then
            ev.Graphics.DrawString(madrepadrepadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & madrepadrepadre.RP & "  -  " & intlBU & ": " & madrepadrepadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(madrepadrepadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If
        yBisabuelos = yBisabuelos + BoxAltoDatos * 2 + 2

        ' Sixth, a dam, top at 437.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG2_full, ColorBoxBG2_a2, Drawing2D.LinearGradientMode.Vertical)
        ' Top at 546 in the example.
        If Not madrepadremadre Is Nothing Then
            ev.Graphics.DrawString(madrepadremadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & madrepadremadre.RP & "  -  " & intlBU & ": " & madrepadremadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(madrepadremadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If
        yBisabuelos = yBisabuelos + BoxAltoDatos * 2 + 2

        ' Seventh, a sire, top at 519.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG1_full, ColorBoxBG1_a2, Drawing2D.LinearGradientMode.Vertical)
        ' Top at 616 in the example.
        If Not madremadrepadre Is Nothing Then
            ev.Graphics.DrawString(madremadrepadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & madremadrepadre.RP & "  -  " & intlBU & ": " & madremadrepadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(madremadrepadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If
        yBisabuelos = yBisabuelos + BoxAltoDatos * 2 + 2

        ' Eighth, a dam, top at 601.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXBisabuelos, yBisabuelos, BoxAnchoBisabuelos, BoxAltoBisabuelos, CType(10, Single), ColorBoxBG2_full, ColorBoxBG2_a2, Drawing2D.LinearGradientMode.Vertical)
        ' Top at 686 and bottom at 736 in the example. It is the last gen-3 box, beside gen-4
        ' boxes fifteen and sixteen.
        If Not madremadremadre Is Nothing Then
            ev.Graphics.DrawString(madremadremadre.Nombre, fontPadreChico, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, yBisabuelos + 2, BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & madremadremadre.RP & "  -  " & intlBU & ": " & madremadremadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 2 + BoxAltoBisabuelos / 3, Single), BoxAnchoBisabuelos - 5, CType(BoxAltoBisabuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(madremadremadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXBisabuelos + 5, CType(yBisabuelos + 1 + 2 * (BoxAltoBisabuelos / 3), Single), BoxAnchoBisabuelos - 5, CType(2 * (BoxAltoBisabuelos / 3), Single)), formatoCentrado)
        End If

        '******************************************************************************************
        '**** Cajas Abuelos
        '******************************************************************************************
        Dim yAbuelos As Integer = CInt(yMarcoArbol + (ev.MarginBounds.Height - alturaCaballoFoto - 5) / 4 / 2 - BoxAltoAbuelos / 2)
        ' The grandparent boxes do not follow the gen-4 stack. They split the frame height H =
        ' MarginBounds.Height - 75 into quarters and center one box in each, at H/8, 3H/8, 5H/8
        ' and 7H/8 below yMarcoArbol. With H 575, the first top is CInt(175 + 71.875 - 25) = 222
        ' and each later box is 143.75 lower.
        Dim separacionAbuelos As Single = CSng((ev.MarginBounds.Height - alturaCaballoFoto - 5) / 4)

        ' The sire-side grandparents, in blue and pink, take the top two quarters. The alpha-200
        ' end colour makes this column's gradient stronger than gen 3's.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXAbuelos, yAbuelos, BoxAnchoAbuelos, BoxAltoAbuelos, CType(10, Single), ColorBoxBG1_full, ColorBoxBG1, Drawing2D.LinearGradientMode.Vertical)
        If Not padrepadre Is Nothing Then
            ' Same three-row layout as gen 3, with the 11-point bold font for the name.
            ev.Graphics.DrawString(padrepadre.Nombre, fontNacioPadreChico, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, yAbuelos + 2, BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 2, Single)), formatoCentrado)
            ' RP and BU are prefixed with their label text from intlRP and intlBU, as in every
            ' column from gen 3 to the parents.
            ev.Graphics.DrawString(intlRP & ": " & padrepadre.RP & "  -  " & intlBU & ": " & padrepadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 2 + BoxAltoAbuelos / 3, Single), BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(padrepadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 1 + 2 * (BoxAltoAbuelos / 3), Single), BoxAnchoAbuelos - 5, CType(2 * (BoxAltoAbuelos / 3), Single)), formatoCentrado)
        End If
        ' The step is added to the already rounded Integer, so rounding happens at every step: 222
        ' + 143.75 gives 366, then 510, then 654.
        yAbuelos = CInt(yAbuelos + separacionAbuelos)

        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXAbuelos, yAbuelos, BoxAnchoAbuelos, BoxAltoAbuelos, CType(10, Single), ColorBoxBG2_full, ColorBoxBG2, Drawing2D.LinearGradientMode.Vertical)
        ' padremadre, the sire's dam, in the second quarter.
        If Not padremadre Is Nothing Then
            ev.Graphics.DrawString(padremadre.Nombre, fontNacioPadreChico, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, yAbuelos + 2, BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & padremadre.RP & "  -  " & intlBU & ": " & padremadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 2 + BoxAltoAbuelos / 3, Single), BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(padremadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 1 + 2 * (BoxAltoAbuelos / 3), Single), BoxAnchoAbuelos - 5, CType(2 * (BoxAltoAbuelos / 3), Single)), formatoCentrado)
        End If
        yAbuelos = CInt(yAbuelos + separacionAbuelos)

        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXAbuelos, yAbuelos, BoxAnchoAbuelos, BoxAltoAbuelos, CType(10, Single), ColorBoxBG1_full, ColorBoxBG1, Drawing2D.LinearGradientMode.Vertical)
        ' madrepadre, the dam's sire, in the third quarter; the maternal half of the column begins
        ' here.
        If Not madrepadre Is Nothing Then
            ev.Graphics.DrawString(madrepadre.Nombre, fontNacioPadreChico, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, yAbuelos + 2, BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & madrepadre.RP & "  -  " & intlBU & ": " & madrepadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 2 + BoxAltoAbuelos / 3, Single), BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(madrepadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 1 + 2 * (BoxAltoAbuelos / 3), Single), BoxAnchoAbuelos - 5, CType(2 * (BoxAltoAbuelos / 3), Single)), formatoCentrado)
        End If
        yAbuelos = CInt(yAbuelos + separacionAbuelos)

        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXAbuelos, yAbuelos, BoxAnchoAbuelos, BoxAltoAbuelos, CType(10, Single), ColorBoxBG2_full, ColorBoxBG2, Drawing2D.LinearGradientMode.Vertical)
        ' madremadre in the last quarter, centred near 679 in the example.
        If Not madremadre Is Nothing Then
            ev.Graphics.DrawString(madremadre.Nombre, fontNacioPadreChico, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, yAbuelos + 2, BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & madremadre.RP & "  -  " & intlBU & ": " & madremadre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 2 + BoxAltoAbuelos / 3, Single), BoxAnchoAbuelos - 5, CType(BoxAltoAbuelos / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(madremadre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXAbuelos + 5, CType(yAbuelos + 1 + 2 * (BoxAltoAbuelos / 3), Single), BoxAnchoAbuelos - 5, CType(2 * (BoxAltoAbuelos / 3), Single)), formatoCentrado)
        End If

        '******************************************************************************************
        '**** Cajas Padres
        '******************************************************************************************
        Dim yPadres As Integer = CInt(yMarcoArbol + (ev.MarginBounds.Height - alturaCaballoFoto - 5) / 4 - BoxAltoPadres / 2)
        ' Parents split the frame height in halves, centred at H/4 and 3H/4 below yMarcoArbol.
        ' With H 575: CInt(175 + 143.75 - 30) = CInt(288.75) = 289, so the sire's box spans 289 to
        ' 349. It fills from AliceBlue to the opaque LightSteelBlue.
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXPadres, yPadres, BoxAnchoPadres, BoxAltoPadres, CType(10, Single), ColorBoxBG1_full, ColorBox1, Drawing2D.LinearGradientMode.Vertical)
        If Not padre Is Nothing Then
            ' Parents carry the largest box text, a 12-point bold name. Their three-row layout
            ' matches the other columns, except that the Pelo row starts 2 units down rather than
            ' 1.
            ev.Graphics.DrawString(padre.Nombre, fontNacioPadre, Brushes.Black, _
                New RectangleF(BoxXPadres + 5, yPadres + 2, BoxAnchoPadres - 5, CType(BoxAltoPadres / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & padre.RP & "  -  " & intlBU & ": " & padre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXPadres + 5, CType(yPadres + 2 + BoxAltoPadres / 3, Single), BoxAnchoPadres - 5, CType(BoxAltoPadres / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(padre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXPadres + 5, CType(yPadres + 2 + 2 * (BoxAltoPadres / 3), Single), BoxAnchoPadres - 5, CType(2 * (BoxAltoPadres / 3), Single)), formatoCentrado)
        End If

        ' Moves half the frame height below the sire: CInt(289 + 287.5) rounds the .5 to the even
        ' 576, so the dam's box spans 576 to 636.
        yPadres = CInt(yPadres + (ev.MarginBounds.Height - alturaCaballoFoto - 5) / 2)
        PrintingLogicCommon.DrawFilledRoundRect(ev.Graphics, Pens.Black, BoxXPadres, yPadres, BoxAnchoPadres, BoxAltoPadres, CType(10, Single), ColorBoxBG2_full, ColorBox2, Drawing2D.LinearGradientMode.Vertical)
        ' The dam's box keeps its pink fill and position even when madre is Nothing; only the text
        ' below is skipped.
        If Not madre Is Nothing Then
            ev.Graphics.DrawString(madre.Nombre, fontNacioPadre, Brushes.Black, _
                New RectangleF(BoxXPadres + 5, yPadres + 2, BoxAnchoPadres - 5, CType(BoxAltoPadres / 2, Single)), formatoCentrado)
            ev.Graphics.DrawString(intlRP & ": " & madre.RP & "  -  " & intlBU & ": " & madre.BUaMostrar, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXPadres + 5, CType(yPadres + 2 + BoxAltoPadres / 3, Single), BoxAnchoPadres - 5, CType(BoxAltoPadres / 3, Single)), formatoCentrado)
            ev.Graphics.DrawString(madre.Pelo, fontAsesor, Brushes.Black, _
                New RectangleF(BoxXPadres + 5, CType(yPadres + 2 + 2 * (BoxAltoPadres / 3), Single), BoxAnchoPadres - 5, CType(2 * (BoxAltoPadres / 3), Single)), formatoCentrado)
        End If


        ' Moves to the next horse, so the following call prints a different one. Each horse gets
        ' exactly one extended-tree page from this sub.
        currentIterador += 1
        ' Adds this horse's page count to the running total, then resets the per-horse count to 1
        ' for the next horse.
        globalPageNumber += currentPageNumber
        currentPageNumber = 1


        ' The watermark goes only on real output, never in preview, and only when
        ' EsVersionDePrueba returns True. Because And evaluates both operands, EsVersionDePrueba
        ' also runs during preview.
        If PrintingLogicCommon.PrintDatosComprador.EsVersionDePrueba() And Me.estoyEnElPreview = False Then
            PrintingLogicCommon.DibujarWatermarkDemo(ev.Graphics, ev)
        End If

        ' Releases the GDI+ objects created at the top of the sub. Brushes.Black and Pens.Black
        ' are shared system objects and are not disposed.
        fontNombre.Dispose()
        fontNombreHijo.Dispose()
        fontAsesor.Dispose()
        fontAsesorGen.Dispose()
        fontNacioPadre.Dispose()
        fontNacioPadreChico.Dispose()
        fontPadreChico.Dispose()
        fontVerChico.Dispose()
        fontVersMuyChicas.Dispose()
        formatoCentrado.Dispose()
        formatoCentralMedio.Dispose()
        formatoIzqMedio.Dispose()
        penMarco.Dispose()

    End Sub
End Class
