''' <summary>
''' Indexes of the sex images in the ImageList that frmABMGrupos.CargarImageList fills, in its order.
''' </summary>
Public Enum ListImageEnum
    Hembra = 0
    Macho = 1
    MachoCastrado = 2
End Enum
