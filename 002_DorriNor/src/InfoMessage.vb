' Shows a message window whose height fits its text, with an optional icon and either one OK
' button or a pair of yes/no buttons, and it displays itself from inside its own constructor. Each
' of the three constructors measures the text at the label's width, sets the form's width and
' height, fills in the title, text, image and buttons, then calls the translator, and shows the
' form modally or modelessly last. The background is painted as a vertical gradient with a black
' frame. Dragging the title label moves the window through an offset that mouse down stores for
' mouse move.
#Region " Instrucciones "

Public Class InfoMessage
    Inherits System.Windows.Forms.Form

#End Region
#Region " Constructores "

#Region " Para Mostrar una Imagen "
    ''' <summary>
    ''' pTitulo must not be Nothing, because its Trim is called unguarded. With pModal True,
    ''' ShowDialog blocks here, so the caller's New returns only after the window closes and
    ''' DialogResult can then be read.
    ''' </summary>
    Public Sub New(ByVal pAncho As Integer, ByVal pTitulo As String, ByVal pTexto As String, ByVal pImagen As ImagenAMostrar, ByVal pBotonSiNo As Boolean, ByVal pModal As Boolean)
        MyBase.New()
        InitializeComponent()
        Dim alto As Integer
        Dim stringFormat As New StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center
        stringFormat.Trimming = StringTrimming.EllipsisCharacter
        Dim img As Image
        ' pAncho is the width added to Panel1's width, not the total form width.
        Me.Width = Me.Panel1.Width + pAncho
        Dim texto As String
        ' The extra line ending in an underscore gives the appended line visible content so it is
        ' counted, making the measured height one line taller than the text itself.
        texto = pTexto + System.Environment.NewLine + "_"
        Dim g As Graphics = Me.lblTexto.CreateGraphics
        ' The label width is the wrap limit and 500 caps the layout height, so alto never exceeds
        ' 500 whatever the text length.
        Dim sizef As SizeF = g.MeasureString(texto, Me.Font, New SizeF(Me.lblTexto.Width, 500), stringFormat)
        alto = CInt(sizef.Height)
        g.Dispose()

        ' For example, a 30 top panel, a 35 button panel and 40 of measured text give 30 + 35 + 40
        ' + 15 = 120.
        Me.Height = Me.panelArriba.Height + Me.panelBotones.Height + alto + 15
        If pTitulo.Trim.Length > 0 Then
            Me.Label1.Text = " " + pTitulo
        Else
            Me.Label1.Text = " CRIO"
        End If

        Me.lblTexto.Text = pTexto
        ' There is no Case Else, so a value outside the four members leaves img Nothing and the
        ' picture box empty.
        Select Case pImagen
            Case ImagenAMostrar.OK
                img = MetodosShared.GetEmbeddedImage("ok.png", 32, 32)
            Case ImagenAMostrar.Question
                img = MetodosShared.GetEmbeddedImage("Question.png", 32, 32)
            Case ImagenAMostrar.Information
                img = MetodosShared.GetEmbeddedImage("info.png", 32, 32)
            Case ImagenAMostrar.SomethingWrong
                img = MetodosShared.GetEmbeddedImage("eliminar.png", 32, 32)
        End Select

        PictureBox1.Image = img
        If pBotonSiNo = True Then
            Me.BotonSI.Visible = True
            Me.BotonNO.Visible = True
            ' The buttons sit 3 pixels either side of the panel's centre. With a 300-wide panel
            ' and 75-wide buttons, SI is at 72 and NO at 153.
            Me.BotonSI.Location = New Point(CInt(Me.panelBotones.Width / 2 - Me.BotonSI.Width - 3), 4)
            Me.BotonNO.Location = New Point(CInt(Me.panelBotones.Width / 2 + 3), 4)
        Else
            Me.BotonSI.Visible = True
            ' This centres the lone button: 150 - 37.5 = 112.5, which CInt rounds to even, giving
            ' 112.
            Me.BotonSI.Location = New Point(CInt(Me.panelBotones.Width / 2 - Me.BotonSI.Width / 2), 4)
            Me.BotonSI.Text = "_intl_OK_"
            ' Only single-button mode assigns a result here; in two-button mode both buttons keep
            ' the DialogResult set in the designer.
            Me.BotonSI.DialogResult = DialogResult.OK
        End If
        ' This runs after every caption has been assigned and before the form is shown.
        MetodosShared.Traductor.TranslateForm(Me)
        If pModal Then
            Me.ShowDialog(Me.ParentForm)
        Else
            Me.Show()
        End If
    End Sub
#End Region

#Region " Para Mostrar una Imagen como Referencia "
    ''' <summary>
    ''' The caller supplies the image directly. The picture box takes that image's own size, and
    ''' Nothing leaves it at its designer size and empty.
    ''' </summary>
    Public Sub New(ByVal pAncho As Integer, ByVal pTitulo As String, ByVal pTexto As String, ByVal pImagen As Image, ByVal pBotonSiNo As Boolean, ByVal pModal As Boolean)
        MyBase.New()
        InitializeComponent()
        Dim alto As Integer
        Dim stringFormat As New StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center
        stringFormat.Trimming = StringTrimming.EllipsisCharacter
        Me.Width = Me.Panel1.Width + pAncho
        Dim texto As String
        texto = pTexto + System.Environment.NewLine + "_"
        Dim g As Graphics = Me.lblTexto.CreateGraphics
        Dim sizef As SizeF = g.MeasureString(texto, Me.Font, New SizeF(Me.lblTexto.Width, 500), stringFormat)
        alto = CInt(sizef.Height)
        g.Dispose()
        Me.Height = Me.panelArriba.Height + Me.panelBotones.Height + alto + 15
        If pTitulo.Trim.Length > 0 Then
            Me.Label1.Text = " " + pTitulo
        Else
            Me.Label1.Text = " dorriNor"
        End If

        Me.lblTexto.Text = pTexto

        PictureBox1.Image = pImagen
        ' The null check guards only the resize, since assigning Nothing to Image just clears it.
        If Not pImagen Is Nothing Then
            PictureBox1.Height = pImagen.Height
            PictureBox1.Width = pImagen.Width
        End If

        If pBotonSiNo = True Then
            Me.BotonSI.Visible = True
            Me.BotonNO.Visible = True
            Me.BotonSI.Location = New Point(CInt(Me.panelBotones.Width / 2 - Me.BotonSI.Width - 3), 3)
            Me.BotonNO.Location = New Point(CInt(Me.panelBotones.Width / 2 + 3), 3)
        Else
            Me.BotonSI.Visible = True
            Me.BotonSI.Location = New Point(CInt(Me.panelBotones.Width / 2 - Me.BotonSI.Width / 2), 3)
            Me.BotonSI.Text = "_intl_OK_"
            Me.BotonSI.DialogResult = DialogResult.OK
        End If
        MetodosShared.Traductor.TranslateForm(Me)
        If pModal Then
            Me.ShowDialog(Me.ParentForm)
        Else
            Me.Show()
        End If
    End Sub

#End Region
#Region " Texto "
    ''' <summary>
    ''' Builds a text-only message with a fixed title, no image and a single OK button.
    ''' </summary>
    Public Sub New(ByVal pAncho As Integer, ByVal pTexto As String, ByVal pModal As Boolean)
        MyBase.New()
        InitializeComponent()
        Dim alto As Integer
        Dim stringFormat As New StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center
        stringFormat.Trimming = StringTrimming.EllipsisCharacter
        Me.Width = Me.Panel1.Width + pAncho
        Dim texto As String
        texto = pTexto + System.Environment.NewLine + "_"
        Dim g As Graphics = Me.lblTexto.CreateGraphics
        Dim sizef As SizeF = g.MeasureString(texto, Me.Font, New SizeF(Me.lblTexto.Width, 500), stringFormat)
        alto = CInt(sizef.Height)
        g.Dispose()

        Me.Height = Me.panelArriba.Height + Me.panelBotones.Height + alto + 15
        Me.Label1.Text = "CRIO"
        Me.lblTexto.Text = pTexto
        Me.BotonSI.Visible = True
        Me.BotonSI.Location = New Point(CInt(Me.panelBotones.Width / 2 - Me.BotonSI.Width / 2), 3)
        Me.BotonSI.Text = "_intl_OK_"
        Me.BotonSI.DialogResult = DialogResult.OK
        MetodosShared.Traductor.TranslateForm(Me)
        If pModal Then
            Me.ShowDialog(Me.ParentForm)
        Else
            Me.Show()
        End If
    End Sub
