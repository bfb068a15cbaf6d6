Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>Conversion, import from the previous version and distribution: wizards of the main window with no document open, behind the demo check.</summary>
Public Class ConversioneTests

    <Fact>
    Sub ConverteDocumentoDellaVersioneUno()
        Dim d As String = Cartella()
        ' SQL values are @p1 to @p5, in the order given after the SQL, because DocumentoVersione
        ' keeps @p0 for the version: one compiled element, element rows for RV111_1 and RV121_1,
        ' and an assisted evaluation for RV121_1.
        Dim vecchio As String = DocumentoVersione(d, 1, "INSERT INTO ElementiCompilativi VALUES (@p1, @p2); INSERT INTO ArVAElementi VALUES (@p3, 1, 1), (@p4, 3, 1);" &
                                                  "INSERT INTO ArValutazioneAssistita VALUES (@p4, 1, 2, '', '', @p5)", "Costruttore", "Officine Rossi", "RV111_1", "RV121_1", "Ripari presenti")
        Dim nuovo As String = Path.Combine(d, "convertito.pmn")
        ' With three pages the helper clicks Avanti twice before starting the conversion.
        Dim log As String = ProceduraGuidata(Of FrmConvertiDocumento)("mnuConvertiDocumento", 3, "txtFileOrigine", vecchio, "txtFileDestinazione", nuovo)
        Assert.Contains("Processo di Conversione del documento terminato.", log)
        ' RV121_1 changed from module version 1 to 2: it is listed, and its assisted evaluation is left behind.
        Assert.Contains("da rivalutare, che hanno subito modifiche nella Valutazione Assistita dell'Analisi dei Rischi:" & Environment.NewLine & "Sezione 1 Requisito 1.2.1 Comma 1", log)
        ' SQLite integers come back as Long, so 2L is needed for Equal to match.
        Assert.Equal(2L, Interroga(nuovo, "SELECT dmVersione FROM DatiModulo"))
        Assert.Equal("Officine Rossi", Interroga(nuovo, "SELECT ecValore FROM ElementiCompilativi"))
        ' Only RV111_1 is left in ArVAElementi, so the element row of RV121_1 is not carried into
        ' the new file.
        Assert.Equal("RV111_1", Interroga(nuovo, "SELECT group_concat(comCodice) FROM ArVAElementi"))
        Assert.Equal("Ripari presenti", Interroga(nuovo, "SELECT araCO FROM ArValutazioneAssistita"))
        ' Opening the result through the menu checks that the converted file loads as a document.
        ApriDocumento(nuovo)
    End Sub

    <Fact>
    Sub ImportaDallaVersionePrecedente()
        Dim d As String = Cartella()
        Dim arx As String = Path.Combine(d, "analisi.arx"), ftx As String = Path.Combine(d, "fascicolo.ftx"), nuovo As String = Path.Combine(d, "importato.pmn")
        ' Lines of page, field and value; a line of no page goes on the one before.
        File.WriteAllText(arx, String.Join(vbCrLf, "od110-01|costruttore|Officine Rossi", "rs11300-010|val01|100", "100", "rs11300-010|conf-010|Manuale presente",
                                           "rs11300-010|mel01|00001,00002 00001", "nv11030|conforme|Visto in officina").Replace("|", vbTab))
        File.WriteAllText(ftx, String.Join(vbCrLf, "od110-01|impianto|Pressa P10", "df11030-01|conforme|Manuale conforme", "df11030-01|app|Applicabile",
                                           "al11030-01-01|allide|MAN-01").Replace("|", vbTab))
        ' Five pages mean four Avanti clicks. The fascicolo file, in the same tab-separated form,
        ' fills the technical file tables.
        Dim log As String = ProceduraGuidata(Of FrmImportaVersionePrecedente)("mnuImportaVersionePrecedente", 5, "txtFileAnalisi", arx, "txtFileFascicolo", ftx, "txtFileSalvataggio", nuovo)
        Assert.Contains("Processo di Importazione terminato.", log)
        ' Section one comes from the analysis file, as the wizard proposes.
        Assert.Equal("Costruttore=Officine Rossi", Interroga(nuovo, "SELECT group_concat(ecCodice || '=' || ecValore) FROM ElementiCompilativi"))
        ' The rs11300-010 page lands on comma RV111_1: its val01 line and its continuation line
        ' become state and result, and conf-010 becomes the note.
        Assert.Equal("1|2|Manuale presente", Interroga(nuovo, "SELECT araStato || '|' || araRisultato || '|' || araCO FROM ArValutazioneAssistita WHERE comCodice = 'RV111_1'"))
        ' The mel01 value yields element rows 1 and 2, each with result 1.
        Assert.Equal("1=1,2=1", Interroga(nuovo, "SELECT group_concat(evId || '=' || vaeRisultato) FROM ArVAElementi"))
        Assert.Equal("1,2,4", Interroga(nuovo, "SELECT group_concat(rmId) FROM ArVARisposte"))
        ' The nv11030 page is required, and its conforme field becomes the analysis note.
        Assert.Equal("Visto in officina", Interroga(nuovo, "SELECT arvCO FROM ArValutazione"))
        ' The df11030-01 conforme field becomes the technical file note, and its summary row,
        ' joined on the same comma, has result 4.
        Assert.Equal("Manuale conforme|4", Interroga(nuovo, "SELECT ftvEC || '|' || ftrRisultato FROM FtValutazione JOIN FtRiepilogo USING (comCodice)"))
        ' The al11030-01-01 allide field becomes attachment number 1.
        Assert.Equal("MAN-01", Interroga(nuovo, "SELECT ftaIdentificativo FROM FtAllegati WHERE ftaNumero = '1'"))
        ApriDocumento(nuovo)
        ' A comma marked not applicable by hand (003) is written as not applicable.
        File.WriteAllText(arx, String.Join(vbCrLf, "od110-01|costruttore|Officine Rossi", "rs11300-010|val01|003", "nv11030|conforme|Visto").Replace("|", vbTab))
        ' A new destination name, so this second run does not meet the file written by the first.
        nuovo = Path.Combine(d, "non-applicabile.pmn")
        ' No fascicolo path is given, and the import still ends with the analysis file alone.
        Assert.Contains("Processo di Importazione terminato.", ProceduraGuidata(Of FrmImportaVersionePrecedente)("mnuImportaVersionePrecedente", 5, "txtFileAnalisi", arx, "txtFileSalvataggio", nuovo))
        Assert.Equal("RV111_1|0|1", Interroga(nuovo, "SELECT comCodice || '|' || arrStato || '|' || arrRisultato FROM ArRiepilogo"))
    End Sub

    <Fact>
    Sub DistribuisceDocumentoConLaSuaCartella()
        Dim d As String = Cartella()
        ' Both folders hold a logo.png with different content, to force a name clash in the copy.
        Dim originali As String = Directory.CreateDirectory(Path.Combine(d, "originali")).FullName, altri As String = Directory.CreateDirectory(Path.Combine(d, "altri")).FullName
        File.WriteAllText(Path.Combine(originali, "logo.png"), "a")
        File.WriteAllText(Path.Combine(altri, "logo.png"), "b")
        ' manuale.pdf lies in versione2_ds beside the document, and its row has an empty path, so
        ' it is looked up in that folder.
        File.WriteAllText(Path.Combine(Directory.CreateDirectory(Path.Combine(d, "versione2_ds")).FullName, "manuale.pdf"), "c")
        ' @p1 is logo.png, @p2 is originali and @p3 is altri: cover and image use the original
        ' logo, the header uses the other one, and manca.pdf points at a file that does not exist.
        Dim doc As String = DocumentoVersione(d, 2, "INSERT INTO Copertine VALUES ('Rossi', 'copertina', @p1, @p2, 'Titolo'); INSERT INTO Intestazioni VALUES ('Rossi', 'intestazione', '', '1', '1', @p1, @p3);" &
                                              "INSERT INTO ArImmagini VALUES ('RV111_1', '', @p1, 1, 10, @p2); INSERT INTO DocumentiAllegati (dalFile, dalPercorso, dalOrdine) VALUES ('manuale.pdf', '', 10), ('manca.pdf', @p2, 20)",
                                              "logo.png", originali, altri)
        Dim destinazione As String = Directory.CreateDirectory(Path.Combine(d, "copia")).FullName
        Dim log As String = ProceduraGuidata(Of FrmDistribuzioneDocumento)("mnuDistribuzioneDocumento", 4, "txtFile", doc, "txtCartella", destinazione)
        Assert.Contains("Processo di distribuzione del documento terminato.", log)
        ' The second logo.png meets a name already taken in the destination, so it is renamed with
        ' a _1 suffix.
        Assert.Contains("File " & altri & "\logo.png rinominato in logo_1.png", log)
        ' A missing attachment is only logged, and the run still reaches its final message.
        Assert.Contains("File " & originali & "\manca.pdf non trovato", log)
        Dim copia As String = Path.Combine(destinazione, "versione2.pmn")
        ' Only the three files that exist are copied. The shared logo.png is copied once.
        Assert.Equal({"logo.png", "logo_1.png", "manuale.pdf"}, Directory.GetFiles(Path.Combine(destinazione, "versione2_ds")).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x))
        ' Content "b" shows that logo_1.png is the copy from the altri folder.
        Assert.Equal("b", File.ReadAllText(Path.Combine(destinazione, "versione2_ds", "logo_1.png")))
        ' The copy names its files in its _ds folder, with the original paths removed.
        Assert.Equal("logo.png|logo_1.png|logo.png|manuale.pdf", Interroga(copia, "SELECT copFile || '|' || intFile || '|' || ariFile || '|' || dalFile || copPercorso || intPercorso || ariPercorso || dalPercorso " &
                                                                           "FROM Copertine, Intestazioni, ArImmagini, DocumentiAllegati WHERE dalOrdine = 10"))
        ApriDocumento(copia)
    End Sub

    <Fact>
    Sub ProcedureSoloSenzaDocumentoAperto()
        Dim f As frmMain = Finestra
        ' With a document open, none of the three wizard entries may be enabled.
        NuovoDocumento()
        Dim voci() As String = {"mnuConvertiDocumento", "mnuImportaVersionePrecedente", "mnuDistribuzioneDocumento"}
        Assert.All(voci, Sub(v) Assert.False(Esegui(Function() f.UltraToolbarsManagerMain.Tools(v).SharedProps.Enabled)))
        ' After closing, the entries are enabled, and demo mode answers each click with a message
        ' that Rispondi gives back; Clic returns an IAsyncResult, so the message is answered
        ' before Fine waits for the click to end.
        Fine(Clic("mnuChiudi"))
        For Each v As String In voci
            Dim r As IAsyncResult = Clic(v)
            Assert.Equal("Funzione non disponibile in Versione Demo", Rispondi())
            Fine(r)
        Next
    End Sub

    <Fact>
    Sub ConversioneRifiutaDocumentiNonDaConvertire()
        Dim d As String = Cartella()
        ' Each key is a source document and each value is the error text expected for it: version
        ' 2 is already current, 3 is newer than the installed modules, 0 has no installed module,
        ' and the last path names a file that does not exist.
        Dim casi As New Dictionary(Of String, String) From {
            {DocumentoVersione(d, 2, ""), "non necessita di essere convertito"},
            {DocumentoVersione(d, 3, ""), "è stato creato con una versione più recente del motore di valutazione"},
            {DocumentoVersione(d, 0, ""), "è stato creato con una versione del motore di valutazione che non risulta installata"},
            {Path.Combine(Directory.GetParent(d).FullName, "nessuno.pmn"), "per la conversione non è stato trovato"}}
        For Each caso In casi
            ' The same destination is used for every case, and it must still be absent after each
            ' refusal.
            Dim nuovo As String = Path.Combine(d, "nuovo.pmn")
            Dim log As String = ProceduraGuidata(Of FrmConvertiDocumento)("mnuConvertiDocumento", 3, "txtFileOrigine", caso.Key, "txtFileDestinazione", nuovo)
            Assert.Contains("Si è verificato un errore durante il processo, il file selezionato " & caso.Value, log)
            Assert.False(File.Exists(nuovo))
        Next
        ' The document itself, named in capitals, is no destination: it is left as it was.
        Dim stesso As String = DocumentoVersione(d, 1, "")
        ' The destination is the source's own name in capitals, and it is refused as the same
        ' file.
        Assert.Contains("il file selezionato per la conversione corrisponde al file da corvertire",
                        ProceduraGuidata(Of FrmConvertiDocumento)("mnuConvertiDocumento", 3, "txtFileOrigine", stesso, "txtFileDestinazione", Path.Combine(d, Path.GetFileName(stesso).ToUpper())))
        ' The refused source keeps version 1.
        Assert.Equal(1L, Interroga(stesso, "SELECT dmVersione FROM DatiModulo"))
    End Sub

    <Fact>
    Sub ImportazioneEDistribuzioneRifiutano()
        Dim d As String = Cartella()
        ' An analysis file without the pages of the previous version (here nv11030).
        Dim arx As String = Path.Combine(d, "analisi.arx")
        ' Only the od110 and rs pages are written, and without the nv11030 page the analysis file
        ' is refused.
        File.WriteAllText(arx, String.Join(vbCrLf, "od110-01" & vbTab & "costruttore" & vbTab & "Rossi", "rs11300-010" & vbTab & "val01" & vbTab & "100"))
        Assert.Contains("il file selezionato per l'importazione dell'Analisi dei rischi non è valido",
                        ProceduraGuidata(Of FrmImportaVersionePrecedente)("mnuImportaVersionePrecedente", 5, "txtFileAnalisi", arx, "txtFileSalvataggio", Path.Combine(d, "importato.pmn")))
        ' The document's own folder already holds it.
        Dim doc As String = DocumentoVersione(d, 2, "")
        ' The destination is the document's own folder, so it already holds the file.
        Assert.Contains("il file selezionato per la distribuzione esiste già nella cartella di destinazione",
                        ProceduraGuidata(Of FrmDistribuzioneDocumento)("mnuDistribuzioneDocumento", 4, "txtFile", doc, "txtCartella", d))
        ' No _ds folder is made, so the refusal comes before any copying.
        Assert.False(Directory.Exists(Path.Combine(d, "versione2_ds")))
    End Sub
