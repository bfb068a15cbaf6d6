Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>The document jobs of the main window and its navigation.</summary>
Public Class DocumentoTests

    <Fact>
    Sub NuovoDocumentoDalModulo()
        Dim f As frmMain = Finestra
        Dim doc As String = Path.Combine(Cartella(), "nuovo.pmn")
        ' The preference is saved here and restored in Finally, so the automatic creation of the
        ' _ds folder set for this test does not carry over to other tests that read AppPreferenze.
        Dim crea As Integer = AppPreferenze.creaCartellaDS
        AppPreferenze.creaCartellaDS = Costanti.CreaAuto.creaCartellaDS
        Try
            ' Clic hands back an IAsyncResult instead of blocking, so the file dialog that the New
            ' button raises can be answered by RispondiFile before Fine waits for the click to
            ' end.
            Dim r As IAsyncResult = Clic("btnNuovo")
            RispondiFile(doc)
            Fine(r)
        Finally
            AppPreferenze.creaCartellaDS = crea
        End Try
        ' With creaCartellaDS in automatic mode, a folder named after the document with _ds
        ' appended must sit beside it, so nuovo.pmn gives nuovo_ds.
        Assert.True(Directory.Exists(Path.Combine(Path.GetDirectoryName(doc), "nuovo_ds")))
        ' The MODULOSALVATAGGIO row holds software, language, schema and version, and the ||
        ' concatenation joins them into one scalar so a single comparison checks all four.
        Assert.Equal("PMN IT 1 2", Sql(doc, "SELECT dmSoftware || ' ' || dmLingua || ' ' || dmSchema || ' ' || dmVersione FROM DatiModulo WHERE dmTipo = 'MODULOSALVATAGGIO'"))
        Esegui(Sub()
                   Assert.Equal(doc, AppStato.filesalvataggio)
                   ' The title begins with the file name, the tree gets the module's two sections
                   ' as root nodes, and Chiudi is enabled once a document is loaded.
                   Assert.StartsWith("nuovo.pmn - ", f.Text)
                   Assert.Equal(2, f.ObjTree.Nodes.Count)
                   Assert.True(f.UltraToolbarsManagerMain.Tools("mnuChiudi").SharedProps.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub ApriDocumentoConBackup()
        Dim f As frmMain = Finestra
        ' The path NuovoDocumento gives has the file name prova.pmn, which the backup name below
        ' depends on, and the document is closed so that btnApri loads it again.
        Dim doc As String = NuovoDocumento()
        Dim backup As String = Cartella()
        Clic("mnuChiudi")
        ' Both preferences are restored in Finally, but execBackup is set back to 0 rather than to
        ' the value it had before.
        Dim percorso As String = AppPreferenze.percorsoBackUp
        AppPreferenze.execBackup = 1
        AppPreferenze.percorsoBackUp = backup
        Try
            Dim r As IAsyncResult = Clic("btnApri")
            RispondiFile(doc)
            Fine(r)
        Finally
            AppPreferenze.execBackup = 0
            AppPreferenze.percorsoBackUp = percorso
        End Try
        ' The backup name is the whole file name, an underscore, today's date as yyyyMMdd and .pmn
        ' again, so prova.pmn becomes prova.pmn_yyyyMMdd.pmn in the backup folder.
        Assert.True(File.Exists(Path.Combine(backup, "prova.pmn_" & Now.ToString("yyyyMMdd") & ".pmn")))
        Esegui(Sub()
                   Assert.Equal(doc, AppStato.filesalvataggio)
                   Assert.Equal(2, f.ObjTree.Nodes.Count)
                   ' Opening also writes the document path to the current user's registry value
                   ' drFile1.
                   Assert.Equal(doc, GetHKCUKey("drFile1"))
               End Sub)
    End Sub

    ''' <summary>The checks on opening: another type, language, schema, a newer and an older version.</summary>
    <Fact>
    Sub ApriDocumentoNonValido()
        Dim altro As String = Path.Combine(Cartella(), "testo.pmn")
        ' A file that is not a database at all is refused with the generic invalid-file message.
        File.WriteAllText(altro, "non un documento")
        Assert.Equal("Si è verificato un errore, il file " & altro & " non è un file valido", Apri(altro))
        ' Each pair is a SET clause that spoils one header field, followed by a fragment of the
        ' message that clause must produce, and every case builds a new document so the changes
        ' never stack.
        For Each caso As String() In {New String() {"dmLingua = 'EN'", "le impostazioni internazionali non corrispondono"},
                                      New String() {"dmSchema = 2", "la versione dello schema non è compatibile"},
                                      New String() {"dmVersione = 3", "è stato creato con una versione più recente del motore di valutazione"}}
            Dim doc As String = NuovoDocumento()
            ' The document is closed before its file is edited directly through Sql.
            Clic("mnuChiudi")
            Sql(doc, "UPDATE DatiModulo SET " & caso(0) & " WHERE dmTipo = 'MODULOSALVATAGGIO'")
            Assert.Contains(caso(1), Apri(doc))
            ' A refused open leaves no document loaded, so filesalvataggio stays empty.
            Assert.Equal("", Esegui(Function() AppStato.filesalvataggio))
        Next
        ' A document of the older module version opens, with a warning.
        Dim vecchio As String = NuovoDocumento()
        Clic("mnuChiudi")
        Sql(vecchio, "UPDATE DatiModulo SET dmVersione = 1 WHERE dmTipo = 'MODULOSALVATAGGIO'")
        ' Unlike version 3, version 1 is accepted with a warning, and the module file that ends up
        ' loaded is modulo1.dsm.
        Assert.Contains("non è stato creato con l'ultima versione", Apri(vecchio))
        Assert.Equal(vecchio, Esegui(Function() AppStato.filesalvataggio))
        Assert.EndsWith("modulo1.dsm", Esegui(Function() AppStato.filemodulovalutativo))
    End Sub

    <Fact>
    Sub ChiudiDocumento()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        ' Fine waits on Clic directly because closing raises no dialog that has to be answered.
        Fine(Clic("mnuChiudi"))
        Esegui(Sub()
                   Assert.Equal("", AppStato.filesalvataggio)
                   ' After closing, the tree is empty and Chiudi is disabled, while Converti
                   ' documento stays enabled.
                   Assert.Equal(0, f.ObjTree.Nodes.Count)
                   Assert.False(f.UltraToolbarsManagerMain.Tools("mnuChiudi").SharedProps.Enabled)
                   Assert.True(f.UltraToolbarsManagerMain.Tools("mnuConvertiDocumento").SharedProps.Enabled)
               End Sub)
    End Sub

    ''' <summary>One argument: main puts it in fileavvioparametronuovo and frmMain_Load opens it.</summary>
    <Fact>
    Sub ApriDaRigaDiComando()
        Dim doc As String = NuovoDocumento()
        ' The document is closed first, so a successful load can only come from the start-up
        ' argument.
        Clic("mnuChiudi")
        Esegui(Sub() AppStato.fileavvioparametronuovo = doc)
        Fine(Caricamento())
        Assert.Equal(doc, Esegui(Function() AppStato.filesalvataggio))
        ' A path that does not exist makes the load show the not-found message, which Rispondi
        ' reads and answers, and no document is left open.
        Dim manca As String = Path.Combine(Cartella(), "manca.pmn")
        Esegui(Sub() AppStato.fileavvioparametronuovo = manca)
        Dim r As IAsyncResult = Caricamento()
        Assert.Equal("Si è verificato un errore, il file " & manca & " non è stato trovato", Rispondi())
        Fine(r)
        Assert.Equal("", Esegui(Function() AppStato.filesalvataggio))
    End Sub

    ''' <summary>-c -t -d: main hands them to VerificaParametriDaFileManager and frmMain_Load creates the document.</summary>
    <Fact>
    Sub CreaDaRigaDiComando()
        Dim doc As String = Path.Combine(Cartella(), "fm.pmn")
        Esegui(Sub()
                   ' Only the third call, with -tc and a -d description, sets pfmAzione to 1: -tc
                   ' without -d gives 0, and the type X gives 0 even when -d is present.
                   VerificaParametriDaFileManager({"-c" & doc, "-tc"})
                   Assert.Equal(0, parFileManager.pfmAzione)
                   VerificaParametriDaFileManager({"-c" & doc, "-tX", "-dPressa P10"})
                   Assert.Equal(0, parFileManager.pfmAzione)
                   VerificaParametriDaFileManager({"-c" & doc, "-tc", "-dPressa P10"})
                   Assert.Equal(1, parFileManager.pfmAzione)
               End Sub)
        ' frmMain_Load acts on pfmAzione = 1 and creates the document at the -c path, storing the
        ' -t letter upper-cased as TipologiaFile (c gives C) and writing the -d text both as
        ' DenImpianto and as the cover title.
        Fine(Caricamento())
        Assert.Equal(doc, Esegui(Function() AppStato.filesalvataggio))
        Assert.Equal("C", Sql(doc, "SELECT varValore FROM Variabili WHERE varVariabile = 'TipologiaFile'"))
        Assert.Equal("Pressa P10", Sql(doc, "SELECT ecValore FROM ElementiCompilativi WHERE ecCodice = 'DenImpianto'"))
        Assert.Equal("Pressa P10", Sql(doc, "SELECT copTitolo FROM Copertine WHERE copCodice = 'copertina'"))
        ' The file now exists: the same arguments are refused.
        Esegui(Sub()
                   VerificaParametriDaFileManager({"-c" & doc, "-tc", "-dPressa P10"})
                   Assert.Equal(0, parFileManager.pfmAzione)
               End Sub)
    End Sub

    <Fact>
    Sub DocumentiRecenti()
        ' Two documents are created so that the recent list has more than one row, and primo is
        ' expected on row 1 with its path in the third column.
        Dim primo As String = NuovoDocumento("primo.pmn")
        NuovoDocumento("secondo.pmn")
        ' In demo mode the menu only shows the demo message, so regModalita is switched to
        ' Registrato for the rest of the test and set back to Demo in Finally.
        Dim r As IAsyncResult = Clic("mnuDocumentiRecenti")
        Assert.Equal("Funzione non disponibile in Versione Demo", Rispondi())
        Fine(r)
        AppRegistrazione.regModalita = "Registrato"
        Try
            r = Clic("mnuDocumentiRecenti")
            ' Attendi waits for the dialog the click opened, and the test works it through Esegui
            ' while the click is still pending in r.
            Dim d As FrmDocumentiRecenti = Attendi(Of FrmDocumentiRecenti)()
            ' Apri with no row chosen keeps the dialog open.
            Esegui(Sub() d.btnApriFile.PerformClick())
            Assert.True(Esegui(Function() d.Visible))
            Esegui(Sub()
                       Assert.Equal(primo, d.lsvFiles.Items(1).SubItems(2).Text)
                       d.lsvFiles.Items(1).Selected = True
                       d.btnApriFile.PerformClick()
                   End Sub)
            Fine(r)
        Finally
            AppRegistrazione.regModalita = "Demo"
        End Try
        ' Choosing row 1 and pressing Apri closes the dialog, ends the click and loads primo even
        ' though secondo was the open document.
        Assert.Equal(primo, Esegui(Function() AppStato.filesalvataggio))
    End Sub

    ''' <summary>Each kind of tree node shows its tab and list; a comma of type N hides analysis and file.</summary>
    <Fact>
    Sub SelezioneNelloAlbero()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        Esegui(Sub()
                   ' Each tag is the node's kind and code followed by the kind and code of every
                   ' ancestor, so PAR,2 under REC 0.1.1 carries SEC,0,CAC,0.1,REC,0.1.1.
                   Seleziona("SEC,0")
                   Assert.Equal({"capitoli"}, Schede())
                   Assert.Equal(" Capitolo 0.1", f.lsvCapitoli.Items(0).Text)
                   Seleziona("CAV,1.1,SEV,1")
                   Assert.Equal({"requisiti"}, Schede())
                   Assert.Equal(2, f.lsvRequisiti.Items.Count)
                   ' A REC requirement shows the paragrafi tab and a REV requirement shows the
                   ' commi tab, each alongside norme.
                   Seleziona("REC,0.1.1,SEC,0,CAC,0.1")
                   Assert.Equal({"paragrafi", "norme"}, Schede())
                   Assert.Equal(2, f.lsvParagrafi.Items.Count)
                   Assert.Equal("2006/42/CE ", f.lsvNorme.Items(0).Text)
                   Seleziona("REV,1.1.1,SEV,1,CAV,1.1")
                   Assert.Equal({"commi", "norme"}, Schede())
                   Assert.Equal(" Comma 2", f.lsvCommi.Items(1).Text)
                   Seleziona("PAR,2,SEC,0,CAC,0.1,REC,0.1.1")
                   Assert.Equal({"paragrafo", "norme"}, Schede())
                   Assert.Equal(2, f.grdElementiCompilativi.Rows.Count)
                   ' Two commas under the same requirement REV 1.1.1 give different tab sets, and
                   ' RV111_2 loses analisi and fascicolo.
                   Seleziona("COM,RV111_1,SEV,1,CAV,1.1,REV,1.1.1")
                   Assert.Equal({"comma", "analisi", "fascicolo", "norme"}, Schede())
                   Assert.Contains("manuale d'uso in italiano", f.rtbComma.Text)
                   Seleziona("COM,RV111_2,SEV,1,CAV,1.1,REV,1.1.1")
                   Assert.Equal({"comma", "norme"}, Schede())
               End Sub)
    End Sub

    <Fact>
    Sub DoppioClicNegliElenchi()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        Esegui(Sub()
                   Seleziona("SEC,0")
                   ' Each double click selects in the tree the node of the chosen row, so three
                   ' clicks go from section to chapter, requirement and paragraph, and row 1 of
                   ' the paragraphs is PAR,2.
                   DoppioClic(f.lsvCapitoli, 0)
                   DoppioClic(f.lsvRequisiti, 0)
                   DoppioClic(f.lsvParagrafi, 1)
                   Assert.Equal("PAR,2,SEC,0,CAC,0.1,REC,0.1.1", f.ObjTree.SelectedNode.Tag)
                   Seleziona("SEV,1")
                   ' On the SEV side the requirement list leads to commas instead of paragraphs:
                   ' row 1 of the requirements is REV 1.1.2, and its first comma is RV112_1.
                   DoppioClic(f.lsvCapitoli, 0)
                   DoppioClic(f.lsvRequisiti, 1)
                   DoppioClic(f.lsvCommi, 0)
                   Assert.Equal("COM,RV112_1,SEV,1,CAV,1.1,REV,1.1.2", f.ObjTree.SelectedNode.Tag)
                   Assert.Equal({"comma", "analisi", "fascicolo", "norme"}, Schede())
               End Sub)
    End Sub

    ''' <summary>Back and forward skip sections, chapters and requirements, and stop at the ends.</summary>
    <Fact>
    Sub IndietroEAvanti()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        Esegui(Sub() Seleziona("COM,RV111_1,SEV,1,CAV,1.1,REV,1.1.1"))
        ' From RV111_1, one step forward reaches its sibling RV111_2.
        Fine(Clic("btnAvanti"))
        Assert.Equal("COM,RV111_2,SEV,1,CAV,1.1,REV,1.1.1", Esegui(Function() f.ObjTree.SelectedNode.Tag))
        ' Two steps back from RV111_2 pass RV111_1 and reach PAR,2 in section SEC 0.
        Fine(Clic("btnIndietro"))
        Fine(Clic("btnIndietro"))
        Assert.Equal("PAR,2,SEC,0,CAC,0.1,REC,0.1.1", Esegui(Function() f.ObjTree.SelectedNode.Tag))
        ' The first of these two presses reaches PAR,1; the second leaves the selection on PAR,1
        ' because there is nothing before it.
        Fine(Clic("btnIndietro"))
        Fine(Clic("btnIndietro"))
        Assert.Equal("PAR,1,SEC,0,CAC,0.1,REC,0.1.1", Esegui(Function() f.ObjTree.SelectedNode.Tag))
    End Sub

    <Fact>
    Sub DettaglioNorma()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        ' Selecting REV 1.1.1 fills lsvNorme and selecting its first row fills the detail box, and
        ' both happen inside one Esegui so the text is read right after the selection.
        Dim testo As String = Esegui(Function()
                                         Seleziona("REV,1.1.1,SEV,1,CAV,1.1")
                                         f.lsvNorme.Items(0).Selected = True
                                         Return f.rtbNormeDettaglio.Text
                                     End Function)
        ' Each | stands for a line break: the code line comes first, then for title, description,
        ' type, year and purpose a label line, a value line and a blank line.
        Assert.Equal("|2006/42/CE ||Titolo:|Direttiva macchine||Descrizione:|Direttiva europea sulle macchine.||Tipo:|U||Anno:|2006||Scopo:|Requisiti essenziali delle macchine.||".Replace("|", Environment.NewLine), testo)
    End Sub

    ''' <summary>In demo a requirement or comma outside chapter CAV 1.1 sends the tree back to its first node.</summary>
    <Fact>
    Sub LimitiDemo()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        For Each tag As String In {"REV,1.2.1,SEV,1,CAV,1.2", "COM,RV121_1,SEV,1,CAV,1.2,REV,1.2.1"}
            ' Avvia is needed because the selection stops on the demo message box until Rispondi
            ' answers it.
            Dim r As IAsyncResult = Avvia(Sub() Seleziona(tag))
            Assert.Equal("Funzione non disponibile in Versione Demo", Rispondi())
            Fine(r)
            Assert.Equal("SEC,0", Esegui(Function() f.ObjTree.SelectedNode.Tag))
        Next
    End Sub

    <Fact>
    Sub IndiceDiValutazione()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        Dim r As IAsyncResult = Clic("btnIndiceValutazione")
        Dim d As FrmIndiceValutazione = Attendi(Of FrmIndiceValutazione)()
        Esegui(Sub()
                   Assert.Equal(3, d.trvAnalisideiRischi.Nodes.Count)
                   Assert.Equal("Comma 1 Manuale (Da Valutare)", d.trvAnalisideiRischi.Nodes(0).Nodes(0).Text)
                   ' The second child is RV111_2, as the final check shows, and in demo mode Vai
                   ' only shows the demo message and leaves the dialog open for the second try.
                   d.trvAnalisideiRischi.SelectedNode = d.trvAnalisideiRischi.Nodes(0).Nodes(1)
               End Sub)
        Dim v As IAsyncResult = Avvia(Sub() d.btnVai.PerformClick())
        Assert.Equal("Funzione non disponibile in Versione Demo", Rispondi())
        Fine(v)
        AppRegistrazione.regModalita = "Registrato"
        Try
            ' The navigation after the dialog runs in demo again: the comma is inside the demo limits.
            Esegui(Sub()
                       d.btnVai.PerformClick()
                       AppRegistrazione.regModalita = "Demo"
                   End Sub)
            Fine(r)
        Finally
            AppRegistrazione.regModalita = "Demo"
        End Try
        ' Once the dialog has closed, the tree is left on the comma that was chosen in it.
        Assert.Equal("COM,RV111_2,SEV,1,CAV,1.1,REV,1.1.1", Esegui(Function() f.ObjTree.SelectedNode.Tag))
    End Sub

    ''' <summary>Linked files: a real JPEG as cover and header, one missing, one found in the _ds folder that is no image; "Vai a" goes to the comma.</summary>
    <Fact>
    Sub CollegamentiFiles()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ' The document file is prova.pmn, so its linked-files folder is prova_ds beside it.
        Dim ds As String = Path.Combine(Path.GetDirectoryName(doc), "prova_ds")
        Directory.CreateDirectory(ds)
        ' foto.jpg holds plain text, so it has an image name but is no image, while copertina.jpg
        ' is a real 8×8 JPEG.
        File.WriteAllText(Path.Combine(ds, "foto.jpg"), "non un'immagine")
        Using b As New Bitmap(8, 8)
            b.Save(Path.Combine(ds, "copertina.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Sql(doc, "INSERT INTO Copertine(copCodice, copFile, copPercorso) VALUES ('copertina', 'copertina.jpg', '')")
        Sql(doc, "INSERT INTO Intestazioni(intCodice, intFile, intPercorso) VALUES ('intestazione', 'copertina.jpg', '')")
        ' Both image rows point at /nessuna, yet the list still finds foto.jpg in prova_ds, while
        ' manca.png exists nowhere.
        Sql(doc, "INSERT INTO ArImmagini(comCodice, ariOrdine, ariFile, ariPercorso, ariDidascalia) VALUES ('RV111_2', 1, 'manca.png', '/nessuna', ''), ('RV112_1', 1, 'foto.jpg', '/nessuna', '')")
        Dim r As IAsyncResult = Clic("btnCollegamentiFiles")
        Dim d As FrmCollegamentiFiles = Attendi(Of FrmCollegamentiFiles)()
        Esegui(Sub()
                   ' Rows 0 and 1 are cover and header; row 2 is manca.png, marked Non trovato in
                   ' light pink, and row 3 is foto.jpg, found with prova_ds in the fifth column.
                   Assert.Equal("Non trovato", d.lsvFiles.Items(2).Text)
                   Assert.Equal(Color.LightPink, d.lsvFiles.Items(2).BackColor)
                   Assert.Equal("Ok", d.lsvFiles.Items(3).Text)
                   Assert.EndsWith("prova_ds", d.lsvFiles.Items(3).SubItems(4).Text)
               End Sub)
        ' The compatibility check asks for confirmation, answered Yes, then reports errors because
        ' foto.jpg cannot be read as an image.
        Dim c As IAsyncResult = Avvia(Sub() d.btnCompatibilitaFiles.PerformClick())
        Rispondi(DialogResult.Yes)
        Assert.Equal("Sono stati rilevati degli errori durante l'operazione", Rispondi())
        Fine(c)
        ' The check leaves the files it read free, so they can be rewritten.
        For Each p As String In {"copertina.jpg", "foto.jpg"}
            File.WriteAllBytes(Path.Combine(ds, p), File.ReadAllBytes(Path.Combine(ds, p)))
        Next
        Esegui(Sub()
                   Assert.True(d.Visible)
                   ' After the check, foto.jpg changes from Ok to Non supportato while the real
                   ' JPEG stays Ok.
                   Assert.Equal({"Ok", "Ok", "Non trovato", "Non supportato"}, d.lsvFiles.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text))
               End Sub)
        ' Vai a keeps the dialog open after the demo message, and with no row chosen.
        Dim v As IAsyncResult = Avvia(Sub() d.btnVaiA.PerformClick())
        Assert.Equal("Funzione non disponibile in Versione Demo", Rispondi())
        Fine(v)
        AppRegistrazione.regModalita = "Registrato"
        Try
            Esegui(Sub() d.btnVaiA.PerformClick())
            Assert.True(Esegui(Function() d.Visible))
            Esegui(Sub()
                       ' Row 2 is manca.png, linked to comma RV111_2, so Vai a lands on that comma
                       ' and closes the dialog, ending the click held in r.
                       d.lsvFiles.Items(2).Selected = True
                       d.btnVaiA.PerformClick()
                       AppRegistrazione.regModalita = "Demo"
                   End Sub)
            Fine(r)
        Finally
            AppRegistrazione.regModalita = "Demo"
        End Try
        Assert.Equal("COM,RV111_2,SEV,1,CAV,1.1,REV,1.1.1", Esegui(Function() f.ObjTree.SelectedNode.Tag))
    End Sub

    ''' <summary>File > Esci asks every window to close for the program's exit; here the first one refuses, so the tests go on.</summary>
    <Fact>
    Sub Esci()
        Dim f As frmMain = Finestra
        Dim motivi As New List(Of CloseReason)
        ' The handler records each close reason and cancels the close.
        Dim h As FormClosingEventHandler = Sub(s, e)
                                                motivi.Add(e.CloseReason)
                                                e.Cancel = True
                                            End Sub
        ' The open forms are copied to an array once, so the same forms get the handler added and
        ' then removed in Finally, even if the click fails.
        Dim finestre As Form() = Esegui(Function() Application.OpenForms.Cast(Of Form)().ToArray())
        Esegui(Sub() Array.ForEach(finestre, Sub(x) AddHandler x.FormClosing, h))
        Try
            Fine(Clic("mnuEsci"))
        Finally
            Esegui(Sub() Array.ForEach(finestre, Sub(x) RemoveHandler x.FormClosing, h))
        End Try
        ' Exactly one FormClosing fired, so once one window cancels, no other window is asked.
        Assert.Equal(CloseReason.ApplicationExitCall, Assert.Single(motivi))
        Assert.True(Esegui(Function() f.Visible))
    End Sub

    ' Helpers for these tests.

    ''' <summary>Opens the file through File > Apri and gives the message shown.</summary>
    Private Function Apri(doc As String) As String
        Dim r As IAsyncResult = Clic("mnuApri")
        RispondiFile(doc)
        ' The message is read before Fine, since the click does not end until its message box is
        ' answered.
        Dim testo As String = Rispondi()
        Fine(r)
        Return testo
    End Function

    ''' <summary>Runs frmMain_Load, the steps that main's Application.Run starts.</summary>
    Private Function Caricamento() As IAsyncResult
        Return Avvia(Sub()
                         ResetErrore()
                         ' frmMain_Load is private, so it is found by reflection and invoked on
                         ' the shared window with the window itself as sender.
                         GetType(frmMain).GetMethod("frmMain_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Finestra, {Finestra, EventArgs.Empty})
                     End Sub)
    End Function

    ''' <summary>Selects the tree node of that tag, as a click on it does.</summary>
    Private Sub Seleziona(tag As String)
        Dim t As TreeView = Finestra.ObjTree
        ' First throws when no node has the tag, so a wrong tag fails the test at once.
        t.SelectedNode = Nodi(t.Nodes).First(Function(n) CStr(n.Tag) = tag)
    End Sub

    Private Function Nodi(c As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Walks the tree depth first, each node before its children, so nodes at every level are
        ' searched.
        Return c.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(Nodi(n.Nodes)))
    End Function

    ''' <summary>The keys of the main tabs shown.</summary>
    Private Function Schede() As String()
        ' Hidden tabs are dropped, so the array lists only the tabs that are visible, in the tab
        ' control's order.
        Return Finestra.utcMain.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().Where(Function(t) t.Visible).Select(Function(t) t.Key).ToArray()
    End Function

    Private Sub DoppioClic(l As ListView, i As Integer)
        l.Items(i).Selected = True
        ' OnDoubleClick is protected on Control, so reflection raises the DoubleClick event, and
        ' the row is selected first as a real double click would select it.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs SQL on a document file and gives the first value.</summary>
    Private Function Sql(doc As String, testo As String) As Object
        ' Each call opens its own connection to the file and closes it when leaving Using;
        ' ExecuteScalar gives the first column of the first row, or Nothing when the statement
        ' returns no rows.
        Using cnn As New SqliteConnection("Data Source=" & doc)
            cnn.Open()
            Using cmd As New SqliteCommand(testo, cnn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Class