#End Region

#End Region
#Region " Overrides "
    '----------------------------------------------------------------------------------------
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        Dim r As System.Drawing.Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        ' The rectangle is one pixel smaller so the right and bottom edges of DrawRectangle, which
        ' spans width plus one, stay inside the form.
        Dim rRed As Rectangle = New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
        Dim linGrBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(r, Color.BurlyWood, Color.Moccasin, Drawing2D.LinearGradientMode.Vertical)
        Dim blend As Drawing2D.Blend = New Drawing2D.Blend()
        ' Factors 0, 0.5, 1, 0.5, 0 at evenly spaced positions give BurlyWood at the top and
        ' bottom edges and full Moccasin at the vertical middle.
        Dim relativeIntensities() As Single = {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim relativePositions() As Single = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}

        blend.Factors = relativeIntensities
        blend.Positions = relativePositions
        linGrBrush.Blend = blend

        pevent.Graphics.FillRectangle(linGrBrush, r)
        Using borderPen As New Pen(Color.Black, 2)
            pevent.Graphics.DrawRectangle(borderPen, rRed)
        End Using
        ' The brush is released by hand after both draw calls, while the pen is released by its
        ' Using block.
        linGrBrush.Dispose()
    End Sub
    '----------------------------------------------------------------------------------------
#End Region
#Region " Eventos "

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub

    Private Sub BotonSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonSI.Click
        ' The button's result is copied to the form, so a modal ShowDialog returns that value.
        Me.DialogResult = Me.BotonSI.DialogResult
        Me.Close()
    End Sub

    Private Sub BotonNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonNO.Click
        Me.DialogResult = Me.BotonNO.DialogResult
        Me.Close()
    End Sub

    Private Sub InfoMessage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If Me.isMouseDown = True Then
            Dim mousePos As Point
            ' Adding the negative grab offset to the cursor's screen position keeps the grabbed
            ' point under the cursor. A grab at (40,10) with the cursor at (500,300) puts the form
            ' at (460,290).
            mousePos = System.Windows.Forms.Control.MousePosition
            mousePos.Offset(Me.mouseOffset.X, Me.mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub

    Private Sub InfoMessage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        If e.Button = MouseButtons.Left Then
            ' The label-relative point is converted through screen coordinates to the form's
            ' client coordinates, so the offset is measured from the form, not the label.
            Dim grab As Point = Me.PointToClient(Me.Label1.PointToScreen(e.Location))
            Dim x As Integer = 0 - grab.X
            Dim y As Integer = 0 - grab.Y
            Me.mouseOffset = New Point(x, y)
            Me.isMouseDown = True
        End If
    End Sub

    Private Sub InfoMessage_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        ' Only a left-button release ends dragging, matching the left-button check in mouse down.
        If e.Button = MouseButtons.Left Then
            Me.isMouseDown = False
        End If
    End Sub

#End Region
#Region " Variables Miembro "
    ''' <summary>
    ''' The numbers are used only through the Select Case in the first constructor.
    ''' </summary>
    Enum ImagenAMostrar
        Question = 2
        OK = 3
        Information = 4
        SomethingWrong = 5
    End Enum
    ''' <summary>
    ''' This is written by mouse down and read by mouse move while isMouseDown is True.
    ''' </summary>
    Dim mouseOffset As Point
    Dim isMouseDown As Boolean = False
#End Region
End Class
