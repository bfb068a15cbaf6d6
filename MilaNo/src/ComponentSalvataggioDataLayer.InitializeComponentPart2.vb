Imports RegistrySemplice
Imports System.Diagnostics
Imports System.Data
Imports System.Data.OleDb
Imports System.Exception


Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        '
        'daArVariabili
        '
        Me.daArVariabili.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArVariabili", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("arVarValore", "arVarValore"), New System.Data.Common.DataColumnMapping("arVarVariabile", "arVarVariabile")})})
        Me.daArVariabili.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM ArVariabili WHERE (arVarVariabile = ?)"
        Me.OleDbDeleteCommand11.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arVarVariabile", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = "INSERT INTO ArVariabili(arVarValore, arVarVariabile) VALUES (?, ?)"
        Me.OleDbInsertCommand11.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("arVarValore", System.Data.OleDb.OleDbType.VarWChar, 0, "arVarValore"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("arVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, "arVarVariabile"))
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT arVarValore, arVarVariabile FROM ArVariabili"
        Me.OleDbSelectCommand12.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = "UPDATE ArVariabili SET arVarValore = ?, arVarVariabile = ? WHERE (arVarVariabile =" &
        " ?)"
        Me.OleDbUpdateCommand11.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("arVarValore", System.Data.OleDb.OleDbType.VarWChar, 0, "arVarValore"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("arVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, "arVarVariabile"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arVarVariabile", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtVariabili
        '
        Me.daFtVariabili.DeleteCommand = Me.OleDbDeleteCommand12
        Me.daFtVariabili.InsertCommand = Me.OleDbInsertCommand12
        Me.daFtVariabili.SelectCommand = Me.OleDbSelectCommand13
        Me.daFtVariabili.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtVariabili", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ftVarValore", "ftVarValore"), New System.Data.Common.DataColumnMapping("ftVarVariabile", "ftVarVariabile")})})
        Me.daFtVariabili.UpdateCommand = Me.OleDbUpdateCommand12
        '
        'OleDbDeleteCommand12
        '
        Me.OleDbDeleteCommand12.CommandText = "DELETE FROM FtVariabili WHERE (ftVarVariabile = ?)"
        Me.OleDbDeleteCommand12.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftVarVariabile", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand12
        '
        Me.OleDbInsertCommand12.CommandText = "INSERT INTO FtVariabili(ftVarValore, ftVarVariabile) VALUES (?, ?)"
        Me.OleDbInsertCommand12.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftVarValore", System.Data.OleDb.OleDbType.VarWChar, 0, "ftVarValore"))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, "ftVarVariabile"))
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT ftVarValore, ftVarVariabile FROM FtVariabili"
        Me.OleDbSelectCommand13.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand12
        '
        Me.OleDbUpdateCommand12.CommandText = "UPDATE FtVariabili SET ftVarValore = ?, ftVarVariabile = ? WHERE (ftVarVariabile =" &
        " ?)"
        Me.OleDbUpdateCommand12.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftVarValore", System.Data.OleDb.OleDbType.VarWChar, 0, "ftVarValore"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, "ftVarVariabile"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftVarVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftVarVariabile", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArRiepilogo
        '
        Me.daArRiepilogo.DeleteCommand = Me.OleDbDeleteCommand13
        Me.daArRiepilogo.InsertCommand = Me.OleDbInsertCommand13
        Me.daArRiepilogo.SelectCommand = Me.OleDbSelectCommand14
        Me.daArRiepilogo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArRiepilogo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("arrRisultato", "arrRisultato"), New System.Data.Common.DataColumnMapping("arrStato", "arrStato"), New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("arrEsclusioneVA", "arrEsclusioneVA"), New System.Data.Common.DataColumnMapping("arrForzatura", "arrForzatura")})})
        Me.daArRiepilogo.UpdateCommand = Me.OleDbUpdateCommand13
        '
        'OleDbDeleteCommand13
        '
        Me.OleDbDeleteCommand13.CommandText = "DELETE FROM ArRiepilogo WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand13.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand13
        '
        Me.OleDbInsertCommand13.CommandText = "INSERT INTO ArRiepilogo(arrRisultato, arrStato, comCodice, arrEsclusioneVA, arrFo" &
        "rzatura) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand13.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "arrRisultato"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrStato", System.Data.OleDb.OleDbType.[Integer], 0, "arrStato"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrEsclusioneVA", System.Data.OleDb.OleDbType.[Integer], 0, "arrEsclusioneVA"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrForzatura", System.Data.OleDb.OleDbType.[Integer], 0, "arrForzatura"))
        '
        'OleDbSelectCommand14
        '
        Me.OleDbSelectCommand14.CommandText = "SELECT arrRisultato, arrStato, comCodice, arrEsclusioneVA, arrForzatura FROM ArRi" &
        "epilogo"
        Me.OleDbSelectCommand14.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand13
        '
        Me.OleDbUpdateCommand13.CommandText = "UPDATE ArRiepilogo SET arrRisultato = ?, arrStato = ?, comCodice = ?, arrEsclusio" &
        "neVA = ?, arrForzatura = ? WHERE (comCodice = ?)"
        Me.OleDbUpdateCommand13.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "arrRisultato"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrStato", System.Data.OleDb.OleDbType.[Integer], 0, "arrStato"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrEsclusioneVA", System.Data.OleDb.OleDbType.[Integer], 0, "arrEsclusioneVA"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrForzatura", System.Data.OleDb.OleDbType.[Integer], 0, "arrForzatura"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArRiepilogoComCodice
        '
        Me.daArRiepilogoComCodice.DeleteCommand = Me.OleDbDeleteCommand14
        Me.daArRiepilogoComCodice.InsertCommand = Me.OleDbInsertCommand14
        Me.daArRiepilogoComCodice.SelectCommand = Me.OleDbSelectCommand15
        Me.daArRiepilogoComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArRiepilogo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("arrRisultato", "arrRisultato"), New System.Data.Common.DataColumnMapping("arrStato", "arrStato"), New System.Data.Common.DataColumnMapping("arrEsclusioneVA", "arrEsclusioneVA"), New System.Data.Common.DataColumnMapping("arrForzatura", "arrForzatura")})})
        Me.daArRiepilogoComCodice.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM ArRiepilogo WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand14.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand14
        '
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO ArRiepilogo(comCodice, arrRisultato, arrStato, arrEsclusioneVA, arrFo" &
        "rzatura) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "arrRisultato"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrStato", System.Data.OleDb.OleDbType.[Integer], 0, "arrStato"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrEsclusioneVA", System.Data.OleDb.OleDbType.[Integer], 0, "arrEsclusioneVA"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrForzatura", System.Data.OleDb.OleDbType.[Integer], 0, "arrForzatura"))
        '
        'OleDbSelectCommand15
        '
        Me.OleDbSelectCommand15.CommandText = "SELECT comCodice, arrRisultato, arrStato, arrEsclusioneVA, arrForzatura FROM ArRi" &
        "epilogo WHERE (comCodice = ?)"
        Me.OleDbSelectCommand15.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.CommandText = "UPDATE ArRiepilogo SET comCodice = ?, arrRisultato = ?, arrStato = ?, arrEsclusio" &
        "neVA = ?, arrForzatura = ? WHERE (comCodice = ?)"
        Me.OleDbUpdateCommand14.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "arrRisultato"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrStato", System.Data.OleDb.OleDbType.[Integer], 0, "arrStato"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrEsclusioneVA", System.Data.OleDb.OleDbType.[Integer], 0, "arrEsclusioneVA"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("arrForzatura", System.Data.OleDb.OleDbType.[Integer], 0, "arrForzatura"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArValutazione
        '
        Me.daArValutazione.DeleteCommand = Me.OleDbDeleteCommand15
        Me.daArValutazione.InsertCommand = Me.OleDbInsertCommand15
        Me.daArValutazione.SelectCommand = Me.OleDbSelectCommand16
        Me.daArValutazione.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArValutazione", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("arvNC", "arvNC"), New System.Data.Common.DataColumnMapping("arvCO", "arvCO"), New System.Data.Common.DataColumnMapping("arvId", "arvId"), New System.Data.Common.DataColumnMapping("arvNA", "arvNA"), New System.Data.Common.DataColumnMapping("arvOrdine", "arvOrdine")})})
        Me.daArValutazione.UpdateCommand = Me.OleDbUpdateCommand15
        '
        'OleDbDeleteCommand15
        '
        Me.OleDbDeleteCommand15.CommandText = "DELETE FROM ArValutazione WHERE (arvId = ?)"
        Me.OleDbDeleteCommand15.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arvId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand15
        '
        Me.OleDbInsertCommand15.CommandText = "INSERT INTO ArValutazione(comCodice, arvNC, arvCO, arvNA, arvOrdine) VALUES (?, ?" &
        ", ?, ?, ?)"
        Me.OleDbInsertCommand15.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNC", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNC"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "arvCO"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNA", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNA"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "arvOrdine"))
        '
        'OleDbSelectCommand16
        '
        Me.OleDbSelectCommand16.CommandText = "SELECT comCodice, arvNC, arvCO, arvId, arvNA, arvOrdine FROM ArValutazione ORDER " &
        "BY comCodice, arvOrdine"
        Me.OleDbSelectCommand16.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand15
        '
        Me.OleDbUpdateCommand15.CommandText = "UPDATE ArValutazione SET comCodice = ?, arvNC = ?, arvCO = ?, arvNA = ?, arvOrdine" &
        " = ? WHERE (arvId = ?)"
        Me.OleDbUpdateCommand15.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNC", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNC"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "arvCO"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNA", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNA"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "arvOrdine"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arvId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArValutazioneComCodice
        '
        Me.daArValutazioneComCodice.DeleteCommand = Me.OleDbDeleteCommand16
        Me.daArValutazioneComCodice.InsertCommand = Me.OleDbInsertCommand16
        Me.daArValutazioneComCodice.SelectCommand = Me.OleDbSelectCommand17
        Me.daArValutazioneComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArValutazione", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("arvNC", "arvNC"), New System.Data.Common.DataColumnMapping("arvCO", "arvCO"), New System.Data.Common.DataColumnMapping("arvId", "arvId"), New System.Data.Common.DataColumnMapping("arvNA", "arvNA"), New System.Data.Common.DataColumnMapping("arvOrdine", "arvOrdine")})})
        Me.daArValutazioneComCodice.UpdateCommand = Me.OleDbUpdateCommand16
        '
        'OleDbDeleteCommand16
        '
        Me.OleDbDeleteCommand16.CommandText = "DELETE FROM ArValutazione WHERE (arvId = ?)"
        Me.OleDbDeleteCommand16.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arvId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand16
        '
        Me.OleDbInsertCommand16.CommandText = "INSERT INTO ArValutazione(comCodice, arvNC, arvCO, arvNA, arvOrdine) VALUES (?, ?" &
        ", ?, ?, ?)"
        Me.OleDbInsertCommand16.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNC", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNC"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "arvCO"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNA", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNA"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "arvOrdine"))
        '
        'OleDbSelectCommand17
        '
        Me.OleDbSelectCommand17.CommandText = "SELECT comCodice, arvNC, arvCO, arvId, arvNA, arvOrdine FROM ArValutazione WHERE " &
        "(comCodice = ?) ORDER BY comCodice, arvOrdine"
        Me.OleDbSelectCommand17.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand16
        '
        Me.OleDbUpdateCommand16.CommandText = "UPDATE ArValutazione SET comCodice = ?, arvNC = ?, arvCO = ?, arvNA = ?, arvOrdine" &
        " = ? WHERE (arvId = ?)"
        Me.OleDbUpdateCommand16.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNC", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNC"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "arvCO"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvNA", System.Data.OleDb.OleDbType.VarWChar, 0, "arvNA"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("arvOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "arvOrdine"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_arvId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "arvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArImmagini
        '
        Me.daArImmagini.DeleteCommand = Me.OleDbDeleteCommand17
        Me.daArImmagini.InsertCommand = Me.OleDbInsertCommand17
        Me.daArImmagini.SelectCommand = Me.OleDbSelectCommand18
        Me.daArImmagini.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArImmagini", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ariDidascalia", "ariDidascalia"), New System.Data.Common.DataColumnMapping("ariFile", "ariFile"), New System.Data.Common.DataColumnMapping("ariId", "ariId"), New System.Data.Common.DataColumnMapping("ariOrdine", "ariOrdine"), New System.Data.Common.DataColumnMapping("ariPercorso", "ariPercorso")})})
        Me.daArImmagini.UpdateCommand = Me.OleDbUpdateCommand17
        '
        'OleDbDeleteCommand17
        '
        Me.OleDbDeleteCommand17.CommandText = "DELETE FROM ArImmagini WHERE (ariId = ?)"
        Me.OleDbDeleteCommand17.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ariId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ariId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand17
        '
        Me.OleDbInsertCommand17.CommandText = "INSERT INTO ArImmagini(comCodice, ariDidascalia, ariFile, ariOrdine, ariPercorso)" &
        " VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand17.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ariDidascalia"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ariFile"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "ariOrdine"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ariPercorso"))
        '
        'OleDbSelectCommand18
        '
        Me.OleDbSelectCommand18.CommandText = "SELECT comCodice, ariDidascalia, ariFile, ariId, ariOrdine, ariPercorso FROM ArIm" &
        "magini ORDER BY comCodice, ariOrdine"
        Me.OleDbSelectCommand18.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand17
        '
        Me.OleDbUpdateCommand17.CommandText = "UPDATE ArImmagini SET comCodice = ?, ariDidascalia = ?, ariFile = ?, ariOrdine = " &
        "?, ariPercorso = ? WHERE (ariId = ?)"
        Me.OleDbUpdateCommand17.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ariDidascalia"))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ariFile"))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "ariOrdine"))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ariPercorso"))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ariId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ariId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArImmaginiComCodice
        '
        Me.daArImmaginiComCodice.DeleteCommand = Me.OleDbDeleteCommand18
        Me.daArImmaginiComCodice.InsertCommand = Me.OleDbInsertCommand18
        Me.daArImmaginiComCodice.SelectCommand = Me.OleDbSelectCommand19
        Me.daArImmaginiComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArImmagini", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ariDidascalia", "ariDidascalia"), New System.Data.Common.DataColumnMapping("ariFile", "ariFile"), New System.Data.Common.DataColumnMapping("ariId", "ariId"), New System.Data.Common.DataColumnMapping("ariOrdine", "ariOrdine"), New System.Data.Common.DataColumnMapping("ariPercorso", "ariPercorso")})})
        Me.daArImmaginiComCodice.UpdateCommand = Me.OleDbUpdateCommand18
        '
        'OleDbDeleteCommand18
        '
        Me.OleDbDeleteCommand18.CommandText = "DELETE FROM ArImmagini WHERE (ariId = ?)"
        Me.OleDbDeleteCommand18.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ariId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ariId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand18
        '
        Me.OleDbInsertCommand18.CommandText = "INSERT INTO ArImmagini(comCodice, ariDidascalia, ariFile, ariOrdine, ariPercorso)" &
        " VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand18.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ariDidascalia"))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ariFile"))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "ariOrdine"))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ariPercorso"))
        '
        'OleDbSelectCommand19
        '
        Me.OleDbSelectCommand19.CommandText = "SELECT comCodice, ariDidascalia, ariFile, ariId, ariOrdine, ariPercorso FROM ArIm" &
        "magini WHERE (comCodice = ?) ORDER BY comCodice, ariOrdine"
        Me.OleDbSelectCommand19.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand18
        '
        Me.OleDbUpdateCommand18.CommandText = "UPDATE ArImmagini SET comCodice = ?, ariDidascalia = ?, ariFile = ?, ariOrdine = " &
        "?, ariPercorso = ? WHERE (ariId = ?)"
        Me.OleDbUpdateCommand18.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ariDidascalia"))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ariFile"))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "ariOrdine"))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ariPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ariPercorso"))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ariId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ariId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArValutazioneAssistita
        '
        Me.daArValutazioneAssistita.DeleteCommand = Me.OleDbDeleteCommand19
        Me.daArValutazioneAssistita.InsertCommand = Me.OleDbInsertCommand19
        Me.daArValutazioneAssistita.SelectCommand = Me.OleDbSelectCommand20
        Me.daArValutazioneAssistita.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArValutazioneAssistita", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("araStato", "araStato"), New System.Data.Common.DataColumnMapping("araRisultato", "araRisultato"), New System.Data.Common.DataColumnMapping("araNC", "araNC"), New System.Data.Common.DataColumnMapping("araNA", "araNA"), New System.Data.Common.DataColumnMapping("araCO", "araCO")})})
        Me.daArValutazioneAssistita.UpdateCommand = Me.OleDbUpdateCommand19
        '
        'OleDbDeleteCommand19
        '
        Me.OleDbDeleteCommand19.CommandText = "DELETE FROM ArValutazioneAssistita WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand19.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand19
        '
        Me.OleDbInsertCommand19.CommandText = "INSERT INTO ArValutazioneAssistita(comCodice, araStato, araRisultato, araNC, araN" &
        "A, araCO) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand19.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araStato", System.Data.OleDb.OleDbType.[Integer], 0, "araStato"))
        Me.OleDbInsertCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "araRisultato"))
        Me.OleDbInsertCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNC", System.Data.OleDb.OleDbType.VarWChar, 0, "araNC"))
        Me.OleDbInsertCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNA", System.Data.OleDb.OleDbType.VarWChar, 0, "araNA"))
        Me.OleDbInsertCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araCO", System.Data.OleDb.OleDbType.VarWChar, 0, "araCO"))
        '
        'OleDbSelectCommand20
        '
        Me.OleDbSelectCommand20.CommandText = "SELECT comCodice, araStato, araRisultato, araNC, araNA, araCO FROM ArValutazioneA" &
        "ssistita ORDER BY comCodice"
        Me.OleDbSelectCommand20.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand19
        '
        Me.OleDbUpdateCommand19.CommandText = "UPDATE ArValutazioneAssistita SET comCodice = ?, araStato = ?, araRisultato = ?, " &
        "araNC = ?, araNA = ?, araCO = ? WHERE (comCodice = ?)"
        Me.OleDbUpdateCommand19.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araStato", System.Data.OleDb.OleDbType.[Integer], 0, "araStato"))
        Me.OleDbUpdateCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "araRisultato"))
        Me.OleDbUpdateCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNC", System.Data.OleDb.OleDbType.VarWChar, 0, "araNC"))
        Me.OleDbUpdateCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNA", System.Data.OleDb.OleDbType.VarWChar, 0, "araNA"))
        Me.OleDbUpdateCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("araCO", System.Data.OleDb.OleDbType.VarWChar, 0, "araCO"))
        Me.OleDbUpdateCommand19.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArValutazioneAssistitaComCodice
        '
        Me.daArValutazioneAssistitaComCodice.DeleteCommand = Me.OleDbDeleteCommand20
        Me.daArValutazioneAssistitaComCodice.InsertCommand = Me.OleDbInsertCommand20
        Me.daArValutazioneAssistitaComCodice.SelectCommand = Me.OleDbSelectCommand21
        Me.daArValutazioneAssistitaComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArValutazioneAssistita", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("araStato", "araStato"), New System.Data.Common.DataColumnMapping("araRisultato", "araRisultato"), New System.Data.Common.DataColumnMapping("araNC", "araNC"), New System.Data.Common.DataColumnMapping("araNA", "araNA"), New System.Data.Common.DataColumnMapping("araCO", "araCO")})})
        Me.daArValutazioneAssistitaComCodice.UpdateCommand = Me.OleDbUpdateCommand20
        '
        'OleDbDeleteCommand20
        '
        Me.OleDbDeleteCommand20.CommandText = "DELETE FROM ArValutazioneAssistita WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand20.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand20
        '
        Me.OleDbInsertCommand20.CommandText = "INSERT INTO ArValutazioneAssistita(comCodice, araStato, araRisultato, araNC, araN" &
        "A, araCO) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand20.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araStato", System.Data.OleDb.OleDbType.[Integer], 0, "araStato"))
        Me.OleDbInsertCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "araRisultato"))
        Me.OleDbInsertCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNC", System.Data.OleDb.OleDbType.VarWChar, 0, "araNC"))
        Me.OleDbInsertCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNA", System.Data.OleDb.OleDbType.VarWChar, 0, "araNA"))
        Me.OleDbInsertCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araCO", System.Data.OleDb.OleDbType.VarWChar, 0, "araCO"))
        '
        'OleDbSelectCommand21
        '
        Me.OleDbSelectCommand21.CommandText = "SELECT comCodice, araStato, araRisultato, araNC, araNA, araCO FROM ArValutazioneA" &
        "ssistita WHERE (comCodice = ?) ORDER BY comCodice"
        Me.OleDbSelectCommand21.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand20
        '
        Me.OleDbUpdateCommand20.CommandText = "UPDATE ArValutazioneAssistita SET comCodice = ?, araStato = ?, araRisultato = ?, " &
        "araNC = ?, araNA = ?, araCO = ? WHERE (comCodice = ?)"
        Me.OleDbUpdateCommand20.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araStato", System.Data.OleDb.OleDbType.[Integer], 0, "araStato"))
        Me.OleDbUpdateCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "araRisultato"))
        Me.OleDbUpdateCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNC", System.Data.OleDb.OleDbType.VarWChar, 0, "araNC"))
        Me.OleDbUpdateCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araNA", System.Data.OleDb.OleDbType.VarWChar, 0, "araNA"))
        Me.OleDbUpdateCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("araCO", System.Data.OleDb.OleDbType.VarWChar, 0, "araCO"))
        Me.OleDbUpdateCommand20.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArVAElementi
        '
        Me.daArVAElementi.DeleteCommand = Me.OleDbDeleteCommand21
        Me.daArVAElementi.InsertCommand = Me.OleDbInsertCommand21
        Me.daArVAElementi.SelectCommand = Me.OleDbSelectCommand22
        Me.daArVAElementi.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArVAElementi", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("evId", "evId"), New System.Data.Common.DataColumnMapping("vaeRisultato", "vaeRisultato")})})
        Me.daArVAElementi.UpdateCommand = Me.OleDbUpdateCommand21
        '
        'OleDbDeleteCommand21
        '
        Me.OleDbDeleteCommand21.CommandText = "DELETE FROM ArVAElementi WHERE (comCodice = ?) AND (evId = ?)"
        Me.OleDbDeleteCommand21.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand21
        '
        Me.OleDbInsertCommand21.CommandText = "INSERT INTO ArVAElementi(comCodice, evId, vaeRisultato) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand21.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbInsertCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("vaeRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "vaeRisultato"))
        '
        'OleDbSelectCommand22
        '
        Me.OleDbSelectCommand22.CommandText = "SELECT comCodice, evId, vaeRisultato FROM ArVAElementi ORDER BY comCodice, evId"
        Me.OleDbSelectCommand22.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand21
        '
        Me.OleDbUpdateCommand21.CommandText = "UPDATE ArVAElementi SET comCodice = ?, evId = ?, vaeRisultato = ? WHERE (comCodice" &
        " = ?) AND (evId = ?)"
        Me.OleDbUpdateCommand21.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbUpdateCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("vaeRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "vaeRisultato"))
        Me.OleDbUpdateCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand21.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArVAElementiComCodice
        '
        Me.daArVAElementiComCodice.DeleteCommand = Me.OleDbDeleteCommand22
        Me.daArVAElementiComCodice.InsertCommand = Me.OleDbInsertCommand22
        Me.daArVAElementiComCodice.SelectCommand = Me.OleDbSelectCommand23
        Me.daArVAElementiComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArVAElementi", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("evId", "evId"), New System.Data.Common.DataColumnMapping("vaeRisultato", "vaeRisultato")})})
        Me.daArVAElementiComCodice.UpdateCommand = Me.OleDbUpdateCommand22
        '
        'OleDbDeleteCommand22
        '
        Me.OleDbDeleteCommand22.CommandText = "DELETE FROM ArVAElementi WHERE (comCodice = ?) AND (evId = ?)"
        Me.OleDbDeleteCommand22.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand22
        '
        Me.OleDbInsertCommand22.CommandText = "INSERT INTO ArVAElementi(comCodice, evId, vaeRisultato) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand22.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbInsertCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("vaeRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "vaeRisultato"))
        '
        'OleDbSelectCommand23
        '
        Me.OleDbSelectCommand23.CommandText = "SELECT comCodice, evId, vaeRisultato FROM ArVAElementi WHERE (comCodice = ?) ORDE" &
        "R BY comCodice, evId"
        Me.OleDbSelectCommand23.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand22
        '
        Me.OleDbUpdateCommand22.CommandText = "UPDATE ArVAElementi SET comCodice = ?, evId = ?, vaeRisultato = ? WHERE (comCodice" &
        " = ?) AND (evId = ?)"
        Me.OleDbUpdateCommand22.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbUpdateCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("vaeRisultato", System.Data.OleDb.OleDbType.[Integer], 0, "vaeRisultato"))
        Me.OleDbUpdateCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand22.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArVARisposte
        '
        Me.daArVARisposte.DeleteCommand = Me.OleDbDeleteCommand23
        Me.daArVARisposte.InsertCommand = Me.OleDbInsertCommand23
        Me.daArVARisposte.SelectCommand = Me.OleDbSelectCommand24
        Me.daArVARisposte.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArVARisposte", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("emId", "emId"), New System.Data.Common.DataColumnMapping("evId", "evId"), New System.Data.Common.DataColumnMapping("rmId", "rmId"), New System.Data.Common.DataColumnMapping("varStato", "varStato")})})
        Me.daArVARisposte.UpdateCommand = Me.OleDbUpdateCommand23
        '
        'OleDbDeleteCommand23
        '
        Me.OleDbDeleteCommand23.CommandText = "DELETE FROM ArVARisposte WHERE (comCodice = ?) AND (emId = ?) AND (evId = ?) AND " &
        "(rmId = ?)"
        Me.OleDbDeleteCommand23.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_emId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "emId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rmId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rmId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand23
        '
        Me.OleDbInsertCommand23.CommandText = "INSERT INTO ArVARisposte(comCodice, emId, evId, rmId, varStato) VALUES (?, ?, ?, " &
        "?, ?)"
        Me.OleDbInsertCommand23.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("emId", System.Data.OleDb.OleDbType.[Integer], 0, "emId"))
        Me.OleDbInsertCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbInsertCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("rmId", System.Data.OleDb.OleDbType.[Integer], 0, "rmId"))
        Me.OleDbInsertCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("varStato", System.Data.OleDb.OleDbType.[Integer], 0, "varStato"))
        '
        'OleDbSelectCommand24
        '
        Me.OleDbSelectCommand24.CommandText = "SELECT comCodice, emId, evId, rmId, varStato FROM ArVARisposte ORDER BY comCodice" &
        ", emId, evId, rmId"
        Me.OleDbSelectCommand24.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand23
        '
        Me.OleDbUpdateCommand23.CommandText = "UPDATE ArVARisposte SET comCodice = ?, emId = ?, evId = ?, rmId = ?, varStato = ? " &
        "WHERE (comCodice = ?) AND (emId = ?) AND (evId = ?) AND (rmId = ?)"
        Me.OleDbUpdateCommand23.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("emId", System.Data.OleDb.OleDbType.[Integer], 0, "emId"))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("rmId", System.Data.OleDb.OleDbType.[Integer], 0, "rmId"))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("varStato", System.Data.OleDb.OleDbType.[Integer], 0, "varStato"))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_emId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "emId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand23.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rmId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rmId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArVARisposteComCodice
        '
        Me.daArVARisposteComCodice.DeleteCommand = Me.OleDbDeleteCommand24
        Me.daArVARisposteComCodice.InsertCommand = Me.OleDbInsertCommand24
        Me.daArVARisposteComCodice.SelectCommand = Me.OleDbSelectCommand25
        Me.daArVARisposteComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArVARisposte", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("emId", "emId"), New System.Data.Common.DataColumnMapping("evId", "evId"), New System.Data.Common.DataColumnMapping("rmId", "rmId"), New System.Data.Common.DataColumnMapping("varStato", "varStato")})})
        Me.daArVARisposteComCodice.UpdateCommand = Me.OleDbUpdateCommand24
        '
        'OleDbDeleteCommand24
        '
        Me.OleDbDeleteCommand24.CommandText = "DELETE FROM ArVARisposte WHERE (comCodice = ?) AND (emId = ?) AND (evId = ?) AND " &
        "(rmId = ?)"
        Me.OleDbDeleteCommand24.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_emId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "emId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rmId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rmId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand24
        '
        Me.OleDbInsertCommand24.CommandText = "INSERT INTO ArVARisposte(comCodice, emId, evId, rmId, varStato) VALUES (?, ?, ?, " &
        "?, ?)"
        Me.OleDbInsertCommand24.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("emId", System.Data.OleDb.OleDbType.[Integer], 0, "emId"))
        Me.OleDbInsertCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbInsertCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("rmId", System.Data.OleDb.OleDbType.[Integer], 0, "rmId"))

    End Sub

End Class
