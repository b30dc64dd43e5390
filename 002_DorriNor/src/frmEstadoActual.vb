' Lets the user edit one horse's status flags (active, broken in, castrated, dead, sold with an
' owner, and two user-named custom states) and write them back to the same horse object. The
' constructor keeps the horse, greys out the castration controls for a female, and fills the
' controls from the horse; Load then builds the owner list, sets images, custom labels and date
' formats. Each checkbox handler enables or disables its own date and comment inputs. Saving
' copies every control back to the horse, calls CrearActualizarRegistro and closes with OK, while
' the exit button gives Cancel and the link gives Abort.
Option Strict Off
Option Explicit On
Partial Public Class frmEstadoActual

  ''' <summary>
  ''' The horse being edited; the save handler writes straight into this object, which is the one
  ''' the caller passed in.
  ''' </summary>
  Dim caballo As GalriRel.CCaballo

  Public Sub New(ByRef horse As GalriRel.CCaballo)
    MyBase.New()
    'Llamada necesaria para el Diseñador de Windows Forms.
    InitializeComponent()
    caballo = horse

    ' Only the exact string "Hembra" counts as female; any other value leaves the castration
    ' controls usable.
    If caballo.sexo = "Hembra" Then
      lblCastrado.Enabled = False
      lblComCastrado.Enabled = False
      CheckCastrado.Enabled = False
      TBCastrado.Enabled = False
      SepCastrado.ColorSeparador = Color.Gainsboro
    End If
    ' Runs before Load, so the owner list is still empty when this fills the owner combo's text.
    cargoDatosCaballo() 'Carga los datos del caballo seleccionado

    MetodosShared.Traductor.TranslateForm(Me)

  End Sub

#Region "Formulario Principal"
  ''' <summary>
  ''' Shows or hides the link that closes the form with Abort, so the caller can tell it apart from
  ''' a plain Cancel.
  ''' </summary>
  Public WriteOnly Property PermitirCancelar() As Boolean
    Set(ByVal value As Boolean)
      Me.lnkCancelarTodos.Visible = value
    End Set
  End Property

  Private Sub frmEstadoActual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    UcHorseName1.Caballo = caballo
    ' Rebuilding the owner list here comes after cargoDatosCaballo ran, so the owner name is set
    ' again below once the list exists.
    cargoCombosCriadores()
    If caballo.EstaVendido AndAlso caballo.Propietario <> "Indefinido" Then
      ComboPropietario.Text = GalriRel.CCriador.GetCriadorDeOID(caballo.Propietario).Nombre
    End If

    pbAyuda.Image = MetodosShared.GetEmbeddedImage("Question.png", 30, 30)
    pbCastrado.Image = MetodosShared.GetEmbeddedImage("MachoCastrado.png")
    pbVendido.Image = MetodosShared.GetEmbeddedImage("precio_2.png")
    pbMuerto.Image = MetodosShared.GetEmbeddedImage("muerte.png")
    btnGuardarEstado.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 30, 30)
    btnSalir.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 30, 30)

    ' A blank or whitespace-only setting keeps the label's existing text instead of an empty
    ' caption.
    If MetodosShared.userConfigSettings.NombreEstadoCustom1.Trim() <> "" Then
      lblCustom1.Text = MetodosShared.userConfigSettings.NombreEstadoCustom1
    End If
    If MetodosShared.userConfigSettings.NombreEstadoCustom2.Trim() <> "" Then
      lblCustom2.Text = MetodosShared.userConfigSettings.NombreEstadoCustom2
    End If

    ' The four date pickers share the user's date format so they all show dates the same way.
    fechaCustom1.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
    fechaCustom2.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
    fechaMuerto.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha
    fechaVendido.CustomFormat = MetodosShared.userConfigSettings.FormatoFecha

  End Sub

#End Region

