Option Strict Off
Option Explicit On

' DataTable, Row and RowChangeEvent classes of XSalvataggio that the other XSalvataggio files lack,
' written in the style of the generated classes there (columns and keys as in the data-layer adapters).

Partial Class XSalvataggio

    Partial Public Class ElementiCompilativiDataTable

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ElementiCompilativiRowChanged(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row, ElementiCompilativiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ElementiCompilativiRowChanging(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row, ElementiCompilativiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ElementiCompilativiRowDeleted(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row, ElementiCompilativiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ElementiCompilativiRowDeleting(Me, New ElementiCompilativiRowChangeEvent(CType(e.Row, ElementiCompilativiRow), e.Action))
        End Sub

        Public Sub RemoveElementiCompilativiRow(ByVal row As ElementiCompilativiRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ElementiCompilativiRow
        Inherits DataRow

        Private tableElementiCompilativi As ElementiCompilativiDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableElementiCompilativi = CType(Me.Table, ElementiCompilativiDataTable)
        End Sub

        Public Property ecCodice() As String
            Get
                Return CType(Me(Me.tableElementiCompilativi.ecCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableElementiCompilativi.ecCodiceColumn) = value
            End Set
        End Property

        Public Property ecValore() As String
            Get
                Try
                    Return CType(Me(Me.tableElementiCompilativi.ecValoreColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableElementiCompilativi.ecValoreColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ElementiCompilativiRowChangeEvent
        Inherits EventArgs

        Private eventRow As ElementiCompilativiRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ElementiCompilativiRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ElementiCompilativiRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class VariabiliDataTable
        Inherits DataTable

        Private columnvarValore As DataColumn

        Private columnvarVariabile As DataColumn

        Friend Sub New()
            MyBase.New("Variabili")
            Me.InitClass()
        End Sub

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

        Default Public ReadOnly Property Item(ByVal index As Integer) As VariabiliRow
            Get
                Return CType(Me.Rows(index), VariabiliRow)
            End Get
        End Property

        Public Event VariabiliRowChanged As VariabiliRowChangeEventHandler
        Public Event VariabiliRowChanging As VariabiliRowChangeEventHandler
        Public Event VariabiliRowDeleted As VariabiliRowChangeEventHandler
        Public Event VariabiliRowDeleting As VariabiliRowChangeEventHandler

        Public Sub AddVariabiliRow(ByVal row As VariabiliRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByvarVariabile(ByVal varVariabile As String) As VariabiliRow
            Return CType(Me.Rows.Find(New Object() {varVariabile}), VariabiliRow)
        End Function

        Friend Sub InitVars()
            Me.columnvarValore = Me.Columns("varValore")
            Me.columnvarVariabile = Me.Columns("varVariabile")
        End Sub

        Private Sub InitClass()
            Me.columnvarValore = New DataColumn("varValore", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvarValore)
            Me.columnvarVariabile = New DataColumn("varVariabile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvarVariabile)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnvarVariabile}, True))
            Me.columnvarVariabile.AllowDBNull = False
            Me.columnvarVariabile.Unique = True
        End Sub

        Public Function NewVariabiliRow() As VariabiliRow
            Return CType(Me.NewRow, VariabiliRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VariabiliRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(VariabiliRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VariabiliRowChanged(Me, New VariabiliRowChangeEvent(CType(e.Row, VariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VariabiliRowChanging(Me, New VariabiliRowChangeEvent(CType(e.Row, VariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VariabiliRowDeleted(Me, New VariabiliRowChangeEvent(CType(e.Row, VariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VariabiliRowDeleting(Me, New VariabiliRowChangeEvent(CType(e.Row, VariabiliRow), e.Action))
        End Sub

        Public Sub RemoveVariabiliRow(ByVal row As VariabiliRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class VariabiliRow
        Inherits DataRow

        Private tableVariabili As VariabiliDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableVariabili = CType(Me.Table, VariabiliDataTable)
        End Sub

        Public Property varValore() As String
            Get
                Try
                    Return CType(Me(Me.tableVariabili.varValoreColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableVariabili.varValoreColumn) = value
            End Set
        End Property

        Public Property varVariabile() As String
            Get
                Return CType(Me(Me.tableVariabili.varVariabileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableVariabili.varVariabileColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class VariabiliRowChangeEvent
        Inherits EventArgs

        Private eventRow As VariabiliRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As VariabiliRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VariabiliRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtRiepilogoDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnftrRisultato As DataColumn

        Private columnftrStato As DataColumn

        Friend Sub New()
            MyBase.New("FtRiepilogo")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property ftrRisultatoColumn() As DataColumn
            Get
                Return Me.columnftrRisultato
            End Get
        End Property

        Friend ReadOnly Property ftrStatoColumn() As DataColumn
            Get
                Return Me.columnftrStato
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FtRiepilogoRow
            Get
                Return CType(Me.Rows(index), FtRiepilogoRow)
            End Get
        End Property

        Public Event FtRiepilogoRowChanged As FtRiepilogoRowChangeEventHandler
        Public Event FtRiepilogoRowChanging As FtRiepilogoRowChangeEventHandler
        Public Event FtRiepilogoRowDeleted As FtRiepilogoRowChangeEventHandler
        Public Event FtRiepilogoRowDeleting As FtRiepilogoRowChangeEventHandler

        Public Sub AddFtRiepilogoRow(ByVal row As FtRiepilogoRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBycomCodice(ByVal comCodice As String) As FtRiepilogoRow
            Return CType(Me.Rows.Find(New Object() {comCodice}), FtRiepilogoRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnftrRisultato = Me.Columns("ftrRisultato")
            Me.columnftrStato = Me.Columns("ftrStato")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnftrRisultato = New DataColumn("ftrRisultato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftrRisultato)
            Me.columnftrStato = New DataColumn("ftrStato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftrStato)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice}, True))
            Me.columncomCodice.AllowDBNull = False
            Me.columncomCodice.Unique = True
        End Sub

        Public Function NewFtRiepilogoRow() As FtRiepilogoRow
            Return CType(Me.NewRow, FtRiepilogoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FtRiepilogoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FtRiepilogoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FtRiepilogoRowChanged(Me, New FtRiepilogoRowChangeEvent(CType(e.Row, FtRiepilogoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FtRiepilogoRowChanging(Me, New FtRiepilogoRowChangeEvent(CType(e.Row, FtRiepilogoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FtRiepilogoRowDeleted(Me, New FtRiepilogoRowChangeEvent(CType(e.Row, FtRiepilogoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FtRiepilogoRowDeleting(Me, New FtRiepilogoRowChangeEvent(CType(e.Row, FtRiepilogoRow), e.Action))
        End Sub

        Public Sub RemoveFtRiepilogoRow(ByVal row As FtRiepilogoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtRiepilogoRow
        Inherits DataRow

        Private tableFtRiepilogo As FtRiepilogoDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFtRiepilogo = CType(Me.Table, FtRiepilogoDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableFtRiepilogo.comCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtRiepilogo.comCodiceColumn) = value
            End Set
        End Property

        Public Property ftrRisultato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableFtRiepilogo.ftrRisultatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtRiepilogo.ftrRisultatoColumn) = value
            End Set
        End Property

        Public Property ftrStato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableFtRiepilogo.ftrStatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtRiepilogo.ftrStatoColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtRiepilogoRowChangeEvent
        Inherits EventArgs

        Private eventRow As FtRiepilogoRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As FtRiepilogoRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FtRiepilogoRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtValutazioneDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnftvCO As DataColumn

        Private columnftvEC As DataColumn

        Private columnftvId As DataColumn

        Private columnftvMA As DataColumn

        Private columnftvOrdine As DataColumn

        Friend Sub New()
            MyBase.New("FtValutazione")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property ftvCOColumn() As DataColumn
            Get
                Return Me.columnftvCO
            End Get
        End Property

        Friend ReadOnly Property ftvECColumn() As DataColumn
            Get
                Return Me.columnftvEC
            End Get
        End Property

        Friend ReadOnly Property ftvIdColumn() As DataColumn
            Get
                Return Me.columnftvId
            End Get
        End Property

        Friend ReadOnly Property ftvMAColumn() As DataColumn
            Get
                Return Me.columnftvMA
            End Get
        End Property

        Friend ReadOnly Property ftvOrdineColumn() As DataColumn
            Get
                Return Me.columnftvOrdine
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FtValutazioneRow
            Get
                Return CType(Me.Rows(index), FtValutazioneRow)
            End Get
        End Property

        Public Event FtValutazioneRowChanged As FtValutazioneRowChangeEventHandler
        Public Event FtValutazioneRowChanging As FtValutazioneRowChangeEventHandler
        Public Event FtValutazioneRowDeleted As FtValutazioneRowChangeEventHandler
        Public Event FtValutazioneRowDeleting As FtValutazioneRowChangeEventHandler

        Public Sub AddFtValutazioneRow(ByVal row As FtValutazioneRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByftvId(ByVal ftvId As Integer) As FtValutazioneRow
            Return CType(Me.Rows.Find(New Object() {ftvId}), FtValutazioneRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnftvCO = Me.Columns("ftvCO")
            Me.columnftvEC = Me.Columns("ftvEC")
            Me.columnftvId = Me.Columns("ftvId")
            Me.columnftvMA = Me.Columns("ftvMA")
            Me.columnftvOrdine = Me.Columns("ftvOrdine")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnftvCO = New DataColumn("ftvCO", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftvCO)
            Me.columnftvEC = New DataColumn("ftvEC", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftvEC)
            Me.columnftvId = New DataColumn("ftvId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftvId)
            Me.columnftvMA = New DataColumn("ftvMA", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftvMA)
            Me.columnftvOrdine = New DataColumn("ftvOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftvOrdine)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnftvId}, True))
            Me.columnftvId.AutoIncrement = True
            Me.columnftvId.AllowDBNull = False
            Me.columnftvId.Unique = True
        End Sub

        Public Function NewFtValutazioneRow() As FtValutazioneRow
            Return CType(Me.NewRow, FtValutazioneRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FtValutazioneRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FtValutazioneRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FtValutazioneRowChanged(Me, New FtValutazioneRowChangeEvent(CType(e.Row, FtValutazioneRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FtValutazioneRowChanging(Me, New FtValutazioneRowChangeEvent(CType(e.Row, FtValutazioneRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FtValutazioneRowDeleted(Me, New FtValutazioneRowChangeEvent(CType(e.Row, FtValutazioneRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FtValutazioneRowDeleting(Me, New FtValutazioneRowChangeEvent(CType(e.Row, FtValutazioneRow), e.Action))
        End Sub

        Public Sub RemoveFtValutazioneRow(ByVal row As FtValutazioneRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtValutazioneRow
        Inherits DataRow

        Private tableFtValutazione As FtValutazioneDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFtValutazione = CType(Me.Table, FtValutazioneDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Try
                    Return CType(Me(Me.tableFtValutazione.comCodiceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtValutazione.comCodiceColumn) = value
            End Set
        End Property

        Public Property ftvCO() As String
            Get
                Try
                    Return CType(Me(Me.tableFtValutazione.ftvCOColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtValutazione.ftvCOColumn) = value
            End Set
        End Property

        Public Property ftvEC() As String
            Get
                Try
                    Return CType(Me(Me.tableFtValutazione.ftvECColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtValutazione.ftvECColumn) = value
            End Set
        End Property

        Public Property ftvId() As Integer
            Get
                Return CType(Me(Me.tableFtValutazione.ftvIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtValutazione.ftvIdColumn) = value
            End Set
        End Property

        Public Property ftvMA() As String
            Get
                Try
                    Return CType(Me(Me.tableFtValutazione.ftvMAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtValutazione.ftvMAColumn) = value
            End Set
        End Property

        Public Property ftvOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableFtValutazione.ftvOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtValutazione.ftvOrdineColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtValutazioneRowChangeEvent
        Inherits EventArgs

        Private eventRow As FtValutazioneRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As FtValutazioneRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FtValutazioneRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtAllegatiDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnftaCollocazione As DataColumn

        Private columnftaContenuto As DataColumn

        Private columnftaDenominazione As DataColumn

        Private columnftaId As DataColumn

        Private columnftaIdentificativo As DataColumn

        Private columnftaNumero As DataColumn

        Private columnftaOrdine As DataColumn

        Friend Sub New()
            MyBase.New("FtAllegati")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property ftaCollocazioneColumn() As DataColumn
            Get
                Return Me.columnftaCollocazione
            End Get
        End Property

        Friend ReadOnly Property ftaContenutoColumn() As DataColumn
            Get
                Return Me.columnftaContenuto
            End Get
        End Property

        Friend ReadOnly Property ftaDenominazioneColumn() As DataColumn
            Get
                Return Me.columnftaDenominazione
            End Get
        End Property

        Friend ReadOnly Property ftaIdColumn() As DataColumn
            Get
                Return Me.columnftaId
            End Get
        End Property

        Friend ReadOnly Property ftaIdentificativoColumn() As DataColumn
            Get
                Return Me.columnftaIdentificativo
            End Get
        End Property

        Friend ReadOnly Property ftaNumeroColumn() As DataColumn
            Get
                Return Me.columnftaNumero
            End Get
        End Property

        Friend ReadOnly Property ftaOrdineColumn() As DataColumn
            Get
                Return Me.columnftaOrdine
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FtAllegatiRow
            Get
                Return CType(Me.Rows(index), FtAllegatiRow)
            End Get
        End Property

        Public Event FtAllegatiRowChanged As FtAllegatiRowChangeEventHandler
        Public Event FtAllegatiRowChanging As FtAllegatiRowChangeEventHandler
        Public Event FtAllegatiRowDeleted As FtAllegatiRowChangeEventHandler
        Public Event FtAllegatiRowDeleting As FtAllegatiRowChangeEventHandler

        Public Sub AddFtAllegatiRow(ByVal row As FtAllegatiRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByftaId(ByVal ftaId As Integer) As FtAllegatiRow
            Return CType(Me.Rows.Find(New Object() {ftaId}), FtAllegatiRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnftaCollocazione = Me.Columns("ftaCollocazione")
            Me.columnftaContenuto = Me.Columns("ftaContenuto")
            Me.columnftaDenominazione = Me.Columns("ftaDenominazione")
            Me.columnftaId = Me.Columns("ftaId")
            Me.columnftaIdentificativo = Me.Columns("ftaIdentificativo")
            Me.columnftaNumero = Me.Columns("ftaNumero")
            Me.columnftaOrdine = Me.Columns("ftaOrdine")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnftaCollocazione = New DataColumn("ftaCollocazione", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftaCollocazione)
            Me.columnftaContenuto = New DataColumn("ftaContenuto", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftaContenuto)
            Me.columnftaDenominazione = New DataColumn("ftaDenominazione", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftaDenominazione)
            Me.columnftaId = New DataColumn("ftaId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftaId)
            Me.columnftaIdentificativo = New DataColumn("ftaIdentificativo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftaIdentificativo)
            Me.columnftaNumero = New DataColumn("ftaNumero", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftaNumero)
            Me.columnftaOrdine = New DataColumn("ftaOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftaOrdine)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnftaId}, True))
            Me.columnftaId.AutoIncrement = True
            Me.columnftaId.AllowDBNull = False
            Me.columnftaId.Unique = True
        End Sub

        Public Function NewFtAllegatiRow() As FtAllegatiRow
            Return CType(Me.NewRow, FtAllegatiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FtAllegatiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FtAllegatiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FtAllegatiRowChanged(Me, New FtAllegatiRowChangeEvent(CType(e.Row, FtAllegatiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FtAllegatiRowChanging(Me, New FtAllegatiRowChangeEvent(CType(e.Row, FtAllegatiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FtAllegatiRowDeleted(Me, New FtAllegatiRowChangeEvent(CType(e.Row, FtAllegatiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FtAllegatiRowDeleting(Me, New FtAllegatiRowChangeEvent(CType(e.Row, FtAllegatiRow), e.Action))
        End Sub

        Public Sub RemoveFtAllegatiRow(ByVal row As FtAllegatiRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtAllegatiRow
        Inherits DataRow

        Private tableFtAllegati As FtAllegatiDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFtAllegati = CType(Me.Table, FtAllegatiDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Try
                    Return CType(Me(Me.tableFtAllegati.comCodiceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtAllegati.comCodiceColumn) = value
            End Set
        End Property

        Public Property ftaCollocazione() As String
            Get
                Try
                    Return CType(Me(Me.tableFtAllegati.ftaCollocazioneColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtAllegati.ftaCollocazioneColumn) = value
            End Set
        End Property

        Public Property ftaContenuto() As String
            Get
                Try
                    Return CType(Me(Me.tableFtAllegati.ftaContenutoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtAllegati.ftaContenutoColumn) = value
            End Set
        End Property

        Public Property ftaDenominazione() As String
            Get
                Try
                    Return CType(Me(Me.tableFtAllegati.ftaDenominazioneColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtAllegati.ftaDenominazioneColumn) = value
            End Set
        End Property

        Public Property ftaId() As Integer
            Get
                Return CType(Me(Me.tableFtAllegati.ftaIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtAllegati.ftaIdColumn) = value
            End Set
        End Property

        Public Property ftaIdentificativo() As String
            Get
                Try
                    Return CType(Me(Me.tableFtAllegati.ftaIdentificativoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtAllegati.ftaIdentificativoColumn) = value
            End Set
        End Property

        Public Property ftaNumero() As String
            Get
                Try
                    Return CType(Me(Me.tableFtAllegati.ftaNumeroColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtAllegati.ftaNumeroColumn) = value
            End Set
        End Property

        Public Property ftaOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableFtAllegati.ftaOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtAllegati.ftaOrdineColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtAllegatiRowChangeEvent
        Inherits EventArgs

        Private eventRow As FtAllegatiRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As FtAllegatiRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FtAllegatiRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtImmaginiDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnftiDidascalia As DataColumn

        Private columnftiFile As DataColumn

        Private columnftiId As DataColumn

        Private columnftiOrdine As DataColumn

        Private columnftiPercorso As DataColumn

        Friend Sub New()
            MyBase.New("FtImmagini")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property ftiDidascaliaColumn() As DataColumn
            Get
                Return Me.columnftiDidascalia
            End Get
        End Property

        Friend ReadOnly Property ftiFileColumn() As DataColumn
            Get
                Return Me.columnftiFile
            End Get
        End Property

        Friend ReadOnly Property ftiIdColumn() As DataColumn
            Get
                Return Me.columnftiId
            End Get
        End Property

        Friend ReadOnly Property ftiOrdineColumn() As DataColumn
            Get
                Return Me.columnftiOrdine
            End Get
        End Property

        Friend ReadOnly Property ftiPercorsoColumn() As DataColumn
            Get
                Return Me.columnftiPercorso
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FtImmaginiRow
            Get
                Return CType(Me.Rows(index), FtImmaginiRow)
            End Get
        End Property

        Public Event FtImmaginiRowChanged As FtImmaginiRowChangeEventHandler
        Public Event FtImmaginiRowChanging As FtImmaginiRowChangeEventHandler
        Public Event FtImmaginiRowDeleted As FtImmaginiRowChangeEventHandler
        Public Event FtImmaginiRowDeleting As FtImmaginiRowChangeEventHandler

        Public Sub AddFtImmaginiRow(ByVal row As FtImmaginiRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByftiId(ByVal ftiId As Integer) As FtImmaginiRow
            Return CType(Me.Rows.Find(New Object() {ftiId}), FtImmaginiRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnftiDidascalia = Me.Columns("ftiDidascalia")
            Me.columnftiFile = Me.Columns("ftiFile")
            Me.columnftiId = Me.Columns("ftiId")
            Me.columnftiOrdine = Me.Columns("ftiOrdine")
            Me.columnftiPercorso = Me.Columns("ftiPercorso")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnftiDidascalia = New DataColumn("ftiDidascalia", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftiDidascalia)
            Me.columnftiFile = New DataColumn("ftiFile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftiFile)
            Me.columnftiId = New DataColumn("ftiId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftiId)
            Me.columnftiOrdine = New DataColumn("ftiOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftiOrdine)
            Me.columnftiPercorso = New DataColumn("ftiPercorso", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftiPercorso)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnftiId}, True))
            Me.columnftiId.AutoIncrement = True
            Me.columnftiId.AllowDBNull = False
            Me.columnftiId.Unique = True
        End Sub

        Public Function NewFtImmaginiRow() As FtImmaginiRow
            Return CType(Me.NewRow, FtImmaginiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FtImmaginiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FtImmaginiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FtImmaginiRowChanged(Me, New FtImmaginiRowChangeEvent(CType(e.Row, FtImmaginiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FtImmaginiRowChanging(Me, New FtImmaginiRowChangeEvent(CType(e.Row, FtImmaginiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FtImmaginiRowDeleted(Me, New FtImmaginiRowChangeEvent(CType(e.Row, FtImmaginiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FtImmaginiRowDeleting(Me, New FtImmaginiRowChangeEvent(CType(e.Row, FtImmaginiRow), e.Action))
        End Sub

        Public Sub RemoveFtImmaginiRow(ByVal row As FtImmaginiRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtImmaginiRow
        Inherits DataRow

        Private tableFtImmagini As FtImmaginiDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFtImmagini = CType(Me.Table, FtImmaginiDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Try
                    Return CType(Me(Me.tableFtImmagini.comCodiceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtImmagini.comCodiceColumn) = value
            End Set
        End Property

        Public Property ftiDidascalia() As String
            Get
                Try
                    Return CType(Me(Me.tableFtImmagini.ftiDidascaliaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtImmagini.ftiDidascaliaColumn) = value
            End Set
        End Property

        Public Property ftiFile() As String
            Get
                Try
                    Return CType(Me(Me.tableFtImmagini.ftiFileColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtImmagini.ftiFileColumn) = value
            End Set
        End Property

        Public Property ftiId() As Integer
            Get
                Return CType(Me(Me.tableFtImmagini.ftiIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtImmagini.ftiIdColumn) = value
            End Set
        End Property

        Public Property ftiOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableFtImmagini.ftiOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableFtImmagini.ftiOrdineColumn) = value
            End Set
        End Property

        Public Property ftiPercorso() As String
            Get
                Try
                    Return CType(Me(Me.tableFtImmagini.ftiPercorsoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtImmagini.ftiPercorsoColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtImmaginiRowChangeEvent
        Inherits EventArgs

        Private eventRow As FtImmaginiRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As FtImmaginiRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FtImmaginiRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVariabiliDataTable
        Inherits DataTable

        Private columnarVarValore As DataColumn

        Private columnarVarVariabile As DataColumn

        Friend Sub New()
            MyBase.New("ArVariabili")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property arVarValoreColumn() As DataColumn
            Get
                Return Me.columnarVarValore
            End Get
        End Property

        Friend ReadOnly Property arVarVariabileColumn() As DataColumn
            Get
                Return Me.columnarVarVariabile
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArVariabiliRow
            Get
                Return CType(Me.Rows(index), ArVariabiliRow)
            End Get
        End Property

        Public Event ArVariabiliRowChanged As ArVariabiliRowChangeEventHandler
        Public Event ArVariabiliRowChanging As ArVariabiliRowChangeEventHandler
        Public Event ArVariabiliRowDeleted As ArVariabiliRowChangeEventHandler
        Public Event ArVariabiliRowDeleting As ArVariabiliRowChangeEventHandler

        Public Sub AddArVariabiliRow(ByVal row As ArVariabiliRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnarVarValore = Me.Columns("arVarValore")
            Me.columnarVarVariabile = Me.Columns("arVarVariabile")
        End Sub

        Private Sub InitClass()
            Me.columnarVarValore = New DataColumn("arVarValore", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarVarValore)
            Me.columnarVarVariabile = New DataColumn("arVarVariabile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarVarVariabile)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnarVarVariabile}, True))
            Me.columnarVarVariabile.AllowDBNull = False
            Me.columnarVarVariabile.Unique = True
        End Sub

        Public Function NewArVariabiliRow() As ArVariabiliRow
            Return CType(Me.NewRow, ArVariabiliRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArVariabiliRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArVariabiliRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArVariabiliRowChanged(Me, New ArVariabiliRowChangeEvent(CType(e.Row, ArVariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArVariabiliRowChanging(Me, New ArVariabiliRowChangeEvent(CType(e.Row, ArVariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArVariabiliRowDeleted(Me, New ArVariabiliRowChangeEvent(CType(e.Row, ArVariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArVariabiliRowDeleting(Me, New ArVariabiliRowChangeEvent(CType(e.Row, ArVariabiliRow), e.Action))
        End Sub

        Public Sub RemoveArVariabiliRow(ByVal row As ArVariabiliRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVariabiliRow
        Inherits DataRow

        Private tableArVariabili As ArVariabiliDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArVariabili = CType(Me.Table, ArVariabiliDataTable)
        End Sub

        Public Property arVarValore() As String
            Get
                Try
                    Return CType(Me(Me.tableArVariabili.arVarValoreColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArVariabili.arVarValoreColumn) = value
            End Set
        End Property

        Public Property arVarVariabile() As String
            Get
                Return CType(Me(Me.tableArVariabili.arVarVariabileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableArVariabili.arVarVariabileColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVariabiliRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArVariabiliRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArVariabiliRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArVariabiliRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtVariabiliDataTable
        Inherits DataTable

        Private columnftVarValore As DataColumn

        Private columnftVarVariabile As DataColumn

        Friend Sub New()
            MyBase.New("FtVariabili")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property ftVarValoreColumn() As DataColumn
            Get
                Return Me.columnftVarValore
            End Get
        End Property

        Friend ReadOnly Property ftVarVariabileColumn() As DataColumn
            Get
                Return Me.columnftVarVariabile
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As FtVariabiliRow
            Get
                Return CType(Me.Rows(index), FtVariabiliRow)
            End Get
        End Property

        Public Event FtVariabiliRowChanged As FtVariabiliRowChangeEventHandler
        Public Event FtVariabiliRowChanging As FtVariabiliRowChangeEventHandler
        Public Event FtVariabiliRowDeleted As FtVariabiliRowChangeEventHandler
        Public Event FtVariabiliRowDeleting As FtVariabiliRowChangeEventHandler

        Public Sub AddFtVariabiliRow(ByVal row As FtVariabiliRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnftVarValore = Me.Columns("ftVarValore")
            Me.columnftVarVariabile = Me.Columns("ftVarVariabile")
        End Sub

        Private Sub InitClass()
            Me.columnftVarValore = New DataColumn("ftVarValore", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftVarValore)
            Me.columnftVarVariabile = New DataColumn("ftVarVariabile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnftVarVariabile)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnftVarVariabile}, True))
            Me.columnftVarVariabile.AllowDBNull = False
            Me.columnftVarVariabile.Unique = True
        End Sub

        Public Function NewFtVariabiliRow() As FtVariabiliRow
            Return CType(Me.NewRow, FtVariabiliRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FtVariabiliRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(FtVariabiliRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FtVariabiliRowChanged(Me, New FtVariabiliRowChangeEvent(CType(e.Row, FtVariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FtVariabiliRowChanging(Me, New FtVariabiliRowChangeEvent(CType(e.Row, FtVariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FtVariabiliRowDeleted(Me, New FtVariabiliRowChangeEvent(CType(e.Row, FtVariabiliRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FtVariabiliRowDeleting(Me, New FtVariabiliRowChangeEvent(CType(e.Row, FtVariabiliRow), e.Action))
        End Sub

        Public Sub RemoveFtVariabiliRow(ByVal row As FtVariabiliRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtVariabiliRow
        Inherits DataRow

        Private tableFtVariabili As FtVariabiliDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableFtVariabili = CType(Me.Table, FtVariabiliDataTable)
        End Sub

        Public Property ftVarValore() As String
            Get
                Try
                    Return CType(Me(Me.tableFtVariabili.ftVarValoreColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtVariabili.ftVarValoreColumn) = value
            End Set
        End Property

        Public Property ftVarVariabile() As String
            Get
                Return CType(Me(Me.tableFtVariabili.ftVarVariabileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableFtVariabili.ftVarVariabileColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class FtVariabiliRowChangeEvent
        Inherits EventArgs

        Private eventRow As FtVariabiliRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As FtVariabiliRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FtVariabiliRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArImmaginiDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnariDidascalia As DataColumn

        Private columnariFile As DataColumn

        Private columnariId As DataColumn

        Private columnariOrdine As DataColumn

        Private columnariPercorso As DataColumn

        Friend Sub New()
            MyBase.New("ArImmagini")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property ariDidascaliaColumn() As DataColumn
            Get
                Return Me.columnariDidascalia
            End Get
        End Property

        Friend ReadOnly Property ariFileColumn() As DataColumn
            Get
                Return Me.columnariFile
            End Get
        End Property

        Friend ReadOnly Property ariIdColumn() As DataColumn
            Get
                Return Me.columnariId
            End Get
        End Property

        Friend ReadOnly Property ariOrdineColumn() As DataColumn
            Get
                Return Me.columnariOrdine
            End Get
        End Property

        Friend ReadOnly Property ariPercorsoColumn() As DataColumn
            Get
                Return Me.columnariPercorso
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArImmaginiRow
            Get
                Return CType(Me.Rows(index), ArImmaginiRow)
            End Get
        End Property

        Public Event ArImmaginiRowChanged As ArImmaginiRowChangeEventHandler
        Public Event ArImmaginiRowChanging As ArImmaginiRowChangeEventHandler
        Public Event ArImmaginiRowDeleted As ArImmaginiRowChangeEventHandler
        Public Event ArImmaginiRowDeleting As ArImmaginiRowChangeEventHandler

        Public Sub AddArImmaginiRow(ByVal row As ArImmaginiRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByariId(ByVal ariId As Integer) As ArImmaginiRow
            Return CType(Me.Rows.Find(New Object() {ariId}), ArImmaginiRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnariDidascalia = Me.Columns("ariDidascalia")
            Me.columnariFile = Me.Columns("ariFile")
            Me.columnariId = Me.Columns("ariId")
            Me.columnariOrdine = Me.Columns("ariOrdine")
            Me.columnariPercorso = Me.Columns("ariPercorso")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnariDidascalia = New DataColumn("ariDidascalia", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnariDidascalia)
            Me.columnariFile = New DataColumn("ariFile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnariFile)
            Me.columnariId = New DataColumn("ariId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnariId)
            Me.columnariOrdine = New DataColumn("ariOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnariOrdine)
            Me.columnariPercorso = New DataColumn("ariPercorso", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnariPercorso)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnariId}, True))
            Me.columnariId.AutoIncrement = True
            Me.columnariId.AllowDBNull = False
            Me.columnariId.Unique = True
        End Sub

        Public Function NewArImmaginiRow() As ArImmaginiRow
            Return CType(Me.NewRow, ArImmaginiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArImmaginiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArImmaginiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArImmaginiRowChanged(Me, New ArImmaginiRowChangeEvent(CType(e.Row, ArImmaginiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArImmaginiRowChanging(Me, New ArImmaginiRowChangeEvent(CType(e.Row, ArImmaginiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArImmaginiRowDeleted(Me, New ArImmaginiRowChangeEvent(CType(e.Row, ArImmaginiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArImmaginiRowDeleting(Me, New ArImmaginiRowChangeEvent(CType(e.Row, ArImmaginiRow), e.Action))
        End Sub

        Public Sub RemoveArImmaginiRow(ByVal row As ArImmaginiRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArImmaginiRow
        Inherits DataRow

        Private tableArImmagini As ArImmaginiDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArImmagini = CType(Me.Table, ArImmaginiDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Try
                    Return CType(Me(Me.tableArImmagini.comCodiceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArImmagini.comCodiceColumn) = value
            End Set
        End Property

        Public Property ariDidascalia() As String
            Get
                Try
                    Return CType(Me(Me.tableArImmagini.ariDidascaliaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArImmagini.ariDidascaliaColumn) = value
            End Set
        End Property

        Public Property ariFile() As String
            Get
                Try
                    Return CType(Me(Me.tableArImmagini.ariFileColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArImmagini.ariFileColumn) = value
            End Set
        End Property

        Public Property ariId() As Integer
            Get
                Return CType(Me(Me.tableArImmagini.ariIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArImmagini.ariIdColumn) = value
            End Set
        End Property

        Public Property ariOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArImmagini.ariOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArImmagini.ariOrdineColumn) = value
            End Set
        End Property

        Public Property ariPercorso() As String
            Get
                Try
                    Return CType(Me(Me.tableArImmagini.ariPercorsoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArImmagini.ariPercorsoColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArImmaginiRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArImmaginiRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArImmaginiRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArImmaginiRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArValutazioneDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnarvNC As DataColumn

        Private columnarvCO As DataColumn

        Private columnarvId As DataColumn

        Private columnarvNA As DataColumn

        Private columnarvOrdine As DataColumn

        Friend Sub New()
            MyBase.New("ArValutazione")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property arvNCColumn() As DataColumn
            Get
                Return Me.columnarvNC
            End Get
        End Property

        Friend ReadOnly Property arvCOColumn() As DataColumn
            Get
                Return Me.columnarvCO
            End Get
        End Property

        Friend ReadOnly Property arvIdColumn() As DataColumn
            Get
                Return Me.columnarvId
            End Get
        End Property

        Friend ReadOnly Property arvNAColumn() As DataColumn
            Get
                Return Me.columnarvNA
            End Get
        End Property

        Friend ReadOnly Property arvOrdineColumn() As DataColumn
            Get
                Return Me.columnarvOrdine
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArValutazioneRow
            Get
                Return CType(Me.Rows(index), ArValutazioneRow)
            End Get
        End Property

        Public Event ArValutazioneRowChanged As ArValutazioneRowChangeEventHandler
        Public Event ArValutazioneRowChanging As ArValutazioneRowChangeEventHandler
        Public Event ArValutazioneRowDeleted As ArValutazioneRowChangeEventHandler
        Public Event ArValutazioneRowDeleting As ArValutazioneRowChangeEventHandler

        Public Sub AddArValutazioneRow(ByVal row As ArValutazioneRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByarvId(ByVal arvId As Integer) As ArValutazioneRow
            Return CType(Me.Rows.Find(New Object() {arvId}), ArValutazioneRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnarvNC = Me.Columns("arvNC")
            Me.columnarvCO = Me.Columns("arvCO")
            Me.columnarvId = Me.Columns("arvId")
            Me.columnarvNA = Me.Columns("arvNA")
            Me.columnarvOrdine = Me.Columns("arvOrdine")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnarvNC = New DataColumn("arvNC", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarvNC)
            Me.columnarvCO = New DataColumn("arvCO", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarvCO)
            Me.columnarvId = New DataColumn("arvId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarvId)
            Me.columnarvNA = New DataColumn("arvNA", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarvNA)
            Me.columnarvOrdine = New DataColumn("arvOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarvOrdine)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnarvId}, True))
            Me.columnarvId.AutoIncrement = True
            Me.columnarvId.AllowDBNull = False
            Me.columnarvId.Unique = True
        End Sub

        Public Function NewArValutazioneRow() As ArValutazioneRow
            Return CType(Me.NewRow, ArValutazioneRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArValutazioneRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArValutazioneRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArValutazioneRowChanged(Me, New ArValutazioneRowChangeEvent(CType(e.Row, ArValutazioneRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArValutazioneRowChanging(Me, New ArValutazioneRowChangeEvent(CType(e.Row, ArValutazioneRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArValutazioneRowDeleted(Me, New ArValutazioneRowChangeEvent(CType(e.Row, ArValutazioneRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArValutazioneRowDeleting(Me, New ArValutazioneRowChangeEvent(CType(e.Row, ArValutazioneRow), e.Action))
        End Sub

        Public Sub RemoveArValutazioneRow(ByVal row As ArValutazioneRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArValutazioneRow
        Inherits DataRow

        Private tableArValutazione As ArValutazioneDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArValutazione = CType(Me.Table, ArValutazioneDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Try
                    Return CType(Me(Me.tableArValutazione.comCodiceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazione.comCodiceColumn) = value
            End Set
        End Property

        Public Property arvNC() As String
            Get
                Try
                    Return CType(Me(Me.tableArValutazione.arvNCColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazione.arvNCColumn) = value
            End Set
        End Property

        Public Property arvCO() As String
            Get
                Try
                    Return CType(Me(Me.tableArValutazione.arvCOColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazione.arvCOColumn) = value
            End Set
        End Property

        Public Property arvId() As Integer
            Get
                Return CType(Me(Me.tableArValutazione.arvIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArValutazione.arvIdColumn) = value
            End Set
        End Property

        Public Property arvNA() As String
            Get
                Try
                    Return CType(Me(Me.tableArValutazione.arvNAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazione.arvNAColumn) = value
            End Set
        End Property

        Public Property arvOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArValutazione.arvOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArValutazione.arvOrdineColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArValutazioneRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArValutazioneRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArValutazioneRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArValutazioneRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArRiepilogoDataTable
        Inherits DataTable

        Private columnarrRisultato As DataColumn

        Private columnarrStato As DataColumn

        Private columncomCodice As DataColumn

        Private columnarrEsclusioneVA As DataColumn

        Private columnarrForzatura As DataColumn

        Friend Sub New()
            MyBase.New("ArRiepilogo")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property arrRisultatoColumn() As DataColumn
            Get
                Return Me.columnarrRisultato
            End Get
        End Property

        Friend ReadOnly Property arrStatoColumn() As DataColumn
            Get
                Return Me.columnarrStato
            End Get
        End Property

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property arrEsclusioneVAColumn() As DataColumn
            Get
                Return Me.columnarrEsclusioneVA
            End Get
        End Property

        Friend ReadOnly Property arrForzaturaColumn() As DataColumn
            Get
                Return Me.columnarrForzatura
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArRiepilogoRow
            Get
                Return CType(Me.Rows(index), ArRiepilogoRow)
            End Get
        End Property

        Public Event ArRiepilogoRowChanged As ArRiepilogoRowChangeEventHandler
        Public Event ArRiepilogoRowChanging As ArRiepilogoRowChangeEventHandler
        Public Event ArRiepilogoRowDeleted As ArRiepilogoRowChangeEventHandler
        Public Event ArRiepilogoRowDeleting As ArRiepilogoRowChangeEventHandler

        Public Sub AddArRiepilogoRow(ByVal row As ArRiepilogoRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBycomCodice(ByVal comCodice As String) As ArRiepilogoRow
            Return CType(Me.Rows.Find(New Object() {comCodice}), ArRiepilogoRow)
        End Function

        Friend Sub InitVars()
            Me.columnarrRisultato = Me.Columns("arrRisultato")
            Me.columnarrStato = Me.Columns("arrStato")
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnarrEsclusioneVA = Me.Columns("arrEsclusioneVA")
            Me.columnarrForzatura = Me.Columns("arrForzatura")
        End Sub

        Private Sub InitClass()
            Me.columnarrRisultato = New DataColumn("arrRisultato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarrRisultato)
            Me.columnarrStato = New DataColumn("arrStato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarrStato)
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnarrEsclusioneVA = New DataColumn("arrEsclusioneVA", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarrEsclusioneVA)
            Me.columnarrForzatura = New DataColumn("arrForzatura", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnarrForzatura)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice}, True))
            Me.columncomCodice.AllowDBNull = False
            Me.columncomCodice.Unique = True
        End Sub

        Public Function NewArRiepilogoRow() As ArRiepilogoRow
            Return CType(Me.NewRow, ArRiepilogoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArRiepilogoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArRiepilogoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArRiepilogoRowChanged(Me, New ArRiepilogoRowChangeEvent(CType(e.Row, ArRiepilogoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArRiepilogoRowChanging(Me, New ArRiepilogoRowChangeEvent(CType(e.Row, ArRiepilogoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArRiepilogoRowDeleted(Me, New ArRiepilogoRowChangeEvent(CType(e.Row, ArRiepilogoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArRiepilogoRowDeleting(Me, New ArRiepilogoRowChangeEvent(CType(e.Row, ArRiepilogoRow), e.Action))
        End Sub

        Public Sub RemoveArRiepilogoRow(ByVal row As ArRiepilogoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArRiepilogoRow
        Inherits DataRow

        Private tableArRiepilogo As ArRiepilogoDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArRiepilogo = CType(Me.Table, ArRiepilogoDataTable)
        End Sub

        Public Property arrRisultato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArRiepilogo.arrRisultatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArRiepilogo.arrRisultatoColumn) = value
            End Set
        End Property

        Public Property arrStato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArRiepilogo.arrStatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArRiepilogo.arrStatoColumn) = value
            End Set
        End Property

        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableArRiepilogo.comCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableArRiepilogo.comCodiceColumn) = value
            End Set
        End Property

        Public Property arrEsclusioneVA() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArRiepilogo.arrEsclusioneVAColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArRiepilogo.arrEsclusioneVAColumn) = value
            End Set
        End Property

        Public Property arrForzatura() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArRiepilogo.arrForzaturaColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArRiepilogo.arrForzaturaColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArRiepilogoRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArRiepilogoRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArRiepilogoRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArRiepilogoRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArValutazioneAssistitaDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnaraStato As DataColumn

        Private columnaraRisultato As DataColumn

        Private columnaraNC As DataColumn

        Private columnaraNA As DataColumn

        Private columnaraCO As DataColumn

        Friend Sub New()
            MyBase.New("ArValutazioneAssistita")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property araStatoColumn() As DataColumn
            Get
                Return Me.columnaraStato
            End Get
        End Property

        Friend ReadOnly Property araRisultatoColumn() As DataColumn
            Get
                Return Me.columnaraRisultato
            End Get
        End Property

        Friend ReadOnly Property araNCColumn() As DataColumn
            Get
                Return Me.columnaraNC
            End Get
        End Property

        Friend ReadOnly Property araNAColumn() As DataColumn
            Get
                Return Me.columnaraNA
            End Get
        End Property

        Friend ReadOnly Property araCOColumn() As DataColumn
            Get
                Return Me.columnaraCO
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArValutazioneAssistitaRow
            Get
                Return CType(Me.Rows(index), ArValutazioneAssistitaRow)
            End Get
        End Property

        Public Event ArValutazioneAssistitaRowChanged As ArValutazioneAssistitaRowChangeEventHandler
        Public Event ArValutazioneAssistitaRowChanging As ArValutazioneAssistitaRowChangeEventHandler
        Public Event ArValutazioneAssistitaRowDeleted As ArValutazioneAssistitaRowChangeEventHandler
        Public Event ArValutazioneAssistitaRowDeleting As ArValutazioneAssistitaRowChangeEventHandler

        Public Sub AddArValutazioneAssistitaRow(ByVal row As ArValutazioneAssistitaRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBycomCodice(ByVal comCodice As String) As ArValutazioneAssistitaRow
            Return CType(Me.Rows.Find(New Object() {comCodice}), ArValutazioneAssistitaRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnaraStato = Me.Columns("araStato")
            Me.columnaraRisultato = Me.Columns("araRisultato")
            Me.columnaraNC = Me.Columns("araNC")
            Me.columnaraNA = Me.Columns("araNA")
            Me.columnaraCO = Me.Columns("araCO")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnaraStato = New DataColumn("araStato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnaraStato)
            Me.columnaraRisultato = New DataColumn("araRisultato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnaraRisultato)
            Me.columnaraNC = New DataColumn("araNC", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnaraNC)
            Me.columnaraNA = New DataColumn("araNA", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnaraNA)
            Me.columnaraCO = New DataColumn("araCO", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnaraCO)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice}, True))
            Me.columncomCodice.AllowDBNull = False
            Me.columncomCodice.Unique = True
        End Sub

        Public Function NewArValutazioneAssistitaRow() As ArValutazioneAssistitaRow
            Return CType(Me.NewRow, ArValutazioneAssistitaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArValutazioneAssistitaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArValutazioneAssistitaRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArValutazioneAssistitaRowChanged(Me, New ArValutazioneAssistitaRowChangeEvent(CType(e.Row, ArValutazioneAssistitaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArValutazioneAssistitaRowChanging(Me, New ArValutazioneAssistitaRowChangeEvent(CType(e.Row, ArValutazioneAssistitaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArValutazioneAssistitaRowDeleted(Me, New ArValutazioneAssistitaRowChangeEvent(CType(e.Row, ArValutazioneAssistitaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArValutazioneAssistitaRowDeleting(Me, New ArValutazioneAssistitaRowChangeEvent(CType(e.Row, ArValutazioneAssistitaRow), e.Action))
        End Sub

        Public Sub RemoveArValutazioneAssistitaRow(ByVal row As ArValutazioneAssistitaRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArValutazioneAssistitaRow
        Inherits DataRow

        Private tableArValutazioneAssistita As ArValutazioneAssistitaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArValutazioneAssistita = CType(Me.Table, ArValutazioneAssistitaDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableArValutazioneAssistita.comCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazioneAssistita.comCodiceColumn) = value
            End Set
        End Property

        Public Property araStato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArValutazioneAssistita.araStatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArValutazioneAssistita.araStatoColumn) = value
            End Set
        End Property

        Public Property araRisultato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArValutazioneAssistita.araRisultatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArValutazioneAssistita.araRisultatoColumn) = value
            End Set
        End Property

        Public Property araNC() As String
            Get
                Try
                    Return CType(Me(Me.tableArValutazioneAssistita.araNCColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazioneAssistita.araNCColumn) = value
            End Set
        End Property

        Public Property araNA() As String
            Get
                Try
                    Return CType(Me(Me.tableArValutazioneAssistita.araNAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazioneAssistita.araNAColumn) = value
            End Set
        End Property

        Public Property araCO() As String
            Get
                Try
                    Return CType(Me(Me.tableArValutazioneAssistita.araCOColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableArValutazioneAssistita.araCOColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArValutazioneAssistitaRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArValutazioneAssistitaRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArValutazioneAssistitaRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArValutazioneAssistitaRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVAElementiDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnevId As DataColumn

        Private columnvaeRisultato As DataColumn

        Friend Sub New()
            MyBase.New("ArVAElementi")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property evIdColumn() As DataColumn
            Get
                Return Me.columnevId
            End Get
        End Property

        Friend ReadOnly Property vaeRisultatoColumn() As DataColumn
            Get
                Return Me.columnvaeRisultato
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArVAElementiRow
            Get
                Return CType(Me.Rows(index), ArVAElementiRow)
            End Get
        End Property

        Public Event ArVAElementiRowChanged As ArVAElementiRowChangeEventHandler
        Public Event ArVAElementiRowChanging As ArVAElementiRowChangeEventHandler
        Public Event ArVAElementiRowDeleted As ArVAElementiRowChangeEventHandler
        Public Event ArVAElementiRowDeleting As ArVAElementiRowChangeEventHandler

        Public Sub AddArVAElementiRow(ByVal row As ArVAElementiRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBycomCodiceevId(ByVal comCodice As String, ByVal evId As Integer) As ArVAElementiRow
            Return CType(Me.Rows.Find(New Object() {comCodice, evId}), ArVAElementiRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnevId = Me.Columns("evId")
            Me.columnvaeRisultato = Me.Columns("vaeRisultato")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnevId = New DataColumn("evId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columnvaeRisultato = New DataColumn("vaeRisultato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvaeRisultato)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnevId}, True))
            Me.columncomCodice.AllowDBNull = False
            Me.columnevId.AllowDBNull = False
        End Sub

        Public Function NewArVAElementiRow() As ArVAElementiRow
            Return CType(Me.NewRow, ArVAElementiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArVAElementiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArVAElementiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArVAElementiRowChanged(Me, New ArVAElementiRowChangeEvent(CType(e.Row, ArVAElementiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArVAElementiRowChanging(Me, New ArVAElementiRowChangeEvent(CType(e.Row, ArVAElementiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArVAElementiRowDeleted(Me, New ArVAElementiRowChangeEvent(CType(e.Row, ArVAElementiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArVAElementiRowDeleting(Me, New ArVAElementiRowChangeEvent(CType(e.Row, ArVAElementiRow), e.Action))
        End Sub

        Public Sub RemoveArVAElementiRow(ByVal row As ArVAElementiRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVAElementiRow
        Inherits DataRow

        Private tableArVAElementi As ArVAElementiDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArVAElementi = CType(Me.Table, ArVAElementiDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableArVAElementi.comCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableArVAElementi.comCodiceColumn) = value
            End Set
        End Property

        Public Property evId() As Integer
            Get
                Return CType(Me(Me.tableArVAElementi.evIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVAElementi.evIdColumn) = value
            End Set
        End Property

        Public Property vaeRisultato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArVAElementi.vaeRisultatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVAElementi.vaeRisultatoColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVAElementiRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArVAElementiRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArVAElementiRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArVAElementiRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVASequenzaDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnevId As DataColumn

        Private columnvasNumero As DataColumn

        Friend Sub New()
            MyBase.New("ArVASequenza")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Friend ReadOnly Property evIdColumn() As DataColumn
            Get
                Return Me.columnevId
            End Get
        End Property

        Friend ReadOnly Property vasNumeroColumn() As DataColumn
            Get
                Return Me.columnvasNumero
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArVASequenzaRow
            Get
                Return CType(Me.Rows(index), ArVASequenzaRow)
            End Get
        End Property

        Public Event ArVASequenzaRowChanged As ArVASequenzaRowChangeEventHandler
        Public Event ArVASequenzaRowChanging As ArVASequenzaRowChangeEventHandler
        Public Event ArVASequenzaRowDeleted As ArVASequenzaRowChangeEventHandler
        Public Event ArVASequenzaRowDeleting As ArVASequenzaRowChangeEventHandler

        Public Sub AddArVASequenzaRow(ByVal row As ArVASequenzaRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnevId = Me.Columns("evId")
            Me.columnvasNumero = Me.Columns("vasNumero")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnevId = New DataColumn("evId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columnvasNumero = New DataColumn("vasNumero", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvasNumero)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnvasNumero}, True))
            Me.columncomCodice.AllowDBNull = False
            Me.columnvasNumero.AllowDBNull = False
        End Sub

        Public Function NewArVASequenzaRow() As ArVASequenzaRow
            Return CType(Me.NewRow, ArVASequenzaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArVASequenzaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArVASequenzaRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArVASequenzaRowChanged(Me, New ArVASequenzaRowChangeEvent(CType(e.Row, ArVASequenzaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArVASequenzaRowChanging(Me, New ArVASequenzaRowChangeEvent(CType(e.Row, ArVASequenzaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArVASequenzaRowDeleted(Me, New ArVASequenzaRowChangeEvent(CType(e.Row, ArVASequenzaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArVASequenzaRowDeleting(Me, New ArVASequenzaRowChangeEvent(CType(e.Row, ArVASequenzaRow), e.Action))
        End Sub

        Public Sub RemoveArVASequenzaRow(ByVal row As ArVASequenzaRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVASequenzaRow
        Inherits DataRow

        Private tableArVASequenza As ArVASequenzaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArVASequenza = CType(Me.Table, ArVASequenzaDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableArVASequenza.comCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableArVASequenza.comCodiceColumn) = value
            End Set
        End Property

        Public Property evId() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArVASequenza.evIdColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVASequenza.evIdColumn) = value
            End Set
        End Property

        Public Property vasNumero() As Integer
            Get
                Return CType(Me(Me.tableArVASequenza.vasNumeroColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVASequenza.vasNumeroColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVASequenzaRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArVASequenzaRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArVASequenzaRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArVASequenzaRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVARisposteDataTable
        Inherits DataTable

        Private columncomCodice As DataColumn

        Private columnemId As DataColumn

        Private columnevId As DataColumn

        Private columnrmId As DataColumn

        Private columnvarStato As DataColumn

        Friend Sub New()
            MyBase.New("ArVARisposte")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property rmIdColumn() As DataColumn
            Get
                Return Me.columnrmId
            End Get
        End Property

        Friend ReadOnly Property varStatoColumn() As DataColumn
            Get
                Return Me.columnvarStato
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArVARisposteRow
            Get
                Return CType(Me.Rows(index), ArVARisposteRow)
            End Get
        End Property

        Public Event ArVARisposteRowChanged As ArVARisposteRowChangeEventHandler
        Public Event ArVARisposteRowChanging As ArVARisposteRowChangeEventHandler
        Public Event ArVARisposteRowDeleted As ArVARisposteRowChangeEventHandler
        Public Event ArVARisposteRowDeleting As ArVARisposteRowChangeEventHandler

        Public Sub AddArVARisposteRow(ByVal row As ArVARisposteRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBycomCodiceemIdevIdrmId(ByVal comCodice As String, ByVal emId As Integer, ByVal evId As Integer, ByVal rmId As Integer) As ArVARisposteRow
            Return CType(Me.Rows.Find(New Object() {comCodice, emId, evId, rmId}), ArVARisposteRow)
        End Function

        Friend Sub InitVars()
            Me.columncomCodice = Me.Columns("comCodice")
            Me.columnemId = Me.Columns("emId")
            Me.columnevId = Me.Columns("evId")
            Me.columnrmId = Me.Columns("rmId")
            Me.columnvarStato = Me.Columns("varStato")
        End Sub

        Private Sub InitClass()
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.columnemId = New DataColumn("emId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnemId)
            Me.columnevId = New DataColumn("evId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnevId)
            Me.columnrmId = New DataColumn("rmId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrmId)
            Me.columnvarStato = New DataColumn("varStato", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnvarStato)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice, Me.columnemId, Me.columnevId, Me.columnrmId}, True))
            Me.columncomCodice.AllowDBNull = False
            Me.columnemId.AllowDBNull = False
            Me.columnevId.AllowDBNull = False
            Me.columnrmId.AllowDBNull = False
        End Sub

        Public Function NewArVARisposteRow() As ArVARisposteRow
            Return CType(Me.NewRow, ArVARisposteRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArVARisposteRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArVARisposteRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArVARisposteRowChanged(Me, New ArVARisposteRowChangeEvent(CType(e.Row, ArVARisposteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArVARisposteRowChanging(Me, New ArVARisposteRowChangeEvent(CType(e.Row, ArVARisposteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArVARisposteRowDeleted(Me, New ArVARisposteRowChangeEvent(CType(e.Row, ArVARisposteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArVARisposteRowDeleting(Me, New ArVARisposteRowChangeEvent(CType(e.Row, ArVARisposteRow), e.Action))
        End Sub

        Public Sub RemoveArVARisposteRow(ByVal row As ArVARisposteRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVARisposteRow
        Inherits DataRow

        Private tableArVARisposte As ArVARisposteDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArVARisposte = CType(Me.Table, ArVARisposteDataTable)
        End Sub

        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableArVARisposte.comCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableArVARisposte.comCodiceColumn) = value
            End Set
        End Property

        Public Property emId() As Integer
            Get
                Return CType(Me(Me.tableArVARisposte.emIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVARisposte.emIdColumn) = value
            End Set
        End Property

        Public Property evId() As Integer
            Get
                Return CType(Me(Me.tableArVARisposte.evIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVARisposte.evIdColumn) = value
            End Set
        End Property

        Public Property rmId() As Integer
            Get
                Return CType(Me(Me.tableArVARisposte.rmIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVARisposte.rmIdColumn) = value
            End Set
        End Property

        Public Property varStato() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArVARisposte.varStatoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArVARisposte.varStatoColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArVARisposteRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArVARisposteRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArVARisposteRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArVARisposteRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class CopertineDataTable
        Inherits DataTable

        Private columncopAzienda As DataColumn

        Private columncopCodice As DataColumn

        Private columncopFile As DataColumn

        Private columncopPercorso As DataColumn

        Private columncopTitolo As DataColumn

        Friend Sub New()
            MyBase.New("Copertine")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property copAziendaColumn() As DataColumn
            Get
                Return Me.columncopAzienda
            End Get
        End Property

        Friend ReadOnly Property copCodiceColumn() As DataColumn
            Get
                Return Me.columncopCodice
            End Get
        End Property

        Friend ReadOnly Property copFileColumn() As DataColumn
            Get
                Return Me.columncopFile
            End Get
        End Property

        Friend ReadOnly Property copPercorsoColumn() As DataColumn
            Get
                Return Me.columncopPercorso
            End Get
        End Property

        Friend ReadOnly Property copTitoloColumn() As DataColumn
            Get
                Return Me.columncopTitolo
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As CopertineRow
            Get
                Return CType(Me.Rows(index), CopertineRow)
            End Get
        End Property

        Public Event CopertineRowChanged As CopertineRowChangeEventHandler
        Public Event CopertineRowChanging As CopertineRowChangeEventHandler
        Public Event CopertineRowDeleted As CopertineRowChangeEventHandler
        Public Event CopertineRowDeleting As CopertineRowChangeEventHandler

        Public Sub AddCopertineRow(ByVal row As CopertineRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBycopCodice(ByVal copCodice As String) As CopertineRow
            Return CType(Me.Rows.Find(New Object() {copCodice}), CopertineRow)
        End Function

        Friend Sub InitVars()
            Me.columncopAzienda = Me.Columns("copAzienda")
            Me.columncopCodice = Me.Columns("copCodice")
            Me.columncopFile = Me.Columns("copFile")
            Me.columncopPercorso = Me.Columns("copPercorso")
            Me.columncopTitolo = Me.Columns("copTitolo")
        End Sub

        Private Sub InitClass()
            Me.columncopAzienda = New DataColumn("copAzienda", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncopAzienda)
            Me.columncopCodice = New DataColumn("copCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncopCodice)
            Me.columncopFile = New DataColumn("copFile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncopFile)
            Me.columncopPercorso = New DataColumn("copPercorso", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncopPercorso)
            Me.columncopTitolo = New DataColumn("copTitolo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncopTitolo)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncopCodice}, True))
            Me.columncopCodice.AllowDBNull = False
            Me.columncopCodice.Unique = True
        End Sub

        Public Function NewCopertineRow() As CopertineRow
            Return CType(Me.NewRow, CopertineRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CopertineRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(CopertineRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CopertineRowChanged(Me, New CopertineRowChangeEvent(CType(e.Row, CopertineRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CopertineRowChanging(Me, New CopertineRowChangeEvent(CType(e.Row, CopertineRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CopertineRowDeleted(Me, New CopertineRowChangeEvent(CType(e.Row, CopertineRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CopertineRowDeleting(Me, New CopertineRowChangeEvent(CType(e.Row, CopertineRow), e.Action))
        End Sub

        Public Sub RemoveCopertineRow(ByVal row As CopertineRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class CopertineRow
        Inherits DataRow

        Private tableCopertine As CopertineDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableCopertine = CType(Me.Table, CopertineDataTable)
        End Sub

        Public Property copAzienda() As String
            Get
                Try
                    Return CType(Me(Me.tableCopertine.copAziendaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCopertine.copAziendaColumn) = value
            End Set
        End Property

        Public Property copCodice() As String
            Get
                Return CType(Me(Me.tableCopertine.copCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableCopertine.copCodiceColumn) = value
            End Set
        End Property

        Public Property copFile() As String
            Get
                Try
                    Return CType(Me(Me.tableCopertine.copFileColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCopertine.copFileColumn) = value
            End Set
        End Property

        Public Property copPercorso() As String
            Get
                Try
                    Return CType(Me(Me.tableCopertine.copPercorsoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCopertine.copPercorsoColumn) = value
            End Set
        End Property

        Public Property copTitolo() As String
            Get
                Try
                    Return CType(Me(Me.tableCopertine.copTitoloColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableCopertine.copTitoloColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class CopertineRowChangeEvent
        Inherits EventArgs

        Private eventRow As CopertineRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As CopertineRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As CopertineRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class RevisioniDataTable
        Inherits DataTable

        Private columnrevApprovato As DataColumn

        Private columnrevData As DataColumn

        Private columnrevId As DataColumn

        Private columnrevNote As DataColumn

        Private columnrevNumero As DataColumn

        Private columnrevOrdine As DataColumn

        Private columnrevPreparato As DataColumn

        Private columnrevVerificato As DataColumn

        Friend Sub New()
            MyBase.New("Revisioni")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property revApprovatoColumn() As DataColumn
            Get
                Return Me.columnrevApprovato
            End Get
        End Property

        Friend ReadOnly Property revDataColumn() As DataColumn
            Get
                Return Me.columnrevData
            End Get
        End Property

        Friend ReadOnly Property revIdColumn() As DataColumn
            Get
                Return Me.columnrevId
            End Get
        End Property

        Friend ReadOnly Property revNoteColumn() As DataColumn
            Get
                Return Me.columnrevNote
            End Get
        End Property

        Friend ReadOnly Property revNumeroColumn() As DataColumn
            Get
                Return Me.columnrevNumero
            End Get
        End Property

        Friend ReadOnly Property revOrdineColumn() As DataColumn
            Get
                Return Me.columnrevOrdine
            End Get
        End Property

        Friend ReadOnly Property revPreparatoColumn() As DataColumn
            Get
                Return Me.columnrevPreparato
            End Get
        End Property

        Friend ReadOnly Property revVerificatoColumn() As DataColumn
            Get
                Return Me.columnrevVerificato
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As RevisioniRow
            Get
                Return CType(Me.Rows(index), RevisioniRow)
            End Get
        End Property

        Public Event RevisioniRowChanged As RevisioniRowChangeEventHandler
        Public Event RevisioniRowChanging As RevisioniRowChangeEventHandler
        Public Event RevisioniRowDeleted As RevisioniRowChangeEventHandler
        Public Event RevisioniRowDeleting As RevisioniRowChangeEventHandler

        Public Sub AddRevisioniRow(ByVal row As RevisioniRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByrevId(ByVal revId As Integer) As RevisioniRow
            Return CType(Me.Rows.Find(New Object() {revId}), RevisioniRow)
        End Function

        Friend Sub InitVars()
            Me.columnrevApprovato = Me.Columns("revApprovato")
            Me.columnrevData = Me.Columns("revData")
            Me.columnrevId = Me.Columns("revId")
            Me.columnrevNote = Me.Columns("revNote")
            Me.columnrevNumero = Me.Columns("revNumero")
            Me.columnrevOrdine = Me.Columns("revOrdine")
            Me.columnrevPreparato = Me.Columns("revPreparato")
            Me.columnrevVerificato = Me.Columns("revVerificato")
        End Sub

        Private Sub InitClass()
            Me.columnrevApprovato = New DataColumn("revApprovato", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevApprovato)
            Me.columnrevData = New DataColumn("revData", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevData)
            Me.columnrevId = New DataColumn("revId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevId)
            Me.columnrevNote = New DataColumn("revNote", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevNote)
            Me.columnrevNumero = New DataColumn("revNumero", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevNumero)
            Me.columnrevOrdine = New DataColumn("revOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevOrdine)
            Me.columnrevPreparato = New DataColumn("revPreparato", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevPreparato)
            Me.columnrevVerificato = New DataColumn("revVerificato", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnrevVerificato)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnrevId}, True))
            Me.columnrevId.AutoIncrement = True
            Me.columnrevId.AllowDBNull = False
            Me.columnrevId.Unique = True
        End Sub

        Public Function NewRevisioniRow() As RevisioniRow
            Return CType(Me.NewRow, RevisioniRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RevisioniRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(RevisioniRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RevisioniRowChanged(Me, New RevisioniRowChangeEvent(CType(e.Row, RevisioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RevisioniRowChanging(Me, New RevisioniRowChangeEvent(CType(e.Row, RevisioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RevisioniRowDeleted(Me, New RevisioniRowChangeEvent(CType(e.Row, RevisioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RevisioniRowDeleting(Me, New RevisioniRowChangeEvent(CType(e.Row, RevisioniRow), e.Action))
        End Sub

        Public Sub RemoveRevisioniRow(ByVal row As RevisioniRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class RevisioniRow
        Inherits DataRow

        Private tableRevisioni As RevisioniDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableRevisioni = CType(Me.Table, RevisioniDataTable)
        End Sub

        Public Property revApprovato() As String
            Get
                Try
                    Return CType(Me(Me.tableRevisioni.revApprovatoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRevisioni.revApprovatoColumn) = value
            End Set
        End Property

        Public Property revData() As String
            Get
                Try
                    Return CType(Me(Me.tableRevisioni.revDataColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRevisioni.revDataColumn) = value
            End Set
        End Property

        Public Property revId() As Integer
            Get
                Return CType(Me(Me.tableRevisioni.revIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRevisioni.revIdColumn) = value
            End Set
        End Property

        Public Property revNote() As String
            Get
                Try
                    Return CType(Me(Me.tableRevisioni.revNoteColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRevisioni.revNoteColumn) = value
            End Set
        End Property

        Public Property revNumero() As String
            Get
                Try
                    Return CType(Me(Me.tableRevisioni.revNumeroColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRevisioni.revNumeroColumn) = value
            End Set
        End Property

        Public Property revOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableRevisioni.revOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableRevisioni.revOrdineColumn) = value
            End Set
        End Property

        Public Property revPreparato() As String
            Get
                Try
                    Return CType(Me(Me.tableRevisioni.revPreparatoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRevisioni.revPreparatoColumn) = value
            End Set
        End Property

        Public Property revVerificato() As String
            Get
                Try
                    Return CType(Me(Me.tableRevisioni.revVerificatoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableRevisioni.revVerificatoColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class RevisioniRowChangeEvent
        Inherits EventArgs

        Private eventRow As RevisioniRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As RevisioniRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As RevisioniRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class NormeDataTable
        Inherits DataTable

        Private columnnorId As DataColumn

        Private columnnorOrdine As DataColumn

        Private columnnorRiferimento As DataColumn

        Private columnnorTipo As DataColumn

        Private columnnorTitolo As DataColumn

        Friend Sub New()
            MyBase.New("Norme")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property norIdColumn() As DataColumn
            Get
                Return Me.columnnorId
            End Get
        End Property

        Friend ReadOnly Property norOrdineColumn() As DataColumn
            Get
                Return Me.columnnorOrdine
            End Get
        End Property

        Friend ReadOnly Property norRiferimentoColumn() As DataColumn
            Get
                Return Me.columnnorRiferimento
            End Get
        End Property

        Friend ReadOnly Property norTipoColumn() As DataColumn
            Get
                Return Me.columnnorTipo
            End Get
        End Property

        Friend ReadOnly Property norTitoloColumn() As DataColumn
            Get
                Return Me.columnnorTitolo
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NormeRow
            Get
                Return CType(Me.Rows(index), NormeRow)
            End Get
        End Property

        Public Event NormeRowChanged As NormeRowChangeEventHandler
        Public Event NormeRowChanging As NormeRowChangeEventHandler
        Public Event NormeRowDeleted As NormeRowChangeEventHandler
        Public Event NormeRowDeleting As NormeRowChangeEventHandler

        Public Sub AddNormeRow(ByVal row As NormeRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBynorId(ByVal norId As Integer) As NormeRow
            Return CType(Me.Rows.Find(New Object() {norId}), NormeRow)
        End Function

        Friend Sub InitVars()
            Me.columnnorId = Me.Columns("norId")
            Me.columnnorOrdine = Me.Columns("norOrdine")
            Me.columnnorRiferimento = Me.Columns("norRiferimento")
            Me.columnnorTipo = Me.Columns("norTipo")
            Me.columnnorTitolo = Me.Columns("norTitolo")
        End Sub

        Private Sub InitClass()
            Me.columnnorId = New DataColumn("norId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorId)
            Me.columnnorOrdine = New DataColumn("norOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorOrdine)
            Me.columnnorRiferimento = New DataColumn("norRiferimento", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorRiferimento)
            Me.columnnorTipo = New DataColumn("norTipo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorTipo)
            Me.columnnorTitolo = New DataColumn("norTitolo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnnorTitolo)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnnorId}, True))
            Me.columnnorId.AutoIncrement = True
            Me.columnnorId.AllowDBNull = False
            Me.columnnorId.Unique = True
        End Sub

        Public Function NewNormeRow() As NormeRow
            Return CType(Me.NewRow, NormeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NormeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(NormeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NormeRowChanged(Me, New NormeRowChangeEvent(CType(e.Row, NormeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NormeRowChanging(Me, New NormeRowChangeEvent(CType(e.Row, NormeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NormeRowDeleted(Me, New NormeRowChangeEvent(CType(e.Row, NormeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NormeRowDeleting(Me, New NormeRowChangeEvent(CType(e.Row, NormeRow), e.Action))
        End Sub

        Public Sub RemoveNormeRow(ByVal row As NormeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class NormeRow
        Inherits DataRow

        Private tableNorme As NormeDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableNorme = CType(Me.Table, NormeDataTable)
        End Sub

        Public Property norId() As Integer
            Get
                Return CType(Me(Me.tableNorme.norIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNorme.norIdColumn) = value
            End Set
        End Property

        Public Property norOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableNorme.norOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNorme.norOrdineColumn) = value
            End Set
        End Property

        Public Property norRiferimento() As String
            Get
                Try
                    Return CType(Me(Me.tableNorme.norRiferimentoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNorme.norRiferimentoColumn) = value
            End Set
        End Property

        Public Property norTipo() As String
            Get
                Try
                    Return CType(Me(Me.tableNorme.norTipoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNorme.norTipoColumn) = value
            End Set
        End Property

        Public Property norTitolo() As String
            Get
                Try
                    Return CType(Me(Me.tableNorme.norTitoloColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableNorme.norTitoloColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class NormeRowChangeEvent
        Inherits EventArgs

        Private eventRow As NormeRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As NormeRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As NormeRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class IntestazioniDataTable
        Inherits DataTable

        Private columnintAzienda As DataColumn

        Private columnintCodice As DataColumn

        Private columnintData As DataColumn

        Private columnintDocumentoNumero As DataColumn

        Private columnintRevisioneNumero As DataColumn

        Private columnintFile As DataColumn

        Private columnintPercorso As DataColumn

        Friend Sub New()
            MyBase.New("Intestazioni")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property intAziendaColumn() As DataColumn
            Get
                Return Me.columnintAzienda
            End Get
        End Property

        Friend ReadOnly Property intCodiceColumn() As DataColumn
            Get
                Return Me.columnintCodice
            End Get
        End Property

        Friend ReadOnly Property intDataColumn() As DataColumn
            Get
                Return Me.columnintData
            End Get
        End Property

        Friend ReadOnly Property intDocumentoNumeroColumn() As DataColumn
            Get
                Return Me.columnintDocumentoNumero
            End Get
        End Property

        Friend ReadOnly Property intRevisioneNumeroColumn() As DataColumn
            Get
                Return Me.columnintRevisioneNumero
            End Get
        End Property

        Friend ReadOnly Property intFileColumn() As DataColumn
            Get
                Return Me.columnintFile
            End Get
        End Property

        Friend ReadOnly Property intPercorsoColumn() As DataColumn
            Get
                Return Me.columnintPercorso
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As IntestazioniRow
            Get
                Return CType(Me.Rows(index), IntestazioniRow)
            End Get
        End Property

        Public Event IntestazioniRowChanged As IntestazioniRowChangeEventHandler
        Public Event IntestazioniRowChanging As IntestazioniRowChangeEventHandler
        Public Event IntestazioniRowDeleted As IntestazioniRowChangeEventHandler
        Public Event IntestazioniRowDeleting As IntestazioniRowChangeEventHandler

        Public Sub AddIntestazioniRow(ByVal row As IntestazioniRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByintCodice(ByVal intCodice As String) As IntestazioniRow
            Return CType(Me.Rows.Find(New Object() {intCodice}), IntestazioniRow)
        End Function

        Friend Sub InitVars()
            Me.columnintAzienda = Me.Columns("intAzienda")
            Me.columnintCodice = Me.Columns("intCodice")
            Me.columnintData = Me.Columns("intData")
            Me.columnintDocumentoNumero = Me.Columns("intDocumentoNumero")
            Me.columnintRevisioneNumero = Me.Columns("intRevisioneNumero")
            Me.columnintFile = Me.Columns("intFile")
            Me.columnintPercorso = Me.Columns("intPercorso")
        End Sub

        Private Sub InitClass()
            Me.columnintAzienda = New DataColumn("intAzienda", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintAzienda)
            Me.columnintCodice = New DataColumn("intCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintCodice)
            Me.columnintData = New DataColumn("intData", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintData)
            Me.columnintDocumentoNumero = New DataColumn("intDocumentoNumero", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintDocumentoNumero)
            Me.columnintRevisioneNumero = New DataColumn("intRevisioneNumero", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintRevisioneNumero)
            Me.columnintFile = New DataColumn("intFile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintFile)
            Me.columnintPercorso = New DataColumn("intPercorso", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintPercorso)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnintCodice}, True))
            Me.columnintCodice.AllowDBNull = False
            Me.columnintCodice.Unique = True
        End Sub

        Public Function NewIntestazioniRow() As IntestazioniRow
            Return CType(Me.NewRow, IntestazioniRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New IntestazioniRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(IntestazioniRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent IntestazioniRowChanged(Me, New IntestazioniRowChangeEvent(CType(e.Row, IntestazioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent IntestazioniRowChanging(Me, New IntestazioniRowChangeEvent(CType(e.Row, IntestazioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent IntestazioniRowDeleted(Me, New IntestazioniRowChangeEvent(CType(e.Row, IntestazioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent IntestazioniRowDeleting(Me, New IntestazioniRowChangeEvent(CType(e.Row, IntestazioniRow), e.Action))
        End Sub

        Public Sub RemoveIntestazioniRow(ByVal row As IntestazioniRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class IntestazioniRow
        Inherits DataRow

        Private tableIntestazioni As IntestazioniDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableIntestazioni = CType(Me.Table, IntestazioniDataTable)
        End Sub

        Public Property intAzienda() As String
            Get
                Try
                    Return CType(Me(Me.tableIntestazioni.intAziendaColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableIntestazioni.intAziendaColumn) = value
            End Set
        End Property

        Public Property intCodice() As String
            Get
                Return CType(Me(Me.tableIntestazioni.intCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableIntestazioni.intCodiceColumn) = value
            End Set
        End Property

        Public Property intData() As String
            Get
                Try
                    Return CType(Me(Me.tableIntestazioni.intDataColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableIntestazioni.intDataColumn) = value
            End Set
        End Property

        Public Property intDocumentoNumero() As String
            Get
                Try
                    Return CType(Me(Me.tableIntestazioni.intDocumentoNumeroColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableIntestazioni.intDocumentoNumeroColumn) = value
            End Set
        End Property

        Public Property intRevisioneNumero() As String
            Get
                Try
                    Return CType(Me(Me.tableIntestazioni.intRevisioneNumeroColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableIntestazioni.intRevisioneNumeroColumn) = value
            End Set
        End Property

        Public Property intFile() As String
            Get
                Try
                    Return CType(Me(Me.tableIntestazioni.intFileColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableIntestazioni.intFileColumn) = value
            End Set
        End Property

        Public Property intPercorso() As String
            Get
                Try
                    Return CType(Me(Me.tableIntestazioni.intPercorsoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableIntestazioni.intPercorsoColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class IntestazioniRowChangeEvent
        Inherits EventArgs

        Private eventRow As IntestazioniRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As IntestazioniRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As IntestazioniRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class DirettiveDataTable
        Inherits DataTable

        Private columndirId As DataColumn

        Private columndirOrdine As DataColumn

        Private columndirRiferimento As DataColumn

        Private columndirTipo As DataColumn

        Private columndirTitolo As DataColumn

        Friend Sub New()
            MyBase.New("Direttive")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property dirIdColumn() As DataColumn
            Get
                Return Me.columndirId
            End Get
        End Property

        Friend ReadOnly Property dirOrdineColumn() As DataColumn
            Get
                Return Me.columndirOrdine
            End Get
        End Property

        Friend ReadOnly Property dirRiferimentoColumn() As DataColumn
            Get
                Return Me.columndirRiferimento
            End Get
        End Property

        Friend ReadOnly Property dirTipoColumn() As DataColumn
            Get
                Return Me.columndirTipo
            End Get
        End Property

        Friend ReadOnly Property dirTitoloColumn() As DataColumn
            Get
                Return Me.columndirTitolo
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DirettiveRow
            Get
                Return CType(Me.Rows(index), DirettiveRow)
            End Get
        End Property

        Public Event DirettiveRowChanged As DirettiveRowChangeEventHandler
        Public Event DirettiveRowChanging As DirettiveRowChangeEventHandler
        Public Event DirettiveRowDeleted As DirettiveRowChangeEventHandler
        Public Event DirettiveRowDeleting As DirettiveRowChangeEventHandler

        Public Sub AddDirettiveRow(ByVal row As DirettiveRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBydirId(ByVal dirId As Integer) As DirettiveRow
            Return CType(Me.Rows.Find(New Object() {dirId}), DirettiveRow)
        End Function

        Friend Sub InitVars()
            Me.columndirId = Me.Columns("dirId")
            Me.columndirOrdine = Me.Columns("dirOrdine")
            Me.columndirRiferimento = Me.Columns("dirRiferimento")
            Me.columndirTipo = Me.Columns("dirTipo")
            Me.columndirTitolo = Me.Columns("dirTitolo")
        End Sub

        Private Sub InitClass()
            Me.columndirId = New DataColumn("dirId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndirId)
            Me.columndirOrdine = New DataColumn("dirOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndirOrdine)
            Me.columndirRiferimento = New DataColumn("dirRiferimento", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndirRiferimento)
            Me.columndirTipo = New DataColumn("dirTipo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndirTipo)
            Me.columndirTitolo = New DataColumn("dirTitolo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndirTitolo)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columndirId}, True))
            Me.columndirId.AutoIncrement = True
            Me.columndirId.AllowDBNull = False
            Me.columndirId.Unique = True
        End Sub

        Public Function NewDirettiveRow() As DirettiveRow
            Return CType(Me.NewRow, DirettiveRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DirettiveRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DirettiveRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DirettiveRowChanged(Me, New DirettiveRowChangeEvent(CType(e.Row, DirettiveRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DirettiveRowChanging(Me, New DirettiveRowChangeEvent(CType(e.Row, DirettiveRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DirettiveRowDeleted(Me, New DirettiveRowChangeEvent(CType(e.Row, DirettiveRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DirettiveRowDeleting(Me, New DirettiveRowChangeEvent(CType(e.Row, DirettiveRow), e.Action))
        End Sub

        Public Sub RemoveDirettiveRow(ByVal row As DirettiveRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class DirettiveRow
        Inherits DataRow

        Private tableDirettive As DirettiveDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableDirettive = CType(Me.Table, DirettiveDataTable)
        End Sub

        Public Property dirId() As Integer
            Get
                Return CType(Me(Me.tableDirettive.dirIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDirettive.dirIdColumn) = value
            End Set
        End Property

        Public Property dirOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDirettive.dirOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDirettive.dirOrdineColumn) = value
            End Set
        End Property

        Public Property dirRiferimento() As String
            Get
                Try
                    Return CType(Me(Me.tableDirettive.dirRiferimentoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDirettive.dirRiferimentoColumn) = value
            End Set
        End Property

        Public Property dirTipo() As String
            Get
                Try
                    Return CType(Me(Me.tableDirettive.dirTipoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDirettive.dirTipoColumn) = value
            End Set
        End Property

        Public Property dirTitolo() As String
            Get
                Try
                    Return CType(Me(Me.tableDirettive.dirTitoloColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDirettive.dirTitoloColumn) = value
            End Set
        End Property

        Public Function IsdirTipoNull() As Boolean
            Return Me.IsNull(Me.tableDirettive.dirTipoColumn)
        End Function
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class DirettiveRowChangeEvent
        Inherits EventArgs

        Private eventRow As DirettiveRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As DirettiveRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DirettiveRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class DisposizioniDataTable
        Inherits DataTable

        Private columndisId As DataColumn

        Private columndisOrdine As DataColumn

        Private columndisRiferimento As DataColumn

        Private columndisTipo As DataColumn

        Private columndisTitolo As DataColumn

        Friend Sub New()
            MyBase.New("Disposizioni")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property disIdColumn() As DataColumn
            Get
                Return Me.columndisId
            End Get
        End Property

        Friend ReadOnly Property disOrdineColumn() As DataColumn
            Get
                Return Me.columndisOrdine
            End Get
        End Property

        Friend ReadOnly Property disRiferimentoColumn() As DataColumn
            Get
                Return Me.columndisRiferimento
            End Get
        End Property

        Friend ReadOnly Property disTipoColumn() As DataColumn
            Get
                Return Me.columndisTipo
            End Get
        End Property

        Friend ReadOnly Property disTitoloColumn() As DataColumn
            Get
                Return Me.columndisTitolo
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DisposizioniRow
            Get
                Return CType(Me.Rows(index), DisposizioniRow)
            End Get
        End Property

        Public Event DisposizioniRowChanged As DisposizioniRowChangeEventHandler
        Public Event DisposizioniRowChanging As DisposizioniRowChangeEventHandler
        Public Event DisposizioniRowDeleted As DisposizioniRowChangeEventHandler
        Public Event DisposizioniRowDeleting As DisposizioniRowChangeEventHandler

        Public Sub AddDisposizioniRow(ByVal row As DisposizioniRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBydisId(ByVal disId As Integer) As DisposizioniRow
            Return CType(Me.Rows.Find(New Object() {disId}), DisposizioniRow)
        End Function

        Friend Sub InitVars()
            Me.columndisId = Me.Columns("disId")
            Me.columndisOrdine = Me.Columns("disOrdine")
            Me.columndisRiferimento = Me.Columns("disRiferimento")
            Me.columndisTipo = Me.Columns("disTipo")
            Me.columndisTitolo = Me.Columns("disTitolo")
        End Sub

        Private Sub InitClass()
            Me.columndisId = New DataColumn("disId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndisId)
            Me.columndisOrdine = New DataColumn("disOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndisOrdine)
            Me.columndisRiferimento = New DataColumn("disRiferimento", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndisRiferimento)
            Me.columndisTipo = New DataColumn("disTipo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndisTipo)
            Me.columndisTitolo = New DataColumn("disTitolo", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndisTitolo)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columndisId}, True))
            Me.columndisId.AutoIncrement = True
            Me.columndisId.AllowDBNull = False
            Me.columndisId.Unique = True
        End Sub

        Public Function NewDisposizioniRow() As DisposizioniRow
            Return CType(Me.NewRow, DisposizioniRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DisposizioniRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DisposizioniRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DisposizioniRowChanged(Me, New DisposizioniRowChangeEvent(CType(e.Row, DisposizioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DisposizioniRowChanging(Me, New DisposizioniRowChangeEvent(CType(e.Row, DisposizioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DisposizioniRowDeleted(Me, New DisposizioniRowChangeEvent(CType(e.Row, DisposizioniRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DisposizioniRowDeleting(Me, New DisposizioniRowChangeEvent(CType(e.Row, DisposizioniRow), e.Action))
        End Sub

        Public Sub RemoveDisposizioniRow(ByVal row As DisposizioniRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class DisposizioniRow
        Inherits DataRow

        Private tableDisposizioni As DisposizioniDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableDisposizioni = CType(Me.Table, DisposizioniDataTable)
        End Sub

        Public Property disId() As Integer
            Get
                Return CType(Me(Me.tableDisposizioni.disIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDisposizioni.disIdColumn) = value
            End Set
        End Property

        Public Property disOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDisposizioni.disOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDisposizioni.disOrdineColumn) = value
            End Set
        End Property

        Public Property disRiferimento() As String
            Get
                Try
                    Return CType(Me(Me.tableDisposizioni.disRiferimentoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDisposizioni.disRiferimentoColumn) = value
            End Set
        End Property

        Public Property disTipo() As String
            Get
                Try
                    Return CType(Me(Me.tableDisposizioni.disTipoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDisposizioni.disTipoColumn) = value
            End Set
        End Property

        Public Property disTitolo() As String
            Get
                Try
                    Return CType(Me(Me.tableDisposizioni.disTitoloColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDisposizioni.disTitoloColumn) = value
            End Set
        End Property

        Public Function IsdisTipoNull() As Boolean
            Return Me.IsNull(Me.tableDisposizioni.disTipoColumn)
        End Function
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class DisposizioniRowChangeEvent
        Inherits EventArgs

        Private eventRow As DisposizioniRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As DisposizioniRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DisposizioniRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArCriticitaTipologiaDataTable
        Inherits DataTable

        Private columnactTipo As DataColumn

        Private columncomCodice As DataColumn

        Friend Sub New()
            MyBase.New("ArCriticitaTipologia")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property actTipoColumn() As DataColumn
            Get
                Return Me.columnactTipo
            End Get
        End Property

        Friend ReadOnly Property comCodiceColumn() As DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArCriticitaTipologiaRow
            Get
                Return CType(Me.Rows(index), ArCriticitaTipologiaRow)
            End Get
        End Property

        Public Event ArCriticitaTipologiaRowChanged As ArCriticitaTipologiaRowChangeEventHandler
        Public Event ArCriticitaTipologiaRowChanging As ArCriticitaTipologiaRowChangeEventHandler
        Public Event ArCriticitaTipologiaRowDeleted As ArCriticitaTipologiaRowChangeEventHandler
        Public Event ArCriticitaTipologiaRowDeleting As ArCriticitaTipologiaRowChangeEventHandler

        Public Sub AddArCriticitaTipologiaRow(ByVal row As ArCriticitaTipologiaRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBycomCodice(ByVal comCodice As String) As ArCriticitaTipologiaRow
            Return CType(Me.Rows.Find(New Object() {comCodice}), ArCriticitaTipologiaRow)
        End Function

        Friend Sub InitVars()
            Me.columnactTipo = Me.Columns("actTipo")
            Me.columncomCodice = Me.Columns("comCodice")
        End Sub

        Private Sub InitClass()
            Me.columnactTipo = New DataColumn("actTipo", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnactTipo)
            Me.columncomCodice = New DataColumn("comCodice", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columncomCodice)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columncomCodice}, True))
            Me.columncomCodice.AllowDBNull = False
            Me.columncomCodice.Unique = True
        End Sub

        Public Function NewArCriticitaTipologiaRow() As ArCriticitaTipologiaRow
            Return CType(Me.NewRow, ArCriticitaTipologiaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ArCriticitaTipologiaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ArCriticitaTipologiaRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArCriticitaTipologiaRowChanged(Me, New ArCriticitaTipologiaRowChangeEvent(CType(e.Row, ArCriticitaTipologiaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ArCriticitaTipologiaRowChanging(Me, New ArCriticitaTipologiaRowChangeEvent(CType(e.Row, ArCriticitaTipologiaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ArCriticitaTipologiaRowDeleted(Me, New ArCriticitaTipologiaRowChangeEvent(CType(e.Row, ArCriticitaTipologiaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ArCriticitaTipologiaRowDeleting(Me, New ArCriticitaTipologiaRowChangeEvent(CType(e.Row, ArCriticitaTipologiaRow), e.Action))
        End Sub

        Public Sub RemoveArCriticitaTipologiaRow(ByVal row As ArCriticitaTipologiaRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArCriticitaTipologiaRow
        Inherits DataRow

        Private tableArCriticitaTipologia As ArCriticitaTipologiaDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableArCriticitaTipologia = CType(Me.Table, ArCriticitaTipologiaDataTable)
        End Sub

        Public Property actTipo() As Integer
            Get
                Try
                    Return CType(Me(Me.tableArCriticitaTipologia.actTipoColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableArCriticitaTipologia.actTipoColumn) = value
            End Set
        End Property

        Public Property comCodice() As String
            Get
                Return CType(Me(Me.tableArCriticitaTipologia.comCodiceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableArCriticitaTipologia.comCodiceColumn) = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class ArCriticitaTipologiaRowChangeEvent
        Inherits EventArgs

        Private eventRow As ArCriticitaTipologiaRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ArCriticitaTipologiaRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ArCriticitaTipologiaRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class DocumentiAllegatiDataTable
        Inherits DataTable

        Private columndalDescrizione As DataColumn

        Private columndalFile As DataColumn

        Private columndalId As DataColumn

        Private columndalNote As DataColumn

        Private columndalOrdine As DataColumn

        Private columndalPercorso As DataColumn

        Private columndalSupA As DataColumn

        Private columndalSupB As DataColumn

        Private columndalSupC As DataColumn

        Private columndalSupD As DataColumn

        Private columndalSupE As DataColumn

        Friend Sub New()
            MyBase.New("DocumentiAllegati")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property dalDescrizioneColumn() As DataColumn
            Get
                Return Me.columndalDescrizione
            End Get
        End Property

        Friend ReadOnly Property dalFileColumn() As DataColumn
            Get
                Return Me.columndalFile
            End Get
        End Property

        Friend ReadOnly Property dalIdColumn() As DataColumn
            Get
                Return Me.columndalId
            End Get
        End Property

        Friend ReadOnly Property dalNoteColumn() As DataColumn
            Get
                Return Me.columndalNote
            End Get
        End Property

        Friend ReadOnly Property dalOrdineColumn() As DataColumn
            Get
                Return Me.columndalOrdine
            End Get
        End Property

        Friend ReadOnly Property dalPercorsoColumn() As DataColumn
            Get
                Return Me.columndalPercorso
            End Get
        End Property

        Friend ReadOnly Property dalSupAColumn() As DataColumn
            Get
                Return Me.columndalSupA
            End Get
        End Property

        Friend ReadOnly Property dalSupBColumn() As DataColumn
            Get
                Return Me.columndalSupB
            End Get
        End Property

        Friend ReadOnly Property dalSupCColumn() As DataColumn
            Get
                Return Me.columndalSupC
            End Get
        End Property

        Friend ReadOnly Property dalSupDColumn() As DataColumn
            Get
                Return Me.columndalSupD
            End Get
        End Property

        Friend ReadOnly Property dalSupEColumn() As DataColumn
            Get
                Return Me.columndalSupE
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DocumentiAllegatiRow
            Get
                Return CType(Me.Rows(index), DocumentiAllegatiRow)
            End Get
        End Property

        Public Event DocumentiAllegatiRowChanged As DocumentiAllegatiRowChangeEventHandler
        Public Event DocumentiAllegatiRowChanging As DocumentiAllegatiRowChangeEventHandler
        Public Event DocumentiAllegatiRowDeleted As DocumentiAllegatiRowChangeEventHandler
        Public Event DocumentiAllegatiRowDeleting As DocumentiAllegatiRowChangeEventHandler

        Public Sub AddDocumentiAllegatiRow(ByVal row As DocumentiAllegatiRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBydalId(ByVal dalId As Integer) As DocumentiAllegatiRow
            Return CType(Me.Rows.Find(New Object() {dalId}), DocumentiAllegatiRow)
        End Function

        Friend Sub InitVars()
            Me.columndalDescrizione = Me.Columns("dalDescrizione")
            Me.columndalFile = Me.Columns("dalFile")
            Me.columndalId = Me.Columns("dalId")
            Me.columndalNote = Me.Columns("dalNote")
            Me.columndalOrdine = Me.Columns("dalOrdine")
            Me.columndalPercorso = Me.Columns("dalPercorso")
            Me.columndalSupA = Me.Columns("dalSupA")
            Me.columndalSupB = Me.Columns("dalSupB")
            Me.columndalSupC = Me.Columns("dalSupC")
            Me.columndalSupD = Me.Columns("dalSupD")
            Me.columndalSupE = Me.Columns("dalSupE")
        End Sub

        Private Sub InitClass()
            Me.columndalDescrizione = New DataColumn("dalDescrizione", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalDescrizione)
            Me.columndalFile = New DataColumn("dalFile", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalFile)
            Me.columndalId = New DataColumn("dalId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalId)
            Me.columndalNote = New DataColumn("dalNote", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalNote)
            Me.columndalOrdine = New DataColumn("dalOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalOrdine)
            Me.columndalPercorso = New DataColumn("dalPercorso", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalPercorso)
            Me.columndalSupA = New DataColumn("dalSupA", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalSupA)
            Me.columndalSupB = New DataColumn("dalSupB", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalSupB)
            Me.columndalSupC = New DataColumn("dalSupC", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalSupC)
            Me.columndalSupD = New DataColumn("dalSupD", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalSupD)
            Me.columndalSupE = New DataColumn("dalSupE", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndalSupE)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columndalId}, True))
            Me.columndalId.AutoIncrement = True
            Me.columndalId.AllowDBNull = False
            Me.columndalId.Unique = True
        End Sub

        Public Function NewDocumentiAllegatiRow() As DocumentiAllegatiRow
            Return CType(Me.NewRow, DocumentiAllegatiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocumentiAllegatiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DocumentiAllegatiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DocumentiAllegatiRowChanged(Me, New DocumentiAllegatiRowChangeEvent(CType(e.Row, DocumentiAllegatiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DocumentiAllegatiRowChanging(Me, New DocumentiAllegatiRowChangeEvent(CType(e.Row, DocumentiAllegatiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DocumentiAllegatiRowDeleted(Me, New DocumentiAllegatiRowChangeEvent(CType(e.Row, DocumentiAllegatiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DocumentiAllegatiRowDeleting(Me, New DocumentiAllegatiRowChangeEvent(CType(e.Row, DocumentiAllegatiRow), e.Action))
        End Sub

        Public Sub RemoveDocumentiAllegatiRow(ByVal row As DocumentiAllegatiRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class DocumentiAllegatiRow
        Inherits DataRow

        Private tableDocumentiAllegati As DocumentiAllegatiDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocumentiAllegati = CType(Me.Table, DocumentiAllegatiDataTable)
        End Sub

        Public Property dalDescrizione() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalDescrizioneColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalDescrizioneColumn) = value
            End Set
        End Property

        Public Property dalFile() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalFileColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalFileColumn) = value
            End Set
        End Property

        Public Property dalId() As Integer
            Get
                Return CType(Me(Me.tableDocumentiAllegati.dalIdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDocumentiAllegati.dalIdColumn) = value
            End Set
        End Property

        Public Property dalNote() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalNoteColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalNoteColumn) = value
            End Set
        End Property

        Public Property dalOrdine() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalOrdineColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDocumentiAllegati.dalOrdineColumn) = value
            End Set
        End Property

        Public Property dalPercorso() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalPercorsoColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalPercorsoColumn) = value
            End Set
        End Property

        Public Property dalSupA() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalSupAColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalSupAColumn) = value
            End Set
        End Property

        Public Property dalSupB() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalSupBColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalSupBColumn) = value
            End Set
        End Property

        Public Property dalSupC() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalSupCColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalSupCColumn) = value
            End Set
        End Property

        Public Property dalSupD() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalSupDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalSupDColumn) = value
            End Set
        End Property

        Public Property dalSupE() As String
            Get
                Try
                    Return CType(Me(Me.tableDocumentiAllegati.dalSupEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDocumentiAllegati.dalSupEColumn) = value
            End Set
        End Property

        Public Function IsdalSupANull() As Boolean
            Return Me.IsNull(Me.tableDocumentiAllegati.dalSupAColumn)
        End Function

        Public Function IsdalSupBNull() As Boolean
            Return Me.IsNull(Me.tableDocumentiAllegati.dalSupBColumn)
        End Function

        Public Function IsdalSupCNull() As Boolean
            Return Me.IsNull(Me.tableDocumentiAllegati.dalSupCColumn)
        End Function

        Public Function IsdalSupDNull() As Boolean
            Return Me.IsNull(Me.tableDocumentiAllegati.dalSupDColumn)
        End Function

        Public Function IsdalSupENull() As Boolean
            Return Me.IsNull(Me.tableDocumentiAllegati.dalSupEColumn)
        End Function
    End Class

    <System.Diagnostics.DebuggerStepThrough()> Public Class DocumentiAllegatiRowChangeEvent
        Inherits EventArgs

        Private eventRow As DocumentiAllegatiRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As DocumentiAllegatiRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As DocumentiAllegatiRow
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

    <System.Diagnostics.DebuggerStepThrough()> Public Class ToDoDataTable
        Inherits DataTable

        Private columntdlAssegnatoA As DataColumn

        Private columntdlDataCompletamento As DataColumn

        Private columntdlDataInserimento As DataColumn

        Private columntdlDescrizione As DataColumn

        Private columntdlId As DataColumn

        Private columntdlInseritoDa As DataColumn

        Private columntdlNote As DataColumn

        Private columntdlOrdine As DataColumn

        Private columntdlStato As DataColumn

        Private columntdlSupA As DataColumn

        Private columntdlSupB As DataColumn

        Private columntdlSupC As DataColumn

        Private columntdlSupD As DataColumn

        Private columntdlSupE As DataColumn

        Private columntdlTipologia As DataColumn

        Friend Sub New()
            MyBase.New("ToDo")
            Me.InitClass()
        End Sub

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

        Friend ReadOnly Property tdlAssegnatoAColumn() As DataColumn
            Get
                Return Me.columntdlAssegnatoA
            End Get
        End Property

        Friend ReadOnly Property tdlDataCompletamentoColumn() As DataColumn
            Get
                Return Me.columntdlDataCompletamento
            End Get
        End Property

        Friend ReadOnly Property tdlDataInserimentoColumn() As DataColumn
            Get
                Return Me.columntdlDataInserimento
            End Get
        End Property

        Friend ReadOnly Property tdlDescrizioneColumn() As DataColumn
            Get
                Return Me.columntdlDescrizione
            End Get
        End Property

        Friend ReadOnly Property tdlIdColumn() As DataColumn
            Get
                Return Me.columntdlId
            End Get
        End Property

        Friend ReadOnly Property tdlInseritoDaColumn() As DataColumn
            Get
                Return Me.columntdlInseritoDa
            End Get
        End Property

        Friend ReadOnly Property tdlNoteColumn() As DataColumn
            Get
                Return Me.columntdlNote
            End Get
        End Property

        Friend ReadOnly Property tdlOrdineColumn() As DataColumn
            Get
                Return Me.columntdlOrdine
            End Get
        End Property

        Friend ReadOnly Property tdlStatoColumn() As DataColumn
            Get
                Return Me.columntdlStato
            End Get
        End Property

        Friend ReadOnly Property tdlSupAColumn() As DataColumn
            Get
                Return Me.columntdlSupA
            End Get
        End Property

        Friend ReadOnly Property tdlSupBColumn() As DataColumn
            Get
                Return Me.columntdlSupB
            End Get
        End Property

        Friend ReadOnly Property tdlSupCColumn() As DataColumn
            Get
                Return Me.columntdlSupC
            End Get
        End Property

        Friend ReadOnly Property tdlSupDColumn() As DataColumn
            Get
                Return Me.columntdlSupD
            End Get
        End Property

        Friend ReadOnly Property tdlSupEColumn() As DataColumn
            Get
                Return Me.columntdlSupE
            End Get
        End Property

        Friend ReadOnly Property tdlTipologiaColumn() As DataColumn
            Get
                Return Me.columntdlTipologia
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ToDoRow
            Get
                Return CType(Me.Rows(index), ToDoRow)
            End Get
        End Property

        Public Event ToDoRowChanged As ToDoRowChangeEventHandler
        Public Event ToDoRowChanging As ToDoRowChangeEventHandler
        Public Event ToDoRowDeleted As ToDoRowChangeEventHandler
        Public Event ToDoRowDeleting As ToDoRowChangeEventHandler

        Public Sub AddToDoRow(ByVal row As ToDoRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBytdlId(ByVal tdlId As Integer) As ToDoRow
            Return CType(Me.Rows.Find(New Object() {tdlId}), ToDoRow)
        End Function

        Friend Sub InitVars()
            Me.columntdlAssegnatoA = Me.Columns("tdlAssegnatoA")
            Me.columntdlDataCompletamento = Me.Columns("tdlDataCompletamento")
            Me.columntdlDataInserimento = Me.Columns("tdlDataInserimento")
            Me.columntdlDescrizione = Me.Columns("tdlDescrizione")
            Me.columntdlId = Me.Columns("tdlId")
            Me.columntdlInseritoDa = Me.Columns("tdlInseritoDa")
            Me.columntdlNote = Me.Columns("tdlNote")
            Me.columntdlOrdine = Me.Columns("tdlOrdine")
            Me.columntdlStato = Me.Columns("tdlStato")
            Me.columntdlSupA = Me.Columns("tdlSupA")
            Me.columntdlSupB = Me.Columns("tdlSupB")
            Me.columntdlSupC = Me.Columns("tdlSupC")
            Me.columntdlSupD = Me.Columns("tdlSupD")
            Me.columntdlSupE = Me.Columns("tdlSupE")
            Me.columntdlTipologia = Me.Columns("tdlTipologia")
        End Sub

        Private Sub InitClass()
            Me.columntdlAssegnatoA = New DataColumn("tdlAssegnatoA", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlAssegnatoA)
            Me.columntdlDataCompletamento = New DataColumn("tdlDataCompletamento", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlDataCompletamento)
            Me.columntdlDataInserimento = New DataColumn("tdlDataInserimento", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlDataInserimento)
            Me.columntdlDescrizione = New DataColumn("tdlDescrizione", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlDescrizione)
            Me.columntdlId = New DataColumn("tdlId", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlId)
            Me.columntdlInseritoDa = New DataColumn("tdlInseritoDa", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlInseritoDa)
            Me.columntdlNote = New DataColumn("tdlNote", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlNote)
            Me.columntdlOrdine = New DataColumn("tdlOrdine", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlOrdine)
            Me.columntdlStato = New DataColumn("tdlStato", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlStato)
            Me.columntdlSupA = New DataColumn("tdlSupA", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlSupA)
            Me.columntdlSupB = New DataColumn("tdlSupB", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlSupB)
            Me.columntdlSupC = New DataColumn("tdlSupC", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlSupC)
            Me.columntdlSupD = New DataColumn("tdlSupD", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlSupD)
            Me.columntdlSupE = New DataColumn("tdlSupE", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlSupE)
            Me.columntdlTipologia = New DataColumn("tdlTipologia", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntdlTipologia)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columntdlId}, True))
            Me.columntdlId.AutoIncrement = True
            Me.columntdlId.AllowDBNull = False
            Me.columntdlId.Unique = True
        End Sub

        Public Function NewToDoRow() As ToDoRow
            Return CType(Me.NewRow, ToDoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ToDoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ToDoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ToDoRowChanged(Me, New ToDoRowChangeEvent(CType(e.Row, ToDoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ToDoRowChanging(Me, New ToDoRowChangeEvent(CType(e.Row, ToDoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ToDoRowDeleted(Me, New ToDoRowChangeEvent(CType(e.Row, ToDoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ToDoRowDeleting(Me, New ToDoRowChangeEvent(CType(e.Row, ToDoRow), e.Action))
        End Sub

        Public Sub RemoveToDoRow(ByVal row As ToDoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    Partial Public Class ToDoRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableToDo = CType(Me.Table, ToDoDataTable)
        End Sub
    End Class
End Class
