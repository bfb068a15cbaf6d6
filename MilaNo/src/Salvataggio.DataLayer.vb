Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

    'Component Designer generated code
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cnnSalvataggio = New System.Data.OleDb.OleDbConnection
        Me.daElementiCompilativi = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsSalvataggio = New MilaNo.XSalvataggio
        Me.daDatiModulo = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daVariabili = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daFtRiepilogo = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.daFtRiepilogoComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.daFtValutazione = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.daFtValutazioneComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.daFtAllegati = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.daFtAllegatiComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.daFtImmagini = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.daFtImmaginiComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.daArVariabili = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand
        Me.daFtVariabili = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand12 = New System.Data.OleDb.OleDbCommand
        Me.daArRiepilogo = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand13 = New System.Data.OleDb.OleDbCommand
        Me.daArRiepilogoComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand
        Me.daArValutazione = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand15 = New System.Data.OleDb.OleDbCommand
        Me.daArValutazioneComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand16 = New System.Data.OleDb.OleDbCommand
        Me.daArImmagini = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand17 = New System.Data.OleDb.OleDbCommand
        Me.daArImmaginiComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand19 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand18 = New System.Data.OleDb.OleDbCommand
        Me.daArValutazioneAssistita = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand19 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand19 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand20 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand19 = New System.Data.OleDb.OleDbCommand
        Me.daArValutazioneAssistitaComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand20 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand20 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand21 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand20 = New System.Data.OleDb.OleDbCommand
        Me.daArVAElementi = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand21 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand21 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand22 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand21 = New System.Data.OleDb.OleDbCommand
        Me.daArVAElementiComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand22 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand22 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand23 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand22 = New System.Data.OleDb.OleDbCommand
        Me.daArVARisposte = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand23 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand23 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand24 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand23 = New System.Data.OleDb.OleDbCommand
        Me.daArVARisposteComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand24 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand24 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand25 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand24 = New System.Data.OleDb.OleDbCommand
        Me.daArVASequenza = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand25 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand25 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand26 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand25 = New System.Data.OleDb.OleDbCommand
        Me.daArVASequenzaComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand26 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand26 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand27 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand26 = New System.Data.OleDb.OleDbCommand
        Me.daCopertine = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand27 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand27 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand28 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand27 = New System.Data.OleDb.OleDbCommand
        Me.daIntestazioni = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand28 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand28 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand29 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand28 = New System.Data.OleDb.OleDbCommand
        Me.daRevisioni = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand29 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand29 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand30 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand29 = New System.Data.OleDb.OleDbCommand
        Me.daNorme = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand30 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand30 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand31 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand30 = New System.Data.OleDb.OleDbCommand
        Me.daDirettive = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand31 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand31 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand32 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand31 = New System.Data.OleDb.OleDbCommand
        Me.daDisposizioni = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand32 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand32 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand33 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand32 = New System.Data.OleDb.OleDbCommand
        Me.daArCriticita = New System.Data.OleDb.OleDbDataAdapter
        Me.daArCriticitaComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.daArCriticitaTipologia = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand35 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand35 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand36 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand35 = New System.Data.OleDb.OleDbCommand
        Me.daArCriticitaTipologiaComCodice = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand36 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand36 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand37 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand36 = New System.Data.OleDb.OleDbCommand
        Me.daDocumentiAllegati = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand37 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand37 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand38 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand37 = New System.Data.OleDb.OleDbCommand
        Me.daToDo = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand38 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand38 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand39 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand38 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand34 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand33 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand33 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand33 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand35 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand34 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand34 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand34 = New System.Data.OleDb.OleDbCommand
        CType(Me.dsSalvataggio, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'cnnSalvataggio
        '
        Me.cnnSalvataggio.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database L" & _
            "ocking Mode=1;Jet OLEDB:Database Password=;Data Source=""D:\Lavorincorso\DSBranotixF" & _
            "ast4\DataBaseSenzaPassword\dbsalvataggio.mdb"";Password=;Jet OLEDB:Engine Type=5;" & _
            "Jet OLEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLE" & _
            "DB:System database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Share Deny Non" & _
            "e;Jet OLEDB:New Database Password=;Jet OLEDB:Create System Database=False;Jet O" & _
            "LEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair" & _
            "=False;User ID=Admin;Jet OLEDB:Encrypt Database=False"
        '
        'daElementiCompilativi
        '
        Me.daElementiCompilativi.DeleteCommand = Me.OleDbDeleteCommand1
        Me.daElementiCompilativi.InsertCommand = Me.OleDbInsertCommand1
        Me.daElementiCompilativi.SelectCommand = Me.OleDbSelectCommand1
        Me.daElementiCompilativi.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ElementiCompilativi", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ecCodice", "ecCodice"), New System.Data.Common.DataColumnMapping("ecValore", "ecValore")})})
        Me.daElementiCompilativi.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM ElementiCompilativi WHERE (ecCodice = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ecCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ecCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO ElementiCompilativi(ecCodice, ecValore) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ecCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "ecCodice"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ecValore", System.Data.OleDb.OleDbType.VarWChar, 0, "ecValore"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ecCodice, ecValore FROM ElementiCompilativi"
        Me.OleDbSelectCommand1.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE ElementiCompilativi SET ecCodice = ?, ecValore = ? WHERE (ecCodice = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ecCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "ecCodice"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ecValore", System.Data.OleDb.OleDbType.VarWChar, 0, "ecValore"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ecCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ecCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'dsSalvataggio
        '
        Me.dsSalvataggio.DataSetName = "XSalvataggio"
        Me.dsSalvataggio.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'daDatiModulo
        '
        Me.daDatiModulo.SelectCommand = Me.OleDbSelectCommand2
        Me.daDatiModulo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "DatiModulo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("dmData", "dmData"), New System.Data.Common.DataColumnMapping("dmId", "dmId"), New System.Data.Common.DataColumnMapping("dmLingua", "dmLingua"), New System.Data.Common.DataColumnMapping("dmNote", "dmNote"), New System.Data.Common.DataColumnMapping("dmSchema", "dmSchema"), New System.Data.Common.DataColumnMapping("dmSoftware", "dmSoftware"), New System.Data.Common.DataColumnMapping("dmTipo", "dmTipo"), New System.Data.Common.DataColumnMapping("dmVersione", "dmVersione")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT dmData, dmId, dmLingua, dmNote, dmSchema, dmSoftware, dmTipo, dmVersione F" & _
            "ROM DatiModulo"
        Me.OleDbSelectCommand2.Connection = Me.cnnSalvataggio
        '
        'daVariabili
        '
        Me.daVariabili.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daVariabili.InsertCommand = Me.OleDbInsertCommand2
        Me.daVariabili.SelectCommand = Me.OleDbSelectCommand3
        Me.daVariabili.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Variabili", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("varValore", "varValore"), New System.Data.Common.DataColumnMapping("varVariabile", "varVariabile")})})
        Me.daVariabili.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM Variabili WHERE (varVariabile = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_varVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "varVariabile", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Variabili(varValore, varVariabile) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("varValore", System.Data.OleDb.OleDbType.VarWChar, 0, "varValore"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("varVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, "varVariabile"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT varValore, varVariabile FROM Variabili"
        Me.OleDbSelectCommand3.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE Variabili SET varValore = ?, varVariabile = ? WHERE (varVariabile = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("varValore", System.Data.OleDb.OleDbType.VarWChar, 0, "varValore"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("varVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, "varVariabile"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_varVariabile", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "varVariabile", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtRiepilogo
        '
        Me.daFtRiepilogo.DeleteCommand = Me.OleDbDeleteCommand3
        Me.daFtRiepilogo.InsertCommand = Me.OleDbInsertCommand3
        Me.daFtRiepilogo.SelectCommand = Me.OleDbSelectCommand4
        Me.daFtRiepilogo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtRiepilogo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftrRisultato", "ftrRisultato"), New System.Data.Common.DataColumnMapping("ftrStato", "ftrStato")})})
        Me.daFtRiepilogo.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM FtRiepilogo WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO FtRiepilogo(comCodice, ftrRisultato, ftrStato) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrRisultato", System.Data.OleDb.OleDbType.Integer, 0, "ftrRisultato"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrStato", System.Data.OleDb.OleDbType.Integer, 0, "ftrStato"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT comCodice, ftrRisultato, ftrStato FROM FtRiepilogo"
        Me.OleDbSelectCommand4.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE FtRiepilogo SET comCodice = ?, ftrRisultato = ?, ftrStato = ? WHERE (comCo" & _
            "dice = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrRisultato", System.Data.OleDb.OleDbType.Integer, 0, "ftrRisultato"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrStato", System.Data.OleDb.OleDbType.Integer, 0, "ftrStato"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtRiepilogoComCodice
        '
        Me.daFtRiepilogoComCodice.DeleteCommand = Me.OleDbDeleteCommand4
        Me.daFtRiepilogoComCodice.InsertCommand = Me.OleDbInsertCommand4
        Me.daFtRiepilogoComCodice.SelectCommand = Me.OleDbSelectCommand5
        Me.daFtRiepilogoComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtRiepilogo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftrRisultato", "ftrRisultato"), New System.Data.Common.DataColumnMapping("ftrStato", "ftrStato")})})
        Me.daFtRiepilogoComCodice.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM FtRiepilogo WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand4.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO FtRiepilogo(comCodice, ftrRisultato, ftrStato) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrRisultato", System.Data.OleDb.OleDbType.Integer, 0, "ftrRisultato"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrStato", System.Data.OleDb.OleDbType.Integer, 0, "ftrStato"))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT comCodice, ftrRisultato, ftrStato FROM FtRiepilogo WHERE (comCodice = ?)"
        Me.OleDbSelectCommand5.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE FtRiepilogo SET comCodice = ?, ftrRisultato = ?, ftrStato = ? WHERE (comCo" & _
            "dice = ?)"
        Me.OleDbUpdateCommand4.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrRisultato", System.Data.OleDb.OleDbType.Integer, 0, "ftrRisultato"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftrStato", System.Data.OleDb.OleDbType.Integer, 0, "ftrStato"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtValutazione
        '
        Me.daFtValutazione.DeleteCommand = Me.OleDbDeleteCommand5
        Me.daFtValutazione.InsertCommand = Me.OleDbInsertCommand5
        Me.daFtValutazione.SelectCommand = Me.OleDbSelectCommand6
        Me.daFtValutazione.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtValutazione", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftvCO", "ftvCO"), New System.Data.Common.DataColumnMapping("ftvEC", "ftvEC"), New System.Data.Common.DataColumnMapping("ftvId", "ftvId"), New System.Data.Common.DataColumnMapping("ftvMA", "ftvMA"), New System.Data.Common.DataColumnMapping("ftvOrdine", "ftvOrdine")})})
        Me.daFtValutazione.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM FtValutazione WHERE (ftvId = ?)"
        Me.OleDbDeleteCommand5.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftvId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO FtValutazione(comCodice, ftvCO, ftvEC, ftvMA, ftvOrdine) VALUES (?, ?" & _
            ", ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvCO"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvEC", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvEC"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvMA", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvMA"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftvOrdine"))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT comCodice, ftvCO, ftvEC, ftvId, ftvMA, ftvOrdine FROM FtValutazione ORDER " & _
            "BY comCodice, ftvOrdine"
        Me.OleDbSelectCommand6.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE FtValutazione SET comCodice = ?, ftvCO = ?, ftvEC = ?, ftvMA = ?, ftvOrdine" & _
            " = ? WHERE (ftvId = ?)"
        Me.OleDbUpdateCommand5.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvCO"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvEC", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvEC"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvMA", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvMA"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftvOrdine"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftvId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtValutazioneComCodice
        '
        Me.daFtValutazioneComCodice.DeleteCommand = Me.OleDbDeleteCommand6
        Me.daFtValutazioneComCodice.InsertCommand = Me.OleDbInsertCommand6
        Me.daFtValutazioneComCodice.SelectCommand = Me.OleDbSelectCommand7
        Me.daFtValutazioneComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtValutazione", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftvCO", "ftvCO"), New System.Data.Common.DataColumnMapping("ftvEC", "ftvEC"), New System.Data.Common.DataColumnMapping("ftvId", "ftvId"), New System.Data.Common.DataColumnMapping("ftvMA", "ftvMA"), New System.Data.Common.DataColumnMapping("ftvOrdine", "ftvOrdine")})})
        Me.daFtValutazioneComCodice.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM FtValutazione WHERE (ftvId = ?)"
        Me.OleDbDeleteCommand6.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftvId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO FtValutazione(comCodice, ftvCO, ftvEC, ftvMA, ftvOrdine) VALUES (?, ?" & _
            ", ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvCO"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvEC", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvEC"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvMA", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvMA"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftvOrdine"))
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT comCodice, ftvCO, ftvEC, ftvId, ftvMA, ftvOrdine FROM FtValutazione WHERE " & _
            "(comCodice = ?) ORDER BY comCodice, ftvOrdine"
        Me.OleDbSelectCommand7.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE FtValutazione SET comCodice = ?, ftvCO = ?, ftvEC = ?, ftvMA = ?, ftvOrdine" & _
            " = ? WHERE (ftvId = ?)"
        Me.OleDbUpdateCommand6.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvCO", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvCO"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvEC", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvEC"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvMA", System.Data.OleDb.OleDbType.VarWChar, 0, "ftvMA"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftvOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftvOrdine"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftvId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftvId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtAllegati
        '
        Me.daFtAllegati.DeleteCommand = Me.OleDbDeleteCommand7
        Me.daFtAllegati.InsertCommand = Me.OleDbInsertCommand7
        Me.daFtAllegati.SelectCommand = Me.OleDbSelectCommand8
        Me.daFtAllegati.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtAllegati", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftaCollocazione", "ftaCollocazione"), New System.Data.Common.DataColumnMapping("ftaContenuto", "ftaContenuto"), New System.Data.Common.DataColumnMapping("ftaDenominazione", "ftaDenominazione"), New System.Data.Common.DataColumnMapping("ftaId", "ftaId"), New System.Data.Common.DataColumnMapping("ftaIdentificativo", "ftaIdentificativo"), New System.Data.Common.DataColumnMapping("ftaNumero", "ftaNumero"), New System.Data.Common.DataColumnMapping("ftaOrdine", "ftaOrdine")})})
        Me.daFtAllegati.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM FtAllegati WHERE (ftaId = ?)"
        Me.OleDbDeleteCommand7.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftaId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftaId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO FtAllegati(comCodice, ftaCollocazione, ftaContenuto, ftaDenominazione" & _
            ", ftaIdentificativo, ftaNumero, ftaOrdine) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaCollocazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaCollocazione"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaContenuto", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaContenuto"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaDenominazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaDenominazione"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaIdentificativo", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaIdentificativo"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaNumero", System.Data.OleDb.OleDbType.VarWChar, 255, "ftaNumero"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftaOrdine"))
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT comCodice, ftaCollocazione, ftaContenuto, ftaDenominazione, ftaId, ftaIden" & _
            "tificativo, ftaNumero, ftaOrdine FROM FtAllegati ORDER BY comCodice, ftaOrdine"
        Me.OleDbSelectCommand8.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE FtAllegati SET comCodice = ?, ftaCollocazione = ?, ftaContenuto = ?, ftaDe" & _
            "nominazione = ?, ftaIdentificativo = ?, ftaNumero = ?, ftaOrdine = ? WHERE (ftaI" & _
            "d = ?)"
        Me.OleDbUpdateCommand7.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaCollocazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaCollocazione"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaContenuto", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaContenuto"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaDenominazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaDenominazione"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaIdentificativo", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaIdentificativo"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaNumero", System.Data.OleDb.OleDbType.VarWChar, 255, "ftaNumero"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftaOrdine"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftaId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftaId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtAllegatiComCodice
        '
        Me.daFtAllegatiComCodice.DeleteCommand = Me.OleDbDeleteCommand8
        Me.daFtAllegatiComCodice.InsertCommand = Me.OleDbInsertCommand8
        Me.daFtAllegatiComCodice.SelectCommand = Me.OleDbSelectCommand9
        Me.daFtAllegatiComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtAllegati", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftaCollocazione", "ftaCollocazione"), New System.Data.Common.DataColumnMapping("ftaContenuto", "ftaContenuto"), New System.Data.Common.DataColumnMapping("ftaDenominazione", "ftaDenominazione"), New System.Data.Common.DataColumnMapping("ftaId", "ftaId"), New System.Data.Common.DataColumnMapping("ftaIdentificativo", "ftaIdentificativo"), New System.Data.Common.DataColumnMapping("ftaNumero", "ftaNumero"), New System.Data.Common.DataColumnMapping("ftaOrdine", "ftaOrdine")})})
        Me.daFtAllegatiComCodice.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM FtAllegati WHERE (ftaId = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftaId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftaId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO FtAllegati(comCodice, ftaCollocazione, ftaContenuto, ftaDenominazione" & _
            ", ftaIdentificativo, ftaNumero, ftaOrdine) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaCollocazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaCollocazione"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaContenuto", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaContenuto"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaDenominazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaDenominazione"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaIdentificativo", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaIdentificativo"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaNumero", System.Data.OleDb.OleDbType.VarWChar, 255, "ftaNumero"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftaOrdine"))
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT comCodice, ftaCollocazione, ftaContenuto, ftaDenominazione, ftaId, ftaIden" & _
            "tificativo, ftaNumero, ftaOrdine FROM FtAllegati WHERE (comCodice = ?) ORDER BY " & _
            "comCodice, ftaOrdine"
        Me.OleDbSelectCommand9.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE FtAllegati SET comCodice = ?, ftaCollocazione = ?, ftaContenuto = ?, ftaDe" & _
            "nominazione = ?, ftaIdentificativo = ?, ftaNumero = ?, ftaOrdine = ? WHERE (ftaI" & _
            "d = ?)"
        Me.OleDbUpdateCommand8.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaCollocazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaCollocazione"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaContenuto", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaContenuto"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaDenominazione", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaDenominazione"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaIdentificativo", System.Data.OleDb.OleDbType.VarWChar, 0, "ftaIdentificativo"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaNumero", System.Data.OleDb.OleDbType.VarWChar, 255, "ftaNumero"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftaOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftaOrdine"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftaId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftaId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtImmagini
        '
        Me.daFtImmagini.DeleteCommand = Me.OleDbDeleteCommand9
        Me.daFtImmagini.InsertCommand = Me.OleDbInsertCommand9
        Me.daFtImmagini.SelectCommand = Me.OleDbSelectCommand10
        Me.daFtImmagini.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtImmagini", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftiDidascalia", "ftiDidascalia"), New System.Data.Common.DataColumnMapping("ftiFile", "ftiFile"), New System.Data.Common.DataColumnMapping("ftiId", "ftiId"), New System.Data.Common.DataColumnMapping("ftiOrdine", "ftiOrdine"), New System.Data.Common.DataColumnMapping("ftiPercorso", "ftiPercorso")})})
        Me.daFtImmagini.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM FtImmagini WHERE (ftiId = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftiId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftiId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO FtImmagini(comCodice, ftiDidascalia, ftiFile, ftiOrdine, ftiPercorso)" & _
            " VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiDidascalia"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiFile"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftiOrdine"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiPercorso"))
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT comCodice, ftiDidascalia, ftiFile, ftiId, ftiOrdine, ftiPercorso FROM FtIm" & _
            "magini ORDER BY comCodice, ftiOrdine"
        Me.OleDbSelectCommand10.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE FtImmagini SET comCodice = ?, ftiDidascalia = ?, ftiFile = ?, ftiOrdine = ?" & _
            ", ftiPercorso = ? WHERE (ftiId = ?)"
        Me.OleDbUpdateCommand9.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiDidascalia"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiFile"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftiOrdine"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiPercorso"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftiId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftiId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daFtImmaginiComCodice
        '
        Me.daFtImmaginiComCodice.DeleteCommand = Me.OleDbDeleteCommand10
        Me.daFtImmaginiComCodice.InsertCommand = Me.OleDbInsertCommand10
        Me.daFtImmaginiComCodice.SelectCommand = Me.OleDbSelectCommand11
        Me.daFtImmaginiComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FtImmagini", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("ftiDidascalia", "ftiDidascalia"), New System.Data.Common.DataColumnMapping("ftiFile", "ftiFile"), New System.Data.Common.DataColumnMapping("ftiId", "ftiId"), New System.Data.Common.DataColumnMapping("ftiOrdine", "ftiOrdine"), New System.Data.Common.DataColumnMapping("ftiPercorso", "ftiPercorso")})})
        Me.daFtImmaginiComCodice.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM FtImmagini WHERE (ftiId = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftiId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftiId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO FtImmagini(comCodice, ftiDidascalia, ftiFile, ftiOrdine, ftiPercorso)" & _
            " VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiDidascalia"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiFile"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftiOrdine"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiPercorso"))
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT comCodice, ftiDidascalia, ftiFile, ftiId, ftiOrdine, ftiPercorso FROM FtIm" & _
            "magini WHERE (comCodice = ?) ORDER BY comCodice, ftiOrdine"
        Me.OleDbSelectCommand11.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE FtImmagini SET comCodice = ?, ftiDidascalia = ?, ftiFile = ?, ftiOrdine = ?" & _
            ", ftiPercorso = ? WHERE (ftiId = ?)"
        Me.OleDbUpdateCommand10.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiDidascalia", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiDidascalia"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiFile", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiFile"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiOrdine", System.Data.OleDb.OleDbType.Integer, 0, "ftiOrdine"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ftiPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "ftiPercorso"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ftiId", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ftiId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArVariabili
        '
        Me.daArVariabili.DeleteCommand = Me.OleDbDeleteCommand11
        Me.daArVariabili.InsertCommand = Me.OleDbInsertCommand11
        Me.daArVariabili.SelectCommand = Me.OleDbSelectCommand12
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
End Class
