' Lets the user set two title lines, a top and a bottom color and an image size for an exported
' image, with a live gradient preview. The caller passes a PrintingLogic object into the
' constructor. On accept, the titles and colors are written straight onto that object, while the
' size choice stays in the public ImageSize field for the caller to read once the dialog returns
' OK. Cancel leaves the PrintingLogic object untouched.
Imports CRIOReporting
Imports System.Drawing.Drawing2D

Public Class frmConfigExportImagen
    Inherits CommonUI.VentanaBase

    Private printingL As PrintingLogic
    ''' <summary>
    ''' Starts at 1, the same value as the large option, and keeps its previous value if no size
    ''' option is checked on accept.
    ''' </summary>
    Public ImageSize As Single = 1

    Sub New(ByRef pPrintingLogic As PrintingLogic)
        printingL = pPrintingLogic
        InitializeComponent()
        DorriNor.MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        printingL.Titulo1DelListado = txbLinea1.Text
        printingL.Titulo2DelListado = txbLinea2.Text
        printingL.ColorArriba = pnlColor1.BackColor
        printingL.ColorAbajo = pnlColor2.BackColor
        ' The factor grows as the chosen size shrinks: large gives 1, medium gives 1.5 and small
        ' gives 2.
        If rbGrande.Checked Then
            ImageSize = 1
        ElseIf rbMedio.Checked Then
            ImageSize = 1.5
        ElseIf rbPequeño.Checked Then
            ImageSize = 2
        End If
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmConfigListados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnAceptar.IconoBoton = MetodosShared.GetEmbeddedImage("ok.png", 30, 30)
        btnCancelar.IconoBoton = MetodosShared.GetEmbeddedImage("eliminar.png", 30, 30)
    End Sub

    Private Sub btnElegirColor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElegirColor2.Click
        ColorDialog1.AnyColor = True
        If ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnlColor2.BackColor = ColorDialog1.Color
            pnlEjemplo.Invalidate()
        End If
    End Sub

    Private Sub btnElegirColor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElegirColor1.Click
        ColorDialog1.AnyColor = True
        If ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            pnlColor1.BackColor = ColorDialog1.Color
            pnlEjemplo.Invalidate()
        End If
    End Sub

    Private Sub pnlEjemplo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlEjemplo.Paint
        ' ForwardDiagonal runs from top-left to bottom-right, so the second color shows at the
        ' top-left and fades into the first color.
        Using br As New LinearGradientBrush(e.ClipRectangle, pnlColor2.BackColor, pnlColor1.BackColor, LinearGradientMode.ForwardDiagonal)
            e.Graphics.FillRectangle(br, e.ClipRectangle)
        End Using
    End Sub

End Class
