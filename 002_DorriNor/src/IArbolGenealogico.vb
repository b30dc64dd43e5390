''' <summary>
''' Declares one parameterless method that implementing classes must supply.
''' </summary>
Public Interface IArbolGenealogico
    Sub inicializoVentanaArbolGen()
End Interface
