' Creates or edits a horse's semen collection (Colecta) and generates one numbered straw (Pajilla)
' record per new dose. The horse-id constructor starts an empty form, while the Colecta
' constructor fills the fields from the existing record and records its dose count. On accept, the
' form writes the fields into the Colecta and saves it. After a successful save, it creates straw
' records only for doses above the earlier count, then closes with OK.
Option Strict Off
Option Explicit On
Imports CommonUI.FuncionesComboBox

Public Class frmAgregarModificarColecta
    Private currentColecta As GalriRel.Colecta
    Private currentCaballo As String
    ''' <summary>
    ''' Dose count before editing. It stays 0 when adding, so straw numbering starts at 1.
    ''' </summary>
    Private cantPajillasAntes As Integer
    ''' <summary>
    ''' Selects the accept-time formula for how many straws to create.
    ''' </summary>
    Private estoyModificando As Boolean = False
#Region "Constructores"
#Region "Constructor para Agregar Colecta"
    Public Sub New(ByVal oidCaballo As String)
        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        Traductor.TranslateForm(Me)

        currentCaballo = oidCaballo
    End Sub
#End Region
#Region "Constructor para Modificar Colecta"

    ' Constructor con el objeto a modificar
    Public Sub New(ByVal unaColecta As GalriRel.Colecta)
        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        currentColecta = unaColecta
        cantPajillasAntes = unaColecta.CantidadDosis
        ' Stops the count from going below the straws that already exist, so editing can only add
        ' doses.
        nudPajuelas.Minimum = cantPajillasAntes
        txtObservaciones.Text = currentColecta.Observaciones
        txtDiluyente.Text = currentColecta.Diluyente
        txtResponsable.Text = currentColecta.Responsable
        dtpFecha.Value = currentColecta.Fecha
        estoyModificando = True
        Traductor.TranslateForm(Me)
    End Sub

#End Region
#End Region

#Region "Metodos"
    ' Desciprcion: Se cargar, Textos ToolTips, y Resalte.
    Private Sub frmAgregarModificarColecta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFecha.CustomFormat = userConfigSettings.FormatoFecha

        btnAceptar.IconoBoton = GetEmbeddedImage("ok.png", 28, 28)
        btnCancelar.IconoBoton = GetEmbeddedImage("eliminar.png", 28, 28)
        CargarTextosToolTips()
    End Sub

    'Descripcion:cargarTextosToolTips 
    Private Sub CargarTextosToolTips()
        If userConfigSettings.MostrarToolTips Then
        End If
    End Sub

    ' Descripcion: LLamo a cancelar
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
        Me.DialogResult = DialogResult.Cancel
    End Sub
    ' Descripcion: Valido si los datos que complto estoy modificando o estoy incorporando una Colecta
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim cant As Integer
        Dim cont As Integer
        Dim unaPajilla As GalriRel.Pajilla

        ' A count of zero shows a message and saves nothing, leaving the form open.
        If nudPajuelas.Value > 0 Then

            If currentColecta Is Nothing Then
                currentColecta = New GalriRel.Colecta
                currentColecta.oidCaballo = currentCaballo
            End If
            currentColecta.Observaciones = txtObservaciones.Text.Trim
            currentColecta.Diluyente = txtDiluyente.Text.Trim
            currentColecta.Responsable = txtResponsable.Text.Trim
            currentColecta.Fecha = Me.dtpFecha.Value
            currentColecta.CantidadDosis = CType(nudPajuelas.Value, Integer)
            ' Straws are created only if the save returns True, after which idColecta can link
            ' them.
            If currentColecta.CrearActualizarRegistro Then
                If estoyModificando = False Then
                    cant = currentColecta.CantidadDosis - 1
                Else
                    ' Only the added doses get straws. For example, going from 5 to 8 gives 8 - 5
                    ' - 1 = 2, so the loop runs 0 to 2 and creates three straws. An unchanged
                    ' count gives -1, and none are created.
                    cant = (currentColecta.CantidadDosis - cantPajillasAntes) - 1
                End If
                For cont = 0 To cant Step 1
                    unaPajilla = New GalriRel.Pajilla
                    unaPajilla.idColecta = currentColecta.idColecta
                    ' Numbering continues after the existing straws, so the example above gives
                    ' numbers 6, 7 and 8.
                    unaPajilla.Numero = cantPajillasAntes + cont + 1
                    unaPajilla.CrearActualizarRegistro()
                Next
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Else
            MsgBox("Debe ingresar el numero de pajillas resultantes de la Colecta")
        End If
    End Sub
#End Region

End Class
