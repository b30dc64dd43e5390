''' <summary>
''' Fills an ImageList one image at a time; each image takes the next index.
''' </summary>
Public Class ImageListHelper

    Public Shared Sub AddFromImage(ByVal pImagen As Image, ByVal pImageList As ImageList)
        pImageList.Images.Add(pImagen)
    End Sub

End Class
