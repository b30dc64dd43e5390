''' <summary>
''' The error log kept in ErrorLog.xml in the data folder: one Bitacora row per logged exception.
''' </summary>
Public Class ErrorLog
    Inherits DataSet

    ''' <summary>
    ''' The table is built when the field is initialised, so it already exists when the constructor
    ''' adds it to the set.
    ''' </summary>
    Private tablaBitacora As New BitacoraDataTable

    Public Sub New()
        MyBase.New("ErrorLog")
        ' Adding the table here makes Bitacora a table of this DataSet, so it is read and written
        ' together with the set.
        Me.Tables.Add(tablaBitacora)
    End Sub

    Public ReadOnly Property Bitacora() As BitacoraDataTable
        Get
            Return tablaBitacora
        End Get
    End Property

    Public Class BitacoraDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Bitacora")
            Me.Columns.Add("Fecha", GetType(DateTime))
            Me.Columns.Add("Mensaje", GetType(String))
            Me.Columns.Add("StackTrace", GetType(String))
            Me.Columns.Add("Enviado", GetType(Boolean))
        End Sub

        ''' <summary>
        ''' The values must follow the column order Fecha, Mensaje, StackTrace, Enviado. Rows.Add
        ''' with values creates the row, appends it and returns it.
        ''' </summary>
        Public Function AddBitacoraRow(ByVal pFecha As DateTime, ByVal pMensaje As String, ByVal pStackTrace As String, ByVal pEnviado As Boolean) As DataRow
            Return Me.Rows.Add(pFecha, pMensaje, pStackTrace, pEnviado)
        End Function
    End Class

End Class
