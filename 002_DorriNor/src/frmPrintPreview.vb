' Print preview window whose button opens page setup for the previewed document, then redraws the
' preview.
Option Explicit On 

Public Class frmPrintPreview

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmPrintPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub MgButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MgButton2.Click
        ' The dialog edits the page settings of the document it is given, so it gets the preview's
        ' own document.
        Me.pageSetupForm.Document = Me.PrintPreviewControl1.Document
        Me.pageSetupForm.ShowDialog(Me)
        Me.pageSetupForm.Document = Me.PrintPreviewControl1.Document
        ' Rebuilds the preview so it shows the new page settings.
        Me.PrintPreviewControl1.InvalidatePreview()
    End Sub
End Class
