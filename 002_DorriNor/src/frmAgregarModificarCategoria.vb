' Dialog for creating a new categoria or editing an existing one, chosen by which constructor is
' used. On load it fills the image list and image combo, then copies an existing categoria's
' values into the controls. Accept validates the name, writes the controls into the categoria and
' saves it. On success it sets DialogResult to OK and records the saved name; on failure it puts
' the old values back and keeps the dialog open.
Imports GalriRel
Imports CommonUI

Partial Public Class frmAgregarModificarCategoria

    Private currentCategoria As categoria


    ''' <summary>
    ''' Edit mode: the given categoria is kept as currentCategoria and is changed in place on
    ''' accept.
    ''' </summary>
    Public Sub New(ByVal unaC As GalriRel.categoria)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        MetodosShared.Traductor.TranslateForm(Me)
        ' Agregar cualquier inicialización después de la llamada a InitializeComponent()
        Me.currentCategoria = unaC
    End Sub
    ''' <summary>
    ''' Add mode: currentCategoria stays Nothing, so accept builds a new categoria and load shows
    ''' the add icon.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        MetodosShared.Traductor.TranslateForm(Me)

    End Sub

    ''' <summary>
    ''' Set only after a successful save, to the trimmed name, for the caller to read once
    ''' DialogResult is OK.
    ''' </summary>
    Public UltimaCategoria As String

#Region " LOAD "
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim objCategoria As categoria
        If (Me.currentCategoria Is Nothing) Then
            objCategoria = New Categoria
        Else
            ' When editing, the fields below are written into the caller's own categoria before
            ' saving, and are put back if the save fails.
            objCategoria = Me.currentCategoria
        End If
        ' Snapshot of the three fields that accept overwrites, so a failed save can restore them.
        Dim nombreAnterior As String = objCategoria.Nombre
        Dim abreviaturaAnterior As String = objCategoria.Abreviatura
        Dim indiceAnterior As Integer = objCategoria.IndiceImagen

        ' The check runs before any field is assigned, so a blank name leaves the categoria
        ' untouched.
        If txbCategoria.Text.Trim.Length = 0 Then
            Dim aviso As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_Categoria_DebeIngresarElNombreDeLaCategoria_"), InfoMessage.ImagenAMostrar.Information, False, True)
            txbCategoria.SelectAll()
            Exit Sub
        End If

        objCategoria.Nombre = Me.txbCategoria.Text.Trim
        ' With nothing selected in the combo, IndiceImagen keeps its current value.
        If Not (comboImagenes.SelectedItem Is Nothing) Then
            objCategoria.IndiceImagen = CType(comboImagenes.SelectedItem, ImageComboItem).ImageIndex
        End If

        ' A blank abbreviation falls back to the name: name "Norte" with an empty abbreviation
        ' saves "Norte" for both.
        If (Me.txbPeloAbreviado.Text.Trim = "") Then
            objCategoria.Abreviatura = objCategoria.Nombre
        Else
            objCategoria.Abreviatura = Me.txbPeloAbreviado.Text.Trim
        End If

        If objCategoria.CrearActualizarRegistro() Then
            UltimaCategoria = objCategoria.Nombre
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' Any failed save shows the "already exists" text with the attempted name.
            Dim aviso As New InfoMessage(ANCHO_MSG, "CRIO", String.Format(MetodosShared.Traductor.GetTextFor("_intl_Categoria_YaExisteLaCategoria_"), objCategoria.Nombre), InfoMessage.ImagenAMostrar.Information, False, True)
            objCategoria.Nombre = nombreAnterior
            objCategoria.Abreviatura = abreviaturaAnterior
            objCategoria.IndiceImagen = indiceAnterior
            txbCategoria.SelectAll()
            Exit Sub
        End If
    End Sub

    Private Sub frmAgregarModificarPelo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim currentImageList As ImageList
        Dim currentimageC As ImageCombo

        ' The image list and combo are filled before the fields, so the selection below finds its
        ' items.
        currentImageList = Me.ImageListCategorias
        MetodosShared.cargoImageListCategorias(currentImageList, True)
        ImageListCategorias = currentImageList

        currentimageC = comboImagenes
        MetodosShared.cargoComboImagenesCategorias(currentimageC)
        comboImagenes = currentimageC
        If Me.currentCategoria Is Nothing Then
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("agregar.png", 25, 25)
        Else
            btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("Modificar.png", 25, 25)
            txbCategoria.Text = currentCategoria.Nombre
            txbPeloAbreviado.Text = currentCategoria.Abreviatura
            ' -1 means the categoria has no image, so no combo item is selected and the preview is
            ' cleared.
            If Not (currentCategoria.IndiceImagen = -1) Then
                ' Combo items sit one position after their image index, so image index 2 selects
                ' item 3.
                Me.comboImagenes.SelectedItem = Me.comboImagenes.Items(currentCategoria.IndiceImagen + 1)
                Me.pbImagen.Image = MetodosShared.GetEmbeddedImage(currentCategoria.IndiceImagen & "B.png")
            Else
                Me.pbImagen.Image = Nothing
            End If

        End If
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
    End Sub


#End Region

    Private Sub comboImagenes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboImagenes.SelectedIndexChanged
        Dim indice As Integer
        indice = CType(Me.comboImagenes.SelectedItem, ImageComboItem).ImageIndex
        ' The preview file name is the index plus "B.png": index 3 loads "3B.png". The "no image"
        ' item (-1) has no file and clears the preview, as the load does.
        If indice = -1 Then
            Me.pbImagen.Image = Nothing
        Else
            Me.pbImagen.Image = MetodosShared.GetEmbeddedImage(indice & "B.png")
        End If
    End Sub
End Class
