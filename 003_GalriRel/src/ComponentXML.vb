''' <summary>
''' Holds the one DataSetXML shared by the export and the import: IExportable objects copy
''' themselves into it, WriteXML saves it to a file and ReadXML fills it from one.
''' </summary>
Public Class ComponentXML

    Private Shared _instancia As ComponentXML
    Private _dataSetXML As New DataSetXML

    Public Shared Function getInstancia() As ComponentXML
        If _instancia Is Nothing Then
            _instancia = New ComponentXML
        End If
        Return _instancia
    End Function

    Public ReadOnly Property DataSetXML2() As DataSetXML
        Get
            Return _dataSetXML
        End Get
    End Property

    Public Sub WriteXML(ByVal pArchivo As String)
        _dataSetXML.WriteXml(pArchivo)
    End Sub

    Public Sub ReadXML(ByVal pArchivo As String)
        _dataSetXML.ReadXml(pArchivo)
    End Sub

    Public Sub BorrarDataSET()
        _dataSetXML.Clear()
    End Sub

End Class
