' Draws a gradient-filled button whose hit area is a child label and icon. Mouse, keyboard-focus
' and key events from those children all go through SetMouseOver, SetMouseDown and SetMouseLeave.
' Those methods set _tieneFoco and then Invalidate, and the Paint handler picks the normal, over
' or disabled gradient and border from that flag and from label.Enabled. The label's Enabled state
' serves as the button's enabled state everywhere. The icon image is cached in a normal and a
' lazily built grayscale variant, and LayOutControls sizes the icon box from the image shown at
' that moment.
Imports System.ComponentModel
Imports System.ComponentModel.Design

<DefaultProperty("Text")> _
<DefaultEvent("Click")> _
Partial Public Class MGButton
  Implements System.Windows.Forms.IButtonControl

  Public Event MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
  ''' <summary>
  ''' Raised with only the sender when the pointer enters the label or the icon.
  ''' </summary>
  Public Event MouseEntra(ByVal sender As Object)
  Public Event Click(ByVal sender As Object, ByVal e As EventArgs)
  ''' <summary>
  ''' Raised with only the sender when the pointer leaves the label or the icon.
  ''' </summary>
  Public Event MouseSale(ByVal sender As Object)
  Public Event MouseEnter(ByVal sender As Object, ByVal e As EventArgs)


  Public Sub New()
    MyBase.New()

    'El Diseñador de Windows Forms requiere esta llamada.
    InitializeComponent()

    'Agregar cualquier inicialización después de la llamada a InitializeComponent()
    SetStyle(ControlStyles.DoubleBuffer, True)
    ' UserPaint, AllPaintingInWmPaint and DoubleBuffer make the Paint handler the only drawing
    ' path, without flicker. ResizeRedraw is needed because the gradient spans the full Height and
    ' must be redrawn after a resize.
    SetStyle(ControlStyles.ResizeRedraw, True)
    SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    SetStyle(ControlStyles.UserPaint, True)
    SetStyle(ControlStyles.SupportsTransparentBackColor, True)

    ' These starting values match the DefaultValue attributes on the properties, so the designer
    ' leaves unchanged colors out of generated code; change both together.
    _ColorInicial = Color.Peru
    _ColorFinal = Color.NavajoWhite

    _ColorInicialOver = Color.Black
    _ColorFinalOver = Color.WhiteSmoke

    _ColorInicialDisabled = Color.SeaShell
    _ColorFinalDisabled = Color.Wheat

    _ColorBorde = Color.Black

    _ColorBordeFocus = Color.Black
    _ColorBordeDisabled = Color.Transparent

    _MargenIcono = 5
    ' At this point _Texto still holds its String.Empty initializer, so this assigns an empty
    ' string.
    _Texto = Me.Text
    _dialogResult = System.Windows.Forms.DialogResult.None


    Me.TabStop = True
    Me.Cursor = Cursors.Hand

  End Sub

