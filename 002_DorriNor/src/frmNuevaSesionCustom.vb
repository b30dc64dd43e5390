' Shows a form for entering or editing a custom training session for a horse, working on an
' exercise scheme (EsquemaEntrenamiento). Both constructors load the training record and its
' horse. A new session takes its scheme from the training definition, and an edit takes it from
' the existing session. On load, the scheme's exercises are built into a two-level tree. Selecting
' a node shows one control per exercise in pnlNodos, built from rows of that same scheme object.
' Saving copies the form fields and the scheme into the session and persists it.
Imports GalriRel
Imports System.Drawing.Drawing2D
Imports CommonUI
Imports HelperFunctions.MetodosShared

Public Class frmNuevaSesionCustom

	''' <summary>
	''' Both the index and the node reference are kept because children of different parents share
	''' index values, so the index alone would miss some moves between nodes.
	''' </summary>
	Private oldNodeIndex As Integer = -1
	Private oldNode As TreeNode = Nothing
	Private currentHorse As CCaballo
	Private entrenamientoBase As CEntrenamiento
	Private currentSession As SesionCustom
	Private esquemaDef As EsquemaEntrenamiento

	''' <summary>
	''' New-session mode: the scheme comes from the training definition, and currentSession stays
	''' Nothing until it is saved.
	''' </summary>
	Public Sub New(ByVal pOidEntrenamiento As String)
		MyBase.New()
		InitializeComponent()
		Me.entrenamientoBase = New CEntrenamiento(pOidEntrenamiento)
		Me.entrenamientoBase.LeerRegistro()
		Me.currentHorse = New CCaballo(Me.entrenamientoBase.oidC)
		Me.currentHorse.LeerRegistro()
		Me.currentSession = Nothing

		Dim trainingDef As New DefinicionEntrenamiento(CStr(entrenamientoBase.idDefinicion))
		trainingDef.LeerRegistro()

		Me.esquemaDef = trainingDef.Esquema

		Traductor.TranslateForm(Me)
	End Sub

	''' <summary>
	''' Edit mode: pSesion must not be Nothing, because its DatosDeLaSesion is read right away and
	''' becomes the scheme being shown.
	''' </summary>
	Public Sub New(ByVal pOidEntrenamiento As String, ByVal pSesion As GalriRel.SesionCustom)
		MyBase.New()
		InitializeComponent()
		Me.entrenamientoBase = New CEntrenamiento(pOidEntrenamiento)
		Me.entrenamientoBase.LeerRegistro()
		Me.currentHorse = New CCaballo(Me.entrenamientoBase.oidC)
		Me.currentHorse.LeerRegistro()

		Me.currentSession = pSesion
		Me.esquemaDef = pSesion.DatosDeLaSesion

		Traductor.TranslateForm(Me)
	End Sub

	Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
		Me.Close()
	End Sub

	Private Sub frmNuevaSesionRienda_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		ImageList1.Images.Add(GetEmbeddedImage("item_over_bg.gif"), Color.Transparent)
		ImageList1.Images.Add(GetEmbeddedImage("Bullet2.png"), Color.Transparent)

		Me.lblNombre.Text = currentHorse.Nombre
		Me.lblEntrenador.Text = entrenamientoBase.Entrenador
		Me.lblTipoDePrueba.Text = entrenamientoBase.TipoDePrueba

		Me.btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)
		Me.btnGuardarSesion.IconoBoton = GetEmbeddedImage("ok.png", 35, 35)


		' An existing session restores its stored date, trainer and notes; a new one only fills in
		' the training's default trainer.
		If Not currentSession Is Nothing Then
			Me.CargarValores()
		Else
			txtEntrenador.Text = entrenamientoBase.Entrenador
		End If

		btnSalir.IconoBoton = GetEmbeddedImage("PuertaExit.png", 35, 35)

		' Runs in both modes, so the definition's name is shown even when the scheme came from an
		' existing session.
		Dim trainingDef As New DefinicionEntrenamiento(CStr(entrenamientoBase.idDefinicion))
		trainingDef.LeerRegistro()
		Me.lblNombreDefinicion.Text = trainingDef.Nombre

		'Cargar arbol
		CargarArbolEjercicios(Me.esquemaDef)
		'Seleccionar el primer nodo
		Me.tvEjercicios.SelectedNode = Me.tvEjercicios.Nodes(0)

	End Sub

	' Handles the MouseMove event of the tvEjercicios control.
	Private Sub tvEjercicios_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvEjercicios.MouseMove
		' Check when the mouse moves
		' to a new node.
		Dim displayNode As TreeNode = Me.tvEjercicios.GetNodeAt(e.X, e.Y)
		' GetNodeAt returns Nothing over empty tree space, and then the current tooltip is left as
		' it was.
		If Not displayNode Is Nothing Then
			Dim currentIndex As Integer = displayNode.Index
			If currentIndex <> oldNodeIndex OrElse Not displayNode Is oldNode Then
				oldNodeIndex = currentIndex
				oldNode = displayNode
				' The tooltip is turned off before its text changes and turned back on afterwards,
				' so the new description is shown for the node under the mouse.
				If Not Me.ToolTip1 Is Nothing _
					And Me.ToolTip1.Active Then
					Me.ToolTip1.Active = False
				End If
				Dim thisRow As EsquemaEntrenamiento.EjerciciosRow = CType(displayNode.Tag, EsquemaEntrenamiento.EjerciciosRow)
				Me.ToolTip1.SetToolTip(Me.tvEjercicios, thisRow.DescripcionTooltip)
				Me.ToolTip1.Active = True
			End If
		End If
	End Sub

	''' <summary>
	''' Builds only two levels. Rows whose parent id is null or empty become roots with image 0, and
	''' other rows are attached under each root whose idEjercicio matches. Only roots are searched,
	''' and only ones already added. For example, with rows A (no parent) then B (parent A), B goes
	''' under A; if B came first, it would be left out.
	''' </summary>
	Private Sub CargarArbolEjercicios(ByRef trainingScheme As EsquemaEntrenamiento)
		Me.tvEjercicios.Nodes.Clear()
		For Each thisRow As EsquemaEntrenamiento.EjerciciosRow In trainingScheme.Ejercicios.Rows

			If thisRow.idPadre Is System.DBNull.Value _
			   OrElse thisRow.idPadre = "" Then

				Dim thisNode As New System.Windows.Forms.TreeNode(thisRow.Nombre)
				thisNode.ImageIndex = 0
				thisNode.SelectedImageIndex = 0
				thisNode.Tag = thisRow
				Me.tvEjercicios.Nodes.Add(thisNode)
			Else
				Dim fatherID As String = thisRow.idPadre
				For Each trainingNode As System.Windows.Forms.TreeNode In Me.tvEjercicios.Nodes
					Dim trainingRow As EsquemaEntrenamiento.EjerciciosRow = CType(trainingNode.Tag, EsquemaEntrenamiento.EjerciciosRow)
					If trainingRow.idEjercicio = fatherID Then
						Dim exNode As New System.Windows.Forms.TreeNode(thisRow.Nombre)
						exNode.Tag = thisRow
						exNode.ImageIndex = 1
						exNode.SelectedImageIndex = 1
						trainingNode.Nodes.Add(exNode)
					End If
				Next
			End If

		Next
		' Expanding everything shows every child at once.
		Me.tvEjercicios.ExpandAll()
	End Sub

	Private Sub CargarValores()
		dtpFechaSesion.Value = Me.currentSession.Fecha
		txtEntrenador.Text = Me.currentSession.Entrenador
		txtObservacionGeneral.Text = Me.currentSession.ObservacionesGenerales
	End Sub

	''' <summary>
	''' Creates the session on first save, then reuses it, so later saves go through
	''' CrearActualizarRegistro on the same object.
	''' </summary>
	Private Sub btnGuardarSesion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarSesion.Click
		If currentSession Is Nothing Then
			currentSession = New SesionCustom
		End If

		' Only the date is kept; the picker's time of day is dropped.
		currentSession.Fecha = dtpFechaSesion.Value.Date
		currentSession.oidEntrenamiento = entrenamientoBase.oidEntrenamiento
		currentSession.DatosDeLaSesion = esquemaDef
		' A blank trainer box falls back to the training's trainer.
		currentSession.Entrenador = entrenamientoBase.Entrenador
		If txtEntrenador.Text.Trim.Length > 0 Then
			currentSession.Entrenador = txtEntrenador.Text.Trim
		End If
		currentSession.ObservacionesGenerales = txtObservacionGeneral.Text.Trim

		Dim result As Boolean = currentSession.CrearActualizarRegistro

		' If persisting fails, the form stays open with the user's input intact.
		If result Then
			Me.Close()
		End If

	End Sub

	Private Sub tvEjercicios_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvEjercicios.AfterSelect
		If Not e.Node Is Nothing Then
			pnlNodos.SuspendLayout()
			' A root with children shows its children in a two-column grid. A childless root, or
			' any child node, shows only itself.
			If e.Node.Parent Is Nothing And e.Node.GetNodeCount(False) > 0 Then
				LimpiarPanelNodos()
				Dim posicionX As Integer = 15
				Dim addHoriz As Integer = posicionX
				Dim addVert As Integer = posicionX

				Dim isHorizontal As Boolean = True

				For Each node As TreeNode In e.Node.Nodes
					Dim thisEj As EsquemaEntrenamiento.EjerciciosRow = CType(node.Tag, EsquemaEntrenamiento.EjerciciosRow)
					Dim uc As New ucNodoEntrenamientoCustom
					uc.Ejercicio = thisEj
					uc.TextoLabel = thisEj.Nombre
					Me.pnlNodos.Controls.Add(uc)
					uc.Location = New Point(addHoriz, addVert)
					' With posicionX = 15, the first control goes at (15, 15) and the second at
					' (30 + Width, 15). The third starts a new row at (15, 30 + Height).
					isHorizontal = Not isHorizontal
					If isHorizontal Then
						addHoriz = posicionX
						addVert += posicionX + uc.Height
					Else
						addHoriz = 2 * posicionX + uc.Width
					End If
				Next
			Else
				' This control is built before the panel is cleared; the panel is then cleared and
				' the new control is placed at a fixed offset.
				Dim thisEj As EsquemaEntrenamiento.EjerciciosRow = CType(e.Node.Tag, EsquemaEntrenamiento.EjerciciosRow)
				Dim uc As New ucNodoEntrenamientoCustom
				uc.Ejercicio = thisEj
				uc.TextoLabel = thisEj.Nombre
				LimpiarPanelNodos()
				Me.pnlNodos.Controls.Add(uc)
				uc.Location = New Point(20, 20)
			End If
			pnlNodos.ResumeLayout()
		Else
			' When no node is selected, a translated prompt label fills the panel instead.
			LimpiarPanelNodos()
			Dim objLbl As New Label
			objLbl.Text = Traductor.GetTextFor("_intl_CE_SeleccionEjercicioDeLaIzquierda_")
			objLbl.TextAlign = ContentAlignment.MiddleCenter
			Me.pnlNodos.Controls.Add(objLbl)
			objLbl.Dock = DockStyle.Fill
		End If
	End Sub

	Private Sub LimpiarPanelNodos()
		' The controls are first copied into an array so they can be disposed after Clear, which
		' removes them without disposing them. An empty panel gives a zero-length array.
		Dim oldControls(Me.pnlNodos.Controls.Count - 1) As Control
		Me.pnlNodos.Controls.CopyTo(oldControls, 0)
		Me.pnlNodos.Controls.Clear()
		For Each c As Control In oldControls
			c.Dispose()
		Next
	End Sub

End Class
