Partial Public Class frmDatosTransplante
    Inherits CommonUI.VentanaBase

    Public Sub New()
        ' Base window setup runs first, so this form's size and name override it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

End Class
