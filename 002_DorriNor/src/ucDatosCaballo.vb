' A user control that shows one horse's record. Assigning CaballoAMostrar casts the value to
' CCaballo and calls CargarDatosCaballo, which fills the labels, text boxes and picture boxes and
' then calls CargarEstadoCaballo to lay out the status group. Status rows (castrated, dead, sold
' and two custom states) are stacked top-down, so only the states that apply are shown and no gaps
' are left. The edit link passes _caballo to frmModificarCaballo and redraws from _caballo when
' the dialog returns OK. Date formats and the custom state and category captions come from the
' shared userConfigSettings object.
Imports System.Windows.Forms
Imports System.Drawing

Imports GalriRel

Public Class ucDatosCaballo
    Inherits System.Windows.Forms.UserControl

#Region " Fields "
    Private imagenMachoCastrado As Image
    Private imagenMuerto As Image

#End Region 'Fields
#Region " Constructors "

    Public Sub New()

        ' Double buffering and ResizeRedraw make the control paint off-screen and repaint on every
        ' resize. SupportsTransparentBackColor has to be set before BackColor is made Transparent
        ' below, because WinForms rejects a transparent back color on a control without that
        ' style.
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        BackColor = Color.Transparent
        ' The status icons are loaded once here. After this, CargarEstadoCaballo only moves their
        ' picture boxes and shows or hides them.
        imagenMachoCastrado = GetEmbeddedImage("MachoCastrado.png")
        imagenMuerto = GetEmbeddedImage("muerte.png")
        pbCastrado.Image = imagenMachoCastrado
        pbMuerto.Image = imagenMuerto
        pbVendido.Image = GetEmbeddedImage("precio_2.png")

    End Sub

#End Region 'Constructors

