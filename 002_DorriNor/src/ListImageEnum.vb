''' <summary>
''' Indexes of the sex images in the ImageLists filled Hembra, Macho, MachoCastrado in this order.
''' </summary>
Public Enum ListImageEnum
    Hembra = 0
    Macho = 1
    MachoCastrado = 2
End Enum
