Option Strict Off
Option Explicit On

Partial Public Class XSalvataggio
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ToDoRow
        Inherits Global.System.Data.DataRow
        
        Private tableToDo As ToDoDataTable
        
        Public Property tdlAssegnatoA() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlAssegnatoAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlAssegnatoAColumn) = value
            End Set
        End Property
        
        Public Property tdlDataCompletamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlDataCompletamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlDataCompletamentoColumn) = value
            End Set
        End Property
        
        Public Property tdlDataInserimento() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlDataInserimentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlDataInserimentoColumn) = value
            End Set
        End Property
        
        Public Property tdlDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlDescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlDescrizioneColumn) = value
            End Set
        End Property
        
        Public Property tdlId() As Integer
            Get
                Return CType(Me(Me.tableToDo.tdlIdColumn),Integer)
            End Get
            Set
                Me(Me.tableToDo.tdlIdColumn) = value
            End Set
        End Property
        
        Public Property tdlInseritoDa() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlInseritoDaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlInseritoDaColumn) = value
            End Set
        End Property
        
        Public Property tdlNote() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlNoteColumn) = value
            End Set
        End Property
        
        Public Property tdlOrdine() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlOrdineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlOrdineColumn) = value
            End Set
        End Property
        
        Public Property tdlStato() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlStatoColumn) = value
            End Set
        End Property
        
        Public Property tdlSupA() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlSupAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlSupAColumn) = value
            End Set
        End Property
        
        Public Property tdlSupB() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlSupBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlSupBColumn) = value
            End Set
        End Property
        
        Public Property tdlSupC() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlSupCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlSupCColumn) = value
            End Set
        End Property
        
        Public Property tdlSupD() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlSupDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlSupDColumn) = value
            End Set
        End Property
        
        Public Property tdlSupE() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlSupEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlSupEColumn) = value
            End Set
        End Property
        
        Public Property tdlTipologia() As String
            Get
                Try 
                    Return CType(Me(Me.tableToDo.tdlTipologiaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableToDo.tdlTipologiaColumn) = value
            End Set
        End Property
        
        Public Function IstdlAssegnatoANull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlAssegnatoAColumn)
        End Function
        
        Public Sub SettdlAssegnatoANull()
            Me(Me.tableToDo.tdlAssegnatoAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlDataCompletamentoNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlDataCompletamentoColumn)
        End Function
        
        Public Sub SettdlDataCompletamentoNull()
            Me(Me.tableToDo.tdlDataCompletamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlDataInserimentoNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlDataInserimentoColumn)
        End Function
        
        Public Sub SettdlDataInserimentoNull()
            Me(Me.tableToDo.tdlDataInserimentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlDescrizioneColumn)
        End Function
        
        Public Sub SettdlDescrizioneNull()
            Me(Me.tableToDo.tdlDescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlInseritoDaNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlInseritoDaColumn)
        End Function
        
        Public Sub SettdlInseritoDaNull()
            Me(Me.tableToDo.tdlInseritoDaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlNoteNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlNoteColumn)
        End Function
        
        Public Sub SettdlNoteNull()
            Me(Me.tableToDo.tdlNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlOrdineNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlOrdineColumn)
        End Function
        
        Public Sub SettdlOrdineNull()
            Me(Me.tableToDo.tdlOrdineColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlStatoNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlStatoColumn)
        End Function
        
        Public Sub SettdlStatoNull()
            Me(Me.tableToDo.tdlStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlSupANull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlSupAColumn)
        End Function
        
        Public Sub SettdlSupANull()
            Me(Me.tableToDo.tdlSupAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlSupBNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlSupBColumn)
        End Function
        
        Public Sub SettdlSupBNull()
            Me(Me.tableToDo.tdlSupBColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlSupCNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlSupCColumn)
        End Function
        
        Public Sub SettdlSupCNull()
            Me(Me.tableToDo.tdlSupCColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlSupDNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlSupDColumn)
        End Function
        
        Public Sub SettdlSupDNull()
            Me(Me.tableToDo.tdlSupDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlSupENull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlSupEColumn)
        End Function
        
        Public Sub SettdlSupENull()
            Me(Me.tableToDo.tdlSupEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IstdlTipologiaNull() As Boolean
            Return Me.IsNull(Me.tableToDo.tdlTipologiaColumn)
        End Function
        
        Public Sub SettdlTipologiaNull()
            Me(Me.tableToDo.tdlTipologiaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ToDoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ToDoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ToDoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ToDoRow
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
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class ArCriticitaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnarcClasseCl As Global.System.Data.DataColumn
        
        Private columnarcCommenti As Global.System.Data.DataColumn
        
        Private columnarcEvitabilitaAv As Global.System.Data.DataColumn
        
        Private columnarcFrequenzaFr As Global.System.Data.DataColumn
        
        Private columnarcGravitaSe As Global.System.Data.DataColumn
        
        Private columnarcId As Global.System.Data.DataColumn
        
        Private columnarcMisureSicurezza As Global.System.Data.DataColumn
        
        Private columnarcNote As Global.System.Data.DataColumn
        
        Private columnarcNoteNum As Global.System.Data.DataColumn
        
        Private columnarcOrdine As Global.System.Data.DataColumn
        
        Private columnarcPericolo As Global.System.Data.DataColumn
        
        Private columnarcPerNo As Global.System.Data.DataColumn
        
        Private columnarcProbabilitaPr As Global.System.Data.DataColumn
        
        Private columnarcSerNo As Global.System.Data.DataColumn
        
        Private columnarcSicurezzaAdeguata As Global.System.Data.DataColumn
        
        Private columncomCodice As Global.System.Data.DataColumn
        
        Private columnarcRischiResidui As Global.System.Data.DataColumn
        
        Private columnarcRischiResiduiCommento As Global.System.Data.DataColumn
        
        Private columnarcClasseClColoreIn As Global.System.Data.DataColumn
        
        Private columnarcClasseClColoreOut As Global.System.Data.DataColumn
        
        Private columnarcClasseClColorePl As Global.System.Data.DataColumn
        
        Private columnarcClasseClColoreSil As Global.System.Data.DataColumn
        
        Private columnarcClasseClDescrizioneIn As Global.System.Data.DataColumn
        
        Private columnarcClasseClDescrizioneOut As Global.System.Data.DataColumn
        
        Private columnarcClasseClDescrizionePl As Global.System.Data.DataColumn
        
        Private columnarcClasseClDescrizioneSil As Global.System.Data.DataColumn
        
        Private columnarcClasseClIn As Global.System.Data.DataColumn
        
        Private columnarcClasseClOut As Global.System.Data.DataColumn
        
        Private columnarcClasseClPl As Global.System.Data.DataColumn
        
        Private columnarcClasseClSil As Global.System.Data.DataColumn
        
        Private columnarcEvitabilitaAvIn As Global.System.Data.DataColumn
        
        Private columnarcEvitabilitaAvOut As Global.System.Data.DataColumn
        
        Private columnarcEvitabilitaAvPl As Global.System.Data.DataColumn
        
        Private columnarcEvitabilitaAvSil As Global.System.Data.DataColumn
        
        Private columnarcFasiDiVita As Global.System.Data.DataColumn
        
        Private columnarcFrequenzaFrIn As Global.System.Data.DataColumn
        
        Private columnarcFrequenzaFrOut As Global.System.Data.DataColumn
        
        Private columnarcFrequenzaFrPl As Global.System.Data.DataColumn
        
        Private columnarcFrequenzaFrSil As Global.System.Data.DataColumn
        
        Private columnarcGravitaSeIn As Global.System.Data.DataColumn
        
        Private columnarcGravitaSeOut As Global.System.Data.DataColumn
        
        Private columnarcGravitaSePl As Global.System.Data.DataColumn
        
        Private columnarcGravitaSeSil As Global.System.Data.DataColumn
        
        Private columnarcLocazionePericolo As Global.System.Data.DataColumn
        
        Private columnarcPersoneEsposte As Global.System.Data.DataColumn
        
        Private columnarcProbabilitaPrIn As Global.System.Data.DataColumn
        
        Private columnarcProbabilitaPrOut As Global.System.Data.DataColumn
        
        Private columnarcProbabilitaPrPl As Global.System.Data.DataColumn
        
        Private columnarcProbabilitaPrSil As Global.System.Data.DataColumn
        
        Private columnarcTempIntA As Global.System.Data.DataColumn
        
        Private columnarcTempIntB As Global.System.Data.DataColumn
        
        Private columnarcTempIntC As Global.System.Data.DataColumn
        
        Private columnarcTempIntD As Global.System.Data.DataColumn
        
        Private columnarcTempIntE As Global.System.Data.DataColumn
        
        Private columnarcTempStrA As Global.System.Data.DataColumn
        
        Private columnarcTempStrB As Global.System.Data.DataColumn
        
        Private columnarcTempStrC As Global.System.Data.DataColumn
        
        Private columnarcTempStrD As Global.System.Data.DataColumn
        
        Private columnarcTempStrE As Global.System.Data.DataColumn
        
        Public Event ArCriticitaRowChanged As ArCriticitaRowChangeEventHandler
        
        Public Event ArCriticitaRowChanging As ArCriticitaRowChangeEventHandler
        
        Public Event ArCriticitaRowDeleted As ArCriticitaRowChangeEventHandler
        
        Public Event ArCriticitaRowDeleting As ArCriticitaRowChangeEventHandler
        
        Friend  Sub New()
            MyBase.New("ArCriticita")
            Me.InitClass
        End Sub
        
        Friend  Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive<>table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString<>table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace<>table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseCl
            End Get
        End Property
        
        Friend ReadOnly Property arcCommentiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcCommenti
            End Get
        End Property
        
        Friend ReadOnly Property arcEvitabilitaAvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcEvitabilitaAv
            End Get
        End Property
        
        Friend ReadOnly Property arcFrequenzaFrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcFrequenzaFr
            End Get
        End Property
        
        Friend ReadOnly Property arcGravitaSeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcGravitaSe
            End Get
        End Property
        
        Friend ReadOnly Property arcIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcId
            End Get
        End Property
        
        Friend ReadOnly Property arcMisureSicurezzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcMisureSicurezza
            End Get
        End Property
        
        Friend ReadOnly Property arcNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcNote
            End Get
        End Property
        
        Friend ReadOnly Property arcNoteNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcNoteNum
            End Get
        End Property
        
        Friend ReadOnly Property arcOrdineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcOrdine
            End Get
        End Property
        
        Friend ReadOnly Property arcPericoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcPericolo
            End Get
        End Property
        
        Friend ReadOnly Property arcPerNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcPerNo
            End Get
        End Property
        
        Friend ReadOnly Property arcProbabilitaPrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcProbabilitaPr
            End Get
        End Property
        
        Friend ReadOnly Property arcSerNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcSerNo
            End Get
        End Property
        
        Friend ReadOnly Property arcSicurezzaAdeguataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcSicurezzaAdeguata
            End Get
        End Property
        
        Friend ReadOnly Property comCodiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomCodice
            End Get
        End Property
        
        Friend ReadOnly Property arcRischiResiduiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcRischiResidui
            End Get
        End Property
        
        Friend ReadOnly Property arcRischiResiduiCommentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcRischiResiduiCommento
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClColoreInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClColoreIn
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClColoreOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClColoreOut
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClColorePlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClColorePl
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClColoreSilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClColoreSil
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClDescrizioneInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClDescrizioneIn
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClDescrizioneOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClDescrizioneOut
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClDescrizionePlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClDescrizionePl
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClDescrizioneSilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClDescrizioneSil
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClIn
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClOut
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClPlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClPl
            End Get
        End Property
        
        Friend ReadOnly Property arcClasseClSilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcClasseClSil
            End Get
        End Property
        
        Friend ReadOnly Property arcEvitabilitaAvInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcEvitabilitaAvIn
            End Get
        End Property
        
        Friend ReadOnly Property arcEvitabilitaAvOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcEvitabilitaAvOut
            End Get
        End Property
        
        Friend ReadOnly Property arcEvitabilitaAvPlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcEvitabilitaAvPl
            End Get
        End Property
        
        Friend ReadOnly Property arcEvitabilitaAvSilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcEvitabilitaAvSil
            End Get
        End Property
        
        Friend ReadOnly Property arcFasiDiVitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcFasiDiVita
            End Get
        End Property
        
        Friend ReadOnly Property arcFrequenzaFrInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcFrequenzaFrIn
            End Get
        End Property
        
        Friend ReadOnly Property arcFrequenzaFrOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcFrequenzaFrOut
            End Get
        End Property
        
        Friend ReadOnly Property arcFrequenzaFrPlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcFrequenzaFrPl
            End Get
        End Property
        
        Friend ReadOnly Property arcFrequenzaFrSilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcFrequenzaFrSil
            End Get
        End Property
        
        Friend ReadOnly Property arcGravitaSeInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcGravitaSeIn
            End Get
        End Property
        
        Friend ReadOnly Property arcGravitaSeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcGravitaSeOut
            End Get
        End Property
        
        Friend ReadOnly Property arcGravitaSePlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcGravitaSePl
            End Get
        End Property
        
        Friend ReadOnly Property arcGravitaSeSilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcGravitaSeSil
            End Get
        End Property
        
        Friend ReadOnly Property arcLocazionePericoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcLocazionePericolo
            End Get
        End Property
        
        Friend ReadOnly Property arcPersoneEsposteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcPersoneEsposte
            End Get
        End Property
        
        Friend ReadOnly Property arcProbabilitaPrInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcProbabilitaPrIn
            End Get
        End Property
        
        Friend ReadOnly Property arcProbabilitaPrOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcProbabilitaPrOut
            End Get
        End Property
        
        Friend ReadOnly Property arcProbabilitaPrPlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcProbabilitaPrPl
            End Get
        End Property
        
        Friend ReadOnly Property arcProbabilitaPrSilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcProbabilitaPrSil
            End Get
        End Property
        
        Friend ReadOnly Property arcTempIntAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempIntA
            End Get
        End Property
        
        Friend ReadOnly Property arcTempIntBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempIntB
            End Get
        End Property
        
        Friend ReadOnly Property arcTempIntCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempIntC
            End Get
        End Property
        
        Friend ReadOnly Property arcTempIntDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempIntD
            End Get
        End Property
        
        Friend ReadOnly Property arcTempIntEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempIntE
            End Get
        End Property
        
        Friend ReadOnly Property arcTempStrAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempStrA
            End Get
        End Property
        
        Friend ReadOnly Property arcTempStrBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempStrB
            End Get
        End Property
        
        Friend ReadOnly Property arcTempStrCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempStrC
            End Get
        End Property
        
        Friend ReadOnly Property arcTempStrDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempStrD
            End Get
        End Property
        
        Friend ReadOnly Property arcTempStrEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarcTempStrE
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ArCriticitaRow
            Get
                Return CType(Me.Rows(index),ArCriticitaRow)
            End Get
        End Property
        
        Public Overloads Sub AddArCriticitaRow(ByVal row As ArCriticitaRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
