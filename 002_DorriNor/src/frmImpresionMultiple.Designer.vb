Partial Class frmImpresionMultiple
    Inherits CommonUI.VentanaBase

#Region " Código generado por el Diseñador de Windows Forms "

    'Descripción de Dispose() ver en VentanaBase
    'Forms que hereden de este, QUE AL CERRARSE INSTANCIAN UN NUEVO FORM (Ej: cambio de idioma),
    'DEBEN reemplazar el método Dispose() y definir el suyo correctamente, como lo hace frmMDI.Dispose.
    'Chequear definición de Dispose en Herencia.txt
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmImpresionMultiple))
        Me.checkResumen = New System.Windows.Forms.CheckBox
        Me.checkCompetencias = New System.Windows.Forms.CheckBox
        Me.checkCuenta = New System.Windows.Forms.CheckBox
        Me.checkSanidad = New System.Windows.Forms.CheckBox
        Me.checkListaEspera = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpCuentaFechaHasta = New System.Windows.Forms.DateTimePicker
        Me.dtpCuentaFechaDesde = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpListaEsperaFechaHasta = New System.Windows.Forms.DateTimePicker
        Me.dtpListaEsperaFechaDesde = New System.Windows.Forms.DateTimePicker
        Me.checkHijos = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpSanidadFechaHasta = New System.Windows.Forms.DateTimePicker
        Me.dtpSanidadFechaDesde = New System.Windows.Forms.DateTimePicker
        Me.checkReproduccion = New System.Windows.Forms.CheckBox
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.btnSalir = New CommonUI.MGButton
        Me.btnImprimir = New CommonUI.MGButton
        Me.checkHerrajes = New System.Windows.Forms.CheckBox
        Me.checkMedidas = New System.Windows.Forms.CheckBox
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.checkPedigree5 = New System.Windows.Forms.CheckBox
        Me.checkPedigree3 = New System.Windows.Forms.CheckBox
        Me.checkPedigree = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnSelectALL = New CommonUI.MGButton
        Me.btnSelectNONE = New CommonUI.MGButton
        Me.btnINVERT = New CommonUI.MGButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'checkResumen
        '
        Me.checkResumen.BackColor = System.Drawing.Color.Transparent
        Me.checkResumen.Checked = True
        Me.checkResumen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkResumen.Location = New System.Drawing.Point(36, 84)
        Me.checkResumen.Name = "checkResumen"
        Me.checkResumen.Size = New System.Drawing.Size(216, 16)
        Me.checkResumen.TabIndex = 0
        Me.checkResumen.Text = "Resumen del ejemplar"
        '
        'checkCompetencias
        '
        Me.checkCompetencias.BackColor = System.Drawing.Color.Transparent
        Me.checkCompetencias.Location = New System.Drawing.Point(36, 153)
        Me.checkCompetencias.Name = "checkCompetencias"
        Me.checkCompetencias.Size = New System.Drawing.Size(104, 16)
        Me.checkCompetencias.TabIndex = 1
        Me.checkCompetencias.Text = "Competencias"
        '
        'checkCuenta
        '
        Me.checkCuenta.BackColor = System.Drawing.Color.Transparent
        Me.checkCuenta.Location = New System.Drawing.Point(36, 196)
        Me.checkCuenta.Name = "checkCuenta"
        Me.checkCuenta.Size = New System.Drawing.Size(144, 16)
        Me.checkCuenta.TabIndex = 3
        Me.checkCuenta.Text = "Gastos e ingresos"
        '
        'checkSanidad
        '
        Me.checkSanidad.BackColor = System.Drawing.Color.Transparent
        Me.checkSanidad.Location = New System.Drawing.Point(36, 242)
        Me.checkSanidad.Name = "checkSanidad"
        Me.checkSanidad.Size = New System.Drawing.Size(104, 16)
        Me.checkSanidad.TabIndex = 4
        Me.checkSanidad.Text = "Sanidad"
        '
        'checkListaEspera
        '
        Me.checkListaEspera.BackColor = System.Drawing.Color.Transparent
        Me.checkListaEspera.Location = New System.Drawing.Point(36, 288)
        Me.checkListaEspera.Name = "checkListaEspera"
        Me.checkListaEspera.Size = New System.Drawing.Size(223, 16)
        Me.checkListaEspera.TabIndex = 6
        Me.checkListaEspera.Text = "Lista de espera reproductor"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(169, 215)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 23)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "a"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpCuentaFechaHasta
        '
        Me.dtpCuentaFechaHasta.Enabled = False
        Me.dtpCuentaFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCuentaFechaHasta.Location = New System.Drawing.Point(193, 216)
        Me.dtpCuentaFechaHasta.Name = "dtpCuentaFechaHasta"
        Me.dtpCuentaFechaHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtpCuentaFechaHasta.TabIndex = 11
        '
        'dtpCuentaFechaDesde
        '
        Me.dtpCuentaFechaDesde.Enabled = False
        Me.dtpCuentaFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCuentaFechaDesde.Location = New System.Drawing.Point(72, 216)
        Me.dtpCuentaFechaDesde.Name = "dtpCuentaFechaDesde"
        Me.dtpCuentaFechaDesde.Size = New System.Drawing.Size(94, 21)
        Me.dtpCuentaFechaDesde.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(169, 308)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 23)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "a"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpListaEsperaFechaHasta
        '
        Me.dtpListaEsperaFechaHasta.Enabled = False
        Me.dtpListaEsperaFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpListaEsperaFechaHasta.Location = New System.Drawing.Point(193, 307)
        Me.dtpListaEsperaFechaHasta.Name = "dtpListaEsperaFechaHasta"
        Me.dtpListaEsperaFechaHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtpListaEsperaFechaHasta.TabIndex = 18
        '
        'dtpListaEsperaFechaDesde
        '
        Me.dtpListaEsperaFechaDesde.Enabled = False
        Me.dtpListaEsperaFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpListaEsperaFechaDesde.Location = New System.Drawing.Point(72, 309)
        Me.dtpListaEsperaFechaDesde.Name = "dtpListaEsperaFechaDesde"
        Me.dtpListaEsperaFechaDesde.Size = New System.Drawing.Size(94, 21)
        Me.dtpListaEsperaFechaDesde.TabIndex = 17
        '
        'checkHijos
        '
        Me.checkHijos.BackColor = System.Drawing.Color.Transparent
        Me.checkHijos.Location = New System.Drawing.Point(36, 175)
        Me.checkHijos.Name = "checkHijos"
        Me.checkHijos.Size = New System.Drawing.Size(145, 16)
        Me.checkHijos.TabIndex = 20
        Me.checkHijos.Text = "Hijos"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(169, 262)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 23)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "a"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpSanidadFechaHasta
        '
        Me.dtpSanidadFechaHasta.Enabled = False
        Me.dtpSanidadFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSanidadFechaHasta.Location = New System.Drawing.Point(193, 261)
        Me.dtpSanidadFechaHasta.Name = "dtpSanidadFechaHasta"
        Me.dtpSanidadFechaHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtpSanidadFechaHasta.TabIndex = 22
        '
        'dtpSanidadFechaDesde
        '
        Me.dtpSanidadFechaDesde.Enabled = False
        Me.dtpSanidadFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSanidadFechaDesde.Location = New System.Drawing.Point(72, 263)
        Me.dtpSanidadFechaDesde.Name = "dtpSanidadFechaDesde"
        Me.dtpSanidadFechaDesde.Size = New System.Drawing.Size(94, 21)
        Me.dtpSanidadFechaDesde.TabIndex = 21
        '
        'checkReproduccion
        '
        Me.checkReproduccion.BackColor = System.Drawing.Color.Transparent
        Me.checkReproduccion.Location = New System.Drawing.Point(36, 337)
        Me.checkReproduccion.Name = "checkReproduccion"
        Me.checkReproduccion.Size = New System.Drawing.Size(223, 16)
        Me.checkReproduccion.TabIndex = 24
        Me.checkReproduccion.Text = "Reproducción"
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Centro
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(33, 414)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(409, 9)
        Me.MgSeparador1.TabIndex = 25
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.ColorBorde = System.Drawing.Color.Black
        Me.btnSalir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSalir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSalir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSalir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSalir.ColorInicial = System.Drawing.Color.Peru
        Me.btnSalir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSalir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSalir.Location = New System.Drawing.Point(316, 430)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(107, 37)
        Me.btnSalir.TabIndex = 27
        Me.btnSalir.Text = "_intl_Salir_"
        '
        'btnImprimir
        '
        Me.btnImprimir.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImprimir.ColorBorde = System.Drawing.Color.Black
        Me.btnImprimir.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnImprimir.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnImprimir.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnImprimir.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnImprimir.ColorInicial = System.Drawing.Color.Peru
        Me.btnImprimir.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnImprimir.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnImprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Location = New System.Drawing.Point(172, 430)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(140, 37)
        Me.btnImprimir.TabIndex = 28
        Me.btnImprimir.Text = "_intl_Imprimir..._"
        '
        'checkHerrajes
        '
        Me.checkHerrajes.BackColor = System.Drawing.Color.Transparent
        Me.checkHerrajes.Location = New System.Drawing.Point(36, 362)
        Me.checkHerrajes.Name = "checkHerrajes"
        Me.checkHerrajes.Size = New System.Drawing.Size(223, 16)
        Me.checkHerrajes.TabIndex = 29
        Me.checkHerrajes.Text = "Herrajes"
        '
        'checkMedidas
        '
        Me.checkMedidas.BackColor = System.Drawing.Color.Transparent
        Me.checkMedidas.Location = New System.Drawing.Point(36, 386)
        Me.checkMedidas.Name = "checkMedidas"
        Me.checkMedidas.Size = New System.Drawing.Size(223, 16)
        Me.checkMedidas.TabIndex = 30
        Me.checkMedidas.Text = "Evolución de medidas"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(29, 9064)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'checkPedigree5
        '
        Me.checkPedigree5.BackColor = System.Drawing.Color.Transparent
        Me.checkPedigree5.Enabled = False
        Me.checkPedigree5.Location = New System.Drawing.Point(201, 129)
        Me.checkPedigree5.Name = "checkPedigree5"
        Me.checkPedigree5.Size = New System.Drawing.Size(129, 16)
        Me.checkPedigree5.TabIndex = 33
        Me.checkPedigree5.Text = "5ta Generación"
        '
        'checkPedigree3
        '
        Me.checkPedigree3.BackColor = System.Drawing.Color.Transparent
        Me.checkPedigree3.Checked = True
        Me.checkPedigree3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkPedigree3.Enabled = False
        Me.checkPedigree3.Location = New System.Drawing.Point(73, 128)
        Me.checkPedigree3.Name = "checkPedigree3"
        Me.checkPedigree3.Size = New System.Drawing.Size(121, 16)
        Me.checkPedigree3.TabIndex = 32
        Me.checkPedigree3.Text = "3ra Generación"
        '
        'checkPedigree
        '
        Me.checkPedigree.BackColor = System.Drawing.Color.Transparent
        Me.checkPedigree.Location = New System.Drawing.Point(36, 105)
        Me.checkPedigree.Name = "checkPedigree"
        Me.checkPedigree.Size = New System.Drawing.Size(219, 16)
        Me.checkPedigree.TabIndex = 31
        Me.checkPedigree.Text = "Árbol genealógico / Pedigree"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 75)
        Me.Panel1.TabIndex = 34
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(75, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(348, 33)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "_intl_IMP_DescripcionImpresionMultiple_"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(75, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "_intl_IMP_SubTituloImpresionMultiple_"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btnSelectALL
        '
        Me.btnSelectALL.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelectALL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectALL.ColorBorde = System.Drawing.Color.Black
        Me.btnSelectALL.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSelectALL.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSelectALL.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSelectALL.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSelectALL.ColorInicial = System.Drawing.Color.Peru
        Me.btnSelectALL.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSelectALL.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSelectALL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectALL.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSelectALL.IconoBoton = CType(resources.GetObject("btnSelectALL.IconoBoton"), System.Drawing.Image)
        Me.btnSelectALL.Location = New System.Drawing.Point(335, 78)
        Me.btnSelectALL.Name = "btnSelectALL"
        Me.btnSelectALL.Size = New System.Drawing.Size(28, 28)
        Me.btnSelectALL.TabIndex = 35
        Me.btnSelectALL.Text = Nothing
        '
        'btnSelectNONE
        '
        Me.btnSelectNONE.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelectNONE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectNONE.ColorBorde = System.Drawing.Color.Black
        Me.btnSelectNONE.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSelectNONE.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSelectNONE.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSelectNONE.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSelectNONE.ColorInicial = System.Drawing.Color.Peru
        Me.btnSelectNONE.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSelectNONE.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSelectNONE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectNONE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSelectNONE.IconoBoton = CType(resources.GetObject("btnSelectNONE.IconoBoton"), System.Drawing.Image)
        Me.btnSelectNONE.Location = New System.Drawing.Point(401, 78)
        Me.btnSelectNONE.Name = "btnSelectNONE"
        Me.btnSelectNONE.Size = New System.Drawing.Size(28, 28)
        Me.btnSelectNONE.TabIndex = 36
        Me.btnSelectNONE.Text = Nothing
        '
        'btnINVERT
        '
        Me.btnINVERT.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnINVERT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnINVERT.ColorBorde = System.Drawing.Color.Black
        Me.btnINVERT.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnINVERT.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnINVERT.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnINVERT.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnINVERT.ColorInicial = System.Drawing.Color.Peru
        Me.btnINVERT.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnINVERT.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnINVERT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnINVERT.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnINVERT.IconoBoton = CType(resources.GetObject("btnINVERT.IconoBoton"), System.Drawing.Image)
        Me.btnINVERT.Location = New System.Drawing.Point(368, 78)
        Me.btnINVERT.Name = "btnINVERT"
        Me.btnINVERT.Size = New System.Drawing.Size(28, 28)
        Me.btnINVERT.TabIndex = 37
        Me.btnINVERT.Text = Nothing
        '
        'frmImpresionMultiple
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(434, 472)
        Me.Controls.Add(Me.btnINVERT)
        Me.Controls.Add(Me.btnSelectNONE)
        Me.Controls.Add(Me.btnSelectALL)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dtpSanidadFechaHasta)
        Me.Controls.Add(Me.dtpListaEsperaFechaHasta)
        Me.Controls.Add(Me.dtpCuentaFechaHasta)
        Me.Controls.Add(Me.dtpSanidadFechaDesde)
        Me.Controls.Add(Me.dtpListaEsperaFechaDesde)
        Me.Controls.Add(Me.dtpCuentaFechaDesde)
        Me.Controls.Add(Me.checkPedigree5)
        Me.Controls.Add(Me.checkPedigree3)
        Me.Controls.Add(Me.checkPedigree)
        Me.Controls.Add(Me.checkMedidas)
        Me.Controls.Add(Me.checkHerrajes)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.checkReproduccion)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.checkHijos)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.checkListaEspera)
        Me.Controls.Add(Me.checkSanidad)
        Me.Controls.Add(Me.checkCuenta)
        Me.Controls.Add(Me.checkCompetencias)
        Me.Controls.Add(Me.checkResumen)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmImpresionMultiple"
        Me.Opacity = 1
        Me.Text = "_intl_IMP_TituloConfigMultiple_"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region "Controles"
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents checkResumen As System.Windows.Forms.CheckBox
    Friend WithEvents checkCompetencias As System.Windows.Forms.CheckBox
    Friend WithEvents checkCuenta As System.Windows.Forms.CheckBox
    Friend WithEvents checkSanidad As System.Windows.Forms.CheckBox
    Friend WithEvents checkListaEspera As System.Windows.Forms.CheckBox
    Friend WithEvents checkHijos As System.Windows.Forms.CheckBox
    Friend WithEvents checkHerrajes As System.Windows.Forms.CheckBox
    Friend WithEvents checkMedidas As System.Windows.Forms.CheckBox
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents btnImprimir As CommonUI.MGButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents checkReproduccion As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents checkPedigree As System.Windows.Forms.CheckBox
    Friend WithEvents checkPedigree5 As System.Windows.Forms.CheckBox
    Friend WithEvents checkPedigree3 As System.Windows.Forms.CheckBox
    Friend WithEvents dtpCuentaFechaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCuentaFechaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpListaEsperaFechaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpListaEsperaFechaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSanidadFechaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSanidadFechaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSelectALL As CommonUI.MGButton
    Friend WithEvents btnSelectNONE As CommonUI.MGButton
    Friend WithEvents btnINVERT As CommonUI.MGButton
#End Region

End Class
