' Bundles a horse with the image and description a report prints for it. The one-argument
' constructor first reloads the horse's referenced data. It then loads the first entry of its
' one-based Imagenes collection from the file under DIR_IMG, and leaves the image as Nothing when
' there is no entry or no file. The three-argument constructor stores the caller's values without
' loading anything, so consumers must accept a Nothing image in both cases.
Imports System.Drawing
Imports GalriRel

Public Class PrintingHorse
    Private _imagen As Image

    Private _caballo As CCaballo
    Private _Descripcion As String

    Public Sub New(ByVal pCaballo As CCaballo)
        _caballo = pCaballo
        'si vienen recortadas por WS, tiene que hacer un leerRef
        pCaballo.LeerRef()

        If pCaballo.Imagenes.Count > 0 Then
            Dim dirImg As Object = PrintingLogicCommon.DIR_IMG + CType(pCaballo.Imagenes(1), CImagen).Ubicacion
            If System.IO.File.Exists(dirImg) Then
                Me._imagen = Image.FromFile(dirImg)
            Else
                Me._imagen = Nothing
            End If
        Else
            Me._imagen = Nothing
        End If
        Me._Descripcion = pCaballo.Descripcion
    End Sub

    Public Sub New(ByVal pCaballo As CCaballo, ByVal pImagen As Image, ByVal pDescAImprimir As String)
        _caballo = pCaballo
        _imagen = pImagen
        _Descripcion = pDescAImprimir
    End Sub

    Public Property ImagenCaballo() As Image
        Get
            Return _imagen
        End Get
        Set(ByVal value As Image)
            _imagen = value
        End Set
    End Property

    Public Property Caballo() As CCaballo
        Get
            Return _caballo
        End Get
        Set(ByVal value As CCaballo)
            _caballo = value
        End Set
    End Property

    Public Property ObservacionesCaballo() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
End Class
