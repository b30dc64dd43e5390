''' <summary>
''' Holds the title, description and icon for one wizard step page, filled at construction from
''' translated text keys and an embedded image, plus a Collection of selected caballos that the host
''' sets and reads back. The page has no logic beyond storing these values; the host reads them
''' through the properties. It paints itself over a transparent background.
''' </summary>
Public Class ucWzAccGrupalesP2
    Inherits System.Windows.Forms.UserControl

    Private _descripcion, _titulo As String
    Private _icono As Drawing.Image
    Private _caballos As Collection

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' These styles give double-buffered, owner-drawn painting that repaints on resize.
        ' SupportsTransparentBackColor must be on before BackColor is set to Transparent, or that
        ' assignment throws.
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
        _titulo = MetodosShared.Traductor.GetTextFor("_intl_Multiple_TituloPaso2_")
        _descripcion = MetodosShared.Traductor.GetTextFor("_intl_Multiple_DescripcionPaso2_")
        _icono = MetodosShared.GetEmbeddedImage("IngresosMultiples.png")
        ' Runs after InitializeComponent so the designer's child controls already exist when their
        ' text is translated.
        MetodosShared.Traductor.TraducirControl(Me)

        'Add any initialization after the InitializeComponent() call.
    End Sub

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
    Public Property Icono() As Drawing.Image
        Get
            Return _icono
        End Get
        Set(ByVal Value As Drawing.Image)
            _icono = Value
        End Set
    End Property
    ''' <summary>
    ''' The Collection is kept exactly as given, with no check. Unlike the next step's page, setting
    ''' it does not refresh anything on screen.
    ''' </summary>
    Public Property CaballosSeleccionados() As Collection
        Get
            Return _caballos
        End Get
        Set(ByVal Value As Collection)
            _caballos = Value
        End Set
    End Property
End Class