#Region "Properties"

  <DefaultValue("")> _
  <Browsable(True)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
  Public Overrides Property Text() As String
    Get
      ' Concatenating with an empty string turns a Nothing value into an empty string, so callers
      ' never receive Nothing.
      Return _Texto & ""
    End Get
    Set(ByVal Value As String)
      _Texto = Value
      ' The visible caption lives in the child label, while _Texto is the copy that
      ' ProcessMnemonic searches.
      Me.label.Text = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "Peru")> _
  Public Property ColorInicial() As Color
    Get
      Return _ColorInicial
    End Get
    Set(ByVal Value As Color)
      _ColorInicial = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "NavajoWhite")> _
  Public Property ColorFinal() As Color
    Get
      Return _ColorFinal
    End Get
    Set(ByVal Value As Color)
      _ColorFinal = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "Black")> _
  Public Property ColorInicialOver() As Color
    Get
      Return _ColorInicialOver
    End Get
    Set(ByVal Value As Color)
      _ColorInicialOver = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "WhiteSmoke")> _
  Public Property ColorFinalOver() As Color
    Get
      Return _ColorFinalOver
    End Get
    Set(ByVal Value As Color)
      _ColorFinalOver = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "SeaShell")> _
  Public Property ColorInicialDisabled() As Color
    Get
      Return _ColorInicialDisabled
    End Get
    Set(ByVal Value As Color)
      _ColorInicialDisabled = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "Wheat")> _
  Public Property ColorFinalDisabled() As Color
    Get
      Return _ColorFinalDisabled
    End Get
    Set(ByVal Value As Color)
      _ColorFinalDisabled = Value
      Invalidate()
    End Set
  End Property


  <DefaultValue(GetType(Color), "Black")> _
  Public Property ColorBorde() As Color
    Get
      Return _ColorBorde
    End Get
    Set(ByVal Value As Color)
      _ColorBorde = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "Black")> _
  Public Property ColorBordeFocus() As Color
    Get
      Return _ColorBordeFocus
    End Get
    Set(ByVal Value As Color)
      _ColorBordeFocus = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(GetType(Color), "Transparent")> _
  Public Property ColorBordeDisabled() As Color
    Get
      Return _ColorBordeDisabled
    End Get
    Set(ByVal Value As Color)
      _ColorBordeDisabled = Value
      Invalidate()
    End Set
  End Property

  <DefaultValue(5)> _
  Public Property MargenIcono() As Integer
    Get
      Return _MargenIcono
    End Get
    Set(ByVal Value As Integer)
      _MargenIcono = Value
      ' The margin is added on both sides of the icon, so only the layout changes; no repaint of
      ' the gradient is needed.
      LayOutControls()
    End Set
  End Property

  <DefaultValue(GetType(Image), Nothing)> _
  Public Property IconoBoton() As Image
    Get
      Return _IconoNormal
    End Get
    Set(ByVal Value As Image)

      ' Both cached variants are cleared so they are rebuilt from the new image and never show a
      ' stale icon.
      _IconoNormal = Value
      _IconoSmooth = Nothing
      _IconoDesabilitado = Nothing


      ' setearIconoSmooth also assigns icono.Image, which LayOutControls reads next to size the
      ' icon box; keep this call before LayOutControls. A Nothing image leaves the box at width 0.
      setearIconoSmooth()
      setearIconoDesabilitado()
      Invalidate()

      LayOutControls()

      If Me.label.Enabled Then
        Me.icono.Image = _IconoNormal
        Me.icono.Refresh()
      Else
        Me.icono.Image = _IconoDesabilitado
      End If

    End Set
  End Property

  <DefaultValue(ContentAlignment.MiddleCenter)> _
  Public Property Alineartexto() As ContentAlignment
    Get
      Return Me.label.TextAlign
    End Get
    Set(ByVal Value As ContentAlignment)
      Me.label.TextAlign = Value
    End Set
  End Property

#End Region

