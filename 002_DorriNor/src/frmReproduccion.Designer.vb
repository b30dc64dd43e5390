Partial Class frmReproduccion

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPageReproductor As Dotnetrix.Controls.TabPageEX
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSalir As CommonUI.MGButton
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControlReproduccion As Dotnetrix.Controls.TabControlEX
    Friend WithEvents UcColectasReproductor1 As ucColectasReproductor
    Friend WithEvents TabPageListaEspera As Dotnetrix.Controls.TabPageEX
    Friend WithEvents UcListaDeEsperaReproductor1 As ucListaDeEsperaReproductor
    Friend WithEvents TabPageRevision As Dotnetrix.Controls.TabPageEX
    Friend WithEvents UcControlReproductivo1 As ucControlReproductivo
    Friend WithEvents TabPageServicios As Dotnetrix.Controls.TabPageEX
    Friend WithEvents UcServicios1 As ucServicios
    Friend WithEvents ImageListTabs As System.Windows.Forms.ImageList
    Friend WithEvents UcHorseName1 As DorriNor.ucHorseName

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReproduccion))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControlReproduccion = New Dotnetrix.Controls.TabControlEX()
        Me.TabPageRevision = New Dotnetrix.Controls.TabPageEX()
        Me.UcControlReproductivo1 = New DorriNor.ucControlReproductivo()
        Me.TabPageListaEspera = New Dotnetrix.Controls.TabPageEX()
        Me.UcListaDeEsperaReproductor1 = New DorriNor.ucListaDeEsperaReproductor()
        Me.TabPageReproductor = New Dotnetrix.Controls.TabPageEX()
        Me.UcColectasReproductor1 = New DorriNor.ucColectasReproductor()
        Me.TabPageServicios = New Dotnetrix.Controls.TabPageEX()
        Me.UcServicios1 = New DorriNor.ucServicios()
        Me.ImageListTabs = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnSalir = New CommonUI.MGButton()
        Me.UcHorseName1 = New DorriNor.ucHorseName()
        Me.TabControlReproduccion.SuspendLayout()
        Me.TabPageRevision.SuspendLayout()
        Me.TabPageListaEspera.SuspendLayout()
        Me.TabPageReproductor.SuspendLayout()
        Me.TabPageServicios.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(822, 6)
        Me.Panel1.TabIndex = 25
        '
        'TabControlReproduccion
        '
        Me.TabControlReproduccion.Appearance = Dotnetrix.Controls.TabAppearanceEX.Bevel
        Me.TabControlReproduccion.BackColor = System.Drawing.Color.Transparent
        Me.TabControlReproduccion.Controls.Add(Me.TabPageRevision)
        Me.TabControlReproduccion.Controls.Add(Me.TabPageListaEspera)
        Me.TabControlReproduccion.Controls.Add(Me.TabPageReproductor)
        Me.TabControlReproduccion.Controls.Add(Me.TabPageServicios)
        Me.TabControlReproduccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlReproduccion.FlatBorderColor = System.Drawing.Color.SaddleBrown
        Me.TabControlReproduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlReproduccion.HotColor = System.Drawing.Color.Tan
        Me.TabControlReproduccion.HotTrack = True
        Me.TabControlReproduccion.ImageList = Me.ImageListTabs
        Me.TabControlReproduccion.Location = New System.Drawing.Point(5, 72)
        Me.TabControlReproduccion.Multiline = True
        Me.TabControlReproduccion.Name = "TabControlReproduccion"
        Me.TabControlReproduccion.SelectedIndex = 0
        Me.TabControlReproduccion.SelectedTabFontStyle = System.Drawing.FontStyle.Bold
        Me.TabControlReproduccion.Size = New System.Drawing.Size(822, 384)
        Me.TabControlReproduccion.TabColor = System.Drawing.Color.Transparent
        Me.TabControlReproduccion.TabIndex = 27
        Me.TabControlReproduccion.UseVisualStyles = False
        '
        'TabPageRevision
        '
        Me.TabPageRevision.Controls.Add(Me.UcControlReproductivo1)
        Me.TabPageRevision.ImageIndex = 0
        Me.TabPageRevision.Location = New System.Drawing.Point(4, 58)
        Me.TabPageRevision.Name = "TabPageRevision"
        Me.TabPageRevision.Size = New System.Drawing.Size(814, 322)
        Me.TabPageRevision.TabIndex = 4
        Me.TabPageRevision.Text = "_intl_REP_ControlesReproductivos_"
        '
        'UcControlReproductivo1
        '
        Me.UcControlReproductivo1.BackColor = System.Drawing.Color.Transparent
        Me.UcControlReproductivo1.Caballo = Nothing
        Me.UcControlReproductivo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcControlReproductivo1.DockPadding.All = 5
        Me.UcControlReproductivo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcControlReproductivo1.Location = New System.Drawing.Point(0, 0)
        Me.UcControlReproductivo1.Name = "UcControlReproductivo1"
        Me.UcControlReproductivo1.Size = New System.Drawing.Size(814, 322)
        Me.UcControlReproductivo1.TabIndex = 0
        '
        'TabPageListaEspera
        '
        Me.TabPageListaEspera.Controls.Add(Me.UcListaDeEsperaReproductor1)
        Me.TabPageListaEspera.ImageIndex = 3
        Me.TabPageListaEspera.Location = New System.Drawing.Point(4, 58)
        Me.TabPageListaEspera.Name = "TabPageListaEspera"
        Me.TabPageListaEspera.Size = New System.Drawing.Size(814, 346)
        Me.TabPageListaEspera.TabIndex = 3
        Me.TabPageListaEspera.Text = "_intl_REP_ListaDeEspera_"
        '
        'UcListaDeEsperaReproductor1
        '
        Me.UcListaDeEsperaReproductor1.BackColor = System.Drawing.Color.Transparent
        Me.UcListaDeEsperaReproductor1.Caballo = Nothing
        Me.UcListaDeEsperaReproductor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcListaDeEsperaReproductor1.DockPadding.All = 5
        Me.UcListaDeEsperaReproductor1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcListaDeEsperaReproductor1.Location = New System.Drawing.Point(0, 0)
        Me.UcListaDeEsperaReproductor1.Name = "UcListaDeEsperaReproductor1"
        Me.UcListaDeEsperaReproductor1.Size = New System.Drawing.Size(814, 346)
        Me.UcListaDeEsperaReproductor1.TabIndex = 0
        '
        'TabPageReproductor
        '
        Me.TabPageReproductor.Controls.Add(Me.UcColectasReproductor1)
        Me.TabPageReproductor.ImageIndex = 2
        Me.TabPageReproductor.Location = New System.Drawing.Point(4, 58)
        Me.TabPageReproductor.Name = "TabPageReproductor"
        Me.TabPageReproductor.Size = New System.Drawing.Size(814, 346)
        Me.TabPageReproductor.TabIndex = 2
        Me.TabPageReproductor.Text = "_intl_REP_ColectasDeSemen_"
        '
        'UcColectasReproductor1
        '
        Me.UcColectasReproductor1.BackColor = System.Drawing.Color.Transparent
        Me.UcColectasReproductor1.Caballo = Nothing
        Me.UcColectasReproductor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcColectasReproductor1.DockPadding.Bottom = 5
        Me.UcColectasReproductor1.DockPadding.Left = 5
        Me.UcColectasReproductor1.DockPadding.Top = 5
        Me.UcColectasReproductor1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcColectasReproductor1.Location = New System.Drawing.Point(0, 0)
        Me.UcColectasReproductor1.Name = "UcColectasReproductor1"
        Me.UcColectasReproductor1.Size = New System.Drawing.Size(814, 346)
        Me.UcColectasReproductor1.TabIndex = 0
        '
        'TabPageServicios
        '
        Me.TabPageServicios.Controls.Add(Me.UcServicios1)
        Me.TabPageServicios.ImageIndex = 4
        Me.TabPageServicios.Location = New System.Drawing.Point(4, 58)
        Me.TabPageServicios.Name = "TabPageServicios"
        Me.TabPageServicios.Size = New System.Drawing.Size(814, 346)
        Me.TabPageServicios.TabIndex = 5
        Me.TabPageServicios.Text = "_intl_REP_Servicios_"
        '
        'UcServicios1
        '
        Me.UcServicios1.BackColor = System.Drawing.Color.Transparent
        Me.UcServicios1.Caballo = Nothing
        Me.UcServicios1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcServicios1.DockPadding.All = 5
        Me.UcServicios1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcServicios1.Location = New System.Drawing.Point(0, 0)
        Me.UcServicios1.Name = "UcServicios1"
        Me.UcServicios1.Size = New System.Drawing.Size(814, 346)
        Me.UcServicios1.TabIndex = 0
        '
        'ImageListTabs
        '
        Me.ImageListTabs.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListTabs.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageListTabs.ImageStream = CType(resources.GetObject("ImageListTabs.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTabs.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.MgSeparador1)
        Me.Panel2.Controls.Add(Me.btnSalir)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(5, 456)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(822, 53)
        Me.Panel2.TabIndex = 28
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(16, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Izquierda
        Me.MgSeparador1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(204, 3)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(618, 8)
        Me.MgSeparador1.TabIndex = 29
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(682, 17)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(139, 34)
        Me.btnSalir.TabIndex = 11
        Me.btnSalir.Text = "_intl_REP_VOLVER_"
        '
        'UcHorseName1
        '
        Me.UcHorseName1.BackColor = System.Drawing.Color.Transparent
        Me.UcHorseName1.Caballo = Nothing
        Me.UcHorseName1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcHorseName1.DockPadding.Left = 5
        Me.UcHorseName1.DockPadding.Right = 5
        Me.UcHorseName1.DockPadding.Top = 5
        Me.UcHorseName1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcHorseName1.Location = New System.Drawing.Point(5, 5)
        Me.UcHorseName1.Name = "UcHorseName1"
        Me.UcHorseName1.Size = New System.Drawing.Size(822, 61)
        Me.UcHorseName1.TabIndex = 29
        '
        'frmReproduccion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(832, 514)
        Me.Controls.Add(Me.TabControlReproduccion)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UcHorseName1)
        Me.Controls.Add(Me.Panel2)
        Me.DockPadding.All = 5
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = True
        Me.Name = "frmReproduccion"
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Text = "_intl_REP_Titulo_InformeReproductivo_"
        Me.TabControlReproduccion.ResumeLayout(False)
        Me.TabPageRevision.ResumeLayout(False)
        Me.TabPageListaEspera.ResumeLayout(False)
        Me.TabPageReproductor.ResumeLayout(False)
        Me.TabPageServicios.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
