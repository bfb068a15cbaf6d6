Option Strict Off
Option Explicit On

Partial Public Class XSalvataggio
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub ArCriticitaRowChangeEventHandler(ByVal sender As Object, ByVal e As ArCriticitaRowChangeEvent)
    
    Public Delegate Sub ArCriticitaTipologiaRowChangeEventHandler(ByVal sender As Object, ByVal e As ArCriticitaTipologiaRowChangeEvent)
    
    Public Delegate Sub ArImmaginiRowChangeEventHandler(ByVal sender As Object, ByVal e As ArImmaginiRowChangeEvent)
    
    Public Delegate Sub ArRiepilogoRowChangeEventHandler(ByVal sender As Object, ByVal e As ArRiepilogoRowChangeEvent)
    
    Public Delegate Sub ArVAElementiRowChangeEventHandler(ByVal sender As Object, ByVal e As ArVAElementiRowChangeEvent)
    
    Public Delegate Sub ArVARisposteRowChangeEventHandler(ByVal sender As Object, ByVal e As ArVARisposteRowChangeEvent)
    
    Public Delegate Sub ArVASequenzaRowChangeEventHandler(ByVal sender As Object, ByVal e As ArVASequenzaRowChangeEvent)
    
    Public Delegate Sub ArValutazioneAssistitaRowChangeEventHandler(ByVal sender As Object, ByVal e As ArValutazioneAssistitaRowChangeEvent)
    
    Public Delegate Sub ArValutazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As ArValutazioneRowChangeEvent)
    
    Public Delegate Sub ArVariabiliRowChangeEventHandler(ByVal sender As Object, ByVal e As ArVariabiliRowChangeEvent)
    
    Public Delegate Sub CopertineRowChangeEventHandler(ByVal sender As Object, ByVal e As CopertineRowChangeEvent)
    
    Public Delegate Sub DatiModuloRowChangeEventHandler(ByVal sender As Object, ByVal e As DatiModuloRowChangeEvent)
    
    Public Delegate Sub DirettiveRowChangeEventHandler(ByVal sender As Object, ByVal e As DirettiveRowChangeEvent)
    
    Public Delegate Sub DisposizioniRowChangeEventHandler(ByVal sender As Object, ByVal e As DisposizioniRowChangeEvent)
    
    Public Delegate Sub DocumentiAllegatiRowChangeEventHandler(ByVal sender As Object, ByVal e As DocumentiAllegatiRowChangeEvent)
    
    Public Delegate Sub ElementiCompilativiRowChangeEventHandler(ByVal sender As Object, ByVal e As ElementiCompilativiRowChangeEvent)
    
    Public Delegate Sub FtAllegatiRowChangeEventHandler(ByVal sender As Object, ByVal e As FtAllegatiRowChangeEvent)
    
    Public Delegate Sub FtImmaginiRowChangeEventHandler(ByVal sender As Object, ByVal e As FtImmaginiRowChangeEvent)
    
    Public Delegate Sub FtRiepilogoRowChangeEventHandler(ByVal sender As Object, ByVal e As FtRiepilogoRowChangeEvent)
    
    Public Delegate Sub FtValutazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As FtValutazioneRowChangeEvent)
    
    Public Delegate Sub FtVariabiliRowChangeEventHandler(ByVal sender As Object, ByVal e As FtVariabiliRowChangeEvent)
    
    Public Delegate Sub IntestazioniRowChangeEventHandler(ByVal sender As Object, ByVal e As IntestazioniRowChangeEvent)
    
    Public Delegate Sub NormeRowChangeEventHandler(ByVal sender As Object, ByVal e As NormeRowChangeEvent)
    
    Public Delegate Sub RevisioniRowChangeEventHandler(ByVal sender As Object, ByVal e As RevisioniRowChangeEvent)
    
    Public Delegate Sub ToDoRowChangeEventHandler(ByVal sender As Object, ByVal e As ToDoRowChangeEvent)
    
    Public Delegate Sub VariabiliRowChangeEventHandler(ByVal sender As Object, ByVal e As VariabiliRowChangeEvent)
    
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ArCriticitaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ArCriticitaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As ArCriticitaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ArCriticitaRow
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

    Partial Public Class ArCriticitaRow
        Inherits DataRow

        Public Sub SetarcFrequenzaFrNull()
            Me(Me.tableArCriticita.arcFrequenzaFrColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcGravitaSeNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcGravitaSeColumn)
        End Function

        Public Sub SetarcGravitaSeNull()
            Me(Me.tableArCriticita.arcGravitaSeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcMisureSicurezzaNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcMisureSicurezzaColumn)
        End Function

        Public Sub SetarcMisureSicurezzaNull()
            Me(Me.tableArCriticita.arcMisureSicurezzaColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcNoteNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcNoteColumn)
        End Function

        Public Sub SetarcNoteNull()
            Me(Me.tableArCriticita.arcNoteColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcNoteNumNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcNoteNumColumn)
        End Function

        Public Sub SetarcNoteNumNull()
            Me(Me.tableArCriticita.arcNoteNumColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcOrdineNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcOrdineColumn)
        End Function

        Public Sub SetarcOrdineNull()
            Me(Me.tableArCriticita.arcOrdineColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcPericoloNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcPericoloColumn)
        End Function

        Public Sub SetarcPericoloNull()
            Me(Me.tableArCriticita.arcPericoloColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcPerNoNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcPerNoColumn)
        End Function

        Public Sub SetarcPerNoNull()
            Me(Me.tableArCriticita.arcPerNoColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcProbabilitaPrNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcProbabilitaPrColumn)
        End Function

        Public Sub SetarcProbabilitaPrNull()
            Me(Me.tableArCriticita.arcProbabilitaPrColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcSerNoNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcSerNoColumn)
        End Function

        Public Sub SetarcSerNoNull()
            Me(Me.tableArCriticita.arcSerNoColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcSicurezzaAdeguataNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcSicurezzaAdeguataColumn)
        End Function

        Public Sub SetarcSicurezzaAdeguataNull()
            Me(Me.tableArCriticita.arcSicurezzaAdeguataColumn) = System.Convert.DBNull
        End Sub

        Public Function IscomCodiceNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.comCodiceColumn)
        End Function

        Public Sub SetcomCodiceNull()
            Me(Me.tableArCriticita.comCodiceColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcRischiResiduiNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcRischiResiduiColumn)
        End Function

        Public Sub SetarcRischiResiduiNull()
            Me(Me.tableArCriticita.arcRischiResiduiColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcRischiResiduiCommentoNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcRischiResiduiCommentoColumn)
        End Function

        Public Sub SetarcRischiResiduiCommentoNull()
            Me(Me.tableArCriticita.arcRischiResiduiCommentoColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClColoreInNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClColoreInColumn)
        End Function

        Public Sub SetarcClasseClColoreInNull()
            Me(Me.tableArCriticita.arcClasseClColoreInColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClColoreOutNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClColoreOutColumn)
        End Function

        Public Sub SetarcClasseClColoreOutNull()
            Me(Me.tableArCriticita.arcClasseClColoreOutColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClColorePlNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClColorePlColumn)
        End Function

        Public Sub SetarcClasseClColorePlNull()
            Me(Me.tableArCriticita.arcClasseClColorePlColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClColoreSilNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClColoreSilColumn)
        End Function

        Public Sub SetarcClasseClColoreSilNull()
            Me(Me.tableArCriticita.arcClasseClColoreSilColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClDescrizioneInNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClDescrizioneInColumn)
        End Function

        Public Sub SetarcClasseClDescrizioneInNull()
            Me(Me.tableArCriticita.arcClasseClDescrizioneInColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClDescrizioneOutNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClDescrizioneOutColumn)
        End Function

        Public Sub SetarcClasseClDescrizioneOutNull()
            Me(Me.tableArCriticita.arcClasseClDescrizioneOutColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClDescrizionePlNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClDescrizionePlColumn)
        End Function

        Public Sub SetarcClasseClDescrizionePlNull()
            Me(Me.tableArCriticita.arcClasseClDescrizionePlColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClDescrizioneSilNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClDescrizioneSilColumn)
        End Function

        Public Sub SetarcClasseClDescrizioneSilNull()
            Me(Me.tableArCriticita.arcClasseClDescrizioneSilColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClInNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClInColumn)
        End Function

        Public Sub SetarcClasseClInNull()
            Me(Me.tableArCriticita.arcClasseClInColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClOutNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClOutColumn)
        End Function

        Public Sub SetarcClasseClOutNull()
            Me(Me.tableArCriticita.arcClasseClOutColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClPlNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClPlColumn)
        End Function

        Public Sub SetarcClasseClPlNull()
            Me(Me.tableArCriticita.arcClasseClPlColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcClasseClSilNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClSilColumn)
        End Function

        Public Sub SetarcClasseClSilNull()
            Me(Me.tableArCriticita.arcClasseClSilColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcEvitabilitaAvInNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcEvitabilitaAvInColumn)
        End Function

        Public Sub SetarcEvitabilitaAvInNull()
            Me(Me.tableArCriticita.arcEvitabilitaAvInColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcEvitabilitaAvOutNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcEvitabilitaAvOutColumn)
        End Function

        Public Sub SetarcEvitabilitaAvOutNull()
            Me(Me.tableArCriticita.arcEvitabilitaAvOutColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcEvitabilitaAvPlNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcEvitabilitaAvPlColumn)
        End Function

        Public Sub SetarcEvitabilitaAvPlNull()
            Me(Me.tableArCriticita.arcEvitabilitaAvPlColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcEvitabilitaAvSilNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcEvitabilitaAvSilColumn)
        End Function

        Public Sub SetarcEvitabilitaAvSilNull()
            Me(Me.tableArCriticita.arcEvitabilitaAvSilColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcFasiDiVitaNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcFasiDiVitaColumn)
        End Function

        Public Sub SetarcFasiDiVitaNull()
            Me(Me.tableArCriticita.arcFasiDiVitaColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcFrequenzaFrInNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcFrequenzaFrInColumn)
        End Function

        Public Sub SetarcFrequenzaFrInNull()
            Me(Me.tableArCriticita.arcFrequenzaFrInColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcFrequenzaFrOutNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcFrequenzaFrOutColumn)
        End Function

        Public Sub SetarcFrequenzaFrOutNull()
            Me(Me.tableArCriticita.arcFrequenzaFrOutColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcFrequenzaFrPlNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcFrequenzaFrPlColumn)
        End Function

        Public Sub SetarcFrequenzaFrPlNull()
            Me(Me.tableArCriticita.arcFrequenzaFrPlColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcFrequenzaFrSilNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcFrequenzaFrSilColumn)
        End Function

        Public Sub SetarcFrequenzaFrSilNull()
            Me(Me.tableArCriticita.arcFrequenzaFrSilColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcGravitaSeInNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcGravitaSeInColumn)
        End Function

        Public Sub SetarcGravitaSeInNull()
            Me(Me.tableArCriticita.arcGravitaSeInColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcGravitaSeOutNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcGravitaSeOutColumn)
        End Function

        Public Sub SetarcGravitaSeOutNull()
            Me(Me.tableArCriticita.arcGravitaSeOutColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcGravitaSePlNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcGravitaSePlColumn)
        End Function

        Public Sub SetarcGravitaSePlNull()
            Me(Me.tableArCriticita.arcGravitaSePlColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcGravitaSeSilNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcGravitaSeSilColumn)
        End Function

        Public Sub SetarcGravitaSeSilNull()
            Me(Me.tableArCriticita.arcGravitaSeSilColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcLocazionePericoloNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcLocazionePericoloColumn)
        End Function

        Public Sub SetarcLocazionePericoloNull()
            Me(Me.tableArCriticita.arcLocazionePericoloColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcPersoneEsposteNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcPersoneEsposteColumn)
        End Function

        Public Sub SetarcPersoneEsposteNull()
            Me(Me.tableArCriticita.arcPersoneEsposteColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcProbabilitaPrInNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcProbabilitaPrInColumn)
        End Function

        Public Sub SetarcProbabilitaPrInNull()
            Me(Me.tableArCriticita.arcProbabilitaPrInColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcProbabilitaPrOutNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcProbabilitaPrOutColumn)
        End Function

        Public Sub SetarcProbabilitaPrOutNull()
            Me(Me.tableArCriticita.arcProbabilitaPrOutColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcProbabilitaPrPlNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcProbabilitaPrPlColumn)
        End Function

        Public Sub SetarcProbabilitaPrPlNull()
            Me(Me.tableArCriticita.arcProbabilitaPrPlColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcProbabilitaPrSilNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcProbabilitaPrSilColumn)
        End Function

        Public Sub SetarcProbabilitaPrSilNull()
            Me(Me.tableArCriticita.arcProbabilitaPrSilColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempIntANull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempIntAColumn)
        End Function

        Public Sub SetarcTempIntANull()
            Me(Me.tableArCriticita.arcTempIntAColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempIntBNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempIntBColumn)
        End Function

        Public Sub SetarcTempIntBNull()
            Me(Me.tableArCriticita.arcTempIntBColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempIntCNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempIntCColumn)
        End Function

        Public Sub SetarcTempIntCNull()
            Me(Me.tableArCriticita.arcTempIntCColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempIntDNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempIntDColumn)
        End Function

        Public Sub SetarcTempIntDNull()
            Me(Me.tableArCriticita.arcTempIntDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempIntENull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempIntEColumn)
        End Function

        Public Sub SetarcTempIntENull()
            Me(Me.tableArCriticita.arcTempIntEColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempStrANull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempStrAColumn)
        End Function

        Public Sub SetarcTempStrANull()
            Me(Me.tableArCriticita.arcTempStrAColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempStrBNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempStrBColumn)
        End Function

        Public Sub SetarcTempStrBNull()
            Me(Me.tableArCriticita.arcTempStrBColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempStrCNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempStrCColumn)
        End Function

        Public Sub SetarcTempStrCNull()
            Me(Me.tableArCriticita.arcTempStrCColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempStrDNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempStrDColumn)
        End Function

        Public Sub SetarcTempStrDNull()
            Me(Me.tableArCriticita.arcTempStrDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsarcTempStrENull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcTempStrEColumn)
        End Function

        Public Sub SetarcTempStrENull()
            Me(Me.tableArCriticita.arcTempStrEColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Class
