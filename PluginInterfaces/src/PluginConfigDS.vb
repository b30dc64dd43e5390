''' <summary>
''' A plug-in's functions. Ubicacion says where the host shows each one: 1 its menu, 2 the search
''' window's horse menu, 3 a main-window button, 4 a search-window toolbar button.
''' </summary>
Public Class PluginConfigDS
    Inherits DataSet

    ''' <summary>
    ''' The field initializer runs before the constructor body, so the table already exists when it
    ''' is added to Tables; being ReadOnly, Funciones always refers to that same table.
    ''' </summary>
    Public ReadOnly Funciones As FuncionesDataTable = New FuncionesDataTable

    Public Sub New()
        DataSetName = "PluginConfigDS"
        Tables.Add(Funciones)
    End Sub

    Public Class FuncionesDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Funciones")
            Columns.Add("idFuncion", GetType(String))
            Columns.Add("Texto", GetType(String))
            Columns.Add("Descripcion", GetType(String))
            ' Integer codes 1 to 4, as listed in the class summary.
            Columns.Add("Ubicacion", GetType(Integer))
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(FuncionesRow)
        End Function

        ''' <summary>
        ''' Overriding this makes NewRow return FuncionesRow, so rows can be cast to it.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FuncionesRow(builder)
        End Function
    End Class

    Public Class FuncionesRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows come only from the table's NewRow.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property idFuncion() As String
            Get
                ' The accessors are read-only; values are set through the column names. CStr
                ' throws on a DBNull cell.
                Return CStr(Me("idFuncion"))
            End Get
        End Property

        Public ReadOnly Property Texto() As String
            Get
                Return CStr(Me("Texto"))
            End Get
        End Property

        Public ReadOnly Property Descripcion() As String
            Get
                Return CStr(Me("Descripcion"))
            End Get
        End Property

        Public ReadOnly Property Ubicacion() As Integer
            Get
                Return CInt(Me("Ubicacion"))
            End Get
        End Property
    End Class
End Class
