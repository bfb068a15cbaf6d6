Option Strict Off
Option Explicit On

' Stands in for the typed DataSet XLookUp, which the first commit names but lacks: an in-memory
' DataSet (no database behind it) whose tables the forms fill themselves. Written from its callers
' in the style of the generated XModulo classes.

<Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.ToolboxItem(true)>  _
Public Class XLookUp
    Inherits DataSet

    ''' <summary>
    ''' Typed reference to the Pericoli table. InitClass sets it once and adds the same object to
    ''' Tables, so the Pericoli property and Tables("Pericoli") reach one shared table.
    ''' </summary>
    Private tablePericoli As PericoliDataTable

    ''' <summary>
    ''' Same pattern for Gravita: set once in InitClass and pointing at the instance held in Tables.
    ''' </summary>
    Private tableGravita As GravitaDataTable

    ''' <summary>
    ''' Frequenza table reference, created and registered in InitClass.
    ''' </summary>
    Private tableFrequenza As FrequenzaDataTable

    ''' <summary>
    ''' Probabilita table reference, created and registered in InitClass.
    ''' </summary>
    Private tableProbabilita As ProbabilitaDataTable

    ''' <summary>
    ''' Evitabilita table reference. Like the other code/description tables it has no key, so
    ''' duplicate codes are accepted.
    ''' </summary>
    Private tableEvitabilita As EvitabilitaDataTable

    ''' <summary>
    ''' TipologiaCriticita table reference, built with the same two-column code/description layout
    ''' as Pericoli.
    ''' </summary>
    Private tableTipologiaCriticita As TipologiaCriticitaDataTable

    ''' <summary>
    ''' Stato table reference, another keyless code/description list.
    ''' </summary>
    Private tableStato As StatoDataTable

    ''' <summary>
    ''' Risultato table reference, another keyless code/description list.
    ''' </summary>
    Private tableRisultato As RisultatoDataTable

    ''' <summary>
    ''' Reference to the sequence table. It is one of the three wider tables here and carries a
    ''' composite primary key on comCodice and vasNumero.
    ''' </summary>
    Private tableValutazioneAssistitaSequenza As ValutazioneAssistitaSequenzaDataTable

    ''' <summary>
    ''' Reference to the multiple-elements table. It has no key and no null rule, so any mix of
    ''' values can be added, including exact duplicates.
    ''' </summary>
    Private tableVAElementiMultipli As VAElementiMultipliDataTable

    ''' <summary>
    ''' Reference to the multiple-answers table, keyed on four columns. Its emId, evId and comCodice
    ''' column names match those of VAElementiMultipli, but InitClass adds no DataRelation, so
    ''' nothing here keeps the two tables consistent.
    ''' </summary>
    Private tableVARisposteMultiple As VARisposteMultipleDataTable

    ''' <summary>
    ''' Builds the whole schema inside the constructor. As soon as New returns, every table property
    ''' is non-Nothing and every table is empty; callers add all rows themselves.
    ''' </summary>
    Public Sub New()
        ' The base DataSet must be constructed first, because InitClass sets its properties and
        ' adds tables to its Tables collection.
        MyBase.New
        ' Called only from here, once per instance. A second run would add tables whose names
        ' already exist, which Tables.Add rejects with a DuplicateNameException.
        Me.InitClass
    End Sub

    ''' <summary>
    ''' Content visibility lets a designer serialize the table's contents rather than the reference,
    ''' and Browsable(false) keeps the property out of the property grid. The same pair sits on
    ''' every table property below.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Pericoli() As PericoliDataTable
        Get
            ' Returns the cached field rather than looking the table up in Tables. If a caller
            ' removes the table from Tables, this property still hands back the removed instance.
            Return Me.tablePericoli
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Gravita() As GravitaDataTable
        Get
            ' Cached Gravita instance, the table at index 1 of Tables.
            Return Me.tableGravita
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Frequenza() As FrequenzaDataTable
        Get
            ' Cached Frequenza instance, the table at index 2 of Tables.
            Return Me.tableFrequenza
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Probabilita() As ProbabilitaDataTable
        Get
            ' Cached Probabilita instance, the table at index 3 of Tables.
            Return Me.tableProbabilita
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Evitabilita() As EvitabilitaDataTable
        Get
            ' Cached Evitabilita instance, the table at index 4 of Tables.
            Return Me.tableEvitabilita
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property TipologiaCriticita() As TipologiaCriticitaDataTable
        Get
            ' Cached TipologiaCriticita instance, the table at index 5 of Tables.
            Return Me.tableTipologiaCriticita
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Stato() As StatoDataTable
        Get
            ' Cached Stato instance, the table at index 6 of Tables.
            Return Me.tableStato
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Risultato() As RisultatoDataTable
        Get
            ' Cached Risultato instance, the table at index 7 of Tables.
            Return Me.tableRisultato
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property ValutazioneAssistitaSequenza() As ValutazioneAssistitaSequenzaDataTable
        Get
            ' Cached sequence table at index 8. Unlike the code/description tables, its class
            ' offers Count, a typed indexer and a key lookup.
            Return Me.tableValutazioneAssistitaSequenza
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property VAElementiMultipli() As VAElementiMultipliDataTable
        Get
            ' Cached multiple-elements table at index 9. Its class has no indexer, so callers
            ' reach rows through Rows.
            Return Me.tableVAElementiMultipli
        End Get
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content),  _
     System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property VARisposteMultiple() As VARisposteMultipleDataTable
        Get
            ' Cached multiple-answers table at index 10, with a typed indexer and a four-part key
            ' lookup.
            Return Me.tableVARisposteMultiple
        End Get
    End Property

    ''' <summary>
    ''' Sets the dataset-wide options first, then creates the eleven tables and adds them in a fixed
    ''' order. That order fixes their positions in Tables: 0 for Pericoli through 10 for
    ''' VARisposteMultiple, so for example Tables(8) is the sequence table.
    ''' </summary>
    Private Sub InitClass()
        ' This name becomes the root element when the DataSet is written to or read from XML.
        Me.DataSetName = "XLookUp"
        ' An empty prefix means the DataSet's XML elements are written without a namespace prefix.
        Me.Prefix = ""
        ' XML namespace attached to the DataSet's elements and schema when they are written out
        ' with WriteXml or WriteXmlSchema.
        Me.Namespace = "http://www.tempuri.org/XLookUp.xsd"
        ' Italian culture for comparing and sorting text. Tables that do not set their own Locale
        ' inherit it, so Select, Sort and key lookups on text columns follow these culture rules.
        Me.Locale = New System.Globalization.CultureInfo("it-IT")
        ' Case-insensitive comparison, inherited by each table. With it, comCodice values "ab1"
        ' and "AB1" count as the same key, so adding both with the same vasNumero violates the
        ' sequence table's unique constraint. Likewise, FindBycomCodicevasNumero("ab1", 1) finds a
        ' row stored as "AB1".
        Me.CaseSensitive = false
        ' Unique and non-null rules are checked on every Rows.Add and every key change. If this
        ' were turned off, duplicates would be accepted until it was set back to true; at that
        ' point the DataSet rechecks all rows and throws a ConstraintException if any fail.
        Me.EnforceConstraints = true
        ' Each table is built before it is added, and its constructor already defines its columns
        ' and constraints, so it joins the DataSet fully shaped.
        Me.tablePericoli = New PericoliDataTable
        ' Registers the table under the name "Pericoli". From this point the DataSet's case and
        ' locale settings apply to it.
        MyBase.Tables.Add(Me.tablePericoli)
        Me.tableGravita = New GravitaDataTable
        ' Gravita is added second, so it sits at index 1.
        MyBase.Tables.Add(Me.tableGravita)
        Me.tableFrequenza = New FrequenzaDataTable
        ' Frequenza is added third, at index 2.
        MyBase.Tables.Add(Me.tableFrequenza)
        Me.tableProbabilita = New ProbabilitaDataTable
        ' Probabilita, index 3.
        MyBase.Tables.Add(Me.tableProbabilita)
        Me.tableEvitabilita = New EvitabilitaDataTable
        ' Evitabilita, index 4.
        MyBase.Tables.Add(Me.tableEvitabilita)
        Me.tableTipologiaCriticita = New TipologiaCriticitaDataTable
        ' TipologiaCriticita, index 5.
        MyBase.Tables.Add(Me.tableTipologiaCriticita)
        Me.tableStato = New StatoDataTable
        ' Stato, index 6.
        MyBase.Tables.Add(Me.tableStato)
        Me.tableRisultato = New RisultatoDataTable
        ' Risultato, index 7, the last of the code/description tables.
        MyBase.Tables.Add(Me.tableRisultato)
        ' The sequence table's constructor has already added its primary-key constraint. That
        ' constraint is enforced from the moment the table joins, because EnforceConstraints is
        ' already true.
        Me.tableValutazioneAssistitaSequenza = New ValutazioneAssistitaSequenzaDataTable
        MyBase.Tables.Add(Me.tableValutazioneAssistitaSequenza)
        ' The multiple-elements table carries no constraint, so joining the DataSet adds no checks
        ' for it.
        Me.tableVAElementiMultipli = New VAElementiMultipliDataTable
        MyBase.Tables.Add(Me.tableVAElementiMultipli)
        ' The multiple-answers table is added last, at index 10, with its four-column key already
        ' in place.
        Me.tableVARisposteMultiple = New VARisposteMultipleDataTable
        MyBase.Tables.Add(Me.tableVARisposteMultiple)
    End Sub

    ''' <summary>
    ''' Two-column code/description table with no key. Duplicate codes are accepted, and Rows.Find
    ''' would throw a MissingPrimaryKeyException, so lookups must scan Rows or use Select. The seven
    ''' other code/description tables below have this same shape with their own column prefix.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class PericoliDataTable
        Inherits DataTable

        ''' <summary>
        ''' Integer code column. It allows nulls and has no default, so a new row holds DBNull here
        ''' until the code is set.
        ''' </summary>
        Private columnperCodice As DataColumn

        ''' <summary>
        ''' Text column paired with the code, also DBNull until set.
        ''' </summary>
        Private columnperDescrizione As DataColumn

        ''' <summary>
        ''' Friend, so only this assembly can build the table; XLookUp creates the one instance it
        ''' exposes.
        ''' </summary>
        Friend Sub New()
            ' The name given to the base is the one used by Tables("Pericoli") and by XML reading
            ' and writing.
            MyBase.New("Pericoli")
            ' Columns must exist before any row is created, since NewRow shapes each row from the
            ' current column list.
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Friend accessor the row class uses to index values by column object rather than by name
        ''' string.
        ''' </summary>
        Friend ReadOnly Property perCodiceColumn() As DataColumn
            Get
                Return Me.columnperCodice
            End Get
        End Property

        Friend ReadOnly Property perDescrizioneColumn() As DataColumn
            Get
                Return Me.columnperDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Appends a row built by NewPericoliRow. Rows.Add throws if the row already belongs to
        ''' this or another table; with no key defined, no uniqueness check runs.
        ''' </summary>
        Public Sub AddPericoliRow(ByVal row As PericoliRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The order of the Add calls sets ItemArray order. Index 0 is perCodice and index 1 is
        ''' perDescrizione, so Rows.Add(New Object() {3, "x"}) fills the code with 3 and the
        ''' description with "x".
        ''' </summary>
        Private Sub InitClass()
            ' Int32 column with no expression, mapped to an XML element rather than an attribute.
            Me.columnperCodice = New DataColumn("perCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnperCodice)
            Me.columnperDescrizione = New DataColumn("perDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnperDescrizione)
        End Sub

        ''' <summary>
        ''' Returns a detached row with DBNull in both columns. It is not part of Rows until passed
        ''' to AddPericoliRow. The cast holds because NewRow creates the row through
        ''' NewRowFromBuilder below.
        ''' </summary>
        Public Function NewPericoliRow() As PericoliRow
            Return CType(Me.NewRow,PericoliRow)
        End Function

        ''' <summary>
        ''' The DataTable calls this factory for every row it creates, including rows made while
        ''' loading or merging, so every row in this table is a PericoliRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PericoliRow(builder)
        End Function

        ''' <summary>
        ''' Row type the framework uses when it builds typed row arrays, such as the array Select
        ''' returns.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(PericoliRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed wrapper over one Pericoli row. Each property reads or writes a single column through
    ''' the owning table's column object.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class PericoliRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cached in the constructor so property access needs no cast each time.
        ''' </summary>
        Private tablePericoli As PericoliDataTable

        ''' <summary>
        ''' Friend, so rows come only from NewRowFromBuilder and never straight from callers.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder has already tied the row to its table, so this cast always yields the
            ' table that created the row.
            Me.tablePericoli = CType(Me.Table,PericoliDataTable)
        End Sub

        Public Property perCodice() As Integer
            Get
                ' Converting the stored object to Integer throws InvalidCastException when the
                ' cell holds DBNull. That exception is caught here and rethrown as
                ' StrongTypingException, with the original kept as the inner exception.
                Try 
                    Return CType(Me(Me.tablePericoli.perCodiceColumn),Integer)
                Catch e As InvalidCastException
                    ' Only InvalidCastException is wrapped. Other errors pass through unchanged,
                    ' such as DeletedRowInaccessibleException when reading a deleted row.
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Integer into the Int32 column. This property has no path that puts
                ' DBNull back into the cell.
                Me(Me.tablePericoli.perCodiceColumn) = value
            End Set
        End Property

        Public Property perDescrizione() As String
            Get
                ' Strings follow the same rule: converting DBNull to String also throws
                ' InvalidCastException, so an unset description throws rather than returning
                ' Nothing or an empty string.
                Try 
                    Return CType(Me(Me.tablePericoli.perDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigns the description to the row. With no constraint on this table, nothing is
                ' checked beyond the column type.
                Me(Me.tablePericoli.perDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keyless code/description table for Gravita, shaped like Pericoli. Duplicates are allowed and
    ''' Rows.Find is unusable without a primary key.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class GravitaDataTable
        Inherits DataTable

        ''' <summary>
        ''' Integer code column, nullable, DBNull on a new row.
        ''' </summary>
        Private columngraCodice As DataColumn

        Private columngraDescrizione As DataColumn

        ''' <summary>
        ''' Friend constructor; XLookUp is the only creator shown.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Gravita")
            ' Defines both columns before any row can be made.
            Me.InitClass
        End Sub

        Friend ReadOnly Property graCodiceColumn() As DataColumn
            Get
                Return Me.columngraCodice
            End Get
        End Property

        Friend ReadOnly Property graDescrizioneColumn() As DataColumn
            Get
                Return Me.columngraDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Adds a detached GravitaRow. A row already in a table is refused by Rows.Add.
        ''' </summary>
        Public Sub AddGravitaRow(ByVal row As GravitaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray order is graCodice at index 0, then graDescrizione at index 1.
        ''' </summary>
        Private Sub InitClass()
            Me.columngraCodice = New DataColumn("graCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columngraCodice)
            Me.columngraDescrizione = New DataColumn("graDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columngraDescrizione)
        End Sub

        ''' <summary>
        ''' New detached row, with both values DBNull until assigned.
        ''' </summary>
        Public Function NewGravitaRow() As GravitaRow
            Return CType(Me.NewRow,GravitaRow)
        End Function

        ''' <summary>
        ''' Makes every row created by this table a GravitaRow, so the cast in NewGravitaRow always
        ''' succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New GravitaRow(builder)
        End Function

        ''' <summary>
        ''' Element type for typed row arrays built by the framework.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(GravitaRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a Gravita row, each routed through the cached table's column objects.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class GravitaRow
        Inherits DataRow

        Private tableGravita As GravitaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table so the properties can reach its column objects.
            Me.tableGravita = CType(Me.Table,GravitaDataTable)
        End Sub

        Public Property graCodice() As Integer
            Get
                ' A DBNull code makes the Integer conversion fail; the catch turns that into
                ' StrongTypingException.
                Try 
                    Return CType(Me(Me.tableGravita.graCodiceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGravita.graCodiceColumn) = value
            End Set
        End Property

        Public Property graDescrizione() As String
            Get
                ' An unset description is DBNull, and reading it ends in StrongTypingException
                ' rather than Nothing.
                Try 
                    Return CType(Me(Me.tableGravita.graDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGravita.graDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keyless code/description table for Frequenza, with the same layout and rules as Pericoli.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class FrequenzaDataTable
        Inherits DataTable

        ''' <summary>
        ''' Nullable Integer code column.
        ''' </summary>
        Private columnfreCodice As DataColumn

        Private columnfreDescrizione As DataColumn

        ''' <summary>
        ''' Friend constructor that names the table "Frequenza" and builds its columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Frequenza")
            Me.InitClass
        End Sub

        Friend ReadOnly Property freCodiceColumn() As DataColumn
            Get
                Return Me.columnfreCodice
            End Get
        End Property

        Friend ReadOnly Property freDescrizioneColumn() As DataColumn
            Get
                Return Me.columnfreDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Appends a FrequenzaRow. There is no key, so two rows may carry the same freCodice.
        ''' </summary>
        Public Sub AddFrequenzaRow(ByVal row As FrequenzaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Column order gives ItemArray index 0 to freCodice and index 1 to freDescrizione.
        ''' </summary>
        Private Sub InitClass()
            Me.columnfreCodice = New DataColumn("freCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfreCodice)
            Me.columnfreDescrizione = New DataColumn("freDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnfreDescrizione)
        End Sub

        ''' <summary>
        ''' Returns a detached FrequenzaRow with DBNull in both columns.
        ''' </summary>
        Public Function NewFrequenzaRow() As FrequenzaRow
            Return CType(Me.NewRow,FrequenzaRow)
        End Function

        ''' <summary>
        ''' Factory hook that guarantees each new row is a FrequenzaRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FrequenzaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FrequenzaRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a Frequenza row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class FrequenzaRow
        Inherits DataRow

        Private tableFrequenza As FrequenzaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFrequenza = CType(Me.Table,FrequenzaDataTable)
        End Sub

        Public Property freCodice() As Integer
            Get
                ' DBNull in the code cell surfaces as StrongTypingException through this catch.
                Try 
                    Return CType(Me(Me.tableFrequenza.freCodiceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequenza.freCodiceColumn) = value
            End Set
        End Property

        Public Property freDescrizione() As String
            Get
                ' The same DBNull wrapping applies to the description.
                Try 
                    Return CType(Me(Me.tableFrequenza.freDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrequenza.freDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keyless code/description table for Probabilita, shaped like Pericoli.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ProbabilitaDataTable
        Inherits DataTable

        ''' <summary>
        ''' Nullable Integer code column.
        ''' </summary>
        Private columnproCodice As DataColumn

        Private columnproDescrizione As DataColumn

        Friend Sub New()
            MyBase.New("Probabilita")
            Me.InitClass
        End Sub

        Friend ReadOnly Property proCodiceColumn() As DataColumn
            Get
                Return Me.columnproCodice
            End Get
        End Property

        Friend ReadOnly Property proDescrizioneColumn() As DataColumn
            Get
                Return Me.columnproDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Appends without a key check, so repeated proCodice values are kept side by side.
        ''' </summary>
        Public Sub AddProbabilitaRow(ByVal row As ProbabilitaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray order is proCodice, then proDescrizione.
        ''' </summary>
        Private Sub InitClass()
            Me.columnproCodice = New DataColumn("proCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnproCodice)
            Me.columnproDescrizione = New DataColumn("proDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnproDescrizione)
        End Sub

        ''' <summary>
        ''' Detached row whose values stay DBNull until assigned.
        ''' </summary>
        Public Function NewProbabilitaRow() As ProbabilitaRow
            Return CType(Me.NewRow,ProbabilitaRow)
        End Function

        ''' <summary>
        ''' Ensures rows made by this table are ProbabilitaRow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ProbabilitaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ProbabilitaRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a Probabilita row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ProbabilitaRow
        Inherits DataRow

        Private tableProbabilita As ProbabilitaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableProbabilita = CType(Me.Table,ProbabilitaDataTable)
        End Sub

        Public Property proCodice() As Integer
            Get
                ' Reading an unset code throws StrongTypingException, not a zero.
                Try 
                    Return CType(Me(Me.tableProbabilita.proCodiceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProbabilita.proCodiceColumn) = value
            End Set
        End Property

        Public Property proDescrizione() As String
            Get
                ' Reading an unset description throws StrongTypingException.
                Try 
                    Return CType(Me(Me.tableProbabilita.proDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProbabilita.proDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keyless code/description table for Evitabilita, shaped like Pericoli.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class EvitabilitaDataTable
        Inherits DataTable

        ''' <summary>
        ''' Nullable Integer code column.
        ''' </summary>
        Private columneviCodice As DataColumn

        Private columneviDescrizione As DataColumn

        Friend Sub New()
            MyBase.New("Evitabilita")
            Me.InitClass
        End Sub

        Friend ReadOnly Property eviCodiceColumn() As DataColumn
            Get
                Return Me.columneviCodice
            End Get
        End Property

        Friend ReadOnly Property eviDescrizioneColumn() As DataColumn
            Get
                Return Me.columneviDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Appends an EvitabilitaRow with no uniqueness check.
        ''' </summary>
        Public Sub AddEvitabilitaRow(ByVal row As EvitabilitaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray order is eviCodice, then eviDescrizione.
        ''' </summary>
        Private Sub InitClass()
            Me.columneviCodice = New DataColumn("eviCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columneviCodice)
            Me.columneviDescrizione = New DataColumn("eviDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columneviDescrizione)
        End Sub

        ''' <summary>
        ''' Detached row, DBNull throughout until set.
        ''' </summary>
        Public Function NewEvitabilitaRow() As EvitabilitaRow
            Return CType(Me.NewRow,EvitabilitaRow)
        End Function

        ''' <summary>
        ''' Factory hook producing EvitabilitaRow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New EvitabilitaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(EvitabilitaRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for an Evitabilita row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class EvitabilitaRow
        Inherits DataRow

        Private tableEvitabilita As EvitabilitaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableEvitabilita = CType(Me.Table,EvitabilitaDataTable)
        End Sub

        Public Property eviCodice() As Integer
            Get
                ' An unset code leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableEvitabilita.eviCodiceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEvitabilita.eviCodiceColumn) = value
            End Set
        End Property

        Public Property eviDescrizione() As String
            Get
                ' An unset description leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableEvitabilita.eviDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEvitabilita.eviDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keyless code/description table for TipologiaCriticita, shaped like Pericoli.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class TipologiaCriticitaDataTable
        Inherits DataTable

        ''' <summary>
        ''' Nullable Integer code column.
        ''' </summary>
        Private columntipCodice As DataColumn

        Private columntipDescrizione As DataColumn

        Friend Sub New()
            MyBase.New("TipologiaCriticita")
            Me.InitClass
        End Sub

        Friend ReadOnly Property tipCodiceColumn() As DataColumn
            Get
                Return Me.columntipCodice
            End Get
        End Property

        Friend ReadOnly Property tipDescrizioneColumn() As DataColumn
            Get
                Return Me.columntipDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Appends a TipologiaCriticitaRow. Duplicate tipCodice values are not rejected.
        ''' </summary>
        Public Sub AddTipologiaCriticitaRow(ByVal row As TipologiaCriticitaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray order is tipCodice, then tipDescrizione.
        ''' </summary>
        Private Sub InitClass()
            Me.columntipCodice = New DataColumn("tipCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntipCodice)
            Me.columntipDescrizione = New DataColumn("tipDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntipDescrizione)
        End Sub

        ''' <summary>
        ''' Detached row with DBNull values until assigned.
        ''' </summary>
        Public Function NewTipologiaCriticitaRow() As TipologiaCriticitaRow
            Return CType(Me.NewRow,TipologiaCriticitaRow)
        End Function

        ''' <summary>
        ''' Factory hook producing TipologiaCriticitaRow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TipologiaCriticitaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TipologiaCriticitaRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a TipologiaCriticita row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class TipologiaCriticitaRow
        Inherits DataRow

        Private tableTipologiaCriticita As TipologiaCriticitaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableTipologiaCriticita = CType(Me.Table,TipologiaCriticitaDataTable)
        End Sub

        Public Property tipCodice() As Integer
            Get
                ' An unset code leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableTipologiaCriticita.tipCodiceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTipologiaCriticita.tipCodiceColumn) = value
            End Set
        End Property

        Public Property tipDescrizione() As String
            Get
                ' An unset description leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableTipologiaCriticita.tipDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTipologiaCriticita.tipDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keyless code/description table for Stato, shaped like Pericoli.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class StatoDataTable
        Inherits DataTable

        ''' <summary>
        ''' Nullable Integer code column.
        ''' </summary>
        Private columnstaCodice As DataColumn

        Private columnstaDescrizione As DataColumn

        Friend Sub New()
            MyBase.New("Stato")
            Me.InitClass
        End Sub

        Friend ReadOnly Property staCodiceColumn() As DataColumn
            Get
                Return Me.columnstaCodice
            End Get
        End Property

        Friend ReadOnly Property staDescrizioneColumn() As DataColumn
            Get
                Return Me.columnstaDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Appends a StatoRow with no key check.
        ''' </summary>
        Public Sub AddStatoRow(ByVal row As StatoRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray order is staCodice, then staDescrizione.
        ''' </summary>
        Private Sub InitClass()
            Me.columnstaCodice = New DataColumn("staCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnstaCodice)
            Me.columnstaDescrizione = New DataColumn("staDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnstaDescrizione)
        End Sub

        ''' <summary>
        ''' Detached row with DBNull values until assigned.
        ''' </summary>
        Public Function NewStatoRow() As StatoRow
            Return CType(Me.NewRow,StatoRow)
        End Function

        ''' <summary>
        ''' Factory hook producing StatoRow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New StatoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(StatoRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a Stato row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class StatoRow
        Inherits DataRow

        Private tableStato As StatoDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableStato = CType(Me.Table,StatoDataTable)
        End Sub

        Public Property staCodice() As Integer
            Get
                ' An unset code leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableStato.staCodiceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStato.staCodiceColumn) = value
            End Set
        End Property

        Public Property staDescrizione() As String
            Get
                ' An unset description leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableStato.staDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStato.staDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keyless code/description table for Risultato, the last of the eight tables with this layout.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RisultatoDataTable
        Inherits DataTable

        ''' <summary>
        ''' Nullable Integer code column.
        ''' </summary>
        Private columnrisCodice As DataColumn

        Private columnrisDescrizione As DataColumn

        Friend Sub New()
            MyBase.New("Risultato")
            Me.InitClass
        End Sub

        Friend ReadOnly Property risCodiceColumn() As DataColumn
            Get
                Return Me.columnrisCodice
            End Get
        End Property

        Friend ReadOnly Property risDescrizioneColumn() As DataColumn
            Get
                Return Me.columnrisDescrizione
            End Get
        End Property

        ''' <summary>
        ''' Appends a RisultatoRow with no key check.
        ''' </summary>
        Public Sub AddRisultatoRow(ByVal row As RisultatoRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray order is risCodice, then risDescrizione.
        ''' </summary>
        Private Sub InitClass()
            Me.columnrisCodice = New DataColumn("risCodice", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrisCodice)
            Me.columnrisDescrizione = New DataColumn("risDescrizione", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrisDescrizione)
        End Sub

        ''' <summary>
        ''' Detached row with DBNull values until assigned.
        ''' </summary>
        Public Function NewRisultatoRow() As RisultatoRow
            Return CType(Me.NewRow,RisultatoRow)
        End Function

        ''' <summary>
        ''' Factory hook producing RisultatoRow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RisultatoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RisultatoRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a Risultato row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class RisultatoRow
        Inherits DataRow

        Private tableRisultato As RisultatoDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableRisultato = CType(Me.Table,RisultatoDataTable)
        End Sub

        Public Property risCodice() As Integer
            Get
                ' An unset code leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableRisultato.risCodiceColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRisultato.risCodiceColumn) = value
            End Set
        End Property

        Public Property risDescrizione() As String
            Get
                ' An unset description leads to StrongTypingException.
                Try 
                    Return CType(Me(Me.tableRisultato.risDescrizioneColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRisultato.risDescrizioneColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Seven-column table keyed on the pair comCodice and vasNumero. Besides the usual typed row
    ''' factory, it offers Count, a positional indexer and a key lookup; the key makes Rows.Add
    ''' reject duplicate pairs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ValutazioneAssistitaSequenzaDataTable
        Inherits DataTable

        ''' <summary>
        ''' First key column; text, so its comparisons follow the inherited case-insensitive, it-IT
        ''' rules.
        ''' </summary>
        Private columncomCodice As DataColumn

        ''' <summary>
        ''' Second key column, an Integer; together with comCodice it must be unique across the
        ''' table.
        ''' </summary>
        Private columnvasNumero As DataColumn

        ''' <summary>
        ''' Nullable Integer, outside the key.
        ''' </summary>
        Private columnevId As DataColumn

        ''' <summary>
        ''' Nullable Integer, outside the key.
        ''' </summary>
        Private columnvasRisultato As DataColumn

        ''' <summary>
        ''' The three nullable text columns that follow share one pattern: each is read through a
        ''' DBNull-wrapping getter.
        ''' </summary>
        Private columnvasCO As DataColumn

        Private columnvasNC As DataColumn

        Private columnvasNA As DataColumn

        Friend Sub New()
            MyBase.New("ValutazioneAssistitaSequenza")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Mirrors Rows.Count. Rows deleted but not yet accepted still count, because Rows keeps
        ''' them until AcceptChanges.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Friend column accessors used by the row class; the key columns are the first two.
        ''' </summary>
        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property vasNumeroColumn() As DataColumn
            Get
                Return Me.columnvasNumero
            End Get
        End Property

        Friend ReadOnly Property evIdColumn() As DataColumn
            Get
                Return Me.columnevId
            End Get
        End Property

        Friend ReadOnly Property vasRisultatoColumn() As DataColumn
            Get
                Return Me.columnvasRisultato
            End Get
        End Property

        Friend ReadOnly Property vasCOColumn() As DataColumn
            Get
                Return Me.columnvasCO
            End Get
        End Property

        Friend ReadOnly Property vasNCColumn() As DataColumn
            Get
                Return Me.columnvasNC
            End Get
        End Property

        Friend ReadOnly Property vasNAColumn() As DataColumn
            Get
                Return Me.columnvasNA
            End Get
        End Property

        ''' <summary>
        ''' Positional access in Rows order, so table(0) is the first row added. An index outside 0
        ''' to Count - 1 makes Rows throw IndexOutOfRangeException.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ValutazioneAssistitaSequenzaRow
            Get
                Return CType(Me.Rows(index),ValutazioneAssistitaSequenzaRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add enforces the key here. A second row with the same comCodice and vasNumero
        ''' throws ConstraintException, and a row whose key cell is still DBNull throws
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub AddValutazioneAssistitaSequenzaRow(ByVal row As ValutazioneAssistitaSequenzaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Finds by primary key. After adding ("C1", 1) and ("C1", 2),
        ''' FindBycomCodicevasNumero("C1", 2) returns the second row, while ("C1", 3) returns
        ''' Nothing.
        ''' </summary>
        Public Function FindBycomCodicevasNumero(ByVal comCodice As String, ByVal vasNumero As Integer) As ValutazioneAssistitaSequenzaRow
            ' The array must list values in key order, comCodice then vasNumero, to match the
            ' constraint's column order.
            Return CType(Me.Rows.Find(New Object() {comCodice, vasNumero}),ValutazioneAssistitaSequenzaRow)
        End Function

        ''' <summary>
        ''' Adds the columns first, then the key constraint over two of them, then the null rules.
        ''' </summary>
        Private Sub InitClass()
            ' Column order sets ItemArray: comCodice at 0, vasNumero at 1, evId at 2, vasRisultato
            ' at 3, then vasCO, vasNC and vasNA at 4 to 6.
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnvasNumero = New DataColumn("vasNumero", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvasNumero)
            Me.columnevId = New DataColumn("evId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columnvasRisultato = New DataColumn("vasRisultato", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvasRisultato)
            Me.columnvasCO = New DataColumn("vasCO", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvasCO)
            Me.columnvasNC = New DataColumn("vasNC", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvasNC)
            Me.columnvasNA = New DataColumn("vasNA", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvasNA)
            ' Passing true makes these two columns the table's PrimaryKey, which Rows.Find and the
            ' FindBy method rely on. The constraint name is scoped to this table, which is why
            ' VARisposteMultiple can reuse it.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnvasNumero}, true))
            ' Both key columns refuse DBNull, so a row must have them set before it is added.
            Me.columncomCodice.AllowDBNull = false
            Me.columnvasNumero.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' New rows start with DBNull in every column, key columns included. Assign comCodice and
        ''' vasNumero before calling AddValutazioneAssistitaSequenzaRow.
        ''' </summary>
        Public Function NewValutazioneAssistitaSequenzaRow() As ValutazioneAssistitaSequenzaRow
            Return CType(Me.NewRow,ValutazioneAssistitaSequenzaRow)
        End Function

        ''' <summary>
        ''' Makes every row of this table a ValutazioneAssistitaSequenzaRow, so the indexer and
        ''' FindBy casts hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ValutazioneAssistitaSequenzaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ValutazioneAssistitaSequenzaRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a sequence row. The two key properties skip the DBNull wrapper; every
    ''' other property has it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ValutazioneAssistitaSequenzaRow
        Inherits DataRow

        Private tableValutazioneAssistitaSequenza As ValutazioneAssistitaSequenzaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table for column lookups.
            Me.tableValutazioneAssistitaSequenza = CType(Me.Table,ValutazioneAssistitaSequenzaDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                ' No wrapper here, because the column refuses DBNull once the row is in the table.
                ' On a new detached row, reading this before it is set throws the plain
                ' InvalidCastException from the conversion.
                Return CType(Me(Me.tableValutazioneAssistitaSequenza.comCodiceColumn),String)
            End Get
            Set
                ' On a row already in the table, a new key value is checked at once. A value pair
                ' that another row already has throws ConstraintException and leaves the old
                ' value.
                Me(Me.tableValutazioneAssistitaSequenza.comCodiceColumn) = value
            End Set
        End Property

        Public Property vasNumero() As Integer
            Get
                ' Same unwrapped read as comCodice. A new row that has not been assigned throws
                ' InvalidCastException.
                Return CType(Me(Me.tableValutazioneAssistitaSequenza.vasNumeroColumn),Integer)
            End Get
            Set
                ' Assignments to a row already in the table recheck the pair's uniqueness.
                Me(Me.tableValutazioneAssistitaSequenza.vasNumeroColumn) = value
            End Set
        End Property

        Public Property evId() As Integer
            Get
                ' Nullable column, so an unset evId surfaces as StrongTypingException.
                Try 
                    Return CType(Me(Me.tableValutazioneAssistitaSequenza.evIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValutazioneAssistitaSequenza.evIdColumn) = value
            End Set
        End Property

        Public Property vasRisultato() As Integer
            Get
                ' An unset vasRisultato surfaces as StrongTypingException.
                Try 
                    Return CType(Me(Me.tableValutazioneAssistitaSequenza.vasRisultatoColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValutazioneAssistitaSequenza.vasRisultatoColumn) = value
            End Set
        End Property

        Public Property vasCO() As String
            Get
                ' The three text columns below share this read path; an unset value throws
                ' StrongTypingException rather than returning Nothing.
                Try 
                    Return CType(Me(Me.tableValutazioneAssistitaSequenza.vasCOColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValutazioneAssistitaSequenza.vasCOColumn) = value
            End Set
        End Property

        Public Property vasNC() As String
            Get
                Try 
                    Return CType(Me(Me.tableValutazioneAssistitaSequenza.vasNCColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValutazioneAssistitaSequenza.vasNCColumn) = value
            End Set
        End Property

        Public Property vasNA() As String
            Get
                Try 
                    Return CType(Me(Me.tableValutazioneAssistitaSequenza.vasNAColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValutazioneAssistitaSequenza.vasNAColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Six-column table with no key and every column nullable. Duplicates are allowed, and rows are
    ''' reached only through Rows or Select, since the class adds no indexer, Count or FindBy
    ''' method.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class VAElementiMultipliDataTable
        Inherits DataTable

        ''' <summary>
        ''' Integer column; without a key, the same emId may appear on many rows.
        ''' </summary>
        Private columnemId As DataColumn

        Private columnevId As DataColumn

        Private columncomCodice As DataColumn

        Private columnemTitolo As DataColumn

        Private columnemOrdine As DataColumn

        Private columnemRisultati As DataColumn

        Friend Sub New()
            MyBase.New("VAElementiMultipli")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Friend column accessors used by the row class.
        ''' </summary>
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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property emTitoloColumn() As DataColumn
            Get
                Return Me.columnemTitolo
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

        ''' <summary>
        ''' Rows.Add checks nothing here beyond column types, because the table has no constraints.
        ''' </summary>
        Public Sub AddVAElementiMultipliRow(ByVal row As VAElementiMultipliRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray order is emId, evId, comCodice, emTitolo, emOrdine, emRisultati, at indices 0
        ''' to 5.
        ''' </summary>
        Private Sub InitClass()
            Me.columnemId = New DataColumn("emId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemId)
            Me.columnevId = New DataColumn("evId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnemTitolo = New DataColumn("emTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemTitolo)
            Me.columnemOrdine = New DataColumn("emOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemOrdine)
            Me.columnemRisultati = New DataColumn("emRisultati", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemRisultati)
        End Sub

        ''' <summary>
        ''' Detached row, DBNull in all six columns until set.
        ''' </summary>
        Public Function NewVAElementiMultipliRow() As VAElementiMultipliRow
            Return CType(Me.NewRow,VAElementiMultipliRow)
        End Function

        ''' <summary>
        ''' Factory hook producing VAElementiMultipliRow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VAElementiMultipliRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(VAElementiMultipliRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a multiple-elements row. Every property wraps a DBNull read in
    ''' StrongTypingException, since no column here refuses nulls.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class VAElementiMultipliRow
        Inherits DataRow

        Private tableVAElementiMultipli As VAElementiMultipliDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table for column lookups.
            Me.tableVAElementiMultipli = CType(Me.Table,VAElementiMultipliDataTable)
        End Sub

        Public Property emId() As Integer
            Get
                Try 
                    ' An unset emId throws StrongTypingException instead of reading as zero.
                    Return CType(Me(Me.tableVAElementiMultipli.emIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVAElementiMultipli.emIdColumn) = value
            End Set
        End Property

        Public Property evId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVAElementiMultipli.evIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVAElementiMultipli.evIdColumn) = value
            End Set
        End Property

        Public Property comCodice() As String
            Get
                Try 
                    ' An unset comCodice throws StrongTypingException. Text values still compare
                    ' without regard to case when filtered with Select.
                    Return CType(Me(Me.tableVAElementiMultipli.comCodiceColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVAElementiMultipli.comCodiceColumn) = value
            End Set
        End Property

        Public Property emTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableVAElementiMultipli.emTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVAElementiMultipli.emTitoloColumn) = value
            End Set
        End Property

        Public Property emOrdine() As Integer
            Get
                Try 
                    ' An unset emOrdine throws StrongTypingException, so test for DBNull before
                    ' sorting by this value in code.
                    Return CType(Me(Me.tableVAElementiMultipli.emOrdineColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVAElementiMultipli.emOrdineColumn) = value
            End Set
        End Property

        Public Property emRisultati() As String
            Get
                Try 
                    ' An unset emRisultati throws StrongTypingException.
                    Return CType(Me(Me.tableVAElementiMultipli.emRisultatiColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVAElementiMultipli.emRisultatiColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Seven-column table keyed on four columns: rmId, emId, evId and comCodice. It offers Count, a
    ''' positional indexer and a four-part key lookup; varStato is the only Boolean column in the
    ''' DataSet.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class VARisposteMultipleDataTable
        Inherits DataTable

        ''' <summary>
        ''' First of the four key columns, all of which refuse DBNull.
        ''' </summary>
        Private columnrmId As DataColumn

        Private columnemId As DataColumn

        Private columnevId As DataColumn

        Private columncomCodice As DataColumn

        ''' <summary>
        ''' Boolean column, nullable, outside the key.
        ''' </summary>
        Private columnvarStato As DataColumn

        Private columnrmTitolo As DataColumn

        Private columnrmOrdine As DataColumn

        Friend Sub New()
            MyBase.New("VARisposteMultiple")
            Me.InitClass
        End Sub

        ''' <summary>
        ''' Mirrors Rows.Count, including deleted rows not yet accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property rmIdColumn() As DataColumn
            Get
                Return Me.columnrmId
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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property varStatoColumn() As DataColumn
            Get
                Return Me.columnvarStato
            End Get
        End Property

        Friend ReadOnly Property rmTitoloColumn() As DataColumn
            Get
                Return Me.columnrmTitolo
            End Get
        End Property

        Friend ReadOnly Property rmOrdineColumn() As DataColumn
            Get
                Return Me.columnrmOrdine
            End Get
        End Property

        ''' <summary>
        ''' Positional access in Rows order. An index outside 0 to Count - 1 makes Rows throw
        ''' IndexOutOfRangeException.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As VARisposteMultipleRow
            Get
                Return CType(Me.Rows(index),VARisposteMultipleRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add enforces the four-column key and the non-null rules on the key columns.
        ''' </summary>
        Public Sub AddVARisposteMultipleRow(ByVal row As VARisposteMultipleRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' With a row (1, 2, 3, "X") present, FindByrmIdemIdevIdcomCodice(1, 2, 3, "X") returns it,
        ''' and so does (1, 2, 3, "x") under the case-insensitive setting. (1, 2, 4, "X") returns
        ''' Nothing.
        ''' </summary>
        Public Function FindByrmIdemIdevIdcomCodice(ByVal rmId As Integer, ByVal emId As Integer, ByVal evId As Integer, ByVal comCodice As String) As VARisposteMultipleRow
            ' Values must be listed in the constraint's column order: rmId, emId, evId, comCodice.
            Return CType(Me.Rows.Find(New Object() {rmId, emId, evId, comCodice}),VARisposteMultipleRow)
        End Function

        ''' <summary>
        ''' Builds the columns, then the four-part key, then the null rules for the key columns.
        ''' </summary>
        Private Sub InitClass()
            ' ItemArray order is rmId, emId, evId, comCodice, varStato, rmTitolo, rmOrdine, at
            ' indices 0 to 6.
            Me.columnrmId = New DataColumn("rmId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmId)
            Me.columnemId = New DataColumn("emId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemId)
            Me.columnevId = New DataColumn("evId", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columncomCodice = New DataColumn("comCodice", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnvarStato = New DataColumn("varStato", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvarStato)
            Me.columnrmTitolo = New DataColumn("rmTitolo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmTitolo)
            Me.columnrmOrdine = New DataColumn("rmOrdine", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmOrdine)
            ' Passing true makes the four columns the PrimaryKey used by Rows.Find. Two rows may
            ' share any three of the four values, but not all four.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnrmId, Me.columnemId, Me.columnevId, Me.columncomCodice}, true))
            ' All four key columns refuse DBNull, so each must be assigned before the row is
            ' added.
            Me.columnrmId.AllowDBNull = false
            Me.columnemId.AllowDBNull = false
            Me.columnevId.AllowDBNull = false
            Me.columncomCodice.AllowDBNull = false
        End Sub

        ''' <summary>
        ''' Detached row with DBNull everywhere. Set all four key values before
        ''' AddVARisposteMultipleRow.
        ''' </summary>
        Public Function NewVARisposteMultipleRow() As VARisposteMultipleRow
            Return CType(Me.NewRow,VARisposteMultipleRow)
        End Function

        ''' <summary>
        ''' Makes every row of this table a VARisposteMultipleRow, so the indexer and FindBy casts
        ''' hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VARisposteMultipleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(VARisposteMultipleRow)
        End Function

    End Class

    ''' <summary>
    ''' Typed accessors for a multiple-answers row. The four key properties read without a DBNull
    ''' wrapper; the other three use it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class VARisposteMultipleRow
        Inherits DataRow

        Private tableVARisposteMultiple As VARisposteMultipleDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table for column lookups.
            Me.tableVARisposteMultiple = CType(Me.Table,VARisposteMultipleDataTable)
        End Sub

        Public Property rmId() As Integer
            Get
                ' Unwrapped read. On an attached row the value is never DBNull, but on a new row
                ' that has not been set it throws InvalidCastException.
                Return CType(Me(Me.tableVARisposteMultiple.rmIdColumn),Integer)
            End Get
            Set
                ' On a row already in the table, changing any key part rechecks uniqueness and
                ' throws ConstraintException on a clash.
                Me(Me.tableVARisposteMultiple.rmIdColumn) = value
            End Set
        End Property

        Public Property emId() As Integer
            Get
                Return CType(Me(Me.tableVARisposteMultiple.emIdColumn),Integer)
            End Get
            Set
                Me(Me.tableVARisposteMultiple.emIdColumn) = value
            End Set
        End Property

        Public Property evId() As Integer
            Get
                Return CType(Me(Me.tableVARisposteMultiple.evIdColumn),Integer)
            End Get
            Set
                Me(Me.tableVARisposteMultiple.evIdColumn) = value
            End Set
        End Property

        Public Property comCodice() As String
            Get
                ' Key text read without a wrapper; comparisons on this value in the table ignore
                ' case.
                Return CType(Me(Me.tableVARisposteMultiple.comCodiceColumn),String)
            End Get
            Set
                Me(Me.tableVARisposteMultiple.comCodiceColumn) = value
            End Set
        End Property

        Public Property varStato() As Boolean
            Get
                Try 
                    ' The Boolean conversion of DBNull fails, so an unset varStato throws
                    ' StrongTypingException rather than reading as False.
                    Return CType(Me(Me.tableVARisposteMultiple.varStatoColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVARisposteMultiple.varStatoColumn) = value
            End Set
        End Property

        Public Property rmTitolo() As String
            Get
                Try 
                    ' An unset rmTitolo throws StrongTypingException.
                    Return CType(Me(Me.tableVARisposteMultiple.rmTitoloColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVARisposteMultiple.rmTitoloColumn) = value
            End Set
        End Property

        Public Property rmOrdine() As Integer
            Get
                Try 
                    ' An unset rmOrdine throws StrongTypingException.
                    Return CType(Me(Me.tableVARisposteMultiple.rmOrdineColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVARisposteMultiple.rmOrdineColumn) = value
            End Set
        End Property

    End Class

End Class
