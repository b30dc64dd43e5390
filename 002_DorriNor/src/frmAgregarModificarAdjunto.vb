' Dialog that attaches a file to a CCaballo, or edits the name and date of an existing attachment.
' If the constructor receives an Adjunto, the form is in edit mode: Load fills the fields from it
' and disables browsing. Otherwise the user picks a file with btnExaminar, which also enables
' saving. btnGuardar copies a newly added file into a folder named after oidCaballo under
' DIR_ADJUNTOS, stores the path relative to that base, persists the record through
' CrearActualizarRegistro and closes with DialogResult.OK.
Imports CommonUI
Imports GalriRel

Partial Public Class frmAgregarModificarAdjunto

    Private caballo As GalriRel.CCaballo
    Private currentAtt As GalriRel.Adjunto

    ''' <summary>
    ''' Edit-mode constructor; the given attachment is updated in place when saved.
    ''' </summary>
    Public Sub New(ByVal cab As GalriRel.CCaballo, ByVal att As GalriRel.Adjunto)
        MyBase.New()
        InitializeComponent()

        Me.caballo = cab
        Me.currentAtt = att

        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    ''' <summary>
    ''' Add-mode constructor; a Nothing attachment makes Load and btnGuardar treat the record as
    ''' new.
    ''' </summary>
    Public Sub New(ByVal cab As GalriRel.CCaballo)
        MyBase.New()
        InitializeComponent()

        Me.caballo = cab
        Me.currentAtt = Nothing

        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Dim tamañoOriginal As New System.Drawing.Size

    Private Sub frmAgregarModificarImagen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.pbAdjunto.Image = MetodosShared.GetEmbeddedImage("attach.png")
        Me.dtpFecha.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
        Me.btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)

        ' The mode comes only from whether an attachment was supplied, not from the state of any
        ' file.
        If Me.currentAtt Is Nothing Then
            btnGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
            btnGuardar.Text = MetodosShared.Traductor.GetTextFor("_intl_AgregarAdjunto_")
        Else
            btnExaminar.Enabled = False
            btnGuardar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            btnGuardar.Text = MetodosShared.Traductor.GetTextFor("_intl_ModificarAdjunto_")

            ' Ubicacion is relative, so it is resolved against DIR_ADJUNTOS to show and check the
            ' full path.
            Dim theFile As New System.IO.FileInfo(System.IO.Path.Combine(MetodosShared.DIR_ADJUNTOS, Me.currentAtt.Ubicacion))
            Me.tbRutaImagen.Text = theFile.FullName
            Me.txtNombreAMostrar.Text = Me.currentAtt.Nombre
            Me.dtpFecha.Value = Me.currentAtt.Fecha.Date

            ' A missing stored file still loads the name and date, but no file icon is shown.
            If theFile.Exists Then
                Me.pbLogoArchivo.Image = MetodosShared.GetFileIcon(theFile.Extension)
            End If
        End If
    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        Dim imageExplorer As String = MetodosShared.Traductor.GetTextFor("_intl_TodosLosArchivos_")
        OpenFileDialog1.Filter = imageExplorer + " (*.*)|*.*"
        Dim file As String = CType("", Char())

        Dim selectedFile As DialogResult = OpenFileDialog1.ShowDialog(Me)
        If selectedFile = DialogResult.OK Then
            file = OpenFileDialog1.FileName
            Dim fi As New IO.FileInfo(file)
            ' The path, icon and default display name are filled only when the chosen file exists.
            If fi.Exists Then
                Me.tbRutaImagen.Text = fi.FullName
                Me.lnkArchivo.Text = fi.FullName
                Me.pbLogoArchivo.Image = MetodosShared.GetFileIcon(fi.Extension)

                Me.txtNombreAMostrar.Text = fi.Name
                Me.btnGuardar.Enabled = True
            End If
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If tbRutaImagen.Text.Trim.Length > 0 Then
            If currentAtt Is Nothing Then
                currentAtt = New Adjunto()
            End If

            ' In edit mode this is the stored full path, so the extension comes from the existing
            ' copy.
            Dim fi As New IO.FileInfo(tbRutaImagen.Text.Trim)
            Me.currentAtt.Extension = fi.Extension
            Me.currentAtt.oidC = Me.caballo.oidCaballo
            Me.currentAtt.Fecha = Me.dtpFecha.Value
            Me.currentAtt.Nombre = Me.txtNombreAMostrar.Text.Trim

            If Me.currentAtt.idAdjunto = -1 Then 'Solo copiar el archivo cuando el attachment se crea
                ' CreateDirectory does nothing if the folder already exists.
                Dim dirDestino As String = IO.Path.Combine(MetodosShared.DIR_ADJUNTOS, Me.caballo.oidCaballo)
                System.IO.Directory.CreateDirectory(dirDestino)

                ' The tick count added to the name keeps copies distinct, so "informe.pdf" becomes
                ' "informe" plus the current ticks plus ".pdf".
                Dim nombreArchivoCopia As String = System.IO.Path.GetFileNameWithoutExtension(fi.FullName) + Date.Now.Ticks.ToString() + fi.Extension
                Dim mydestinofile As String = System.IO.Path.Combine(dirDestino, nombreArchivoCopia)

                ' File.Copy is called without overwrite, so it throws if the destination already
                ' exists.
                System.IO.File.Copy(tbRutaImagen.Text.Trim, mydestinofile)
                Me.currentAtt.Ubicacion = Me.caballo.oidCaballo + System.IO.Path.DirectorySeparatorChar + nombreArchivoCopia 'Al ser ruta relativa se debe guardar en formato UniversalConvert
                ' This relative form is what Load combines with DIR_ADJUNTOS to rebuild the full
                ' path.
                Me.currentAtt.Ubicacion = System.IO.Path.Combine(Me.caballo.oidCaballo, nombreArchivoCopia)
            End If

            Me.currentAtt.CrearActualizarRegistro()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' With an empty path nothing is saved and the form stays open.
            Dim iMsg As InfoMessage = New InfoMessage(ANCHO_MSG, MetodosShared.Traductor.GetTextFor("_intl_MsgDebeSeleccionarAdjunto_"), MetodosShared.Traductor.GetTextFor("_intl_PorFavorSeleccioneUnaImagen_"), InfoMessage.ImagenAMostrar.Information, False, True)
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
