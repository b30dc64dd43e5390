' A step panel that shows two counts, entered and cancelled, and carries a collection of selected
' records set by its caller. The constructor enables double-buffered user painting with a
' transparent background, then reads the translated title and description and an embedded icon. It
' translates its child controls last. Titulo, Descripcion and Icono expose those values,
' CaballosSeleccionados stores whatever collection is assigned, and MostrarDetalles writes the two
' counts into labels.
Option Strict On
Option Explicit On

Public Class ucWzAccGrupalesP4

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' SupportsTransparentBackColor must be enabled before BackColor is set to Transparent;
        ' otherwise WinForms rejects that color.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        Me.BackColor = Color.Transparent

        ' The texts are read once here, so they reflect the language active at construction unless
        ' the setters replace them.
        _titulo = MetodosShared.Traductor.GetTextFor("_intl_Multiple_TituloPaso4_")
        _descripcion = MetodosShared.Traductor.GetTextFor("_intl_Multiple_DescripcionPaso4_")
        _icono = MetodosShared.GetEmbeddedImage("IngresosMultiples.png")

        MetodosShared.Traductor.TraducirControl(Me)
    End Sub

    Private _descripcion As String
    Private _titulo As String
    Private _icono As Image
    Private _caballos As Collection

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal Value As String)
            _descripcion = Value
        End Set
    End Property

    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal Value As String)
            _titulo = Value
        End Set
    End Property

    Public Property Icono() As Image
        Get
            Return _icono
        End Get
        Set(ByVal Value As Image)
            _icono = Value
        End Set
    End Property

    ''' <summary>
    ''' The entered count comes first in the argument list but is written second.
    ''' </summary>
    Public Sub MostrarDetalles(ByVal pIngresos As Integer, ByVal pCancelados As Integer)
        Me.lblCancelados.Text = pCancelados.ToString
        Me.lblIngresos.Text = pIngresos.ToString
    End Sub

#Region "Propiedades"
    Public Property CaballosSeleccionados() As Collection
        Get
            Return _caballos
        End Get
        Set(ByVal Value As Collection)
            _caballos = Value
        End Set
    End Property
#End Region
End Class
