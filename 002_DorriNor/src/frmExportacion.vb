' Shows a list of horses, lets the user check some of them, and exports the checked ones to a
' compressed file. cargoLista fills ListView1 from CCaballo queries, narrowed by the search
' options' group oids and filter, and ListView1_ItemCheck keeps a running count of checked rows in
' Label3. The export runs exportoCaballos on its own thread. That thread asks for a file name on
' the form's thread, passes each checked horse to ExportoArbol, then writes, resets and compresses
' the ComponentXML data. The UI thread and the worker share only the estaCancelado flag, which the
' worker reads before each horse.
Imports CommonUI
Imports GalriRel

Public Class frmExportacion

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        cargoLista(Nothing)
        Label3.Text = "0"
        Traductor.TranslateForm(Me)
        btnCancelar.Visible = False
    End Sub

    ''' <summary>
    ''' Running count of checked rows, kept by ListView1_ItemCheck and reset whenever the list is
    ''' reloaded.
    ''' </summary>
    Dim cantChequeados As Integer = 0
    ''' <summary>
    ''' Set by btnCancelar on the UI thread and read by the export thread; only the cancelled branch
    ''' of exportoCaballos sets it back to False.
    ''' </summary>
    Dim estaCancelado As Boolean = False
    Public threadExp As System.Threading.Thread

