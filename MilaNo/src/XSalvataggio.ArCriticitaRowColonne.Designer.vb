Option Strict Off
Option Explicit On

Partial Public Class XSalvataggio
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ArCriticitaRow
        Inherits Global.System.Data.DataRow
        
        Public Property arcProbabilitaPr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcProbabilitaPrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcProbabilitaPrColumn) = value
            End Set
        End Property
        
        Public Property arcSerNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcSerNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcSerNoColumn) = value
            End Set
        End Property
        
        Public Property arcSicurezzaAdeguata() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcSicurezzaAdeguataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcSicurezzaAdeguataColumn) = value
            End Set
        End Property
        
        Public Property comCodice() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.comCodiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.comCodiceColumn) = value
            End Set
        End Property
        
        Public Property arcRischiResidui() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcRischiResiduiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcRischiResiduiColumn) = value
            End Set
        End Property
        
        Public Property arcRischiResiduiCommento() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcRischiResiduiCommentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcRischiResiduiCommentoColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClColoreIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClColoreInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClColoreInColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClColoreOut() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClColoreOutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClColoreOutColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClColorePl() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClColorePlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClColorePlColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClColoreSil() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClColoreSilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClColoreSilColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClDescrizioneIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClDescrizioneInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClDescrizioneInColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClDescrizioneOut() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClDescrizioneOutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClDescrizioneOutColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClDescrizionePl() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClDescrizionePlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClDescrizionePlColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClDescrizioneSil() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClDescrizioneSilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClDescrizioneSilColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClIn() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClInColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClInColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClOut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClOutColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClPl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClPlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClPlColumn) = value
            End Set
        End Property
        
        Public Property arcClasseClSil() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcClasseClSilColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcClasseClSilColumn) = value
            End Set
        End Property
        
        Public Property arcEvitabilitaAvIn() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcEvitabilitaAvInColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcEvitabilitaAvInColumn) = value
            End Set
        End Property
        
        Public Property arcEvitabilitaAvOut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcEvitabilitaAvOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcEvitabilitaAvOutColumn) = value
            End Set
        End Property
        
        Public Property arcEvitabilitaAvPl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcEvitabilitaAvPlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcEvitabilitaAvPlColumn) = value
            End Set
        End Property
        
        Public Property arcEvitabilitaAvSil() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcEvitabilitaAvSilColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcEvitabilitaAvSilColumn) = value
            End Set
        End Property
        
        Public Property arcFasiDiVita() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcFasiDiVitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcFasiDiVitaColumn) = value
            End Set
        End Property
        
        Public Property arcFrequenzaFrIn() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcFrequenzaFrInColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcFrequenzaFrInColumn) = value
            End Set
        End Property
        
        Public Property arcFrequenzaFrOut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcFrequenzaFrOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcFrequenzaFrOutColumn) = value
            End Set
        End Property
        
        Public Property arcFrequenzaFrPl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcFrequenzaFrPlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcFrequenzaFrPlColumn) = value
            End Set
        End Property
        
        Public Property arcFrequenzaFrSil() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcFrequenzaFrSilColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcFrequenzaFrSilColumn) = value
            End Set
        End Property
        
        Public Property arcGravitaSeIn() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcGravitaSeInColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcGravitaSeInColumn) = value
            End Set
        End Property
        
        Public Property arcGravitaSeOut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcGravitaSeOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcGravitaSeOutColumn) = value
            End Set
        End Property
        
        Public Property arcGravitaSePl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcGravitaSePlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcGravitaSePlColumn) = value
            End Set
        End Property
        
        Public Property arcGravitaSeSil() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcGravitaSeSilColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcGravitaSeSilColumn) = value
            End Set
        End Property
        
        Public Property arcLocazionePericolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcLocazionePericoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcLocazionePericoloColumn) = value
            End Set
        End Property
        
        Public Property arcPersoneEsposte() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcPersoneEsposteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcPersoneEsposteColumn) = value
            End Set
        End Property
        
        Public Property arcProbabilitaPrIn() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcProbabilitaPrInColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcProbabilitaPrInColumn) = value
            End Set
        End Property
        
        Public Property arcProbabilitaPrOut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcProbabilitaPrOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcProbabilitaPrOutColumn) = value
            End Set
        End Property
        
        Public Property arcProbabilitaPrPl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcProbabilitaPrPlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcProbabilitaPrPlColumn) = value
            End Set
        End Property
        
        Public Property arcProbabilitaPrSil() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcProbabilitaPrSilColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcProbabilitaPrSilColumn) = value
            End Set
        End Property
        
        Public Property arcTempIntA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempIntAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempIntAColumn) = value
            End Set
        End Property
        
        Public Property arcTempIntB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempIntBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempIntBColumn) = value
            End Set
        End Property
        
        Public Property arcTempIntC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempIntCColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempIntCColumn) = value
            End Set
        End Property
        
        Public Property arcTempIntD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempIntDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempIntDColumn) = value
            End Set
        End Property
        
        Public Property arcTempIntE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempIntEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempIntEColumn) = value
            End Set
        End Property
        
        Public Property arcTempStrA() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempStrAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempStrAColumn) = value
            End Set
        End Property
        
        Public Property arcTempStrB() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempStrBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempStrBColumn) = value
            End Set
        End Property
        
        Public Property arcTempStrC() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempStrCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempStrCColumn) = value
            End Set
        End Property
        
        Public Property arcTempStrD() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempStrDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempStrDColumn) = value
            End Set
        End Property
        
        Public Property arcTempStrE() As String
            Get
                Try 
                    Return CType(Me(Me.tableArCriticita.arcTempStrEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArCriticita.arcTempStrEColumn) = value
            End Set
        End Property
        
        Public Function IsarcClasseClNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcClasseClColumn)
        End Function
        
        Public Sub SetarcClasseClNull()
            Me(Me.tableArCriticita.arcClasseClColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsarcCommentiNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcCommentiColumn)
        End Function
        
        Public Sub SetarcCommentiNull()
            Me(Me.tableArCriticita.arcCommentiColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsarcEvitabilitaAvNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcEvitabilitaAvColumn)
        End Function
        
        Public Sub SetarcEvitabilitaAvNull()
            Me(Me.tableArCriticita.arcEvitabilitaAvColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsarcFrequenzaFrNull() As Boolean
            Return Me.IsNull(Me.tableArCriticita.arcFrequenzaFrColumn)
        End Function
        
    End Class
    
End Class
