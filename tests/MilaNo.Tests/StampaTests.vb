Imports System.IO
Imports System.Xml.Linq

''' <summary>The print wizard (FrmStampa): each of the five reports written from a document with data in each part.</summary>
Public Class StampaTests

    <Fact>
    Sub StampaAnalisiDeiRischiDalMenu()
        ' Documento sets CartellaStampa, which the helpers below need, so it must run first in
        ' each test.
        Documento(True)
        ' The returned log is the wizard's txtLog text, read right after the print is started.
        Dim log As String = Stampa("mnuStampa", "AR")
        Assert.StartsWith("Processo di stampa avviato...", log)
        Assert.EndsWith("Processo di stampa terminato.", log)
        Dim t As String = Testo("AR")
        ' ecValore was written as "Officine <Rossi>". XDocument decodes entities, so finding the
        ' brackets here means they were escaped in the file and the file still loaded.
        For Each v As String In {"Analisi dei Rischi", "Pressa P10", "Officine Rossi & C.", "R1", "Bianchi", "Sezione 0 Dati generali", "Capitolo 0.1 Identificazione",
                                 "Costruttore: Officine <Rossi>", "2006/42/CE", "D.Lgs. 81/08", "EN ISO 12100", "Istruzioni", "Non Conforme", "Manuale assente", "Ripari fissi",
                                 "Vista del quadro", "Ripari", "Conforme", "DOC-7", "01/02/2026"}
            Assert.Contains(v, t)
        Next
        ' The pictures of cover, comma and header are linked.
        Assert.Equal(3, Xml("AR").Descendants(XNamespace.Get("urn:schemas-microsoft-com:vml") + "imagedata").Count())
        Intestazione("AR")
    End Sub

    <Fact>
    Sub StampaFascicoloTecnicoDallaBarraInArial()
        Documento(False)
        ' The options lambda runs on the wizard page between the last two Avanti clicks.
        Dim log As String = Stampa("btnStampa", "FT", Sub(f)
                                                         f.rdbFontArial.Checked = True
                                                         f.chkApriFile.Checked = True
                                                         f.chkApriCartella.Checked = True
                                                     End Sub)
        Assert.EndsWith("Processo di stampa terminato.", log)
        Dim t As String = Testo("FT")
        For Each v As String In {"Fascicolo Tecnico", "Applicabile", "Manuale cap. 3", "Libretto", "A1", "Schema elettrico", "SE-01", "Armadio", "Targa della pressa"}
            Assert.Contains(v, t)
        Next
        ' Font names sit in attributes, not text runs, so the raw file is searched.
        Dim x As String = File.ReadAllText(Path.Combine(CartellaStampa, "FT.xml"))
        Assert.Contains("""Arial""", x)
        Assert.DoesNotContain("Times New Roman", x)
        ' Documento(False) leaves every picture field empty, so no picture element is written.
        Assert.Empty(Xml("FT").Descendants(XNamespace.Get("urn:schemas-microsoft-com:vml") + "imagedata"))
        Intestazione("FT")
    End Sub

    <Fact>
    Sub StampaAnalisiDiCriticita()
        Documento(True)
        Stampa("mnuStampa", "AC")
        Dim t As String = Testo("AC")
        For Each v As String In {"Valutazione Stima Riduzione dei Rischi", "Ripari - Comma 1", "Schiacciamento delle mani", "Operatore", "Riparo interbloccato",
                                 "Riparo da verificare ogni mese", "Rischio residuo basso", "SIL 2", "PL d", "DOC-7"}
            Assert.Contains(v, t)
        Next
        ' This report leaves out the directive that Documento wrote.
        Assert.DoesNotContain("2006/42/CE", t)
        ' The shading colour is an attribute, so it is checked in the raw file.
        Assert.Contains("w:fill=""FF9900""", File.ReadAllText(Path.Combine(CartellaStampa, "AC.xml")))
        Intestazione("AC")
    End Sub

    <Fact>
    Sub StampaAnalisiDiCriticitaCompletaConLeImmaginiNellaCartellaDs()
        Documento(True)
        ' The picture is no longer where its rows point, but in the document's _ds folder.
        Directory.CreateDirectory(Path.Combine(CartellaStampa, "prova_ds"))
        ' The picture is moved out of CartellaStampa, where the rows' Percorso fields point, into
        ' the _ds folder created above.
        File.Move(Path.Combine(CartellaStampa, "foto.png"), Path.Combine(CartellaStampa, "prova_ds", "foto.png"))
        Stampa("btnStampa", "VR")
        Dim t As String = Testo("VR")
        For Each v As String In {"Completa", "R1", "Costruttore: Officine <Rossi>", "2006/42/CE", "EN ISO 12100", "Istruzioni", "Schiacciamento delle mani", "Rischio residuo basso"}
            Assert.Contains(v, t)
        Next
        ' The pictures of cover and header are linked.
        Assert.Equal(2, Xml("VR").Descendants(XNamespace.Get("urn:schemas-microsoft-com:vml") + "imagedata").Count())
        Intestazione("VR")
    End Sub

    <Fact>
    Sub StampaToDoList()
        Documento(True)
        ' The preference is set before the wizard opens, because the checkbox is checked in the
        ' options lambda.
        AppPreferenze.showFileStampa = 1
        Try
            ' The preference ticks "apri file" when the wizard opens.
            Stampa("mnuStampa", "TD", Sub(f) Assert.True(f.chkApriFile.Checked))
        Finally
            AppPreferenze.showFileStampa = 0
        End Try
        Dim t As String = Testo("TD")
        For Each v As String In {"ToDo List", "Aggiornare il manuale", "Bianchi", "Verdi", "02/02/2026", "Aperto", "Alta", "Entro marzo"}
            Assert.Contains(v, t)
        Next
        Intestazione("TD")
    End Sub

    <Fact>
    Sub ModelloMancanteFermaLaStampa()
        Documento(False)
        ' The cases below take rows out of the module's variables table.
        Dim tab As XModulo.VariabiliDataTable = dlModulo.dsModulo.Variabili
        ' The to-do list's rows, and the risk analysis's section titles.
        For Each caso As String() In {({"XBTD_ElementiToDoRighe", "TD"}), ({"XBARFT_SezioneValutativa", "AR"})}
            ' The values are copied before the row is removed, so Finally can add the row back
            ' with the same content.
            Dim valori() As Object = tab.FindByvarVariabile(caso(0)).ItemArray
            Esegui(Sub() tab.Rows.Remove(tab.FindByvarVariabile(caso(0))))
            Try
                ' The log ends with the internal-error message, and no report file is left behind.
                Assert.EndsWith("Si è verificato un errore interno durante il processo di stampa", Stampa("mnuStampa", caso(1)))
                Assert.False(File.Exists(Path.Combine(CartellaStampa, caso(1) & ".xml")))
            Finally
                ' The row is restored even if an assertion fails, so later tests find the table
                ' complete.
                Esegui(Sub() tab.Rows.Add(valori))
            End Try
        Next
    End Sub

    <Fact>
    Sub CodificaEParagrafiXML()
        Esegui(Sub()
                   ' All five characters that XML reserves are replaced by their entities.
                   Assert.Equal("&lt;a&gt; &amp; &quot;b&quot; &apos;c&apos;", CodificaXML("<a> & ""b"" 'c'"))
                   ' A line break closes the open text, run and paragraph elements and opens new
                   ' ones. That gives the expected string for "1 < 2", a new line, then "3".
                   Assert.Equal("1 &lt; 2</w:t></w:r></w:p><w:p><w:r><w:t>3", ParagrafoXML("1 < 2" & Environment.NewLine & "3"))
               End Sub)
    End Sub

    ' A document with data in every part, and the print wizard run through to its end.
    Private Shared CartellaStampa As String

    ''' <summary>Writes one row through the document's adapter, as the edit dialogs do.</summary>
    Private Shared Sub Riga(da As Object, ParamArray campi() As Object)
        ' da is late-bound, so any adapter works. Its first table mapping names the dataset table
        ' that receives the row.
        Dim t As DataTable = dlSalvataggio.dsSalvataggio.Tables(da.TableMappings(0).DataSetTable)
        Dim r As DataRow = t.NewRow()
        ' campi holds column and value pairs, for example "revNumero", "R1".
        For i As Integer = 0 To campi.Length - 1 Step 2
            r(CStr(campi(i))) = campi(i + 1)
        Next
        t.Rows.Add(r)
        ' The row is added before Update, so Update sees it as new and inserts it.
        da.Update(t)
        ' AcceptChanges marks the row as unchanged, so a later Update on the same table does not
        ' insert it again.
        t.AcceptChanges()
    End Sub

    ''' <summary>A new document with cover and header (with their picture or not), revisions, framework, compiled
    ''' values, evaluations, attachments, pictures, criticality rows and to-do items.</summary>
    Private Shared Sub Documento(immagini As Boolean)
        Dim doc As String = NuovoDocumento()
        ' The pictures and every report are written in the new document's folder.
        CartellaStampa = Path.GetDirectoryName(doc)
        Dim foto As String = Path.Combine(CartellaStampa, "foto.png")
        Using b As New Bitmap(40, 30)
            b.Save(foto, Imaging.ImageFormat.Png)
        End Using
        ' When immagini is False, every picture field is empty while the Percorso fields still
        ' hold the folder.
        Dim img As String = If(immagini, "foto.png", "")
        ' All writes go through Esegui, like other access to the application's data in these
        ' tests.
        Esegui(Sub()
                   Riga(dlSalvataggio.daCopertine, "copCodice", "copertina", "copTitolo", "Pressa P10", "copAzienda", "Officine Rossi & C.", "copFile", img, "copPercorso", CartellaStampa)
                   Riga(dlSalvataggio.daIntestazioni, "intCodice", "intestazione", "intAzienda", "Officine Rossi", "intData", "01/02/2026", "intDocumentoNumero", "DOC-7", "intRevisioneNumero", "R3", "intFile", img, "intPercorso", CartellaStampa)
                   Riga(dlSalvataggio.daRevisioni, "revNumero", "R1", "revData", "05/01/2026", "revNote", "Prima stesura" & Environment.NewLine & "seconda riga", "revPreparato", "Bianchi", "revVerificato", "Verdi", "revApprovato", "Neri", "revOrdine", 1)
                   Riga(dlSalvataggio.daDirettive, "dirRiferimento", "2006/42/CE", "dirTitolo", "Direttiva macchine", "dirTipo", "U", "dirOrdine", 1)
                   Riga(dlSalvataggio.daDisposizioni, "disRiferimento", "D.Lgs. 81/08", "disTitolo", "Testo unico sicurezza", "disTipo", "L", "disOrdine", 1)
                   Riga(dlSalvataggio.daNorme, "norRiferimento", "EN ISO 12100", "norTitolo", "Valutazione del rischio", "norTipo", "A", "norOrdine", 1)
                   Riga(dlSalvataggio.daElementiCompilativi, "ecCodice", "Costruttore", "ecValore", "Officine <Rossi>")
                   Riga(dlSalvataggio.daArRiepilogo, "comCodice", "RV111_1", "arrRisultato", 3, "arrStato", 1, "arrEsclusioneVA", 1, "arrForzatura", 1)
                   Riga(dlSalvataggio.daArValutazione, "comCodice", "RV111_1", "arvNC", "Manuale assente", "arvCO", "Redigere il manuale", "arvNA", "-", "arvOrdine", 1)
                   Riga(dlSalvataggio.daArImmagini, "comCodice", "RV111_1", "ariDidascalia", "Vista del quadro", "ariFile", img, "ariPercorso", CartellaStampa, "ariOrdine", 1)
                   Riga(dlSalvataggio.daArRiepilogo, "comCodice", "RV121_1", "arrRisultato", 0, "arrStato", 1, "arrEsclusioneVA", 0, "arrForzatura", 0)
                   Riga(dlSalvataggio.daArValutazioneAssistita, "comCodice", "RV121_1", "araStato", 1, "araRisultato", 2, "araNC", "", "araCO", "Ripari fissi", "araNA", "")
                   Riga(dlSalvataggio.daFtRiepilogo, "comCodice", "RV111_1", "ftrRisultato", 4, "ftrStato", 1)
                   Riga(dlSalvataggio.daFtValutazione, "comCodice", "RV111_1", "ftvEC", "Manuale cap. 3", "ftvMA", "Libretto", "ftvCO", "Punto 1.7.4", "ftvOrdine", 1)
                   Riga(dlSalvataggio.daFtAllegati, "comCodice", "RV111_1", "ftaNumero", "A1", "ftaDenominazione", "Schema elettrico", "ftaIdentificativo", "SE-01", "ftaCollocazione", "Armadio", "ftaContenuto", "", "ftaOrdine", 1)
                   Riga(dlSalvataggio.daFtImmagini, "comCodice", "RV111_1", "ftiDidascalia", "Targa della pressa", "ftiFile", img, "ftiPercorso", CartellaStampa, "ftiOrdine", 1)
                   Riga(dlSalvataggio.daArCriticita, "comCodice", "RV121_1", "arcPericolo", "Schiacciamento delle mani", "arcTempStrA", "Meccanico", "arcFasiDiVita", "Uso", "arcLocazionePericolo", "Stampo",
                        "arcPersoneEsposte", "Operatore", "arcMisureSicurezza", "Riparo interbloccato", "arcSicurezzaAdeguata", "si", "arcCommenti", "Riparo da verificare ogni mese",
                        "arcRischiResiduiCommento", "Rischio residuo basso", "arcGravitaSeIn", 4, "arcFrequenzaFrIn", 5, "arcProbabilitaPrIn", 3, "arcEvitabilitaAvIn", 1,
                        "arcClasseClIn", 13, "arcClasseClColoreIn", "ARANCIO", "arcGravitaSeOut", 4, "arcFrequenzaFrOut", 2, "arcProbabilitaPrOut", 1, "arcEvitabilitaAvOut", 1, "arcClasseClOut", 8,
                        "arcClasseClColoreOut", "GIALLO", "arcClasseClDescrizioneSil", "SIL 2", "arcClasseClDescrizionePl", "PL d", "arcOrdine", 1)
                   Riga(dlSalvataggio.daArCriticitaTipologia, "comCodice", "RV121_1", "actTipo", 2)
                   Riga(dlSalvataggio.daToDo, "tdlDescrizione", "Aggiornare il manuale", "tdlAssegnatoA", "Bianchi", "tdlInseritoDa", "Verdi", "tdlDataInserimento", "02/02/2026", "tdlDataCompletamento", "",
                        "tdlStato", "Aperto", "tdlTipologia", "Alta", "tdlNote", "Entro marzo", "tdlOrdine", 1)
               End Sub)
    End Sub

    ''' <summary>Runs the wizard from that tool behind the licence check: the type, the file &lt;tipo&gt;.xml chosen
    ''' with Sfoglia, the options, then Avvia and Fine; gives back the log.</summary>
    Private Shared Function Stampa(tool As String, tipo As String, Optional opzioni As Action(Of FrmStampa) = Nothing) As String
        ' Without "Registrato" the tool would stop at the licence check. Finally sets "Demo" again
        ' even when the print fails.
        AppRegistrazione.regModalita = "Registrato"
        Try
            Dim r As IAsyncResult = Clic(tool)
            Dim f As FrmStampa = Attendi(Of FrmStampa)()
            Esegui(Sub()
                       ' The report is chosen by its radio button name, for example "rdbAR" for
                       ' tipo "AR".
                       DirectCast(f.Controls.Find("rdb" & tipo, True)(0), RadioButton).Checked = True
                       f.btnAvanti.PerformClick()
                       ' Two Avanti clicks reach the page that holds the file field.
                       f.btnAvanti.PerformClick()
                   End Sub)
            ' Sfoglia opens a file dialog, so it runs through Avvia and RispondiFile answers it
            ' with CartellaStampa\<tipo>.xml.
            Dim s As IAsyncResult = Avvia(Sub() f.btnSfogliaFileStampa.PerformClick())
            RispondiFile(Path.Combine(CartellaStampa, tipo & ".xml"))
            Fine(s)
            Dim log As String = Esegui(Function()
                                           f.btnAvanti.PerformClick()
                                           If opzioni IsNot Nothing Then opzioni(f)
                                           f.btnAvanti.PerformClick()
                                           ' The log is read right after btnAvviaStampa, and the
                                           ' tests find its end line already there.
                                           f.btnAvviaStampa.PerformClick()
                                           Return f.txtLog.Text
                                       End Function)
            ' Fine is used when enabled, otherwise Annulla, so the wizard closes after a failed
            ' print too, as in the missing-variable test.
            Esegui(Sub() If f.btnFine.Enabled Then f.btnFine.PerformClick() Else f.btnAnnulla.PerformClick())
            Fine(r)
            Return log
        Finally
            AppRegistrazione.regModalita = "Demo"
        End Try
    End Function

    ''' <summary>The report &lt;tipo&gt;.xml, read as XML (so it is well-formed).</summary>
    Private Shared Function Xml(tipo As String) As XDocument
        ' Load throws on XML that is not well-formed, which fails the calling test.
        Return XDocument.Load(Path.Combine(CartellaStampa, tipo & ".xml"))
    End Function

    ''' <summary>The report's header holds the company in a text run.</summary>
    Private Shared Sub Intestazione(tipo As String)
        Dim w As XNamespace = "http://schemas.microsoft.com/office/word/2003/wordml"
        ' Contains compares whole values, so one text run inside a header must be exactly
        ' "Officine Rossi", the intAzienda value.
        Assert.Contains("Officine Rossi", Xml(tipo).Descendants(w + "hdr").Descendants(w + "t").Select(Function(t) t.Value))
    End Sub

    ''' <summary>The report's text runs, one a line.</summary>
    Private Shared Function Testo(tipo As String) As String
        ' The runs are joined with line feeds, so a searched value can match inside a run but not
        ' across two runs.
        Return String.Join(vbLf, Xml(tipo).Descendants(XNamespace.Get("http://schemas.microsoft.com/office/word/2003/wordml") + "t").Select(Function(t) t.Value))
    End Function
End Class
