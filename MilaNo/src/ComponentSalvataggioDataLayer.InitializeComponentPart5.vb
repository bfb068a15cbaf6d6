Imports System.Data.OleDb
Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

#Region " Codice generato da Progettazione componenti "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'OleDbInsertCommand34
        '
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeSil", System.Data.OleDb.OleDbType.Integer, 0, "arcGravitaSeSil"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcLocazionePericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcLocazionePericolo"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPersoneEsposte", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPersoneEsposte"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrIn", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrIn"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrOut", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrOut"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrPl", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrPl"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrSil", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrSil"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntA", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntA"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntB", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntB"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntC", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntC"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntD", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntD"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntE", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntE"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrA", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrA"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrB", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrB"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrC", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrC"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrD", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrD"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrE", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrE"))
        '
        'OleDbUpdateCommand34
        '
        Me.OleDbUpdateCommand34.CommandText = "UPDATE ArCriticita SET arcClasseCl = ?, arcCommenti = ?, arcEvitabilitaAv = ?, ar" & _
        "cFrequenzaFr = ?, arcGravitaSe = ?, arcMisureSicurezza = ?, arcNote = ?, arcNote" & _
        "Num = ?, arcOrdine = ?, arcPericolo = ?, arcPerNo = ?, arcProbabilitaPr = ?, arc" & _
        "SerNo = ?, arcSicurezzaAdeguata = ?, comCodice = ?, arcRischiResidui = ?, arcRis" & _
        "chiResiduiCommento = ?, arcClasseClColoreIn = ?, arcClasseClColoreOut = ?, arcCl" & _
        "asseClColorePl = ?, arcClasseClColoreSil = ?, arcClasseClDescrizioneIn = ?, arcC" & _
        "lasseClDescrizioneOut = ?, arcClasseClDescrizionePl = ?, arcClasseClDescrizioneS" & _
        "il = ?, arcClasseClIn = ?, arcClasseClOut = ?, arcClasseClPl = ?, arcClasseClSil" & _
        " = ?, arcEvitabilitaAvIn = ?, arcEvitabilitaAvOut = ?, arcEvitabilitaAvPl = ?, a" & _
        "rcEvitabilitaAvSil = ?, arcFasiDiVita = ?, arcFrequenzaFrIn = ?, arcFrequenzaFrO" & _
        "ut = ?, arcFrequenzaFrPl = ?, arcFrequenzaFrSil = ?, arcGravitaSeIn = ?, arcGrav" & _
        "itaSeOut = ?, arcGravitaSePl = ?, arcGravitaSeSil = ?, arcLocazionePericolo = ?," & _
        " arcPersoneEsposte = ?, arcProbabilitaPrIn = ?, arcProbabilitaPrOut = ?, arcProba" & _
        "bilitaPrPl = ?, arcProbabilitaPrSil = ?, arcTempIntA = ?, arcTempIntB = ?, arcTem" & _
        "pIntC = ?, arcTempIntD = ?, arcTempIntE = ?, arcTempStrA = ?, arcTempStrB = ?, ar" & _
        "cTempStrC = ?, arcTempStrD = ?, arcTempStrE = ? WHERE (arcId = ?)"
        Me.OleDbUpdateCommand34.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseCl", System.Data.OleDb.OleDbType.Integer, 0, "arcClasseCl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcCommenti", System.Data.OleDb.OleDbType.VarWChar, 0, "arcCommenti"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAv", System.Data.OleDb.OleDbType.Integer, 0, "arcEvitabilitaAv"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFr", System.Data.OleDb.OleDbType.Integer, 0, "arcFrequenzaFr"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSe", System.Data.OleDb.OleDbType.Integer, 0, "arcGravitaSe"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcMisureSicurezza", System.Data.OleDb.OleDbType.VarWChar, 0, "arcMisureSicurezza"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNote", System.Data.OleDb.OleDbType.VarWChar, 0, "arcNote"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNoteNum", System.Data.OleDb.OleDbType.Integer, 0, "arcNoteNum"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcOrdine", System.Data.OleDb.OleDbType.Integer, 0, "arcOrdine"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPericolo"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPerNo", System.Data.OleDb.OleDbType.Integer, 0, "arcPerNo"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPr", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPr"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSerNo", System.Data.OleDb.OleDbType.Integer, 0, "arcSerNo"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSicurezzaAdeguata", System.Data.OleDb.OleDbType.VarWChar, 0, "arcSicurezzaAdeguata"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResidui", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResidui"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResiduiCommento", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResiduiCommento"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreIn"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreOut"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColorePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColorePl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreSil"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneIn"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneOut"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizionePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizionePl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneSil"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClIn", System.Data.OleDb.OleDbType.Integer, 0, "arcClasseClIn"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClOut", System.Data.OleDb.OleDbType.Integer, 0, "arcClasseClOut"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClPl", System.Data.OleDb.OleDbType.Integer, 0, "arcClasseClPl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClSil", System.Data.OleDb.OleDbType.Integer, 0, "arcClasseClSil"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvIn", System.Data.OleDb.OleDbType.Integer, 0, "arcEvitabilitaAvIn"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvOut", System.Data.OleDb.OleDbType.Integer, 0, "arcEvitabilitaAvOut"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvPl", System.Data.OleDb.OleDbType.Integer, 0, "arcEvitabilitaAvPl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvSil", System.Data.OleDb.OleDbType.Integer, 0, "arcEvitabilitaAvSil"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFasiDiVita", System.Data.OleDb.OleDbType.VarWChar, 0, "arcFasiDiVita"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrIn", System.Data.OleDb.OleDbType.Integer, 0, "arcFrequenzaFrIn"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrOut", System.Data.OleDb.OleDbType.Integer, 0, "arcFrequenzaFrOut"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrPl", System.Data.OleDb.OleDbType.Integer, 0, "arcFrequenzaFrPl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrSil", System.Data.OleDb.OleDbType.Integer, 0, "arcFrequenzaFrSil"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeIn", System.Data.OleDb.OleDbType.Integer, 0, "arcGravitaSeIn"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeOut", System.Data.OleDb.OleDbType.Integer, 0, "arcGravitaSeOut"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSePl", System.Data.OleDb.OleDbType.Integer, 0, "arcGravitaSePl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeSil", System.Data.OleDb.OleDbType.Integer, 0, "arcGravitaSeSil"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcLocazionePericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcLocazionePericolo"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPersoneEsposte", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPersoneEsposte"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrIn", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrIn"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrOut", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrOut"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrPl", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrPl"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrSil", System.Data.OleDb.OleDbType.Integer, 0, "arcProbabilitaPrSil"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntA", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntA"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntB", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntB"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntC", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntC"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntD", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntD"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntE", System.Data.OleDb.OleDbType.Integer, 0, "arcTempIntE"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrA", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrA"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrB", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrB"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrC", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrC"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrD", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrD"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrE", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrE"))
        Me.OleDbUpdateCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arcId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arcId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand34
        '
        Me.OleDbDeleteCommand34.CommandText = "DELETE FROM ArCriticita WHERE (arcId = ?)"
        Me.OleDbDeleteCommand34.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arcId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arcId", System.Data.DataRowVersion.Original, Nothing))
        CType(Me.dsSalvataggio, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub


#End Region

End Class
