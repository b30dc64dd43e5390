' Builds a form that creates or edits a CEntrenamiento for the CCaballo passed in. Each
' constructor loads the CCaballo's references, fills the header labels and shows its picture; the
' second constructor also keeps the training being edited. On Load, a radio button is checked
' according to that training, and its CheckedChanged handler builds the matching user control and
' docks it in pnlContenedor. Both user controls receive the same CCaballo and training.
Imports GalriRel

Public Class frmNuevoEntrenamiento

    Private caballoAEntrenar As CCaballo
    ''' <summary>
    ''' Nothing means a new training is being created; Load and both user controls rely on this.
    ''' </summary>
    Private currentTraining As CEntrenamiento

#Region " Constructor "

    Public Sub New(ByVal pCaballo As CCaballo)
        MyBase.New()
        InitializeComponent()
        Traductor.TranslateForm(Me)
        currentTraining = Nothing
        caballoAEntrenar = pCaballo
        ' LeerRef runs before any label is filled, since the labels and Imagenes are read straight
        ' after it.
        caballoAEntrenar.LeerRef()
        ' voy a poner el nombre del caballo y si tiene una foto, que lo muestre
        lblNombre.Text = caballoAEntrenar.Nombre
        lblBU.Text = caballoAEntrenar.BUaMostrar
        lblRP.Text = caballoAEntrenar.RP
        ' For a Date, Nothing is its default value, so a default birth date leaves the age blank.
        If caballoAEntrenar.Nacimiento <> Nothing Then
            ' "/" gives a Double that the Integer assignment rounds, so 547 days gives 1.4986,
            ' which becomes 1, and 548 days gives 1.5014, which becomes 2.
            Dim edad As Integer = System.DateTime.Today.Subtract(caballoAEntrenar.Nacimiento).Days / 365
            lblEdad.Text = edad & " " & Traductor.GetTextFor("_intl_Años_")
        Else
            lblEdad.Text = ""
        End If
        If caballoAEntrenar.Imagenes.Count <> 0 Then
            Dim sPic As String = DIR_IMG & CType(caballoAEntrenar.Imagenes(1), CImagen).Ubicacion
            ' Image.FromFile throws for a missing file, so the picture is only loaded when the
            ' path exists.
            If System.IO.File.Exists(sPic) Then MgPicture1.Imagen = System.Drawing.Image.FromFile(sPic)
        End If
    End Sub

    Public Sub New(ByVal pCaballo As CCaballo, ByVal pEntrenamiento As CEntrenamiento)
        MyBase.New()
        InitializeComponent()
        Traductor.TranslateForm(Me)
        currentTraining = pEntrenamiento
        caballoAEntrenar = pCaballo
        caballoAEntrenar.LeerRef()
        ' voy a poner el nombre del caballo y si tiene una foto, que lo muestre
        lblNombre.Text = caballoAEntrenar.Nombre
        lblBU.Text = caballoAEntrenar.BUaMostrar
        lblRP.Text = caballoAEntrenar.RP
        If caballoAEntrenar.Nacimiento <> Nothing Then
            Dim edad As Integer = System.DateTime.Today.Subtract(caballoAEntrenar.Nacimiento).Days / 365
            lblEdad.Text = edad & " " & Traductor.GetTextFor("_intl_Años_")
        Else
            lblEdad.Text = ""
        End If
        If caballoAEntrenar.Imagenes.Count <> 0 Then
            Dim sPic As String = DIR_IMG & CType(caballoAEntrenar.Imagenes(1), CImagen).Ubicacion
            If System.IO.File.Exists(sPic) Then MgPicture1.Imagen = System.Drawing.Image.FromFile(sPic)
        End If
    End Sub

#End Region

#Region " propiedades "

    ''' <summary>
    ''' Each user control is created at most once and then reused, so switching types keeps what was
    ''' entered.
    ''' </summary>
    Private ucCustom As ucNuevoEntrenamientoCustom
    Private ucResistencia As ucNuevoEntrenamientoResistencia

#End Region

    Private Sub rbTipoEntrenamiento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustom.CheckedChanged, rbResistencia.CheckedChanged
        ' Both radio buttons raise this event, one unchecking and one checking, so the Checked
        ' test skips the unchecking call.
        If sender Is rbResistencia And rbResistencia.Checked Then
            If ucResistencia Is Nothing Then
                ucResistencia = New ucNuevoEntrenamientoResistencia
                ucResistencia.Caballo = caballoAEntrenar
                ucResistencia.EntrenamientoAModificar = currentTraining
                Traductor.TraducirControl(ucResistencia)
            End If
            If Not ucCustom Is Nothing Then
                ' The other control is only removed, not disposed, so it can be added back later.
                If pnlContenedor.Controls.Contains(ucCustom) Then
                    pnlContenedor.Controls.Remove(ucCustom)
                End If
            End If
            If Not pnlContenedor.Controls.Contains(ucResistencia) Then
                ucResistencia.Show()
                pnlContenedor.Controls.Add(ucResistencia)
                ucResistencia.Dock = DockStyle.Fill
            End If
        End If
        If sender Is rbCustom And rbCustom.Checked Then
            If ucCustom Is Nothing Then
                ucCustom = New ucNuevoEntrenamientoCustom
                ucCustom.Caballo = caballoAEntrenar
                ucCustom.EntrenamientoAModificar = currentTraining
                Traductor.TraducirControl(ucCustom)
            End If
            If Not ucResistencia Is Nothing Then
                If pnlContenedor.Controls.Contains(ucResistencia) Then
                    pnlContenedor.Controls.Remove(ucResistencia)
                End If
            End If
            If Not pnlContenedor.Controls.Contains(ucCustom) Then
                ucCustom.Show()
                pnlContenedor.Controls.Add(ucCustom)
                ucCustom.Dock = DockStyle.Fill
            End If
        End If
    End Sub

    Private Sub frmNuevoEntrenamiento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked here raises the handler above, which builds the first panel. A training
        ' whose type is neither value checks no radio button and leaves the panel empty.
        If currentTraining Is Nothing Then
            rbResistencia.Checked = True
        Else
            If currentTraining.TipoDeEntrenamiento = CEntrenamiento.TipoEntrenamiento.Personalizado Then
                rbCustom.Checked = True
            ElseIf currentTraining.TipoDeEntrenamiento = CEntrenamiento.TipoEntrenamiento.Resistencia Then
                rbResistencia.Checked = True
            End If
            ' When editing, the type is locked so the training cannot switch to the other control.
            rbResistencia.Enabled = False
            rbCustom.Enabled = False
        End If
    End Sub

End Class
