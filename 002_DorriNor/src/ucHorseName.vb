' User control that shows a horse's name, BU, RP and coat, with a sex icon on the name label. It
' redraws from the current CCaballo on Load and every time Caballo is set. Setting Nothing leaves
' the labels as they were.
Imports GalriRel

Public Class ucHorseName

    Private _currentHorse As CCaballo

    Sub New()
        InitializeComponent()
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' SupportsTransparentBackColor must be set before BackColor is made Transparent, because
        ' WinForms rejects a transparent back color otherwise.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub

#Region " EVENT HANDLING "


    Private Sub MGNavegador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

#End Region

#Region " PROPERTIES "

    Public Property Caballo() As Object
        Get
            Return _currentHorse
        End Get
        Set(ByVal value As Object)
            ' CType throws InvalidCastException for any value other than a CCaballo or Nothing.
            _currentHorse = CType(value, CCaballo)
            CargarDatos()
        End Set
    End Property

#End Region

#Region " METHODS "

    Private Sub CargarDatos()

        If _currentHorse Is Nothing Then

            Return

        End If


        lblNombre.Text = _currentHorse.Nombre()


        If _currentHorse.BU = "NO" Then
            lblID.Text = "-"
        Else
            lblID.Text = _currentHorse.BU
        End If

        ' Trim requires RP, Pelo and Sexo to be non-null; a blank RP or coat shows "-", as does a
        ' BU of exactly "NO".
        If _currentHorse.RP.Trim = "" Then
            lblRP.Text = "-"
        Else
            lblRP.Text = _currentHorse.RP
        End If
        If _currentHorse.Pelo.Trim = "" Then
            lblPelo.Text = "-"
        Else
            lblPelo.Text = _currentHorse.Pelo
        End If

        ' Sex is compared in upper case, so "Hembra" matches; any other value keeps the icon left
        ' by the previous horse.
        If _currentHorse.Sexo.ToUpper() = "HEMBRA" Then

            lblNombre.Icono = MetodosShared.GetEmbeddedImage( _
                "Hembra.png", 24, 24)

        ElseIf _currentHorse.Sexo.ToUpper() = "MACHO" Then
            If _currentHorse.EstaCastrado = True Then
                lblNombre.Icono = MetodosShared.GetEmbeddedImage( _
           "MachoCastrado.png", 24, 24)
            Else
                lblNombre.Icono = MetodosShared.GetEmbeddedImage( _
                    "Macho.png", 24, 24)
            End If
        End If

    End Sub

#End Region

End Class
