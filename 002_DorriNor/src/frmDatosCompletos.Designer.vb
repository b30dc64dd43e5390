Partial Public Class frmDatosCompletos
    Inherits CommonUI.VentanaBase

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UcDatosCaballo1 As DorriNor.ucDatosCaballo
    Friend WithEvents VisorDeImagenes1 As DorriNor.VisorDeImagenes
    Friend WithEvents tcDatos As System.Windows.Forms.TabControl
    Friend WithEvents tpCompetencias As System.Windows.Forms.TabPage
    Friend WithEvents tpSanidad As System.Windows.Forms.TabPage
    Friend WithEvents tpAdjuntos As System.Windows.Forms.TabPage
    Friend WithEvents tpGrupos As System.Windows.Forms.TabPage
    Friend WithEvents UcCompetencias1 As DorriNor.ucCompetencias
    Friend WithEvents UcSanidad1 As DorriNor.ucSanidad
    Friend WithEvents UcDatosAdjuntos1 As DorriNor.ucDatosAdjuntos
    Friend WithEvents pnlGrupos As System.Windows.Forms.Panel
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents btnAnterior As CommonUI.MGButton
    Friend WithEvents btnSiguiente As CommonUI.MGButton
    Friend WithEvents btnSalir As CommonUI.MGButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UcDatosCaballo1 = New DorriNor.ucDatosCaballo()
        Me.VisorDeImagenes1 = New DorriNor.VisorDeImagenes()
        Me.tcDatos = New System.Windows.Forms.TabControl()
        Me.tpCompetencias = New System.Windows.Forms.TabPage()
        Me.tpSanidad = New System.Windows.Forms.TabPage()
        Me.tpAdjuntos = New System.Windows.Forms.TabPage()
        Me.tpGrupos = New System.Windows.Forms.TabPage()
        Me.UcCompetencias1 = New DorriNor.ucCompetencias()
        Me.UcSanidad1 = New DorriNor.ucSanidad()
        Me.UcDatosAdjuntos1 = New DorriNor.ucDatosAdjuntos()
        Me.pnlGrupos = New System.Windows.Forms.Panel()
        Me.MgSeparador1 = New CommonUI.MGSeparador()
        Me.btnAnterior = New CommonUI.MGButton()
        Me.btnSiguiente = New CommonUI.MGButton()
        Me.btnSalir = New CommonUI.MGButton()
        Me.SuspendLayout()
        '
        'UcDatosCaballo1
        '
        Me.UcDatosCaballo1.BackColor = System.Drawing.Color.Transparent
        Me.UcDatosCaballo1.Location = New System.Drawing.Point(5, 5)
        Me.UcDatosCaballo1.Name = "UcDatosCaballo1"
        Me.UcDatosCaballo1.Size = New System.Drawing.Size(441, 555)
        Me.UcDatosCaballo1.TabIndex = 0
        '
        'VisorDeImagenes1
        '
        Me.VisorDeImagenes1.BackColor = System.Drawing.Color.Transparent
        Me.VisorDeImagenes1.Location = New System.Drawing.Point(455, 5)
        Me.VisorDeImagenes1.Name = "VisorDeImagenes1"
        Me.VisorDeImagenes1.Size = New System.Drawing.Size(310, 322)
        Me.VisorDeImagenes1.TabIndex = 1
        '
        'tcDatos
        '
        Me.tcDatos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcDatos.Controls.Add(Me.tpCompetencias)
        Me.tcDatos.Controls.Add(Me.tpSanidad)
        Me.tcDatos.Controls.Add(Me.tpAdjuntos)
        Me.tcDatos.Controls.Add(Me.tpGrupos)
        Me.tcDatos.Location = New System.Drawing.Point(455, 332)
        Me.tcDatos.Name = "tcDatos"
        Me.tcDatos.Size = New System.Drawing.Size(335, 228)
        Me.tcDatos.TabIndex = 2
        '
        'tpCompetencias
        '
        Me.tpCompetencias.AutoScroll = True
        Me.tpCompetencias.Controls.Add(Me.UcCompetencias1)
        Me.tpCompetencias.Name = "tpCompetencias"
        Me.tpCompetencias.TabIndex = 0
        Me.tpCompetencias.Text = "_intl_DC_Competencias_"
        '
        'UcCompetencias1
        '
        Me.UcCompetencias1.BackColor = System.Drawing.Color.Transparent
        Me.UcCompetencias1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcCompetencias1.Name = "UcCompetencias1"
        Me.UcCompetencias1.TabIndex = 0
        '
        'tpSanidad
        '
        Me.tpSanidad.AutoScroll = True
        Me.tpSanidad.Controls.Add(Me.UcSanidad1)
        Me.tpSanidad.Name = "tpSanidad"
        Me.tpSanidad.TabIndex = 1
        Me.tpSanidad.Text = "_intl_DC_Sanidad_"
        '
        'UcSanidad1
        '
        Me.UcSanidad1.BackColor = System.Drawing.Color.Transparent
        Me.UcSanidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcSanidad1.Name = "UcSanidad1"
        Me.UcSanidad1.TabIndex = 0
        '
        'tpAdjuntos
        '
        Me.tpAdjuntos.AutoScroll = True
        Me.tpAdjuntos.Controls.Add(Me.UcDatosAdjuntos1)
        Me.tpAdjuntos.Name = "tpAdjuntos"
        Me.tpAdjuntos.TabIndex = 2
        Me.tpAdjuntos.Text = "_intl_DC_Adjuntos_"
        '
        'UcDatosAdjuntos1
        '
        Me.UcDatosAdjuntos1.BackColor = System.Drawing.Color.Transparent
        Me.UcDatosAdjuntos1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcDatosAdjuntos1.Name = "UcDatosAdjuntos1"
        Me.UcDatosAdjuntos1.TabIndex = 0
        '
        'tpGrupos
        '
        Me.tpGrupos.AutoScroll = True
        Me.tpGrupos.Controls.Add(Me.pnlGrupos)
        Me.tpGrupos.Name = "tpGrupos"
        Me.tpGrupos.TabIndex = 3
        Me.tpGrupos.Text = "_intl_DC_Grupos_"
        '
        'pnlGrupos
        '
        Me.pnlGrupos.BackColor = System.Drawing.Color.Transparent
        Me.pnlGrupos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGrupos.Name = "pnlGrupos"
        Me.pnlGrupos.TabIndex = 0
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Horizontal
        Me.MgSeparador1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(5, 568)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(785, 7)
        Me.MgSeparador1.TabIndex = 3
        '
        'btnAnterior
        '
        Me.btnAnterior.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnterior.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAnterior.ColorBorde = System.Drawing.Color.Black
        Me.btnAnterior.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnAnterior.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnAnterior.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnAnterior.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnAnterior.ColorInicial = System.Drawing.Color.Peru
        Me.btnAnterior.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnAnterior.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnterior.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.Location = New System.Drawing.Point(5, 582)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(130, 32)
        Me.btnAnterior.TabIndex = 4
        Me.btnAnterior.Text = "_intl_DC_Anterior_"
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSiguiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSiguiente.ColorBorde = System.Drawing.Color.Black
        Me.btnSiguiente.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.btnSiguiente.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.btnSiguiente.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.btnSiguiente.ColorFinalOver = System.Drawing.Color.Sienna
        Me.btnSiguiente.ColorInicial = System.Drawing.Color.Peru
        Me.btnSiguiente.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.btnSiguiente.ColorInicialOver = System.Drawing.Color.Sienna
        Me.btnSiguiente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.Location = New System.Drawing.Point(140, 582)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(130, 32)
        Me.btnSiguiente.TabIndex = 5
        Me.btnSiguiente.Text = "_intl_DC_Siguiente_"
        '
        'btnSalir
        '
        Me.btnSalir.Alineartexto = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnSalir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(649, 582)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(141, 32)
        Me.btnSalir.TabIndex = 6
        Me.btnSalir.Text = "_intl_DC_VOLVER_"
        '
        'frmDatosCompletos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(796, 622)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opacity = 1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_intl_DC_TituloDatosCompletos_"
        Me.Controls.Add(Me.UcDatosCaballo1)
        Me.Controls.Add(Me.VisorDeImagenes1)
        Me.Controls.Add(Me.tcDatos)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.btnAnterior)
        Me.Controls.Add(Me.btnSiguiente)
        Me.Controls.Add(Me.btnSalir)
        Me.Name = "frmDatosCompletos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