End Class

''' <summary>Helpers of ConversioneTests.</summary>
Friend Module ProcedureGuidate

    ''' <summary>With no document open and behind the demo check, opens the wizard of that menu entry, types the paths in its boxes (name, text, ...),
    ''' goes forward to the last, runs it, closes it and gives back its log.</summary>
    Friend Function ProceduraGuidata(Of T As Form)(menu As String, pagine As Integer, ParamArray campi() As String) As String
        ' Any open document is closed first, because the wizards are enabled only without one.
        Fine(Clic("mnuChiudi"))
        ' Registered mode gets past the demo check; Finally puts Demo back even if the wizard or
        ' an assert fails, so later tests still see the demo.
        AppRegistrazione.regModalita = "Registrato"
        Try
            Dim r As IAsyncResult = Clic(menu)
            ' The click returns at once as an IAsyncResult, and Attendi gives back the wizard form
            ' of type T.
            Dim f As T = Attendi(Of T)()
            ' Find searches nested controls as well and takes the first match; an unknown name
            ' gives an empty array, so indexing throws.
            Dim c = Function(n As String) f.Controls.Find(n, True)(0)
            Esegui(Sub()
                       ' campi holds name and text pairs, so an odd count would read past the end.
                       For i As Integer = 0 To campi.Length - 1 Step 2
                           c(campi(i)).Text = campi(i + 1)
                       Next
                   End Sub)
            ' Each click a step of its own, as a user's: the wizard stays open between them.
            For i As Integer = 2 To pagine
                ' The wizard starts on page 1, so pagine - 1 clicks reach the last page, for
                ' example 2 clicks for 3 pages.
                Esegui(Sub() DirectCast(c("btnAvanti"), Button).PerformClick())
            Next
            Dim log As String = Esegui(Function()
                                           DirectCast(c("btnAvviaOperazione"), Button).PerformClick()
                                           ' The log is read inside the same call that starts the
                                           ' operation, before the wizard is closed.
                                           Dim testo As String = c("txtLog").Text
                                           ' Fine is used when it is enabled, and Annulla
                                           ' otherwise, so both completed and refused runs close
                                           ' the wizard.
                                           DirectCast(c(If(c("btnFine").Enabled, "btnFine", "btnAnnulla")), Button).PerformClick()
                                           Return testo
                                       End Function)
            ' The menu click ends only once the wizard has closed.
            Fine(r)
            Return log
        Finally
            AppRegistrazione.regModalita = "Demo"
        End Try
    End Function

    ''' <summary>Opens the document through File > Apri, as a user does, and checks that it is the open one.</summary>
    Friend Sub ApriDocumento(percorso As String)
        Dim r As IAsyncResult = Clic("mnuApri")
        ' RispondiFile answers the open dialog with the path.
        RispondiFile(percorso)
        Fine(r)
        Esegui(Sub()
                   ' The stored path must match the given one exactly, and a non-empty tree shows
                   ' that the document was loaded.
                   Assert.Equal(percorso, AppStato.filesalvataggio)
                   Assert.True(refMainForm.ObjTree.Nodes.Count > 0)
               End Sub)
    End Sub

    ''' <summary>A document made from the empty document of module version 1, with its DatiModulo row of that version and the rows
    ''' that the SQL adds (its values are @p1...).</summary>
    Friend Function DocumentoVersione(cartella As String, versione As Integer, sql As String, ParamArray valori() As String) As String
        ' The name depends only on the version, and File.Copy does not overwrite, so two documents
        ' of the same version in one folder would fail.
        Dim doc As String = Path.Combine(cartella, "versione" & versione & ".pmn")
        File.Copy(Esegui(Function() Moduli.Cast(Of StrModuliValutativi)().First(Function(m) m.versione = 1).percorsomodulosalvataggiovuoto), doc)
        ' The DatiModulo row comes before the caller's SQL. The version is @p0, so the caller's
        ' values are numbered from @p1.
        Interroga(doc, "INSERT INTO DatiModulo (dmData, dmLingua, dmNote, dmSchema, dmSoftware, dmTipo, dmVersione) VALUES ('', 'IT', '', 1, 'PMN', 'MODULOSALVATAGGIO', @p0);" & sql, {CStr(versione)}.Concat(valori).ToArray())
        Return doc
    End Function

    ''' <summary>Runs the SQL on the document file, with parameters @p0..., and gives back its first value.</summary>
    Friend Function Interroga(doc As String, testo As String, ParamArray valori() As String) As Object
        ' The connection and the command are both disposed by Using, so the file is released
        ' before the wizard or the program opens it.
        Using cnn As New SqliteConnection("Data Source=" & doc), cmd As New SqliteCommand(testo, cnn)
            cnn.Open()
            For i As Integer = 0 To valori.Length - 1
                ' Parameters are named by position: the i-th value is @pi.
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            ' ExecuteScalar gives the first column of the first row, and integer columns come back
            ' as Long.
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
