Partial Public Class XModulo
    Inherits Global.System.Data.DataSet
    
    Partial Public Class NormeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event NormeRowChanging As NormeRowChangeEventHandler
        
        Public Event NormeRowDeleted As NormeRowChangeEventHandler
        
        Public Event NormeRowDeleting As NormeRowChangeEventHandler
        
        Public Event NormeRowChanged As NormeRowChangeEventHandler
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NormeRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NormeRowChanged(Me, New NormeRowChangeEvent(CType(e.Row,NormeRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NormeRowChanging(Me, New NormeRowChangeEvent(CType(e.Row,NormeRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NormeRowDeleted(Me, New NormeRowChangeEvent(CType(e.Row,NormeRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NormeRowDeleting(Me, New NormeRowChangeEvent(CType(e.Row,NormeRow), e.Action))
        End Sub
        
        Public Sub RemoveNormeRow(ByVal row As NormeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class NormeRow
        Inherits Global.System.Data.DataRow
        
        Private tableNorme As NormeDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNorme = CType(Me.Table,NormeDataTable)
        End Sub
        
        Public Property norAnno() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norAnnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norAnnoColumn) = value
            End Set
        End Property
        
        Public Property norCorrispondenza() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norCorrispondenzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norCorrispondenzaColumn) = value
            End Set
        End Property
        
        Public Property norDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norDescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norDescrizioneColumn) = value
            End Set
        End Property
        
        Public Property norEn() As String
            Get
                Return CType(Me(Me.tableNorme.norEnColumn),String)
            End Get
            Set
                Me(Me.tableNorme.norEnColumn) = value
            End Set
        End Property
        
        Public Property norIso() As String
            Get
                Return CType(Me(Me.tableNorme.norIsoColumn),String)
            End Get
            Set
                Me(Me.tableNorme.norIsoColumn) = value
            End Set
        End Property
        
        Public Property norNumero() As String
            Get
                Return CType(Me(Me.tableNorme.norNumeroColumn),String)
            End Get
            Set
                Me(Me.tableNorme.norNumeroColumn) = value
            End Set
        End Property
        
        Public Property norRevisione() As String
            Get
                Return CType(Me(Me.tableNorme.norRevisioneColumn),String)
            End Get
            Set
                Me(Me.tableNorme.norRevisioneColumn) = value
            End Set
        End Property
        
        Public Property norTipoNorma() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norTipoNormaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norTipoNormaColumn) = value
            End Set
        End Property
        
        Public Property norTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norTitoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norTitoloColumn) = value
            End Set
        End Property
        
        Public Property norUnicei() As String
            Get
                Return CType(Me(Me.tableNorme.norUniceiColumn),String)
            End Get
            Set
                Me(Me.tableNorme.norUniceiColumn) = value
            End Set
        End Property
        
        Public Property norOrdinamentoDue() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norOrdinamentoDueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norOrdinamentoDueColumn) = value
            End Set
        End Property
        
        Public Property norOrdinamentoTre() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norOrdinamentoTreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norOrdinamentoTreColumn) = value
            End Set
        End Property
        
        Public Property norOrdinamentoUno() As String
            Get
                Try 
                    Return CType(Me(Me.tableNorme.norOrdinamentoUnoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNorme.norOrdinamentoUnoColumn) = value
            End Set
        End Property
        
        Public Function IsnorAnnoNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norAnnoColumn)
        End Function
        
        Public Sub SetnorAnnoNull()
            Me(Me.tableNorme.norAnnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnorCorrispondenzaNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norCorrispondenzaColumn)
        End Function
        
        Public Sub SetnorCorrispondenzaNull()
            Me(Me.tableNorme.norCorrispondenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnorDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norDescrizioneColumn)
        End Function
        
        Public Sub SetnorDescrizioneNull()
            Me(Me.tableNorme.norDescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnorTipoNormaNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norTipoNormaColumn)
        End Function
        
        Public Sub SetnorTipoNormaNull()
            Me(Me.tableNorme.norTipoNormaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnorTitoloNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norTitoloColumn)
        End Function
        
        Public Sub SetnorTitoloNull()
            Me(Me.tableNorme.norTitoloColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnorOrdinamentoDueNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norOrdinamentoDueColumn)
        End Function
        
        Public Sub SetnorOrdinamentoDueNull()
            Me(Me.tableNorme.norOrdinamentoDueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnorOrdinamentoTreNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norOrdinamentoTreColumn)
        End Function
        
        Public Sub SetnorOrdinamentoTreNull()
            Me(Me.tableNorme.norOrdinamentoTreColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsnorOrdinamentoUnoNull() As Boolean
            Return Me.IsNull(Me.tableNorme.norOrdinamentoUnoColumn)
        End Function
        
        Public Sub SetnorOrdinamentoUnoNull()
            Me(Me.tableNorme.norOrdinamentoUnoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function GetNormeParagrafiRows() As NormeParagrafiRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NormeNormeParagrafi")),NormeParagrafiRow())
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class NormeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NormeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As NormeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As NormeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub AiutiCompilativiRowChangeEventHandler(ByVal sender As Object, ByVal e As AiutiCompilativiRowChangeEvent)
    
    Public Delegate Sub AiutiValutativiRowChangeEventHandler(ByVal sender As Object, ByVal e As AiutiValutativiRowChangeEvent)
    
    Public Delegate Sub AllegatiRowChangeEventHandler(ByVal sender As Object, ByVal e As AllegatiRowChangeEvent)
    
    Public Delegate Sub CapitoliCompilativiRowChangeEventHandler(ByVal sender As Object, ByVal e As CapitoliCompilativiRowChangeEvent)
    
    Public Delegate Sub CapitoliValutativiRowChangeEventHandler(ByVal sender As Object, ByVal e As CapitoliValutativiRowChangeEvent)
    
    Public Delegate Sub CommiRowChangeEventHandler(ByVal sender As Object, ByVal e As CommiRowChangeEvent)
    
    Public Delegate Sub DatiModuloRowChangeEventHandler(ByVal sender As Object, ByVal e As DatiModuloRowChangeEvent)
    
    Public Delegate Sub ElementiCompilativiRowChangeEventHandler(ByVal sender As Object, ByVal e As ElementiCompilativiRowChangeEvent)
    
    Public Delegate Sub ElementiMultipliRowChangeEventHandler(ByVal sender As Object, ByVal e As ElementiMultipliRowChangeEvent)
    
    Public Delegate Sub ElementiValutativiRowChangeEventHandler(ByVal sender As Object, ByVal e As ElementiValutativiRowChangeEvent)
    
    Public Delegate Sub EsempiRowChangeEventHandler(ByVal sender As Object, ByVal e As EsempiRowChangeEvent)
    
    Public Delegate Sub NormeParagrafiRowChangeEventHandler(ByVal sender As Object, ByVal e As NormeParagrafiRowChangeEvent)
    
    Public Delegate Sub NormeParagrafi_RequisitiCompilativiRowChangeEventHandler(ByVal sender As Object, ByVal e As NormeParagrafi_RequisitiCompilativiRowChangeEvent)
    
    Public Delegate Sub NormeParagrafi_RequisitiValutativiRowChangeEventHandler(ByVal sender As Object, ByVal e As NormeParagrafi_RequisitiValutativiRowChangeEvent)
    
    Public Delegate Sub NormeRowChangeEventHandler(ByVal sender As Object, ByVal e As NormeRowChangeEvent)
    
    Public Delegate Sub ParagrafiRowChangeEventHandler(ByVal sender As Object, ByVal e As ParagrafiRowChangeEvent)
    
    Public Delegate Sub RequisitiCompilativiRowChangeEventHandler(ByVal sender As Object, ByVal e As RequisitiCompilativiRowChangeEvent)
    
    Public Delegate Sub RequisitiValutativiRowChangeEventHandler(ByVal sender As Object, ByVal e As RequisitiValutativiRowChangeEvent)
    
    Public Delegate Sub RisposteMultipleRowChangeEventHandler(ByVal sender As Object, ByVal e As RisposteMultipleRowChangeEvent)
    
    Public Delegate Sub SezioniRowChangeEventHandler(ByVal sender As Object, ByVal e As SezioniRowChangeEvent)
    
    Public Delegate Sub VariabiliRowChangeEventHandler(ByVal sender As Object, ByVal e As VariabiliRowChangeEvent)
    
End Class
