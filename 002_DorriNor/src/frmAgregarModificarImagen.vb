' Dialog for adding or editing a CImagen linked to a CCaballo: the two constructors pick insert
' mode (no image) or edit mode, and Load fills the fields from the existing image. Browsing for a
' file shows a scaled preview, and saving copies the file into MetodosShared.DIR_IMG, fills the
' CImagen and persists it through CrearActualizarRegistro. PictureBox1 owns its current preview
' image, which is disposed when it is replaced and when the form is disposed.
Option Strict On
Option Explicit On

Imports System.IO
Imports GalriRel

Public Class frmAgregarModificarImagen
    Inherits CommonUI.VentanaBase

    Private caballo As CCaballo
    ''' <summary>
    ''' Nothing means insert mode; btnGuardar_Click creates the CImagen on save.
    ''' </summary>
    Private imagenAct As CImagen
    Private tamañoOriginal As New Size
    ''' <summary>
    ''' Sequence number written to the image's Secuencia on every save, in either mode.
    ''' </summary>
    Private ultimoIndice As Integer

    Public Sub New(ByVal cab As CCaballo, ByVal img As CImagen, ByVal secuencia As Integer)
        MyBase.New()
        InitializeComponent()
        Me.caballo = cab
        Me.imagenAct = img
        ultimoIndice = secuencia
        ' Runs after InitializeComponent because the controls must exist before their texts are
        ' translated.
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Public Sub New(ByVal cab As CCaballo, ByVal secuencia As Integer)
        MyBase.New()
        InitializeComponent()
        Me.caballo = cab
        imagenAct = Nothing
        ultimoIndice = secuencia
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmAgregarModificarImagen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rutaArchivo As String
        pbImagen.Image = MetodosShared.GetEmbeddedImage("Preview-128x128.png")
        UcHorseName1.Caballo = Me.caballo
        If imagenAct Is Nothing Then
            btnGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Else
            btnGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            ' Ubicacion holds only a file name, so the full path is rebuilt under DIR_IMG.
            rutaArchivo = MetodosShared.DIR_IMG & imagenAct.Ubicacion
            tbRutaImagen.Text = rutaArchivo
            tbNombre.Text = imagenAct.Nombre
            tbComentarioImagen.Text = imagenAct.Descripcion
            ' Date drops the time part, so the picker starts at midnight of the stored day.
            dtpFecha.Value = imagenAct.Fecha.Date
            dtpFecha.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
            ' A missing file leaves the preview empty instead of throwing in cargoPreview.
            If File.Exists(rutaArchivo) Then
                cargoPreview(rutaArchivo)
            End If
        End If
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        OpenFileDialog1.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG|All files (*.*)|*.*"
        Dim rutaArchivo As String = ""
        OpenFileDialog1.ShowDialog(Me)
        'muestro el archivo que selecciono
        rutaArchivo = OpenFileDialog1.FileName
        ' FileName is empty when the dialog was cancelled and nothing had been chosen before.
        If rutaArchivo <> "" Then
            tbRutaImagen.Text = rutaArchivo
            cargoPreview(rutaArchivo)
            btnGuardar.Enabled = True
        End If
    End Sub

    Private Sub cargoPreview(ByVal ruta As String)
        Dim nAlturaEscalada As Int32
        Dim scaleRatio As Double
        Dim originalImageSize As New Size()
        Dim scaleRatioPreview As New Size()

        ' The preview area is a fixed 212 by 148 box.
        tamañoOriginal.Height = 148
        tamañoOriginal.Width = 212

        Dim imagenAnterior As Drawing.Image = PictureBox1.Image
        ' The bytes are read into memory first, so the image does not keep the source file locked;
        ' the old image is disposed only after the new one is in place.
        PictureBox1.Image = Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(ruta)))
        If imagenAnterior IsNot Nothing Then
            imagenAnterior.Dispose()
        End If

        originalImageSize = PictureBox1.Image.Size
        scaleRatio = originalImageSize.Height / originalImageSize.Width

        ' This is the width that fits the full 148 height: an 800x600 image gives ratio 0.75 and
        ' 148/0.75 = 197, which fits, so the box becomes 197x148; a 1600x600 image gives 395, too
        ' wide, so the box becomes 212 x CInt(212*0.375) = 80.
        nAlturaEscalada = CInt(tamañoOriginal.Height / scaleRatio)
        If nAlturaEscalada > 212 Then
            PictureBox1.Width = 212
            PictureBox1.Height = CInt(212 * scaleRatio)
        Else
            ' The width is scaled and the height takes the full preview height.
            PictureBox1.Width = nAlturaEscalada
            PictureBox1.Height = tamañoOriginal.Height
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If tbRutaImagen.Text <> "" Then

            Dim ruta As String
            Dim fi As FileInfo
            If imagenAct Is Nothing Then 'es una inserción
                imagenAct = New CImagen
            End If
            imagenAct.Descripcion = tbComentarioImagen.Text.Trim
            imagenAct.oidC = caballo.oidCaballo
            imagenAct.Fecha = dtpFecha.Value
            imagenAct.Secuencia = ultimoIndice
            imagenAct.Nombre = tbNombre.Text.Trim
            'copio el archivo a la carpeta del criollo
            ruta = MetodosShared.DIR_IMG & caballo.Nombre & ".jpg"
            ' Only a record whose oidImagen is "Indefinido" gets a file copy; any other record
            ' keeps its current Ubicacion.
            If imagenAct.oidImagen = "Indefinido" Then   'solo copio si es inserción
                ruta = MetodosShared.copiarArchivo(tbRutaImagen.Text, ruta)
                fi = New FileInfo(ruta)
                imagenAct.Ubicacion = fi.Name.ToCharArray
            End If
            imagenAct.CrearActualizarRegistro()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            Dim mensaje As New InfoMessage(ANCHO_MSG, _
                                            MetodosShared.Traductor.GetTextFor("_intl_dorriNor-Imagenes_"), _
                                            MetodosShared.Traductor.GetTextFor("_intl_PorFavorSeleccioneUnaImagen_"), _
                                            InfoMessage.ImagenAMostrar.Information, False, True)


        End If
    End Sub

    Private Sub frmAgregarModificarImagen_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Frees the last preview image loaded by cargoPreview.
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
