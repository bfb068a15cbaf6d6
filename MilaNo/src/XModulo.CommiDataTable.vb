' Defines the strongly typed table and row classes for "Commi" records inside the XModulo DataSet,
' plus the start of a second typed table, ElementiCompilativi, built the same way. InitClass
' creates the Commi columns and makes comCodice the primary key. InitVars re-reads the column
' fields by name after a Clone, so each table instance points at its own columns. Every new row
' passes through NewRowFromBuilder, so all rows are CommiRow objects. Each row keeps a reference
' to its owning table and reads and writes values through that table's column fields. The table's
' row events are forwarded as typed events carrying a CommiRowChangeEvent.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data


Partial Public Class XModulo
    Inherits DataSet
    
    Partial Public Class CommiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields are assigned when InitClass adds the columns and reassigned by InitVars on
        ''' clones; CommiRow reads them through the table, so a field left as Nothing breaks every
        ''' accessor for that column.
        ''' </summary>
        Private columncomCheckSum As DataColumn
        
        ''' <summary>
        ''' comCodice is the only key column: InitClass makes it non-null, unique and the primary
        ''' key that FindBycomCodice searches.
        ''' </summary>
        Private columncomCodice As DataColumn
        
        Private columncomDescrizione As DataColumn
        
        Private columncomNoteUtente As DataColumn
        
        Private columncomNumero As DataColumn
        
        Private columncomOrdine As DataColumn
        
        Private columncomSottoVersione As DataColumn
        
        Private columncomTesto As DataColumn
        
        Private columncomTipo As DataColumn
        
        Private columncomTitolo As DataColumn
        
        Private columncomVersione As DataColumn
        
        Private columncvNumero As DataColumn
        
        Private columnrvNumero As DataColumn
        
        Private columnsezNumero As DataColumn
        
        ''' <summary>
        ''' Integer parameters can't be Nothing, so rows added here always get a number for
        ''' comNumero, comOrdine, comSottoVersione and comVersione; string parameters passed as
        ''' Nothing become DBNull.
        ''' </summary>
        Public Function AddCommiRow( _
                    ByVal comCheckSum As String,  _
                    ByVal comCodice As String,  _
                    ByVal comDescrizione As String,  _
                    ByVal comNoteUtente As String,  _
                    ByVal comNumero As Integer,  _
                    ByVal comOrdine As Integer,  _
                    ByVal comSottoVersione As Integer,  _
                    ByVal comTesto As String,  _
                    ByVal comTipo As String,  _
                    ByVal comTitolo As String,  _
                    ByVal comVersione As Integer,  _
                    ByVal cvNumero As String,  _
                    ByVal rvNumero As String,  _
                    ByVal sezNumero As String) As CommiRow
            ' NewRow calls NewRowFromBuilder, so this cast to CommiRow always succeeds for rows
            ' made by this table.
            Dim rowCommiRow As CommiRow = CType(Me.NewRow,CommiRow)
            ' Positions must match the order in which InitClass adds columns, for example
            ' comCheckSum at 0, comCodice at 1 and sezNumero at 13; swapping two arguments
            ' silently stores values in the wrong columns.
            rowCommiRow.ItemArray = New Object() {comCheckSum, comCodice, comDescrizione, comNoteUtente, comNumero, comOrdine, comSottoVersione, comTesto, comTipo, comTitolo, comVersione, cvNumero, rvNumero, sezNumero}
            ' Constraints are checked here: a comCodice already present raises
            ' ConstraintException, and a missing comCodice is rejected because the column
            ' disallows nulls, so a failed add leaves the table unchanged.
            Me.Rows.Add(rowCommiRow)
            Return rowCommiRow
        End Function
        
        ''' <summary>
        ''' Rows.Find searches the primary key set up by InitClass and returns Nothing when no row
        ''' has that code; string matching follows the table's CaseSensitive setting.
        ''' </summary>
        Public Function FindBycomCodice(ByVal comCodice As String) As CommiRow
            Return CType(Me.Rows.Find(New Object() {comCodice}),CommiRow)
        End Function
        
        ''' <summary>
        ''' Hands out the Rows enumerator directly, so For Each over the table yields untyped items
        ''' that must be cast to CommiRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' MyBase.Clone builds the copy through CreateInstance and copies the schema but not the
        ''' data. InitVars then points the private fields at the clone's own columns, so row
        ''' accessors on the clone never touch the source table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As CommiDataTable = CType(MyBase.Clone,CommiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Called by the base class whenever it needs a blank instance, as in Clone, so the copy
        ''' stays a CommiDataTable and the cast in Clone holds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New CommiDataTable
        End Function
        
        ''' <summary>
        ''' Columns are looked up by name, and a name that is missing yields Nothing rather than an
        ''' error, so renaming a column in InitClass without changing this lookup leaves a field
        ''' empty.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncomCheckSum = Me.Columns("comCheckSum")
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columncomDescrizione = Me.Columns("comDescrizione")
            Me.columncomNoteUtente = Me.Columns("comNoteUtente")
            Me.columncomNumero = Me.Columns("comNumero")
            Me.columncomOrdine = Me.Columns("comOrdine")
            Me.columncomSottoVersione = Me.Columns("comSottoVersione")
            Me.columncomTesto = Me.Columns("comTesto")
            Me.columncomTipo = Me.Columns("comTipo")
            Me.columncomTitolo = Me.Columns("comTitolo")
            Me.columncomVersione = Me.Columns("comVersione")
            Me.columncvNumero = Me.Columns("cvNumero")
            Me.columnrvNumero = Me.Columns("rvNumero")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub
        
        ''' <summary>
        ''' The order of the Columns.Add calls fixes each column's index, and AddCommiRow's
        ''' ItemArray relies on it. Four columns are Int32 and the rest are String; none has a
        ''' default value, so an unset column is DBNull.
        ''' </summary>
        Private Sub InitClass()
            Me.columncomCheckSum = New DataColumn("comCheckSum", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCheckSum)
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columncomDescrizione = New DataColumn("comDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomDescrizione)
            Me.columncomNoteUtente = New DataColumn("comNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomNoteUtente)
            Me.columncomNumero = New DataColumn("comNumero", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomNumero)
            Me.columncomOrdine = New DataColumn("comOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomOrdine)
            Me.columncomSottoVersione = New DataColumn("comSottoVersione", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomSottoVersione)
            Me.columncomTesto = New DataColumn("comTesto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomTesto)
            Me.columncomTipo = New DataColumn("comTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomTipo)
            Me.columncomTitolo = New DataColumn("comTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomTitolo)
            Me.columncomVersione = New DataColumn("comVersione", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomVersione)
            Me.columncvNumero = New DataColumn("cvNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvNumero)
            Me.columnrvNumero = New DataColumn("rvNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvNumero)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' The final True flag marks the constraint as the primary key, which Rows.Find in
            ' FindBycomCodice needs.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice}, true))
            ' Rejecting nulls means a row without a comCodice can't be added, which is also why
            ' CommiRow has no IscomCodiceNull or SetcomCodiceNull pair.
            Me.columncomCodice.AllowDBNull = false
            Me.columncomCodice.Unique = true
        End Sub
        
        ''' <summary>
        ''' The row is detached: it isn't in Rows until passed to Rows.Add. Every column starts as
        ''' DBNull, so the typed getters throw until values are assigned.
        ''' </summary>
        Public Function NewCommiRow() As CommiRow
            Return CType(Me.NewRow,CommiRow)
        End Function
        
        ''' <summary>
        ''' DataTable uses this factory for every row it creates, including rows made by NewRow,
        ''' loads and merges, which is what makes the CommiRow casts in the event overrides valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CommiRow(builder)
        End Function
        
        ''' <summary>
        ''' The base class uses this type when it builds row arrays, so arrays of this table's rows
        ''' can be cast to CommiRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(CommiRow)
        End Function
        
        ''' <summary>
        ''' The base call comes first, so handlers of the untyped RowChanged event run before those
        ''' of the typed CommiRowChanged event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CommiRowChanged(Me, New CommiRowChangeEvent(CType(e.Row,CommiRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before the change is committed; an exception thrown by a handler here stops the
        ''' change from being applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CommiRowChanging(Me, New CommiRowChangeEvent(CType(e.Row,CommiRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' After deletion the row's current values can no longer be read, so handlers should use
        ''' e.Row only for state checks or original values.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CommiRowDeleted(Me, New CommiRowChangeEvent(CType(e.Row,CommiRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires while the row's values can still be read, which makes it the place to inspect a
        ''' row that is about to be deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CommiRowDeleting(Me, New CommiRowChangeEvent(CType(e.Row,CommiRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and drops it from the collection at once, so no pending
        ''' deletion stays in the table for a later update, unlike calling Delete on the row.
        ''' </summary>
        Public Sub RemoveCommiRow(ByVal row As CommiRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    ''' <summary>
    ''' Typed row with one property per Commi column; getters convert the stored Object and turn
    ''' DBNull into a StrongTypingException.
    ''' </summary>
    <DebuggerStepThrough()>  _
    Public Class CommiRow
        Inherits DataRow
        
        ''' <summary>
        ''' Owning table, fixed at construction so the accessors can reach the column fields without
        ''' casting Table on every access.
        ''' </summary>
        Private tableCommi As CommiDataTable
        
        ''' <summary>
        ''' Only the table's NewRowFromBuilder calls this constructor, so Table is always a
        ''' CommiDataTable here and the cast can't fail.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableCommi = CType(Me.Table,CommiDataTable)
        End Sub
        
        Public Property comCheckSum() As String
            Get
                ' A DBNull value can't be converted to String, so the cast throws
                ' InvalidCastException, which is rethrown as StrongTypingException with the
                ' original error attached; call IscomCheckSumNull first when the value may be
                ' missing.
                Try 
                    Return CType(Me(Me.tableCommi.comCheckSumColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning Nothing to a reference-type column stores DBNull, which makes
                ' IscomCheckSumNull return True.
                Me(Me.tableCommi.comCheckSumColumn) = value
            End Set
        End Property
        
        Public Property comCodice() As String
            Get
                ' There is no Try here because the column rejects nulls once the row is in the
                ' table; on a new detached row with no code yet, the cast's own
                ' InvalidCastException reaches the caller.
                Return CType(Me(Me.tableCommi.comCodiceColumn),String)
            End Get
            Set
                Me(Me.tableCommi.comCodiceColumn) = value
            End Set
        End Property
        
        Public Property comDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comDescrizioneColumn) = value
            End Set
        End Property
        
        Public Property comNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comNoteUtenteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value fails the Integer cast in the same way, so a missing number surfaces as
        ''' StrongTypingException instead of becoming 0.
        ''' </summary>
        Public Property comNumero() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comNumeroColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comNumeroColumn) = value
            End Set
        End Property
        
        Public Property comOrdine() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comOrdineColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comOrdineColumn) = value
            End Set
        End Property
        
        Public Property comSottoVersione() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comSottoVersioneColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comSottoVersioneColumn) = value
            End Set
        End Property
        
        Public Property comTesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comTestoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comTestoColumn) = value
            End Set
        End Property
        
        Public Property comTipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comTipoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comTipoColumn) = value
            End Set
        End Property
        
        Public Property comTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comTitoloColumn) = value
            End Set
        End Property
        
        Public Property comVersione() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCommi.comVersioneColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.comVersioneColumn) = value
            End Set
        End Property
        
        Public Property cvNumero() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.cvNumeroColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.cvNumeroColumn) = value
            End Set
        End Property
        
        Public Property rvNumero() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.rvNumeroColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.rvNumeroColumn) = value
            End Set
        End Property
        
        Public Property sezNumero() As String
            Get
                Try 
                    Return CType(Me(Me.tableCommi.sezNumeroColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCommi.sezNumeroColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the relation named "RequisitiValutativiCommi" and returns Nothing when no parent
        ''' row matches this row's key values.
        ''' </summary>
        Public Property RequisitiValutativiRowParent() As RequisitiValutativiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("RequisitiValutativiCommi")),RequisitiValutativiRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's columns for that
                ' relation, so the link is stored as data in this row.
                Me.SetParentRow(value, Me.Table.ParentRelations("RequisitiValutativiCommi"))
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs like this one exist for every nullable column; test with the Is method before
        ''' reading a property whose getter would otherwise throw on DBNull.
        ''' </summary>
        Public Function IscomCheckSumNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comCheckSumColumn)
        End Function
        
        Public Sub SetcomCheckSumNull()
            ' Writing Convert.DBNull, not Nothing, states the null explicitly; it raises the
            ' row-changing and row-changed events like any other assignment.
            Me(Me.tableCommi.comCheckSumColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comDescrizioneColumn)
        End Function
        
        Public Sub SetcomDescrizioneNull()
            Me(Me.tableCommi.comDescrizioneColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomNoteUtenteNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comNoteUtenteColumn)
        End Function
        
        Public Sub SetcomNoteUtenteNull()
            Me(Me.tableCommi.comNoteUtenteColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Integer columns need this check most, because an Integer property can't return Nothing
        ''' to signal a missing value.
        ''' </summary>
        Public Function IscomNumeroNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comNumeroColumn)
        End Function
        
        Public Sub SetcomNumeroNull()
            Me(Me.tableCommi.comNumeroColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomOrdineNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comOrdineColumn)
        End Function
        
        Public Sub SetcomOrdineNull()
            Me(Me.tableCommi.comOrdineColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomSottoVersioneNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comSottoVersioneColumn)
        End Function
        
        Public Sub SetcomSottoVersioneNull()
            Me(Me.tableCommi.comSottoVersioneColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomTestoNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comTestoColumn)
        End Function
        
        Public Sub SetcomTestoNull()
            Me(Me.tableCommi.comTestoColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomTipoNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comTipoColumn)
        End Function
        
        Public Sub SetcomTipoNull()
            Me(Me.tableCommi.comTipoColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomTitoloNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comTitoloColumn)
        End Function
        
        Public Sub SetcomTitoloNull()
            Me(Me.tableCommi.comTitoloColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscomVersioneNull() As Boolean
            Return Me.IsNull(Me.tableCommi.comVersioneColumn)
        End Function
        
        Public Sub SetcomVersioneNull()
            Me(Me.tableCommi.comVersioneColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IscvNumeroNull() As Boolean
            Return Me.IsNull(Me.tableCommi.cvNumeroColumn)
        End Function
        
        Public Sub SetcvNumeroNull()
            Me(Me.tableCommi.cvNumeroColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IsrvNumeroNull() As Boolean
            Return Me.IsNull(Me.tableCommi.rvNumeroColumn)
        End Function
        
        Public Sub SetrvNumeroNull()
            Me(Me.tableCommi.rvNumeroColumn) = System.Convert.DBNull
        End Sub
        
        Public Function IssezNumeroNull() As Boolean
            Return Me.IsNull(Me.tableCommi.sezNumeroColumn)
        End Function
        
        Public Sub SetsezNumeroNull()
            Me(Me.tableCommi.sezNumeroColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reads the child rows through the relation named "CommiEsempi"; when there are none the
        ''' result is an empty array, not Nothing.
        ''' </summary>
        Public Function GetEsempiRows() As EsempiRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("CommiEsempi")),EsempiRow())
        End Function
        
        ''' <summary>
        ''' Same lookup as GetEsempiRows, through the relation "CommiAiutiValutativi", which links
        ''' this row to its AiutiValutativi children.
        ''' </summary>
        Public Function GetAiutiValutativiRows() As AiutiValutativiRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("CommiAiutiValutativi")),AiutiValutativiRow())
        End Function
        
        Public Function GetAiutiCompilativiRows() As AiutiCompilativiRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("CommiAiutiCompilativi")),AiutiCompilativiRow())
        End Function
        
        Public Function GetElementiValutativiRows() As ElementiValutativiRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("CommiElementiValutativi")),ElementiValutativiRow())
        End Function
        
        ''' <summary>
        ''' Any child-row getter fails if its relation name doesn't match a relation defined on the
        ''' DataSet, because ChildRelations would then return Nothing.
        ''' </summary>
        Public Function GetAllegatiRows() As AllegatiRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("CommiAllegati")),AllegatiRow())
        End Function
    End Class
    
    ''' <summary>
    ''' Event arguments that hold the row and the action passed to the typed row events; both are
    ''' fixed when the object is built.
    ''' </summary>
    <DebuggerStepThrough()>  _
    Public Class CommiRowChangeEvent
        Inherits EventArgs
        
        Private eventRow As CommiRow
        
        Private eventAction As DataRowAction
        
        ''' <summary>
        ''' OnRowChanged and the other overrides create one of these per event, copying e.Row (cast
        ''' to CommiRow) and e.Action unchanged.
        ''' </summary>
        Public Sub New(ByVal row As CommiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As CommiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <DebuggerStepThrough()>  _
    Partial Public Class ElementiCompilativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable
        
        ''' <summary>
        ''' Raised from the table's row-change overrides, following the same pattern as the typed
        ''' events of the Commi table.
        ''' </summary>
        Public Event ElementiCompilativiRowChanging As ElementiCompilativiRowChangeEventHandler
        
        Public Event ElementiCompilativiRowChanged As ElementiCompilativiRowChangeEventHandler
        
        Public Event ElementiCompilativiRowDeleting As ElementiCompilativiRowChangeEventHandler
        
        Public Event ElementiCompilativiRowDeleted As ElementiCompilativiRowChangeEventHandler
        
        ''' <summary>
        ''' As in the Commi table, these fields are meant to be filled when columns are created and
        ''' refreshed by InitVars, and the typed accessors return them directly.
        ''' </summary>
        Private columnccNumero As DataColumn
        
        Private columnecAiuto As DataColumn
        
        Private columnecCodice As DataColumn
        
        Private columnecDescrizione As DataColumn
        
        Private columnecDimensione As DataColumn
        
        Private columnecEsempio As DataColumn
        
        Private columnecEtichetta As DataColumn
        
        Private columnecNoteUtente As DataColumn
        
        Private columnecOrdine As DataColumn
        
        Private columnecTipo As DataColumn
        
        Private columnparNumero As DataColumn
        
        Private columnrcNumero As DataColumn
        
        Private columnsezNumero As DataColumn
        
        ''' <summary>
        ''' Creates the table under the fixed name "ElementiCompilativi" and builds its columns
        ''' straight away.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ElementiCompilativi")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies CaseSensitive, Locale and Namespace only when the source table differs from its
        ''' DataSet, so matching values keep following the DataSet's own settings. Locales are
        ''' compared by their names. The source table must belong to a DataSet, since table.DataSet
        ''' is read unconditionally. This constructor adds no columns.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Hidden from designer property grids; it returns the same number as Rows.Count.
        ''' </summary>
        <Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The column accessors are Friend, so only code in the same assembly, such as the typed
        ''' row, uses the DataColumn objects directly.
        ''' </summary>
        Friend ReadOnly Property ccNumeroColumn() As DataColumn
            Get
                Return Me.columnccNumero
            End Get
        End Property
        
        Friend ReadOnly Property ecAiutoColumn() As DataColumn
            Get
                Return Me.columnecAiuto
            End Get
        End Property
        
        Friend ReadOnly Property ecCodiceColumn() As DataColumn
            Get
                Return Me.columnecCodice
            End Get
        End Property
        
        Friend ReadOnly Property ecDescrizioneColumn() As DataColumn
            Get
                Return Me.columnecDescrizione
            End Get
        End Property
        
        Friend ReadOnly Property ecDimensioneColumn() As DataColumn
            Get
                Return Me.columnecDimensione
            End Get
        End Property
        
        Friend ReadOnly Property ecEsempioColumn() As DataColumn
            Get
                Return Me.columnecEsempio
            End Get
        End Property
        
        Friend ReadOnly Property ecEtichettaColumn() As DataColumn
            Get
                Return Me.columnecEtichetta
            End Get
        End Property
        
        Friend ReadOnly Property ecNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnecNoteUtente
            End Get
        End Property
        
        Friend ReadOnly Property ecOrdineColumn() As DataColumn
            Get
                Return Me.columnecOrdine
            End Get
        End Property
        
        Friend ReadOnly Property ecTipoColumn() As DataColumn
            Get
                Return Me.columnecTipo
            End Get
        End Property
        
        Friend ReadOnly Property parNumeroColumn() As DataColumn
            Get
                Return Me.columnparNumero
            End Get
        End Property
        
        Friend ReadOnly Property rcNumeroColumn() As DataColumn
            Get
                Return Me.columnrcNumero
            End Get
        End Property
        
        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property
        
        ''' <summary>
        ''' Index runs from 0 to Count - 1; an index outside that range throws from the Rows
        ''' collection.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ElementiCompilativiRow
            Get
                Return CType(Me.Rows(index),ElementiCompilativiRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The row must come from this table's NewRow and must not be added already; a row from
        ''' another table or a second add throws.
        ''' </summary>
        Public Sub AddElementiCompilativiRow(ByVal row As ElementiCompilativiRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Like AddCommiRow, this builds a typed row, fills it positionally and adds it, so any
        ''' constraint failure surfaces from Rows.Add.
        ''' </summary>
        Public Function AddElementiCompilativiRow( _
                    ByVal ccNumero As String,  _
                    ByVal ecAiuto As String,  _
                    ByVal ecCodice As String,  _
                    ByVal ecDescrizione As String,  _
                    ByVal ecDimensione As Integer,  _
                    ByVal ecEsempio As String,  _
                    ByVal ecEtichetta As String,  _
                    ByVal ecNoteUtente As String,  _
                    ByVal ecOrdine As Integer,  _
                    ByVal ecTipo As String,  _
                    ByVal parNumero As String,  _
                    ByVal rcNumero As String,  _
                    ByVal sezNumero As String) As ElementiCompilativiRow
            Dim rowElementiCompilativiRow As ElementiCompilativiRow = CType(Me.NewRow,ElementiCompilativiRow)
            ' Positions follow the column order, for example ccNumero at 0, ecCodice at 2 and
            ' sezNumero at 12; ecDimensione and ecOrdine are the only Integer parameters.
            rowElementiCompilativiRow.ItemArray = New Object() {ccNumero, ecAiuto, ecCodice, ecDescrizione, ecDimensione, ecEsempio, ecEtichetta, ecNoteUtente, ecOrdine, ecTipo, parNumero, rcNumero, sezNumero}
            Me.Rows.Add(rowElementiCompilativiRow)
            Return rowElementiCompilativiRow
        End Function
        
        ''' <summary>
        ''' Rows.Find needs a primary key on the table and throws MissingPrimaryKeyException when
        ''' none is defined; otherwise it returns Nothing when no ecCodice matches.
        ''' </summary>
        Public Function FindByecCodice(ByVal ecCodice As String) As ElementiCompilativiRow
            Return CType(Me.Rows.Find(New Object() {ecCodice}),ElementiCompilativiRow)
        End Function
        
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' As in the Commi table, InitVars rebinds the fields of the copy to its own columns,
        ''' because the base Clone copies only the schema.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As ElementiCompilativiDataTable = CType(MyBase.Clone,ElementiCompilativiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As DataTable
            Return New ElementiCompilativiDataTable
        End Function
        
        ''' <summary>
        ''' Name lookups return Nothing for absent columns, so a field can be left as Nothing
        ''' without any error being raised here.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnccNumero = Me.Columns("ccNumero")
            Me.columnecAiuto = Me.Columns("ecAiuto")
            Me.columnecCodice = Me.Columns("ecCodice")
            Me.columnecDescrizione = Me.Columns("ecDescrizione")
            Me.columnecDimensione = Me.Columns("ecDimensione")
            Me.columnecEsempio = Me.Columns("ecEsempio")
            Me.columnecEtichetta = Me.Columns("ecEtichetta")
            Me.columnecNoteUtente = Me.Columns("ecNoteUtente")
            Me.columnecOrdine = Me.Columns("ecOrdine")
            Me.columnecTipo = Me.Columns("ecTipo")
            Me.columnparNumero = Me.Columns("parNumero")
            Me.columnrcNumero = Me.Columns("rcNumero")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub
        
    End Class
    
End Class
