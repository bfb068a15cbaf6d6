Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'OleDbInsertCommand24
        '
        Me.OleDbInsertCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("varStato", System.Data.OleDb.OleDbType.[Integer], 0, "varStato"))
        '
        'OleDbSelectCommand25
        '
        Me.OleDbSelectCommand25.CommandText = "SELECT comCodice, emId, evId, rmId, varStato FROM ArVARisposte WHERE (comCodice =" & _
        " ?) ORDER BY comCodice, emId, evId, rmId"
        Me.OleDbSelectCommand25.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand24
        '
        Me.OleDbUpdateCommand24.CommandText = "UPDATE ArVARisposte SET comCodice = ?, emId = ?, evId = ?, rmId = ?, varStato = ? " & _
        "WHERE (comCodice = ?) AND (emId = ?) AND (evId = ?) AND (rmId = ?)"
        Me.OleDbUpdateCommand24.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("emId", System.Data.OleDb.OleDbType.[Integer], 0, "emId"))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("rmId", System.Data.OleDb.OleDbType.[Integer], 0, "rmId"))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("varStato", System.Data.OleDb.OleDbType.[Integer], 0, "varStato"))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_emId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "emId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_evId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "evId", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand24.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rmId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rmId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArVASequenza
        '
        Me.daArVASequenza.DeleteCommand = Me.OleDbDeleteCommand25
        Me.daArVASequenza.InsertCommand = Me.OleDbInsertCommand25
        Me.daArVASequenza.SelectCommand = Me.OleDbSelectCommand26
        Me.daArVASequenza.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArVASequenza", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("evId", "evId"), New System.Data.Common.DataColumnMapping("vasNumero", "vasNumero")})})
        Me.daArVASequenza.UpdateCommand = Me.OleDbUpdateCommand25
        '
        'OleDbDeleteCommand25
        '
        Me.OleDbDeleteCommand25.CommandText = "DELETE FROM ArVASequenza WHERE (comCodice = ?) AND (vasNumero = ?)"
        Me.OleDbDeleteCommand25.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "vasNumero", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand25
        '
        Me.OleDbInsertCommand25.CommandText = "INSERT INTO ArVASequenza(comCodice, evId, vasNumero) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand25.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbInsertCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, "vasNumero"))
        '
        'OleDbSelectCommand26
        '
        Me.OleDbSelectCommand26.CommandText = "SELECT comCodice, evId, vasNumero FROM ArVASequenza ORDER BY comCodice, vasNumero"
        Me.OleDbSelectCommand26.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand25
        '
        Me.OleDbUpdateCommand25.CommandText = "UPDATE ArVASequenza SET comCodice = ?, evId = ?, vasNumero = ? WHERE (comCodice =" & _
        " ?) AND (vasNumero = ?)"
        Me.OleDbUpdateCommand25.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbUpdateCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, "vasNumero"))
        Me.OleDbUpdateCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand25.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "vasNumero", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArVASequenzaComCodice
        '
        Me.daArVASequenzaComCodice.DeleteCommand = Me.OleDbDeleteCommand26
        Me.daArVASequenzaComCodice.InsertCommand = Me.OleDbInsertCommand26
        Me.daArVASequenzaComCodice.SelectCommand = Me.OleDbSelectCommand27
        Me.daArVASequenzaComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArVASequenza", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("evId", "evId"), New System.Data.Common.DataColumnMapping("vasNumero", "vasNumero")})})
        Me.daArVASequenzaComCodice.UpdateCommand = Me.OleDbUpdateCommand26
        '
        'OleDbDeleteCommand26
        '
        Me.OleDbDeleteCommand26.CommandText = "DELETE FROM ArVASequenza WHERE (comCodice = ?) AND (vasNumero = ?)"
        Me.OleDbDeleteCommand26.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "vasNumero", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand26
        '
        Me.OleDbInsertCommand26.CommandText = "INSERT INTO ArVASequenza(comCodice, evId, vasNumero) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand26.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbInsertCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbInsertCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, "vasNumero"))
        '
        'OleDbSelectCommand27
        '
        Me.OleDbSelectCommand27.CommandText = "SELECT comCodice, evId, vasNumero FROM ArVASequenza WHERE (comCodice = ?) ORDER BY" & _
        " comCodice, vasNumero"
        Me.OleDbSelectCommand27.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand26
        '
        Me.OleDbUpdateCommand26.CommandText = "UPDATE ArVASequenza SET comCodice = ?, evId = ?, vasNumero = ? WHERE (comCodice =" & _
        " ?) AND (vasNumero = ?)"
        Me.OleDbUpdateCommand26.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("evId", System.Data.OleDb.OleDbType.[Integer], 0, "evId"))
        Me.OleDbUpdateCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, "vasNumero"))
        Me.OleDbUpdateCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand26.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_vasNumero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "vasNumero", System.Data.DataRowVersion.Original, Nothing))
        '
        'daCopertine
        '
        Me.daCopertine.DeleteCommand = Me.OleDbDeleteCommand27
        Me.daCopertine.InsertCommand = Me.OleDbInsertCommand27
        Me.daCopertine.SelectCommand = Me.OleDbSelectCommand28
        Me.daCopertine.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Copertine", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("copAzienda", "copAzienda"), New System.Data.Common.DataColumnMapping("copCodice", "copCodice"), New System.Data.Common.DataColumnMapping("copFile", "copFile"), New System.Data.Common.DataColumnMapping("copPercorso", "copPercorso"), New System.Data.Common.DataColumnMapping("copTitolo", "copTitolo")})})
        Me.daCopertine.UpdateCommand = Me.OleDbUpdateCommand27
        '
        'OleDbDeleteCommand27
        '
        Me.OleDbDeleteCommand27.CommandText = "DELETE FROM Copertine WHERE (copCodice = ?)"
        Me.OleDbDeleteCommand27.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_copCodice", System.Data.OleDb.OleDbType.VarChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "copCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand27
        '
        Me.OleDbInsertCommand27.CommandText = "INSERT INTO Copertine(copAzienda, copCodice, copFile, copPercorso, copTitolo) VAL" & _
        "UES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand27.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copAzienda", System.Data.OleDb.OleDbType.VarWChar, 0, "copAzienda"))
        Me.OleDbInsertCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copCodice", System.Data.OleDb.OleDbType.VarChar, 255, "copCodice"))
        Me.OleDbInsertCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copFile", System.Data.OleDb.OleDbType.VarWChar, 0, "copFile"))
        Me.OleDbInsertCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "copPercorso"))
        Me.OleDbInsertCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "copTitolo"))
        '
        'OleDbSelectCommand28
        '
        Me.OleDbSelectCommand28.CommandText = "SELECT copAzienda, copCodice, copFile, copPercorso, copTitolo FROM Copertine"
        Me.OleDbSelectCommand28.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand27
        '
        Me.OleDbUpdateCommand27.CommandText = "UPDATE Copertine SET copAzienda = ?, copCodice = ?, copFile = ?, copPercorso = ?," & _
        " copTitolo = ? WHERE (copCodice = ?)"
        Me.OleDbUpdateCommand27.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copAzienda", System.Data.OleDb.OleDbType.VarWChar, 0, "copAzienda"))
        Me.OleDbUpdateCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copCodice", System.Data.OleDb.OleDbType.VarChar, 255, "copCodice"))
        Me.OleDbUpdateCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copFile", System.Data.OleDb.OleDbType.VarWChar, 0, "copFile"))
        Me.OleDbUpdateCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "copPercorso"))
        Me.OleDbUpdateCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("copTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "copTitolo"))
        Me.OleDbUpdateCommand27.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_copCodice", System.Data.OleDb.OleDbType.VarChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "copCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daIntestazioni
        '
        Me.daIntestazioni.DeleteCommand = Me.OleDbDeleteCommand28
        Me.daIntestazioni.InsertCommand = Me.OleDbInsertCommand28
        Me.daIntestazioni.SelectCommand = Me.OleDbSelectCommand29
        Me.daIntestazioni.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Intestazioni", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("intAzienda", "intAzienda"), New System.Data.Common.DataColumnMapping("intCodice", "intCodice"), New System.Data.Common.DataColumnMapping("intData", "intData"), New System.Data.Common.DataColumnMapping("intDocumentoNumero", "intDocumentoNumero"), New System.Data.Common.DataColumnMapping("intRevisioneNumero", "intRevisioneNumero"), New System.Data.Common.DataColumnMapping("intFile", "intFile"), New System.Data.Common.DataColumnMapping("intPercorso", "intPercorso")})})
        Me.daIntestazioni.UpdateCommand = Me.OleDbUpdateCommand28
        '
        'OleDbDeleteCommand28
        '
        Me.OleDbDeleteCommand28.CommandText = "DELETE FROM Intestazioni WHERE (intCodice = ?)"
        Me.OleDbDeleteCommand28.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand28
        '
        Me.OleDbInsertCommand28.CommandText = "INSERT INTO Intestazioni(intAzienda, intCodice, intData, intDocumentoNumero, intR" & _
        "evisioneNumero, intFile, intPercorso) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand28.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intAzienda", System.Data.OleDb.OleDbType.VarWChar, 0, "intAzienda"))
        Me.OleDbInsertCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "intCodice"))
        Me.OleDbInsertCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intData", System.Data.OleDb.OleDbType.VarWChar, 0, "intData"))
        Me.OleDbInsertCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intDocumentoNumero", System.Data.OleDb.OleDbType.VarWChar, 0, "intDocumentoNumero"))
        Me.OleDbInsertCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intRevisioneNumero", System.Data.OleDb.OleDbType.VarWChar, 0, "intRevisioneNumero"))
        Me.OleDbInsertCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intFile", System.Data.OleDb.OleDbType.VarWChar, 0, "intFile"))
        Me.OleDbInsertCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "intPercorso"))
        '
        'OleDbSelectCommand29
        '
        Me.OleDbSelectCommand29.CommandText = "SELECT intAzienda, intCodice, intData, intDocumentoNumero, intRevisioneNumero, in" & _
        "tFile, intPercorso FROM Intestazioni"
        Me.OleDbSelectCommand29.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand28
        '
        Me.OleDbUpdateCommand28.CommandText = "UPDATE Intestazioni SET intAzienda = ?, intCodice = ?, intData = ?, intDocumentoN" & _
        "umero = ?, intRevisioneNumero = ?, intFile = ?, intPercorso = ? WHERE (intCodice " & _
        "= ?)"
        Me.OleDbUpdateCommand28.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intAzienda", System.Data.OleDb.OleDbType.VarWChar, 0, "intAzienda"))
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "intCodice"))
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intData", System.Data.OleDb.OleDbType.VarWChar, 0, "intData"))
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intDocumentoNumero", System.Data.OleDb.OleDbType.VarWChar, 0, "intDocumentoNumero"))
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intRevisioneNumero", System.Data.OleDb.OleDbType.VarWChar, 0, "intRevisioneNumero"))
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intFile", System.Data.OleDb.OleDbType.VarWChar, 0, "intFile"))
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("intPercorso", System.Data.OleDb.OleDbType.VarWChar, 0, "intPercorso"))
        Me.OleDbUpdateCommand28.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_intCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "intCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daRevisioni
        '
        Me.daRevisioni.DeleteCommand = Me.OleDbDeleteCommand29
        Me.daRevisioni.InsertCommand = Me.OleDbInsertCommand29
        Me.daRevisioni.SelectCommand = Me.OleDbSelectCommand30
        Me.daRevisioni.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Revisioni", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("revApprovato", "revApprovato"), New System.Data.Common.DataColumnMapping("revData", "revData"), New System.Data.Common.DataColumnMapping("revId", "revId"), New System.Data.Common.DataColumnMapping("revNote", "revNote"), New System.Data.Common.DataColumnMapping("revNumero", "revNumero"), New System.Data.Common.DataColumnMapping("revOrdine", "revOrdine"), New System.Data.Common.DataColumnMapping("revPreparato", "revPreparato"), New System.Data.Common.DataColumnMapping("revVerificato", "revVerificato")})})
        Me.daRevisioni.UpdateCommand = Me.OleDbUpdateCommand29
        '
        'OleDbDeleteCommand29
        '
        Me.OleDbDeleteCommand29.CommandText = "DELETE FROM Revisioni WHERE (revId = ?)"
        Me.OleDbDeleteCommand29.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_revId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "revId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand29
        '
        Me.OleDbInsertCommand29.CommandText = "INSERT INTO Revisioni(revApprovato, revData, revNote, revNumero, revOrdine, revPr" & _
        "eparato, revVerificato) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand29.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revApprovato", System.Data.OleDb.OleDbType.VarWChar, 0, "revApprovato"))
        Me.OleDbInsertCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revData", System.Data.OleDb.OleDbType.VarWChar, 0, "revData"))
        Me.OleDbInsertCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revNote", System.Data.OleDb.OleDbType.VarWChar, 0, "revNote"))
        Me.OleDbInsertCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revNumero", System.Data.OleDb.OleDbType.VarWChar, 0, "revNumero"))
        Me.OleDbInsertCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "revOrdine"))
        Me.OleDbInsertCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revPreparato", System.Data.OleDb.OleDbType.VarWChar, 0, "revPreparato"))
        Me.OleDbInsertCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revVerificato", System.Data.OleDb.OleDbType.VarWChar, 0, "revVerificato"))
        '
        'OleDbSelectCommand30
        '
        Me.OleDbSelectCommand30.CommandText = "SELECT revApprovato, revData, revId, revNote, revNumero, revOrdine, revPreparato, " & _
        "revVerificato FROM Revisioni ORDER BY revOrdine, revNumero"
        Me.OleDbSelectCommand30.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand29
        '
        Me.OleDbUpdateCommand29.CommandText = "UPDATE Revisioni SET revApprovato = ?, revData = ?, revNote = ?, revNumero = ?, re" & _
        "vOrdine = ?, revPreparato = ?, revVerificato = ? WHERE (revId = ?)"
        Me.OleDbUpdateCommand29.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revApprovato", System.Data.OleDb.OleDbType.VarWChar, 0, "revApprovato"))
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revData", System.Data.OleDb.OleDbType.VarWChar, 0, "revData"))
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revNote", System.Data.OleDb.OleDbType.VarWChar, 0, "revNote"))
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revNumero", System.Data.OleDb.OleDbType.VarWChar, 0, "revNumero"))
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "revOrdine"))
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revPreparato", System.Data.OleDb.OleDbType.VarWChar, 0, "revPreparato"))
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("revVerificato", System.Data.OleDb.OleDbType.VarWChar, 0, "revVerificato"))
        Me.OleDbUpdateCommand29.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_revId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "revId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daNorme
        '
        Me.daNorme.DeleteCommand = Me.OleDbDeleteCommand30
        Me.daNorme.InsertCommand = Me.OleDbInsertCommand30
        Me.daNorme.SelectCommand = Me.OleDbSelectCommand31
        Me.daNorme.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Norme", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("norId", "norId"), New System.Data.Common.DataColumnMapping("norOrdine", "norOrdine"), New System.Data.Common.DataColumnMapping("norRiferimento", "norRiferimento"), New System.Data.Common.DataColumnMapping("norTipo", "norTipo"), New System.Data.Common.DataColumnMapping("norTitolo", "norTitolo")})})
        Me.daNorme.UpdateCommand = Me.OleDbUpdateCommand30
        '
        'OleDbDeleteCommand30
        '
        Me.OleDbDeleteCommand30.CommandText = "DELETE FROM Norme WHERE (norId = ?)"
        Me.OleDbDeleteCommand30.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_norId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "norId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand30
        '
        Me.OleDbInsertCommand30.CommandText = "INSERT INTO Norme(norOrdine, norRiferimento, norTipo, norTitolo) VALUES (?, ?, ?, " & _
        "?)"
        Me.OleDbInsertCommand30.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "norOrdine"))
        Me.OleDbInsertCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norRiferimento", System.Data.OleDb.OleDbType.VarWChar, 0, "norRiferimento"))
        Me.OleDbInsertCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norTipo", System.Data.OleDb.OleDbType.VarWChar, 255, "norTipo"))
        Me.OleDbInsertCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "norTitolo"))
        '
        'OleDbSelectCommand31
        '
        Me.OleDbSelectCommand31.CommandText = "SELECT norId, norOrdine, norRiferimento, norTipo, norTitolo FROM Norme ORDER BY no" & _
        "rOrdine"
        Me.OleDbSelectCommand31.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand30
        '
        Me.OleDbUpdateCommand30.CommandText = "UPDATE Norme SET norOrdine = ?, norRiferimento = ?, norTipo = ?, norTitolo = ? WH" & _
        "ERE (norId = ?)"
        Me.OleDbUpdateCommand30.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "norOrdine"))
        Me.OleDbUpdateCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norRiferimento", System.Data.OleDb.OleDbType.VarWChar, 0, "norRiferimento"))
        Me.OleDbUpdateCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norTipo", System.Data.OleDb.OleDbType.VarWChar, 255, "norTipo"))
        Me.OleDbUpdateCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("norTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "norTitolo"))
        Me.OleDbUpdateCommand30.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_norId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "norId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daDirettive
        '
        Me.daDirettive.DeleteCommand = Me.OleDbDeleteCommand31
        Me.daDirettive.InsertCommand = Me.OleDbInsertCommand31
        Me.daDirettive.SelectCommand = Me.OleDbSelectCommand32
        Me.daDirettive.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Direttive", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("dirId", "dirId"), New System.Data.Common.DataColumnMapping("dirOrdine", "dirOrdine"), New System.Data.Common.DataColumnMapping("dirRiferimento", "dirRiferimento"), New System.Data.Common.DataColumnMapping("dirTipo", "dirTipo"), New System.Data.Common.DataColumnMapping("dirTitolo", "dirTitolo")})})
        Me.daDirettive.UpdateCommand = Me.OleDbUpdateCommand31
        '
        'OleDbDeleteCommand31
        '
        Me.OleDbDeleteCommand31.CommandText = "DELETE FROM Direttive WHERE (dirId = ?)"
        Me.OleDbDeleteCommand31.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dirId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dirId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand31
        '
        Me.OleDbInsertCommand31.CommandText = "INSERT INTO Direttive(dirOrdine, dirRiferimento, dirTipo, dirTitolo) VALUES (?, ?," & _
        " ?, ?)"
        Me.OleDbInsertCommand31.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "dirOrdine"))
        Me.OleDbInsertCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirRiferimento", System.Data.OleDb.OleDbType.VarWChar, 0, "dirRiferimento"))
        Me.OleDbInsertCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirTipo", System.Data.OleDb.OleDbType.VarWChar, 255, "dirTipo"))
        Me.OleDbInsertCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "dirTitolo"))
        '
        'OleDbSelectCommand32
        '
        Me.OleDbSelectCommand32.CommandText = "SELECT dirId, dirOrdine, dirRiferimento, dirTipo, dirTitolo FROM Direttive ORDER B" & _
        "Y dirOrdine"
        Me.OleDbSelectCommand32.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand31
        '
        Me.OleDbUpdateCommand31.CommandText = "UPDATE Direttive SET dirOrdine = ?, dirRiferimento = ?, dirTipo = ?, dirTitolo = ?" & _
        " WHERE (dirId = ?)"
        Me.OleDbUpdateCommand31.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "dirOrdine"))
        Me.OleDbUpdateCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirRiferimento", System.Data.OleDb.OleDbType.VarWChar, 0, "dirRiferimento"))
        Me.OleDbUpdateCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirTipo", System.Data.OleDb.OleDbType.VarWChar, 255, "dirTipo"))
        Me.OleDbUpdateCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("dirTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "dirTitolo"))
        Me.OleDbUpdateCommand31.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_dirId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "dirId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daDisposizioni
        '
        Me.daDisposizioni.DeleteCommand = Me.OleDbDeleteCommand32
        Me.daDisposizioni.InsertCommand = Me.OleDbInsertCommand32
        Me.daDisposizioni.SelectCommand = Me.OleDbSelectCommand33
        Me.daDisposizioni.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Disposizioni", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("disId", "disId"), New System.Data.Common.DataColumnMapping("disOrdine", "disOrdine"), New System.Data.Common.DataColumnMapping("disRiferimento", "disRiferimento"), New System.Data.Common.DataColumnMapping("disTipo", "disTipo"), New System.Data.Common.DataColumnMapping("disTitolo", "disTitolo")})})
        Me.daDisposizioni.UpdateCommand = Me.OleDbUpdateCommand32
        '
        'OleDbDeleteCommand32
        '
        Me.OleDbDeleteCommand32.CommandText = "DELETE FROM Disposizioni WHERE (disId = ?)"
        Me.OleDbDeleteCommand32.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_disId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "disId", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand32
        '
        Me.OleDbInsertCommand32.CommandText = "INSERT INTO Disposizioni(disOrdine, disRiferimento, disTipo, disTitolo) VALUES (?," & _
        " ?, ?, ?)"
        Me.OleDbInsertCommand32.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "disOrdine"))
        Me.OleDbInsertCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disRiferimento", System.Data.OleDb.OleDbType.VarWChar, 0, "disRiferimento"))
        Me.OleDbInsertCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disTipo", System.Data.OleDb.OleDbType.VarWChar, 255, "disTipo"))
        Me.OleDbInsertCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "disTitolo"))
        '
        'OleDbSelectCommand33
        '
        Me.OleDbSelectCommand33.CommandText = "SELECT disId, disOrdine, disRiferimento, disTipo, disTitolo FROM Disposizioni ORD" & _
        "ER BY disOrdine"
        Me.OleDbSelectCommand33.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand32
        '
        Me.OleDbUpdateCommand32.CommandText = "UPDATE Disposizioni SET disOrdine = ?, disRiferimento = ?, disTipo = ?, disTitolo " & _
        "= ? WHERE (disId = ?)"
        Me.OleDbUpdateCommand32.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disOrdine", System.Data.OleDb.OleDbType.[Integer], 0, "disOrdine"))
        Me.OleDbUpdateCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disRiferimento", System.Data.OleDb.OleDbType.VarWChar, 0, "disRiferimento"))
        Me.OleDbUpdateCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disTipo", System.Data.OleDb.OleDbType.VarWChar, 255, "disTipo"))
        Me.OleDbUpdateCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("disTitolo", System.Data.OleDb.OleDbType.VarWChar, 0, "disTitolo"))
        Me.OleDbUpdateCommand32.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_disId", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "disId", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArCriticita
        '
        Me.daArCriticita.DeleteCommand = Me.OleDbDeleteCommand33
        Me.daArCriticita.InsertCommand = Me.OleDbInsertCommand33
        Me.daArCriticita.SelectCommand = Me.OleDbSelectCommand34
        Me.daArCriticita.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArCriticita", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("arcClasseCl", "arcClasseCl"), New System.Data.Common.DataColumnMapping("arcCommenti", "arcCommenti"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAv", "arcEvitabilitaAv"), New System.Data.Common.DataColumnMapping("arcFrequenzaFr", "arcFrequenzaFr"), New System.Data.Common.DataColumnMapping("arcGravitaSe", "arcGravitaSe"), New System.Data.Common.DataColumnMapping("arcId", "arcId"), New System.Data.Common.DataColumnMapping("arcMisureSicurezza", "arcMisureSicurezza"), New System.Data.Common.DataColumnMapping("arcNote", "arcNote"), New System.Data.Common.DataColumnMapping("arcNoteNum", "arcNoteNum"), New System.Data.Common.DataColumnMapping("arcOrdine", "arcOrdine"), New System.Data.Common.DataColumnMapping("arcPericolo", "arcPericolo"), New System.Data.Common.DataColumnMapping("arcPerNo", "arcPerNo"), New System.Data.Common.DataColumnMapping("arcProbabilitaPr", "arcProbabilitaPr"), New System.Data.Common.DataColumnMapping("arcSerNo", "arcSerNo"), New System.Data.Common.DataColumnMapping("arcSicurezzaAdeguata", "arcSicurezzaAdeguata"), New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("arcRischiResidui", "arcRischiResidui"), New System.Data.Common.DataColumnMapping("arcRischiResiduiCommento", "arcRischiResiduiCommento"), New System.Data.Common.DataColumnMapping("arcClasseClColoreIn", "arcClasseClColoreIn"), New System.Data.Common.DataColumnMapping("arcClasseClColoreOut", "arcClasseClColoreOut"), New System.Data.Common.DataColumnMapping("arcClasseClColorePl", "arcClasseClColorePl"), New System.Data.Common.DataColumnMapping("arcClasseClColoreSil", "arcClasseClColoreSil"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizioneIn", "arcClasseClDescrizioneIn"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizioneOut", "arcClasseClDescrizioneOut"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizionePl", "arcClasseClDescrizionePl"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizioneSil", "arcClasseClDescrizioneSil"), New System.Data.Common.DataColumnMapping("arcClasseClIn", "arcClasseClIn"), New System.Data.Common.DataColumnMapping("arcClasseClOut", "arcClasseClOut"), New System.Data.Common.DataColumnMapping("arcClasseClPl", "arcClasseClPl"), New System.Data.Common.DataColumnMapping("arcClasseClSil", "arcClasseClSil"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvIn", "arcEvitabilitaAvIn"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvOut", "arcEvitabilitaAvOut"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvPl", "arcEvitabilitaAvPl"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvSil", "arcEvitabilitaAvSil"), New System.Data.Common.DataColumnMapping("arcFasiDiVita", "arcFasiDiVita"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrIn", "arcFrequenzaFrIn"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrOut", "arcFrequenzaFrOut"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrPl", "arcFrequenzaFrPl"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrSil", "arcFrequenzaFrSil"), New System.Data.Common.DataColumnMapping("arcGravitaSeIn", "arcGravitaSeIn"), New System.Data.Common.DataColumnMapping("arcGravitaSeOut", "arcGravitaSeOut"), New System.Data.Common.DataColumnMapping("arcGravitaSePl", "arcGravitaSePl"), New System.Data.Common.DataColumnMapping("arcGravitaSeSil", "arcGravitaSeSil"), New System.Data.Common.DataColumnMapping("arcLocazionePericolo", "arcLocazionePericolo"), New System.Data.Common.DataColumnMapping("arcPersoneEsposte", "arcPersoneEsposte"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrIn", "arcProbabilitaPrIn"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrOut", "arcProbabilitaPrOut"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrPl", "arcProbabilitaPrPl"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrSil", "arcProbabilitaPrSil"), New System.Data.Common.DataColumnMapping("arcTempIntA", "arcTempIntA"), New System.Data.Common.DataColumnMapping("arcTempIntB", "arcTempIntB"), New System.Data.Common.DataColumnMapping("arcTempIntC", "arcTempIntC"), New System.Data.Common.DataColumnMapping("arcTempIntD", "arcTempIntD"), New System.Data.Common.DataColumnMapping("arcTempIntE", "arcTempIntE"), New System.Data.Common.DataColumnMapping("arcTempStrA", "arcTempStrA"), New System.Data.Common.DataColumnMapping("arcTempStrB", "arcTempStrB"), New System.Data.Common.DataColumnMapping("arcTempStrC", "arcTempStrC"), New System.Data.Common.DataColumnMapping("arcTempStrD", "arcTempStrD"), New System.Data.Common.DataColumnMapping("arcTempStrE", "arcTempStrE")})})
        Me.daArCriticita.UpdateCommand = Me.OleDbUpdateCommand33
        '
        'daArCriticitaComCodice
        '
        Me.daArCriticitaComCodice.DeleteCommand = Me.OleDbDeleteCommand34
        Me.daArCriticitaComCodice.InsertCommand = Me.OleDbInsertCommand34
        Me.daArCriticitaComCodice.SelectCommand = Me.OleDbSelectCommand35
        Me.daArCriticitaComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArCriticita", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("arcClasseCl", "arcClasseCl"), New System.Data.Common.DataColumnMapping("arcCommenti", "arcCommenti"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAv", "arcEvitabilitaAv"), New System.Data.Common.DataColumnMapping("arcFrequenzaFr", "arcFrequenzaFr"), New System.Data.Common.DataColumnMapping("arcGravitaSe", "arcGravitaSe"), New System.Data.Common.DataColumnMapping("arcId", "arcId"), New System.Data.Common.DataColumnMapping("arcMisureSicurezza", "arcMisureSicurezza"), New System.Data.Common.DataColumnMapping("arcNote", "arcNote"), New System.Data.Common.DataColumnMapping("arcNoteNum", "arcNoteNum"), New System.Data.Common.DataColumnMapping("arcOrdine", "arcOrdine"), New System.Data.Common.DataColumnMapping("arcPericolo", "arcPericolo"), New System.Data.Common.DataColumnMapping("arcPerNo", "arcPerNo"), New System.Data.Common.DataColumnMapping("arcProbabilitaPr", "arcProbabilitaPr"), New System.Data.Common.DataColumnMapping("arcSerNo", "arcSerNo"), New System.Data.Common.DataColumnMapping("arcSicurezzaAdeguata", "arcSicurezzaAdeguata"), New System.Data.Common.DataColumnMapping("comCodice", "comCodice"), New System.Data.Common.DataColumnMapping("arcRischiResidui", "arcRischiResidui"), New System.Data.Common.DataColumnMapping("arcRischiResiduiCommento", "arcRischiResiduiCommento"), New System.Data.Common.DataColumnMapping("arcClasseClColoreIn", "arcClasseClColoreIn"), New System.Data.Common.DataColumnMapping("arcClasseClColoreOut", "arcClasseClColoreOut"), New System.Data.Common.DataColumnMapping("arcClasseClColorePl", "arcClasseClColorePl"), New System.Data.Common.DataColumnMapping("arcClasseClColoreSil", "arcClasseClColoreSil"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizioneIn", "arcClasseClDescrizioneIn"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizioneOut", "arcClasseClDescrizioneOut"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizionePl", "arcClasseClDescrizionePl"), New System.Data.Common.DataColumnMapping("arcClasseClDescrizioneSil", "arcClasseClDescrizioneSil"), New System.Data.Common.DataColumnMapping("arcClasseClIn", "arcClasseClIn"), New System.Data.Common.DataColumnMapping("arcClasseClOut", "arcClasseClOut"), New System.Data.Common.DataColumnMapping("arcClasseClPl", "arcClasseClPl"), New System.Data.Common.DataColumnMapping("arcClasseClSil", "arcClasseClSil"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvIn", "arcEvitabilitaAvIn"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvOut", "arcEvitabilitaAvOut"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvPl", "arcEvitabilitaAvPl"), New System.Data.Common.DataColumnMapping("arcEvitabilitaAvSil", "arcEvitabilitaAvSil"), New System.Data.Common.DataColumnMapping("arcFasiDiVita", "arcFasiDiVita"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrIn", "arcFrequenzaFrIn"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrOut", "arcFrequenzaFrOut"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrPl", "arcFrequenzaFrPl"), New System.Data.Common.DataColumnMapping("arcFrequenzaFrSil", "arcFrequenzaFrSil"), New System.Data.Common.DataColumnMapping("arcGravitaSeIn", "arcGravitaSeIn"), New System.Data.Common.DataColumnMapping("arcGravitaSeOut", "arcGravitaSeOut"), New System.Data.Common.DataColumnMapping("arcGravitaSePl", "arcGravitaSePl"), New System.Data.Common.DataColumnMapping("arcGravitaSeSil", "arcGravitaSeSil"), New System.Data.Common.DataColumnMapping("arcLocazionePericolo", "arcLocazionePericolo"), New System.Data.Common.DataColumnMapping("arcPersoneEsposte", "arcPersoneEsposte"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrIn", "arcProbabilitaPrIn"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrOut", "arcProbabilitaPrOut"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrPl", "arcProbabilitaPrPl"), New System.Data.Common.DataColumnMapping("arcProbabilitaPrSil", "arcProbabilitaPrSil"), New System.Data.Common.DataColumnMapping("arcTempIntA", "arcTempIntA"), New System.Data.Common.DataColumnMapping("arcTempIntB", "arcTempIntB"), New System.Data.Common.DataColumnMapping("arcTempIntC", "arcTempIntC"), New System.Data.Common.DataColumnMapping("arcTempIntD", "arcTempIntD"), New System.Data.Common.DataColumnMapping("arcTempIntE", "arcTempIntE"), New System.Data.Common.DataColumnMapping("arcTempStrA", "arcTempStrA"), New System.Data.Common.DataColumnMapping("arcTempStrB", "arcTempStrB"), New System.Data.Common.DataColumnMapping("arcTempStrC", "arcTempStrC"), New System.Data.Common.DataColumnMapping("arcTempStrD", "arcTempStrD"), New System.Data.Common.DataColumnMapping("arcTempStrE", "arcTempStrE")})})
        Me.daArCriticitaComCodice.UpdateCommand = Me.OleDbUpdateCommand34
        '
        'daArCriticitaTipologia
        '
        Me.daArCriticitaTipologia.DeleteCommand = Me.OleDbDeleteCommand35
        Me.daArCriticitaTipologia.InsertCommand = Me.OleDbInsertCommand35
        Me.daArCriticitaTipologia.SelectCommand = Me.OleDbSelectCommand36
        Me.daArCriticitaTipologia.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArCriticitaTipologia", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("actTipo", "actTipo"), New System.Data.Common.DataColumnMapping("comCodice", "comCodice")})})
        Me.daArCriticitaTipologia.UpdateCommand = Me.OleDbUpdateCommand35
        '
        'OleDbDeleteCommand35
        '
        Me.OleDbDeleteCommand35.CommandText = "DELETE FROM ArCriticitaTipologia WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand35.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand35.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand35
        '
        Me.OleDbInsertCommand35.CommandText = "INSERT INTO ArCriticitaTipologia(actTipo, comCodice) VALUES (?, ?)"
        Me.OleDbInsertCommand35.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand35.Parameters.Add(New System.Data.OleDb.OleDbParameter("actTipo", System.Data.OleDb.OleDbType.[Integer], 0, "actTipo"))
        Me.OleDbInsertCommand35.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbSelectCommand36
        '
        Me.OleDbSelectCommand36.CommandText = "SELECT actTipo, comCodice FROM ArCriticitaTipologia ORDER BY comCodice"
        Me.OleDbSelectCommand36.Connection = Me.cnnSalvataggio
        '
        'OleDbUpdateCommand35
        '
        Me.OleDbUpdateCommand35.CommandText = "UPDATE ArCriticitaTipologia SET actTipo = ?, comCodice = ? WHERE (comCodice = ?)"
        Me.OleDbUpdateCommand35.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand35.Parameters.Add(New System.Data.OleDb.OleDbParameter("actTipo", System.Data.OleDb.OleDbType.[Integer], 0, "actTipo"))
        Me.OleDbUpdateCommand35.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand35.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daArCriticitaTipologiaComCodice
        '
        Me.daArCriticitaTipologiaComCodice.DeleteCommand = Me.OleDbDeleteCommand36
        Me.daArCriticitaTipologiaComCodice.InsertCommand = Me.OleDbInsertCommand36
        Me.daArCriticitaTipologiaComCodice.SelectCommand = Me.OleDbSelectCommand37
        Me.daArCriticitaTipologiaComCodice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ArCriticitaTipologia", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("actTipo", "actTipo"), New System.Data.Common.DataColumnMapping("comCodice", "comCodice")})})
        Me.daArCriticitaTipologiaComCodice.UpdateCommand = Me.OleDbUpdateCommand36
        '
        'OleDbDeleteCommand36
        '
        Me.OleDbDeleteCommand36.CommandText = "DELETE FROM ArCriticitaTipologia WHERE (comCodice = ?)"
        Me.OleDbDeleteCommand36.Connection = Me.cnnSalvataggio
        Me.OleDbDeleteCommand36.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand36
        '
        Me.OleDbInsertCommand36.CommandText = "INSERT INTO ArCriticitaTipologia(actTipo, comCodice) VALUES (?, ?)"
        Me.OleDbInsertCommand36.Connection = Me.cnnSalvataggio
        Me.OleDbInsertCommand36.Parameters.Add(New System.Data.OleDb.OleDbParameter("actTipo", System.Data.OleDb.OleDbType.[Integer], 0, "actTipo"))
        Me.OleDbInsertCommand36.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbSelectCommand37
        '
        Me.OleDbSelectCommand37.CommandText = "SELECT actTipo, comCodice FROM ArCriticitaTipologia WHERE (comCodice = ?) ORDER BY" & _
        " comCodice"
        Me.OleDbSelectCommand37.Connection = Me.cnnSalvataggio
        Me.OleDbSelectCommand37.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        '
        'OleDbUpdateCommand36
        '
        Me.OleDbUpdateCommand36.CommandText = "UPDATE ArCriticitaTipologia SET actTipo = ?, comCodice = ? WHERE (comCodice = ?)"
        Me.OleDbUpdateCommand36.Connection = Me.cnnSalvataggio
        Me.OleDbUpdateCommand36.Parameters.Add(New System.Data.OleDb.OleDbParameter("actTipo", System.Data.OleDb.OleDbType.[Integer], 0, "actTipo"))
        Me.OleDbUpdateCommand36.Parameters.Add(New System.Data.OleDb.OleDbParameter("comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, "comCodice"))
        Me.OleDbUpdateCommand36.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_comCodice", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "comCodice", System.Data.DataRowVersion.Original, Nothing))
        '
        'daDocumentiAllegati
        '
        Me.daDocumentiAllegati.DeleteCommand = Me.OleDbDeleteCommand37
        Me.daDocumentiAllegati.InsertCommand = Me.OleDbInsertCommand37
        Me.daDocumentiAllegati.SelectCommand = Me.OleDbSelectCommand38
        Me.daDocumentiAllegati.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "DocumentiAllegati", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("dalDescrizione", "dalDescrizione"), New System.Data.Common.DataColumnMapping("dalFile", "dalFile"), New System.Data.Common.DataColumnMapping("dalId", "dalId"), New System.Data.Common.DataColumnMapping("dalNote", "dalNote"), New System.Data.Common.DataColumnMapping("dalOrdine", "dalOrdine"), New System.Data.Common.DataColumnMapping("dalPercorso", "dalPercorso"), New System.Data.Common.DataColumnMapping("dalSupA", "dalSupA"), New System.Data.Common.DataColumnMapping("dalSupB", "dalSupB"), New System.Data.Common.DataColumnMapping("dalSupC", "dalSupC"), New System.Data.Common.DataColumnMapping("dalSupD", "dalSupD"), New System.Data.Common.DataColumnMapping("dalSupE", "dalSupE")})})
        Me.daDocumentiAllegati.UpdateCommand = Me.OleDbUpdateCommand37
        '
        'OleDbDeleteCommand37
        '
        Me.OleDbDeleteCommand37.CommandText = "DELETE FROM DocumentiAllegati WHERE (dalId = ?)"

    End Sub

#End Region

End Class