#Region "Metodos Privados"
  Public Sub cargoDatosCaballo()
    ' Fills each section only when its flag is set; the inputs of unset sections keep their state
    ' from the designer and the constructor.
    If caballo.EstaActivo Then CheckActivo.Checked = True
    If caballo.EstaCastrado Then
      CheckCastrado.Checked = True
      lblComCastrado.Enabled = True
      TBCastrado.Enabled = True
      TBCastrado.Text = caballo.comentarioCastrado
    End If
    If caballo.EstaDomado Then
      CheckDomado.Checked = True
      Label1.Enabled = True
      TBDomador.Enabled = True
      TBDomador.Text = caballo.Domador
    End If
    If caballo.EstaMuerto Then
      CheckMuerto.Checked = True
      TBMuerto.Enabled = True
      fechaMuerto.Enabled = True
      fechaMuerto.Value = caballo.FechaMuerto.Date
      TBMuerto.Text = caballo.ComentarioMuerto
    End If
    If caballo.EstaVendido Then
      ' When this assignment changes Checked, CheckVendido_CheckedChanged runs and is what enables
      ' the owner combo, its label and the add-owner button.
      CheckVendido.Checked = True
      fechaVendido.Enabled = True
      TBVendido.Enabled = True
      fechaVendido.Value = caballo.fechavendido.Date
      TBVendido.Text = caballo.ComentarioVendido
      ' "Indefinido" marks a sale with no known owner, so no lookup is tried for it.
      If caballo.Propietario <> "Indefinido" Then
        ComboPropietario.Text = GalriRel.CCriador.GetCriadorDeOID(caballo.Propietario).Nombre
      End If
    End If

    If caballo.EstaCustom1 Then
      CheckCustom1.Checked = True
      TBCustom1.Enabled = True
      fechaCustom1.Enabled = True
      fechaCustom1.Value = caballo.FechaEstadoCustom1.Date
      TBCustom1.Text = caballo.ComentarioEstadoCustom1
    End If
    If caballo.EstaCustom2 Then
      CheckCustom2.Checked = True
      TBCustom2.Enabled = True
      fechaCustom2.Enabled = True
      fechaCustom2.Value = caballo.FechaEstadoCustom2.Date
      TBCustom2.Text = caballo.ComentarioEstadoCustom2
    End If
    Return
  End Sub
#End Region

#Region "Event Handler"

