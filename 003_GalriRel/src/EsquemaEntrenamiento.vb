''' <summary>
''' A training scheme: a tree of Ejercicios rows, each pointing at its parent through idPadre (""
''' for a root). DefinicionesEntrenamiento.Esquema and SesionesCustom.DatosSesion keep it as the XML
''' that WriteXml writes and ReadXml reads back.
''' </summary>
Public Class EsquemaEntrenamiento
    Inherits DataSet

    Public Sub New()
        DataSetName = "EsquemaEntrenamiento"
        ' Adding the table here makes the Ejercicios property usable on any new instance, and
        ' DataSetName becomes the root element name in the XML that WriteXml produces.
        Tables.Add(New EjerciciosDataTable)
    End Sub

    Public ReadOnly Property Ejercicios() As EjerciciosDataTable
        Get
            ' The name lookup finds the table added in the constructor; the CType would throw
            ' InvalidCastException if a table of that name were not an EjerciciosDataTable.
            Return CType(Tables("Ejercicios"), EjerciciosDataTable)
        End Get
    End Property

    Public Class EjerciciosDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Ejercicios")
            ' Column order matters: AddEjerciciosRow fills the row through ItemArray by position,
            ' so a column inserted or reordered here must be matched there. No key or unique
            ' constraint is declared, so duplicate idEjercicio values are accepted.
            Columns.Add("idEjercicio", GetType(String))
            Columns.Add("idPadre", GetType(String))
            Columns.Add("Nombre", GetType(String))
            Columns.Add("DescripcionTooltip", GetType(String))
            Columns.Add("ValueObservaciones", GetType(String))
            Columns.Add("ValueValoracion", GetType(Integer))
            Columns.Add("Activo", GetType(Boolean))
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public Function AddEjerciciosRow(ByVal idEjercicio As String, ByVal idPadre As String, ByVal Nombre As String, ByVal DescripcionTooltip As String, ByVal ValueObservaciones As String, ByVal ValueValoracion As Integer, ByVal Activo As Boolean) As EjerciciosRow
            Dim row As EjerciciosRow = CType(NewRow(), EjerciciosRow)
            ' Values go in constructor column order, e.g. {"3", "1", ...} makes row 3 a child of
            ' row 1. The row stays detached until Rows.Add on the next line.
            row.ItemArray = New Object() {idEjercicio, idPadre, Nombre, DescripcionTooltip, ValueObservaciones, ValueValoracion, Activo}
            Rows.Add(row)
            Return row
        End Function

        ''' <summary>
        ''' Rows.Remove takes the row out of the table at once, rather than marking it Deleted as
        ''' DataRow.Delete would.
        ''' </summary>
        Public Sub RemoveEjerciciosRow(ByVal row As EjerciciosRow)
            Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' This override is what makes NewRow hand back an EjerciciosRow, so the CType in
        ''' AddEjerciciosRow succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New EjerciciosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(EjerciciosRow)
        End Function
    End Class

    Public Class EjerciciosRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows are created only through the table's NewRow and never stand alone.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property idEjercicio() As String
            Get
                ' CStr throws InvalidCastException on DBNull, so a null cell (for example, a
                ' column missing from XML read back) fails here. Roots must therefore carry "" in
                ' idPadre, not null.
                Return CStr(Me("idEjercicio"))
            End Get
            Set(ByVal value As String)
                Me("idEjercicio") = value
            End Set
        End Property

        Public Property idPadre() As String
            Get
                Return CStr(Me("idPadre"))
            End Get
            Set(ByVal value As String)
                Me("idPadre") = value
            End Set
        End Property

        Public Property Nombre() As String
            Get
                Return CStr(Me("Nombre"))
            End Get
            Set(ByVal value As String)
                Me("Nombre") = value
            End Set
        End Property

        Public Property DescripcionTooltip() As String
            Get
                Return CStr(Me("DescripcionTooltip"))
            End Get
            Set(ByVal value As String)
                Me("DescripcionTooltip") = value
            End Set
        End Property

        Public Property ValueObservaciones() As String
            Get
                Return CStr(Me("ValueObservaciones"))
            End Get
            Set(ByVal value As String)
                Me("ValueObservaciones") = value
            End Set
        End Property

        Public Property ValueValoracion() As Integer
            Get
                ' CInt also throws on DBNull, so every row needs a ValueValoracion value before
                ' this getter is used.
                Return CInt(Me("ValueValoracion"))
            End Get
            Set(ByVal value As Integer)
                Me("ValueValoracion") = value
            End Set
        End Property
    End Class

End Class
