' Form for loading horse data from an animals file and a breeders file chosen by the user.
' Starting a load checks that both files exist, counts the horse records in the animals file into
' totalCaballos, and then passes the form to MetodosLoader.cargarCaballos. The public
' cantidadCaballos property sizes the progress bar against that count, so the count must be taken
' before progress is set. The constructor disables starting when the version's horse limit is
' already exceeded.
Imports CommonUI
Imports GalriRel
Public Class ARULoader
    Inherits VentanaBase

    Private totalCaballos As Integer = 0
    Private cantCaballos As Integer = 0
    Private tamañoBarra As Integer

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' The designer width is kept as the full-progress width, and the bar then starts empty.
        tamañoBarra = BarraProgreso.Width
        BarraProgreso.Width = 0

        ' A version type of 10000 skips the limit check; any other value is used as the maximum
        ' horse count.
        If CType(MetodosShared.DatosComprador.TipoDeVersion, Integer) = CType(10000, Integer) Then

        Else
            Dim limiteCaballosDeVersion As Integer = CType(MetodosShared.DatosComprador.TipoDeVersion, Integer)
            If CCaballo.GetCantidadDeCaballos() > limiteCaballosDeVersion Then
                Dim msg As New InfoMessage(300, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_LimiteCantCaballosAlcanzado_"), limiteCaballosDeVersion.ToString()), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                ' Starting stays disabled while the stored horses already exceed the version
                ' limit.
                btnComenzar.Enabled = False
            End If
        End If

    End Sub

    Public Property cantidadCaballos() As Integer
        Get
            Return cantCaballos
        End Get
        Set(ByVal Valor As Integer)
            cantCaballos = Valor
            ' Width is the full width times done over total, so a 300 px bar at 25 of 100 horses
            ' becomes 75 px. totalCaballos must already be nonzero here.
            BarraProgreso.Width = CType((CInt(tamañoBarra * cantCaballos) / CInt(totalCaballos)), Integer)
            ' The "done/total" label, such as "25/100", is set only once the bar is wider than 70
            ' px.
            If BarraProgreso.Width > 70 Then BarraProgreso.Text = CType(cantCaballos, String) & "/" & CType(totalCaballos, String)
        End Set
    End Property

    Private Sub cuentoCaballos(ByVal path As String)
        Dim SR As New System.IO.StreamReader(path, System.Text.Encoding.UTF7)
        Dim Linea As String

        Do While SR.Peek() >= 0
            Linea = SR.ReadLine
            ' Only lines starting with 33A or 33B count as horses, and the count adds to the
            ' existing total.
            If (Linea.StartsWith("33A")) Or (Linea.StartsWith("33B")) Then
                totalCaballos += 1
            End If
        Loop

        SR.Close()

    End Sub

    Private Sub btnExaminarAnimales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminarAnimales.Click
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
        Me.txtArchivoAnimales.Text = OpenFileDialog1.FileName()
    End Sub

    Private Sub btnExaminarCriadores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminarCriadores.Click
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
        Me.txtArchivoCriadores.Text = OpenFileDialog1.FileName()
    End Sub

    Private Sub btnComenzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComenzar.Click
        ' Both paths are required, and the animals file is checked before the breeders file.
        If txtArchivoAnimales.Text <> "" And txtArchivoCriadores.Text <> "" Then
            If IO.File.Exists(txtArchivoAnimales.Text) = False Then
                Dim msg As New InfoMessage(ANCHO_MSG, "CRIO :: Archivo no encontrado", "No se encuentra el archivo especificado de ANIMALES. Verifique la ruta del mismo.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
            Else
                If IO.File.Exists(txtArchivoCriadores.Text) = False Then
                    Dim msg As New InfoMessage(ANCHO_MSG, "CRIO :: Archivo no encontrado", "No se encuentra el archivo especificado de CRIADORES. Verifique la ruta del mismo.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
                Else
                    ' The inputs are locked so a second load can't start while one is running.
                    Me.GroupBox1.Enabled = False
                    Me.btnComenzar.Enabled = False
                    ' The total is reset first because cuentoCaballos only adds to it.
                    totalCaballos = 0
                    cuentoCaballos(txtArchivoAnimales.Text)
                    MetodosLoader.cargarCaballos(Me)
                End If
            End If
        Else
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO :: Seleccionar archivos", "Debe selecciona los archivos de Animales y Criadores.", InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
    End Sub

    Private Sub ARULoader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.btnComenzar.IconoBoton = MetodosShared.GetEmbeddedImage("Engranajes.png", 32, 32)
        Me.btnDetener.IconoBoton = MetodosShared.GetEmbeddedImage("Cancel.png", 32, 32)
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 35, 35)
    End Sub

    Private Sub btnDetener_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetener.Click
        ' Stopping is left entirely to MetodosLoader.
        MetodosLoader.DetenerProcesoDeCarga()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

End Class