#Region "Muertos"
  ''' <summary>
  ''' This handler and the other checkbox handlers below only toggle Enabled on their section's
  ''' inputs; they never clear values, so text typed before unchecking is still there if the box is
  ''' checked again.
  ''' </summary>
  Private Sub CheckMuerto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMuerto.CheckedChanged
    If CheckMuerto.Checked = True Then
      fechaMuerto.Enabled = True
      TBMuerto.Enabled = True
    Else
      fechaMuerto.Enabled = False
      TBMuerto.Enabled = False
    End If
  End Sub
#End Region

#Region "Vendidos y recuperados"
  Private Sub CheckVendido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckVendido.CheckedChanged
    If CheckVendido.Checked = True Then
      fechaVendido.Enabled = True
      TBVendido.Enabled = True
      ComboPropietario.Enabled = True
      lblNuevoProp.Enabled = True
      btnAgregarPropietario.Enabled = True
    Else
      fechaVendido.Enabled = False
      TBVendido.Enabled = False
      ComboPropietario.Enabled = False
      lblNuevoProp.Enabled = False
      btnAgregarPropietario.Enabled = False
    End If
  End Sub
#End Region

#Region "Castrados y Domados etc..."
  Private Sub CheckCastrado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckCastrado.CheckedChanged
    If CheckCastrado.Checked = True Then
      TBCastrado.Enabled = True
      lblComCastrado.Enabled = True
    Else
      TBCastrado.Enabled = False
      lblComCastrado.Enabled = False
    End If
  End Sub

  Private Sub CheckDomado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckDomado.CheckedChanged
    If CheckDomado.Checked = True Then
      Me.Label1.Enabled = True
      Me.TBDomador.Enabled = True
    Else
      Me.Label1.Enabled = False
      Me.TBDomador.Enabled = False
    End If
  End Sub
#End Region

#Region "Custom1 y Custom2"
  Private Sub CheckCustom1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckCustom1.CheckedChanged
    If CheckCustom1.Checked = True Then
      fechaCustom1.Enabled = True
      TBCustom1.Enabled = True
    Else
      fechaCustom1.Enabled = False
      TBCustom1.Enabled = False
    End If
  End Sub

  Private Sub CheckCustom2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckCustom2.CheckedChanged
    If CheckCustom2.Checked = True Then
      fechaCustom2.Enabled = True
      TBCustom2.Enabled = True
    Else
      fechaCustom2.Enabled = False
      TBCustom2.Enabled = False
    End If
  End Sub
#End Region

#Region "Guardar y Salir"
  ''' <summary>
  ''' Only the checkbox states decide the saved flags; dates and comments of unchecked sections are
  ''' not read.
  ''' </summary>
  Private Sub btnGuardarEstado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardarEstado.Click
    Dim criador As GalriRel.CCriador

    'Activo...
    If CheckActivo.Checked = True Then
      caballo.EstaActivo = True
    Else
      caballo.EstaActivo = False
    End If

    'Doma
    If CheckDomado.Checked = True Then
      caballo.EstaDomado = True
      caballo.Domador = TBDomador.Text.Trim
    Else
      caballo.EstaDomado = False
      caballo.Domador = ""
    End If

    'Estado Muerto
    If CheckMuerto.Checked = True Then
      caballo.EstaMuerto = True
      ' Date drops the time part, so a picker showing 14:30 on a day saves that day at midnight.
      caballo.FechaMuerto = fechaMuerto.Value.Date
      caballo.ComentarioMuerto = TBMuerto.Text.Trim
    Else
      caballo.EstaMuerto = False
      ' Unchecking clears the death comment but leaves FechaMuerto as it was.
      caballo.ComentarioMuerto = ""
    End If

    'Estado Castrado....
    If CheckCastrado.Checked = True Then
      caballo.EstaCastrado = True
      caballo.comentarioCastrado = TBCastrado.Text.Trim
    Else
      ' Unchecking castration keeps the old comentarioCastrado.
      caballo.EstaCastrado = False
    End If
    'Estado Vendido y Propietario...
    If CheckVendido.Checked = True Then
      caballo.EstaVendido = True
      caballo.FechaVendido = fechaVendido.Value.Date
      caballo.ComentarioVendido = TBVendido.Text.Trim
      ' Uses the selected list item, not text typed into the combo; the empty first entry or an
      ' unmatched name ends in "Indefinido" when the lookup returns Nothing.
      criador = GalriRel.CCriador.GetCriadorDeNombre(CStr(ComboPropietario.SelectedItem))
      If Not criador Is Nothing Then
        caballo.Propietario = criador.oidCriador
      Else
        caballo.Propietario = "Indefinido"
      End If
    Else
      ' Unchecking sold leaves the sale date, comment and owner unchanged.
      caballo.EstaVendido = False
    End If
    'Estado Custom1...
    If CheckCustom1.Checked = True Then
      caballo.EstaCustom1 = True
      caballo.FechaEstadoCustom1 = fechaCustom1.Value.Date
      caballo.ComentarioEstadoCustom1 = TBCustom1.Text.Trim
    Else
      caballo.EstaCustom1 = False
      caballo.ComentarioEstadoCustom1 = ""
    End If
    'Estado Custom2...
    If CheckCustom2.Checked = True Then
      caballo.EstaCustom2 = True
      caballo.FechaEstadoCustom2 = fechaCustom2.Value.Date
      caballo.ComentarioEstadoCustom2 = TBCustom2.Text.Trim
    Else
      caballo.EstaCustom2 = False
      caballo.ComentarioEstadoCustom2 = ""
    End If
    ' The record is stored before the dialog result is set, so an exception here leaves the form
    ' open without a result.
    caballo.CrearActualizarRegistro()
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub
#End Region

#Region "Criador"

  Private Sub btnAgregarPropietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarPropietario.Click
    ' The quick-add dialog's text is used whatever way it was closed, then the list is rebuilt to
    ' include any newly added owner.
    Dim tmpFrmQuickCriador As New frmQuickCriador()
    tmpFrmQuickCriador.ShowDialog(Me)
    cargoCombosCriadores()
    ' Reads the typed name from the dialog before Dispose releases its controls.
    ComboPropietario.Text = tmpFrmQuickCriador.TextBox1.Text
    tmpFrmQuickCriador.Dispose()
  End Sub

  Private Sub cargoCombosCriadores()
    Dim Criador As GalriRel.CCriador
    ComboPropietario.Items.Clear()
    ' The empty first entry lets the user pick no owner, which saving turns into "Indefinido".
    ComboPropietario.Items.Add("") 'Agrego un criador vacio...
    For Each Criador In GalriRel.CCriador.GetCriadores(Nothing)
      ComboPropietario.Items.Add(Criador.Nombre)
    Next
  End Sub

#End Region


  Private Sub btnSalir_Click( _
                             ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) _
                             Handles btnSalir.Click
    ' Cancel closes without touching the horse, since all changes are written only in the save
    ' handler.
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub lnkCancelarTodos_LinkClicked( _
                            ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                            Handles lnkCancelarTodos.LinkClicked
    ' Abort is distinct from Cancel so the caller can react to the cancel-all link differently.
    Me.DialogResult = Windows.Forms.DialogResult.Abort
    Me.Close()
  End Sub

#End Region

End Class