#Region " Metodos Propios "

    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck
        ' ItemCheck fires before the change, so CurrentValue is the old state: Unchecked means the
        ' row is becoming checked. For example, checking three rows and unchecking one leaves the
        ' label at 2.
        If e.CurrentValue = CheckState.Unchecked Then
            Dim myfont As New System.Drawing.Font(ListView1.Font, FontStyle.Bold)
            ListView1.Items(e.Index()).Font = myfont
            cantChequeados = cantChequeados + 1

        ElseIf e.CurrentValue = CheckState.Checked Then
            Dim myfont As New System.Drawing.Font(ListView1.Font, FontStyle.Regular)
            ListView1.Items(e.Index()).Font = myfont
            cantChequeados = cantChequeados - 1
        End If
        Label3.Text = cantChequeados
    End Sub

    Private Sub cargoLista(ByVal pFiltro As MGFiltro)
        ListView1.Items.Clear()
        ListView1.BeginUpdate()
        ' The list was just emptied, so the count restarts at zero to match.
        cantChequeados = 0
        Dim c As CCaballo
        Dim oids As String
        Dim col As Collection
        ' When the search options give no oid string, every horse passing the filter is loaded;
        ' otherwise the oids further narrow the query.
        oids = MgOpcionesBusqueda1.GetOidsCaballosDelGrupo
        If oids Is Nothing Then
            col = CCaballo.GetCaballos(pFiltro)
        Else
            col = CCaballo.GetCaballosFiltrados(pFiltro, oids)
        End If


        For Each c In col
            Dim lvi As New ListViewItem
            lvi.Text = c.Nombre
            lvi.Tag = c
            lvi.SubItems.Add(c.BUaMostrar)
            lvi.SubItems.Add(c.RP)
            ' Icon index 1 is female, 2 castrated male and 0 other male. The castrated test must
            ' come before the plain Macho test, or castrated males would get 0. Any other Sexo
            ' value keeps the default index.
            If c.Sexo = "Hembra" Then
                lvi.ImageIndex = 1
            ElseIf c.Sexo = "Macho" And c.EstaCastrado = True Then
                lvi.ImageIndex = 2
            ElseIf c.Sexo = "Macho" Then
                lvi.ImageIndex = 0
            End If
            ListView1.Items.Add(lvi)
        Next
        ListView1.EndUpdate()

        ' Row striping is applied after EndUpdate, over the whole reloaded list.
        IntercalarColoresListView(ListView1, Color.WhiteSmoke, Color.White)
    End Sub


    Private Sub BtnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportar.Click
        Panel2.Visible = True
        MgBar2.Width = 0
        MgBar2.ColorFinal = Color.DarkBlue
        MgBar2.ColorInicial = Color.RoyalBlue
        Panel2.Visible = True

        ' With nothing checked, only an InfoMessage is created and every button stays enabled.
        If ListView1.CheckedItems.Count > 0 Then 'si hay caballos seleccionados
            ' Export runs on its own thread so the form can still take the Cancel click.
            threadExp = New System.Threading.Thread(AddressOf exportoCaballos)
            ' The worker re-enables these buttons itself when it finishes, whatever path it takes.
            threadExp.Start()
            btnSalir.Enabled = False
            BtnExportar.Enabled = False
            btnFiltrar.Enabled = False
            btnSeleccionarNinguno.Enabled = False
            btnSeleccionarTodos.Enabled = False
            btnCancelar.Visible = True
            Panel1.BorderStyle = BorderStyle.FixedSingle
        Else 'no hay caballos seleccionados
            Dim mensaje = New InfoMessage(ANCHO_MSG, Traductor.GetTextFor("_intl_ExportaciónDeCaballos_"), Traductor.GetTextFor("_intl_NoSeleccionoCaballos_"), InfoMessage.ImagenAMostrar.Information, False, True)

        End If

    End Sub

    Public Sub exportoCaballos()
        Dim myFilename As String = ""
        SaveFileDialog1.OverwritePrompt = True
        'if the name is ok and the user presses ok; the dialog is shown on the form's own thread
        If Invoke(New Func(Of DialogResult)(Function() SaveFileDialog1.ShowDialog(Me))) = DialogResult.OK Then
            'the user has selected a file - do something with the filename
            'make sure there is actually a filename first though
            myFilename = SaveFileDialog1.FileName
            If myFilename <> "" Then

                ' Whatever extension the user typed is replaced, so "datos.xml" becomes
                ' "datos.crioC.tmp".
                myFilename = IO.Path.ChangeExtension(myFilename, "crioC.tmp")

                'Bucle principal. Mueve progressbar y exporta caballos
                Dim cantTotal As Integer = CInt(ListView1.CheckedItems.Count)
                ' Width after the k-th horse is k*500/total, where 500 is a full bar; for example,
                ' 3 of 4 gives 375.
                Dim i As Integer = 1
                For Each lvi As ListViewItem In ListView1.CheckedItems
                    If Not estaCancelado Then
                        Dim c As CCaballo = CType(lvi.Tag, CCaballo)
                        ' Each horse gets a fresh, empty Stack.
                        ExportoArbol(c, New Stack)

                        ' This tests the width set on the previous pass. With 10 horses, the
                        ' widths before each pass are 0, 50, 100, 150, so the "i/total" text first
                        ' appears at the fourth horse.
                        If MgBar2.Width > 100 Then
                            MgBar2.Text = CStr(i & "/" & cantTotal)
                        End If

                        MgBar2.Width = CInt(i * 500 / cantTotal)
                        i += 1

                    Else
                        ' Cancel is seen only between horses: the current ExportoArbol call always
                        ' completes first.
                        Exit For
                    End If
                Next

                'Si el usuario no canceló, se guarda el archivo. Si no, se elimina.
                If Not estaCancelado Then

                    ' The file is written in full before compression, and the result of
                    ' ComprimirArchivo chooses the green or red final state.
                    ComponentXML.getInstancia.WriteXML(myFilename)
                    ComponentXML.getInstancia.BorrarDataSET()

                    If ComprimirArchivo(myFilename) Then
                        MgBar2.ColorInicial = Color.SeaGreen
                        MgBar2.ColorFinal = Color.DarkGreen
                        MgBar2.Text = Traductor.GetTextFor("_intl_EXPORTACION_Finalizado_")
                    Else
                        MgBar2.ColorInicial = Color.Red
                        MgBar2.ColorFinal = Color.DarkRed
                        MgBar2.Text = Traductor.GetTextFor("_intl_CaballosNoExportados-Error_")
                    End If
                Else 'El usuario Canceló la exportación
                    ' Whatever was gathered before the cancel is discarded here, and no file is
                    ' written.
                    ComponentXML.getInstancia.BorrarDataSET()
                    btnSalir.Enabled = True
                    MgBar2.ColorInicial = Color.Yellow
                    MgBar2.ColorFinal = Color.Orange
                    MgBar2.Width = 500
                    MgBar2.Text = Traductor.GetTextFor("_intl_EXP_OperacionCancelada_")
                    ' Clearing the flag keeps the next export from stopping on its first horse.
                    estaCancelado = False

                End If
            End If
        End If


        ' Reached on every path: the export finished or cancelled, or the save dialog dismissed.
        btnSalir.Enabled = True
        ' A dismissed save dialog also lands here, restoring the buttons that BtnExportar_Click
        ' disabled.
        BtnExportar.Enabled = True
        btnFiltrar.Enabled = True
        btnSeleccionarNinguno.Enabled = True
        btnSeleccionarTodos.Enabled = True
        btnCancelar.Visible = False

    End Sub

    ''' <summary>
    ''' Each changed row raises ItemCheck, so the bold font and the count update for every row.
    ''' </summary>
    Private Sub btnSeleccionarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodos.Click
        For Each lvi As ListViewItem In ListView1.Items
            lvi.Checked = True
        Next
    End Sub

    Private Sub btnSeleccionarNinguno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarNinguno.Click
        For Each lvi As ListViewItem In ListView1.Items
            lvi.Checked = False
        Next

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' The wait cursor covers the reload, which runs synchronously on the UI thread.
        Cursor = Cursors.WaitCursor
        cargoLista(MgOpcionesBusqueda1.GetFiltros)
        Cursor = Cursors.Default
    End Sub

    Private Sub frmExportacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 70 is the collapsed height, matching mostrarOpcionesBusqueda starting as False.
        panelOpcionesBusqueda.Height = 70
        btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
        btnFiltrar.IconoBoton = GetEmbeddedImage("Filtro.png", 25, 25)
        btnCancelar.IconoBoton = GetEmbeddedImage("Cancel.png", 25, 25)
        BtnExportar.IconoBoton = GetEmbeddedImage("exportar_caballo.png", 30, 30)
        btnSwitch.IconoBoton = GetEmbeddedImage("filtro-mas.png", 35, 35)
        btnCancelar.Visible = False

        'Agregamos arreglo al problema del orden de columnas de los listview ya que se pone de acuerdo a la enumeracion de cols
        AddHandler Me.ListView1.ColumnClick, AddressOf VentanaBase.Listas_ColumnClick

        'Seteo el foco a las opc de busqueda
        MgOpcionesBusqueda1.Focus()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' This only raises the flag; the export thread acts on it before the next horse.
        estaCancelado = True
        btnCancelar.Visible = False
    End Sub

    Dim mostrarOpcionesBusqueda As Boolean = False
    ''' <summary>
    ''' Toggles the panel between 70 and 230 pixels, with layout suspended so it is laid out once.
    ''' </summary>
    Private Sub btnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitch.Click
        Me.panelOpcionesBusqueda.SuspendLayout()


        If mostrarOpcionesBusqueda Then
            mostrarOpcionesBusqueda = False
            panelOpcionesBusqueda.Height = 70
            btnSwitch.IconoBoton = GetEmbeddedImage("filtro-mas.png", 35, 35)
        Else
            mostrarOpcionesBusqueda = True
            panelOpcionesBusqueda.Height = 230
            btnSwitch.IconoBoton = GetEmbeddedImage("filtro-menos.png", 35, 35)
        End If
        Me.panelOpcionesBusqueda.ResumeLayout()
    End Sub

#End Region


End Class
