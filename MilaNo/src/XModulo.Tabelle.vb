Option Strict Off
Option Explicit On

' Typed table, row and event classes of XModulo that the first commit lacks, in the style of
' the generated classes in XModulo.3.vb. Columns, types and keys follow the adapters in
' ComponentModuloDataLayer.2.vb. Only the members that the callers and the schema need are here.

Partial Public Class XModulo

    ''' <summary>
    ''' Collection-change handler: only a Remove action reruns InitVars, while Add and Refresh
    ''' notifications return without doing anything. The sender argument is never read, so the
    ''' handler behaves the same whichever collection raised the event.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' The test looks only at e.Action and never at e.Element, so removing any member of the
        ' watched collection triggers the same single InitVars call.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Partial Public Class CommiDataTable

        ''' <summary>
        ''' Declared with the typed CommiRowChangeEventHandler delegate, so subscribers get a
        ''' signature specific to this table instead of the untyped DataRowChangeEventHandler of the
        ''' inherited RowChanging event.
        ''' </summary>
        Public Event CommiRowChanging As CommiRowChangeEventHandler

        Public Event CommiRowChanged As CommiRowChangeEventHandler

        Public Event CommiRowDeleting As CommiRowChangeEventHandler

        Public Event CommiRowDeleted As CommiRowChangeEventHandler

        ''' <summary>
        ''' Friend, so only code in this assembly creates the table. The base constructor sets
        ''' TableName to "Commi", the name a DataSet uses to find the table in its Tables
        ''' collection, and InitClass then runs on the named table.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Commi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Builds a table that takes its name and table-level settings from an existing DataTable,
        ''' but adds no columns and never calls InitClass. The source table must belong to a
        ''' DataSet, because the first test dereferences table.DataSet and a standalone table raises
        ''' NullReferenceException.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive is copied only when the source table overrides its data set's value.
            ' Otherwise this table keeps following whichever data set it joins, instead of
            ' freezing a value that was only inherited.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name through ToString, for example "it-IT" against
            ' "en-US". Identical names leave Locale unset, so it keeps following the data set.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' The XML namespace follows the same rule: it is copied only when the source table's
            ' value differs from its data set's.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, with no
            ' comparison against the data set.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only pre-sizes row storage; it places no limit on how many rows the
            ' table may hold.
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until AcceptChanges removes them. With five
        ''' rows, deleting one leaves Count at 5, and it drops to 4 only after AcceptChanges.
        ''' Browsable(False) hides the property from property grids and designer binding lists.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Column accessors are Friend, so only this assembly reaches the DataColumn objects. Each
        ''' returns its cached field unchanged, which is Nothing for as long as the field has not
        ''' been assigned.
        ''' </summary>
        Friend ReadOnly Property comCheckSumColumn() As DataColumn
            Get
                Return Me.columncomCheckSum
            End Get
        End Property

        ''' <summary>
        ''' Indexing a row with this DataColumn object skips the by-name search that
        ''' Columns("comCodice") would perform on every access.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property comDescrizioneColumn() As DataColumn
            Get
                Return Me.columncomDescrizione
            End Get
        End Property

        Friend ReadOnly Property comNoteUtenteColumn() As DataColumn
            Get
                Return Me.columncomNoteUtente
            End Get
        End Property

        ''' <summary>
        ''' Like every accessor in this class, this one hands out the shared column object itself,
        ''' so a change made through it, such as to AllowDBNull, applies to the whole table.
        ''' </summary>
        Friend ReadOnly Property comNumeroColumn() As DataColumn
            Get
                Return Me.columncomNumero
            End Get
        End Property

        Friend ReadOnly Property comOrdineColumn() As DataColumn
            Get
                Return Me.columncomOrdine
            End Get
        End Property

        Friend ReadOnly Property comSottoVersioneColumn() As DataColumn
            Get
                Return Me.columncomSottoVersione
            End Get
        End Property

        Friend ReadOnly Property comTestoColumn() As DataColumn
            Get
                Return Me.columncomTesto
            End Get
        End Property

        ''' <summary>
        ''' A plain field read with no lookup, no null check and no side effect; calling it
        ''' repeatedly always yields the same object until the field is reassigned.
        ''' </summary>
        Friend ReadOnly Property comTipoColumn() As DataColumn
            Get
                Return Me.columncomTipo
            End Get
        End Property

        Friend ReadOnly Property comTitoloColumn() As DataColumn
            Get
                Return Me.columncomTitolo
            End Get
        End Property

        Friend ReadOnly Property comVersioneColumn() As DataColumn
            Get
                Return Me.columncomVersione
            End Get
        End Property

        Friend ReadOnly Property cvNumeroColumn() As DataColumn
            Get
                Return Me.columncvNumero
            End Get
        End Property

        Friend ReadOnly Property rvNumeroColumn() As DataColumn
            Get
                Return Me.columnrvNumero
            End Get
        End Property

        ''' <summary>
        ''' sezNumero is exposed the same way as the com-prefixed columns; the accessor does nothing
        ''' to distinguish columns by their prefix.
        ''' </summary>
        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property

        ''' <summary>
        ''' Default property, so table(i) returns the row at 0-based position i in Rows, already
        ''' cast to CommiRow. i is a position, not a key. Anything outside 0 to Count - 1 raises
        ''' IndexOutOfRangeException, and rows that are deleted but not yet accepted still occupy
        ''' positions.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As CommiRow
            Get
                Return CType(Me.Rows(index),CommiRow)
            End Get
        End Property

    End Class

    Partial Public Class ElementiCompilativiDataTable

        ''' <summary>
        ''' Builds the schema in one pass: thirteen columns added in a fixed order, then a primary
        ''' key on ecCodice. The add order sets the ordinal positions that ItemArray and positional
        ''' indexing follow, so ccNumero is 0, ecCodice is 2 and sezNumero is 12.
        ''' </summary>
        Private Sub InitClass()
            ' Every column is created with no expression (the Nothing argument) and
            ' MappingType.Element, so XML serialisation writes each value as a child element of
            ' its row.
            Me.columnccNumero = New DataColumn("ccNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            ' Each field is assigned before its column is added, so the field and the table's
            ' Columns entry refer to the same object.
            Me.Columns.Add(Me.columnccNumero)
            Me.columnecAiuto = New DataColumn("ecAiuto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecAiuto)
            Me.columnecCodice = New DataColumn("ecCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecCodice)
            Me.columnecDescrizione = New DataColumn("ecDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecDescrizione)
            ' ecDimensione and ecOrdine are Int32; the other eleven columns hold String values.
            Me.columnecDimensione = New DataColumn("ecDimensione", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecDimensione)
            Me.columnecEsempio = New DataColumn("ecEsempio", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecEsempio)
            Me.columnecEtichetta = New DataColumn("ecEtichetta", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecEtichetta)
            Me.columnecNoteUtente = New DataColumn("ecNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecNoteUtente)
            Me.columnecOrdine = New DataColumn("ecOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecOrdine)
            Me.columnecTipo = New DataColumn("ecTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecTipo)
            Me.columnparNumero = New DataColumn("parNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparNumero)
            Me.columnrcNumero = New DataColumn("rcNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcNumero)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' The last argument True makes this constraint the table's primary key, so no two rows
            ' may share an ecCodice and Rows.Find searches by it. String comparison follows
            ' CaseSensitive: with the default False, "ab" and "AB" count as the same code, and
            ' adding the second raises ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnecCodice}, true))
            ' A primary-key column already refuses DBNull; this line states the rule on the column
            ' as well. Adding a row whose ecCodice is still DBNull raises NoNullAllowedException.
            Me.columnecCodice.AllowDBNull = false
            ' The single-column key already makes ecCodice unique, so this line restates that rule
            ' rather than adding a different one.
            Me.columnecCodice.Unique = true
        End Sub

        ''' <summary>
        ''' The base table calls this whenever it needs a new row, for example in NewRow, in
        ''' Rows.Add with a value array and while loading data. Every row this table holds is
        ''' therefore an ElementiCompilativiRow, and the casts in the row-event overrides depend on
        ''' it.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ElementiCompilativiRow(builder)
        End Function

        ''' <summary>
        ''' Reports the same row class that NewRowFromBuilder creates, so the base table's notion of
        ''' its row type matches the rows it actually holds.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ElementiCompilativiRow)
        End Function

        ''' <summary>
        ''' The base call runs first, so handlers of the untyped RowChanged event see the change
        ''' before ElementiCompilativiRowChanged handlers do. Both receive the same row and action,
        ''' for example Add after Rows.Add or Change after a value assignment.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The cast to ElementiCompilativiRow cannot fail for rows this table created, because
            ' NewRowFromBuilder builds only that type.
            RaiseEvent ElementiCompilativiRowChanged(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row,ElementiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Runs before a proposed change is stored. The untyped RowChanging handlers run first. An
        ''' exception from a handler of either event propagates to the code that made the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ElementiCompilativiRowChanging(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row,ElementiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised once Delete has finished. A row that had been accepted now has RowState Deleted,
        ''' and reading its current values through the typed properties raises
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ElementiCompilativiRowDeleted(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row,ElementiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before the deletion takes effect, while the row's values can still be read; the
        ''' untyped RowDeleting handlers run before the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ElementiCompilativiRowDeleting(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row,ElementiCompilativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed view over one row of ElementiCompilativiDataTable. Each property reads or writes its
    ''' column through the table's cached DataColumn and converts the stored Object to String or
    ''' Integer. Nine of the thirteen columns have a property here; the others are reached through
    ''' the inherited untyped indexer. DebuggerStepThrough makes the debugger step over these
    ''' accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiCompilativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor and never reassigned. Every property goes through it to
        ''' reach the column objects, so a row always addresses the table that built it.
        ''' </summary>
        Private tableElementiCompilativi As ElementiCompilativiDataTable

        ''' <summary>
        ''' Friend, so only the table creates rows, passing on the DataRowBuilder it received in
        ''' NewRowFromBuilder. The cast of Me.Table raises InvalidCastException if the builder
        ''' belongs to a different kind of table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableElementiCompilativi = CType(Me.Table,ElementiCompilativiDataTable)
        End Sub

        ''' <summary>
        ''' ecAiuto may hold DBNull. Converting DBNull to String raises InvalidCastException, which
        ''' is rethrown as StrongTypingException with the original as InnerException. An empty
        ''' string is a real value and comes back as "", so callers that must tell null from empty
        ''' test the row's IsNull for this column first.
        ''' </summary>
        Public Property ecAiuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.ecAiutoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter does no conversion of its own. Because it takes a String, DBNull
                ' cannot be passed here, so clearing the column goes through the row's untyped
                ' indexer instead.
                Me(Me.tableElementiCompilativi.ecAiutoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' No Try block, because ecCodice is the primary key and refuses DBNull once the row is in
        ''' the table. On a freshly created row whose code has not been set yet, the read fails with
        ''' a plain InvalidCastException rather than StrongTypingException.
        ''' </summary>
        Public Property ecCodice() As String
            Get
                Return CType(Me(Me.tableElementiCompilativi.ecCodiceColumn),String)
            End Get
            Set
                ' Changing the code of a row that is already in the table is checked against the
                ' key: while constraints are enforced, a code another row holds raises
                ' ConstraintException.
                Me(Me.tableElementiCompilativi.ecCodiceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull guard as ecAiuto: a null description surfaces as StrongTypingException,
        ''' never as Nothing or "".
        ''' </summary>
        Public Property ecDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.ecDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiCompilativi.ecDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer property over an Int32 column. The CType from a boxed Int32 succeeds, while
        ''' DBNull raises InvalidCastException and is rethrown as StrongTypingException; a null
        ''' value does not default to 0.
        ''' </summary>
        Public Property ecDimensione() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.ecDimensioneColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' The Integer is boxed and stored as Int32, which is the column's own type, so the
                ' row performs no further conversion.
                Me(Me.tableElementiCompilativi.ecDimensioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The example text is nullable and guarded like the other free-text properties of this
        ''' row.
        ''' </summary>
        Public Property ecEsempio() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.ecEsempioColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiCompilativi.ecEsempioColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A null label raises StrongTypingException; the setter accepts any string, including "",
        ''' without validation.
        ''' </summary>
        Public Property ecEtichetta() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.ecEtichettaColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiCompilativi.ecEtichettaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' User notes are optional; reading one that was never set raises StrongTypingException
        ''' rather than returning an empty value.
        ''' </summary>
        Public Property ecNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.ecNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiCompilativi.ecNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ecTipo is stored as free text. The column imposes no list of allowed values, so any
        ''' string passes the setter.
        ''' </summary>
        Public Property ecTipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.ecTipoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiCompilativi.ecTipoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' sezNumero is nullable in this table, whereas in SezioniDataTable it is the key, so here
        ''' its getter carries the DBNull guard.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiCompilativi.sezNumeroColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiCompilativi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for the typed ElementiCompilativi row events: one row and the DataRowAction that
    ''' triggered the notification. Both are fixed at construction and can only be read afterwards,
    ''' so every handler of one notification sees the same pair.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiCompilativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Holds a reference to the live row, not a snapshot, so a handler reading it sees the
        ''' values the row has at that moment.
        ''' </summary>
        Private eventRow As ElementiCompilativiRow

        ''' <summary>
        ''' The action is captured from the base DataRowChangeEventArgs when the table builds this
        ''' object.
        ''' </summary>
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments exactly as given; a Nothing row is accepted without a check.
        ''' </summary>
        Public Sub New(ByVal row As ElementiCompilativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the stored row. For a Changing notification this is the row whose change is
        ''' still pending.
        ''' </summary>
        Public ReadOnly Property Row() As ElementiCompilativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Tells handlers which operation fired the event, for example Add for Rows.Add, Change for
        ''' a value assignment, Delete for Delete and Commit after AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class NormeDataTable

        ''' <summary>
        ''' One cached DataColumn per column, thirteen in all. InitClass and InitVars both assign
        ''' every one of them, so the two methods must list the same column names.
        ''' </summary>
        Private columnnorAnno As DataColumn

        Private columnnorCorrispondenza As DataColumn

        Private columnnorDescrizione As DataColumn

        Private columnnorEn As DataColumn

        Private columnnorIso As DataColumn

        Private columnnorNumero As DataColumn

        Private columnnorRevisione As DataColumn

        ''' <summary>
        ''' norTipoNorma is one of the eight columns outside the key; it accepts DBNull.
        ''' </summary>
        Private columnnorTipoNorma As DataColumn

        Private columnnorTitolo As DataColumn

        Private columnnorUnicei As DataColumn

        ''' <summary>
        ''' The three ordering columns are created as String like the rest, so any ordering based on
        ''' them compares text, not numbers.
        ''' </summary>
        Private columnnorOrdinamentoDue As DataColumn

        Private columnnorOrdinamentoTre As DataColumn

        Private columnnorOrdinamentoUno As DataColumn

        ''' <summary>
        ''' Names the table "Norme" and runs InitClass, which creates all thirteen columns and the
        ''' five-column key before any row can be added.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Norme")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Same copy rule as the other tables: only the name and settings that differ are taken, no
        ''' columns are created and InitClass is not called. A source table outside any DataSet
        ''' raises NullReferenceException.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Only an explicit difference from the data set is copied, so an inherited
            ' case-sensitivity keeps following the data set this table joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Culture names are compared as text, so "it-IT" against "it-IT" copies nothing and
            ' leaves Locale inherited.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied without comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Row count, with rows that are deleted but not yet accepted still included;
        ''' Browsable(False) hides it from designers.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Friend accessor returning the cached norAnno column; it is Nothing until InitClass or
        ''' InitVars has assigned the field.
        ''' </summary>
        Friend ReadOnly Property norAnnoColumn() As DataColumn
            Get
                Return Me.columnnorAnno
            End Get
        End Property

        Friend ReadOnly Property norCorrispondenzaColumn() As DataColumn
            Get
                Return Me.columnnorCorrispondenza
            End Get
        End Property

        Friend ReadOnly Property norDescrizioneColumn() As DataColumn
            Get
                Return Me.columnnorDescrizione
            End Get
        End Property

        Friend ReadOnly Property norEnColumn() As DataColumn
            Get
                Return Me.columnnorEn
            End Get
        End Property

        Friend ReadOnly Property norIsoColumn() As DataColumn
            Get
                Return Me.columnnorIso
            End Get
        End Property

        ''' <summary>
        ''' norNumero is one of the five key columns, though the accessor treats key and non-key
        ''' columns alike.
        ''' </summary>
        Friend ReadOnly Property norNumeroColumn() As DataColumn
            Get
                Return Me.columnnorNumero
            End Get
        End Property

        Friend ReadOnly Property norRevisioneColumn() As DataColumn
            Get
                Return Me.columnnorRevisione
            End Get
        End Property

        Friend ReadOnly Property norTipoNormaColumn() As DataColumn
            Get
                Return Me.columnnorTipoNorma
            End Get
        End Property

        Friend ReadOnly Property norTitoloColumn() As DataColumn
            Get
                Return Me.columnnorTitolo
            End Get
        End Property

        ''' <summary>
        ''' norUnicei closes the five-column key that InitClass declares.
        ''' </summary>
        Friend ReadOnly Property norUniceiColumn() As DataColumn
            Get
                Return Me.columnnorUnicei
            End Get
        End Property

        Friend ReadOnly Property norOrdinamentoDueColumn() As DataColumn
            Get
                Return Me.columnnorOrdinamentoDue
            End Get
        End Property

        Friend ReadOnly Property norOrdinamentoTreColumn() As DataColumn
            Get
                Return Me.columnnorOrdinamentoTre
            End Get
        End Property

        Friend ReadOnly Property norOrdinamentoUnoColumn() As DataColumn
            Get
                Return Me.columnnorOrdinamentoUno
            End Get
        End Property

        ''' <summary>
        ''' Default property: table(i) casts the row at position i to NormeRow. Anything outside 0
        ''' to Count - 1 raises IndexOutOfRangeException.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As NormeRow
            Get
                Return CType(Me.Rows(index),NormeRow)
            End Get
        End Property

        ''' <summary>
        ''' Enumerates Rows directly, so For Each over the table yields rows typed as Object. Each
        ''' is a NormeRow because NewRowFromBuilder builds only that type, and rows still marked
        ''' Deleted are included.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds each cached field by looking its name up in Columns. A missing name gives
        ''' Nothing rather than an error, so a failure appears only when that column is used. For a
        ''' table built with New(DataTable), which creates no columns, this is what assigns the
        ''' fields once columns with these names exist.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnnorAnno = Me.Columns("norAnno")
            Me.columnnorCorrispondenza = Me.Columns("norCorrispondenza")
            Me.columnnorDescrizione = Me.Columns("norDescrizione")
            Me.columnnorEn = Me.Columns("norEn")
            Me.columnnorIso = Me.Columns("norIso")
            Me.columnnorNumero = Me.Columns("norNumero")
            Me.columnnorRevisione = Me.Columns("norRevisione")
            Me.columnnorTipoNorma = Me.Columns("norTipoNorma")
            Me.columnnorTitolo = Me.Columns("norTitolo")
            Me.columnnorUnicei = Me.Columns("norUnicei")
            Me.columnnorOrdinamentoDue = Me.Columns("norOrdinamentoDue")
            Me.columnnorOrdinamentoTre = Me.Columns("norOrdinamentoTre")
            Me.columnnorOrdinamentoUno = Me.Columns("norOrdinamentoUno")
        End Sub

        ''' <summary>
        ''' Creates the thirteen String columns in the order that fixes their ordinals, from norAnno
        ''' at 0 to norOrdinamentoUno at 12, and then the five-column primary key.
        ''' </summary>
        Private Sub InitClass()
            ' Every column is String, norAnno included, so year-like values are compared as text
            ' and "10" sorts before "9".
            Me.columnnorAnno = New DataColumn("norAnno", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorAnno)
            Me.columnnorCorrispondenza = New DataColumn("norCorrispondenza", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorCorrispondenza)
            Me.columnnorDescrizione = New DataColumn("norDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorDescrizione)
            Me.columnnorEn = New DataColumn("norEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorEn)
            Me.columnnorIso = New DataColumn("norIso", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorIso)
            Me.columnnorNumero = New DataColumn("norNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorNumero)
            Me.columnnorRevisione = New DataColumn("norRevisione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorRevisione)
            Me.columnnorTipoNorma = New DataColumn("norTipoNorma", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorTipoNorma)
            Me.columnnorTitolo = New DataColumn("norTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorTitolo)
            Me.columnnorUnicei = New DataColumn("norUnicei", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorUnicei)
            Me.columnnorOrdinamentoDue = New DataColumn("norOrdinamentoDue", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorOrdinamentoDue)
            Me.columnnorOrdinamentoTre = New DataColumn("norOrdinamentoTre", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorOrdinamentoTre)
            Me.columnnorOrdinamentoUno = New DataColumn("norOrdinamentoUno", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorOrdinamentoUno)
            ' The primary key spans norEn, norIso, norNumero, norRevisione and norUnicei. Two rows
            ' may agree on four of these and differ only in norRevisione, but a second row
            ' matching on all five raises ConstraintException. Rows.Find takes the five values in
            ' exactly this order.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnnorEn, Me.columnnorIso, Me.columnnorNumero, Me.columnnorRevisione, Me.columnnorUnicei}, true))
            ' The key already forbids DBNull in its columns, and these five lines restate that per
            ' column. A row added with any of them still DBNull raises NoNullAllowedException.
            Me.columnnorEn.AllowDBNull = false
            Me.columnnorIso.AllowDBNull = false
            Me.columnnorNumero.AllowDBNull = false
            Me.columnnorRevisione.AllowDBNull = false
            Me.columnnorUnicei.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Makes every row of this table a NormeRow, the type that the Item cast and enumeration
        ''' rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NormeRow(builder)
        End Function

    End Class

    ''' <summary>
    ''' Typed table of seven columns keyed on comCodice alone, so it holds at most one row per
    ''' comCodice; acId is an auto-numbered Int32 outside the key. Rows are created as
    ''' AiutiCompilativiRow, and each base row notification is re-raised as a typed event after the
    ''' untyped one.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AiutiCompilativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised from OnRowChanging after the base RowChanging handlers. An exception thrown by a
        ''' subscriber propagates to the code making the change.
        ''' </summary>
        Public Event AiutiCompilativiRowChanging As AiutiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowChanged once the change is in the table, after the base RowChanged
        ''' handlers.
        ''' </summary>
        Public Event AiutiCompilativiRowChanged As AiutiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleting while the row's values can still be read.
        ''' </summary>
        Public Event AiutiCompilativiRowDeleting As AiutiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleted, by which time an accepted row is in Deleted state.
        ''' </summary>
        Public Event AiutiCompilativiRowDeleted As AiutiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Cached column fields. InitClass assigns them when the table is built from scratch, and
        ''' InitVars assigns them when columns are rebound by name.
        ''' </summary>
        Private columnacDescrizioneA As DataColumn

        Private columnacDescrizioneB As DataColumn

        Private columnacDescrizioneC As DataColumn

        ''' <summary>
        ''' acId is cached like the others; it is the only Int32 column in this table.
        ''' </summary>
        Private columnacId As DataColumn

        Private columnacTipo As DataColumn

        Private columnacTitolo As DataColumn

        Private columncomCodice As DataColumn

        ''' <summary>
        ''' Names the table "AiutiCompilativi" and runs InitClass, so a table made this way has all
        ''' seven columns and its key before any row is added.
        ''' </summary>
        Friend Sub New()
            MyBase.New("AiutiCompilativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Takes the name and table-level settings of an existing table that belongs to a DataSet.
        ''' No columns are created here, so the column fields stay Nothing until InitVars runs over
        ''' columns with the expected names.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive is copied only when the source overrides its data set, which keeps
            ' inherited behaviour inherited.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is compared by culture name and copied only on a mismatch.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Namespace is copied only when it differs from the data set's own.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' These three settings are copied as they are, without any comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Includes rows still marked Deleted until AcceptChanges; hidden from designers.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached column so row properties index by object instead of by name.
        ''' </summary>
        Friend ReadOnly Property acDescrizioneAColumn() As DataColumn
            Get
                Return Me.columnacDescrizioneA
            End Get
        End Property

        Friend ReadOnly Property acDescrizioneBColumn() As DataColumn
            Get
                Return Me.columnacDescrizioneB
            End Get
        End Property

        Friend ReadOnly Property acDescrizioneCColumn() As DataColumn
            Get
                Return Me.columnacDescrizioneC
            End Get
        End Property

        Friend ReadOnly Property acTipoColumn() As DataColumn
            Get
                Return Me.columnacTipo
            End Get
        End Property

        Friend ReadOnly Property acTitoloColumn() As DataColumn
            Get
                Return Me.columnacTitolo
            End Get
        End Property

        ''' <summary>
        ''' comCodice is the key column of this table, so at most one row carries any given value in
        ''' it.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        ''' <summary>
        ''' table(i) is a 0-based position cast to AiutiCompilativiRow; it is not a lookup by
        ''' comCodice.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As AiutiCompilativiRow
            Get
                Return CType(Me.Rows(index),AiutiCompilativiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each over the table walks Rows, including rows marked Deleted, and yields each row
        ''' as Object.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Seven name lookups, acId included; a name absent from Columns leaves its field Nothing
        ''' without raising.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnacDescrizioneA = Me.Columns("acDescrizioneA")
            Me.columnacDescrizioneB = Me.Columns("acDescrizioneB")
            Me.columnacDescrizioneC = Me.Columns("acDescrizioneC")
            Me.columnacId = Me.Columns("acId")
            Me.columnacTipo = Me.Columns("acTipo")
            Me.columnacTitolo = Me.Columns("acTitolo")
            Me.columncomCodice = Me.Columns("comCodice")
        End Sub

        ''' <summary>
        ''' Builds the seven columns, six String and one Int32, then the key on comCodice and the
        ''' auto-numbering of acId.
        ''' </summary>
        Private Sub InitClass()
            Me.columnacDescrizioneA = New DataColumn("acDescrizioneA", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnacDescrizioneA)
            Me.columnacDescrizioneB = New DataColumn("acDescrizioneB", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnacDescrizioneB)
            Me.columnacDescrizioneC = New DataColumn("acDescrizioneC", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnacDescrizioneC)
            ' acId is Int32, an integer type as AutoIncrement requires.
            Me.columnacId = New DataColumn("acId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnacId)
            Me.columnacTipo = New DataColumn("acTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnacTipo)
            Me.columnacTitolo = New DataColumn("acTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnacTitolo)
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            ' Primary key on comCodice alone, through the True argument. With CaseSensitive False,
            ' "abc" and "ABC" collide and the second row is rejected.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice}, true))
            ' AutoIncrement with the default seed 0 and step 1: rows added without an acId get 0,
            ' 1, 2 in the order they are created. acId is not part of the key, so the numbers add
            ' no uniqueness rule of their own.
            Me.columnacId.AutoIncrement = true
            ' Restates the key's ban on DBNull. Adding a row whose comCodice is unset raises
            ' NoNullAllowedException.
            Me.columncomCodice.AllowDBNull = false
            ' Restates the uniqueness that the single-column key already gives comCodice.
            Me.columncomCodice.Unique = true
        End Sub

        ''' <summary>
        ''' Every row this table creates is an AiutiCompilativiRow, which keeps the casts in Item
        ''' and the event overrides valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New AiutiCompilativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches the type that NewRowFromBuilder returns.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(AiutiCompilativiRow)
        End Function

        ''' <summary>
        ''' Base RowChanged handlers run before AiutiCompilativiRowChanged, and both see the same
        ''' row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AiutiCompilativiRowChanged(Me, New AiutiCompilativiRowChangeEvent(CType(e.Row,AiutiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' A handler exception in either the base or the typed event propagates to the caller that
        ''' made the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AiutiCompilativiRowChanging(Me, New AiutiCompilativiRowChangeEvent(CType(e.Row,AiutiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' After deletion an accepted row is in Deleted state, and its current values can no longer
        ''' be read through the typed properties.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AiutiCompilativiRowDeleted(Me, New AiutiCompilativiRowChangeEvent(CType(e.Row,AiutiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is still readable, after the base RowDeleting handlers.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AiutiCompilativiRowDeleting(Me, New AiutiCompilativiRowChangeEvent(CType(e.Row,AiutiCompilativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over AiutiCompilativiDataTable with String properties for six of its seven
    ''' columns; acId is read through the inherited indexer. Nullable columns use the DBNull guard,
    ''' while comCodice, the key, does not.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AiutiCompilativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once in the constructor; every property uses it to reach the cached column objects.
        ''' </summary>
        Private tableAiutiCompilativi As AiutiCompilativiDataTable

        ''' <summary>
        ''' Only the table creates rows; the cast of Me.Table fails if the builder came from another
        ''' table type.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableAiutiCompilativi = CType(Me.Table,AiutiCompilativiDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull in acDescrizioneA is rethrown as StrongTypingException with the cast error as
        ''' InnerException, and "" is returned as a normal value.
        ''' </summary>
        Public Property acDescrizioneA() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiCompilativi.acDescrizioneAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the string as given; DBNull cannot pass through this String-typed setter.
                Me(Me.tableAiutiCompilativi.acDescrizioneAColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The second description column follows the same DBNull rule as the first.
        ''' </summary>
        Public Property acDescrizioneB() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiCompilativi.acDescrizioneBColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiCompilativi.acDescrizioneBColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The third description column is guarded the same way; all three are independent,
        ''' nullable columns.
        ''' </summary>
        Public Property acDescrizioneC() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiCompilativi.acDescrizioneCColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiCompilativi.acDescrizioneCColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' acTipo is free text without any allowed-value check; a null value raises
        ''' StrongTypingException on read.
        ''' </summary>
        Public Property acTipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiCompilativi.acTipoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiCompilativi.acTipoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The title is optional in the schema, so reading it unset raises StrongTypingException.
        ''' </summary>
        Public Property acTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiCompilativi.acTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiCompilativi.acTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' No Try block, because comCodice, the key, refuses DBNull once the row is in the table. A
        ''' fresh row whose code is unset raises a plain InvalidCastException.
        ''' </summary>
        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableAiutiCompilativi.comCodiceColumn),String)
            End Get
            Set
                ' Changing the key of a row already in the table is checked against the other
                ' rows' codes and raises ConstraintException on a clash while constraints are
                ' enforced.
                Me(Me.tableAiutiCompilativi.comCodiceColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for the typed AiutiCompilativi events: the row and the action, both set once in
    ''' the constructor and readable only afterwards.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AiutiCompilativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row, so handlers see its values as they are when read.
        ''' </summary>
        Private eventRow As AiutiCompilativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without any checks.
        ''' </summary>
        Public Sub New(ByVal row As AiutiCompilativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row the notification is about.
        ''' </summary>
        Public ReadOnly Property Row() As AiutiCompilativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The action that triggered the event, such as Add, Change, Delete or Commit.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table with the same shape as AiutiCompilativiDataTable but with av-prefixed columns:
    ''' seven columns keyed on comCodice alone, plus an auto-numbered avId outside the key. Each
    ''' base row notification is followed by a typed AiutiValutativi event carrying the same row and
    ''' action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AiutiValutativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised from OnRowChanging after the base handlers; throwing from a subscriber stops the
        ''' change from reaching the caller unnoticed.
        ''' </summary>
        Public Event AiutiValutativiRowChanging As AiutiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change is stored and the base RowChanged handlers have run.
        ''' </summary>
        Public Event AiutiValutativiRowChanged As AiutiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion, while the row can still be read.
        ''' </summary>
        Public Event AiutiValutativiRowDeleting As AiutiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion, when an accepted row is marked Deleted.
        ''' </summary>
        Public Event AiutiValutativiRowDeleted As AiutiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns, filled by InitClass or rebound by InitVars.
        ''' </summary>
        Private columnavDescrizioneA As DataColumn

        Private columnavDescrizioneB As DataColumn

        Private columnavDescrizioneC As DataColumn

        ''' <summary>
        ''' avId, the auto-numbered Int32 column, is cached like the string columns.
        ''' </summary>
        Private columnavId As DataColumn

        Private columnavTipo As DataColumn

        Private columnavTitolo As DataColumn

        Private columncomCodice As DataColumn

        ''' <summary>
        ''' Names the table "AiutiValutativi" and runs InitClass, which creates the columns and the
        ''' key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("AiutiValutativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings of a table that must belong to a DataSet; it creates no
        ''' columns and does not call InitClass.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive is copied only when it differs from the data set's value.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is copied only when the culture names differ.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Namespace is copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied without comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts all rows in Rows, including unaccepted deletions; hidden from designers.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Friend accessor for the cached column; Nothing until assigned.
        ''' </summary>
        Friend ReadOnly Property avDescrizioneAColumn() As DataColumn
            Get
                Return Me.columnavDescrizioneA
            End Get
        End Property

        Friend ReadOnly Property avDescrizioneBColumn() As DataColumn
            Get
                Return Me.columnavDescrizioneB
            End Get
        End Property

        Friend ReadOnly Property avDescrizioneCColumn() As DataColumn
            Get
                Return Me.columnavDescrizioneC
            End Get
        End Property

        Friend ReadOnly Property avTipoColumn() As DataColumn
            Get
                Return Me.columnavTipo
            End Get
        End Property

        Friend ReadOnly Property avTitoloColumn() As DataColumn
            Get
                Return Me.columnavTitolo
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor; its values are unique across the table.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at 0-based position index; an out-of-range index raises
        ''' IndexOutOfRangeException.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As AiutiValutativiRow
            Get
                Return CType(Me.Rows(index),AiutiValutativiRow)
            End Get
        End Property

        ''' <summary>
        ''' Walks Rows, so For Each sees deleted-but-unaccepted rows too.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the seven fields by name; an unknown name yields Nothing rather than an error.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnavDescrizioneA = Me.Columns("avDescrizioneA")
            Me.columnavDescrizioneB = Me.Columns("avDescrizioneB")
            Me.columnavDescrizioneC = Me.Columns("avDescrizioneC")
            Me.columnavId = Me.Columns("avId")
            Me.columnavTipo = Me.Columns("avTipo")
            Me.columnavTitolo = Me.Columns("avTitolo")
            Me.columncomCodice = Me.Columns("comCodice")
        End Sub

        ''' <summary>
        ''' Six String columns and the Int32 avId, then the key and auto-numbering.
        ''' </summary>
        Private Sub InitClass()
            Me.columnavDescrizioneA = New DataColumn("avDescrizioneA", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnavDescrizioneA)
            Me.columnavDescrizioneB = New DataColumn("avDescrizioneB", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnavDescrizioneB)
            Me.columnavDescrizioneC = New DataColumn("avDescrizioneC", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnavDescrizioneC)
            Me.columnavId = New DataColumn("avId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnavId)
            Me.columnavTipo = New DataColumn("avTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnavTipo)
            Me.columnavTitolo = New DataColumn("avTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnavTitolo)
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            ' Primary key on comCodice, so at most one row per code and Rows.Find works on
            ' comCodice.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice}, true))
            ' avId is numbered 0, 1, 2 in creation order with the default seed and step; being
            ' outside the key, it does not constrain uniqueness.
            Me.columnavId.AutoIncrement = true
            ' Adding a row with comCodice unset raises NoNullAllowedException.
            Me.columncomCodice.AllowDBNull = false
            ' Restates the uniqueness the key already gives.
            Me.columncomCodice.Unique = true
        End Sub

        ''' <summary>
        ''' Every created row is an AiutiValutativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New AiutiValutativiRow(builder)
        End Function

        ''' <summary>
        ''' Same type that NewRowFromBuilder returns.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(AiutiValutativiRow)
        End Function

        ''' <summary>
        ''' Untyped handlers first, then the typed event with the same row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AiutiValutativiRowChanged(Me, New AiutiValutativiRowChangeEvent(CType(e.Row,AiutiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' An exception from any handler propagates to the code making the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AiutiValutativiRowChanging(Me, New AiutiValutativiRowChangeEvent(CType(e.Row,AiutiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after Delete; an accepted row's current values are no longer readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AiutiValutativiRowDeleted(Me, New AiutiValutativiRowChangeEvent(CType(e.Row,AiutiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before the delete takes effect, after the base handlers.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AiutiValutativiRowDeleting(Me, New AiutiValutativiRowChangeEvent(CType(e.Row,AiutiValutativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over AiutiValutativiDataTable: String properties for every column except avId,
    ''' nullable ones guarded against DBNull and the key read directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AiutiValutativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor; used by each property to reach its column.
        ''' </summary>
        Private tableAiutiValutativi As AiutiValutativiDataTable

        ''' <summary>
        ''' Only the table creates rows; the cast fails for a builder from another table type.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableAiutiValutativi = CType(Me.Table,AiutiValutativiDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull surfaces as StrongTypingException, and "" is returned unchanged.
        ''' </summary>
        Public Property avDescrizioneA() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiValutativi.avDescrizioneAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the string as given, with no trimming or checking.
                Me(Me.tableAiutiValutativi.avDescrizioneAColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule as avDescrizioneA.
        ''' </summary>
        Public Property avDescrizioneB() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiValutativi.avDescrizioneBColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiValutativi.avDescrizioneBColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule; the three description columns are independent.
        ''' </summary>
        Public Property avDescrizioneC() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiValutativi.avDescrizioneCColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiValutativi.avDescrizioneCColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text; reading it while null raises StrongTypingException.
        ''' </summary>
        Public Property avTipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiValutativi.avTipoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiValutativi.avTipoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The optional title follows the same DBNull rule.
        ''' </summary>
        Public Property avTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAiutiValutativi.avTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAiutiValutativi.avTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The key is read without a guard, because it cannot be DBNull once the row is added; an
        ''' unset fresh row raises a plain InvalidCastException.
        ''' </summary>
        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableAiutiValutativi.comCodiceColumn),String)
            End Get
            Set
                ' A clash with another row's code raises ConstraintException while constraints are
                ' enforced.
                Me(Me.tableAiutiValutativi.comCodiceColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data pairing an AiutiValutativiRow with its DataRowAction, both fixed at construction.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AiutiValutativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As AiutiValutativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores the arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As AiutiValutativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As AiutiValutativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Add, Change, Delete, Commit and so on, exactly as the base event reported it.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of eight columns, six String and two Int32, keyed on the pair alId and
    ''' comCodice; alId is auto-numbered. Because the key is composite, comCodice on its own may
    ''' repeat across rows. Base row notifications are re-raised as typed Allegati events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AllegatiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers; an exception from a subscriber propagates to
        ''' the caller.
        ''' </summary>
        Public Event AllegatiRowChanging As AllegatiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands and the base RowChanged handlers have run.
        ''' </summary>
        Public Event AllegatiRowChanged As AllegatiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion, while the row is readable.
        ''' </summary>
        Public Event AllegatiRowDeleting As AllegatiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event AllegatiRowDeleted As AllegatiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns, assigned by InitClass or by InitVars.
        ''' </summary>
        Private columnalCollocazione As DataColumn

        Private columnalContenuto As DataColumn

        Private columnalDenominazione As DataColumn

        ''' <summary>
        ''' alId is the auto-numbered half of the key.
        ''' </summary>
        Private columnalId As DataColumn

        Private columnalIdentificativo As DataColumn

        Private columnalNumero As DataColumn

        ''' <summary>
        ''' alOrdine is an Int32 column without a typed row property; it is read through the untyped
        ''' indexer.
        ''' </summary>
        Private columnalOrdine As DataColumn

        Private columncomCodice As DataColumn

        ''' <summary>
        ''' Names the table "Allegati" and runs InitClass to create its columns and key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Allegati")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Takes the name and differing settings of a table that belongs to a DataSet; it adds no
        ''' columns and does not call InitClass.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive is copied only on a difference, so an inherited value stays inherited.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is copied only when the culture names differ.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Namespace is copied only when it differs.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts every row in Rows, unaccepted deletions included.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached column; Nothing until assigned.
        ''' </summary>
        Friend ReadOnly Property alCollocazioneColumn() As DataColumn
            Get
                Return Me.columnalCollocazione
            End Get
        End Property

        Friend ReadOnly Property alContenutoColumn() As DataColumn
            Get
                Return Me.columnalContenuto
            End Get
        End Property

        Friend ReadOnly Property alDenominazioneColumn() As DataColumn
            Get
                Return Me.columnalDenominazione
            End Get
        End Property

        Friend ReadOnly Property alIdentificativoColumn() As DataColumn
            Get
                Return Me.columnalIdentificativo
            End Get
        End Property

        Friend ReadOnly Property alNumeroColumn() As DataColumn
            Get
                Return Me.columnalNumero
            End Get
        End Property

        ''' <summary>
        ''' comCodice is half of the key here, not a key by itself.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        ''' <summary>
        ''' Position-based access cast to AllegatiRow.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As AllegatiRow
            Get
                Return CType(Me.Rows(index),AllegatiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows directly.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds all eight fields by name, including alId and alOrdine, which have no typed
        ''' accessor.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnalCollocazione = Me.Columns("alCollocazione")
            Me.columnalContenuto = Me.Columns("alContenuto")
            Me.columnalDenominazione = Me.Columns("alDenominazione")
            Me.columnalId = Me.Columns("alId")
            Me.columnalIdentificativo = Me.Columns("alIdentificativo")
            Me.columnalNumero = Me.Columns("alNumero")
            Me.columnalOrdine = Me.Columns("alOrdine")
            Me.columncomCodice = Me.Columns("comCodice")
        End Sub

        ''' <summary>
        ''' Creates six String and two Int32 columns, then the composite key on alId and comCodice.
        ''' </summary>
        Private Sub InitClass()
            Me.columnalCollocazione = New DataColumn("alCollocazione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalCollocazione)
            Me.columnalContenuto = New DataColumn("alContenuto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalContenuto)
            Me.columnalDenominazione = New DataColumn("alDenominazione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalDenominazione)
            Me.columnalId = New DataColumn("alId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalId)
            Me.columnalIdentificativo = New DataColumn("alIdentificativo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalIdentificativo)
            Me.columnalNumero = New DataColumn("alNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalNumero)
            Me.columnalOrdine = New DataColumn("alOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnalOrdine)
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            ' Composite key on alId and comCodice. Rows added for comCodice "A" get alId 0 and 1,
            ' and a following row for "B" gets 2, giving keys (0,"A"), (1,"A") and (2,"B"). The
            ' counter runs across the whole table, not per comCodice.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnalId, Me.columncomCodice}, true))
            ' Default seed 0 and step 1, so a new row has its alId as soon as it is created.
            Me.columnalId.AutoIncrement = true
            ' Restates the key's ban on DBNull for alId.
            Me.columnalId.AllowDBNull = false
            ' A row with comCodice unset is rejected with NoNullAllowedException when added.
            Me.columncomCodice.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is an AllegatiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New AllegatiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(AllegatiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AllegatiRowChanged(Me, New AllegatiRowChangeEvent(CType(e.Row,AllegatiRow), e.Action))
        End Sub

        ''' <summary>
        ''' A handler exception propagates to whoever made the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AllegatiRowChanging(Me, New AllegatiRowChangeEvent(CType(e.Row,AllegatiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after Delete; an accepted row is now marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AllegatiRowDeleted(Me, New AllegatiRowChangeEvent(CType(e.Row,AllegatiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row can still be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AllegatiRowDeleting(Me, New AllegatiRowChangeEvent(CType(e.Row,AllegatiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over AllegatiDataTable with String properties for six columns; alId and alOrdine
    ''' are read through the untyped indexer. Nullable columns have the DBNull guard, and comCodice,
    ''' a key column, does not.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AllegatiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once in the constructor.
        ''' </summary>
        Private tableAllegati As AllegatiDataTable

        ''' <summary>
        ''' Only the table creates rows; the cast fails for a builder from another table type.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableAllegati = CType(Me.Table,AllegatiDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull raises StrongTypingException, and "" comes back unchanged.
        ''' </summary>
        Public Property alCollocazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllegati.alCollocazioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the string without checks.
                Me(Me.tableAllegati.alCollocazioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' alContenuto follows the same DBNull rule.
        ''' </summary>
        Public Property alContenuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllegati.alContenutoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllegati.alContenutoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' alDenominazione is nullable and guarded the same way.
        ''' </summary>
        Public Property alDenominazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllegati.alDenominazioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllegati.alDenominazioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' alIdentificativo is not part of the key, so duplicate values are allowed across rows.
        ''' </summary>
        Public Property alIdentificativo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllegati.alIdentificativoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllegati.alIdentificativoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' alNumero is stored as String, so values such as "10" and "9" compare as text.
        ''' </summary>
        Public Property alNumero() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllegati.alNumeroColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllegati.alNumeroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Read without a guard because comCodice cannot be DBNull once the row is in the table; an
        ''' unset fresh row raises InvalidCastException.
        ''' </summary>
        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableAllegati.comCodiceColumn),String)
            End Get
            Set
                ' Changing comCodice is checked against the key together with this row's alId.
                Me(Me.tableAllegati.comCodiceColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed Allegati events: the row and the action, fixed at construction.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class AllegatiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' The live row reference.
        ''' </summary>
        Private eventRow As AllegatiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As AllegatiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As AllegatiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of seven columns keyed on the pair ccNumero and sezNumero, so the same ccNumero
    ''' may appear once under each sezNumero. ccOrdine is Int32 and ccStampabile Boolean, and the
    ''' rest are String. Base row notifications are re-raised as typed CapitoliCompilativi events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class CapitoliCompilativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers; exceptions propagate to the caller.
        ''' </summary>
        Public Event CapitoliCompilativiRowChanging As CapitoliCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event CapitoliCompilativiRowChanged As CapitoliCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event CapitoliCompilativiRowDeleting As CapitoliCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event CapitoliCompilativiRowDeleted As CapitoliCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns, filled by InitClass or InitVars.
        ''' </summary>
        Private columnccDescrizione As DataColumn

        Private columnccNoteUtente As DataColumn

        Private columnccNumero As DataColumn

        Private columnccOrdine As DataColumn

        ''' <summary>
        ''' ccStampabile is the Boolean column, accessible only through the untyped indexer.
        ''' </summary>
        Private columnccStampabile As DataColumn

        Private columnccTitolo As DataColumn

        Private columnsezNumero As DataColumn

        ''' <summary>
        ''' Names the table "CapitoliCompilativi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("CapitoliCompilativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and differing settings; it creates no columns and does not call
        ''' InitClass, and the source must belong to a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive is copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is copied only when the culture names differ.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Namespace is copied only when it differs.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied without comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Includes deleted-but-unaccepted rows.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached column; Nothing until assigned.
        ''' </summary>
        Friend ReadOnly Property ccDescrizioneColumn() As DataColumn
            Get
                Return Me.columnccDescrizione
            End Get
        End Property

        Friend ReadOnly Property ccNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnccNoteUtente
            End Get
        End Property

        ''' <summary>
        ''' ccNumero is one half of the key.
        ''' </summary>
        Friend ReadOnly Property ccNumeroColumn() As DataColumn
            Get
                Return Me.columnccNumero
            End Get
        End Property

        Friend ReadOnly Property ccTitoloColumn() As DataColumn
            Get
                Return Me.columnccTitolo
            End Get
        End Property

        ''' <summary>
        ''' sezNumero is the other half of the key.
        ''' </summary>
        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property

        ''' <summary>
        ''' Position-based, not key-based, access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As CapitoliCompilativiRow
            Get
                Return CType(Me.Rows(index),CapitoliCompilativiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds seven fields by name; a missing name gives Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnccDescrizione = Me.Columns("ccDescrizione")
            Me.columnccNoteUtente = Me.Columns("ccNoteUtente")
            Me.columnccNumero = Me.Columns("ccNumero")
            Me.columnccOrdine = Me.Columns("ccOrdine")
            Me.columnccStampabile = Me.Columns("ccStampabile")
            Me.columnccTitolo = Me.Columns("ccTitolo")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub

        ''' <summary>
        ''' Creates the columns, then the composite key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnccDescrizione = New DataColumn("ccDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccDescrizione)
            Me.columnccNoteUtente = New DataColumn("ccNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccNoteUtente)
            Me.columnccNumero = New DataColumn("ccNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccNumero)
            Me.columnccOrdine = New DataColumn("ccOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccOrdine)
            ' The Boolean column stores True, False or DBNull; the schema gives it no default, so
            ' a new row starts with DBNull.
            Me.columnccStampabile = New DataColumn("ccStampabile", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccStampabile)
            Me.columnccTitolo = New DataColumn("ccTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccTitolo)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' Composite key on ccNumero and sezNumero: ("1","A") and ("1","B") can both exist, but
            ' a second ("1","A") raises ConstraintException. Comparison follows CaseSensitive.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnccNumero, Me.columnsezNumero}, true))
            ' Restates that the key columns refuse DBNull.
            Me.columnccNumero.AllowDBNull = false
            ' A row without sezNumero is rejected with NoNullAllowedException when added.
            Me.columnsezNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a CapitoliCompilativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CapitoliCompilativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(CapitoliCompilativiRow)
        End Function

        ''' <summary>
        ''' Base RowChanged handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CapitoliCompilativiRowChanged(Me, New CapitoliCompilativiRowChangeEvent(CType(e.Row,CapitoliCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' An exception in either event propagates to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CapitoliCompilativiRowChanging(Me, New CapitoliCompilativiRowChangeEvent(CType(e.Row,CapitoliCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CapitoliCompilativiRowDeleted(Me, New CapitoliCompilativiRowChangeEvent(CType(e.Row,CapitoliCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is still readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CapitoliCompilativiRowDeleting(Me, New CapitoliCompilativiRowChangeEvent(CType(e.Row,CapitoliCompilativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over CapitoliCompilativiDataTable with String properties for four columns;
    ''' ccNumero, ccOrdine and ccStampabile are reached through the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class CapitoliCompilativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableCapitoliCompilativi As CapitoliCompilativiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableCapitoliCompilativi = CType(Me.Table,CapitoliCompilativiDataTable)
        End Sub

        ''' <summary>
        ''' DBNull becomes StrongTypingException, and "" is returned unchanged.
        ''' </summary>
        Public Property ccDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCapitoliCompilativi.ccDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the value as given.
                Me(Me.tableCapitoliCompilativi.ccDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' User notes follow the same DBNull rule.
        ''' </summary>
        Public Property ccNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableCapitoliCompilativi.ccNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCapitoliCompilativi.ccNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The title is nullable and guarded.
        ''' </summary>
        Public Property ccTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCapitoliCompilativi.ccTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCapitoliCompilativi.ccTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' sezNumero is part of the key here, so it is read without a guard; an unset fresh row
        ''' raises InvalidCastException.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableCapitoliCompilativi.sezNumeroColumn),String)
            End Get
            Set
                ' Changing it is checked against the key together with ccNumero.
                Me(Me.tableCapitoliCompilativi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed CapitoliCompilativi events: a row and an action, both fixed at
    ''' construction.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class CapitoliCompilativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As CapitoliCompilativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As CapitoliCompilativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As CapitoliCompilativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table with the same shape as CapitoliCompilativiDataTable but cv-prefixed: seven
    ''' columns keyed on cvNumero and sezNumero, with cvOrdine Int32 and cvStampabile Boolean. Base
    ''' row notifications are re-raised as typed CapitoliValutativi events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class CapitoliValutativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event CapitoliValutativiRowChanging As CapitoliValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event CapitoliValutativiRowChanged As CapitoliValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event CapitoliValutativiRowDeleting As CapitoliValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event CapitoliValutativiRowDeleted As CapitoliValutativiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columncvDescrizione As DataColumn

        Private columncvNoteUtente As DataColumn

        Private columncvNumero As DataColumn

        Private columncvOrdine As DataColumn

        ''' <summary>
        ''' The Boolean column, reached only through the untyped indexer.
        ''' </summary>
        Private columncvStampabile As DataColumn

        Private columncvTitolo As DataColumn

        Private columnsezNumero As DataColumn

        ''' <summary>
        ''' Names the table "CapitoliValutativi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("CapitoliValutativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created, and the source must have a
        ''' DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the cached column.
        ''' </summary>
        Friend ReadOnly Property cvDescrizioneColumn() As DataColumn
            Get
                Return Me.columncvDescrizione
            End Get
        End Property

        Friend ReadOnly Property cvNoteUtenteColumn() As DataColumn
            Get
                Return Me.columncvNoteUtente
            End Get
        End Property

        ''' <summary>
        ''' First half of the key.
        ''' </summary>
        Friend ReadOnly Property cvNumeroColumn() As DataColumn
            Get
                Return Me.columncvNumero
            End Get
        End Property

        Friend ReadOnly Property cvTitoloColumn() As DataColumn
            Get
                Return Me.columncvTitolo
            End Get
        End Property

        ''' <summary>
        ''' Second half of the key.
        ''' </summary>
        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property

        ''' <summary>
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As CapitoliValutativiRow
            Get
                Return CType(Me.Rows(index),CapitoliValutativiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the seven fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncvDescrizione = Me.Columns("cvDescrizione")
            Me.columncvNoteUtente = Me.Columns("cvNoteUtente")
            Me.columncvNumero = Me.Columns("cvNumero")
            Me.columncvOrdine = Me.Columns("cvOrdine")
            Me.columncvStampabile = Me.Columns("cvStampabile")
            Me.columncvTitolo = Me.Columns("cvTitolo")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub

        ''' <summary>
        ''' Creates the columns, then the composite key.
        ''' </summary>
        Private Sub InitClass()
            Me.columncvDescrizione = New DataColumn("cvDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvDescrizione)
            Me.columncvNoteUtente = New DataColumn("cvNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvNoteUtente)
            Me.columncvNumero = New DataColumn("cvNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvNumero)
            Me.columncvOrdine = New DataColumn("cvOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvOrdine)
            ' A Boolean column without a default, so a new row starts with DBNull in it.
            Me.columncvStampabile = New DataColumn("cvStampabile", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvStampabile)
            Me.columncvTitolo = New DataColumn("cvTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvTitolo)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' Composite key on cvNumero and sezNumero: ("2","A") and ("2","B") coexist, while a
            ' duplicate pair raises ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncvNumero, Me.columnsezNumero}, true))
            ' Restates the key's ban on DBNull.
            Me.columncvNumero.AllowDBNull = false
            ' A row without sezNumero is rejected when added.
            Me.columnsezNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a CapitoliValutativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CapitoliValutativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(CapitoliValutativiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CapitoliValutativiRowChanged(Me, New CapitoliValutativiRowChangeEvent(CType(e.Row,CapitoliValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CapitoliValutativiRowChanging(Me, New CapitoliValutativiRowChangeEvent(CType(e.Row,CapitoliValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CapitoliValutativiRowDeleted(Me, New CapitoliValutativiRowChangeEvent(CType(e.Row,CapitoliValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CapitoliValutativiRowDeleting(Me, New CapitoliValutativiRowChangeEvent(CType(e.Row,CapitoliValutativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over CapitoliValutativiDataTable with four String properties; the other three
    ''' columns use the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class CapitoliValutativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableCapitoliValutativi As CapitoliValutativiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableCapitoliValutativi = CType(Me.Table,CapitoliValutativiDataTable)
        End Sub

        ''' <summary>
        ''' DBNull raises StrongTypingException.
        ''' </summary>
        Public Property cvDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCapitoliValutativi.cvDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the value as given.
                Me(Me.tableCapitoliValutativi.cvDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule.
        ''' </summary>
        Public Property cvNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableCapitoliValutativi.cvNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCapitoliValutativi.cvNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same DBNull rule.
        ''' </summary>
        Public Property cvTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCapitoliValutativi.cvTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCapitoliValutativi.cvTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A key column, so it is read without a guard.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableCapitoliValutativi.sezNumeroColumn),String)
            End Get
            Set
                ' Checked against the key together with cvNumero.
                Me(Me.tableCapitoliValutativi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class CapitoliValutativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As CapitoliValutativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As CapitoliValutativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As CapitoliValutativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of eight columns keyed on comCodice, emId and evId together; emId is
    ''' auto-numbered, while evId must be supplied. Every column has a typed property on
    ''' ElementiMultipliRow. Base row notifications are re-raised as typed ElementiMultipli events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiMultipliDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event ElementiMultipliRowChanging As ElementiMultipliRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event ElementiMultipliRowChanged As ElementiMultipliRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event ElementiMultipliRowDeleting As ElementiMultipliRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event ElementiMultipliRowDeleted As ElementiMultipliRowChangeEventHandler

        ''' <summary>
        ''' Cached columns, filled by InitClass or InitVars.
        ''' </summary>
        Private columncomCodice As DataColumn

        Private columnemDescrizione As DataColumn

        ''' <summary>
        ''' emId is the auto-numbered key column.
        ''' </summary>
        Private columnemId As DataColumn

        Private columnemNoteUtente As DataColumn

        Private columnemOrdine As DataColumn

        Private columnemRisultati As DataColumn

        Private columnemTitolo As DataColumn

        ''' <summary>
        ''' evId is a key column the caller must fill; it has no auto-numbering.
        ''' </summary>
        Private columnevId As DataColumn

        ''' <summary>
        ''' Names the table "ElementiMultipli" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ElementiMultipli")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only, with no columns; the source must have a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' First of the three key columns.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property emDescrizioneColumn() As DataColumn
            Get
                Return Me.columnemDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Key column with auto-numbered values.
        ''' </summary>
        Friend ReadOnly Property emIdColumn() As DataColumn
            Get
                Return Me.columnemId
            End Get
        End Property

        Friend ReadOnly Property emNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnemNoteUtente
            End Get
        End Property

        Friend ReadOnly Property emOrdineColumn() As DataColumn
            Get
                Return Me.columnemOrdine
            End Get
        End Property

        Friend ReadOnly Property emRisultatiColumn() As DataColumn
            Get
                Return Me.columnemRisultati
            End Get
        End Property

        Friend ReadOnly Property emTitoloColumn() As DataColumn
            Get
                Return Me.columnemTitolo
            End Get
        End Property

        ''' <summary>
        ''' Third key column, supplied by the caller.
        ''' </summary>
        Friend ReadOnly Property evIdColumn() As DataColumn
            Get
                Return Me.columnevId
            End Get
        End Property

        ''' <summary>
        ''' Position-based access cast to ElementiMultipliRow.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ElementiMultipliRow
            Get
                Return CType(Me.Rows(index),ElementiMultipliRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the eight fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnemDescrizione = Me.Columns("emDescrizione")
            Me.columnemId = Me.Columns("emId")
            Me.columnemNoteUtente = Me.Columns("emNoteUtente")
            Me.columnemOrdine = Me.Columns("emOrdine")
            Me.columnemRisultati = Me.Columns("emRisultati")
            Me.columnemTitolo = Me.Columns("emTitolo")
            Me.columnevId = Me.Columns("evId")
        End Sub

        ''' <summary>
        ''' Creates five String and three Int32 columns, then the key and auto-numbering.
        ''' </summary>
        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnemDescrizione = New DataColumn("emDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemDescrizione)
            Me.columnemId = New DataColumn("emId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemId)
            Me.columnemNoteUtente = New DataColumn("emNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemNoteUtente)
            Me.columnemOrdine = New DataColumn("emOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemOrdine)
            Me.columnemRisultati = New DataColumn("emRisultati", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemRisultati)
            Me.columnemTitolo = New DataColumn("emTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemTitolo)
            Me.columnevId = New DataColumn("evId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            ' Three-column key: for comCodice "A" and evId 5, emId 0 and emId 1 give two distinct
            ' rows, while adding ("A", 0, 5) again raises ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnemId, Me.columnevId}, true))
            ' emId starts at 0 and steps by 1 across the whole table, whatever comCodice and evId
            ' the rows carry.
            Me.columnemId.AutoIncrement = true
            ' Restates that comCodice may not be DBNull.
            Me.columncomCodice.AllowDBNull = false
            ' Restates the rule for emId; auto-numbering fills it on creation anyway.
            Me.columnemId.AllowDBNull = false
            ' evId has no auto value, so a row added without one raises NoNullAllowedException.
            Me.columnevId.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is an ElementiMultipliRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ElementiMultipliRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ElementiMultipliRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ElementiMultipliRowChanged(Me, New ElementiMultipliRowChangeEvent(CType(e.Row,ElementiMultipliRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ElementiMultipliRowChanging(Me, New ElementiMultipliRowChangeEvent(CType(e.Row,ElementiMultipliRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ElementiMultipliRowDeleted(Me, New ElementiMultipliRowChangeEvent(CType(e.Row,ElementiMultipliRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ElementiMultipliRowDeleting(Me, New ElementiMultipliRowChangeEvent(CType(e.Row,ElementiMultipliRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over ElementiMultipliDataTable with one property for each of its eight columns.
    ''' The three key columns are read without a DBNull guard, and the others convert DBNull to
    ''' StrongTypingException.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiMultipliRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableElementiMultipli As ElementiMultipliDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableElementiMultipli = CType(Me.Table,ElementiMultipliDataTable)
        End Sub

        ''' <summary>
        ''' A key column, read without a guard; an unset fresh row raises a plain
        ''' InvalidCastException.
        ''' </summary>
        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableElementiMultipli.comCodiceColumn),String)
            End Get
            Set
                ' Checked against the three-column key while constraints are enforced.
                Me(Me.tableElementiMultipli.comCodiceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable, so DBNull raises StrongTypingException.
        ''' </summary>
        Public Property emDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiMultipli.emDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiMultipli.emDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' AutoIncrement fills emId as soon as the row is created, so even a new row reads back a
        ''' number.
        ''' </summary>
        Public Property emId() As Integer
            Get
                Return CType(Me(Me.tableElementiMultipli.emIdColumn),Integer)
            End Get
            Set
                ' Assigning an emId by hand overrides the automatic value, and the key still
                ' checks the resulting triple.
                Me(Me.tableElementiMultipli.emIdColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable notes, guarded against DBNull.
        ''' </summary>
        Public Property emNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiMultipli.emNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiMultipli.emNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' emOrdine is an Int32 outside the key. A null value raises StrongTypingException rather
        ''' than reading as 0.
        ''' </summary>
        Public Property emOrdine() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementiMultipli.emOrdineColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiMultipli.emOrdineColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable text, guarded.
        ''' </summary>
        Public Property emRisultati() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiMultipli.emRisultatiColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiMultipli.emRisultatiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable title, guarded.
        ''' </summary>
        Public Property emTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiMultipli.emTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiMultipli.emTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' evId has no auto value, so on a new row it stays DBNull until set and this unguarded
        ''' read raises InvalidCastException.
        ''' </summary>
        Public Property evId() As Integer
            Get
                Return CType(Me(Me.tableElementiMultipli.evIdColumn),Integer)
            End Get
            Set
                ' Setting evId completes the key together with comCodice and emId.
                Me(Me.tableElementiMultipli.evIdColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed ElementiMultipli events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiMultipliRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As ElementiMultipliRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As ElementiMultipliRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As ElementiMultipliRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of fourteen columns, eight String and six Int32, keyed on comCodice and the
    ''' auto-numbered evId. FindBycomCodiceevId looks rows up by that key, and base row
    ''' notifications are re-raised as typed ElementiValutativi events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiValutativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event ElementiValutativiRowChanging As ElementiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event ElementiValutativiRowChanged As ElementiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event ElementiValutativiRowDeleting As ElementiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event ElementiValutativiRowDeleted As ElementiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns, filled by InitClass or InitVars.
        ''' </summary>
        Private columncomCodice As DataColumn

        Private columnevCommentoNo As DataColumn

        Private columnevCommentoSi As DataColumn

        Private columnevDescrizione As DataColumn

        ''' <summary>
        ''' The destination and result columns come in No/Si pairs of Int32 values.
        ''' </summary>
        Private columnevDestinazioneNo As DataColumn

        Private columnevDestinazioneSi As DataColumn

        ''' <summary>
        ''' evId, the auto-numbered half of the key.
        ''' </summary>
        Private columnevId As DataColumn

        Private columnevNoteUtente As DataColumn

        Private columnevOrdine As DataColumn

        Private columnevRisultatoNo As DataColumn

        Private columnevRisultatoSi As DataColumn

        Private columnevTesto As DataColumn

        Private columnevTipo As DataColumn

        Private columnevTitolo As DataColumn

        ''' <summary>
        ''' Names the table "ElementiValutativi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ElementiValutativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created, and the source must have a
        ''' DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' First key column.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property evCommentoNoColumn() As DataColumn
            Get
                Return Me.columnevCommentoNo
            End Get
        End Property

        Friend ReadOnly Property evCommentoSiColumn() As DataColumn
            Get
                Return Me.columnevCommentoSi
            End Get
        End Property

        Friend ReadOnly Property evDescrizioneColumn() As DataColumn
            Get
                Return Me.columnevDescrizione
            End Get
        End Property

        Friend ReadOnly Property evDestinazioneNoColumn() As DataColumn
            Get
                Return Me.columnevDestinazioneNo
            End Get
        End Property

        Friend ReadOnly Property evDestinazioneSiColumn() As DataColumn
            Get
                Return Me.columnevDestinazioneSi
            End Get
        End Property

        ''' <summary>
        ''' Second key column, auto-numbered.
        ''' </summary>
        Friend ReadOnly Property evIdColumn() As DataColumn
            Get
                Return Me.columnevId
            End Get
        End Property

        Friend ReadOnly Property evNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnevNoteUtente
            End Get
        End Property

        Friend ReadOnly Property evOrdineColumn() As DataColumn
            Get
                Return Me.columnevOrdine
            End Get
        End Property

        Friend ReadOnly Property evRisultatoNoColumn() As DataColumn
            Get
                Return Me.columnevRisultatoNo
            End Get
        End Property

        Friend ReadOnly Property evRisultatoSiColumn() As DataColumn
            Get
                Return Me.columnevRisultatoSi
            End Get
        End Property

        Friend ReadOnly Property evTestoColumn() As DataColumn
            Get
                Return Me.columnevTesto
            End Get
        End Property

        Friend ReadOnly Property evTipoColumn() As DataColumn
            Get
                Return Me.columnevTipo
            End Get
        End Property

        Friend ReadOnly Property evTitoloColumn() As DataColumn
            Get
                Return Me.columnevTitolo
            End Get
        End Property

        ''' <summary>
        ''' Position-based access, unrelated to evId values.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ElementiValutativiRow
            Get
                Return CType(Me.Rows(index),ElementiValutativiRow)
            End Get
        End Property

        ''' <summary>
        ''' Primary-key lookup: the values go to Rows.Find in the key's order, comCodice first and
        ''' then evId. For example, FindBycomCodiceevId("A", 3) returns the row keyed ("A", 3), and
        ''' it returns Nothing when no row has that pair. The string part is matched according to
        ''' CaseSensitive.
        ''' </summary>
        Public Function FindBycomCodiceevId(ByVal comCodice As String, ByVal evId As Integer) As ElementiValutativiRow
            Return CType(Me.Rows.Find(New Object() {comCodice, evId}),ElementiValutativiRow)
        End Function

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds all fourteen fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnevCommentoNo = Me.Columns("evCommentoNo")
            Me.columnevCommentoSi = Me.Columns("evCommentoSi")
            Me.columnevDescrizione = Me.Columns("evDescrizione")
            Me.columnevDestinazioneNo = Me.Columns("evDestinazioneNo")
            Me.columnevDestinazioneSi = Me.Columns("evDestinazioneSi")
            Me.columnevId = Me.Columns("evId")
            Me.columnevNoteUtente = Me.Columns("evNoteUtente")
            Me.columnevOrdine = Me.Columns("evOrdine")
            Me.columnevRisultatoNo = Me.Columns("evRisultatoNo")
            Me.columnevRisultatoSi = Me.Columns("evRisultatoSi")
            Me.columnevTesto = Me.Columns("evTesto")
            Me.columnevTipo = Me.Columns("evTipo")
            Me.columnevTitolo = Me.Columns("evTitolo")
        End Sub

        ''' <summary>
        ''' Creates the fourteen columns, then the key and auto-numbering.
        ''' </summary>
        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnevCommentoNo = New DataColumn("evCommentoNo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevCommentoNo)
            Me.columnevCommentoSi = New DataColumn("evCommentoSi", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevCommentoSi)
            Me.columnevDescrizione = New DataColumn("evDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevDescrizione)
            ' The four No/Si columns are Int32 and nullable.
            Me.columnevDestinazioneNo = New DataColumn("evDestinazioneNo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevDestinazioneNo)
            Me.columnevDestinazioneSi = New DataColumn("evDestinazioneSi", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevDestinazioneSi)
            Me.columnevId = New DataColumn("evId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columnevNoteUtente = New DataColumn("evNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevNoteUtente)
            Me.columnevOrdine = New DataColumn("evOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevOrdine)
            Me.columnevRisultatoNo = New DataColumn("evRisultatoNo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevRisultatoNo)
            Me.columnevRisultatoSi = New DataColumn("evRisultatoSi", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevRisultatoSi)
            Me.columnevTesto = New DataColumn("evTesto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevTesto)
            Me.columnevTipo = New DataColumn("evTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevTipo)
            Me.columnevTitolo = New DataColumn("evTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevTitolo)
            ' Two-column key: ("A", 0) and ("B", 0) could both exist by value, but auto-numbering
            ' already gives each new row a distinct evId; explicit duplicates raise
            ' ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnevId}, true))
            ' evId numbering starts at 0 with step 1, across the whole table.
            Me.columnevId.AutoIncrement = true
            ' Restates that comCodice may not be DBNull.
            Me.columncomCodice.AllowDBNull = false
            ' Restates the rule for evId.
            Me.columnevId.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is an ElementiValutativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ElementiValutativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ElementiValutativiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ElementiValutativiRowChanged(Me, New ElementiValutativiRowChangeEvent(CType(e.Row,ElementiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ElementiValutativiRowChanging(Me, New ElementiValutativiRowChangeEvent(CType(e.Row,ElementiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ElementiValutativiRowDeleted(Me, New ElementiValutativiRowChangeEvent(CType(e.Row,ElementiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ElementiValutativiRowDeleting(Me, New ElementiValutativiRowChangeEvent(CType(e.Row,ElementiValutativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over ElementiValutativiDataTable with one property for each of its fourteen
    ''' columns. The two key columns are read without a guard, and every other getter turns DBNull
    ''' into StrongTypingException.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiValutativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableElementiValutativi As ElementiValutativiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableElementiValutativi = CType(Me.Table,ElementiValutativiDataTable)
        End Sub

        ''' <summary>
        ''' A key column, read unguarded; an unset fresh row raises InvalidCastException.
        ''' </summary>
        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableElementiValutativi.comCodiceColumn),String)
            End Get
            Set
                ' Checked against the key together with evId.
                Me(Me.tableElementiValutativi.comCodiceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The No comment is nullable text.
        ''' </summary>
        Public Property evCommentoNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evCommentoNoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evCommentoNoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Si comment is guarded the same way.
        ''' </summary>
        Public Property evCommentoSi() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evCommentoSiColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evCommentoSiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable description.
        ''' </summary>
        Public Property evDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An Int32 that may be DBNull; a null raises StrongTypingException rather than reading as
        ''' 0.
        ''' </summary>
        Public Property evDestinazioneNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evDestinazioneNoColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evDestinazioneNoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The Si counterpart follows the same null rule.
        ''' </summary>
        Public Property evDestinazioneSi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evDestinazioneSiColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evDestinazioneSiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Filled by auto-numbering on creation, so it can be read without a guard.
        ''' </summary>
        Public Property evId() As Integer
            Get
                Return CType(Me(Me.tableElementiValutativi.evIdColumn),Integer)
            End Get
            Set
                ' A manual evId replaces the automatic one, and the key still checks the pair.
                Me(Me.tableElementiValutativi.evIdColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable notes.
        ''' </summary>
        Public Property evNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable Int32; there is no implicit zero.
        ''' </summary>
        Public Property evOrdine() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evOrdineColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evOrdineColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable Int32 for the No result.
        ''' </summary>
        Public Property evRisultatoNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evRisultatoNoColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evRisultatoNoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable Int32 for the Si result.
        ''' </summary>
        Public Property evRisultatoSi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evRisultatoSiColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evRisultatoSiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable text.
        ''' </summary>
        Public Property evTesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evTestoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evTestoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text without an allowed-value list.
        ''' </summary>
        Public Property evTipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evTipoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evTipoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable title.
        ''' </summary>
        Public Property evTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableElementiValutativi.evTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableElementiValutativi.evTitoloColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed ElementiValutativi events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ElementiValutativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As ElementiValutativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As ElementiValutativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As ElementiValutativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of eight columns keyed on comCodice and the auto-numbered esId; esOrdine is an
    ''' Int32 without a typed row property. Base row notifications are re-raised as typed Esempi
    ''' events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class EsempiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event EsempiRowChanging As EsempiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event EsempiRowChanged As EsempiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event EsempiRowDeleting As EsempiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event EsempiRowDeleted As EsempiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columncomCodice As DataColumn

        Private columnesDescrizioneA As DataColumn

        Private columnesDescrizioneB As DataColumn

        Private columnesDescrizioneC As DataColumn

        ''' <summary>
        ''' esId, the auto-numbered key column.
        ''' </summary>
        Private columnesId As DataColumn

        Private columnesTipo As DataColumn

        Private columnesTitolo As DataColumn

        Private columnesOrdine As DataColumn

        ''' <summary>
        ''' Names the table "Esempi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Esempi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' First key column.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property esDescrizioneAColumn() As DataColumn
            Get
                Return Me.columnesDescrizioneA
            End Get
        End Property

        Friend ReadOnly Property esDescrizioneBColumn() As DataColumn
            Get
                Return Me.columnesDescrizioneB
            End Get
        End Property

        Friend ReadOnly Property esDescrizioneCColumn() As DataColumn
            Get
                Return Me.columnesDescrizioneC
            End Get
        End Property

        Friend ReadOnly Property esTipoColumn() As DataColumn
            Get
                Return Me.columnesTipo
            End Get
        End Property

        Friend ReadOnly Property esTitoloColumn() As DataColumn
            Get
                Return Me.columnesTitolo
            End Get
        End Property

        ''' <summary>
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As EsempiRow
            Get
                Return CType(Me.Rows(index),EsempiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the eight fields by name, including esId and esOrdine.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnesDescrizioneA = Me.Columns("esDescrizioneA")
            Me.columnesDescrizioneB = Me.Columns("esDescrizioneB")
            Me.columnesDescrizioneC = Me.Columns("esDescrizioneC")
            Me.columnesId = Me.Columns("esId")
            Me.columnesTipo = Me.Columns("esTipo")
            Me.columnesTitolo = Me.Columns("esTitolo")
            Me.columnesOrdine = Me.Columns("esOrdine")
        End Sub

        ''' <summary>
        ''' Creates six String and two Int32 columns, then the key.
        ''' </summary>
        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnesDescrizioneA = New DataColumn("esDescrizioneA", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnesDescrizioneA)
            Me.columnesDescrizioneB = New DataColumn("esDescrizioneB", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnesDescrizioneB)
            Me.columnesDescrizioneC = New DataColumn("esDescrizioneC", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnesDescrizioneC)
            Me.columnesId = New DataColumn("esId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnesId)
            Me.columnesTipo = New DataColumn("esTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnesTipo)
            Me.columnesTitolo = New DataColumn("esTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnesTitolo)
            Me.columnesOrdine = New DataColumn("esOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnesOrdine)
            ' Key on comCodice and esId; esId values are distinct across the whole table whichever
            ' comCodice a row has.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnesId}, true))
            ' esId starts at 0 with step 1.
            Me.columnesId.AutoIncrement = true
            ' A row without comCodice is rejected when added.
            Me.columncomCodice.AllowDBNull = false
            ' Restates the rule for esId, which auto-numbering fills anyway.
            Me.columnesId.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is an EsempiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New EsempiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(EsempiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EsempiRowChanged(Me, New EsempiRowChangeEvent(CType(e.Row,EsempiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EsempiRowChanging(Me, New EsempiRowChangeEvent(CType(e.Row,EsempiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EsempiRowDeleted(Me, New EsempiRowChangeEvent(CType(e.Row,EsempiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EsempiRowDeleting(Me, New EsempiRowChangeEvent(CType(e.Row,EsempiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over EsempiDataTable with six String properties; esId and esOrdine use the untyped
    ''' indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class EsempiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableEsempi As EsempiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableEsempi = CType(Me.Table,EsempiDataTable)
        End Sub

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableEsempi.comCodiceColumn),String)
            End Get
            Set
                ' Checked against the key together with this row's esId.
                Me(Me.tableEsempi.comCodiceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable; DBNull raises StrongTypingException.
        ''' </summary>
        Public Property esDescrizioneA() As String
            Get
                Try 
                    Return CType(Me(Me.tableEsempi.esDescrizioneAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEsempi.esDescrizioneAColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property esDescrizioneB() As String
            Get
                Try 
                    Return CType(Me(Me.tableEsempi.esDescrizioneBColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEsempi.esDescrizioneBColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property esDescrizioneC() As String
            Get
                Try 
                    Return CType(Me(Me.tableEsempi.esDescrizioneCColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEsempi.esDescrizioneCColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text, nullable.
        ''' </summary>
        Public Property esTipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEsempi.esTipoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEsempi.esTipoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable title.
        ''' </summary>
        Public Property esTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEsempi.esTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEsempi.esTitoloColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed Esempi events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class EsempiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As EsempiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As EsempiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As EsempiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of seven String columns, where every column except npScopo belongs to the
    ''' six-column primary key. The norm-identifying columns repeat the five-column key of
    ''' NormeDataTable, plus npParagrafo. Base row notifications are re-raised as typed
    ''' NormeParagrafi events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event NormeParagrafiRowChanging As NormeParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event NormeParagrafiRowChanged As NormeParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event NormeParagrafiRowDeleting As NormeParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event NormeParagrafiRowDeleted As NormeParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columnnorEn As DataColumn

        Private columnnorIso As DataColumn

        Private columnnorNumero As DataColumn

        Private columnnorRevisione As DataColumn

        Private columnnorUnicei As DataColumn

        ''' <summary>
        ''' npScopo, the only column outside the key.
        ''' </summary>
        Private columnnpScopo As DataColumn

        Private columnnpParagrafo As DataColumn

        ''' <summary>
        ''' Names the table "NormeParagrafi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("NormeParagrafi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor.
        ''' </summary>
        Friend ReadOnly Property norEnColumn() As DataColumn
            Get
                Return Me.columnnorEn
            End Get
        End Property

        Friend ReadOnly Property norIsoColumn() As DataColumn
            Get
                Return Me.columnnorIso
            End Get
        End Property

        Friend ReadOnly Property norNumeroColumn() As DataColumn
            Get
                Return Me.columnnorNumero
            End Get
        End Property

        Friend ReadOnly Property norRevisioneColumn() As DataColumn
            Get
                Return Me.columnnorRevisione
            End Get
        End Property

        Friend ReadOnly Property norUniceiColumn() As DataColumn
            Get
                Return Me.columnnorUnicei
            End Get
        End Property

        ''' <summary>
        ''' Accessor for the one non-key column.
        ''' </summary>
        Friend ReadOnly Property npScopoColumn() As DataColumn
            Get
                Return Me.columnnpScopo
            End Get
        End Property

        Friend ReadOnly Property npParagrafoColumn() As DataColumn
            Get
                Return Me.columnnpParagrafo
            End Get
        End Property

        ''' <summary>
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As NormeParagrafiRow
            Get
                Return CType(Me.Rows(index),NormeParagrafiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the seven fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnnorEn = Me.Columns("norEn")
            Me.columnnorIso = Me.Columns("norIso")
            Me.columnnorNumero = Me.Columns("norNumero")
            Me.columnnorRevisione = Me.Columns("norRevisione")
            Me.columnnorUnicei = Me.Columns("norUnicei")
            Me.columnnpScopo = Me.Columns("npScopo")
            Me.columnnpParagrafo = Me.Columns("npParagrafo")
        End Sub

        ''' <summary>
        ''' Creates the seven String columns, then the key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnnorEn = New DataColumn("norEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorEn)
            Me.columnnorIso = New DataColumn("norIso", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorIso)
            Me.columnnorNumero = New DataColumn("norNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorNumero)
            Me.columnnorRevisione = New DataColumn("norRevisione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorRevisione)
            Me.columnnorUnicei = New DataColumn("norUnicei", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorUnicei)
            Me.columnnpScopo = New DataColumn("npScopo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnpScopo)
            Me.columnnpParagrafo = New DataColumn("npParagrafo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnpParagrafo)
            ' Six-column key: rows for the same norm differ only in npParagrafo, so paragraph "1"
            ' and paragraph "2" of one norm coexist, while a repeated paragraph raises
            ' ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnnorEn, Me.columnnorIso, Me.columnnorNumero, Me.columnnorRevisione, Me.columnnorUnicei, Me.columnnpParagrafo}, true))
            ' The six lines restate that no key column may be DBNull; a row missing any one is
            ' rejected with NoNullAllowedException.
            Me.columnnorEn.AllowDBNull = false
            Me.columnnorIso.AllowDBNull = false
            Me.columnnorNumero.AllowDBNull = false
            Me.columnnorRevisione.AllowDBNull = false
            Me.columnnorUnicei.AllowDBNull = false
            Me.columnnpParagrafo.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a NormeParagrafiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NormeParagrafiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(NormeParagrafiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NormeParagrafiRowChanged(Me, New NormeParagrafiRowChangeEvent(CType(e.Row,NormeParagrafiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NormeParagrafiRowChanging(Me, New NormeParagrafiRowChangeEvent(CType(e.Row,NormeParagrafiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NormeParagrafiRowDeleted(Me, New NormeParagrafiRowChangeEvent(CType(e.Row,NormeParagrafiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NormeParagrafiRowDeleting(Me, New NormeParagrafiRowChangeEvent(CType(e.Row,NormeParagrafiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over NormeParagrafiDataTable whose only typed property is npScopo; the key columns
    ''' are read through the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableNormeParagrafi As NormeParagrafiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableNormeParagrafi = CType(Me.Table,NormeParagrafiDataTable)
        End Sub

        ''' <summary>
        ''' npScopo is nullable, so DBNull raises StrongTypingException.
        ''' </summary>
        Public Property npScopo() As String
            Get
                Try 
                    Return CType(Me(Me.tableNormeParagrafi.npScopoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the value as given.
                Me(Me.tableNormeParagrafi.npScopoColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed NormeParagrafi events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As NormeParagrafiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As NormeParagrafiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As NormeParagrafiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of nine String columns that together form the primary key, so each row is one
    ''' stored combination of those nine values and holds nothing else. Every column refuses DBNull.
    ''' Base row notifications are re-raised as typed events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafi_RequisitiCompilativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiCompilativiRowChanging As NormeParagrafi_RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiCompilativiRowChanged As NormeParagrafi_RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiCompilativiRowDeleting As NormeParagrafi_RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiCompilativiRowDeleted As NormeParagrafi_RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns, all nine of them key columns.
        ''' </summary>
        Private columnccNumero As DataColumn

        Private columnnorEn As DataColumn

        Private columnnorIso As DataColumn

        Private columnnorNumero As DataColumn

        Private columnnorRevisione As DataColumn

        Private columnnorUnicei As DataColumn

        Private columnnpParagrafo As DataColumn

        Private columnrcNumero As DataColumn

        Private columnsezNumero As DataColumn

        ''' <summary>
        ''' Names the table "NormeParagrafi_RequisitiCompilativi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("NormeParagrafi_RequisitiCompilativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Cached key column accessor.
        ''' </summary>
        Friend ReadOnly Property ccNumeroColumn() As DataColumn
            Get
                Return Me.columnccNumero
            End Get
        End Property

        Friend ReadOnly Property norEnColumn() As DataColumn
            Get
                Return Me.columnnorEn
            End Get
        End Property

        Friend ReadOnly Property norIsoColumn() As DataColumn
            Get
                Return Me.columnnorIso
            End Get
        End Property

        Friend ReadOnly Property norNumeroColumn() As DataColumn
            Get
                Return Me.columnnorNumero
            End Get
        End Property

        Friend ReadOnly Property norRevisioneColumn() As DataColumn
            Get
                Return Me.columnnorRevisione
            End Get
        End Property

        Friend ReadOnly Property norUniceiColumn() As DataColumn
            Get
                Return Me.columnnorUnicei
            End Get
        End Property

        Friend ReadOnly Property npParagrafoColumn() As DataColumn
            Get
                Return Me.columnnpParagrafo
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
        ''' For Each walks Rows; each item is a NormeParagrafi_RequisitiCompilativiRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the nine fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnccNumero = Me.Columns("ccNumero")
            Me.columnnorEn = Me.Columns("norEn")
            Me.columnnorIso = Me.Columns("norIso")
            Me.columnnorNumero = Me.Columns("norNumero")
            Me.columnnorRevisione = Me.Columns("norRevisione")
            Me.columnnorUnicei = Me.Columns("norUnicei")
            Me.columnnpParagrafo = Me.Columns("npParagrafo")
            Me.columnrcNumero = Me.Columns("rcNumero")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub

        ''' <summary>
        ''' Creates the nine String columns, then a key over all of them.
        ''' </summary>
        Private Sub InitClass()
            Me.columnccNumero = New DataColumn("ccNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccNumero)
            Me.columnnorEn = New DataColumn("norEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorEn)
            Me.columnnorIso = New DataColumn("norIso", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorIso)
            Me.columnnorNumero = New DataColumn("norNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorNumero)
            Me.columnnorRevisione = New DataColumn("norRevisione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorRevisione)
            Me.columnnorUnicei = New DataColumn("norUnicei", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorUnicei)
            Me.columnnpParagrafo = New DataColumn("npParagrafo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnpParagrafo)
            Me.columnrcNumero = New DataColumn("rcNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcNumero)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' Key over all nine columns: two rows may share any eight values, but adding the same
            ' nine-value combination a second time raises ConstraintException. Rows.Find needs all
            ' nine values in this order.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnccNumero, Me.columnnorEn, Me.columnnorIso, Me.columnnorNumero, Me.columnnorRevisione, Me.columnnorUnicei, Me.columnnpParagrafo, Me.columnrcNumero, Me.columnsezNumero}, true))
            ' The nine lines restate that every column refuses DBNull, so a row is only accepted
            ' with all nine values filled.
            Me.columnccNumero.AllowDBNull = false
            Me.columnnorEn.AllowDBNull = false
            Me.columnnorIso.AllowDBNull = false
            Me.columnnorNumero.AllowDBNull = false
            Me.columnnorRevisione.AllowDBNull = false
            Me.columnnorUnicei.AllowDBNull = false
            Me.columnnpParagrafo.AllowDBNull = false
            Me.columnrcNumero.AllowDBNull = false
            Me.columnsezNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a NormeParagrafi_RequisitiCompilativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NormeParagrafi_RequisitiCompilativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(NormeParagrafi_RequisitiCompilativiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NormeParagrafi_RequisitiCompilativiRowChanged(Me, New NormeParagrafi_RequisitiCompilativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NormeParagrafi_RequisitiCompilativiRowChanging(Me, New NormeParagrafi_RequisitiCompilativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NormeParagrafi_RequisitiCompilativiRowDeleted(Me, New NormeParagrafi_RequisitiCompilativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NormeParagrafi_RequisitiCompilativiRowDeleting(Me, New NormeParagrafi_RequisitiCompilativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiCompilativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row whose only typed property is sezNumero; the other eight key values are read
    ''' through the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafi_RequisitiCompilativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableNormeParagrafi_RequisitiCompilativi As NormeParagrafi_RequisitiCompilativiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableNormeParagrafi_RequisitiCompilativi = CType(Me.Table,NormeParagrafi_RequisitiCompilativiDataTable)
        End Sub

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableNormeParagrafi_RequisitiCompilativi.sezNumeroColumn),String)
            End Get
            Set
                ' Changing sezNumero changes the row's key and is checked against every other
                ' combination.
                Me(Me.tableNormeParagrafi_RequisitiCompilativi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafi_RequisitiCompilativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As NormeParagrafi_RequisitiCompilativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As NormeParagrafi_RequisitiCompilativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As NormeParagrafi_RequisitiCompilativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Counterpart of the previous table with cvNumero and rvNumero in place of ccNumero and
    ''' rcNumero: nine String columns, all of them in the key and all non-null. Base row
    ''' notifications are re-raised as typed events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafi_RequisitiValutativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiValutativiRowChanging As NormeParagrafi_RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiValutativiRowChanged As NormeParagrafi_RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiValutativiRowDeleting As NormeParagrafi_RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event NormeParagrafi_RequisitiValutativiRowDeleted As NormeParagrafi_RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Cached key columns.
        ''' </summary>
        Private columncvNumero As DataColumn

        Private columnnorEn As DataColumn

        Private columnnorIso As DataColumn

        Private columnnorNumero As DataColumn

        Private columnnorRevisione As DataColumn

        Private columnnorUnicei As DataColumn

        Private columnnpParagrafo As DataColumn

        Private columnrvNumero As DataColumn

        Private columnsezNumero As DataColumn

        ''' <summary>
        ''' Names the table "NormeParagrafi_RequisitiValutativi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("NormeParagrafi_RequisitiValutativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Cached key column accessor.
        ''' </summary>
        Friend ReadOnly Property cvNumeroColumn() As DataColumn
            Get
                Return Me.columncvNumero
            End Get
        End Property

        Friend ReadOnly Property norEnColumn() As DataColumn
            Get
                Return Me.columnnorEn
            End Get
        End Property

        Friend ReadOnly Property norIsoColumn() As DataColumn
            Get
                Return Me.columnnorIso
            End Get
        End Property

        Friend ReadOnly Property norNumeroColumn() As DataColumn
            Get
                Return Me.columnnorNumero
            End Get
        End Property

        Friend ReadOnly Property norRevisioneColumn() As DataColumn
            Get
                Return Me.columnnorRevisione
            End Get
        End Property

        Friend ReadOnly Property norUniceiColumn() As DataColumn
            Get
                Return Me.columnnorUnicei
            End Get
        End Property

        Friend ReadOnly Property npParagrafoColumn() As DataColumn
            Get
                Return Me.columnnpParagrafo
            End Get
        End Property

        Friend ReadOnly Property rvNumeroColumn() As DataColumn
            Get
                Return Me.columnrvNumero
            End Get
        End Property

        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the nine fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncvNumero = Me.Columns("cvNumero")
            Me.columnnorEn = Me.Columns("norEn")
            Me.columnnorIso = Me.Columns("norIso")
            Me.columnnorNumero = Me.Columns("norNumero")
            Me.columnnorRevisione = Me.Columns("norRevisione")
            Me.columnnorUnicei = Me.Columns("norUnicei")
            Me.columnnpParagrafo = Me.Columns("npParagrafo")
            Me.columnrvNumero = Me.Columns("rvNumero")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub

        ''' <summary>
        ''' Creates the nine String columns, then a key over all of them.
        ''' </summary>
        Private Sub InitClass()
            Me.columncvNumero = New DataColumn("cvNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvNumero)
            Me.columnnorEn = New DataColumn("norEn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorEn)
            Me.columnnorIso = New DataColumn("norIso", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorIso)
            Me.columnnorNumero = New DataColumn("norNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorNumero)
            Me.columnnorRevisione = New DataColumn("norRevisione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorRevisione)
            Me.columnnorUnicei = New DataColumn("norUnicei", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorUnicei)
            Me.columnnpParagrafo = New DataColumn("npParagrafo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnpParagrafo)
            Me.columnrvNumero = New DataColumn("rvNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvNumero)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' Key over all nine columns, so a repeated combination raises ConstraintException and
            ' Rows.Find needs nine values in this order.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncvNumero, Me.columnnorEn, Me.columnnorIso, Me.columnnorNumero, Me.columnnorRevisione, Me.columnnorUnicei, Me.columnnpParagrafo, Me.columnrvNumero, Me.columnsezNumero}, true))
            ' Every column refuses DBNull, so each row needs all nine values.
            Me.columncvNumero.AllowDBNull = false
            Me.columnnorEn.AllowDBNull = false
            Me.columnnorIso.AllowDBNull = false
            Me.columnnorNumero.AllowDBNull = false
            Me.columnnorRevisione.AllowDBNull = false
            Me.columnnorUnicei.AllowDBNull = false
            Me.columnnpParagrafo.AllowDBNull = false
            Me.columnrvNumero.AllowDBNull = false
            Me.columnsezNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a NormeParagrafi_RequisitiValutativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NormeParagrafi_RequisitiValutativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(NormeParagrafi_RequisitiValutativiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NormeParagrafi_RequisitiValutativiRowChanged(Me, New NormeParagrafi_RequisitiValutativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NormeParagrafi_RequisitiValutativiRowChanging(Me, New NormeParagrafi_RequisitiValutativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NormeParagrafi_RequisitiValutativiRowDeleted(Me, New NormeParagrafi_RequisitiValutativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NormeParagrafi_RequisitiValutativiRowDeleting(Me, New NormeParagrafi_RequisitiValutativiRowChangeEvent(CType(e.Row,NormeParagrafi_RequisitiValutativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row exposing rvNumero and sezNumero; the other key values use the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafi_RequisitiValutativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableNormeParagrafi_RequisitiValutativi As NormeParagrafi_RequisitiValutativiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableNormeParagrafi_RequisitiValutativi = CType(Me.Table,NormeParagrafi_RequisitiValutativiDataTable)
        End Sub

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property rvNumero() As String
            Get
                Return CType(Me(Me.tableNormeParagrafi_RequisitiValutativi.rvNumeroColumn),String)
            End Get
            Set
                ' Changes the row's key, which is checked against all other combinations.
                Me(Me.tableNormeParagrafi_RequisitiValutativi.rvNumeroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableNormeParagrafi_RequisitiValutativi.sezNumeroColumn),String)
            End Get
            Set
                ' Changes the row's key as well.
                Me(Me.tableNormeParagrafi_RequisitiValutativi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class NormeParagrafi_RequisitiValutativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As NormeParagrafi_RequisitiValutativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As NormeParagrafi_RequisitiValutativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As NormeParagrafi_RequisitiValutativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of eleven columns keyed on ccNumero, parNumero, rcNumero and sezNumero;
    ''' parOrdine is the only Int32. Base row notifications are re-raised as typed Paragrafi events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ParagrafiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event ParagrafiRowChanging As ParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event ParagrafiRowChanged As ParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event ParagrafiRowDeleting As ParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event ParagrafiRowDeleted As ParagrafiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columnccNumero As DataColumn

        Private columnparAiuto As DataColumn

        Private columnparDescrizione As DataColumn

        Private columnparEsempio As DataColumn

        Private columnparNoteUtente As DataColumn

        Private columnparNumero As DataColumn

        ''' <summary>
        ''' parOrdine, an Int32 without a typed row property.
        ''' </summary>
        Private columnparOrdine As DataColumn

        Private columnparTesto As DataColumn

        Private columnparTitolo As DataColumn

        Private columnrcNumero As DataColumn

        Private columnsezNumero As DataColumn

        ''' <summary>
        ''' Names the table "Paragrafi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Paragrafi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor.
        ''' </summary>
        Friend ReadOnly Property ccNumeroColumn() As DataColumn
            Get
                Return Me.columnccNumero
            End Get
        End Property

        Friend ReadOnly Property parAiutoColumn() As DataColumn
            Get
                Return Me.columnparAiuto
            End Get
        End Property

        Friend ReadOnly Property parDescrizioneColumn() As DataColumn
            Get
                Return Me.columnparDescrizione
            End Get
        End Property

        Friend ReadOnly Property parEsempioColumn() As DataColumn
            Get
                Return Me.columnparEsempio
            End Get
        End Property

        Friend ReadOnly Property parNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnparNoteUtente
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor.
        ''' </summary>
        Friend ReadOnly Property parNumeroColumn() As DataColumn
            Get
                Return Me.columnparNumero
            End Get
        End Property

        Friend ReadOnly Property parTestoColumn() As DataColumn
            Get
                Return Me.columnparTesto
            End Get
        End Property

        Friend ReadOnly Property parTitoloColumn() As DataColumn
            Get
                Return Me.columnparTitolo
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
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ParagrafiRow
            Get
                Return CType(Me.Rows(index),ParagrafiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the eleven fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnccNumero = Me.Columns("ccNumero")
            Me.columnparAiuto = Me.Columns("parAiuto")
            Me.columnparDescrizione = Me.Columns("parDescrizione")
            Me.columnparEsempio = Me.Columns("parEsempio")
            Me.columnparNoteUtente = Me.Columns("parNoteUtente")
            Me.columnparNumero = Me.Columns("parNumero")
            Me.columnparOrdine = Me.Columns("parOrdine")
            Me.columnparTesto = Me.Columns("parTesto")
            Me.columnparTitolo = Me.Columns("parTitolo")
            Me.columnrcNumero = Me.Columns("rcNumero")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub

        ''' <summary>
        ''' Creates the eleven columns, then the four-column key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnccNumero = New DataColumn("ccNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccNumero)
            Me.columnparAiuto = New DataColumn("parAiuto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparAiuto)
            Me.columnparDescrizione = New DataColumn("parDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparDescrizione)
            Me.columnparEsempio = New DataColumn("parEsempio", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparEsempio)
            Me.columnparNoteUtente = New DataColumn("parNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparNoteUtente)
            Me.columnparNumero = New DataColumn("parNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparNumero)
            Me.columnparOrdine = New DataColumn("parOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparOrdine)
            Me.columnparTesto = New DataColumn("parTesto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparTesto)
            Me.columnparTitolo = New DataColumn("parTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnparTitolo)
            Me.columnrcNumero = New DataColumn("rcNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcNumero)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' Four-column key: parNumero "1" can recur under different ccNumero, rcNumero or
            ' sezNumero values, but the full quadruple must be unique, and Rows.Find takes the
            ' four values in this order.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnccNumero, Me.columnparNumero, Me.columnrcNumero, Me.columnsezNumero}, true))
            ' The four lines restate that no key column may be DBNull.
            Me.columnccNumero.AllowDBNull = false
            Me.columnparNumero.AllowDBNull = false
            Me.columnrcNumero.AllowDBNull = false
            Me.columnsezNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a ParagrafiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ParagrafiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ParagrafiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ParagrafiRowChanged(Me, New ParagrafiRowChangeEvent(CType(e.Row,ParagrafiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ParagrafiRowChanging(Me, New ParagrafiRowChangeEvent(CType(e.Row,ParagrafiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ParagrafiRowDeleted(Me, New ParagrafiRowChangeEvent(CType(e.Row,ParagrafiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ParagrafiRowDeleting(Me, New ParagrafiRowChangeEvent(CType(e.Row,ParagrafiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over ParagrafiDataTable with seven String properties; ccNumero, parNumero,
    ''' rcNumero and parOrdine use the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ParagrafiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableParagrafi As ParagrafiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableParagrafi = CType(Me.Table,ParagrafiDataTable)
        End Sub

        ''' <summary>
        ''' Nullable; DBNull raises StrongTypingException.
        ''' </summary>
        Public Property parAiuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableParagrafi.parAiutoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the value as given.
                Me(Me.tableParagrafi.parAiutoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property parDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableParagrafi.parDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParagrafi.parDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property parEsempio() As String
            Get
                Try 
                    Return CType(Me(Me.tableParagrafi.parEsempioColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParagrafi.parEsempioColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property parNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableParagrafi.parNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParagrafi.parNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property parTesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableParagrafi.parTestoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParagrafi.parTestoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property parTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableParagrafi.parTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableParagrafi.parTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableParagrafi.sezNumeroColumn),String)
            End Get
            Set
                ' Checked against the four-column key.
                Me(Me.tableParagrafi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed Paragrafi events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ParagrafiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As ParagrafiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As ParagrafiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As ParagrafiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of eight columns keyed on ccNumero, rcNumero and sezNumero; rcOrdine is Int32.
    ''' Base row notifications are re-raised as typed RequisitiCompilativi events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RequisitiCompilativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event RequisitiCompilativiRowChanging As RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event RequisitiCompilativiRowChanged As RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event RequisitiCompilativiRowDeleting As RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event RequisitiCompilativiRowDeleted As RequisitiCompilativiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columnccNumero As DataColumn

        Private columnrcDescrizione As DataColumn

        Private columnrcNoteUtente As DataColumn

        Private columnrcNumero As DataColumn

        Private columnrcOrdine As DataColumn

        Private columnrcTesto As DataColumn

        Private columnrcTitolo As DataColumn

        Private columnsezNumero As DataColumn

        ''' <summary>
        ''' Names the table "RequisitiCompilativi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RequisitiCompilativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor.
        ''' </summary>
        Friend ReadOnly Property ccNumeroColumn() As DataColumn
            Get
                Return Me.columnccNumero
            End Get
        End Property

        Friend ReadOnly Property rcDescrizioneColumn() As DataColumn
            Get
                Return Me.columnrcDescrizione
            End Get
        End Property

        Friend ReadOnly Property rcNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnrcNoteUtente
            End Get
        End Property

        Friend ReadOnly Property rcNumeroColumn() As DataColumn
            Get
                Return Me.columnrcNumero
            End Get
        End Property

        Friend ReadOnly Property rcTestoColumn() As DataColumn
            Get
                Return Me.columnrcTesto
            End Get
        End Property

        Friend ReadOnly Property rcTitoloColumn() As DataColumn
            Get
                Return Me.columnrcTitolo
            End Get
        End Property

        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property

        ''' <summary>
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As RequisitiCompilativiRow
            Get
                Return CType(Me.Rows(index),RequisitiCompilativiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the eight fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnccNumero = Me.Columns("ccNumero")
            Me.columnrcDescrizione = Me.Columns("rcDescrizione")
            Me.columnrcNoteUtente = Me.Columns("rcNoteUtente")
            Me.columnrcNumero = Me.Columns("rcNumero")
            Me.columnrcOrdine = Me.Columns("rcOrdine")
            Me.columnrcTesto = Me.Columns("rcTesto")
            Me.columnrcTitolo = Me.Columns("rcTitolo")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub

        ''' <summary>
        ''' Creates the columns, then the three-column key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnccNumero = New DataColumn("ccNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnccNumero)
            Me.columnrcDescrizione = New DataColumn("rcDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcDescrizione)
            Me.columnrcNoteUtente = New DataColumn("rcNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcNoteUtente)
            Me.columnrcNumero = New DataColumn("rcNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcNumero)
            Me.columnrcOrdine = New DataColumn("rcOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcOrdine)
            Me.columnrcTesto = New DataColumn("rcTesto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcTesto)
            Me.columnrcTitolo = New DataColumn("rcTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrcTitolo)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' Three-column key: ("1","1","A") and ("1","2","A") coexist, while a repeated triple
            ' raises ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnccNumero, Me.columnrcNumero, Me.columnsezNumero}, true))
            ' The three lines restate that no key column may be DBNull.
            Me.columnccNumero.AllowDBNull = false
            Me.columnrcNumero.AllowDBNull = false
            Me.columnsezNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a RequisitiCompilativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RequisitiCompilativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RequisitiCompilativiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RequisitiCompilativiRowChanged(Me, New RequisitiCompilativiRowChangeEvent(CType(e.Row,RequisitiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RequisitiCompilativiRowChanging(Me, New RequisitiCompilativiRowChangeEvent(CType(e.Row,RequisitiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RequisitiCompilativiRowDeleted(Me, New RequisitiCompilativiRowChangeEvent(CType(e.Row,RequisitiCompilativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RequisitiCompilativiRowDeleting(Me, New RequisitiCompilativiRowChangeEvent(CType(e.Row,RequisitiCompilativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row with five String properties; ccNumero, rcNumero and rcOrdine use the untyped
    ''' indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RequisitiCompilativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableRequisitiCompilativi As RequisitiCompilativiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableRequisitiCompilativi = CType(Me.Table,RequisitiCompilativiDataTable)
        End Sub

        ''' <summary>
        ''' Nullable; DBNull raises StrongTypingException.
        ''' </summary>
        Public Property rcDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiCompilativi.rcDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiCompilativi.rcDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property rcNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiCompilativi.rcNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiCompilativi.rcNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property rcTesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiCompilativi.rcTestoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiCompilativi.rcTestoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property rcTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiCompilativi.rcTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiCompilativi.rcTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableRequisitiCompilativi.sezNumeroColumn),String)
            End Get
            Set
                ' Checked against the three-column key.
                Me(Me.tableRequisitiCompilativi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed RequisitiCompilativi events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RequisitiCompilativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As RequisitiCompilativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As RequisitiCompilativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As RequisitiCompilativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of eight columns keyed on cvNumero, rvNumero and sezNumero; rvOrdine is Int32.
    ''' Base row notifications are re-raised as typed RequisitiValutativi events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RequisitiValutativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event RequisitiValutativiRowChanging As RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event RequisitiValutativiRowChanged As RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event RequisitiValutativiRowDeleting As RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event RequisitiValutativiRowDeleted As RequisitiValutativiRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columncvNumero As DataColumn

        Private columnrvDescrizione As DataColumn

        Private columnrvNoteUtente As DataColumn

        Private columnrvNumero As DataColumn

        Private columnrvOrdine As DataColumn

        Private columnrvTesto As DataColumn

        Private columnrvTitolo As DataColumn

        Private columnsezNumero As DataColumn

        ''' <summary>
        ''' Names the table "RequisitiValutativi" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RequisitiValutativi")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor.
        ''' </summary>
        Friend ReadOnly Property cvNumeroColumn() As DataColumn
            Get
                Return Me.columncvNumero
            End Get
        End Property

        Friend ReadOnly Property rvDescrizioneColumn() As DataColumn
            Get
                Return Me.columnrvDescrizione
            End Get
        End Property

        Friend ReadOnly Property rvNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnrvNoteUtente
            End Get
        End Property

        Friend ReadOnly Property rvNumeroColumn() As DataColumn
            Get
                Return Me.columnrvNumero
            End Get
        End Property

        Friend ReadOnly Property rvTestoColumn() As DataColumn
            Get
                Return Me.columnrvTesto
            End Get
        End Property

        Friend ReadOnly Property rvTitoloColumn() As DataColumn
            Get
                Return Me.columnrvTitolo
            End Get
        End Property

        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property

        ''' <summary>
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As RequisitiValutativiRow
            Get
                Return CType(Me.Rows(index),RequisitiValutativiRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the eight fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncvNumero = Me.Columns("cvNumero")
            Me.columnrvDescrizione = Me.Columns("rvDescrizione")
            Me.columnrvNoteUtente = Me.Columns("rvNoteUtente")
            Me.columnrvNumero = Me.Columns("rvNumero")
            Me.columnrvOrdine = Me.Columns("rvOrdine")
            Me.columnrvTesto = Me.Columns("rvTesto")
            Me.columnrvTitolo = Me.Columns("rvTitolo")
            Me.columnsezNumero = Me.Columns("sezNumero")
        End Sub

        ''' <summary>
        ''' Creates the columns, then the three-column key.
        ''' </summary>
        Private Sub InitClass()
            Me.columncvNumero = New DataColumn("cvNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncvNumero)
            Me.columnrvDescrizione = New DataColumn("rvDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvDescrizione)
            Me.columnrvNoteUtente = New DataColumn("rvNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvNoteUtente)
            Me.columnrvNumero = New DataColumn("rvNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvNumero)
            Me.columnrvOrdine = New DataColumn("rvOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvOrdine)
            Me.columnrvTesto = New DataColumn("rvTesto", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvTesto)
            Me.columnrvTitolo = New DataColumn("rvTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrvTitolo)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            ' Three-column key; a repeated (cvNumero, rvNumero, sezNumero) triple raises
            ' ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncvNumero, Me.columnrvNumero, Me.columnsezNumero}, true))
            ' The three lines restate that no key column may be DBNull.
            Me.columncvNumero.AllowDBNull = false
            Me.columnrvNumero.AllowDBNull = false
            Me.columnsezNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a RequisitiValutativiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RequisitiValutativiRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RequisitiValutativiRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RequisitiValutativiRowChanged(Me, New RequisitiValutativiRowChangeEvent(CType(e.Row,RequisitiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RequisitiValutativiRowChanging(Me, New RequisitiValutativiRowChangeEvent(CType(e.Row,RequisitiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RequisitiValutativiRowDeleted(Me, New RequisitiValutativiRowChangeEvent(CType(e.Row,RequisitiValutativiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RequisitiValutativiRowDeleting(Me, New RequisitiValutativiRowChangeEvent(CType(e.Row,RequisitiValutativiRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row with six String properties; cvNumero and rvOrdine use the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RequisitiValutativiRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableRequisitiValutativi As RequisitiValutativiDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableRequisitiValutativi = CType(Me.Table,RequisitiValutativiDataTable)
        End Sub

        ''' <summary>
        ''' Nullable; DBNull raises StrongTypingException.
        ''' </summary>
        Public Property rvDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiValutativi.rvDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiValutativi.rvDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property rvNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiValutativi.rvNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiValutativi.rvNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property rvNumero() As String
            Get
                Return CType(Me(Me.tableRequisitiValutativi.rvNumeroColumn),String)
            End Get
            Set
                ' Changes the row's key, which is checked against other rows.
                Me(Me.tableRequisitiValutativi.rvNumeroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable text.
        ''' </summary>
        Public Property rvTesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiValutativi.rvTestoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiValutativi.rvTestoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable title.
        ''' </summary>
        Public Property rvTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitiValutativi.rvTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitiValutativi.rvTitoloColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableRequisitiValutativi.sezNumeroColumn),String)
            End Get
            Set
                ' Checked against the key.
                Me(Me.tableRequisitiValutativi.sezNumeroColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed RequisitiValutativi events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RequisitiValutativiRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As RequisitiValutativiRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As RequisitiValutativiRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As RequisitiValutativiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of eight columns keyed on comCodice, emId, evId and the auto-numbered rmId.
    ''' Every column has a typed property on RisposteMultipleRow. Base row notifications are
    ''' re-raised as typed RisposteMultiple events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RisposteMultipleDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event RisposteMultipleRowChanging As RisposteMultipleRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event RisposteMultipleRowChanged As RisposteMultipleRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event RisposteMultipleRowDeleting As RisposteMultipleRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event RisposteMultipleRowDeleted As RisposteMultipleRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columncomCodice As DataColumn

        Private columnemId As DataColumn

        Private columnevId As DataColumn

        Private columnrmDescrizione As DataColumn

        ''' <summary>
        ''' rmId, the auto-numbered key column.
        ''' </summary>
        Private columnrmId As DataColumn

        Private columnrmNoteUtente As DataColumn

        Private columnrmOrdine As DataColumn

        Private columnrmTitolo As DataColumn

        ''' <summary>
        ''' Names the table "RisposteMultiple" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("RisposteMultiple")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Key column accessor.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property emIdColumn() As DataColumn
            Get
                Return Me.columnemId
            End Get
        End Property

        Friend ReadOnly Property evIdColumn() As DataColumn
            Get
                Return Me.columnevId
            End Get
        End Property

        Friend ReadOnly Property rmDescrizioneColumn() As DataColumn
            Get
                Return Me.columnrmDescrizione
            End Get
        End Property

        Friend ReadOnly Property rmIdColumn() As DataColumn
            Get
                Return Me.columnrmId
            End Get
        End Property

        Friend ReadOnly Property rmNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnrmNoteUtente
            End Get
        End Property

        Friend ReadOnly Property rmOrdineColumn() As DataColumn
            Get
                Return Me.columnrmOrdine
            End Get
        End Property

        Friend ReadOnly Property rmTitoloColumn() As DataColumn
            Get
                Return Me.columnrmTitolo
            End Get
        End Property

        ''' <summary>
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As RisposteMultipleRow
            Get
                Return CType(Me.Rows(index),RisposteMultipleRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the eight fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnemId = Me.Columns("emId")
            Me.columnevId = Me.Columns("evId")
            Me.columnrmDescrizione = Me.Columns("rmDescrizione")
            Me.columnrmId = Me.Columns("rmId")
            Me.columnrmNoteUtente = Me.Columns("rmNoteUtente")
            Me.columnrmOrdine = Me.Columns("rmOrdine")
            Me.columnrmTitolo = Me.Columns("rmTitolo")
        End Sub

        ''' <summary>
        ''' Creates four String and four Int32 columns, then the key and auto-numbering.
        ''' </summary>
        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnemId = New DataColumn("emId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemId)
            Me.columnevId = New DataColumn("evId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columnrmDescrizione = New DataColumn("rmDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmDescrizione)
            Me.columnrmId = New DataColumn("rmId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmId)
            Me.columnrmNoteUtente = New DataColumn("rmNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmNoteUtente)
            Me.columnrmOrdine = New DataColumn("rmOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmOrdine)
            Me.columnrmTitolo = New DataColumn("rmTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmTitolo)
            ' Four-column key. Since rmId is numbered table-wide (0, 1, 2, ...), automatically
            ' numbered rows never collide; only explicit rmId values can produce a duplicate
            ' quadruple.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnemId, Me.columnevId, Me.columnrmId}, true))
            ' rmId starts at 0 with step 1.
            Me.columnrmId.AutoIncrement = true
            ' comCodice may not be DBNull.
            Me.columncomCodice.AllowDBNull = false
            ' emId has no auto value here, so a row without one is rejected.
            Me.columnemId.AllowDBNull = false
            ' evId must also be supplied.
            Me.columnevId.AllowDBNull = false
            ' Restates the rule for rmId, which auto-numbering fills anyway.
            Me.columnrmId.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Every created row is a RisposteMultipleRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RisposteMultipleRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RisposteMultipleRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RisposteMultipleRowChanged(Me, New RisposteMultipleRowChangeEvent(CType(e.Row,RisposteMultipleRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RisposteMultipleRowChanging(Me, New RisposteMultipleRowChangeEvent(CType(e.Row,RisposteMultipleRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RisposteMultipleRowDeleted(Me, New RisposteMultipleRowChangeEvent(CType(e.Row,RisposteMultipleRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RisposteMultipleRowDeleting(Me, New RisposteMultipleRowChangeEvent(CType(e.Row,RisposteMultipleRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over RisposteMultipleDataTable with one property per column. The four key columns
    ''' are read without a guard, and the others convert DBNull to StrongTypingException.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RisposteMultipleRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableRisposteMultiple As RisposteMultipleDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableRisposteMultiple = CType(Me.Table,RisposteMultipleDataTable)
        End Sub

        ''' <summary>
        ''' A key column, read unguarded.
        ''' </summary>
        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableRisposteMultiple.comCodiceColumn),String)
            End Get
            Set
                ' Checked against the four-column key.
                Me(Me.tableRisposteMultiple.comCodiceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' emId has no auto value in this table, so on a fresh row it is DBNull until set and this
        ''' read raises InvalidCastException.
        ''' </summary>
        Public Property emId() As Integer
            Get
                Return CType(Me(Me.tableRisposteMultiple.emIdColumn),Integer)
            End Get
            Set
                ' Part of the key.
                Me(Me.tableRisposteMultiple.emIdColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same as emId: caller-supplied and read unguarded.
        ''' </summary>
        Public Property evId() As Integer
            Get
                Return CType(Me(Me.tableRisposteMultiple.evIdColumn),Integer)
            End Get
            Set
                ' Part of the key.
                Me(Me.tableRisposteMultiple.evIdColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable; DBNull raises StrongTypingException.
        ''' </summary>
        Public Property rmDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableRisposteMultiple.rmDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRisposteMultiple.rmDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Auto-numbered on creation, so a new row reads back a number.
        ''' </summary>
        Public Property rmId() As Integer
            Get
                Return CType(Me(Me.tableRisposteMultiple.rmIdColumn),Integer)
            End Get
            Set
                ' A manual value replaces the automatic one.
                Me(Me.tableRisposteMultiple.rmIdColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable notes.
        ''' </summary>
        Public Property rmNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableRisposteMultiple.rmNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRisposteMultiple.rmNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable Int32; a null does not read as 0.
        ''' </summary>
        Public Property rmOrdine() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRisposteMultiple.rmOrdineColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRisposteMultiple.rmOrdineColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable title.
        ''' </summary>
        Public Property rmTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableRisposteMultiple.rmTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRisposteMultiple.rmTitoloColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed RisposteMultiple events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RisposteMultipleRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As RisposteMultipleRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As RisposteMultipleRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As RisposteMultipleRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of seven columns keyed on sezNumero alone, so each section number appears at
    ''' most once; sezOrdine is Int32 and sezStampabile Boolean. Base row notifications are
    ''' re-raised as typed Sezioni events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class SezioniDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event SezioniRowChanging As SezioniRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event SezioniRowChanged As SezioniRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event SezioniRowDeleting As SezioniRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event SezioniRowDeleted As SezioniRowChangeEventHandler

        ''' <summary>
        ''' Cached columns.
        ''' </summary>
        Private columnsezDescrizione As DataColumn

        Private columnsezNoteUtente As DataColumn

        Private columnsezNumero As DataColumn

        Private columnsezOrdine As DataColumn

        Private columnsezStampabile As DataColumn

        Private columnsezTipo As DataColumn

        Private columnsezTitolo As DataColumn

        ''' <summary>
        ''' Names the table "Sezioni" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Sezioni")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property sezDescrizioneColumn() As DataColumn
            Get
                Return Me.columnsezDescrizione
            End Get
        End Property

        Friend ReadOnly Property sezNoteUtenteColumn() As DataColumn
            Get
                Return Me.columnsezNoteUtente
            End Get
        End Property

        ''' <summary>
        ''' The key column accessor.
        ''' </summary>
        Friend ReadOnly Property sezNumeroColumn() As DataColumn
            Get
                Return Me.columnsezNumero
            End Get
        End Property

        Friend ReadOnly Property sezTipoColumn() As DataColumn
            Get
                Return Me.columnsezTipo
            End Get
        End Property

        Friend ReadOnly Property sezTitoloColumn() As DataColumn
            Get
                Return Me.columnsezTitolo
            End Get
        End Property

        ''' <summary>
        ''' Position-based access, not lookup by sezNumero.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As SezioniRow
            Get
                Return CType(Me.Rows(index),SezioniRow)
            End Get
        End Property

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the seven fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnsezDescrizione = Me.Columns("sezDescrizione")
            Me.columnsezNoteUtente = Me.Columns("sezNoteUtente")
            Me.columnsezNumero = Me.Columns("sezNumero")
            Me.columnsezOrdine = Me.Columns("sezOrdine")
            Me.columnsezStampabile = Me.Columns("sezStampabile")
            Me.columnsezTipo = Me.Columns("sezTipo")
            Me.columnsezTitolo = Me.Columns("sezTitolo")
        End Sub

        ''' <summary>
        ''' Creates the columns, then the single-column key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnsezDescrizione = New DataColumn("sezDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezDescrizione)
            Me.columnsezNoteUtente = New DataColumn("sezNoteUtente", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNoteUtente)
            Me.columnsezNumero = New DataColumn("sezNumero", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezNumero)
            Me.columnsezOrdine = New DataColumn("sezOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezOrdine)
            ' A Boolean with no default, so a new row starts with DBNull in it.
            Me.columnsezStampabile = New DataColumn("sezStampabile", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezStampabile)
            Me.columnsezTipo = New DataColumn("sezTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezTipo)
            Me.columnsezTitolo = New DataColumn("sezTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnsezTitolo)
            ' Primary key on sezNumero; with CaseSensitive False, "a" and "A" are the same
            ' section.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnsezNumero}, true))
            ' A row without sezNumero is rejected.
            Me.columnsezNumero.AllowDBNull = false
            ' Restates the uniqueness the key already gives.
            Me.columnsezNumero.Unique = true
        End Sub

        ''' <summary>
        ''' Every created row is a SezioniRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SezioniRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(SezioniRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SezioniRowChanged(Me, New SezioniRowChangeEvent(CType(e.Row,SezioniRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SezioniRowChanging(Me, New SezioniRowChangeEvent(CType(e.Row,SezioniRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SezioniRowDeleted(Me, New SezioniRowChangeEvent(CType(e.Row,SezioniRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SezioniRowDeleting(Me, New SezioniRowChangeEvent(CType(e.Row,SezioniRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row with five String properties; sezOrdine and sezStampabile use the untyped indexer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class SezioniRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableSezioni As SezioniDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableSezioni = CType(Me.Table,SezioniDataTable)
        End Sub

        ''' <summary>
        ''' Nullable; DBNull raises StrongTypingException.
        ''' </summary>
        Public Property sezDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSezioni.sezDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSezioni.sezDescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same rule.
        ''' </summary>
        Public Property sezNoteUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableSezioni.sezNoteUtenteColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSezioni.sezNoteUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The key, read unguarded.
        ''' </summary>
        Public Property sezNumero() As String
            Get
                Return CType(Me(Me.tableSezioni.sezNumeroColumn),String)
            End Get
            Set
                ' A value held by another row raises ConstraintException while constraints are
                ' enforced.
                Me(Me.tableSezioni.sezNumeroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Free text, nullable.
        ''' </summary>
        Public Property sezTipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSezioni.sezTipoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSezioni.sezTipoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable title.
        ''' </summary>
        Public Property sezTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSezioni.sezTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSezioni.sezTitoloColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed Sezioni events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class SezioniRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As SezioniRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As SezioniRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As SezioniRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed name/value table of two String columns keyed on varVariabile, so each name maps to at
    ''' most one varValore. FindByvarVariabile looks a row up by name, and base row notifications
    ''' are re-raised as typed Variabili events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class VariabiliDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event VariabiliRowChanging As VariabiliRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event VariabiliRowChanged As VariabiliRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event VariabiliRowDeleting As VariabiliRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event VariabiliRowDeleted As VariabiliRowChangeEventHandler

        ''' <summary>
        ''' Cached value column.
        ''' </summary>
        Private columnvarValore As DataColumn

        ''' <summary>
        ''' Cached key column.
        ''' </summary>
        Private columnvarVariabile As DataColumn

        ''' <summary>
        ''' Names the table "Variabili" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Variabili")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts unaccepted deletions too.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property varValoreColumn() As DataColumn
            Get
                Return Me.columnvarValore
            End Get
        End Property

        Friend ReadOnly Property varVariabileColumn() As DataColumn
            Get
                Return Me.columnvarVariabile
            End Get
        End Property

        ''' <summary>
        ''' Position-based access.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As VariabiliRow
            Get
                Return CType(Me.Rows(index),VariabiliRow)
            End Get
        End Property

        ''' <summary>
        ''' Primary-key lookup by name: FindByvarVariabile("x") returns the row named "x", or
        ''' Nothing if there is none. With CaseSensitive False, a row named "X" also matches.
        ''' </summary>
        Public Function FindByvarVariabile(ByVal varVariabile As String) As VariabiliRow
            Return CType(Me.Rows.Find(New Object() {varVariabile}),VariabiliRow)
        End Function

        ''' <summary>
        ''' For Each walks Rows.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds both fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnvarValore = Me.Columns("varValore")
            Me.columnvarVariabile = Me.Columns("varVariabile")
        End Sub

        ''' <summary>
        ''' Creates the two columns, then the key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnvarValore = New DataColumn("varValore", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvarValore)
            Me.columnvarVariabile = New DataColumn("varVariabile", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvarVariabile)
            ' Primary key on varVariabile; a second row with the same name raises
            ' ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnvarVariabile}, true))
            ' A row without a name is rejected.
            Me.columnvarVariabile.AllowDBNull = false
            ' Restates the key's uniqueness.
            Me.columnvarVariabile.Unique = true
        End Sub

        ''' <summary>
        ''' Every created row is a VariabiliRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VariabiliRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(VariabiliRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VariabiliRowChanged(Me, New VariabiliRowChangeEvent(CType(e.Row,VariabiliRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VariabiliRowChanging(Me, New VariabiliRowChangeEvent(CType(e.Row,VariabiliRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VariabiliRowDeleted(Me, New VariabiliRowChangeEvent(CType(e.Row,VariabiliRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VariabiliRowDeleting(Me, New VariabiliRowChangeEvent(CType(e.Row,VariabiliRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row with one property per column.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class VariabiliRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableVariabili As VariabiliDataTable

        ''' <summary>
        ''' Only the table creates rows.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableVariabili = CType(Me.Table,VariabiliDataTable)
        End Sub

        ''' <summary>
        ''' The value may be DBNull, which raises StrongTypingException; "" is a real value.
        ''' </summary>
        Public Property varValore() As String
            Get
                Try 
                    Return CType(Me(Me.tableVariabili.varValoreColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the string as given.
                Me(Me.tableVariabili.varValoreColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The key, read unguarded.
        ''' </summary>
        Public Property varVariabile() As String
            Get
                Return CType(Me(Me.tableVariabili.varVariabileColumn),String)
            End Get
            Set
                ' Renaming to a name already in use raises ConstraintException while constraints
                ' are enforced.
                Me(Me.tableVariabili.varVariabileColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Event data for typed Variabili events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class VariabiliRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As VariabiliRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As VariabiliRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As VariabiliRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed table of nine columns, five String and four Int32, keyed on the auto-numbered dmId.
    ''' DatiModuloRow adds no typed properties, so values are read through the untyped indexer. Base
    ''' row notifications are re-raised as typed DatiModulo events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class DatiModuloDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Raised after the base RowChanging handlers.
        ''' </summary>
        Public Event DatiModuloRowChanging As DatiModuloRowChangeEventHandler

        ''' <summary>
        ''' Raised after the change lands.
        ''' </summary>
        Public Event DatiModuloRowChanged As DatiModuloRowChangeEventHandler

        ''' <summary>
        ''' Raised before deletion.
        ''' </summary>
        Public Event DatiModuloRowDeleting As DatiModuloRowChangeEventHandler

        ''' <summary>
        ''' Raised after deletion.
        ''' </summary>
        Public Event DatiModuloRowDeleted As DatiModuloRowChangeEventHandler

        ''' <summary>
        ''' dmData is a String column, so dates are stored as text.
        ''' </summary>
        Private columndmData As DataColumn

        ''' <summary>
        ''' dmId, the auto-numbered key.
        ''' </summary>
        Private columndmId As DataColumn

        Private columndmLingua As DataColumn

        Private columndmNote As DataColumn

        Private columndmSchema As DataColumn

        Private columndmSoftware As DataColumn

        Private columndmTipo As DataColumn

        Private columndmVersione As DataColumn

        Private columndmSottoversione As DataColumn

        ''' <summary>
        ''' Names the table "DatiModulo" and runs InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("DatiModulo")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Copies the name and settings only; no columns are created.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Copied only on a difference.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compared by culture name.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' Copied only on a difference.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Copied as is.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' For Each walks Rows, and each item is a DatiModuloRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Rebinds the nine fields by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columndmData = Me.Columns("dmData")
            Me.columndmId = Me.Columns("dmId")
            Me.columndmLingua = Me.Columns("dmLingua")
            Me.columndmNote = Me.Columns("dmNote")
            Me.columndmSchema = Me.Columns("dmSchema")
            Me.columndmSoftware = Me.Columns("dmSoftware")
            Me.columndmTipo = Me.Columns("dmTipo")
            Me.columndmVersione = Me.Columns("dmVersione")
            Me.columndmSottoversione = Me.Columns("dmSottoversione")
        End Sub

        ''' <summary>
        ''' Creates the nine columns, then the key on dmId.
        ''' </summary>
        Private Sub InitClass()
            Me.columndmData = New DataColumn("dmData", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmData)
            Me.columndmId = New DataColumn("dmId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmId)
            Me.columndmLingua = New DataColumn("dmLingua", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmLingua)
            Me.columndmNote = New DataColumn("dmNote", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmNote)
            ' dmSchema, dmVersione and dmSottoversione are Int32, so they compare numerically.
            Me.columndmSchema = New DataColumn("dmSchema", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmSchema)
            Me.columndmSoftware = New DataColumn("dmSoftware", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmSoftware)
            Me.columndmTipo = New DataColumn("dmTipo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmTipo)
            Me.columndmVersione = New DataColumn("dmVersione", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmVersione)
            Me.columndmSottoversione = New DataColumn("dmSottoversione", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmSottoversione)
            ' Primary key on dmId alone.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columndmId}, true))
            ' dmId starts at 0 with step 1, so the first row gets 0.
            Me.columndmId.AutoIncrement = true
            ' Restates that the key refuses DBNull.
            Me.columndmId.AllowDBNull = false
            ' Restates the key's uniqueness.
            Me.columndmId.Unique = true
        End Sub

        ''' <summary>
        ''' Every created row is a DatiModuloRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DatiModuloRow(builder)
        End Function

        ''' <summary>
        ''' Matches NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DatiModuloRow)
        End Function

        ''' <summary>
        ''' Base handlers first, then the typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DatiModuloRowChanged(Me, New DatiModuloRowChangeEvent(CType(e.Row,DatiModuloRow), e.Action))
        End Sub

        ''' <summary>
        ''' Exceptions propagate to the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DatiModuloRowChanging(Me, New DatiModuloRowChangeEvent(CType(e.Row,DatiModuloRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DatiModuloRowDeleted(Me, New DatiModuloRowChangeEvent(CType(e.Row,DatiModuloRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised while the row is readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DatiModuloRowDeleting(Me, New DatiModuloRowChangeEvent(CType(e.Row,DatiModuloRow), e.Action))
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over DatiModuloDataTable; values are read as, for example, row("dmVersione") and
    ''' cast by the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class DatiModuloRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor.
        ''' </summary>
        Private tableDatiModulo As DatiModuloDataTable

        ''' <summary>
        ''' Only the table creates rows; the cast fails for a builder from another table type.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatiModulo = CType(Me.Table,DatiModuloDataTable)
        End Sub

    End Class

    ''' <summary>
    ''' Event data for typed DatiModulo events, with a fixed row and action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class DatiModuloRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' A reference to the live row.
        ''' </summary>
        Private eventRow As DatiModuloRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks.
        ''' </summary>
        Public Sub New(ByVal row As DatiModuloRow, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row concerned.
        ''' </summary>
        Public ReadOnly Property Row() As DatiModuloRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The triggering action.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
