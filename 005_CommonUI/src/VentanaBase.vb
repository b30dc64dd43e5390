Option Explicit On
Option Strict On

Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Public Class VentanaBase
    Inherits System.Windows.Forms.Form

    Private colorOscuro As Color
    Private colorClaro As Color
    Private _showFadeInAnimation As Boolean = True

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Vamos a empezar con el valor de Opacity 0 para que podamos cambiarlo en el evento Timer.Tick, a no ser que
        'cambiemos la propiedad en tiempo de diseño. Nuestro comportamiento predeterminado será desvanecer el form.

        'Vamos a activar el doblebuffer del form, que añade estilos a tres banderas de estilo
        '(AllPaintingInWmPaint, UserPaint, DoubleBuffer). El primero es útil para este ejemplo. Aunque podemos
        'implementar el doblebuffer nosotros mismos, será preferible utilizar el ControlStyles en nuestros controles
        'en lugar de habilitar y deshabilitar el doblebuffer nosotros mismos

        'DoubleBuffer en tiempo real
        Me.SetStyle(ControlStyles.DoubleBuffer, True)

        'Repintar el form completo al cambiar su tamaño
        Me.SetStyle(ControlStyles.ResizeRedraw, True)

        'Para no parpadeo cuando pintamos el background
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)

        Me.colorOscuro = Color.BurlyWood

        Me.colorClaro = Color.Moccasin

    End Sub

   <Category("Behavior")> _
   <Browsable(True)> _
   <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
   <DefaultValue(True)> _
   Public Property ShowFadeInAnimation() As Boolean
        Get
            Return _showFadeInAnimation
        End Get
        Set(ByVal Value As Boolean)
            _showFadeInAnimation = Value
        End Set
    End Property

    Public Sub Foco(ByVal pFoco As Boolean)
        If pFoco Then
            Me.colorOscuro = Color.BurlyWood
            Me.colorClaro = Color.Moccasin
            Me.Enabled = True
        Else
            Me.colorOscuro = Color.LightGray
            Me.colorClaro = Color.Gainsboro
            Me.Enabled = False
        End If
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)


        'Vamos a crear un modelo rectangular para utilizar con nuestro pincel
        Dim modelo As New Rectangle(0, 0, Me.Width, Me.Height)

        'Declare a linear gradient brush
        Dim degradado As LinearGradientBrush = New LinearGradientBrush(modelo, Me.colorOscuro, Me.colorClaro, LinearGradientMode.Vertical)

        'Vamos a declarar una mezcla para que personalice nuestros colores
        Dim nMezcla(4) As Single
        ' Factor 0 is colorOscuro and factor 1 is colorClaro, so the gradient is dark at the top
        ' and bottom edges and lightest across the middle.
        nMezcla(0) = 0.0
        nMezcla(1) = 0.5
        nMezcla(2) = 1.0
        nMezcla(3) = 0.5
        nMezcla(4) = 0.0

        Dim nPosition(4) As Single

        'Ahora vamos a crear las posiciones de referencia de nuestros colores
        nPosition(0) = 0.0
        ' Positions must start at 0.0, end at 1.0 and have the same count as the factors, or
        ' assigning the Blend fails.
        nPosition(1) = 0.25
        nPosition(2) = 0.5
        nPosition(3) = 0.75
        nPosition(4) = 1.0

        Dim blend As Blend

        blend = New Blend
        blend.Factors = nMezcla 'Establezca los colores que se supondrá que se mezclan
        blend.Positions = nPosition 'Establezca las posiciones respectivas que se supondrá que se mezclan

        degradado.Blend = blend
        pevent.Graphics.FillRectangle(degradado, modelo) 'Rellene nuestro modelo con el pincel
        degradado.Dispose()

    End Sub

    ''' <summary>
    ''' Opacity starts at 0 from the designer, and the timer ticks every 15 ms. With fading, each
    ''' tick adds 0.07, so the 14th tick reaches 0.98 and snaps to 1.0 (about 210 ms). Without
    ''' fading, the first tick shows the form fully and stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Si _showFadeInAnimation, desvanecer en la ventana, si no debemos mostrarlo de inmediato
        If _showFadeInAnimation Then
            Me.Opacity += 0.07
        Else
            Me.Opacity = 1.0
        End If

        'Si la opacidad es 1, desvanecimiento al final
        If Me.Opacity >= 0.95 Then
            ' Opacity is a Double built up by repeated additions, so it is unlikely to land
            ' exactly on 1.0. The 0.95 threshold ends the fade instead.
            Me.Opacity = 1.0
            Me.Timer1.Enabled = False
        End If
    End Sub

    Private Sub VentanaBase_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
        ' The exact type name is compared, so subclasses of MGButton or MGSeparador get no house
        ' colours. Only direct children of the form raise this event.
        If e.Control.GetType().ToString() = "CommonUI.MGButton" Then
            Dim btn As MGButton = CType(e.Control, MGButton)
            With btn
                ' CStr of a missing Tag gives an empty string, so buttons without a Tag still get
                ' the defaults.
                If CStr(.Tag) <> "OverrideDefaults" Then
                    .ColorBorde = Color.Black
                    .ColorBordeFocus = Color.Transparent
                    .ColorFinal = Color.NavajoWhite
                    .ColorFinalDisabled = Color.WhiteSmoke
                    .ColorFinalOver = Color.Sienna
                    .ColorInicial = Color.Peru
                    .ColorInicialDisabled = Color.SeaShell
                    .ColorInicialOver = Color.Sienna
                End If
            End With
        ElseIf e.Control.GetType().ToString() = "CommonUI.MGSeparador" Then
            Dim separador As MGSeparador = CType(e.Control, MGSeparador)
            separador.ColorSeparador = Color.Peru
        End If
    End Sub

    ''' <summary>
    ''' Mono draws nothing in a label shorter than a line of its font, where Windows clips the line,
    ''' and a link label then has no link to click: under Mono such labels grow to one line once
    ''' they hold text (at load, or when a text is given them later).
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then AlturaDeLinea(Me)
    End Sub

    Private Shared Sub AlturaDeLinea(ByVal padre As Control)
        For Each c As Control In padre.Controls
            If TypeOf c Is Label AndAlso c.Height <= c.Font.Height Then
                AddHandler c.TextChanged, AddressOf UnaLinea
                UnaLinea(c, EventArgs.Empty)
            End If
            AlturaDeLinea(c)
        Next
    End Sub

    Private Shared Sub UnaLinea(ByVal sender As Object, ByVal e As EventArgs)
        Dim c As Control = CType(sender, Control)
        If c.Text <> "" AndAlso c.Height <= c.Font.Height Then c.Height = c.Font.Height + 1
    End Sub

    ''' <summary>
    ''' Under Mono a NumericUpDown keeps ChangingText set after its own UpdateEditText wrote the text
    ''' it already showed, and then drops the user's next edit as its own; a key typed into its box
    ''' clears the flag first. The flag only matters inside UpdateEditText, so where it is already
    ''' clear (Windows) this changes nothing.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        TeclaEnNumerico(m)
        Return MyBase.ProcessKeyPreview(m)
    End Function

    Public Shared Sub TeclaEnNumerico(ByVal m As Message)
        Dim caja As Control = Control.FromHandle(m.HWnd)
        If caja IsNot Nothing AndAlso TypeOf caja.Parent Is UpDownBase Then
            GetType(UpDownBase).GetProperty("ChangingText", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(caja.Parent, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' One sorter is shared by every list, and each click flips its order, whichever column or list
    ''' is clicked.
    ''' </summary>
    Shared ordenador As OrdenadorDeListView
    Public Shared Sub Listas_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        Dim lista As ListView = CType(sender, ListView)
        If ordenador Is Nothing Then
            ordenador = New OrdenadorDeListView
            ' Assigning ListViewItemSorter sorts the list by itself, so only lists without a
            ' sorter skip the explicit Sort.
            lista.ListViewItemSorter = Nothing
        End If
        ordenador.CultureInfoName = ""
        ordenador.Column = e.Column
        ordenador.ColumnType = ordenador.DetectColumnType(lista, e.Column)
        ordenador.CompareMethod = CompareMethod.Binary
        ordenador.CompareFromLeftToDiff = False
        ordenador.InvertSortOrder()
        If lista.ListViewItemSorter Is Nothing Then
            lista.ListViewItemSorter = ordenador
        Else
            lista.Sort()
        End If
        ' Rows keep their BackColor when they move, so the stripes are redone after sorting. Other
        ' AccessibleDescription values leave the colours as they are.
        If lista.AccessibleDescription = "Hembras" Then
            IntercalarColoresListView(lista, Color.LightPink, Color.White)
        ElseIf lista.AccessibleDescription = "Machos" Then
            IntercalarColoresListView(lista, Color.LightBlue, Color.White)
        ElseIf lista.AccessibleDescription = "IntercalarComun" Then
            IntercalarColoresListView(lista, Color.WhiteSmoke, Color.White)
        End If
    End Sub

    Public Shared Sub IntercalarColoresListView(ByVal pListView As ListView, ByVal pColorPintado As Color, ByVal pColorLimpio As Color)
        Dim semaforo As Boolean = False
        Dim itemLista As ListViewItem
        For Each itemLista In pListView.Items
            ' The first row gets pColorLimpio, then the rows alternate.
            If semaforo Then
                semaforo = False
                itemLista.BackColor = pColorPintado
            Else
                itemLista.BackColor = pColorLimpio
                semaforo = True
            End If
        Next
    End Sub

End Class
