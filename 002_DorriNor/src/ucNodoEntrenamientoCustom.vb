' A user control that shows one training exercise row over a rounded gradient background, with a
' rating combo box, a comment box and a save button. Assigning Ejercicio loads the row's rating
' and observations into the inputs. Editing either input marks the control unsaved and enables the
' button. Clicking the button writes the inputs back into the row, and IsYaGuardado exposes the
' saved flag to callers.
Imports GalriRel.EsquemaEntrenamiento
Imports CRIOReporting.PrintingLogicCommon
Imports System.Drawing.Drawing2D


Public Class ucNodoEntrenamientoCustom
    Inherits System.Windows.Forms.UserControl

#Region "Campos Privados"
    Private _ColorInicial As Color
    Private _ColorFinal As Color
    Private m_textoLabel As String = "<Ejercicio>"
    Private m_Ejercicio As EjerciciosRow
    ''' <summary>
    ''' Starts True, so a control with no exercise assigned reports itself as saved; the edit
    ''' handlers set it False, and saving or assigning an exercise sets it True.
    ''' </summary>
    Private m_YaGuardado As Boolean = True
#End Region

#Region "Aliases"
    Public ReadOnly Property IsYaGuardado() As Boolean
        Get
            Return m_YaGuardado
        End Get
    End Property
#End Region

#Region "Constructor de clase"
    Sub New()
        ' Double buffering with AllPaintingInWmPaint and UserPaint lets OnPaint draw the whole
        ' surface without flicker; SupportsTransparentBackColor is what allows the transparent
        ' BackColor set below.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = Color.Transparent
        _ColorInicial = Color.AliceBlue
        _ColorFinal = Color.LightSteelBlue
    End Sub
#End Region

#Region "Propiedades Publicas"
    Public Property TextoLabel() As String
        Get
            Return m_textoLabel
        End Get
        Set(ByVal Value As String)
            m_textoLabel = Value
            ' The field's default "<Ejercicio>" never reaches the label until this setter runs.
            lblNombreEjercicio.Text = Value
        End Set
    End Property


    Public Property Ejercicio() As EjerciciosRow
        Get
            Return m_Ejercicio
        End Get
        Set(ByVal Value As EjerciciosRow)
            m_Ejercicio = Value
            ' Assigning Nothing stores it but leaves the inputs, saved flag and button as they
            ' were.
            If m_Ejercicio IsNot Nothing Then
                ' The rating is matched as a string against the items "1" to "10". Setting these
                ' controls can raise the change handlers below, which clear the saved flag and
                ' enable the save button, so both are set back below.
                cbValoracion.SelectedItem = m_Ejercicio.ValueValoracion.ToString
                txtComentario.Text = m_Ejercicio.ValueObservaciones
                m_YaGuardado = True
                btnGuardarNodo.Enabled = False
            End If
        End Set
    End Property

#End Region

#Region "Eventos"
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        Dim r As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)

        ' Width and height are reduced by 1 so the right and bottom border edges fall inside the
        ' control; 10 is the corner radius.
        DrawFilledHalfRoundedRect(e.Graphics, Pens.DarkBlue, r.X, r.Y, r.Width - 1, r.Height - 1, 10, _ColorInicial, _ColorFinal, LinearGradientMode.ForwardDiagonal, TipoDeRectangulo.Redondeado)
    End Sub

    Private Sub MGBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Refresh repaints at once so the gradient follows the new size, while EnabledChanged only
        ' invalidates and waits for the next paint message.
        Me.Refresh()
    End Sub

    Private Sub MGBar_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        Me.Invalidate()
    End Sub

    Private Sub btnGuardarNodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarNodo.Click
        ' With no exercise assigned the click does nothing and the button stays enabled.
        If m_Ejercicio IsNot Nothing Then
            ' An empty rating selection is stored as 0.
            m_Ejercicio.ValueObservaciones = txtComentario.Text.Trim
            If cbValoracion.SelectedItem IsNot Nothing Then
                m_Ejercicio.ValueValoracion = cbValoracion.SelectedItem
            Else
                m_Ejercicio.ValueValoracion = 0
            End If
            m_YaGuardado = True
            btnGuardarNodo.Enabled = False
        End If
    End Sub

#End Region


    Private Sub txtComentario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComentario.TextChanged
        ' Fires for programmatic text changes too, which is why the Ejercicio setter restores the
        ' flag afterwards.
        m_YaGuardado = False
        btnGuardarNodo.Enabled = True
    End Sub

    Private Sub cbValoracion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbValoracion.SelectedIndexChanged
        m_YaGuardado = False
        btnGuardarNodo.Enabled = True
    End Sub

    Private Sub ucNodoEntrenamientoCustom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The button shows only a 21 by 21 icon and stays disabled until an input changes;
        ' Label2's designer text serves as the key for its translation.
        btnGuardarNodo.IconoBoton = MetodosShared.GetEmbeddedImage("Disk.png", 21, 21)
        btnGuardarNodo.Text = ""
        btnGuardarNodo.Enabled = False

        Label2.Text = MetodosShared.Traductor.GetTextFor(Label2.Text)
    End Sub
End Class
