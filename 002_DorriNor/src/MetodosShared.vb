Imports FormTranslator
Imports GalriRel
Imports System.IO
Imports DorriNor.CommonEnumerations
Imports System.Windows.Forms
Imports ZedGraph
Imports System.Drawing
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core

''' <summary>
''' Module-level state: Traductor and userConfigSettings must be assigned before any combo loader or
''' RestoreSettings runs.
''' </summary>
Public Module MetodosShared ' Duplicado en VentasPlugin

#Region "-> Campos-"

    ' AMBOS
    Public Traductor As Translator

    Public userConfigSettings As dorriNorSettings

    Public Const REGPATH As String = "SOFTWARE\MireRoCC60"
    Public Const REGVALUE As String = "pony60"

    Public Const INDEFINIDO As String = "Indefinido"

    Dim dat As DataSetXML = ComponentXML.getInstancia.DataSetXML2

    Public Host As New HostServices

    Public idCaballoSeleccionadoPlugin As String

    Public Const ANCHO_MSG As Integer = 300

    Public Const VERSION As String = "3.0.2"

    Public Const IDK As String = "{2753c0ee-4e0e-4240-b818-2addb0cd09e3}"


    ''' <summary>
    ''' These folders sit under GetBaseFolder and keep a trailing separator, so callers can append a
    ''' file name directly.
    ''' </summary>
    Public DIR_IMG As String = Path.Combine(CType(GetBaseFolder(), String), "Imagenes") & Path.DirectorySeparatorChar
    Public DIR_ADJUNTOS As String = Path.Combine(CType(GetBaseFolder(), String), "Adjuntos") & Path.DirectorySeparatorChar
    Public DIR_PLUGINS As String = Path.Combine(CType(GetBaseFolder(), String), "Plugins\")
    Public DIR_RESPALDOS As String = Path.Combine(CType(GetBaseFolder(), String), "Respaldos\")
    Private currentAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly

#End Region


    ''' <summary>
    ''' Uses CommonApplicationData, so the folder is shared by all Windows users. Returns Object, so
    ''' callers convert it with CType(..., String).
    ''' </summary>
    Public Function GetBaseFolder() As Object
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "BRAVETRO Equine Software")
    End Function

    ''' <summary>
    ''' Opens a folder or a document as the desktop does. Mono's Process.Start opens neither; on
    ''' Linux the desktop's xdg-open does what the Windows shell does with one.
    ''' </summary>
    Public Sub AbrirConElEscritorio(ByVal ruta As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", Chr(34) & ruta & Chr(34))
        Else
            Process.Start(ruta)
        End If
    End Sub

    ''' <summary>
    ''' Gives the preview's print button the action it has on Windows: it prints the preview's pages
    ''' and the preview stays open. Mono's preview leaves that button (the first of its ToolBar) without
    ''' one. On a printer page Mono scales shapes but leaves text at its unscaled place and size, so the
    ''' document is drawn once more into page images, as the preview draws it, and those are printed.
    ''' </summary>
    Public Sub ImprimirDesdeLaVistaPrevia(ByVal vista As PrintPreviewDialog)
        If Environment.OSVersion.Platform <> PlatformID.Unix Then Return
        Dim barra As ToolBar = vista.Controls.OfType(Of ToolBar)().First()
        AddHandler barra.ButtonClick, Sub(s As Object, e As ToolBarButtonClickEventArgs)
                                          If e.Button IsNot barra.Buttons(0) Then Return
                                          Dim anterior As Printing.PrintController = vista.Document.PrintController
                                          Dim imagenes As New Printing.PreviewPrintController
                                          vista.Document.PrintController = imagenes
                                          vista.Document.Print()
                                          vista.Document.PrintController = anterior
                                          Dim paginas As Printing.PreviewPageInfo() = imagenes.GetPreviewPageInfo()
                                          Dim hojas As New Printing.PrintDocument
                                          hojas.DefaultPageSettings = vista.Document.DefaultPageSettings
                                          hojas.PrinterSettings = vista.Document.PrinterSettings
                                          hojas.PrintController = New Printing.StandardPrintController
                                          Dim i As Integer = 0
                                          ' Into its PhysicalSize: PageBounds cuts landscape pages under Mono.
                                          AddHandler hojas.PrintPage, Sub(o As Object, p As Printing.PrintPageEventArgs)
                                                                          p.Graphics.DrawImage(paginas(i).Image, New Rectangle(Point.Empty, paginas(i).PhysicalSize))
                                                                          i += 1
                                                                          p.HasMorePages = i < paginas.Length
                                                                      End Sub
                                          hojas.Print()
                                      End Sub
    End Sub

    ' AMBOS
    Public DatosComprador As New CustomMediaData.UserInfo

    Public recentFolder As String = ""

    ''' <summary>
    ''' Restablece los Settings
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RestoreSettings()
        ' Only UserSettingsException is caught. In that case the language is taken from the UI
        ' culture and the currency symbol from the current region. Cultures other than pt, en or
        ' es leave Idioma unchanged.
        Try
            userConfigSettings = userConfigSettings.Restore()
        Catch ex As vbUserSettings.UserSettingsException

            ' These Idioma values must match the values loaded by cargoComboIdiomas.
            If Application.CurrentCulture.Name.ToLower.StartsWith("pt") Then
                userConfigSettings.Idioma = "Portugues"
            ElseIf Application.CurrentCulture.Name.ToLower.StartsWith("en") Then
                userConfigSettings.Idioma = "Ingles"
            ElseIf Application.CurrentCulture.Name.ToLower.StartsWith("es") Then
                userConfigSettings.Idioma = "Español"
            End If

            userConfigSettings.SimboloMoneda = System.Globalization.RegionInfo.CurrentRegion.CurrencySymbol
        End Try

        ' Trial counter rules: -1 becomes 49, 0 or anything above 49 becomes 0, and any other
        ' value drops by one. Each call uses up one count.
        If DatosComprador.EsVersionDePrueba Then
            Dim cont As Integer = 0

            Try
                ' If the stored text is empty or fails to parse, cont stays 0, which stores "0".
                cont = Integer.Parse(desencriptoTexto(userConfigSettings.Contador))
            Catch
            End Try

            If cont = -1 Then
                userConfigSettings.Contador = encriptoTexto("49")
            ElseIf cont = 0 Or cont > 49 Then
                userConfigSettings.Contador = encriptoTexto("0")
            Else
                userConfigSettings.Contador = encriptoTexto((cont - 1).ToString)
            End If
        End If

        ' Runs on every path, including after a failed restore, so the defaults and the new
        ' counter are always persisted.
        userConfigSettings.Save()

    End Sub


    ''' <summary>
    ''' Devuelve la imagen en escala de grises
    ''' </summary>
    ''' <param name="image">imagen a convertir</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImagenAEscalaDeGrises(ByVal image As Image) As Image ' Duplicado en VentasPlugin
        Dim newBitmap As New Bitmap(image.Width, image.Height)
        Dim g As Graphics = Graphics.FromImage(newBitmap)

        ' Each output channel is half the sum of R, G and B, clipped to 1, and alpha is unchanged.
        ' Example: pure red (1,0,0) gives gray 0.5, and white (1,1,1) gives 1.5, which clips to 1.
        Dim colorMatrix As New Imaging.ColorMatrix(New Single()() _
           {New Single() {0.5, 0.5, 0.5, 0, 0}, _
            New Single() {0.5, 0.5, 0.5, 0, 0}, _
            New Single() {0.5, 0.5, 0.5, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})

        Dim attributes As New Imaging.ImageAttributes
        attributes.SetColorMatrix(colorMatrix)

        g.DrawImage(image, New Rectangle(0, 0, image.Width, image.Height), 0, 0, image.Width, _
              image.Height, GraphicsUnit.Pixel, attributes)

        Return newBitmap
    End Function

    ''' <summary>
    ''' FECHA NAC, FECHA ESTADO
    ''' </summary>
    ''' <param name="pComboBox"></param>
    ''' <remarks></remarks>
    Public Sub cargoComboFechaNac(ByRef pComboBox As ComboBox) ' Duplicado en VentasPlugin

        Dim pList As New ArrayList()

        ' The first entry has an empty text and a Nothing value, so the combo can show no
        ' selection.
        pList.Add(New VTPair("", Nothing))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboFechaNac_En_"), "En"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboFechaNac_DespuesDe_"), "Despues de"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboFechaNac_AntesDe_"), "Antes de"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With
    End Sub

    ''' <summary>
    ''' SI/NO
    ''' </summary>
    ''' <param name="pComboBox"></param>
    ''' <remarks></remarks>
    Public Sub cargoComboSiNo(ByRef pComboBox As ComboBox) ' Duplicado en VentasPlugin

        Dim pList As New ArrayList()

        pList.Add(New VTPair("", Nothing))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboSINO_Si_"), "Si"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboSINO_No_"), "No"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With
    End Sub

    ''' <summary>
    ''' SEXO
    ''' </summary>
    ''' <param name="pComboBox"></param>
    ''' <remarks></remarks>
    Public Sub cargoComboSexo(ByRef pComboBox As ComboBox) ' Duplicado en VentasPlugin

        Dim pList As New ArrayList()

        pList.Add(New VTPair("", Nothing))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboSexo_Macho_"), "Macho"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboSexo_Hembra_"), "Hembra"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With
    End Sub

    ''' <summary>
    ''' SEXO
    ''' </summary>
    ''' <param name="pComboBox"></param>
    ''' <remarks></remarks>
    Public Sub cargoComboSexoEx(ByRef pComboBox As ComboBox)

        Dim pList As New ArrayList()

        pList.Add(New VTPair("", Nothing))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboSexo_Macho_"), "Macho"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboSexo_Hembra_"), "Hembra"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboSexo_MachoCastrado_"), "Macho Castrado"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With
    End Sub

    ''' <summary>
    ''' EXIGENCIA
    ''' </summary>
    ''' <param name="pComboBox"></param>
    ''' <remarks></remarks>
    Public Sub cargoComboExigencia(ByRef pComboBox As ComboBox) ' Duplicado en VentasPlugin

        Dim pList As New ArrayList()

        pList.Add(New VTPair(Traductor.GetTextFor(""), Nothing))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Bajo_"), "Bajo"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Medio_"), "Medio"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Alto_"), "Alto"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With
    End Sub

    ''' <summary>
    ''' Carga un combo con los tipos de prioridad de las tareas
    ''' </summary>
    ''' <param name="pComboBox">Combo a cargar</param>
    ''' <remarks></remarks>
    Public Sub cargoComboPrioridad(ByRef pComboBox As ComboBox)
        Dim pList As New ArrayList()

        pList.Add(New VTPair(Traductor.GetTextFor(""), Nothing))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Baja_"), "Baja"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Media_"), "Media"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Alta_"), "Alta"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With
    End Sub

    Public Sub CargoComboFiltroPadres(ByRef pComboBox As ComboBox) ' Duplicado en VentasPlugin

        Dim pList As New ArrayList()

        pList.Add(New VTPair("", Nothing))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboFPadres_Nombre_"), "Nombre"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboFPadres_BU_"), "BU"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboFPadres_RP_"), "RP"))

        With pComboBox
            ' DataSource is set first here so that the SelectedValue assignment below can find
            ' "Nombre" in the bound list.
            .DataSource = pList

            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .SelectedValue = "Nombre"
        End With

    End Sub

    Public Sub cargoComboIdiomas(ByRef pComboBox As ComboBox) ' Duplicado en VentasPlugin
        Dim pList As New ArrayList()

        ' These values are the same strings that RestoreSettings writes to Idioma.
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Español_"), "Español"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Portugues_"), "Portugues"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_Ingles_"), "Ingles"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With

    End Sub

    ''' <summary>
    ''' Formatos de fechas
    ''' </summary>
    ''' <param name="pComboBox"></param>
    ''' <remarks></remarks>
    Public Sub cargoComboFormatosFecha(ByRef pComboBox As ComboBox) ' Duplicado en VentasPlugin
        Dim pList As New ArrayList()

        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_DiaMesAño_"), "dd/MM/yyyy"))
        pList.Add(New VTPair(Traductor.GetTextFor("_intl_ComboEx_MesDiaAño_"), "MM/dd/yyyy"))

        With pComboBox
            .DisplayMember = "Texto"
            .ValueMember = "Valor"
            .DataSource = pList
        End With

    End Sub

    ''' <summary>
    ''' Carga un combo con las imagenes de las categorias
    ''' </summary>
    ''' <param name="pComboBox">Combo a cargar</param>
    ''' <remarks></remarks>
    Public Sub cargoComboImagenesCategorias(ByRef pComboBox As ImageCombo)
        pComboBox.Items.Clear()
        ' -1 means no image. Indexes 0 to 9 match the ImageList order built by
        ' cargoImageListCategorias.
        pComboBox.Items.Add(New ImageComboItem(Traductor.GetTextFor("_intl_NoImage_"), -1))

        For i As Integer = 0 To 9
            pComboBox.Items.Add(New ImageComboItem(Traductor.GetTextFor("_intl_imagen_") & i.ToString, i, False, Color.Black))
        Next
    End Sub

    ''' <summary>
    ''' Carga un ImageList con las imagenes de las categorias
    ''' </summary>
    ''' <param name="pImageList">ImageList a cargar</param>
    ''' <param name="pEs16x16">true para usar las imagenes de 16x16</param>
    ''' <remarks></remarks>
    Public Sub cargoImageListCategorias(ByRef pImageList As ImageList, ByVal pEs16x16 As Boolean)
        pImageList.Images.Clear()

        ' Resource names are "0A.png" to "9A.png", or "0B.png" to "9B.png" when 16x16 is
        ' requested. The list index equals the digit.
        Dim sufijo As String = "A"
        If pEs16x16 Then sufijo = "B"

        For i As Integer = 0 To 9
            ImageListHelper.AddFromImage(GetEmbeddedImage(i.ToString & sufijo & ".png"), pImageList)
        Next
    End Sub

    ''' <summary>
    ''' Devuelve el Image para una extension de archivo
    ''' </summary>
    ''' <param name="extension"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFileIcon(ByVal extension As String) As Image ' Duplicado en VentasPlugin
        ' The comparison ignores case, and the extension must include its leading dot, for example
        ' ".Pdf". An unlisted extension gets Nuevo.png.
        Select Case extension.ToUpper

            Case ".DOC", ".DOCX", ".RTF"
                Return GetEmbeddedImage("IconWord.png")

            Case ".XLS", ".XLSX"
                Return GetEmbeddedImage("IconExcel.png")

            Case ".PPT", ".PPTX", ".PPS", ".PPSX"
                Return GetEmbeddedImage("IconPPT.png")

            Case ".PDF"
                Return GetEmbeddedImage("IconPDF.png")

            Case ".PNG", ".JPG", ".GIF", ".JPEG", ".BMP", ".TIF", ".TIFF"
                Return GetEmbeddedImage("IconImagen.png")

            Case ".AVI", ".DIVX", ".MPEG", ".MPG", ".WMV"
                Return GetEmbeddedImage("IconWMV.png")

            Case ".MOV"
                Return GetEmbeddedImage("IconQuickTime.png")

            Case ".RAR"
                Return GetEmbeddedImage("IconRAR.png")

            Case ".ZIP"
                Return GetEmbeddedImage("IconZIP.png")


            Case Else

                Return GetEmbeddedImage("Nuevo.png")

        End Select
    End Function

    ''' <summary>
    ''' Copia el archivo a la carpeta adjuntos de la aplicacion
    ''' </summary>
    ''' <param name="path">Origen del archivo</param>
    ''' <returns>Devuelve el path destino.</returns>
    ''' <remarks></remarks>
    Public Function copiarArchivo(ByVal path As String, ByVal destino As String) As String ' Duplicado en VentasPlugin
        'verifico que no exista, si existe agrego un numerito y lo copio
        If File.Exists(destino) Then
            ' On a name clash the number is appended before the extension: "foto.jpg" becomes
            ' "foto1.jpg", then "foto2.jpg", and so on up to 20.
            Dim archivo As New FileInfo(destino)
            Dim directorio As New String(CType(archivo.DirectoryName, String))

            Dim nombre As String = New String(CType(archivo.Name, String))
            Dim extension As New String(CType(archivo.Extension, String))
            Dim i As Integer = 0

            ' Everything after the first dot is dropped, so "foto.v2.jpg" is tried as "foto1.jpg".
            nombre = nombre.Split(".")(0)

            For i = 1 To 20
                destino = directorio & "\" & nombre & i & extension
                If Not File.Exists(destino) Then
                    Exit For
                End If
            Next
        End If

        ' If all 20 numbered names already exist, destino is left at the twentieth, which exists,
        ' and File.Copy throws.
        File.Copy(path, destino)
        Return destino
    End Function

    Public Sub copiarDirectorio(ByVal pSourceDirectory As DirectoryInfo, ByVal pDestinationDirectory As DirectoryInfo, _
                                ByVal pSourceDirectoryFilter As String, ByVal pSourceFileFilter As String, ByVal pOverwrite As Boolean)
        Dim vSrcFiles As FileInfo()

        ' The directory filter is applied again at every level, so a subfolder that does not match
        ' is skipped at any depth.
        If Not pSourceFileFilter Is Nothing Then
            vSrcFiles = pSourceDirectory.GetFiles(pSourceFileFilter.Trim)
        Else
            vSrcFiles = pSourceDirectory.GetFiles
        End If

        Dim vSrcDirectories As DirectoryInfo()

        If Not pSourceDirectoryFilter Is Nothing Then
            vSrcDirectories = pSourceDirectory.GetDirectories(pSourceDirectoryFilter.Trim)
        Else
            vSrcDirectories = pSourceDirectory.GetDirectories()
        End If

        If pDestinationDirectory.Exists = False Then
            pDestinationDirectory.Create()
        End If

        ' Subfolders are copied before the files of this level. Missing destination folders are
        ' created on the way down.
        For Each oDir As DirectoryInfo In vSrcDirectories
            copiarDirectorio(oDir, New DirectoryInfo(pDestinationDirectory.FullName + "\" + oDir.Name), pSourceDirectoryFilter, pSourceFileFilter, pOverwrite)
        Next

        For Each oFile As FileInfo In vSrcFiles

            ' When pOverwrite is False, an existing destination file makes CopyTo throw, and the
            ' rest of the copy stops.
            oFile.CopyTo(pDestinationDirectory.FullName + "\" + oFile.Name, pOverwrite)
        Next
    End Sub

    ''' <summary>
    ''' Copia un directorio de un lado a otro con CMD
    ''' </summary>
    ''' <param name="pSourceDirectory"></param>
    ''' <param name="pTargetDirectory"></param>
    ''' <remarks></remarks>
    Public Sub copiarDirectorioConCMD(ByVal pSourceDirectory As String, _
                                      ByVal pTargetDirectory As String)

        If Directory.Exists(pSourceDirectory) Then

            Dim cmd As String = "cmd.exe"
            ' /E includes empty subfolders and /Y skips overwrite prompts. /k leaves the console
            ' window open after xcopy ends.
            Dim Args As String = " /k xcopy """ + pSourceDirectory + """ """ + pTargetDirectory + """ /E /Y"
            ' Starts the copy and returns at once without waiting, so the copy may still be
            ' running when the caller continues.
            Process.Start(cmd, Args)

        End If

    End Sub

    ''' <summary>
    ''' Encripta un texto para ser almacenado en el registry
    ''' </summary>
    ''' <param name="texto">Texto a encriptar</param>
    ''' <returns>Devuelve el texto encriptado</returns>
    ''' <remarks></remarks>
    Public Function encriptoTexto(ByVal texto As String) As String ' Duplicado en VentasPlugin
        ' Each character code is XORed with 50 and written in decimal, followed by a comma.
        ' Example: "49" gives "6,11,". An empty text returns Nothing rather than "".
        Dim resultado As String
        Dim resultado_campo As String

        Dim cteEdit As Short = 50

        For i As Short = 0 To texto.Length - 1
            Dim charVal As Char = texto.Substring(i, 1)
            resultado_campo = CStr(Asc(charVal) Xor cteEdit)
            resultado = resultado & resultado_campo & ","

        Next
        Return resultado
    End Function

    ''' <summary>
    ''' Desencripta un texto
    ''' </summary>
    ''' <param name="texto">Texto encriptado</param>
    ''' <returns>Devuelve el texto ingresado desencriptado</returns>
    ''' <remarks></remarks>
    Public Function desencriptoTexto(ByVal texto As String) As String ' Duplicado en VentasPlugin
        Dim aux() As String = texto.Split(",")
        Dim auxChar As Char

        Dim cteEdit As Short = 50

        Dim auxAsc As Short
        Dim resultado As String = ""
        Dim i As Short

        ' The trailing comma yields an empty last element, which is skipped here: "6,11," splits
        ' into {"6","11",""}.
        For i = 0 To aux.Length - 2
            auxAsc = CShort(aux(i))

            auxChar = Chr(auxAsc Xor cteEdit)
            resultado = resultado & auxChar
        Next

        Return resultado
    End Function


#Region "OID MANAGER"

    Public Function getOID() As Integer ' Duplicado en VentasPlugin
        Return ManagerBD.GetInstance.GetOID
    End Function

#End Region

#Region "Comprimir Archivos"

    ''' <summary>
    ''' Comprime un archivo
    ''' </summary>
    ''' <param name="pPath">Path del archivo a comprimir</param>
    ''' <returns>true si se pudo crear el zip, false si no se pudo crear</returns>
    ''' <remarks></remarks>
    Public Function ComprimirArchivo(ByVal pPath As String) As Boolean
        Try
            Dim f As New FileInfo(pPath)

            ' The zip is named after the file without ".tmp", for example "datos.xml.tmp" gives
            ' "datos.xml".
            Dim nuevoNombre As String = f.FullName.Replace(".tmp", "")
            Dim vFilenames As String() = {pPath}
            Dim fastZip As New FastZip()
            ' The file's own name is passed as the filter, so only that file from its folder goes
            ' into the zip.
            fastZip.CreateZip(nuevoNombre, Path.GetDirectoryName(pPath), False, Path.GetFileName(pPath))
            ' The source file is deleted only once the zip holds it; a failed zip leaves it.
            File.Delete(pPath)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Descomprimir archivo
    ''' </summary>
    ''' <param name="pPath">Path del archivo a descomprimir</param>
    ''' <returns>La ruta del archivo descomprimido, junto al archivo comprimido</returns>
    ''' <remarks></remarks>
    Public Function DescomprimirArchivo(ByVal pPath As String) As String

        Try

            ' Returns the path of the last entry, extracted beside the archive, or "" for an empty
            ' archive or on any error.
            Dim zipFileToCheck As New ZipFile(File.OpenRead(pPath))
            Dim entrada As ZipEntry
            Dim resultado As String = ""
            For Each entrada In zipFileToCheck
                resultado = Path.Combine(Path.GetDirectoryName(pPath), entrada.Name)
            Next

            Dim zipArchivo As New ZipFile(pPath)
            Dim fastZip As New FastZip()
            ' All entries are extracted next to the archive.
            fastZip.ExtractZip(pPath, Path.GetDirectoryName(pPath), "")
            Return resultado
        Catch ex As Exception
            Return ""
        End Try


    End Function

#End Region

    Public Function GetEmbeddedImage(ByVal nombreImagen As String) As Image ' Duplicado en VentasPlugin
        ' Resource names take the "DorriNor." prefix. A missing resource returns Nothing from
        ' GetManifestResourceStream, and Image.FromStream then throws.
        Return Image.FromStream(currentAssembly.GetManifestResourceStream("DorriNor." & nombreImagen))
    End Function

    Public Function Get16X16EmbeddedImage(ByVal nombreImagen As String) As Image ' Duplicado en VentasPlugin
        ' The image is forced to 16x16 without keeping its aspect ratio.
        Return Image.FromStream(currentAssembly.GetManifestResourceStream("DorriNor." & nombreImagen)).GetThumbnailImage(16, 16, Nothing, IntPtr.Zero)
    End Function

    ''' <summary>
    ''' Obtiene una imagen de los recursos
    ''' </summary>
    ''' <param name="nombreImagen"></param>
    ''' <param name="tamañoX">tamaño de de la imagen a escalar en X</param>
    ''' <param name="tamañoY">tamaño de de la imagen a escalar en Y</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetEmbeddedImage(ByVal nombreImagen As String, ByVal tamañoX As Integer, ByVal tamañoY As Integer) As Image ' Duplicado en VentasPlugin
        Dim s As IO.Stream = currentAssembly.GetManifestResourceStream("DorriNor." & nombreImagen)
        Return Image.FromStream(s).GetThumbnailImage(tamañoX, tamañoY, Nothing, IntPtr.Zero)
    End Function

    Public Sub EscribirBitacora(ByVal ex As System.Exception)
        Dim errLog As New ErrorLog
        Dim vFilename As String = Path.Combine(CType(GetBaseFolder(), String), "ErrorLog.xml")

        ' Existing entries are loaded first, so the file keeps growing with each logged error.
        If File.Exists(vFilename) Then
            errLog.ReadXml(vFilename)
        End If

        errLog.Bitacora.AddBitacoraRow(DateTime.Now, ex.Message, ex.StackTrace, False)

        ' Only the write is guarded; if it fails, the entry is dropped silently.
        Try
            errLog.WriteXml(vFilename)
        Catch
        End Try
    End Sub

End Module
