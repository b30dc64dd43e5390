' Dialog form that either creates a new Potrero or edits one handed to its constructor. On load it
' translates the form, sets the icons and, when editing, copies the Potrero's fields into the text
' boxes and the three radio groups for water, shade and pasture. Accept copies the controls back
' into that object, or into a new one, and saves it through CrearActualizarRegistro. The form
' closes with OK only when that save returns True. Exit closes with Cancel, so callers can read
' DialogResult to learn whether a save happened.
Imports DorriNor.MetodosShared
Imports CommonUI

Public Class frmCrearPotrero

    ''' <summary>
    ''' Potrero being edited. It is set only by the second constructor, and Nothing means Accept
    ''' builds a new record.
    ''' </summary>
    Private currentPotrero As GalriRel.Potrero

    Public Sub New()
        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()


    End Sub
    ''' <summary>
    ''' Editing constructor. Accept writes into this same instance, so the caller's object already
    ''' holds the new values before the save runs, even when the save then fails.
    ''' </summary>
    Public Sub New(ByVal unP As GalriRel.Potrero)
        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        Me.currentPotrero = unP
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' A name that is empty or only whitespace skips saving and goes to the else branch.
        If Me.txtNombre.Text.Trim.Length > 0 Then
            Dim current As GalriRel.Potrero
            If currentPotrero Is Nothing Then
                current = New GalriRel.Potrero
            Else
                current = currentPotrero
            End If
            current.Nombre = Me.txtNombre.Text.Trim
            ' In each of the three groups, if no radio button is checked the level is left as it
            ' was, which for a new object is whatever Potrero starts with.
            If Me.rbAguaAlto.Checked Then
                current.NivelDeAgua = GalriRel.Potrero.Grado.Bueno
            ElseIf Me.rbAguaMedio.Checked Then
                current.NivelDeAgua = GalriRel.Potrero.Grado.Medio
            ElseIf Me.rbAguaBajo.Checked Then
                current.NivelDeAgua = GalriRel.Potrero.Grado.Bajo
            End If
            If Me.rbSombraAlto.Checked Then
                current.NivelDeSombra = GalriRel.Potrero.Grado.Bueno
            ElseIf Me.rbSombraMedio.Checked Then
                current.NivelDeSombra = GalriRel.Potrero.Grado.Medio
            ElseIf Me.rbSombraBajo.Checked Then
                current.NivelDeSombra = GalriRel.Potrero.Grado.Bajo
            End If
            If Me.rbPasturaAlto.Checked Then
                current.NivelDePastura = GalriRel.Potrero.Grado.Bueno
            ElseIf Me.rbPasturaMedio.Checked Then
                current.NivelDePastura = GalriRel.Potrero.Grado.Medio
            ElseIf Me.rbPasturaBajo.Checked Then
                current.NivelDePastura = GalriRel.Potrero.Grado.Bajo
            End If

            current.Superficie = Me.numTxtSuperficie.Value
            current.Topografia = Me.txtTopografia.Text.Trim
            current.Pasturas = Me.txtPastura.Text.Trim
            current.Observaciones = Me.txtObservaciones.Text.Trim

            ' Only a True result closes the form. On False the dialog stays open with the entered
            ' data, so the user can change the name and try again.
            If DirectCast(current, GalriRel.ObjetoPersistente).CrearActualizarRegistro Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_pot_YaExistePotrero_"), InfoMessage.ImagenAMostrar.Information, False, True) 'ya existe potrero con el mismo nombre
            End If
        Else
            ' No name was entered, so nothing is saved and the form stays open.
            Dim msg As New InfoMessage(ANCHO_MSG, "CRIO", MetodosShared.Traductor.GetTextFor("_intl_pot_DebeIngresarNomobrePotrero_"), InfoMessage.ImagenAMostrar.SomethingWrong, False, True)
        End If
        
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Cancel tells the caller that nothing was saved.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmCrearPotrero_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Translation runs first, before the icons are set and any record values are loaded into
        ' the controls.
        MetodosShared.Traductor.TranslateForm(Me)
        numTxtSuperficie.BorderStyle = BorderStyle.FixedSingle

        pboxAgua.Image = MetodosShared.GetEmbeddedImage("water.png", 28, 28)
        pboxPastura.Image = MetodosShared.GetEmbeddedImage("grass2.png", 28, 28)
        pboxSombra.Image = MetodosShared.GetEmbeddedImage("tree-icon.png", 28, 28)
        btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 28, 28)
        btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 28, 28)

        ' Controls are filled only when editing. A new record starts from the designer's default
        ' control values.
        If Not currentPotrero Is Nothing Then
            Me.txtTopografia.Text = currentPotrero.Topografia
            Me.txtNombre.Text = currentPotrero.Nombre
            Me.numTxtSuperficie.Value = currentPotrero.Superficie
            Me.txtPastura.Text = currentPotrero.Pasturas
            Me.txtObservaciones.Text = currentPotrero.Observaciones
            ' Any level other than Bajo or Bueno is shown as Medio.
            If currentPotrero.NivelDeAgua = GalriRel.Potrero.Grado.Bajo Then
                Me.rbAguaBajo.Checked = True
            ElseIf currentPotrero.NivelDeAgua = GalriRel.Potrero.Grado.Bueno Then
                Me.rbAguaAlto.Checked = True
            Else
                Me.rbAguaMedio.Checked = True
            End If
            If currentPotrero.NivelDeSombra = GalriRel.Potrero.Grado.Bajo Then
                Me.rbSombraBajo.Checked = True
            ElseIf currentPotrero.NivelDeSombra = GalriRel.Potrero.Grado.Bueno Then
                Me.rbSombraAlto.Checked = True
            Else
                Me.rbSombraMedio.Checked = True
            End If
            If currentPotrero.NivelDePastura = GalriRel.Potrero.Grado.Bajo Then
                Me.rbPasturaBajo.Checked = True
            ElseIf currentPotrero.NivelDePastura = GalriRel.Potrero.Grado.Bueno Then
                Me.rbPasturaAlto.Checked = True
            Else
                Me.rbPasturaMedio.Checked = True
            End If
        End If
    End Sub
End Class