#Region " Properties "

    Private _caballo As CCaballo

    ''' <summary>
    ''' The property is typed Object, but the setter casts with CType, so a value that is not a
    ''' CCaballo throws InvalidCastException. Assigning Nothing hides only the status group, and
    ''' every other field keeps the text of the previously shown horse.
    ''' </summary>
    Public Property CaballoAMostrar() As Object
        Get
            Return _caballo
        End Get
        Set(ByVal Value As Object)
            _caballo = CType(Value, CCaballo)
            CargarDatosCaballo()
        End Set
    End Property

#End Region 'Properties
#Region " Methods "

    Private Sub CargarEstadoCaballo(ByRef cab As CCaballo)
        grpEstadoActual.Visible = True
        ' Y is the top of the next status row. Each state that applies puts its labels at Y, lifts
        ' its icon 2 or 4 pixels to line it up with the text, and adds 20. For example, a horse
        ' that is castrated and sold gets rows at 20 and 40, Y ends at 60, and the group height
        ' becomes 65.
        Dim Y As Integer = 20
        If cab.EstaCastrado Then
            lblDescCastrado.Location = New Point(lblDescCastrado.Location.X, Y)
            lblDescCastrado.Text = cab.ComentarioCastrado
            pbCastrado.Visible = True
            pbCastrado.Location = New Point(pbCastrado.Location.X, Y - 4)
            lblDescCastrado.Visible = True
            Y += 20
        Else
            pbCastrado.Visible = False
            lblDescCastrado.Visible = False
        End If

        If cab.EstaMuerto Then
            lblFechaMuerto.Text = cab.FechaMuerto.ToString(userConfigSettings.FormatoFecha)
            lblDescMuerto.Text = cab.ComentarioMuerto
            pbMuerto.Location = New Point(pbMuerto.Location.X, Y - 2)
            lblFechaMuerto.Location = New Point(lblFechaMuerto.Location.X, Y)
            lblDescMuerto.Location = New Point(lblDescMuerto.Location.X, Y)
            pbMuerto.Visible = True
            lblFechaMuerto.Visible = True
            lblDescMuerto.Visible = True
            Y += 20
        Else
            pbMuerto.Visible = False
            lblFechaMuerto.Visible = False
            lblDescMuerto.Visible = False
        End If

        If cab.EstaVendido Then
            lblFechaVendido.Text = cab.FechaVendido.ToString(userConfigSettings.FormatoFecha)
            lblDescVendido.Text = cab.ComentarioVendido
            pbVendido.Location = New Point(pbVendido.Location.X, Y - 2)
            lblFechaVendido.Location = New Point(lblFechaVendido.Location.X, Y)
            lblDescVendido.Location = New Point(lblDescVendido.Location.X, Y)
            pbVendido.Visible = True
            lblFechaVendido.Visible = True
            lblDescVendido.Visible = True
            Y += 20
        Else
            pbVendido.Visible = False
            lblFechaVendido.Visible = False
            lblDescVendido.Visible = False
        End If

        ' The custom states have no icon, and their caption is the state name set in the user
        ' configuration.
        If cab.EstaCustom1 Then
            lblCustom1.Text = userConfigSettings.NombreEstadoCustom1
            lblDescCustom1.Text = cab.ComentarioEstadoCustom1
            lblCustom1.Location = New Point(lblCustom1.Location.X, Y)
            lblDescCustom1.Location = New Point(lblDescCustom1.Location.X, Y)
            lblCustom1.Visible = True
            lblDescCustom1.Visible = True
            Y += 20
        Else
            lblCustom1.Visible = False
            lblDescCustom1.Visible = False
        End If

        If cab.EstaCustom2 Then
            lblCustom2.Text = userConfigSettings.NombreEstadoCustom2
            lblDescCustom2.Text = cab.ComentarioEstadoCustom2
            lblCustom2.Location = New Point(lblCustom2.Location.X, Y)
            lblDescCustom2.Location = New Point(lblDescCustom2.Location.X, Y)
            lblCustom2.Visible = True
            lblDescCustom2.Visible = True
            Y += 20
        Else
            lblCustom2.Visible = False
            lblDescCustom2.Visible = False
        End If
        ' If no state applies, Y is still 20 and the group is hidden again, even though it was
        ' made visible at the start.
        If Y = 20 Then
            grpEstadoActual.Visible = False
        Else
            grpEstadoActual.Height = Y + 5
        End If
    End Sub
    Private Sub CargarDatosCaballo()
        If Not _caballo Is Nothing Then
            Me.lblNombre.Text = _caballo.Nombre
            ' Sexo is compared after ToUpper, so the case of the stored value does not matter. Any
            ' value other than these two leaves the previous icon on the label.
            If _caballo.Sexo.ToUpper = "HEMBRA" Then
                Me.lblNombre.Icono = GetEmbeddedImage("Hembra.png", 35, 35)
            ElseIf _caballo.Sexo.ToUpper = "MACHO" Then
                Me.lblNombre.Icono = GetEmbeddedImage("Macho.png", 35, 35)
            End If
            Me.LabelBU.Text = _caballo.BUaMostrar

            ' With "Indefinido" the lookup is skipped and the box is cleared.
            If _caballo.Criador <> "Indefinido" Then
                Me.LabelCriador.Text = CCriador.GetCriadorDeOID(_caballo.Criador).Nombre
            Else
                Me.LabelCriador.Text = ""
            End If

            ' Propietario, like Criador, holds an OID that is resolved to a display name through
            ' CCriador.GetCriadorDeOID.
            If _caballo.Propietario <> "Indefinido" Then
                Me.LabelPropietario.Text = CCriador.GetCriadorDeOID(_caballo.Propietario).Nombre
            Else
                Me.LabelPropietario.Text = ""
            End If
            Me.LabelCabaña.Text = _caballo.Cabaña
            Me.LabelDescripcion.Text = _caballo.Descripcion

            ' An unset birth date is the default DateTime value. It is shown as an empty date mask
            ' instead of a formatted date.
            If _caballo.Nacimiento.Date = Nothing Then
                LabelNacimiento.Text = "  /  /  "
            Else : LabelNacimiento.Text = _caballo.Nacimiento.ToString(userConfigSettings.FormatoFecha)
            End If

            cargoPelosYSeñas(LabelPelo, _caballo)
            Me.LabelRP.Text = _caballo.RP
            ' When the horse is not tamed, the tamer box is hidden but its old text is not
            ' cleared.
            If _caballo.EstaDomado Then
                Me.LabelDomador.Text = _caballo.Domador
                LabelDomador.Visible = True
            Else
                LabelDomador.Visible = False
            End If
            Me.lblADN.Text = _caballo.RegistroADN
            Me.LabelMicrochip.Text = _caballo.Microchip

            If Not _caballo.Categoria Is Nothing Then
                ' An IndiceImagen of -1 means the category has no image, so the abbreviation and
                ' name are shown as text instead. Otherwise the index picks a resource, for
                ' example index 3 loads "3B.png" scaled to 16x16.
                If _caballo.Categoria.IndiceImagen <> -1 Then
                    lblNombreCategoria.Text = _caballo.Categoria.Nombre
                    Me.pbCategoria.Image = GetEmbeddedImage(_caballo.Categoria.IndiceImagen.ToString & "B.png", 16, 16)
                Else
                    lblNombreCategoria.Text = _caballo.Categoria.Abreviatura & " - " & _caballo.Categoria.Nombre
                    pbCategoria.Image = Nothing
                End If
            Else
                lblNombreCategoria.Text = ""
                pbCategoria.Image = Nothing
            End If

            Me.LabelRaza.Text = _caballo.Raza


            CargarEstadoCaballo(_caballo)
        Else
            grpEstadoActual.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds one line from the upper-cased coat and the trimmed head, body and leg marks, joined
    ''' with ", " and skipping blank parts. For example, Pelo "zaino" with SeñasCabeza " estrella "
    ''' and the other marks blank gives "ZAINO, estrella". The EndsWith check avoids a doubled
    ''' separator when the text already ends with ", ".
    ''' </summary>
    Private Sub cargoPelosYSeñas(ByRef Label As TextBox, ByRef cab As CCaballo)
        Dim txt As String = ""
        If cab.Pelo <> "" Then txt = cab.Pelo.ToUpper
        If cab.SeñasCabeza.Trim <> "" Then
            If (txt.Length = 0 Or txt.EndsWith(", ")) Then
                txt = txt & cab.SeñasCabeza.Trim
            Else
                txt = txt & ", " & cab.SeñasCabeza.Trim
            End If
        End If
        If cab.SeñasCuerpo.Trim <> "" Then
            If (txt.Length = 0 Or txt.EndsWith(", ")) Then
                txt = txt & cab.SeñasCuerpo.Trim
            Else
                txt = txt & ", " & cab.SeñasCuerpo.Trim
            End If
        End If
        If cab.SeñasPatas.Trim <> "" Then
            If (txt.Length = 0 Or txt.EndsWith(", ")) Then
                txt = txt & cab.SeñasPatas.Trim
            Else
                txt = txt & ", " & cab.SeñasPatas.Trim
            End If
        End If
        Label.Text = txt
    End Sub

    Private Sub lnkEditarInformacion_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEditarInformacion.LinkClicked
        Dim frm As New frmModificarCaballo(_caballo)
        ' ShowDialog does not dispose the form when it closes, so it is disposed explicitly
        ' whatever the result.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            CargarDatosCaballo()
        End If
        frm.Dispose()
    End Sub

    Private Sub ucDatosCaballo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The category caption is replaced only when a configuration exists and the configured
        ' name is not blank. Otherwise the caption set in the designer stays.
        If Not userConfigSettings Is Nothing Then
            If userConfigSettings.NombreCategoría.Trim.Length <> 0 Then
                Me.lblCategoria.Text = userConfigSettings.NombreCategoría & " :"
            End If
        End If

    End Sub

#End Region 'Methods

End Class
