Option Strict On
Option Explicit On 

Imports System.Windows.Forms
Imports System.Drawing
Imports CommonUI

Partial Public Class CRIOLoader
    Inherits CommonUI.VentanaBase

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ControlMiBoton1 As CommonUI.MGButton
    Friend WithEvents ControlMiBoton2 As CommonUI.MGButton
    Friend WithEvents ControlMiBoton3 As CommonUI.MGButton
    Friend WithEvents MgSeparador2 As CommonUI.MGSeparador
    Friend WithEvents MgSeparador1 As CommonUI.MGSeparador
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents listaExistentes As System.Windows.Forms.ListView
    Friend WithEvents listaNuevos As System.Windows.Forms.ListView
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ControlMiBoton1 = New CommonUI.MGButton
        Me.ControlMiBoton2 = New CommonUI.MGButton
        Me.ControlMiBoton3 = New CommonUI.MGButton
        Me.MgSeparador2 = New CommonUI.MGSeparador
        Me.MgSeparador1 = New CommonUI.MGSeparador
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.listaNuevos = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.listaExistentes = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(620, 36)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Es posible que los caballos que Ud. está ingresando ya existan en su base de dat" & _
        "os."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 402)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(602, 63)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Presione ""Sobreescribir"" para ingresar los nuevos datos arriba de los antiguos, ""M" & _
        "antener"" para que solo se agrege lo nuevo, o ""Cancelar"" para no continuar con la" & _
        " operación."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ControlMiBoton1
        '
        Me.ControlMiBoton1.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.ControlMiBoton1.ColorBorde = System.Drawing.Color.Black
        Me.ControlMiBoton1.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.ControlMiBoton1.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.ControlMiBoton1.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.ControlMiBoton1.ColorFinalOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton1.ColorInicial = System.Drawing.Color.Peru
        Me.ControlMiBoton1.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.ControlMiBoton1.ColorInicialOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ControlMiBoton1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlMiBoton1.Location = New System.Drawing.Point(405, 477)
        Me.ControlMiBoton1.Name = "ControlMiBoton1"
        Me.ControlMiBoton1.Size = New System.Drawing.Size(138, 33)
        Me.ControlMiBoton1.TabIndex = 12
        Me.ControlMiBoton1.Text = "_intl_Cancelar_"
        '
        'ControlMiBoton2
        '
        Me.ControlMiBoton2.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.ControlMiBoton2.ColorBorde = System.Drawing.Color.Black
        Me.ControlMiBoton2.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.ControlMiBoton2.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.ControlMiBoton2.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.ControlMiBoton2.ColorFinalOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton2.ColorInicial = System.Drawing.Color.Peru
        Me.ControlMiBoton2.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.ControlMiBoton2.ColorInicialOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ControlMiBoton2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlMiBoton2.Location = New System.Drawing.Point(251, 477)
        Me.ControlMiBoton2.Name = "ControlMiBoton2"
        Me.ControlMiBoton2.Size = New System.Drawing.Size(138, 33)
        Me.ControlMiBoton2.TabIndex = 13
        Me.ControlMiBoton2.Text = "_intl_Mantener_"
        '
        'ControlMiBoton3
        '
        Me.ControlMiBoton3.Alineartexto = System.Drawing.ContentAlignment.MiddleCenter
        Me.ControlMiBoton3.ColorBorde = System.Drawing.Color.Black
        Me.ControlMiBoton3.ColorBordeFocus = System.Drawing.Color.Transparent
        Me.ControlMiBoton3.ColorFinal = System.Drawing.Color.NavajoWhite
        Me.ControlMiBoton3.ColorFinalDisabled = System.Drawing.Color.WhiteSmoke
        Me.ControlMiBoton3.ColorFinalOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton3.ColorInicial = System.Drawing.Color.Peru
        Me.ControlMiBoton3.ColorInicialDisabled = System.Drawing.Color.SeaShell
        Me.ControlMiBoton3.ColorInicialOver = System.Drawing.Color.Sienna
        Me.ControlMiBoton3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ControlMiBoton3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ControlMiBoton3.Location = New System.Drawing.Point(97, 477)
        Me.ControlMiBoton3.Name = "ControlMiBoton3"
        Me.ControlMiBoton3.Size = New System.Drawing.Size(138, 33)
        Me.ControlMiBoton3.TabIndex = 14
        Me.ControlMiBoton3.Text = "_intl_Sobreescribir_"
        '
        'MgSeparador2
        '
        Me.MgSeparador2.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador2.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador2.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador2.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador2.Location = New System.Drawing.Point(116, 49)
        Me.MgSeparador2.Name = "MgSeparador2"
        Me.MgSeparador2.Size = New System.Drawing.Size(528, 10)
        Me.MgSeparador2.TabIndex = 15
        '
        'MgSeparador1
        '
        Me.MgSeparador1.AlineacionColores = CommonUI.MGSeparador.AlineacionSeparador.Derecha
        Me.MgSeparador1.BackColor = System.Drawing.Color.Transparent
        Me.MgSeparador1.ColorDeshabilitado = System.Drawing.Color.Gainsboro
        Me.MgSeparador1.ColorSeparador = System.Drawing.Color.Peru
        Me.MgSeparador1.Location = New System.Drawing.Point(116, 228)
        Me.MgSeparador1.Name = "MgSeparador1"
        Me.MgSeparador1.Size = New System.Drawing.Size(528, 10)
        Me.MgSeparador1.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 23)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "_intl_Nuevos_"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 222)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 23)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "_intl_Existentes_"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'listaNuevos
        '
        Me.listaNuevos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listaNuevos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.listaNuevos.FullRowSelect = True
        Me.listaNuevos.GridLines = True
        Me.listaNuevos.Location = New System.Drawing.Point(19, 68)
        Me.listaNuevos.Name = "listaNuevos"
        Me.listaNuevos.Size = New System.Drawing.Size(602, 150)
        Me.listaNuevos.TabIndex = 19
        Me.listaNuevos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "_intl_Column_Nombre_"
        Me.ColumnHeader1.Width = 240
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "_intl_Column_BU_"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "_intl_Column_RP_"
        Me.ColumnHeader3.Width = 55
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "_intl_Column_Pelo_"
        Me.ColumnHeader4.Width = 181
        '
        'listaExistentes
        '
        Me.listaExistentes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listaExistentes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.listaExistentes.FullRowSelect = True
        Me.listaExistentes.GridLines = True
        Me.listaExistentes.Location = New System.Drawing.Point(19, 248)
        Me.listaExistentes.Name = "listaExistentes"
        Me.listaExistentes.Size = New System.Drawing.Size(602, 150)
        Me.listaExistentes.TabIndex = 20
        Me.listaExistentes.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "_intl_Column_Nombre_"
        Me.ColumnHeader5.Width = 240
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "_intl_Column_BU_"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "_intl_Column_RP_"
        Me.ColumnHeader7.Width = 55
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "_intl_Column_Pelo_"
        Me.ColumnHeader8.Width = 181
        '
        'frmQUESTION
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(641, 525)
        Me.ControlBox = False
        Me.Controls.Add(Me.listaExistentes)
        Me.Controls.Add(Me.listaNuevos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MgSeparador1)
        Me.Controls.Add(Me.MgSeparador2)
        Me.Controls.Add(Me.ControlMiBoton3)
        Me.Controls.Add(Me.ControlMiBoton2)
        Me.Controls.Add(Me.ControlMiBoton1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmQUESTION"
        Me.Opacity = 1.0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CRIO :: ¿Qué acción tomar?"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
