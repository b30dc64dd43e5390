' Shows a collection of photo records one at a time, with left and right buttons stepping a
' 1-based position through it. cargoImagenes must be called first: it sets the collection and
' resets the buttons, labels and position that the click handlers then rely on. Each photo is read
' from disk under DIR_IMG and passed to cargoImagenEnRecuadro, which fits it into a fixed box and
' disposes the image it replaces. If the file is missing, an error label takes the picture's
' place. With no photos, a link lets the user add one and then reloads the collection.
Imports System.IO
Imports GalriRel
Imports HelperFunctions.MetodosShared

Public Class VisorDeImagenes
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Visual Basic Collection, indexed from 1; nro is the current position, from 1 to Count, or 0
    ''' when the collection is empty.
    ''' </summary>
    Public imagenes As Collection
    Public nro As Integer

    Public nombreDelCaballo As String
    Public idCaballo As String

    ''' <summary>
    ''' Box size that every photo is fitted into; it also sizes the error label and the add link.
    ''' </summary>
    Private anchoOriginal As Integer = 284
    Private altoOriginal As Integer = 209

    Dim imgDerecha As Image = GetEmbeddedImage("Derecha.png", 34, 34)
    Dim imgIzquierda As Image = GetEmbeddedImage("Izquierda.png", 34, 34)

    ''' <summary>
    ''' True only while PictureBox1 holds a photo read from disk, so the enlarge dialog opens only
    ''' then.
    ''' </summary>
    Dim hayImagenCargada As Boolean = False


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'Llamada necesaria para el Diseñador de Windows Forms
        InitializeComponent()

        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        Me.BackColor = Color.Transparent

        ' Centers the 100-pixel label vertically: 5 + (209 - 100) / 2 = 59.5, which converts to
        ' 60.
        lblError.Location = New Point(10, 5 + ((altoOriginal - 100) / 2))
        lblError.Size = New Size(anchoOriginal - 10, 100)

        lnkAgregarFoto.Location = New Point(10, 10)
        lnkAgregarFoto.Size = New Size(anchoOriginal - 10, altoOriginal - 10)

    End Sub

#End Region


    Public Sub cargoImagenes(ByVal fotos As Collection)

        imagenes = Nothing
        imagenes = fotos
        ' The old image is detached before it is disposed, so the box never paints a disposed
        ' image.
        Dim imagenPrevia As Image = PictureBox1.Image
        PictureBox1.Image = Nothing
        If imagenPrevia IsNot Nothing Then imagenPrevia.Dispose()
        PictureBox1.BackColor = Color.WhiteSmoke
        ButtonIzq.IconoBoton = imgIzquierda
        ' The display always starts at the first photo, so there is nothing to the left.
        Me.ButtonIzq.Enabled = False
        ButtonDer.IconoBoton = imgDerecha


        ' fotos must not be Nothing, since Count is read here.
        If Me.imagenes.Count > 0 Then
            lnkAgregarFoto.Visible = False

            Me.nro = 1
            labelTotalFotos.Text = imagenes.Count
            Dim imagen As CImagen = imagenes.Item(1)

            ' A missing file shows only the error label, but the date and description below are
            ' still filled in.
            If File.Exists(DIR_IMG & imagen.Ubicacion) Then
                lblError.Visible = False
                Me.PictureBox1.Visible = True
                hayImagenCargada = True

                cargoImagenEnRecuadro(System.Drawing.Image.FromFile(DIR_IMG + imagen.Ubicacion))

            Else
                lblError.Visible = True
                Me.PictureBox1.Visible = False
                hayImagenCargada = False
            End If

            Me.LabelFecha.Text = imagen.Fecha.Date
            Me.TextBoxDescripcion.Text = imagen.Descripcion

            LabelNroFotos.Text = 1
            If imagenes.Count > 1 Then
                Me.ButtonDer.Enabled = True
            Else
                ButtonDer.Enabled = False
            End If

        Else
            lnkAgregarFoto.Visible = True
            PictureBox1.Location = New Point(5, 5)
            PictureBox1.Size = New Size(anchoOriginal, altoOriginal)

            lblError.Visible = False
            hayImagenCargada = False

            nro = 0
            LabelNroFotos.Text = 0
            labelTotalFotos.Text = 0
            LabelFecha.Text = ""
            TextBoxDescripcion.Text = ""
            ButtonDer.Enabled = False

        End If



    End Sub


    Private Sub ButtonDer_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles ButtonDer.Click

        ' Ignores a click once the last photo is shown.
        If nro >= imagenes.Count Then
            Exit Sub
        End If

        nro = nro + 1
        LabelNroFotos.Text = nro

        ' Reaching the last photo disables further forward steps.
        If (nro = imagenes.Count) Then
            ButtonDer.Enabled = False
        End If
        Dim imagen As CImagen = imagenes.Item(nro)
        ButtonIzq.Enabled = True

        If File.Exists(DIR_IMG & imagen.Ubicacion) Then
            lblError.Visible = False
            Me.PictureBox1.Visible = True
            hayImagenCargada = True
            Dim aux As Image

            ' The new image is owned by cargoImagenEnRecuadro from here on, which disposes it when
            ' the next one replaces it.
            aux = Image.FromFile((DIR_IMG + imagen.Ubicacion))
            cargoImagenEnRecuadro(aux)
        Else

            lblError.Visible = True
            Me.PictureBox1.Visible = False
            hayImagenCargada = False

        End If

        Me.LabelFecha.Text = imagen.Fecha.Date
        Me.TextBoxDescripcion.Text = imagen.Descripcion

    End Sub

    Private Sub ButtonIzq_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles ButtonIzq.Click

        ' Ignores a click at the first photo or when the collection is empty.
        If nro <= 1 Then
            Exit Sub
        End If
        nro = nro - 1
        LabelNroFotos.Text = nro

        If (nro = 1) Then
            ButtonIzq.Enabled = False
        End If
        Dim imagen As CImagen = imagenes.Item(nro)
        ButtonDer.Enabled = True

        If File.Exists(DIR_IMG & imagen.Ubicacion) Then
            lblError.Visible = False
            Me.PictureBox1.Visible = True
            hayImagenCargada = True
            cargoImagenEnRecuadro(System.Drawing.Image.FromFile(DIR_IMG + imagen.Ubicacion))
        Else

            lblError.Visible = True
            Me.PictureBox1.Visible = False
            hayImagenCargada = False

        End If

        Me.LabelFecha.Text = imagen.Fecha.Date
        Me.TextBoxDescripcion.Text = imagen.Descripcion

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click
        If hayImagenCargada Then
            ' The dialog receives the image currently shown, not a fresh copy from disk.
            Dim frmAmpliarImagen As New frmAmpliarImagen(PictureBox1.Image, nombreDelCaballo)
            frmAmpliarImagen.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Resets the box to its original size and swaps in the image. It then scales the box to keep
    ''' the aspect ratio. For an 800x400 photo, the ratio is 0.5 and the width needed is 209 / 0.5 =
    ''' 418, which exceeds 284, so the box becomes 284x142. For a 300x600 photo, the ratio is 2 and
    ''' the width is 104.5, converted to 104, so the box is 104x209.
    ''' </summary>
    Private Sub cargoImagenEnRecuadro(ByVal imagen As Image)

        Dim nSza As New Size 'Tamaño original del picture
        nSza.Height = altoOriginal
        nSza.Width = anchoOriginal
        PictureBox1.Size = nSza

        Dim anterior As Image = PictureBox1.Image
        PictureBox1.Image = imagen
        If anterior IsNot Nothing AndAlso anterior IsNot imagen Then anterior.Dispose()

        Dim dSza As New Size 'Tamaño del displacement
        Dim nSzi As New Size 'Tamaño de la imagen guardada
        dSza = PictureBox1.Size
        nSzi = PictureBox1.Image.Size

        Dim anchoNuevo As Integer

        Dim relacion As Double = nSzi.Height / nSzi.Width
        anchoNuevo = dSza.Height / relacion


        If (anchoNuevo > nSza.Width) Then
            ' Central el Width
            anchoNuevo = nSza.Width
            PictureBox1.Width = nSza.Width
            PictureBox1.Height = nSza.Width * relacion
        Else
            PictureBox1.Width = anchoNuevo
        End If


        ' Centers horizontally within a 305-pixel span, not anchoOriginal. A 284-wide box gets a
        ' left edge of 10, and a 104-wide box gets 100.
        Dim pFoto As New Point(((305 - anchoNuevo) / 2), 10)
        PictureBox1.Location = pFoto

    End Sub

    Private Sub lnkAgregarFoto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAgregarFoto.LinkClicked

        ' idCaballo must be assigned before the link is clicked.
        If idCaballo.Trim.Length > 0 Then
            Dim caballo As New CCaballo(idCaballo)
            caballo.LeerRegistro()
            Dim frmAgregarModificarImagen As New frmAgregarModificarImagen(caballo, 1)
            If frmAgregarModificarImagen.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Reloads the horse's references so the new photo is included, then restarts the
                ' display at the first photo.
                caballo.LeerRef()
                cargoImagenes(caballo.Imagenes)
            End If
        End If

    End Sub
End Class
