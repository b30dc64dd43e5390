Imports CommonUI
Imports GalriRel
Imports DorriNor.MetodosShared

Public Class frmReproduccion
    Inherits VentanaBase

    ''' <summary>
    ''' cab must not be Nothing, because Load reads its Sexo. It is kept here and applied to the
    ''' controls in Load.
    ''' </summary>
    Public Sub New(ByVal cab As CCaballo)
        'NOTA PARA DESARROLLADORES:
        'Si modifica este procedimiento utilizando el Diseñador de Windows Forms, 
        'asegúrese de no modificar el código que aparece dentro de la región de código generado automáticamente.
        InitializeComponent()

        currentHorse = cab

        CargarImageList()
    End Sub

#Region "Private Variables"
    Private currentHorse As CCaballo
#End Region

#Region "Eventos"

    Private Sub frmReproduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcHorseName1.Caballo = Me.currentHorse

        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 25, 25)

        Me.PictureBox1.Image = GetEmbeddedImage("reproduction.png")

        ' Only the exact value "Macho" selects the stallion pages. Any other value shows the
        ' reproductive-check page instead.
        If currentHorse.Sexo = "Macho" Then
            Me.UcColectasReproductor1.Caballo = Me.currentHorse
            Me.UcListaDeEsperaReproductor1.Caballo = Me.currentHorse
            TabControlReproduccion.TabPages.Remove(TabPageRevision)
            ' Windows shows the page that takes the removed selected page's place; Mono leaves it hidden.
            TabControlReproduccion.SelectedTab.Show()
        Else
            Me.UcControlReproductivo1.Caballo = Me.currentHorse
            TabControlReproduccion.TabPages.Remove(TabPageReproductor)
            TabControlReproduccion.TabPages.Remove(TabPageListaEspera)
        End If

        Me.UcServicios1.Caballo = Me.currentHorse

        ' This runs last, so it only translates the captions of the pages still left in the tab
        ' control.
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub CargarImageList()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

#End Region

End Class
