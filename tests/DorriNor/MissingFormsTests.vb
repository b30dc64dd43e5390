Imports System.Collections.Generic
Imports System.IO
Imports CommonUI
Imports DorriNor
Imports GalriRel

''' <summary>
''' The horse picker, the full record, the photo, health and coat-colour forms and the resistance
''' training entry, driven as a user drives them: through their buttons, on a database made from the
''' schema. Dialogs a button opens are answered by a timer that runs inside their modal
''' loop.
''' </summary>
Public Class MissingFormsTests

	<Fact>
	Public Sub Picker_ListsOnlyTheGivenSex_AndReturnsTheHorseChosen()
		Preparar()
		NuevoCaballo("Zorzal", "Macho")
		Dim yegua As CCaballo = NuevoCaballo("Zafira", "Hembra")
		NuevoCaballo("Alondra", "Hembra")

		' The picker gets an empty filter and the sex "Hembra". It lists the two mares out of
		' three horses, and typing "Za" narrows the list to Zafira.
		Using frm As New frmSeleccCaballo(New MGFiltro, True, "Hembra")
			frm.Show()
			Dim lista As ListView = Buscar(Of ListView)(frm, "lvCaballos")
			Assert.Equal(2, lista.Items.Count)
			For Each item As ListViewItem In lista.Items
				Assert.Equal("Hembra", CType(item.Tag, CCaballo).Sexo)
			Next
			Buscar(Of TextBox)(frm, "txtBuscar").Text = "Za"
			Assert.Equal(1, lista.Items.Count)
			lista.Items(0).Selected = True
			Clic(frm, "btnAceptar")

			' Accepting with one row selected sets DialogResult to OK. Seleccionado and
			' ListaSeleccionados then hold that one horse.
			Assert.Equal(DialogResult.OK, frm.DialogResult)
			Assert.Equal(yegua.oid, frm.Seleccionado.oid)
			Assert.Equal(1, frm.ListaSeleccionados.Count)
		End Using
	End Sub

	''' <summary>The full record of primero, opened from a caller's list that holds primero and segundo.</summary>
	Private Shared Function DatosCompletosDe(ByVal primero As CCaballo, ByVal segundo As CCaballo) As frmDatosCompletos
		' A throwaway ListView builds the rows, each tagged with its horse, as a caller's list
		' would be. They are copied into listaDeCaballos, and indiceDelCaballo 0 marks primero's
		' place, before Show.
		Dim lv As New ListView
		lv.Items.Add(New ListViewItem(primero.Nombre)).Tag = primero
		lv.Items.Add(New ListViewItem(segundo.Nombre)).Tag = segundo
		Dim frm As New frmDatosCompletos(primero)
		frm.listaDeCaballos.AddRange(lv.Items)
		frm.indiceDelCaballo = 0
		frm.Show()
		Return frm
	End Function

	<Fact>
	Public Sub FullRecord_StepsToTheNextHorseOfTheCallersList()
		Preparar()
		Dim primero As CCaballo = NuevoCaballo("Primero", "Macho")
		Dim segundo As CCaballo = NuevoCaballo("Segundo", "Hembra")
		Using frm As frmDatosCompletos = DatosCompletosDe(primero, segundo)
			Dim datos As ucDatosCaballo = Buscar(Of ucDatosCaballo)(frm, "UcDatosCaballo1")
			Assert.Equal(primero.oid, CType(datos.CaballoAMostrar, CCaballo).oid)
			' Stepping from index 0 reaches the last of the two rows. The shown horse becomes
			' segundo, and btnSiguiente is turned off.
			Clic(frm, "btnSiguiente")
			Assert.Equal(segundo.oid, CType(datos.CaballoAMostrar, CCaballo).oid)
			Assert.Equal(1, frm.indiceDelCaballo)
			Assert.False(Buscar(Of MGButton)(frm, "btnSiguiente").Enabled)
		End Using
	End Sub

	<Fact>
	Public Sub Photos_AddedThroughTheForm_AreListed()
		Preparar()
		' A name of its own: the copy in the image folder is named after the horse.
		Dim caballo As CCaballo = NuevoCaballo("Retratado" & Guid.NewGuid().ToString("N"), "Macho")
		' The image folder is created, since adding a photo copies the file there.
		Directory.CreateDirectory(MetodosShared.DIR_IMG)
		' A blank 40×30 PNG in the temp folder is the photo the dialog is given.
		Dim archivo As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
		Using bmp As New Bitmap(40, 30)
			bmp.Save(archivo, Imaging.ImageFormat.Png)
		End Using

		Using frm As New frmImagenes(caballo)
			frm.Show()
			AlAbrirse(Of frmAgregarModificarImagen)(Sub(d)
														Buscar(Of TextBox)(d, "tbRutaImagen").Text = archivo
														Buscar(Of TextBox)(d, "tbNombre").Text = "Perfil"
														Clic(d, "btnGuardar")
													End Sub)
			Clic(frm, "btnNueva")
			SinFallos()

			Dim lista As ListView = Buscar(Of ListView)(frm, "lvImagenes")
			Assert.Equal(1, lista.Items.Count)
			Assert.Equal("Perfil", lista.Items(0).Text)
		End Using
		Dim filtro As New MGFiltro
		filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
		Dim guardadas As Collection = CImagen.GetImagenes(filtro)
		Assert.Equal(1, guardadas.Count)
		' Ubicacion is joined to DIR_IMG to find the copy that was made, so both it and the source
		' file are deleted.
		File.Delete(MetodosShared.DIR_IMG & CType(guardadas(1), CImagen).Ubicacion)
		File.Delete(archivo)
	End Sub

	<Fact>
	Public Sub HealthRecord_AddedThroughTheForm_IsListed()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Vacunado", "Hembra")

		Using frm As New frmSanidad(caballo)
			frm.Show()
			' The handler is registered before btnNueva is clicked, because the click opens the
			' dialog modally.
			AlAbrirse(Of frmAgregarModificarSanidad)(Sub(d)
														 Buscar(Of ComboBox)(d, "cbTipoAntecedente").SelectedIndex = 1 ' row 0 is the empty -1 entry
														 Buscar(Of TextBox)(d, "txtDescripcion").Text = "Vacuna antigripal"
														 ' Saving asks whether to record a cost: no.
														 AlAbrirse(Of InfoMessage)(Sub(m)
																					   m.DialogResult = DialogResult.No
																					   m.Close()
																				   End Sub)
														 Clic(d, "btnGuardarModificar")
													 End Sub)
			Clic(frm, "btnNueva")
			SinFallos()

			Dim lista As ListView = Buscar(Of ListView)(frm, "lvSanidad")
			Assert.Equal(1, lista.Items.Count)
			' Sub-item 5 of the row holds the description.
			Assert.Equal("Vacuna antigripal", lista.Items(0).SubItems(5).Text)
		End Using
	End Sub

	<Fact>
	Public Sub CoatColour_AddedThroughTheForm_IsListed()
		Preparar()
		Using frm As New frmABMPelos()
			frm.Show()
			AlAbrirse(Of frmAgregarModificarPelo)(Sub(d)
													  Buscar(Of TextBox)(d, "txbPelo").Text = "Tostado"
													  Clic(d, "btnAceptar")
												  End Sub)
			Clic(frm, "btnNueva")
			SinFallos()

			Dim nombres As New List(Of String)
			For Each item As ListViewItem In Buscar(Of ListView)(frm, "lvPelos").Items
				nombres.Add(item.Text)
			Next
			' Contains is used rather than a count, so other coats in the list do not affect the
			' test.
			Assert.Contains("Tostado", nombres)
		End Using
	End Sub

	<Fact>
	Public Sub ResistanceTraining_IsSaved()
		Preparar()
		Dim caballo As CCaballo = NuevoCaballo("Fondista", "Macho")

		Using host As New Form()
			' The control is hosted in a bare form. Its Caballo is set before the fields are
			' filled and the button is clicked.
			Dim uc As New ucNuevoEntrenamientoResistencia()
			uc.Caballo = caballo
			host.Controls.Add(uc)
			host.Show()
			Buscar(Of TextBox)(uc, "tbEntrenador").Text = "Pérez"
			Buscar(Of NumericUpDown)(uc, "nupDistancia").Value = 80
			Buscar(Of NumericUpDown)(uc, "nupPulsaciones").Value = 64
			Clic(uc, "btnNuevoEntrenamiento")
		End Using

		' The record is read from the database after the host is disposed. There must be one
		' active resistance training with the trainer and distance that were typed.
		Dim filtro As New MGFiltro
		filtro.agregarCondicion("oidC", MGFiltro.Operador.Igual, caballo.oidCaballo)
		Dim entrenamientos As Collection = CEntrenamiento.GetEntrenamientos(filtro)
		Assert.Equal(1, entrenamientos.Count)
		Dim e As CEntrenamiento = CType(entrenamientos(1), CEntrenamiento)
		Assert.Equal(CEntrenamiento.TipoEntrenamiento.Resistencia, e.TipoDeEntrenamiento)
		Assert.Equal("Pérez", e.Entrenador)
		Assert.Equal(80.0, e.Distancia)
		Assert.True(e.EstaActivo)
	End Sub

	<Fact>
	Public Sub FullRecord_AttachmentsKeepTheirHeight_WhenTheNextHorseIsShown()
		Preparar()
		Using frm As frmDatosCompletos = DatosCompletosDe(NuevoCaballo("Primero", "Macho"), NuevoCaballo("Segundo", "Hembra"))
			Dim adjuntos As ucDatosAdjuntos = Buscar(Of ucDatosAdjuntos)(frm, "UcDatosAdjuntos1")
			' The height is taken on primero. Moving to the next horse and back must leave it the
			' same.
			Dim alto As Integer = adjuntos.Height
			Clic(frm, "btnSiguiente")
			Clic(frm, "btnAnterior")
			Assert.Equal(alto, adjuntos.Height)
		End Using
	End Sub

End Class
