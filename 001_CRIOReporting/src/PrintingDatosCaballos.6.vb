' Draws parts of a horse's printed data sheet onto a GDI+ Graphics surface. The header routine
' draws a rounded data box on the right of the page, with the horse's name on a gradient strip and
' six labelled rows. It also places the breeder logo, the two report titles and a sex icon. It
' returns a fixed height so the caller knows where to continue below it. A second routine links
' one pedigree node to a pair of nodes in the next column, and a helper joins the horse's marking
' texts into one line.
Imports System.Drawing
Imports System.Drawing.Printing
Imports GalriRel

Partial Public Class PrintingDatosCaballos
    Inherits PrintingBase

    ''' <summary>
    ''' Joins head, body and leg markings in that order, trimming each and skipping empty ones. The
    ''' first kept part is added bare and later ones get a leading ", ", so head "lucero", body ""
    ''' and legs "calzado" give "lucero, calzado". Trim is called on each property, so none of them
    ''' may be Nothing.
    ''' </summary>
    Private Function GetSeñasParticulares(ByRef cab As CCaballo) As String
        Dim ret As String = ""
        If cab.SeñasCabeza.Trim() <> "" Then
            If ret.Length = 0 Or ret.EndsWith(", ") Then
                ret &= cab.SeñasCabeza.Trim
            Else
                ret &= ", " & cab.SeñasCabeza.Trim()
            End If
        End If

        If cab.SeñasCuerpo.Trim() <> "" Then
            If ret.Length = 0 Or ret.EndsWith(", ") Then
                ret &= cab.SeñasCuerpo.Trim
            Else
                ret &= ", " & cab.SeñasCuerpo.Trim()
            End If
        End If

        If cab.SeñasPatas.Trim() <> "" Then
            If ret.Length = 0 Or ret.EndsWith(", ") Then
                ret &= cab.SeñasPatas.Trim
            Else
                ret &= ", " & cab.SeñasPatas.Trim()
            End If
        End If

        Return ret
    End Function

    Private Function DrawExportPedigreeHeader(ByVal canvas As Graphics, ByVal CanvasW As Integer, ByVal CanvasH As Integer, ByVal pCaballo As CCaballo) As Integer

        ' The height is fixed and is also the return value. Rows start at top+33 and advance 20
        ' each, so six rows end at top+153, inside this 155-pixel box.
        Dim height As Integer = 155

        Dim left As Single = 20
        Dim top As Single = 20
        Dim right As Single = CanvasW - 20
        Dim currentY As Single = top

        ' The data box takes the right 45% of the page. Its first 35% holds right-aligned labels,
        ' and values start 10 pixels past that edge. For example, with CanvasW 800: contentLeft is
        ' 440, width 340, labelRight 554 and valueLeft 564.
        Dim contentLeft As Single = CanvasW * 0.55F
        Dim width As Single = right - contentLeft
        Dim labelLeft As Single = contentLeft + 5
        Dim labelRight As Single = contentLeft + width * 0.35F - 5
        Dim valueLeft As Single = contentLeft + width * 0.35F + 5

        Dim fontTitulo As New System.Drawing.Font(nombreFuente, 14, FontStyle.Bold)
        Dim fontNro As New System.Drawing.Font(nombreFuente, 22, FontStyle.Bold)
        Dim fontLabel As New System.Drawing.Font(nombreFuente, 12, FontStyle.Bold)
        Dim fontValue As New System.Drawing.Font(nombreFuente, 12, FontStyle.Regular)
        Dim formatCenter As New StringFormat
        formatCenter.Alignment = StringAlignment.Center
        formatCenter.LineAlignment = StringAlignment.Center
        Dim formatRight As New StringFormat
        formatRight.Alignment = StringAlignment.Far
        formatRight.LineAlignment = StringAlignment.Center
        Dim formatLeft As New StringFormat
        formatLeft.Alignment = StringAlignment.Near
        formatLeft.LineAlignment = StringAlignment.Center

        Dim ligthGray As Color = Color.FromArgb(255, 230, 230, 230)
        Dim lightGray2 As Color = Color.FromArgb(255, 252, 252, 252)

        Dim penBlack As New Pen(Color.Black, 1)
        Dim penTransparent As New Pen(Color.Transparent, 1)
        ' Draws the outline first, then a 30-pixel gradient title strip with rounded top corners.
        ' Below that go a gray label column and a near-white value column, inset by one pixel and
        ' drawn with a transparent pen so the black outline stays visible.
        DrawRoundRect(canvas, penBlack, contentLeft, top, width, height, 10)
        DrawFilledHalfRoundedRect(canvas, penBlack, contentLeft, top, width, 30, 10, Color.WhiteSmoke, Color.LightSteelBlue, Drawing2D.LinearGradientMode.Vertical, TipoDeRectangulo.Arriba)

        DrawFilledHalfRoundedRect(canvas, penTransparent, contentLeft + 1, top + 31, labelRight + 4 - contentLeft, height - 32, 10, ligthGray, ligthGray, Drawing2D.LinearGradientMode.Horizontal, TipoDeRectangulo.Cuarto)
        DrawFilledHalfRoundedRect(canvas, penTransparent, valueLeft - 5, top + 31, right - labelRight - 6, height - 32, 10, lightGray2, lightGray2, Drawing2D.LinearGradientMode.Horizontal, TipoDeRectangulo.Tercero)

        ' currentY now sits at the bottom of the title strip, where the divider line is drawn.
        currentY += 30

        Dim caballoNombreFont As Font = GetBestFitFont(pCaballo.Nombre.ToUpper, fontTitulo, CInt(width), canvas)
        canvas.DrawString(pCaballo.Nombre.ToUpper, caballoNombreFont, Brushes.Navy, New RectangleF(contentLeft, top, width, 30), formatCenter)

        canvas.DrawLine(penBlack, contentLeft, currentY, CanvasW - 20, currentY)

        Dim img As System.Drawing.Image
        ' Only the exact text "Macho" counts as male, and castrated males get their own icon. Any
        ' other value, including empty, gets the female icon.
        If pCaballo.Sexo = "Macho" Then
            If pCaballo.EstaCastrado Then
                img = GetEmbeddedImage("MachoCastrado.png")
            Else
                img = GetEmbeddedImage("Macho.png")
            End If
        Else
            img = GetEmbeddedImage("Hembra.png")
        End If

        ' When background colours are off, the icon is converted to gray.
        If Not Me.UsarColoresDeFondo Then
            img = ImagenAGrises(img)
        End If

        ' The logo is drawn in a square almost as tall as the header. The value it returns shifts
        ' the two titles right, so they centre in the space between the logo and the data box.
        Dim wOffsetImage As Integer = Me.DibujarLogoCabaña(canvas, CInt(left), CInt(top + 1), height - 2, height - 2, PrintDatosComprador.GetImagenCabañaVertical, True)


        ' Each title takes half of the header height.
        canvas.DrawString(Me.Titulo1DelListado, fontNro, Brushes.Black, New RectangleF(left + wOffsetImage, top, contentLeft - left - wOffsetImage, height * 0.5F), formatCenter)
        canvas.DrawString(Me.Titulo2DelListado, fontNro, Brushes.Black, New RectangleF(left + wOffsetImage, top + height * 0.5F, contentLeft - left - wOffsetImage, height * 0.5F), formatCenter)

        ' Places the icon flush with the right margin just under the title strip, so it sits over
        ' the right end of the value column.
        Dim BestFitCab As Integer = CInt(right - img.Width)
        canvas.DrawImage(img, CSng(BestFitCab), top + 30)

        'RP 
        currentY += 3
        ' Each label is right-aligned in a 20-pixel-high cell ending at labelRight. Its value is
        ' drawn from valueLeft on the same line.
        Dim strSize As SizeF = canvas.MeasureString(Me.intlRP + ": ", fontLabel)
        canvas.DrawString(Me.intlRP & ": ", fontLabel, Brushes.Black, New RectangleF(labelLeft, currentY, labelRight - contentLeft, 20), formatRight)
        canvas.DrawString(pCaballo.RP, fontValue, Brushes.Black, valueLeft, currentY)
        currentY += 20

        'BU
        strSize = canvas.MeasureString(Me.intlBU + ": ", fontLabel)
        canvas.DrawString(Me.intlBU & ": ", fontLabel, Brushes.Black, New RectangleF(labelLeft, currentY, labelRight - contentLeft, 20), formatRight)
        canvas.DrawString(pCaballo.BUaMostrar, fontValue, Brushes.Black, valueLeft, currentY)
        currentY += 20

        'PELO
        strSize = canvas.MeasureString(Me.intlPELO + ": ", fontLabel)
        canvas.DrawString(Me.intlPELO & ": ", fontLabel, Brushes.Black, New RectangleF(labelLeft, currentY, labelRight - contentLeft, 20), formatRight)
        If pCaballo.Pelo <> "" Then
            canvas.DrawString(pCaballo.Pelo, fontValue, Brushes.Black, valueLeft, currentY)
        End If
        currentY += 20

        'NACIMIENTO
        strSize = canvas.MeasureString(Me.intlNACIMIENTO + ": ", fontLabel)
        canvas.DrawString(Me.intlNACIMIENTO & ": ", fontLabel, Brushes.Black, New RectangleF(labelLeft, currentY, labelRight - contentLeft, 20), formatRight)
        ' DateTime.MinValue means no birth date, so the value is left blank.
        If pCaballo.Nacimiento.Date <> System.DateTime.MinValue Then
            canvas.DrawString(pCaballo.Nacimiento.Date.ToString(PrintFormatoFecha), fontValue, Brushes.Black, valueLeft, currentY)
        End If
        currentY += 20

        'CRIADOR
        strSize = canvas.MeasureString(Me.intlCRIADOR + ": ", fontLabel)
        canvas.DrawString(Me.intlCRIADOR & ": ", fontLabel, Brushes.Black, New RectangleF(labelLeft, currentY, labelRight - contentLeft, 20), formatRight)
        ' "Indefinido" marks an unset breeder. Any other value is looked up by ID, and that
        ' record's name is printed. The owner row below works the same way.
        If pCaballo.Criador <> "Indefinido" Then
            canvas.DrawString(CCriador.GetCriadorDeOID(pCaballo.Criador).Nombre, fontValue, Brushes.Black, valueLeft, currentY)
        End If
        currentY += 20

        'PROPIETARIO
        strSize = canvas.MeasureString(Me.intlPROPIETARIO + ": ", fontLabel)
        canvas.DrawString(Me.intlPROPIETARIO & ": ", fontLabel, Brushes.Black, New RectangleF(labelLeft, currentY, labelRight - contentLeft, 20), formatRight)
        If pCaballo.Propietario <> "Indefinido" Then
            canvas.DrawString(CCriador.GetCriadorDeOID(pCaballo.Propietario).Nombre, fontValue, Brushes.Black, valueLeft, currentY)
        End If
        currentY += 20

        ' Releases the pens, fonts and string formats created above.
        penBlack.Dispose()
        penTransparent.Dispose()
        fontTitulo.Dispose()
        fontNro.Dispose()
        fontLabel.Dispose()
        fontValue.Dispose()
        formatCenter.Dispose()
        formatRight.Dispose()
        formatLeft.Dispose()

        Return height
    End Function


    ''' <summary>
    ''' Links the middle of a node's right edge in the fourth column to the centres of two stacked
    ''' fifth-column nodes. Both child nodes are assumed to start at the same top. For example, with
    ''' yIni4ta 100, altoNodo4ta 40 and altoNodo5ta 20, lines run from y 120 to y 110 and to y 130.
    ''' A 4-pixel dot marks each end point. The y values are rounded to whole pixels by CInt.
    ''' </summary>
    Private Sub DrawConnection(ByVal g As Graphics, ByVal yIni4ta As Single, ByVal xPos4ta As Single, ByVal xPos5ta As Single, ByVal anchoNodo4ta As Single, ByVal altoNodo4ta As Single, ByVal altoNodo5ta As Single)
        Dim y1 As Integer = CInt(yIni4ta + (altoNodo4ta / 2))
        Dim y3 As Integer
        Dim y2 As Integer = CInt(yIni4ta + (altoNodo5ta / 2))
        y3 = CInt(yIni4ta + (altoNodo5ta / 2) + altoNodo5ta)

        g.DrawLine(Pens.Black, xPos4ta + anchoNodo4ta, CSng(y1), xPos5ta, CSng(y2))
        g.DrawLine(Pens.Black, xPos4ta + anchoNodo4ta, CSng(y1), xPos5ta, CSng(y3))
        g.FillEllipse(Brushes.Black, New Rectangle(CInt(xPos5ta - 2), y2 - 2, 4, 4))
        g.FillEllipse(Brushes.Black, New Rectangle(CInt(xPos5ta - 2), y3 - 2, 4, 4))
    End Sub

End Class
