Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32

''' <summary>Preferences, help, registration, tips and the other menu jobs (jobs.md, sections 10 to 12).</summary>
Public Class PreferenzeTests

    ''' <summary>
    ''' Opens the preferences window, visits every tab, changes one value on each, picks a font and
    ''' two colours through the real dialogs, and confirms with Ok. It then checks that font and
    ''' colours reach the main window at once, and that a reload from the registry gives back every
    ''' value.
    ''' </summary>
    <Fact>
    Sub PreferenzeSalvateApplicateERiletteAlProssimoAvvio()
        Dim f As frmMain = Finestra
        Dim carattere As New Font(FontFamily.GenericSerif, 14)
        ' Read on the program's thread and kept so that Ripristina can put it back, since the
        ' documentation path is pointed at a scratch folder below.
        Dim documentazione As String = Esegui(Function() AppDefault.pathDocumentazione)
        Dim cart As String = Cartella()
        Try
            ' The preferences window is modal, so Clic returns at once and r stays pending until
            ' the window closes; Fine(r) waits for that.
            Dim r As IAsyncResult = Clic("mnuPreferenze")
            Dim p As FrmPreferenze = Attendi(Of FrmPreferenze)()
            ' Each tab opens by a click on its header; then one value on each tab, as a user types it.
            Esegui(Sub()
                       ' Scheda clicks each header as a user would, scrolling the tab row first
                       ' when needed, and fails if any control on the page lies outside what the
                       ' window shows.
                       For i As Integer = 0 To p.utcPreferenze.Tabs.Count - 1
                           Scheda(p, p.utcPreferenze, i)
                       Next
                       p.txtIncremento.Text = "25"
                       p.chkRidimensionaFinestre.Checked = False
                       p.chkEseguiBackup.Checked = True
                       ' The read-back below expects the backup path as cart, without this
                       ' trailing backslash.
                       p.txtPercorsoBackup.Text = cart & "\"
                       p.chkVisualizzaFileStampa.Checked = True
                       p.rbtProgrammaSelezionato.Checked = True
                       p.txtProgrammaSelezionato.Text = "/usr/bin/stampa"
                       p.chkCollegamentoNorme.Checked = True
                       p.txtApplicazioneNorme.Text = "/usr/bin/norme"
                       p.rbtARStatoValutato.Checked = True
                       p.rbtProgrammaSelezionatoImmagini.Checked = True
                       p.chkProgrammaEsterno.Checked = True
                       p.txtApplicazioneProgrammaEsterno.Text = "/usr/bin/esterno"
                       p.txtParametriProgrammaEsterno.Text = "-e"
                       p.txtPercorsoDocumentazione.Text = cart
                   End Sub)
            ' The font dialog is modal too: Avvia starts the click, Scegli answers the dialog from
            ' this thread, and Fine waits for the click handler to return.
            Dim c As IAsyncResult = Avvia(Sub() Premi(p, 1, p.btnSfogliaFont))
            Scegli(p.FontDialog, Sub(d) d.Font = carattere)
            Fine(c)
            ' The colour picked here is expected later on the main window's "analisi" tab, and the
            ' next one on the first tab of utcFascicoloTecnico.
            c = Avvia(Sub() Premi(p, 5, p.btnSfogliaColoreAr))
            Scegli(p.ColorDialog, Sub(d) d.Color = Color.FromArgb(255, 200, 10, 10))
            Fine(c)
            c = Avvia(Sub() Premi(p, 6, p.btnSfogliaColoreFt))
            Scegli(p.ColorDialog, Sub(d) d.Color = Color.FromArgb(255, 10, 200, 10))
            Fine(c)
            ' Ok shows a message about a restart; Rispondi presses its OK button and returns the
            ' text, which lets the click end and then the menu step.
            c = Avvia(Sub() p.btnOk.PerformClick())
            Assert.Contains("richiedono il riavvio", Rispondi())
            Fine(c)
            Fine(r)
            Esegui(Sub()
                       ' Font and tab colours apply at once.
                       Assert.Equal(carattere.Name, f.rtbComma.Font.Name)
                       ' The grid shows the dialog's size of 14 as well as its family, so one font
                       ' choice drives several controls.
                       Assert.Equal(14.0F, f.grdElementiCompilativi.Font.Size)
                       Assert.Equal(Color.FromArgb(255, 200, 10, 10).ToArgb(), f.utcMain.Tabs("analisi").Appearance.BackColor.ToArgb())
                       Assert.Equal(Color.FromArgb(255, 10, 200, 10).ToArgb(), f.utcFascicoloTecnico.Tabs(0).Appearance.BackColor.ToArgb())
                       ' The next start reads them back from the registry.
                       Passo("SetDefaultPreferenze")
                       CaricaPreferenzeUtente()
                       Dim a = AppPreferenze
                       ' Each number traces a typed value: 25 from txtIncremento, 0 for the
                       ' cleared resize box, 1 for each checked box, and 2 for each
                       ' selected-program or assessed-state radio. The two 200s are the red part
                       ' of the first colour and the green part of the second.
                       Assert.Equal({25, 0, 1, 1, 2, 1, 2, 2, 1, 200, 200}, {a.incrOrdine, a.formAutoSize, a.execBackup, a.showFileStampa, a.showFileStampaTipo, a.abilitaNorme, a.arValutazioneAssistita, a.showFileImmaginiTipo, a.abilitaProgrammaEsterno, a.arColoreEtichetteR, a.ftColoreEtichetteG})
                       Assert.Equal({cart, "/usr/bin/stampa", "/usr/bin/norme", "/usr/bin/esterno", "-e", carattere.Name, cart}, {a.percorsoBackUp, a.showFileStampaProgramma, a.abilitaNormeApp, a.abilitaProgrammaEsternoApp, a.abilitaProgrammaEsternoPar, a.testoFontName, AppDefault.pathDocumentazione})
                       Assert.Equal(carattere.Name, CreaFontdaPreferenze().Name)
                   End Sub)
        Finally
            ' Runs in Finally, so the written preferences and the documentation path are undone
            ' for the later tests even when an assertion fails.
            Esegui(Sub() Ripristina(documentazione))
        End Try
    End Sub

    ''' <summary>
    ''' Writes every preference through Ok, then Reset must leave none in the registry and bring
    ''' font and tab colours back to the main window's own.
    ''' </summary>
    <Fact>
    Sub DefaultRimuoveOgniPreferenzaERipristinaFontEColori()
        Dim f As frmMain = Finestra
        Dim documentazione As String = Esegui(Function() AppDefault.pathDocumentazione)
        Try
            ' Ok writes every preference, here with a colour of its own.
            Dim r As IAsyncResult = Clic("mnuPreferenze")
            Dim p As FrmPreferenze = Attendi(Of FrmPreferenze)()
            Dim c As IAsyncResult = Avvia(Sub() Premi(p, 5, p.btnSfogliaColoreAr))
            Scegli(p.ColorDialog, Sub(d) d.Color = Color.Blue)
            Fine(c)
            ' Ok goes through Esegui, which waits for the handler, so this path is expected to
            ' open no message box; one would hold the step until the one-minute timeout.
            Esegui(Sub() p.btnOk.PerformClick())
            Fine(r)
            Dim scritte As String() = Esegui(Function() Preferenze())
            ' 37 value names remain after dropping the recent-document and registration ones.
            Assert.Equal(37, scritte.Length)
            r = Clic("mnuPreferenze")
            p = Attendi(Of FrmPreferenze)()
            c = Avvia(Sub() p.btnReset.PerformClick())
            ' Reset asks for confirmation first; answering Yes lets it go ahead.
            Assert.Contains("valori di default", Rispondi(DialogResult.Yes))
            Fine(c)
            Fine(r)
            Esegui(Sub()
                       Assert.Empty(Preferenze())
                       ' After reset the in-memory increment is back to 10, the tab colour equals
                       ' the form's own BackColor, and the text font equals the form's font.
                       Assert.Equal(10, AppPreferenze.incrOrdine)
                       Assert.Equal(f.BackColor.ToArgb(), f.utcMain.Tabs("analisi").Appearance.BackColor.ToArgb())
                       Assert.Equal(f.Font.Name, f.rtbComma.Font.Name)
                   End Sub)
        Finally
            Esegui(Sub() Ripristina(documentazione))
        End Try
    End Sub

    ''' <summary>
    ''' Registry values that do not parse leave the defaults in place, and Ok refuses a typed value
    ''' that is not an integer.
    ''' </summary>
    <Fact>
    Sub PreferenzaNonNumericaTieneIlDefault()
        Finestra.ToString()
        Dim documentazione As String = Esegui(Function() AppDefault.pathDocumentazione)
        Try
            Esegui(Sub()
                       ' Text is written where numbers are read, including "1.5", which is not an
                       ' integer.
                       SetHKCUKey("IncrOrdine", "dieci")
                       SetHKCUKey("FontSize", "grande")
                       SetHKCUKey("arValutazioneAssistita", "1.5")
                       Passo("SetDefaultPreferenze")
                       CaricaPreferenzeUtente()
                       Assert.Equal(10, AppPreferenze.incrOrdine)
                       ' The font size keeps 0 and the assisted evaluation keeps 0 after
                       ' SetDefaultPreferenze.
                       Assert.Equal(0.0F, AppPreferenze.testoFontSize)
                       Assert.Equal(0, AppPreferenze.arValutazioneAssistita)
                   End Sub)
            ' The window refuses it and stays open with what was typed.
            Dim r As IAsyncResult = Clic("mnuPreferenze")
            Dim p As FrmPreferenze = Attendi(Of FrmPreferenze)()
            ' "1,5" is not accepted as the integer increment; the message names the field.
            Esegui(Sub() p.txtIncremento.Text = "1,5")
            Dim c As IAsyncResult = Avvia(Sub() p.btnOk.PerformClick())
            Assert.Equal("Il valore inserito per il campo Incremento di default Ordine non è valido", Rispondi())
            Fine(c)
            Esegui(Sub()
                       Assert.True(p.Visible)
                       ' The registry still holds "dieci", so the refused Ok wrote nothing;
                       ' Annulla then closes the window and ends r.
                       Assert.Equal("dieci", GetHKCUKey("IncrOrdine"))
                       p.btnAnnulla.PerformClick()
                   End Sub)
            Fine(r)
        Finally
            Esegui(Sub() Ripristina(documentazione))
        End Try
    End Sub

    <Fact>
    Sub AssociazioneFilePmnCreataERimossa()
        Finestra.ToString()
        Dim r As IAsyncResult = Clic("mnuPreferenze")
        Dim p As FrmPreferenze = Attendi(Of FrmPreferenze)()
        Dim c As IAsyncResult = Avvia(Sub() p.btnCreaAssociazioneVF4.PerformClick())
        Assert.Equal("Creazione associazione file pmn completata", Rispondi())
        Fine(c)
        ' The extension key must point to "pmn File", whose open command runs the program's
        ' assembly on the quoted file path.
        Using k As RegistryKey = Registry.ClassesRoot.OpenSubKey(".pmn"), cmd As RegistryKey = Registry.ClassesRoot.OpenSubKey("pmn File\shell\open\command")
            Assert.Equal("pmn File", k.GetValue(""))
            Assert.Equal("""" & GetType(ClassMain).Assembly.Location & """ ""%1""", cmd.GetValue(""))
        End Using
        c = Avvia(Sub() p.btnRimuoviAssociazioneVF4.PerformClick())
        Assert.Equal("Rimozione associazione file pmn completata", Rispondi())
        Fine(c)
        ' Removal deletes both keys, not only their values.
        Assert.Null(Registry.ClassesRoot.OpenSubKey(".pmn"))
        Assert.Null(Registry.ClassesRoot.OpenSubKey("pmn File"))
        Esegui(Sub() p.btnAnnulla.PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub DocumentiRecentiSenzaRipetizioniEdEliminati()
        Finestra.ToString()
        Dim a As String = Path.Combine(Cartella(), "a.pmn")
        Dim b As String = Path.Combine(Cartella(), "b.pmn")
        Esegui(Sub()
                   ' a is added twice; the list read back holds it once, with b before it as the
                   ' last two entries.
                   AggiungiDocumentoRecente(a)
                   AggiungiDocumentoRecente(b)
                   AggiungiDocumentoRecente(a)
                   LeggiDocumentiRecentiRegistro()
                   Dim elenco = ListaDocumentiRecenti.Cast(Of StrDocumentiRecenti)().Select(Function(d) d.drPercorsoCompleto).ToList()
                   Assert.Equal(1, elenco.Where(Function(d) d = a).Count())
                   Assert.Equal({b, a}, elenco.Skip(elenco.Count - 2))
               End Sub)
        Dim r As IAsyncResult = Clic("mnuPreferenze")
        Dim p As FrmPreferenze = Attendi(Of FrmPreferenze)()
        Dim c As IAsyncResult = Avvia(Sub() p.btnEliminaElencoDocumentiRecenti.PerformClick())
        ' Clearing asks for confirmation and acts on Yes at once: after Annulla the registry list
        ' is empty.
        Assert.Equal("Eliminare l'elenco dei Documenti Recenti?", Rispondi(DialogResult.Yes))
        Fine(c)
        Esegui(Sub()
                   p.btnAnnulla.PerformClick()
                   LeggiDocumentiRecentiRegistro()
                   Assert.Equal(0, ListaDocumentiRecenti.Count)
               End Sub)
        Fine(r)
    End Sub

    <Fact>
    Sub AiutoDocumentazioneSitoWebEAggiornamenti()
        Finestra.ToString()
        Dim app As String = Esegui(Function() AppDefault.pathApp)
        Dim cart As String = Cartella()
        ' An empty help file in the scratch folder; the first Aiuto still reports help missing
        ' because pathApp has not yet been pointed at this folder.
        File.WriteAllText(Path.Combine(cart, "aiuto.chm"), "")
        Try
            Dim r As IAsyncResult = Clic("mnuAiuto")
            Assert.Equal("Aiuto non disponibile", Rispondi())
            Fine(r)
            ' Avviati records each Process.Start as "file|arguments|folder" instead of running it;
            ' only the file part is compared.
            Dim aperti As List(Of String) = Avviati(Sub()
                                                         Fine(Clic("btndoc01"))
                                                         Fine(Clic("mnuSitoWebCalsafen"))
                                                         Fine(Clic("mnuControllaAggiornamenti"))
                                                         Esegui(Sub() AppDefault.pathApp = cart)
                                                         Fine(Clic("mnuAiuto"))
                                                     End Sub)
            Dim doc As String = Esegui(Function() AppDefault.pathDocumentazione)
            ' Four starts in order: the guide PDF in the documentation folder, the web site for
            ' both the site and the update entries, and the help file once pathApp is the scratch
            ' folder.
            Assert.Equal({doc & "\guida.pdf", "http://www.vendor.example", "http://www.vendor.example", cart & "\aiuto.chm"}, aperti.Select(Function(x) x.Split("|"c)(0)))
        Finally
            Esegui(Sub() AppDefault.pathApp = app)
        End Try
    End Sub

    <Fact>
    Sub InformazioniVersioneLicenzaEModuli()
        Finestra.ToString()
        Dim r As IAsyncResult = Clic("mnuInformazioniDsBranotixFast")
        Dim i As FrmInformazioniDSVeF = Attendi(Of FrmInformazioniDSVeF)()
        Esegui(Sub()
                   ' Each row becomes "name=value" from its first two columns.
                   Dim righe = i.lsvInformazioniDSVF.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text & "=" & x.SubItems(1).Text).ToList()
                   Assert.Contains("Licenza=Versione Demo", righe)
                   Assert.Contains("Versione=1.0_" & Application.ProductVersion & " (Versione Completa)", righe)
                   Dim installati = i.lsvModuliInstallati.Items.Cast(Of ListViewItem)().Select(Function(x) x.SubItems(1).Text).ToList()
                   ' Two more rows than Moduli, the first being the path of the valid evaluation
                   ' module.
                   Assert.Equal(Moduli.Count + 2, installati.Count)
                   Assert.Equal(ModuloValido.percorsomodulovalutativo, installati(0))
                   i.btnAnnulla.PerformClick()
               End Sub)
        Fine(r)
    End Sub

    <Fact>
    Sub ProgrammaEsternoAvvisoOAvvio()
        Finestra.ToString()
        Dim programma As String = Path.Combine(Cartella(), "esterno.sh")
        Try
            Dim r As IAsyncResult = Clic("btnProgrammaEsterno")
            ' With the default setting off, the button only warns.
            Assert.Equal("Il Programma Esterno non è stato abilitato nelle preferenze del software", Rispondi())
            Fine(r)
            Esegui(Sub()
                       AppPreferenze.abilitaProgrammaEsterno = 1
                       AppPreferenze.abilitaProgrammaEsternoApp = programma
                       AppPreferenze.abilitaProgrammaEsternoPar = "-x"
                   End Sub)
            ' Enabled, but the program file does not exist yet, so a different warning appears.
            r = Clic("btnProgrammaEsterno")
            Assert.Equal("Il Programma Esterno non è configurato correttamente nelle preferenze del software", Rispondi())
            Fine(r)
            ' Now the script exists and runs for real, outside Avviati: its marker must hold the
            ' argument "-x" and the script's own folder as working folder.
            Script(programma)
            Fine(Clic("btnProgrammaEsterno"))
            Assert.Equal("-x|" & Path.GetDirectoryName(programma), Eseguito(programma))
        Finally
            ' These values were set in memory only, so restoring them in memory is enough.
            Esegui(Sub()
                       AppPreferenze.abilitaProgrammaEsterno = 0
                       AppPreferenze.abilitaProgrammaEsternoApp = ""
                       AppPreferenze.abilitaProgrammaEsternoPar = ""
                   End Sub)
        End Try
    End Sub

    <Fact>
    Sub SuggerimentiAllAvvioConGuidaTutorialENonMostrare()
        Dim f As frmMain = Finestra
        Dim app As String = Esegui(Function() AppDefault.pathApp)
        Dim cart As String = Cartella()
        Try
            ' frmMain's Load, as at startup with the default showTooltip = 1.
            Esegui(Sub()
                       ' Replays the startup Load with showTooltip at 1, clearing AppErrore.numero
                       ' as Parti does; Parti had set showTooltip to 0 so that no tips window
                       ' opened at start.
                       AppErrore.numero = 0
                       AppPreferenze.showTooltip = 1
                       GetType(frmMain).GetMethod("frmMain_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
                   End Sub)
            Dim t As FrmTooltip = Attendi(Of FrmTooltip)()
            ' The program keeps the open tips window in AppStato.istanzaFrmTooltip.
            Assert.Same(t, Esegui(Function() AppStato.istanzaFrmTooltip))
            Dim c As IAsyncResult = Avvia(Sub() t.btnGuida.PerformClick())
            Assert.Equal("Aiuto non disponibile", Rispondi())
            Fine(c)
            c = Avvia(Sub() t.btnTutorial.PerformClick())
            Assert.Equal("Tutorial non disponibile", Rispondi())
            Fine(c)
            File.WriteAllText(Path.Combine(cart, "aiuto.chm"), "")
            Script(Path.Combine(cart, "tutorial.exe"))
            ' With pathApp at the scratch folder, Guida starts the help file with no arguments and
            ' no working folder, hence the two empty fields.
            Dim aperti As List(Of String) = Avviati(Sub() Esegui(Sub()
                                                                       AppDefault.pathApp = cart
                                                                       t.btnGuida.PerformClick()
                                                                   End Sub))
            Assert.Equal(cart & "\aiuto.chm||", String.Join(" ; ", aperti))
            ' Tutorial runs the script with no arguments and the scratch folder as working folder.
            Esegui(Sub() t.btnTutorial.PerformClick())
            Assert.Equal("|" & cart, Eseguito(Path.Combine(cart, "tutorial.exe")))
            ' "Don't show again", then the window's own button.
            Esegui(Sub()
                       t.chkNonMostrareSuggerimenti.Checked = True
                       ' The window's own button closes it and clears the stored instance; since
                       ' SetDefaultPreferenze gives 1 and the reload gives 0, the "don't show"
                       ' choice reached the registry.
                       t.btnVF.PerformClick()
                       Assert.Null(AppStato.istanzaFrmTooltip)
                       Passo("SetDefaultPreferenze")
                       Assert.Equal(1, AppPreferenze.showTooltip)
                       CaricaPreferenzeUtente()
                       Assert.Equal(0, AppPreferenze.showTooltip)
                   End Sub)
        Finally
            Esegui(Sub()
                       ' Closes the tips window if a failure left it open, and removes the
                       ' registry value so later loads keep showTooltip at 0.
                       ChiudiFormTooltipSeVisualizzata()
                       AppDefault.pathApp = app
                       DelHKCUKey("ShowTooltip")
                       AppPreferenze.showTooltip = 0
                   End Sub)
        End Try
    End Sub

    <Fact>
    Sub RegistrazioneRifiutataSenzaScrivereNelRegistro()
        Finestra.ToString()
        Dim r As IAsyncResult = Clic("mnuRegistrazione")
        Dim g As FrmRegistrazione = Attendi(Of FrmRegistrazione)()
        ' Three refused entries: both fields filled, an empty user, and empty codes; each gets the
        ' same message.
        For Each dati As String() In {New String() {"Mario Rossi", "ABCDE"}, New String() {"", "ABCDE"}, New String() {"Mario Rossi", ""}}
            Esegui(Sub()
                       g.txtUtente.Text = dati(0)
                       ' The same text goes into all eight code boxes.
                       For Each k As TextBox In {g.txtCodice1, g.txtCodice2, g.txtCodice3, g.txtCodice4, g.txtCodice5, g.txtCodice6, g.txtCodice7, g.txtCodice8}
                           k.Text = dati(1)
                       Next
                   End Sub)
            Dim c As IAsyncResult = Avvia(Sub() g.btnOk.PerformClick())
            Assert.Equal("I dati di registrazione non sono validi per questa versione del software.", Rispondi())
            Fine(c)
        Next
        Esegui(Sub()
                   ' After the refusals the state still reads "Demo", the window stays open, and
                   ' neither registration value was written.
                   Assert.Equal("Demo", g.txtStatoRegistrazione.Text)
                   Assert.True(g.Visible)
                   Assert.Equal("", GetHKCULMKey("RegUser"))
                   Assert.Equal("", GetHKCULMKey("RegSerial"))
                   g.btnAnnulla.PerformClick()
               End Sub)
        Fine(r)
    End Sub

    ''' <summary>The preference values left in the program's registry key (recent documents and registration aside).</summary>
    Private Shared Function Preferenze() As String()
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & AppPreImpostazioni.registroNodoAzienda & "\" & AppPreImpostazioni.registroNodoSoftware)
            ' Names starting with "drFile" (recent documents) and "Reg" (registration) are left
            ' out, so only preference values are counted.
            Return k.GetValueNames().Where(Function(n) Not n.StartsWith("drFile") AndAlso Not n.StartsWith("Reg")).ToArray()
        End Using
    End Function

    ''' <summary>The program's own reset, with the paths and the harness's showTooltip as they were.</summary>
    Private Shared Sub Ripristina(documentazione As String)
        ' CancellaPreferenzeUtente is the program's own reset; showTooltip goes back to 0 so that
        ' a later Load opens no tips window.
        CancellaPreferenzeUtente()
        AppDefault.pathDocumentazione = documentazione
        AppPreferenze.showTooltip = 0
    End Sub

    ''' <summary>Shows that tab of the preferences, as a user does, and presses the button on it.</summary>
    Private Shared Sub Premi(p As FrmPreferenze, indice As Integer, pulsante As Button)
        ' Scheda also checks the page layout before the button is pressed.
        Scheda(p, p.utcPreferenze, indice)
        pulsante.PerformClick()
    End Sub

    ''' <summary>Answers the font or colour dialog once open: sets the choice as a user picks it, then presses OK.</summary>
    Private Shared Sub Scegli(Of T As CommonDialog)(d As T, scelta As Action(Of T))
        ' Reads a private field of the dialog by reflection: "form" on CommonDialog, "okButton" on
        ' the concrete dialog type.
        Dim campo = Function(tipo As Type, n As String) tipo.GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
        ' Polls for up to 400 tries of 50 ms, about 20 seconds, each check done on the program's
        ' thread.
        For i As Integer = 1 To 400
            If Esegui(Function() DirectCast(campo(GetType(CommonDialog), "form"), Form).Visible) Then
                Esegui(Sub()
                           ' The choice and OK happen in one step on the program's thread, so the
                           ' dialog closes with the value already set.
                           scelta(d)
                           DirectCast(campo(GetType(T), "okButton"), Button).PerformClick()
                       End Sub)
                Return
            End If
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("Nessun " & GetType(T).Name)
    End Sub
End Class

''' <summary>
''' Records the program's Process.Start calls ("file|arguments|folder") instead of starting them, through
''' Lib.Harmony, while the steps given to Avviati run; at other times Process.Start is left as it is.
''' </summary>
Friend Module AvviiRegistrati
    ''' <summary>
    ''' Nothing outside Avviati, which is what makes Registra let the real Start run.
    ''' </summary>
    Private registro As List(Of String)
    Private harmony As Object

    Friend Function Avviati(passi As Action) As List(Of String)
        ' Harmony is loaded by assembly name and used late-bound; the patch is installed only on
        ' the first call and then reused.
        If harmony Is Nothing Then
            Dim h As Assembly = Assembly.Load("0Harmony")
            harmony = Activator.CreateInstance(h.GetType("HarmonyLib.Harmony"), "MilaNo.Tests")
            ' Patches the parameterless Process.Start with Registra as a prefix.
            harmony.Patch(GetType(Process).GetMethod("Start", Type.EmptyTypes), Activator.CreateInstance(h.GetType("HarmonyLib.HarmonyMethod"), GetType(AvviiRegistrati).GetMethod("Registra")))
        End If
        ' A fresh list for each call, reset to Nothing in Finally even when the steps throw, so
        ' starts made afterwards run for real.
        registro = New List(Of String)
        Try
            passi()
            Return registro
        Finally
            registro = Nothing
        End Try
    End Function

    ''' <summary>Writes an executable script there that, run, leaves its arguments and its working folder in a marker file.</summary>
    Friend Sub Script(percorso As String)
        ' The script writes "$*|$(pwd)" to its own path plus ".fatto"; run with "-x" from /tmp/d
        ' it leaves "-x|/tmp/d".
        File.WriteAllText(percorso, "#!/bin/sh" & vbLf & "echo ""$*|$(pwd)"" > ""$0.fatto""" & vbLf)
        ' Waits for chmod so that the script is executable before any step runs it.
        Process.Start("chmod", "+x """ & percorso & """").WaitForExit()
    End Sub

    ''' <summary>Waits for the marker of the script there and gives its line ("arguments|folder").</summary>
    Friend Function Eseguito(percorso As String) As String
        ' Polls for up to 200 tries of 50 ms, about 10 seconds.
        For i As Integer = 1 To 200
            Dim riga As String = If(File.Exists(percorso & ".fatto"), File.ReadAllText(percorso & ".fatto"), "")
            ' Only a line ending in echo's newline counts, so a file still being written is not
            ' taken; TrimEnd drops that newline.
            If riga.EndsWith(vbLf) Then Return riga.TrimEnd()
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("Non eseguito: " & percorso)
    End Function

    ''' <summary>
    ''' Harmony passes the patched Process as __instance and Start's return value by reference as
    ''' __result. Returning False skips the real Start and makes it report True; returning True runs
    ''' the real Start.
    ''' </summary>
    Public Function Registra(__instance As Process, ByRef __result As Boolean) As Boolean
        If registro Is Nothing Then Return True
        registro.Add(__instance.StartInfo.FileName & "|" & __instance.StartInfo.Arguments & "|" & __instance.StartInfo.WorkingDirectory)
        __result = True
        Return False
    End Function
End Module
