''' <summary>
''' Form base class that paints a diagonal blue gradient behind its contents and restyles buttons
''' and separators as they are added. It also forwards key previews to a shared numeric-entry
''' helper. A single sorter object, created on the first column click, serves every ListView wired
''' to Listas_ColumnClick, so sort direction toggles across all of them.
''' </summary>
Public Class VentanaBaseTraining

    Sub New()
        InitializeComponent()
        ' Double buffering with user painting avoids flicker, and ResizeRedraw repaints the whole
        ' form so the gradient stretches when it is resized.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
    End Sub

#Region "   Paint    "

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        Dim rRect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim myBrush As New Drawing2D.LinearGradientBrush(rRect, Color.AliceBlue, Color.LightSteelBlue, Drawing2D.LinearGradientMode.ForwardDiagonal)

        Dim FillPat As New Drawing2D.Blend
        ' Factor 0 is AliceBlue and 1 is LightSteelBlue, so the colour peaks at the diagonal
        ' midpoint (position 0.5) and fades back to AliceBlue at both corners.
        Dim Factors As Single() = {0.0F, 0.5F, 1.0F, 0.5F, 0.0F}
        Dim Positions As Single() = {0.0F, 0.25F, 0.5F, 0.75F, 1.0F}

        FillPat.Factors = Factors
        FillPat.Positions = Positions
        myBrush.Blend = FillPat

        pevent.Graphics.FillRectangle(myBrush, rRect)
        myBrush.Dispose()

    End Sub

#End Region

    Private Sub VentanaBaseTraining_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Matches the exact type name only, so subclasses of these controls keep their own
        ' colours.
        If e.Control.GetType.ToString = "CommonUI.MGButton" Then
            Dim b As CommonUI.MGButton
            b = CType(e.Control, CommonUI.MGButton)
            ' Buttons tagged "OverrideDefaults" keep their designer colours; any other Tag, or
            ' none, gets the defaults.
            If CStr(b.Tag) <> "OverrideDefaults" Then
                b.ColorBorde = Color.Black
                b.ColorBordeFocus = Color.Black
                b.ColorFinal = Color.AliceBlue
                b.ColorFinalDisabled = Color.Wheat
                b.ColorFinalOver = Color.Navy
                b.ColorInicial = Color.SteelBlue
                b.ColorInicialDisabled = Color.SeaShell
                b.ColorInicialOver = Color.Navy
            End If
        ElseIf e.Control.GetType.ToString = "CommonUI.MGSeparador" Then
            Dim sp As CommonUI.MGSeparador
            sp = CType(e.Control, CommonUI.MGSeparador)
            sp.ColorSeparador = Color.MidnightBlue
        End If
    End Sub

    ' Lets a user's first typed value count in a NumericUpDown under Mono, as VentanaBase does.
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        CommonUI.VentanaBase.TeclaEnNumerico(m)
        Return MyBase.ProcessKeyPreview(m)
    End Function

#Region "   Ordenador ColumnClick    "

    Private orden As CommonUI.OrdenadorDeListView

    ''' <summary>
    ''' Has no Handles clause, so each ListView must be attached to it explicitly.
    ''' </summary>
    Sub Listas_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        Dim lv As ListView
        lv = CType(sender, ListView)
        If orden Is Nothing Then
            orden = New CommonUI.OrdenadorDeListView
            ' Clearing the sorter makes the branch below assign orden, and that assignment itself
            ' sorts the list.
            lv.ListViewItemSorter = Nothing
        End If
        orden.CultureInfoName = ""
        orden.Column = e.Column
        orden.ColumnType = orden.DetectColumnType(lv, e.Column)
        orden.CompareMethod = Microsoft.VisualBasic.CompareMethod.Binary
        orden.CompareFromLeftToDiff = False
        orden.InvertSortOrder()
        If lv.ListViewItemSorter Is Nothing Then
            lv.ListViewItemSorter = orden
        Else
            lv.Sort()
        End If
        ' Row striping is reapplied because sorting reorders the items.
        If lv.AccessibleDescription = "Hembras" Then
            CommonUI.VentanaBase.IntercalarColoresListView(lv, Color.LightPink, Color.White)
        ElseIf lv.AccessibleDescription = "Machos" Then
            CommonUI.VentanaBase.IntercalarColoresListView(lv, Color.LightBlue, Color.White)
        ElseIf lv.AccessibleDescription = "IntercalarComun" Then
            CommonUI.VentanaBase.IntercalarColoresListView(lv, Color.WhiteSmoke, Color.White)
        End If
    End Sub

#End Region

End Class
