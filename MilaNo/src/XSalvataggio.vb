' Builds a strongly typed in-memory DataSet of 26 tables under an Italian culture, with
' case-insensitive comparison and enforced constraints. The typed table classes keep their
' DataColumn objects in fields. They create those columns in InitClass and read them again by name
' in InitVars, which Clone and the set's SchemaChanged handler call so the cached references
' follow the live schema. NewRowFromBuilder makes NewRow produce typed rows, whose properties cast
' cell values and turn a DBNull read into a StrongTypingException. DatiModuloDataTable raises the
' base row events again as typed events that carry the typed row and its DataRowAction. Option
' Strict Off allows implicit narrowing conversions, so typed setters and late-bound calls compile
' without explicit casts.
Option Strict Off
Option Explicit On

Partial Class XSalvataggio
    Inherits System.Data.DataSet

    ''' <summary>
    ''' The set-wide options are set before any table is created. A table added afterwards that has
    ''' not set its own CaseSensitive or Locale uses the set's values for unique constraints, Find
    ''' and Select. Tables are added in a fixed order, which fixes their positions in Tables, so
    ''' Tables(0) is DatiModulo and Tables(25) is ArCriticita.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "XSalvataggio"
        Me.Prefix = ""
        ' WriteXml and ReadXml match elements to tables through this namespace, so changing it
        ' changes which XML elements map onto these tables.
        Me.Namespace = "http://www.tempuri.org/XSalvataggio.xsd"
        ' String comparisons and sorting in the tables follow it-IT rules unless a table sets its
        ' own Locale.
        Me.Locale = New System.Globalization.CultureInfo("it-IT")
        ' Because comparison is case-insensitive, key strings that differ only in case count as
        ' duplicates once their table belongs to the set.
        Me.CaseSensitive = False
        ' With EnforceConstraints True, a duplicate or null key raises an exception when the row
        ' is added, not at a later validation step.
        Me.EnforceConstraints = True

        ' Each table is built with its columns and key already in place by its own InitClass. The
        ' field keeps a typed reference to the same instance that Tables holds.
        Me.tableDatiModulo = New DatiModuloDataTable()
        Me.Tables.Add(Me.tableDatiModulo)
        Me.tableElementiCompilativi = New ElementiCompilativiDataTable()
        Me.Tables.Add(Me.tableElementiCompilativi)
        Me.tableVariabili = New VariabiliDataTable()
        Me.Tables.Add(Me.tableVariabili)
        Me.tableFtRiepilogo = New FtRiepilogoDataTable()
        Me.Tables.Add(Me.tableFtRiepilogo)
        Me.tableFtValutazione = New FtValutazioneDataTable()
        Me.Tables.Add(Me.tableFtValutazione)
        Me.tableFtAllegati = New FtAllegatiDataTable()
        Me.Tables.Add(Me.tableFtAllegati)
        Me.tableFtImmagini = New FtImmaginiDataTable()
        Me.Tables.Add(Me.tableFtImmagini)
        Me.tableArVariabili = New ArVariabiliDataTable()
        Me.Tables.Add(Me.tableArVariabili)
        Me.tableFtVariabili = New FtVariabiliDataTable()
        Me.Tables.Add(Me.tableFtVariabili)
        Me.tableArImmagini = New ArImmaginiDataTable()
        Me.Tables.Add(Me.tableArImmagini)
        Me.tableArValutazione = New ArValutazioneDataTable()
        Me.Tables.Add(Me.tableArValutazione)
        Me.tableArRiepilogo = New ArRiepilogoDataTable()
        Me.Tables.Add(Me.tableArRiepilogo)
        Me.tableArValutazioneAssistita = New ArValutazioneAssistitaDataTable()
        Me.Tables.Add(Me.tableArValutazioneAssistita)
        Me.tableArVAElementi = New ArVAElementiDataTable()
        Me.Tables.Add(Me.tableArVAElementi)
        Me.tableArVASequenza = New ArVASequenzaDataTable()
        Me.Tables.Add(Me.tableArVASequenza)
        Me.tableArVARisposte = New ArVARisposteDataTable()
        Me.Tables.Add(Me.tableArVARisposte)
        Me.tableCopertine = New CopertineDataTable()
        Me.Tables.Add(Me.tableCopertine)
        Me.tableRevisioni = New RevisioniDataTable()
        Me.Tables.Add(Me.tableRevisioni)
        Me.tableNorme = New NormeDataTable()
        Me.Tables.Add(Me.tableNorme)
        Me.tableIntestazioni = New IntestazioniDataTable()
        Me.Tables.Add(Me.tableIntestazioni)
        Me.tableDirettive = New DirettiveDataTable()
        Me.Tables.Add(Me.tableDirettive)
        Me.tableDisposizioni = New DisposizioniDataTable()
        Me.Tables.Add(Me.tableDisposizioni)
        Me.tableArCriticitaTipologia = New ArCriticitaTipologiaDataTable()
        Me.Tables.Add(Me.tableArCriticitaTipologia)
        Me.tableDocumentiAllegati = New DocumentiAllegatiDataTable()
        Me.Tables.Add(Me.tableDocumentiAllegati)
        Me.tableToDo = New ToDoDataTable()
        Me.Tables.Add(Me.tableToDo)
        Me.tableArCriticita = New ArCriticitaDataTable()
        Me.Tables.Add(Me.tableArCriticita)

    End Sub

    ''' <summary>
    ''' The component model finds ShouldSerialize methods by property name. Returning False keeps
    ''' designer serialization from writing out the matching table property, and the same pattern
    ''' repeats for every table below.
    ''' </summary>
    Private Function ShouldSerializeDatiModulo() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeElementiCompilativi() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeVariabili() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeFtRiepilogo() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeFtValutazione() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeFtAllegati() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeFtImmagini() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArVariabili() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeFtVariabili() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArImmagini() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArValutazione() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArRiepilogo() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArValutazioneAssistita() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArVAElementi() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArVASequenza() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArVARisposte() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeCopertine() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeRevisioni() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeNorme() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeIntestazioni() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeDirettive() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeDisposizioni() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArCriticitaTipologia() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeDocumentiAllegati() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeToDo() As Boolean
        Return False
    End Function

    Private Function ShouldSerializeArCriticita() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Handles a collection-change notification. Only removals refresh state: InitVars runs again
    ''' so that cached table references stop pointing at a table that has left the set. Add and
    ''' Refresh actions are ignored.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Typed table for DatiModulo rows, keyed by an auto-incremented integer dmId. Its accessors,
    ''' Add and Find helpers and typed events all depend on the column fields that InitClass sets
    ''' and InitVars refreshes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class DatiModuloDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references: InitClass creates them and InitVars rebinds them by name. The
        ''' Friend Column properties and every DatiModuloRow property read through them, so a field
        ''' left at Nothing breaks every row accessor.
        ''' </summary>
        Private columndmData As DataColumn

        Private columndmId As DataColumn

        Private columndmLingua As DataColumn

        Private columndmNote As DataColumn

        Private columndmSchema As DataColumn

        Private columndmSoftware As DataColumn

        Private columndmTipo As DataColumn

        Private columndmVersione As DataColumn

        ''' <summary>
        ''' The parameterless constructor is the only path that creates the columns and the primary
        ''' key, through InitClass.
        ''' </summary>
        Friend Sub New()
            MyBase.New("DatiModulo")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table. It does not call InitClass, so the
        ''' new table starts with no columns and its column fields stay Nothing until columns are
        ''' added and InitVars runs.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' The source table must belong to a DataSet, because table.DataSet is dereferenced
            ' here. A setting is copied only when it differs from the source set's, so matching
            ' settings stay inherited.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, so "it-IT" against "en-US" copies the locale,
            ' while two different CultureInfo objects for "it-IT" do not.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, whatever
            ' the source set holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Hidden from property grids. It returns the count of Rows, which includes rows marked
        ''' deleted but not yet accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property dmDataColumn() As DataColumn
            Get
                Return Me.columndmData
            End Get
        End Property

        Friend ReadOnly Property dmIdColumn() As DataColumn
            Get
                Return Me.columndmId
            End Get
        End Property

        Friend ReadOnly Property dmLinguaColumn() As DataColumn
            Get
                Return Me.columndmLingua
            End Get
        End Property

        Friend ReadOnly Property dmNoteColumn() As DataColumn
            Get
                Return Me.columndmNote
            End Get
        End Property

        Friend ReadOnly Property dmSchemaColumn() As DataColumn
            Get
                Return Me.columndmSchema
            End Get
        End Property

        Friend ReadOnly Property dmSoftwareColumn() As DataColumn
            Get
                Return Me.columndmSoftware
            End Get
        End Property

        Friend ReadOnly Property dmTipoColumn() As DataColumn
            Get
                Return Me.columndmTipo
            End Get
        End Property

        Friend ReadOnly Property dmVersioneColumn() As DataColumn
            Get
                Return Me.columndmVersione
            End Get
        End Property

        ''' <summary>
        ''' Zero-based positional access into Rows, cast to the typed row. An index outside 0 to
        ''' Count-1 throws from the Rows collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As DatiModuloRow
            Get
                Return CType(Me.Rows(index), DatiModuloRow)
            End Get
        End Property

        ''' <summary>
        ''' These typed events are raised from the OnRow* overrides below, after the base DataTable
        ''' events have fired.
        ''' </summary>
        Public Event DatiModuloRowChanged As DatiModuloRowChangeEventHandler

        Public Event DatiModuloRowChanging As DatiModuloRowChangeEventHandler

        Public Event DatiModuloRowDeleted As DatiModuloRowChangeEventHandler

        Public Event DatiModuloRowDeleting As DatiModuloRowChangeEventHandler

        Public Overloads Sub AddDatiModuloRow(ByVal row As DatiModuloRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The values are placed through ItemArray, so their order must match the column order
        ''' created in InitClass: dmData, dmId, dmLingua, dmNote, dmSchema, dmSoftware, dmTipo,
        ''' dmVersione.
        ''' </summary>
        Public Overloads Function AddDatiModuloRow(ByVal dmData As String, ByVal dmLingua As String, ByVal dmNote As String, ByVal dmSchema As Integer, ByVal dmSoftware As String, ByVal dmTipo As String, ByVal dmVersione As Integer) As DatiModuloRow
            Dim rowDatiModuloRow As DatiModuloRow = CType(Me.NewRow, DatiModuloRow)
            ' Nothing in the dmId slot leaves the auto-increment value assigned by NewRow in
            ' place. With the default seed and step, the first row added gets dmId 0 and the next
            ' gets 1.
            rowDatiModuloRow.ItemArray = New Object() {dmData, Nothing, dmLingua, dmNote, dmSchema, dmSoftware, dmTipo, dmVersione}
            Me.Rows.Add(rowDatiModuloRow)
            Return rowDatiModuloRow
        End Function

        ''' <summary>
        ''' Rows.Find searches the primary key set up in InitClass and returns Nothing when no row
        ''' has that dmId.
        ''' </summary>
        Public Function FindBydmId(ByVal dmId As Integer) As DatiModuloRow
            Return CType(Me.Rows.Find(New Object() {dmId}), DatiModuloRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' MyBase.Clone copies the schema without rows. InitVars then rebinds the cached column
        ''' fields to the clone's own Columns, so its accessors address the clone and not this
        ''' table.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As DatiModuloDataTable = CType(MyBase.Clone, DatiModuloDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and Copy use this so that they produce a DatiModuloDataTable rather than
        ''' a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New DatiModuloDataTable()
        End Function

        ''' <summary>
        ''' Looks up each column by the exact name given in InitClass. A renamed or missing column
        ''' leaves its field Nothing, and later row access through that field fails.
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
        End Sub

        ''' <summary>
        ''' Creates the eight columns in the order that the value-based Add relies on, then the key
        ''' and the dmId rules.
        ''' </summary>
        Private Sub InitClass()
            Me.columndmData = New DataColumn("dmData", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmData)
            Me.columndmId = New DataColumn("dmId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmId)
            Me.columndmLingua = New DataColumn("dmLingua", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmLingua)
            Me.columndmNote = New DataColumn("dmNote", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmNote)
            Me.columndmSchema = New DataColumn("dmSchema", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmSchema)
            Me.columndmSoftware = New DataColumn("dmSoftware", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmSoftware)
            Me.columndmTipo = New DataColumn("dmTipo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmTipo)
            Me.columndmVersione = New DataColumn("dmVersione", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndmVersione)
            ' The final True argument makes this constraint the table's primary key, which
            ' FindBydmId needs.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columndmId}, True))
            ' AutoIncrement assigns dmId as each new row is created. AllowDBNull False then
            ' rejects any row whose dmId is cleared to DBNull.
            Me.columndmId.AutoIncrement = True
            Me.columndmId.AllowDBNull = False
            Me.columndmId.Unique = True
        End Sub

        ''' <summary>
        ''' Returns a detached typed row whose dmId is already assigned. It joins the table only
        ''' when passed to AddDatiModuloRow or Rows.Add.
        ''' </summary>
        Public Function NewDatiModuloRow() As DatiModuloRow
            Return CType(Me.NewRow, DatiModuloRow)
        End Function

        ''' <summary>
        ''' Called by NewRow and row loading, so every row in this table is a DatiModuloRow and the
        ''' casts in Item and the events hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DatiModuloRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DatiModuloRow)
        End Function

        ''' <summary>
        ''' The base handler runs first so ordinary RowChanged subscribers see the change before the
        ''' typed event. The typed event is raised only when someone is subscribed, which avoids
        ''' building the event object for nobody.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DatiModuloRowChangedEvent) Is Nothing) Then
                RaiseEvent DatiModuloRowChanged(Me, New DatiModuloRowChangeEvent(CType(e.Row, DatiModuloRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs before the change is committed, so an exception thrown by a subscriber here stops
        ''' the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DatiModuloRowChangingEvent) Is Nothing) Then
                RaiseEvent DatiModuloRowChanging(Me, New DatiModuloRowChangeEvent(CType(e.Row, DatiModuloRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DatiModuloRowDeletedEvent) Is Nothing) Then
                RaiseEvent DatiModuloRowDeleted(Me, New DatiModuloRowChangeEvent(CType(e.Row, DatiModuloRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DatiModuloRowDeletingEvent) Is Nothing) Then
                RaiseEvent DatiModuloRowDeleting(Me, New DatiModuloRowChangeEvent(CType(e.Row, DatiModuloRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table entirely instead of marking it deleted, so no
        ''' deleted version stays for change tracking.
        ''' </summary>
        Public Sub RemoveDatiModuloRow(ByVal row As DatiModuloRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row for DatiModulo. Its properties read and write cells through the owning table's
    ''' cached columns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class DatiModuloRow
        Inherits DataRow

        Private tableDatiModulo As DatiModuloDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table so that each property can reach its DataColumn without
            ' looking it up by name.
            Me.tableDatiModulo = CType(Me.Table, DatiModuloDataTable)
        End Sub

        ''' <summary>
        ''' A DBNull cell cannot be cast to String. The resulting InvalidCastException is wrapped in
        ''' a StrongTypingException, so callers should check IsdmDataNull before reading. The other
        ''' nullable properties below follow the same pattern.
        ''' </summary>
        Public Property dmData() As String
            Get
                Try
                    Return CType(Me(Me.tableDatiModulo.dmDataColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDatiModulo.dmDataColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Has no DBNull guard and no IsNull pair, unlike the other properties. The column
        ''' disallows nulls and is filled by auto-increment.
        ''' </summary>
        Public Property dmId() As Integer
            Get
                Return CType(Me(Me.tableDatiModulo.dmIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDatiModulo.dmIdColumn) = value
            End Set
        End Property

        Public Property dmLingua() As String
            Get
                Try
                    Return CType(Me(Me.tableDatiModulo.dmLinguaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDatiModulo.dmLinguaColumn) = value
            End Set
        End Property

        Public Property dmNote() As String
            Get
                Try
                    Return CType(Me(Me.tableDatiModulo.dmNoteColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDatiModulo.dmNoteColumn) = value
            End Set
        End Property

        Public Property dmSchema() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDatiModulo.dmSchemaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDatiModulo.dmSchemaColumn) = value
            End Set
        End Property

        Public Property dmSoftware() As String
            Get
                Try
                    Return CType(Me(Me.tableDatiModulo.dmSoftwareColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDatiModulo.dmSoftwareColumn) = value
            End Set
        End Property

        Public Property dmTipo() As String
            Get
                Try
                    Return CType(Me(Me.tableDatiModulo.dmTipoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDatiModulo.dmTipoColumn) = value
            End Set
        End Property

        Public Property dmVersione() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDatiModulo.dmVersioneColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDatiModulo.dmVersioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Lets callers test for DBNull before reading the property, which would otherwise throw
        ''' StrongTypingException.
        ''' </summary>
        Public Function IsdmDataNull() As Boolean
            Return Me.IsNull(Me.tableDatiModulo.dmDataColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull rather than Nothing. Reading dmData afterwards throws until a value is
        ''' written again.
        ''' </summary>
        Public Sub SetdmDataNull()
            Me(Me.tableDatiModulo.dmDataColumn) = System.Convert.DBNull
        End Sub

        Public Function IsdmLinguaNull() As Boolean
            Return Me.IsNull(Me.tableDatiModulo.dmLinguaColumn)
        End Function

        Public Sub SetdmLinguaNull()
            Me(Me.tableDatiModulo.dmLinguaColumn) = System.Convert.DBNull
        End Sub

        Public Function IsdmNoteNull() As Boolean
            Return Me.IsNull(Me.tableDatiModulo.dmNoteColumn)
        End Function

        Public Sub SetdmNoteNull()
            Me(Me.tableDatiModulo.dmNoteColumn) = System.Convert.DBNull
        End Sub

        Public Function IsdmSchemaNull() As Boolean
            Return Me.IsNull(Me.tableDatiModulo.dmSchemaColumn)
        End Function

        Public Sub SetdmSchemaNull()
            Me(Me.tableDatiModulo.dmSchemaColumn) = System.Convert.DBNull
        End Sub

        Public Function IsdmSoftwareNull() As Boolean
            Return Me.IsNull(Me.tableDatiModulo.dmSoftwareColumn)
        End Function

        Public Sub SetdmSoftwareNull()
            Me(Me.tableDatiModulo.dmSoftwareColumn) = System.Convert.DBNull
        End Sub

        Public Function IsdmTipoNull() As Boolean
            Return Me.IsNull(Me.tableDatiModulo.dmTipoColumn)
        End Function

        Public Sub SetdmTipoNull()
            Me(Me.tableDatiModulo.dmTipoColumn) = System.Convert.DBNull
        End Sub

        Public Function IsdmVersioneNull() As Boolean
            Return Me.IsNull(Me.tableDatiModulo.dmVersioneColumn)
        End Function

        Public Sub SetdmVersioneNull()
            Me(Me.tableDatiModulo.dmVersioneColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data for the typed DatiModulo events. It holds the affected row and the DataRowAction
    ''' passed in by the base event, such as Add, Change or Delete.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class DatiModuloRowChangeEvent
        Inherits EventArgs

        Private eventRow As DatiModuloRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As DatiModuloRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DatiModuloRow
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

    <System.Diagnostics.DebuggerStepThrough()> Partial Public Class ElementiCompilativiDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached references to the code and value columns, set by InitClass and refreshed by
        ''' InitVars.
        ''' </summary>
        Private columnecCodice As DataColumn

        Private columnecValore As DataColumn

        Friend Sub New()
            MyBase.New("ElementiCompilativi")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Same settings copy as the DatiModulo table. The source must belong to a DataSet, and no
        ''' columns are created here.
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

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property ecCodiceColumn() As DataColumn
            Get
                Return Me.columnecCodice
            End Get
        End Property

        Friend ReadOnly Property ecValoreColumn() As DataColumn
            Get
                Return Me.columnecValore
            End Get
        End Property

        ''' <summary>
        ''' Zero-based positional access cast to the typed row. An out-of-range index throws from
        ''' Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ElementiCompilativiRow
            Get
                Return CType(Me.Rows(index), ElementiCompilativiRow)
            End Get
        End Property

        Public Event ElementiCompilativiRowChanged As ElementiCompilativiRowChangeEventHandler

        Public Event ElementiCompilativiRowChanging As ElementiCompilativiRowChangeEventHandler

        Public Event ElementiCompilativiRowDeleted As ElementiCompilativiRowChangeEventHandler

        Public Event ElementiCompilativiRowDeleting As ElementiCompilativiRowChangeEventHandler

        Public Overloads Sub AddElementiCompilativiRow(ByVal row As ElementiCompilativiRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Values go in column order, code first and value second. The code must be non-null and
        ''' not already present, or adding the row throws.
        ''' </summary>
        Public Overloads Function AddElementiCompilativiRow(ByVal ecCodice As String, ByVal ecValore As String) As ElementiCompilativiRow
            Dim rowElementiCompilativiRow As ElementiCompilativiRow = CType(Me.NewRow, ElementiCompilativiRow)
            rowElementiCompilativiRow.ItemArray = New Object() {ecCodice, ecValore}
            Me.Rows.Add(rowElementiCompilativiRow)
            Return rowElementiCompilativiRow
        End Function

        ''' <summary>
        ''' Looks up by the primary key ecCodice. Inside this set comparison is case-insensitive, so
        ''' "abc" finds a row stored as "ABC". Returns Nothing when there is no match.
        ''' </summary>
        Public Function FindByecCodice(ByVal ecCodice As String) As ElementiCompilativiRow
            Return CType(Me.Rows.Find(New Object() {ecCodice}), ElementiCompilativiRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' InitVars rebinds the two cached column fields to the clone's own columns after the base
        ''' schema copy.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As ElementiCompilativiDataTable = CType(MyBase.Clone, ElementiCompilativiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New ElementiCompilativiDataTable()
        End Function

        ''' <summary>
        ''' The names must match those given in InitClass, or the field becomes Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnecCodice = Me.Columns("ecCodice")
            Me.columnecValore = Me.Columns("ecValore")
        End Sub

        ''' <summary>
        ''' Unlike DatiModulo, the key is a caller-supplied string with no auto-increment, so each
        ''' row must be given its own code before it is added.
        ''' </summary>
        Private Sub InitClass()
            Me.columnecCodice = New DataColumn("ecCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecCodice)
            Me.columnecValore = New DataColumn("ecValore", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnecValore)
            ' True makes ecCodice the primary key, which FindByecCodice needs. AllowDBNull False
            ' then rejects rows without a code.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnecCodice}, True))
            Me.columnecCodice.AllowDBNull = False
            Me.columnecCodice.Unique = True
        End Sub

        Public Function NewElementiCompilativiRow() As ElementiCompilativiRow
            Return CType(Me.NewRow, ElementiCompilativiRow)
        End Function

        ''' <summary>
        ''' Makes NewRow and loaded rows ElementiCompilativiRow instances, which the Item cast and
        ''' the value-based Add depend on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ElementiCompilativiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ElementiCompilativiRow)
        End Function

    End Class

End Class
