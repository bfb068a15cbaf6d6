Imports System.Data.OleDb

Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

#Region " Codice generato da Progettazione componenti "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'OleDbDeleteCommand37
        '
        Me.OleDbDeleteCommand37.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dalId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dalId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand37
        '
        Me.OleDbInsertCommand37.CommandText = "INSERT INTO DocumentiAllegati(dalDescrizione, dalFile, dalNote, dalOrdine, dalPerc" & _
            "orso, dalSupA, dalSupB, dalSupC, dalSupD, dalSupE) VALUES (?, ?, ?, ?, ?, ?, ?, ?" & _
            ", ?, ?)"
        Me.OleDbInsertCommand37.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalDescrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "dalDescrizione"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalFile", System.Data.OleDb.OleDbType.VarWChar, 0, "dalFile"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalNote", System.Data.OleDb.OleDbType.VarWChar, 0, "dalNote"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "dalOrdine"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "dalPercorso"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupA", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupA"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupB", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupB"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupC", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupC"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupD", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupD"))
        Me.OleDbInsertCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupE", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupE"))
        '
        'OleDbSelectCommand38
        '
        Me.OleDbSelectCommand38.CommandText = "SELECT dalDescrizione, dalFile, dalId, dalNote, dalOrdine, dalPercorso, dalSupA, d" & _
            "alSupB, dalSupC, dalSupD, dalSupE FROM DocumentiAllegati ORDER BY dalOrdine"
        Me.OleDbSelectCommand38.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand37
        '
        Me.OleDbUpdateCommand37.CommandText = "UPDATE DocumentiAllegati SET dalDescrizione = ?, dalFile = ?, dalNote = ?, dalOrdi" & _
            "ne = ?, dalPercorso = ?, dalSupA = ?, dalSupB = ?, dalSupC = ?, dalSupD = ?, dalS" & _
            "upE = ? WHERE (dalId = ?)"
        Me.OleDbUpdateCommand37.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalDescrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "dalDescrizione"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalFile", System.Data.OleDb.OleDbType.VarWChar, 0, "dalFile"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalNote", System.Data.OleDb.OleDbType.VarWChar, 0, "dalNote"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "dalOrdine"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "dalPercorso"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupA", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupA"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupB", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupB"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupC", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupC"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupD", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupD"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("dalSupE", System.Data.OleDb.OleDbType.VarWChar, 0, "dalSupE"))
        Me.OleDbUpdateCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dalId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dalId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daToDo
        '
        Me.daToDo.DeleteCommand = Me.OleDbDeleteCommand38
        Me.daToDo.InsertCommand = Me.OleDbInsertCommand38
        Me.daToDo.SelectCommand = Me.OleDbSelectCommand39
        Me.daToDo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ToDo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("tdlAssegnatoA", "tdlAssegnatoA"), New System.Data.Common.DataColumnMapping("tdlDataCompletamento", "tdlDataCompletamento"), New System.Data.Common.DataColumnMapping("tdlDataInserimento", "tdlDataInserimento"), New System.Data.Common.DataColumnMapping("tdlDescrizione", "tdlDescrizione"), New System.Data.Common.DataColumnMapping("tdlId", "tdlId"), New System.Data.Common.DataColumnMapping("tdlInseritoDa", "tdlInseritoDa"), New System.Data.Common.DataColumnMapping("tdlNote", "tdlNote"), New System.Data.Common.DataColumnMapping("tdlOrdine", "tdlOrdine"), New System.Data.Common.DataColumnMapping("tdlStato", "tdlStato"), New System.Data.Common.DataColumnMapping("tdlSupA", "tdlSupA"), New System.Data.Common.DataColumnMapping("tdlSupB", "tdlSupB"), New System.Data.Common.DataColumnMapping("tdlSupC", "tdlSupC"), New System.Data.Common.DataColumnMapping("tdlSupD", "tdlSupD"), New System.Data.Common.DataColumnMapping("tdlSupE", "tdlSupE"), New System.Data.Common.DataColumnMapping("tdlTipologia", "tdlTipologia")})})
        Me.daToDo.UpdateCommand = Me.OleDbUpdateCommand38
        '
        'OleDbDeleteCommand38
        '
        Me.OleDbDeleteCommand38.CommandText = "DELETE FROM ToDo WHERE (tdlId = ?)"
        Me.OleDbDeleteCommand38.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_tdlId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "tdlId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand38
        '
        Me.OleDbInsertCommand38.CommandText = "INSERT INTO ToDo(tdlAssegnatoA, tdlDataCompletamento, tdlDataInserimento, tdlDescr" & _
            "izione, tdlInseritoDa, tdlNote, tdlOrdine, tdlStato, tdlSupA, tdlSupB, tdlSupC, " & _
            "tdlSupD, tdlSupE, tdlTipologia) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
            ")"
        Me.OleDbInsertCommand38.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlAssegnatoA", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlAssegnatoA"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlDataCompletamento", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlDataCompletamento"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlDataInserimento", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlDataInserimento"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlDescrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlDescrizione"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlInseritoDa", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlInseritoDa"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlNote", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlNote"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "tdlOrdine"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlStato", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlStato"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupA", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupA"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupB", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupB"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupC", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupC"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupD", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupD"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupE", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupE"))
        Me.OleDbInsertCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlTipologia", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlTipologia"))
        '
        'OleDbSelectCommand39
        '
        Me.OleDbSelectCommand39.CommandText = "SELECT tdlAssegnatoA, tdlDataCompletamento, tdlDataInserimento, tdlDescrizione, td" & _
            "lId, tdlInseritoDa, tdlNote, tdlOrdine, tdlStato, tdlSupA, tdlSupB, tdlSupC, tdlS" & _
            "upD, tdlSupE, tdlTipologia FROM ToDo ORDER BY tdlOrdine"
        Me.OleDbSelectCommand39.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand38
        '
        Me.OleDbUpdateCommand38.CommandText = "UPDATE ToDo SET tdlAssegnatoA = ?, tdlDataCompletamento = ?, tdlDataInserimento = " & _
            "?, tdlDescrizione = ?, tdlInseritoDa = ?, tdlNote = ?, tdlOrdine = ?, tdlStato =" & _
            " ?, tdlSupA = ?, tdlSupB = ?, tdlSupC = ?, tdlSupD = ?, tdlSupE = ?, tdlTipologia" & _
            " = ? WHERE (tdlId = ?)"
        Me.OleDbUpdateCommand38.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlAssegnatoA", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlAssegnatoA"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlDataCompletamento", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlDataCompletamento"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlDataInserimento", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlDataInserimento"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlDescrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlDescrizione"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlInseritoDa", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlInseritoDa"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlNote", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlNote"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "tdlOrdine"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlStato", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlStato"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupA", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupA"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupB", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupB"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupC", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupC"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupD", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupD"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlSupE", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlSupE"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("tdlTipologia", System.Data.OleDb.OleDbType.VarWChar, 0, "tdlTipologia"))
        Me.OleDbUpdateCommand38.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_tdlId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "tdlId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand34
        '
        Me.OleDbSelectCommand34.CommandText = "SELECT arcClasseCl, arcCommenti, arcEvitabilitaAv, arcFrequenzaFr, arcGravitaSe, a" & _
            "rcId, arcMisureSicurezza, arcNote, arcNoteNum, arcOrdine, arcPericolo, arcPerNo, " & _
            "arcProbabilitaPr, arcSerNo, arcSicurezzaAdeguata, comCodice, arcRischiResidui, ar" & _
            "cRischiResiduiCommento, arcClasseClColoreIn, arcClasseClColoreOut, arcClasseClCo" & _
            "lorePl, arcClasseClColoreSil, arcClasseClDescrizioneIn, arcClasseClDescrizioneOut" & _
            ", arcClasseClDescrizionePl, arcClasseClDescrizioneSil, arcClasseClIn, arcClasseCl" & _
            "Out, arcClasseClPl, arcClasseClSil, arcEvitabilitaAvIn, arcEvitabilitaAvOut, arcE" & _
            "vitabilitaAvPl, arcEvitabilitaAvSil, arcFasiDiVita, arcFrequenzaFrIn, arcFrequenz" & _
            "aFrOut, arcFrequenzaFrPl, arcFrequenzaFrSil, arcGravitaSeIn, arcGravitaSeOut, arc" & _
            "GravitaSePl, arcGravitaSeSil, arcLocazionePericolo, arcPersoneEsposte, arcProbabi" & _
            "litaPrIn, arcProbabilitaPrOut, arcProbabilitaPrPl, arcProbabilitaPrSil, arcTempInt" & _
            "A, arcTempIntB, arcTempIntC, arcTempIntD, arcTempIntE, arcTempStrA, arcTempStrB, " & _
            "arcTempStrC, arcTempStrD, arcTempStrE FROM ArCriticita ORDER BY comCodice, arcOrd" & _
            "ine"
        Me.OleDbSelectCommand34.Connection = Me.cnnSalvataggio
        '
        'OleDbInsertCommand33
        '
        Me.OleDbInsertCommand33.CommandText = "INSERT INTO ArCriticita(arcClasseCl, arcCommenti, arcEvitabilitaAv, arcFrequenzaFr" & _
            ", arcGravitaSe, arcMisureSicurezza, arcNote, arcNoteNum, arcOrdine, arcPericolo, " & _
            "arcPerNo, arcProbabilitaPr, arcSerNo, arcSicurezzaAdeguata, comCodice, arcRischiR" & _
            "esidui, arcRischiResiduiCommento, arcClasseClColoreIn, arcClasseClColoreOut, arcC" & _
            "lasseClColorePl, arcClasseClColoreSil, arcClasseClDescrizioneIn, arcClasseClDescr" & _
            "izioneOut, arcClasseClDescrizionePl, arcClasseClDescrizioneSil, arcClasseClIn, ar" & _
            "cClasseClOut, arcClasseClPl, arcClasseClSil, arcEvitabilitaAvIn, arcEvitabilitaAv" & _
            "Out, arcEvitabilitaAvPl, arcEvitabilitaAvSil, arcFasiDiVita, arcFrequenzaFrIn, ar" & _
            "cFrequenzaFrOut, arcFrequenzaFrPl, arcFrequenzaFrSil, arcGravitaSeIn, arcGravitaS" & _
            "eOut, arcGravitaSePl, arcGravitaSeSil, arcLocazionePericolo, arcPersoneEsposte, a" & _
            "rcProbabilitaPrIn, arcProbabilitaPrOut, arcProbabilitaPrPl, arcProbabilitaPrSil, " & _
            "arcTempIntA, arcTempIntB, arcTempIntC, arcTempIntD, arcTempIntE, arcTempStrA, arc" & _
            "TempStrB, arcTempStrC, arcTempStrD, arcTempStrE) VALUES (" & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand33.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseCl", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseCl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcCommenti", System.Data.OleDb.OleDbType.VarWChar, 0, "arcCommenti"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAv", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAv"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFr", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFr"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSe", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSe"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcMisureSicurezza", System.Data.OleDb.OleDbType.VarWChar, 0, "arcMisureSicurezza"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNote", System.Data.OleDb.OleDbType.VarWChar, 0, "arcNote"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNoteNum", System.Data.OleDb.OleDbType.[Integer], 0, "arcNoteNum"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "arcOrdine"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPericolo"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPerNo", System.Data.OleDb.OleDbType.[Integer], 0, "arcPerNo"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPr", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPr"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSerNo", System.Data.OleDb.OleDbType.[Integer], 0, "arcSerNo"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSicurezzaAdeguata", System.Data.OleDb.OleDbType.VarWChar, 0, "arcSicurezzaAdeguata"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResidui", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResidui"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResiduiCommento", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResiduiCommento"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreIn"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreOut"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColorePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColorePl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreSil"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneIn"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneOut"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizionePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizionePl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneSil"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClIn"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClOut"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClPl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClSil"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvIn"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvOut"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvPl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvSil"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFasiDiVita", System.Data.OleDb.OleDbType.VarWChar, 0, "arcFasiDiVita"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrIn"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrOut"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrPl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrSil"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeIn"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeOut"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSePl", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSePl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeSil"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcLocazionePericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcLocazionePericolo"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPersoneEsposte", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPersoneEsposte"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrIn"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrOut"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrPl"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrSil"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntA", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntA"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntB", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntB"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntC", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntC"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntD", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntD"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntE", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntE"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrA", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrA"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrB", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrB"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrC", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrC"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrD", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrD"))
        Me.OleDbInsertCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrE", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrE"))
        '
        'OleDbUpdateCommand33
        '
        Me.OleDbUpdateCommand33.CommandText = "UPDATE ArCriticita SET arcClasseCl = ?, arcCommenti = ?, arcEvitabilitaAv = ?, arc" & _
            "FrequenzaFr = ?, arcGravitaSe = ?, arcMisureSicurezza = ?, arcNote = ?, arcNoteNu" & _
            "m = ?, arcOrdine = ?, arcPericolo = ?, arcPerNo = ?, arcProbabilitaPr = ?, arcSer" & _
            "No = ?, arcSicurezzaAdeguata = ?, comCodice = ?, arcRischiResidui = ?, arcRischiR" & _
            "esiduiCommento = ?, arcClasseClColoreIn = ?, arcClasseClColoreOut = ?, arcClasseCl" & _
            "ColorePl = ?, arcClasseClColoreSil = ?, arcClasseClDescrizioneIn = ?, arcClasseClD" & _
            "escrizioneOut = ?, arcClasseClDescrizionePl = ?, arcClasseClDescrizioneSil = ?, ar" & _
            "cClasseClIn = ?, arcClasseClOut = ?, arcClasseClPl = ?, arcClasseClSil = ?, arcEvi" & _
            "tabilitaAvIn = ?, arcEvitabilitaAvOut = ?, arcEvitabilitaAvPl = ?, arcEvitabilita" & _
            "AvSil = ?, arcFasiDiVita = ?, arcFrequenzaFrIn = ?, arcFrequenzaFrOut = ?, arcFreq" & _
            "uenzaFrPl = ?, arcFrequenzaFrSil = ?, arcGravitaSeIn = ?, arcGravitaSeOut = ?, arc" & _
            "GravitaSePl = ?, arcGravitaSeSil = ?, arcLocazionePericolo = ?, arcPersoneEsposte " & _
            "= ?, arcProbabilitaPrIn = ?, arcProbabilitaPrOut = ?, arcProbabilitaPrPl = ?, arcP" & _
            "robabilitaPrSil = ?, arcTempIntA = ?, arcTempIntB = ?, arcTempIntC = ?, arcTempInt" & _
            "D = ?, arcTempIntE = ?, arcTempStrA = ?, arcTempStrB = ?, arcTempStrC = ?, arcTemp" & _
            "StrD = ?, arcTempStrE = ? WHERE (arcId = ?)"
        Me.OleDbUpdateCommand33.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseCl", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseCl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcCommenti", System.Data.OleDb.OleDbType.VarWChar, 0, "arcCommenti"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAv", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAv"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFr", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFr"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSe", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSe"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcMisureSicurezza", System.Data.OleDb.OleDbType.VarWChar, 0, "arcMisureSicurezza"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNote", System.Data.OleDb.OleDbType.VarWChar, 0, "arcNote"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNoteNum", System.Data.OleDb.OleDbType.[Integer], 0, "arcNoteNum"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "arcOrdine"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPericolo"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPerNo", System.Data.OleDb.OleDbType.[Integer], 0, "arcPerNo"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPr", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPr"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSerNo", System.Data.OleDb.OleDbType.[Integer], 0, "arcSerNo"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSicurezzaAdeguata", System.Data.OleDb.OleDbType.VarWChar, 0, "arcSicurezzaAdeguata"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResidui", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResidui"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResiduiCommento", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResiduiCommento"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreIn"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreOut"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColorePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColorePl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreSil"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneIn"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneOut"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizionePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizionePl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneSil"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClIn"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClOut"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClPl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClSil"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvIn"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvOut"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvPl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvSil"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFasiDiVita", System.Data.OleDb.OleDbType.VarWChar, 0, "arcFasiDiVita"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrIn"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrOut"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrPl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrSil"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeIn"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeOut"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSePl", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSePl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeSil"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcLocazionePericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcLocazionePericolo"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPersoneEsposte", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPersoneEsposte"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrIn"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrOut"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrPl"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPrSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPrSil"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntA", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntA"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntB", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntB"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntC", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntC"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntD", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntD"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempIntE", System.Data.OleDb.OleDbType.[Integer], 0, "arcTempIntE"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrA", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrA"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrB", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrB"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrC", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrC"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrD", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrD"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcTempStrE", System.Data.OleDb.OleDbType.VarWChar, 0, "arcTempStrE"))
        Me.OleDbUpdateCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arcId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arcId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand33
        '
        Me.OleDbDeleteCommand33.CommandText = "DELETE FROM ArCriticita WHERE (arcId = ?)"
        Me.OleDbDeleteCommand33.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand33.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arcId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arcId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand35
        '
        Me.OleDbSelectCommand35.CommandText = "SELECT arcClasseCl, arcCommenti, arcEvitabilitaAv, arcFrequenzaFr, arcGravitaSe, a" & _
            "rcId, arcMisureSicurezza, arcNote, arcNoteNum, arcOrdine, arcPericolo, arcPerNo, " & _
            "arcProbabilitaPr, arcSerNo, arcSicurezzaAdeguata, comCodice, arcRischiResidui, ar" & _
            "cRischiResiduiCommento, arcClasseClColoreIn, arcClasseClColoreOut, arcClasseClCo" & _
            "lorePl, arcClasseClColoreSil, arcClasseClDescrizioneIn, arcClasseClDescrizioneOut" & _
            ", arcClasseClDescrizionePl, arcClasseClDescrizioneSil, arcClasseClIn, arcClasseCl" & _
            "Out, arcClasseClPl, arcClasseClSil, arcEvitabilitaAvIn, arcEvitabilitaAvOut, arcE" & _
            "vitabilitaAvPl, arcEvitabilitaAvSil, arcFasiDiVita, arcFrequenzaFrIn, arcFrequenz" & _
            "aFrOut, arcFrequenzaFrPl, arcFrequenzaFrSil, arcGravitaSeIn, arcGravitaSeOut, arc" & _
            "GravitaSePl, arcGravitaSeSil, arcLocazionePericolo, arcPersoneEsposte, arcProbabi" & _
            "litaPrIn, arcProbabilitaPrOut, arcProbabilitaPrPl, arcProbabilitaPrSil, arcTempInt" & _
            "A, arcTempIntB, arcTempIntC, arcTempIntD, arcTempIntE, arcTempStrA, arcTempStrB, " & _
            "arcTempStrC, arcTempStrD, arcTempStrE FROM ArCriticita WHERE (comCodice = ?) ORDE" & _
            "R BY comCodice, arcOrdine"
        Me.OleDbSelectCommand35.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand35.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbInsertCommand34
        '
        Me.OleDbInsertCommand34.CommandText = "INSERT INTO ArCriticita(arcClasseCl, arcCommenti, arcEvitabilitaAv, arcFrequenzaFr" & _
            ", arcGravitaSe, arcMisureSicurezza, arcNote, arcNoteNum, arcOrdine, arcPericolo, " & _
            "arcPerNo, arcProbabilitaPr, arcSerNo, arcSicurezzaAdeguata, comCodice, arcRischiR" & _
            "esidui, arcRischiResiduiCommento, arcClasseClColoreIn, arcClasseClColoreOut, arcC" & _
            "lasseClColorePl, arcClasseClColoreSil, arcClasseClDescrizioneIn, arcClasseClDescr" & _
            "izioneOut, arcClasseClDescrizionePl, arcClasseClDescrizioneSil, arcClasseClIn, ar" & _
            "cClasseClOut, arcClasseClPl, arcClasseClSil, arcEvitabilitaAvIn, arcEvitabilitaAv" & _
            "Out, arcEvitabilitaAvPl, arcEvitabilitaAvSil, arcFasiDiVita, arcFrequenzaFrIn, ar" & _
            "cFrequenzaFrOut, arcFrequenzaFrPl, arcFrequenzaFrSil, arcGravitaSeIn, arcGravitaS" & _
            "eOut, arcGravitaSePl, arcGravitaSeSil, arcLocazionePericolo, arcPersoneEsposte, a" & _
            "rcProbabilitaPrIn, arcProbabilitaPrOut, arcProbabilitaPrPl, arcProbabilitaPrSil, " & _
            "arcTempIntA, arcTempIntB, arcTempIntC, arcTempIntD, arcTempIntE, arcTempStrA, arc" & _
            "TempStrB, arcTempStrC, arcTempStrD, arcTempStrE) VALUES (" & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand34.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseCl", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseCl"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcCommenti", System.Data.OleDb.OleDbType.VarWChar, 0, "arcCommenti"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAv", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAv"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFr", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFr"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSe", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSe"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcMisureSicurezza", System.Data.OleDb.OleDbType.VarWChar, 0, "arcMisureSicurezza"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNote", System.Data.OleDb.OleDbType.VarWChar, 0, "arcNote"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcNoteNum", System.Data.OleDb.OleDbType.[Integer], 0, "arcNoteNum"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "arcOrdine"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPericolo", System.Data.OleDb.OleDbType.VarWChar, 0, "arcPericolo"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcPerNo", System.Data.OleDb.OleDbType.[Integer], 0, "arcPerNo"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcProbabilitaPr", System.Data.OleDb.OleDbType.[Integer], 0, "arcProbabilitaPr"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSerNo", System.Data.OleDb.OleDbType.[Integer], 0, "arcSerNo"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcSicurezzaAdeguata", System.Data.OleDb.OleDbType.VarWChar, 0, "arcSicurezzaAdeguata"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResidui", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResidui"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcRischiResiduiCommento", System.Data.OleDb.OleDbType.VarWChar, 0, "arcRischiResiduiCommento"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreIn"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreOut"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColorePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColorePl"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClColoreSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClColoreSil"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneIn", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneIn"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneOut", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneOut"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizionePl", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizionePl"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClDescrizioneSil", System.Data.OleDb.OleDbType.VarWChar, 0, "arcClasseClDescrizioneSil"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClIn"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClOut"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClPl"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcClasseClSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcClasseClSil"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvIn"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvOut"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvPl"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcEvitabilitaAvSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcEvitabilitaAvSil"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFasiDiVita", System.Data.OleDb.OleDbType.VarWChar, 0, "arcFasiDiVita"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrIn"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrOut"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrPl", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrPl"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcFrequenzaFrSil", System.Data.OleDb.OleDbType.[Integer], 0, "arcFrequenzaFrSil"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeIn", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeIn"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSeOut", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSeOut"))
        Me.OleDbInsertCommand34.Parameters.Add(New System.Data.OleDb.OleDbParameter("arcGravitaSePl", System.Data.OleDb.OleDbType.[Integer], 0, "arcGravitaSePl"))
    End Sub

#End Region

End Class
