''' <summary>
''' A horse's daily feeding plan, one Comidas row per item and shift. Alimentaciones keeps it as
''' the XML that WriteXml writes and ReadXml reads back.
''' </summary>
Public Class ComidasDiarias
    Inherits DataSet

    ''' <summary>
    ''' The only table is added here, so the Comidas property can always cast Tables("Comidas");
    ''' DataSetName becomes the root element written by WriteXml.
    ''' </summary>
    Public Sub New()
        DataSetName = "ComidasDiarias"
        Tables.Add(New ComidasDataTable)
    End Sub

    Public ReadOnly Property Comidas() As ComidasDataTable
        Get
            Return CType(Tables("Comidas"), ComidasDataTable)
        End Get
    End Property

    Public Class ComidasDataTable
        Inherits DataTable

        ''' <summary>
        ''' Columns are defined in code, with no schema file. Cantidad is text, while Turno,
        ''' TipoAlimento and TipoDeComida are integers.
        ''' </summary>
        Public Sub New()
            MyBase.New("Comidas")
            Columns.Add("Turno", GetType(Integer))
            Columns.Add("TipoAlimento", GetType(Integer))
            Columns.Add("Descripcion", GetType(String))
            Columns.Add("Cantidad", GetType(String))
            Columns.Add("TipoDeComida", GetType(Integer))
        End Sub

        ''' <summary>
        ''' NewRow only builds a detached row; fill it, then pass it to AddComidasRow to make it
        ''' part of the plan.
        ''' </summary>
        Public Function NewComidasRow() As ComidasRow
            Return CType(NewRow(), ComidasRow)
        End Function

        Public Sub AddComidasRow(ByVal row As ComidasRow)
            Rows.Add(row)
        End Sub

        Public Sub RemoveComidasRow(ByVal row As ComidasRow)
            Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' This override and GetRowType go together, so that NewRow and rows created while reading
        ''' XML come back as ComidasRow, which lets NewComidasRow cast without failing.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ComidasRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ComidasRow)
        End Function
    End Class

    Public Class ComidasRow
        Inherits DataRow

        ''' <summary>
        ''' The constructor is Friend, so rows are created only through the table's builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The getters convert with CInt and CStr, so reading a column that holds DBNull throws
        ''' InvalidCastException. A row missing an element in the read XML must be checked with
        ''' IsNull first.
        ''' </summary>
        Public Property Turno() As Integer
            Get
                Return CInt(Me("Turno"))
            End Get
            Set(ByVal value As Integer)
                Me("Turno") = value
            End Set
        End Property

        Public Property TipoAlimento() As Integer
            Get
                Return CInt(Me("TipoAlimento"))
            End Get
            Set(ByVal value As Integer)
                Me("TipoAlimento") = value
            End Set
        End Property

        Public Property Descripcion() As String
            Get
                Return CStr(Me("Descripcion"))
            End Get
            Set(ByVal value As String)
                Me("Descripcion") = value
            End Set
        End Property

        Public Property Cantidad() As String
            Get
                Return CStr(Me("Cantidad"))
            End Get
            Set(ByVal value As String)
                Me("Cantidad") = value
            End Set
        End Property

        Public Property TipoDeComida() As Integer
            Get
                Return CInt(Me("TipoDeComida"))
            End Get
            Set(ByVal value As Integer)
                Me("TipoDeComida") = value
            End Set
        End Property
    End Class

End Class
