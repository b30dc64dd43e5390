''' <summary>
''' Contract for objects that can save or update themselves, remove themselves, and load themselves
''' from a DataRow.
''' </summary>
Friend Interface IExportable
    Sub saveUpdate()
    Sub remove()
    Sub load(ByVal row As DataRow)
End Interface
