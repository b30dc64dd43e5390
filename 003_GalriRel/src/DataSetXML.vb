''' <summary>
''' The .crioc export and import data: horses, their competitions and their breeders, one table
''' each, keyed by oid. ComponentXML holds the one instance the program fills and reads.
''' </summary>
Public Class DataSetXML
    Inherits DataSet

    ''' <summary>
    ''' The three tables are added once, here, with names fixed by each table's constructor; the
    ''' typed properties below find them by those names, and WriteXml uses DataSetName as the root
    ''' element.
    ''' </summary>
    Public Sub New()
        DataSetName = "DataSetXML"
        Tables.Add(New CaballoDataTable)
        Tables.Add(New CompetenciaDataTable)
        Tables.Add(New CriadorDataTable)
    End Sub


    ''' <summary>
    ''' This casts the table added in the constructor. The cast holds only while that instance stays
    ''' in Tables under the name "Caballo".
    ''' </summary>
    Public ReadOnly Property Caballo() As CaballoDataTable
        Get
            Return CType(Tables("Caballo"), CaballoDataTable)
        End Get
    End Property


    Public ReadOnly Property Competencia() As CompetenciaDataTable
        Get
            Return CType(Tables("Competencia"), CompetenciaDataTable)
        End Get
    End Property


    Public ReadOnly Property Criador() As CriadorDataTable
        Get
            Return CType(Tables("Criador"), CriadorDataTable)
        End Get
    End Property


    Public Class CaballoDataTable
        Inherits DataTable

        ''' <summary>
        ''' Column names become element names in the written XML, so renaming or retyping a column
        ''' changes the file format that ReadXml expects back. Dates are typed Date and flags
        ''' Boolean, so they keep their types across a round trip.
        ''' </summary>
        Public Sub New()
            MyBase.New("Caballo")
            Columns.Add("oidCaballo", GetType(String))
            Columns.Add("Nombre", GetType(String))
            Columns.Add("Nacimiento", GetType(Date))
            Columns.Add("Sexo", GetType(String))
            ' References to the owner, breeder and parents are kept as oid strings, with no
            ' DataRelation or foreign-key constraint, so the set never checks that a referenced
            ' row exists.
            Columns.Add("oidPropietario", GetType(String))
            Columns.Add("oidCriador", GetType(String))
            Columns.Add("Pelo", GetType(String))
            Columns.Add("SeñasCabeza", GetType(String))
            Columns.Add("SeñasCuerpo", GetType(String))
            Columns.Add("SeñasPatas", GetType(String))
            Columns.Add("RP", GetType(String))
            Columns.Add("BU", GetType(String))
            Columns.Add("Generacion", GetType(String))
            Columns.Add("Comentario", GetType(String))
            Columns.Add("oidPadre", GetType(String))
            Columns.Add("oidMadre", GetType(String))
            ' Muerto, castrado and Vendido each have a matching comment column further down;
            ' Muerto and Vendido also have a date column.
            Columns.Add("Muerto", GetType(Boolean))
            Columns.Add("castrado", GetType(Boolean))
            Columns.Add("Domado", GetType(Boolean))
            Columns.Add("Vendido", GetType(Boolean))
            Columns.Add("Domador", GetType(String))
            Columns.Add("Preñada", GetType(Boolean))
            Columns.Add("Inscripto", GetType(Boolean))
            Columns.Add("Cabaña", GetType(String))
            Columns.Add("Localidad", GetType(String))
            Columns.Add("comentCastrado", GetType(String))
            Columns.Add("comentMuerto", GetType(String))
            Columns.Add("comentVendido", GetType(String))
            Columns.Add("FechaMuerto", GetType(Date))
            Columns.Add("FechaVendido", GetType(Date))
            Columns.Add("Raza", GetType(String))
            ' Setting the primary key makes oidCaballo unique and non-null. A row with an empty
            ' oid, or a second row with the same oid, throws when it is added, and Rows.Find looks
            ' rows up by oid.
            PrimaryKey = New DataColumn() {Columns("oidCaballo")}
        End Sub

        ''' <summary>
        ''' The cast succeeds because NewRowFromBuilder returns CaballoRow; the row stays detached
        ''' until AddCaballoRow.
        ''' </summary>
        Public Function NewCaballoRow() As CaballoRow
            Return CType(NewRow(), CaballoRow)
        End Function

        ''' <summary>
        ''' Rows.Add is where the key constraint is enforced, so duplicates fail here, not when the
        ''' values are set.
        ''' </summary>
        Public Sub AddCaballoRow(ByVal row As CaballoRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This override and GetRowType together make every row of this table a CaballoRow,
        ''' including rows created while reading XML.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CaballoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(CaballoRow)
        End Function
    End Class

    Public Class CaballoRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property oidCaballo() As String
            Get
                ' Because of the key, an added row always has a value here; on a detached row that
                ' was never filled, this getter throws.
                Return CStr(Me("oidCaballo"))
            End Get
            Set(ByVal value As String)
                Me("oidCaballo") = value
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

        Public Property Nacimiento() As Date
            Get
                ' CDate on DBNull throws, so read Nacimiento only on rows where it was set or
                ' check IsNull first.
                Return CDate(Me("Nacimiento"))
            End Get
            Set(ByVal value As Date)
                Me("Nacimiento") = value
            End Set
        End Property

        Public Property Sexo() As String
            Get
                Return CStr(Me("Sexo"))
            End Get
            Set(ByVal value As String)
                Me("Sexo") = value
            End Set
        End Property

        Public Property oidPropietario() As String
            Get
                Return CStr(Me("oidPropietario"))
            End Get
            Set(ByVal value As String)
                Me("oidPropietario") = value
            End Set
        End Property

        Public Property oidCriador() As String
            Get
                Return CStr(Me("oidCriador"))
            End Get
            Set(ByVal value As String)
                Me("oidCriador") = value
            End Set
        End Property

        Public Property Pelo() As String
            Get
                Return CStr(Me("Pelo"))
            End Get
            Set(ByVal value As String)
                Me("Pelo") = value
            End Set
        End Property

        Public Property SeñasCabeza() As String
            Get
                Return CStr(Me("SeñasCabeza"))
            End Get
            Set(ByVal value As String)
                Me("SeñasCabeza") = value
            End Set
        End Property

        Public Property SeñasCuerpo() As String
            Get
                Return CStr(Me("SeñasCuerpo"))
            End Get
            Set(ByVal value As String)
                Me("SeñasCuerpo") = value
            End Set
        End Property

        Public Property SeñasPatas() As String
            Get
                Return CStr(Me("SeñasPatas"))
            End Get
            Set(ByVal value As String)
                Me("SeñasPatas") = value
            End Set
        End Property

        Public Property RP() As String
            Get
                Return CStr(Me("RP"))
            End Get
            Set(ByVal value As String)
                Me("RP") = value
            End Set
        End Property

        Public Property BU() As String
            Get
                Return CStr(Me("BU"))
            End Get
            Set(ByVal value As String)
                Me("BU") = value
            End Set
        End Property

        Public Property Generacion() As String
            Get
                Return CStr(Me("Generacion"))
            End Get
            Set(ByVal value As String)
                Me("Generacion") = value
            End Set
        End Property

        Public Property Comentario() As String
            Get
                Return CStr(Me("Comentario"))
            End Get
            Set(ByVal value As String)
                Me("Comentario") = value
            End Set
        End Property

        Public Property oidPadre() As String
            Get
                Return CStr(Me("oidPadre"))
            End Get
            Set(ByVal value As String)
                Me("oidPadre") = value
            End Set
        End Property

        Public Property oidMadre() As String
            Get
                Return CStr(Me("oidMadre"))
            End Get
            Set(ByVal value As String)
                Me("oidMadre") = value
            End Set
        End Property

        Public Property Muerto() As Boolean
            Get
                ' Boolean getters also throw on DBNull, for example when an imported file lacks
                ' the Muerto element for a horse.
                Return CBool(Me("Muerto"))
            End Get
            Set(ByVal value As Boolean)
                Me("Muerto") = value
            End Set
        End Property

        Public Property castrado() As Boolean
            Get
                Return CBool(Me("castrado"))
            End Get
            Set(ByVal value As Boolean)
                Me("castrado") = value
            End Set
        End Property

        Public Property Domado() As Boolean
            Get
                Return CBool(Me("Domado"))
            End Get
            Set(ByVal value As Boolean)
                Me("Domado") = value
            End Set
        End Property

        Public Property Vendido() As Boolean
            Get
                Return CBool(Me("Vendido"))
            End Get
            Set(ByVal value As Boolean)
                Me("Vendido") = value
            End Set
        End Property

        Public Property Domador() As String
            Get
                Return CStr(Me("Domador"))
            End Get
            Set(ByVal value As String)
                Me("Domador") = value
            End Set
        End Property

        Public Property Preñada() As Boolean
            Get
                Return CBool(Me("Preñada"))
            End Get
            Set(ByVal value As Boolean)
                Me("Preñada") = value
            End Set
        End Property

        Public Property Inscripto() As Boolean
            Get
                Return CBool(Me("Inscripto"))
            End Get
            Set(ByVal value As Boolean)
                Me("Inscripto") = value
            End Set
        End Property

        Public Property Cabaña() As String
            Get
                Return CStr(Me("Cabaña"))
            End Get
            Set(ByVal value As String)
                Me("Cabaña") = value
            End Set
        End Property

        Public Property Localidad() As String
            Get
                Return CStr(Me("Localidad"))
            End Get
            Set(ByVal value As String)
                Me("Localidad") = value
            End Set
        End Property

        Public Property comentCastrado() As String
            Get
                Return CStr(Me("comentCastrado"))
            End Get
            Set(ByVal value As String)
                Me("comentCastrado") = value
            End Set
        End Property

        Public Property comentMuerto() As String
            Get
                Return CStr(Me("comentMuerto"))
            End Get
            Set(ByVal value As String)
                Me("comentMuerto") = value
            End Set
        End Property

        Public Property comentVendido() As String
            Get
                Return CStr(Me("comentVendido"))
            End Get
            Set(ByVal value As String)
                Me("comentVendido") = value
            End Set
        End Property

        Public Property FechaMuerto() As Date
            Get
                ' A living horse usually has no FechaMuerto, and reading this on such a row
                ' throws; test IsNull("FechaMuerto") before calling it.
                Return CDate(Me("FechaMuerto"))
            End Get
            Set(ByVal value As Date)
                Me("FechaMuerto") = value
            End Set
        End Property

        Public Property FechaVendido() As Date
            Get
                ' The same rule applies to FechaVendido: it is likely empty unless the horse was
                ' sold, so check it before reading.
                Return CDate(Me("FechaVendido"))
            End Get
            Set(ByVal value As Date)
                Me("FechaVendido") = value
            End Set
        End Property

        Public Property Raza() As String
            Get
                Return CStr(Me("Raza"))
            End Get
            Set(ByVal value As String)
                Me("Raza") = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' The competition table follows the same pattern as the horse table, with one row per
    ''' competition.
    ''' </summary>
    Public Class CompetenciaDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Competencia")
            Columns.Add("oidComp", GetType(String))
            ' oidC is plain text with no relation or constraint to the horse table.
            Columns.Add("oidC", GetType(String))
            Columns.Add("Fecha", GetType(Date))
            Columns.Add("Descripcion", GetType(String))
            Columns.Add("Actuacion", GetType(String))
            Columns.Add("Tipo", GetType(String))
            ' Only oidComp is the key, so many rows can share one oidC, but two rows with the same
            ' oidComp throw when added.
            PrimaryKey = New DataColumn() {Columns("oidComp")}
        End Sub

        ''' <summary>
        ''' The row is detached until it is passed to AddCompetenciaRow.
        ''' </summary>
        Public Function NewCompetenciaRow() As CompetenciaRow
            Return CType(NewRow(), CompetenciaRow)
        End Function

        Public Sub AddCompetenciaRow(ByVal row As CompetenciaRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This override and GetRowType make this table's rows CompetenciaRow, so the cast in
        ''' NewCompetenciaRow holds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CompetenciaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(CompetenciaRow)
        End Function
    End Class

    Public Class CompetenciaRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property oidComp() As String
            Get
                Return CStr(Me("oidComp"))
            End Get
            Set(ByVal value As String)
                Me("oidComp") = value
            End Set
        End Property

        Public Property oidC() As String
            Get
                Return CStr(Me("oidC"))
            End Get
            Set(ByVal value As String)
                Me("oidC") = value
            End Set
        End Property

        Public Property Fecha() As Date
            Get
                ' As with the other getters, reading a competition whose Fecha is DBNull throws
                ' InvalidCastException.
                Return CDate(Me("Fecha"))
            End Get
            Set(ByVal value As Date)
                Me("Fecha") = value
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

        Public Property Actuacion() As String
            Get
                Return CStr(Me("Actuacion"))
            End Get
            Set(ByVal value As String)
                Me("Actuacion") = value
            End Set
        End Property

        Public Property Tipo() As String
            Get
                Return CStr(Me("Tipo"))
            End Get
            Set(ByVal value As String)
                Me("Tipo") = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' The breeder table holds contact details as free text. Horse rows point here through
    ''' oidCriador, but that link is not enforced.
    ''' </summary>
    Public Class CriadorDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Criador")
            Columns.Add("oidCriador", GetType(String))
            Columns.Add("Nombre", GetType(String))
            Columns.Add("Direccion", GetType(String))
            ' All phone numbers fit in one text column, Telefonos, with no structure.
            Columns.Add("Telefonos", GetType(String))
            Columns.Add("email", GetType(String))
            Columns.Add("ciudad", GetType(String))
            ' oidCriador is the unique, non-null key here; the column of the same name in the
            ' horse table has no constraint.
            PrimaryKey = New DataColumn() {Columns("oidCriador")}
        End Sub

        ''' <summary>
        ''' The row is detached until it is passed to AddCriadorRow.
        ''' </summary>
        Public Function NewCriadorRow() As CriadorRow
            Return CType(NewRow(), CriadorRow)
        End Function

        Public Sub AddCriadorRow(ByVal row As CriadorRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This override and GetRowType make this table's rows CriadorRow, so the cast in
        ''' NewCriadorRow holds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CriadorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(CriadorRow)
        End Function
    End Class

    Public Class CriadorRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property oidCriador() As String
            Get
                Return CStr(Me("oidCriador"))
            End Get
            Set(ByVal value As String)
                Me("oidCriador") = value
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

        Public Property Direccion() As String
            Get
                Return CStr(Me("Direccion"))
            End Get
            Set(ByVal value As String)
                Me("Direccion") = value
            End Set
        End Property

        Public Property Telefonos() As String
            Get
                Return CStr(Me("Telefonos"))
            End Get
            Set(ByVal value As String)
                Me("Telefonos") = value
            End Set
        End Property

        Public Property email() As String
            Get
                ' String getters throw on DBNull as well, so an optional field such as email needs
                ' an IsNull check before it is read.
                Return CStr(Me("email"))
            End Get
            Set(ByVal value As String)
                Me("email") = value
            End Set
        End Property

        Public Property ciudad() As String
            Get
                Return CStr(Me("ciudad"))
            End Get
            Set(ByVal value As String)
                Me("ciudad") = value
            End Set
        End Property
    End Class

End Class