#Region "Metodos y eventos de interfaces"

  Public Property DialogResult() As System.Windows.Forms.DialogResult Implements System.Windows.Forms.IButtonControl.DialogResult
    Get
      Return _dialogResult
    End Get
    Set(ByVal Value As System.Windows.Forms.DialogResult)
      _dialogResult = Value
    End Set
  End Property
  Public Sub NotifyDefault(ByVal value As Boolean) Implements System.Windows.Forms.IButtonControl.NotifyDefault
    'Do nothing
  End Sub

  Public Sub PerformClick() Implements System.Windows.Forms.IButtonControl.PerformClick


    ' A disabled label blocks programmatic clicks as well as mouse clicks.
    If Not Me.label.Enabled Then Exit Sub
    SetMouseOver()
    ' clickHandler sets _siguePresionado and calls SetMouseLeave, which only clears that flag.
    ' This second SetMouseLeave then runs with the flag false, so it restores the icon and
    ' invalidates.
    clickHandler(Me, Nothing)
    SetMouseLeave()

  End Sub

  Private Sub SetMouseOver()
    ' _tieneFoco selects the Over gradient and ColorBordeFocus in the Paint handler.
    _tieneFoco = True
    If Me.label.Enabled Then
      setearIconoResaltado()
      Me.label.ForeColor = Color.White
    End If
    Me.Invalidate()
  End Sub

  Private Sub SetMouseLeave()
    _tieneFoco = False
    ' After a click, _siguePresionado makes one SetMouseLeave call only clear the flag, without
    ' restoring the icon or repainting. The next call does the full restore.
    If Not _siguePresionado Then
      If Me.label.Enabled Then setearIconoSmooth()
      Me.Invalidate()
    Else
      _siguePresionado = False
    End If
    ' The text color goes back to black in both branches, undoing the white set in SetMouseOver.
    Me.label.ForeColor = Color.Black
  End Sub


  Private Sub SetMouseDown()
    _tieneFoco = True
    If Me.label.Enabled Then
    End If
    Me.Invalidate()
  End Sub

  ''' <summary>
  ''' One handler serves both children, so the label and the icon together act as a single hover
  ''' area.
  ''' </summary>
  Private Sub label_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles label.MouseEnter, icono.MouseEnter

    SetMouseOver()
    RaiseEvent MouseEntra(Me)

  End Sub

  Private Sub label_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles label.MouseDown, icono.MouseDown

    SetMouseDown()

  End Sub

  Private Sub label_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles label.MouseUp, icono.MouseUp

  End Sub

  Private Sub label_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles label.MouseLeave, icono.MouseLeave
    SetMouseLeave()
    RaiseEvent MouseSale(Me)
  End Sub

  Private Sub label_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles label.MouseMove, icono.MouseMove
    ' Dragging with the left button held keeps the pressed state; any other movement keeps the
    ' hover state. Both states set _tieneFoco, so the button stays highlighted while the pointer
    ' moves over it.
    If e.Button = Windows.Forms.MouseButtons.Left Then
      SetMouseDown()
    Else
      SetMouseOver()
    End If
  End Sub

  ''' <summary>
  ''' Keyboard focus reuses the hover states, so a tabbed-to button paints like one under the mouse.
  ''' </summary>
  Private Sub controlMiBoton_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Enter

    SetMouseOver()

  End Sub

  Private Sub controlMiBoton_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Leave

    SetMouseLeave()

  End Sub

  Private Sub clickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles label.Click, icono.Click
    ' The form validates its active control before Click is raised, so handlers see committed
    ' values; this needs a parent form.
    ParentForm.Validate()
    _siguePresionado = True
    ' From PerformClick and the Enter key, e is Nothing, so Click handlers must not rely on it.
    RaiseEvent Click(Me, e)
    SetMouseLeave()
  End Sub

  Private Sub controlMiBoton_KeyPress(ByVal sender As Object, ByVal e As Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

    ' Volvemos a chequear que no esté SOLO desactivado. 
    ' Si el usuario presionó enter, y por algún motivo 
    ' provocó el click y se "deshabilitó" el control hay que chequear
    If Me.label.Enabled Then

      Select Case e.KeyChar
        ' Keys.Enter has the same code as the carriage-return character that KeyPress reports for
        ' the Enter key.
        Case ChrW(Keys.Enter)
          ' Si el usuario aprete enter, "simulamos" el click del mouse
          SetMouseDown()
          clickHandler(Me, Nothing)
      End Select
    End If
  End Sub

  Protected Overrides Function ProcessMnemonic(ByVal charCode As Char) As Boolean

    ' Only the first ampersand counts. For "&Aceptar", indice is 0 and tecla is 'A', so Alt+a or
    ' Alt+A clicks the button. A trailing ampersand has no following character and is ignored.
    Dim indice As Integer = _Texto.IndexOf("&")

    If Me.label.Enabled Then
      If (indice > -1) And (indice < _Texto.Length - 1) Then
        Dim tecla As Char = _Texto.Chars(indice + 1)
        If Char.ToLower(tecla) = Char.ToLower(charCode) Then
          Me.PerformClick()
          Return True
        End If
      End If
    End If

    Return False
  End Function

  Private Sub controlMiBoton_Paint(ByVal sender As Object, ByVal e As Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    Dim fillBrush As Brush
    Dim fillBrushOver As Brush
    Dim fillBrushDisabled As Brush

    ' The three vertical gradients run from the top edge (initial color) to Height (final color).
    ' They are created on every paint and disposed at the end.
    fillBrushOver = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Height), _ColorInicialOver, _ColorFinalOver)
    fillBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Height), _ColorInicial, _ColorFinal)
    fillBrushDisabled = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Height), _ColorInicialDisabled, _ColorFinalDisabled)

    If Me.label.Enabled Then

      ' The icon's Enabled follows the label here, during painting, as well as in
      ' label_EnabledChanged.
      Me.icono.Enabled = True

      If _tieneFoco Then
        e.Graphics.FillRectangle(fillBrushOver, ClientRectangle)
        Using bordeFocus As New Pen(Me._ColorBordeFocus)
          ' Width - 1 and Height - 1 keep the right and bottom border lines inside the client
          ' area.
          e.Graphics.DrawRectangle(bordeFocus, 0, 0, Me.Width - 1, Me.Height - 1)
        End Using
      Else
        e.Graphics.FillRectangle(fillBrush, ClientRectangle)
        Using borde As New Pen(_ColorBorde)
          e.Graphics.DrawRectangle(borde, 0, 0, Me.Width - 1, Me.Height - 1)
        End Using
      End If
    Else

      Me.icono.Enabled = False

      e.Graphics.FillRectangle(fillBrushDisabled, ClientRectangle)
      Using bordeDisabled As New Pen(Me._ColorBordeDisabled)
        e.Graphics.DrawRectangle(bordeDisabled, 0, 0, Me.Width - 1, Me.Height - 1)
      End Using
    End If

    fillBrushOver.Dispose()
    fillBrush.Dispose()
    fillBrushDisabled.Dispose()

  End Sub

  Private Sub LayOutControls()
    Me.icono.Top = 1
    Me.icono.Height = Me.Height - 2
    Me.icono.Left = 1

    If Me.icono.Image Is Nothing Then
      Me.icono.Width = 0
    Else
      ' Example: a 16-pixel-wide image with margin 5 gives an icon box 26 wide at Left 1. The
      ' label then starts at 27, and on a 100-wide button it is 100 - 27 - 1 = 72 wide.
      Me.icono.Width = Me.icono.Image.Width + (_MargenIcono * 2)
    End If

    Me.label.Left = Me.icono.Left + Me.icono.Width
    Me.label.Width = Me.Width - (Me.icono.Left + Me.icono.Width) - 1

  End Sub

  Private Sub NewFlatButton_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
    LayOutControls()
  End Sub
#End Region


#Region "Iconos"

  Private Function presionarIcono(ByVal image As Image) As Image
    ' Returns the stored normal icon; the argument is not read.
    Return _IconoNormal
  End Function

  Private Function smoothIcono(ByVal image As Image) As Image

    Dim normalIcono As Bitmap = New Bitmap(image)
    Dim x, y As Integer
    For x = 0 To normalIcono.Width - 1
      For y = 0 To normalIcono.Height - 1
        Dim pixelActual As Color = normalIcono.GetPixel(x, y)
        ' Only fully transparent black pixels are left untouched; every other pixel gets each RGB
        ' channel remapped by TransformColor, with full alpha.
        If Not pixelActual.Equals(Color.FromArgb(0, 0, 0, 0)) Then
          Dim pixelNuevo As Color = Color.FromArgb(TransformColor(pixelActual.R), TransformColor(pixelActual.G), TransformColor(pixelActual.B))
          normalIcono.SetPixel(x, y, pixelNuevo)
        End If
      Next y
    Next x
    Return normalIcono
  End Function


  Private Function desabilitarIcono(ByVal image As Image) As Image
    Dim imageGris As New Bitmap(image.Width, image.Height)
    Dim g As Graphics = Graphics.FromImage(imageGris)

    ' Each output RGB channel becomes 0.5 × (R + G + B), clamped to 255, while alpha is copied.
    ' For example, (200, 100, 50) becomes gray 175, and white saturates at 255.
    Dim colorMatrix As New Imaging.ColorMatrix(New Single()() {New Single() {0.5, 0.5, 0.5, 0, 0}, _
    New Single() {0.5, 0.5, 0.5, 0, 0}, _
    New Single() {0.5, 0.5, 0.5, 0, 0}, _
    New Single() {0, 0, 0, 1, 0}, _
    New Single() {0, 0, 0, 0, 1}})
    Dim attributes As New Imaging.ImageAttributes()

    attributes.SetColorMatrix(colorMatrix)
    g.DrawImage(image, New Rectangle(0, 0, image.Width, image.Height), 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, attributes)
    g.Dispose()
    attributes.Dispose()
    Return imageGris
  End Function

  Private Function resaltarIcono(ByVal image As Image) As Image
    If Not image.PixelFormat = Imaging.PixelFormat.Format32bppPArgb Then
      Dim imageNormal As Bitmap = New Bitmap(image)
      ' The canvas is 2 pixels larger in each direction. A gray copy of every pixel that is not
      ' fully transparent black is placed at offset (2, 2), and then the original image is drawn
      ' over it at (0, 0).
      Dim imageSmooth As New Bitmap(imageNormal.Width + 2, imageNormal.Height + 2)
      Dim x, y As Integer
      For x = 0 To imageNormal.Width - 1
        For y = 0 To imageNormal.Height - 1
          Dim pixelActual As Color = imageNormal.GetPixel(x, y)
          If pixelActual.Equals(Color.FromArgb(0, 0, 0, 0)) Then
            imageSmooth.SetPixel(x + 2, y + 2, Color.Transparent)
          Else
            imageSmooth.SetPixel(x + 2, y + 2, Color.Gray)
          End If
        Next y
      Next x
      Dim g2 As Graphics = Graphics.FromImage(imageSmooth)
      g2.DrawImage(image, 0, 0)
      Return imageSmooth
    Else
      Return image
    End If
  End Function

  Private Function TransformColor(ByVal x As Long) As Long
    ' Worked example: x = 100 gives Int(132 / 64) = 2, so the result is 76 - 38 + 100 = 138. x = 0
    ' gives 76.
    Return 76 - Int((x + 32) / 64) * 19 + x
  End Function

#End Region

  Private _ColorInicial, _ColorFinal As Color
  Private _ColorInicialOver, _ColorFinalOver As Color
  Private _ColorInicialDisabled, _ColorFinalDisabled As Color
  Private _ColorBorde, _ColorBordeFocus, _ColorBordeDisabled As Color
    ''' <summary>
    ''' _IconoSmooth and _IconoDesabilitado are filled lazily by the setear methods and reset to
    ''' Nothing when IconoBoton changes.
    ''' </summary>
    Private _IconoNormal, _IconoSmooth, _IconoResaltado, _IconoPresionado, _IconoDesabilitado As Image
  Private _MargenIcono As Integer
  Private _Texto As String = String.Empty
  Private _tieneFoco As Boolean = False
  ''' <summary>
  ''' Set by clickHandler so that the following SetMouseLeave call is consumed without a repaint.
  ''' </summary>
  Private _siguePresionado As Boolean = False
  Private _dialogResult As System.Windows.Forms.DialogResult

    Private Sub label_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles label.EnabledChanged
        If Me.label.Enabled Then
            Me.icono.Image = _IconoNormal
        Else
            ' The grayscale icon is built only the first time it is needed after an image is set.
            setearIconoDesabilitado()
            Me.icono.Image = _IconoDesabilitado
        End If
    End Sub

    Private Sub setearIconoResaltado()
    End Sub

    Private Sub setearIconoSmooth()
        If Not _IconoNormal Is Nothing Then
            If _IconoSmooth Is Nothing Then
                ' The smooth variant is cached as the same image object as the normal icon, not a
                ' transformed copy.
                _IconoSmooth = _IconoNormal
            End If
        End If
        Me.icono.Image = _IconoSmooth
    End Sub

    Private Sub setearIconoDesabilitado()
        If Not _IconoNormal Is Nothing Then
            If _IconoDesabilitado Is Nothing Then
                ' Built once per image through desabilitarIcono; it stays Nothing when no image is
                ' set.
                _IconoDesabilitado = desabilitarIcono(_IconoNormal)
            End If
        End If
    End Sub

    Private Sub setearIconoPresionado()
        If Not _IconoNormal Is Nothing Then
            If _IconoPresionado Is Nothing Then
                _IconoPresionado = presionarIcono(_IconoNormal)
            End If
        End If
        ' With no image set, this assigns Nothing and the icon box shows nothing.
        Me.icono.Image = _IconoPresionado
    End Sub

End Class
