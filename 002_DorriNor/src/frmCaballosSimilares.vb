Imports GalriRel

''' <summary>
''' Lists the horses whose names match the one being entered. The entry forms show it without
''' blocking and close it themselves.
''' </summary>
Public Class frmCaballosSimilares

    ''' <summary>
    ''' The collection is supplied by the caller and read once, at Load. Every item in it must be a
    ''' CCaballo, or the cast in the loop fails.
    ''' </summary>
    Private _caballos As Collection

    Public Sub New(ByVal caballos As Collection)
        MyBase.New()
        InitializeComponent()
        _caballos = caballos
        MetodosShared.Traductor.TranslateForm(Me)
    End Sub

    Private Sub frmCaballosSimilares_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnCerrar.IconoBoton = MetodosShared.GetEmbeddedImage("PuertaExit.png", 25, 25)
        lvCaballos.BeginUpdate()
        lvCaballos.Items.Clear()
        For Each c As CCaballo In _caballos
            Dim item As New ListViewItem(c.Nombre)
            item.Tag = c
            item.SubItems.Add(c.RP)
            item.SubItems.Add(c.BUaMostrar)
            item.SubItems.Add(c.Raza)
            ' An unset DateTime equals Nothing (the minimum date), so such a date gets an empty
            ' cell; this keeps Sexo under its own column.
            If c.Nacimiento.Date <> Nothing Then
                item.SubItems.Add(c.Nacimiento.ToString(MetodosShared.userConfigSettings.FormatoFecha))
            Else
                item.SubItems.Add("")
            End If
            item.SubItems.Add(c.Sexo)
            lvCaballos.Items.Add(item)
        Next
        ' Alternating row colours are applied before EndUpdate, so the list repaints once.
        CommonUI.VentanaBase.IntercalarColoresListView(lvCaballos, Color.WhiteSmoke, Color.White)
        lvCaballos.EndUpdate()
        ' The count comes from the collection, which matches the rows added.
        lblCantidad.Text = String.Format(MetodosShared.Traductor.GetTextFor("_intl_SIM_CaballosEncontrados_"), _caballos.Count)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

End Class
