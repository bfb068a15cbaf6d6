' Rebuilds a save document from two older tab-separated export files, an Analisi dei Rischi file
' (.arx) and a Fascicolo Tecnico file (.ftx), and writes the result into a fresh copy of an empty
' save module. Avanti and Indietro move impSequenzaWizard through five tab pages, and reaching
' page 5 copies the text boxes into statoImportazione, which the import then reads.
' AvviaProcessoImportazione checks those parameters and then calls ImportazioneDocumento. That
' method copies the empty module, loads mapping schemas from the evaluation module's Variabili
' table into the ArrayList fields, and walks the files section by section, inserting rows into the
' destination tables. Everything runs on the UI thread, and Application.DoEvents between stages
' lets the cancel button raise a flag that is polled at checkpoints.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Public Class FrmImportaVersionePrecedente
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni"

    'stato generale dell'importazione
    Private statoImportazione As ClassMain.StrImportazione

    'flag di gestione comportamento chiusura form
    Private flagannullachiusuraform As Boolean = False

    'vero quando il modulo vuoto è stato copiato sulla destinazione nell'importazione in corso
    Private destinazioneCreata As Boolean = False

    'arraylist per il caricamento degli schemi di importazione
    Private alFTARElementiCompilativi As ArrayList
    ''' <summary>
    ''' Pairs of page key and comma code read from VPFT_CommiValutazione; each pair can produce one
    ''' FtValutazione row and one FtRiepilogo row when a Fascicolo file is imported.
    ''' </summary>
    Private alFTCommiValutazione As ArrayList
    ''' <summary>
    ''' Entries read from VPFT_Allegati; numero says how many numbered attachment pages are looked
    ''' for under each base page key.
    ''' </summary>
    Private alFTAllegati As ArrayList
    ''' <summary>
    ''' Entries read from VPAR_CommentiCommi; numeroComma says how many commas, numbered from 1,
    ''' share a page, and so how many conf-/nconf-/napp- key triples are built for it.
    ''' </summary>
    Private alARCommentiCommi As ArrayList
    ''' <summary>
    ''' Entries read from VPAR_ElementiMultipli, searched by DecodificaElmentoMultiplo on page,
    ''' field name and 1-based sequence.
    ''' </summary>
    Private alARElementiMultipli As ArrayList
    ''' <summary>
    ''' Entries read from VPAR_ElementiValutativi; ev is the element id of the first answer code on
    ''' the matching line, and later codes on that line take consecutive ids.
    ''' </summary>
    Private alARElementiValutativi As ArrayList
    ''' <summary>
    ''' Entries read from VPAR_NoteBranotix, each pointing one page at a single comma.
    ''' </summary>
    Private alARNoteBranotix As ArrayList
    ''' <summary>
    ''' Entries read from VPAR_RisposteMultiple, used by DecodificaRispostaMultipla to turn an
    ''' answer number found in the old file (rmold) into the rm that is written.
    ''' </summary>
    Private alARRisposteMultiple As ArrayList

    'arraylist per il caricamento delle informazioni di interesse da importare
    'tbl ValutazioneCommi
    Private alValutazioneCommi As ArrayList
    'tbl ArVAElementi
    Private alEVDB As ArrayList
    'tbl ArVARisposte
    Private alRMDB As ArrayList

#End Region

#Region "Strutture"

    ''' <summary>
    ''' One element answer gathered into alEVDB during the evaluative pass and later written as an
    ''' ArVAElementi row. ris is "si" or "no"; answers matching neither are never added.
    ''' </summary>
    Private Structure StrEVDB
        Public codice As String
        Public ev As Integer
        Public ris As String
    End Structure

    ''' <summary>
    ''' One chosen multiple answer gathered into alRMDB and written as an ArVARisposte row; the one
    ''' place that builds it sets stato to 1.
    ''' </summary>
    Private Structure StrRMDB
        Public codice As String
        Public ev As Integer
        Public em As Integer
        Public rm As Integer
        Public stato As Integer
    End Structure

    ''' <summary>
    ''' Schema row for comma comments: an Analisi page, the comma code prefix, and how many commas
    ''' the page carries; comma n is addressed as codice_n.
    ''' </summary>
    Private Structure StrVPARCommentiCommi
        Public pagina As String
        Public codice As String
        Public numeroComma As Integer
    End Structure

    ''' <summary>
    ''' Schema row for multiple elements. pagina and multipla match an Analisi line by page and
    ''' field name, and seq is the 1-based position of the answer group inside that line's value.
    ''' codice, ev and em locate the element in the module.
    ''' </summary>
    Private Structure StrVPARElementiMultipli
        Public pagina As String
        Public multipla As String
        Public codice As String
        Public ev As Integer
        Public seq As Integer
        Public em As Integer
    End Structure

    ''' <summary>
    ''' Schema row mapping an Analisi page and field to a comma codice, with ev as the element id
    ''' answered by the first code on that line.
    ''' </summary>
    Private Structure StrVPARElementiValutativi
        Public pagina As String
        Public campo As String
        Public codice As String
        Public ev As Integer
    End Structure

    ''' <summary>
    ''' One line of the VPAR_NoteBranotix schema: one page key mapped to the single comma codice &amp;
    ''' "_" &amp; numerocomma.
    ''' </summary>
    Private Structure StrVPARNoteBranotix
        Public pagina As String
        Public codice As String
        Public numerocomma As Integer
    End Structure

    ''' <summary>
    ''' Schema row of VPAR_RisposteMultiple. codice, ev and em identify the element, rmold is the
    ''' answer number as found in the old file, and rm is the number stored. progressivo is loaded
    ''' from column 4, and column 3 is never read.
    ''' </summary>
    Private Structure StrVPARRisposteMultiple
        Public codice As String
        Public ev As Integer
        Public em As Integer
        Public progressivo As Integer
        Public rmold As Integer
        Public rm As Integer
    End Structure

    ''' <summary>
    ''' Schema row for Sezione 1: the page and field of a source line whose value is stored as
    ''' ElementiCompilativi.ecValore under codice.
    ''' </summary>
    Private Structure StrVPFTARElementiCompilativi
        Public pagina As String
        Public campo As String
        Public codice As String
    End Structure

    ''' <summary>
    ''' Schema row for attachments: the base page key, the comma code the rows belong to, and how
    ''' many numbered attachment pages to read.
    ''' </summary>
    Private Structure StrVPFTAllegati
        Public pagina As String
        Public codice As String
        Public numero As Integer
    End Structure

    ''' <summary>
    ''' Schema row linking a Fascicolo page to the comma code that its conforme, sicurezza, commento
    ''' and app values are stored under.
    ''' </summary>
    Private Structure StrVPFTCommiValutazione
        Public pagina As String
        Public codice As String
    End Structure

    ''' <summary>
    ''' Per-comma accumulator for the Analisi import. VA texts come from the comment pass, VU texts
    ''' from the notes pass, and risultato, stato and NonApplicabileManuale from the evaluative
    ''' pass; only entries with stato 1 are written. Entries sit boxed in alValutazioneCommi, so
    ''' every update copies the value out with CType, changes it and assigns it back to the same
    ''' index.
    ''' </summary>
    Private Structure StrValComma
        Public codice As String
        Public risultato As Integer
        Public stato As Integer
        Public VAtestoCO As String
        Public VAtestoNC As String
        Public VAtestoNA As String
        Public VUtestoCO As String
        Public VUtestoNC As String
        Public VUtestoNA As String
        Public NonApplicabileManuale As Boolean
    End Structure

#End Region

#Region "Form Importazioni"

    ''' <summary>
    ''' InizializzaImportazione must run first so that impSequenzaWizard is 1 and the radio buttons
    ''' show the default source before ControllerWizard picks the visible page.
    ''' </summary>
    Private Sub FrmImportaVersionePrecedente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InizializzaImportazione()
        ControllerWizard()

    End Sub

    ''' <summary>
    ''' A raised flagannullachiusuraform cancels one close and is cleared for the next. Avanti and
    ''' Indietro carry no dialog result, so they never close the wizard.
    ''' </summary>
    Private Sub FrmImportaVersionePrecedente_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If flagannullachiusuraform = True Then
            e.Cancel = True
            flagannullachiusuraform = False
        End If

        ' While an import runs, every close request is refused; impEsecuzioneImportazioneInCorso
        ' is cleared only by StatoUIFermaImportazione or StatoUIFineImportazione.
        If statoImportazione.impEsecuzioneImportazioneInCorso = True Then
            e.Cancel = True
            flagannullachiusuraform = False
        End If

    End Sub

    ''' <summary>
    ''' A cancelled or failed dialog returns an empty string, which clears the box. The text reaches
    ''' statoImportazione only when page 5 is next entered.
    ''' </summary>
    Private Sub btnSfogliaFileAnalisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFileAnalisi.Click

        Try
            txtFileAnalisi.Text = SelezioneFileDaImportareAnalisi()
        Catch objException As Exception
        End Try

    End Sub

    Private Sub btnSfogliaFileFascicolo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFileFascicolo.Click

        Try
            txtFileFascicolo.Text = SelezioneFileDaImportareFascicolo()
        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' File.Copy later overwrites whatever file is chosen here; the dialog's OverwritePrompt asks
    ''' before an existing file can be picked.
    ''' </summary>
    Private Sub btnSfogliaFileSalvataggio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFileSalvataggio.Click

        Try
            txtFileSalvataggio.Text = SelezioneFileSalvataggio()
        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' AvviaProcessoImportazione catches its own exceptions and restores the buttons there, so this
    ''' outer handler only guards the call itself.
    ''' </summary>
    Private Sub btnAvviaOperazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaOperazione.Click

        Try
            AvviaProcessoImportazione()
        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Cancellation is cooperative. This handler runs while ImportazioneDocumento is inside
    ''' Application.DoEvents, and the flag it raises is read at the next checkpoint between stages,
    ''' not at once.
    ''' </summary>
    Private Sub btnAnnullaOperazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnullaOperazione.Click

        Try
            statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True
            btnAnnullaOperazione.Enabled = False
        Catch objException As Exception
            btnAnnullaOperazione.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' StatoUIAvviaImportazione disables this button, so it can close the form only while no import
    ''' is running.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        Try
            flagannullachiusuraform = False
            Me.Close()
        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' ControllerWizard disables Indietro on step 1 and Avanti on step 5, which keeps
    ''' impSequenzaWizard between 1 and 5 through these two buttons without a bound check here.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        Try
            statoImportazione.impSequenzaWizard = statoImportazione.impSequenzaWizard - 1
            ControllerWizard()
        Catch objException As Exception
        End Try

    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        Try
            statoImportazione.impSequenzaWizard = statoImportazione.impSequenzaWizard + 1
            ControllerWizard()
        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Only StatoUIFineImportazione enables Fine, after an import that ran to the end.
    ''' </summary>
    Private Sub btnFine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFine.Click

        Try
            Me.Close()
        Catch objException As Exception
        End Try

    End Sub

#End Region

#Region "Impostazione Stato UI Importazioni"

    ''' <summary>
    ''' Puts the state back to step 1, with no paths, no run flags and analisi as the Sezione Uno
    ''' source, then mirrors that choice onto the radio buttons.
    ''' </summary>
    Private Sub InizializzaImportazione()

        Try

            statoImportazione.impSequenzaWizard = 1
            statoImportazione.impFileAnalisi = ""
            statoImportazione.impFileFascicolo = ""
            statoImportazione.impFileDestinazione = ""

            statoImportazione.impEsecuzioneImportazioneInCorso = False
            statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = False

            statoImportazione.impSelezioneImportazioneSezioneUno = "analisi"

            SelezionaOpzioniImportazione()

        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Hides every tab first so that exactly one page shows, then shows the tab one index below the
    ''' step; for example, step 3 shows Tabs(2). A step outside 1 to 5 leaves every tab hidden and
    ''' the buttons as they were.
    ''' </summary>
    Private Sub ControllerWizard()

        Try

            'reset stato visibilità delle pagine del wizard
            Dim intContatore3 As Integer = 0
            For intContatore3 = 0 To utcImportazioneVersionePrecedente.Tabs.Count - 1
                utcImportazioneVersionePrecedente.Tabs.Item(intContatore3).Visible = False
            Next

            'in base allo step caricato del wizard imposto lo stato dei componenti
            Select Case statoImportazione.impSequenzaWizard
                Case 1
                    'pagina uno
                    utcImportazioneVersionePrecedente.Tabs(0).Visible = True

                    'gestione stato pulsanti
                    btnIndietro.Enabled = False
                    btnAnnulla.Enabled = True
                    btnAvanti.Enabled = True
                    btnFine.Enabled = False
                Case 2
                    'pagina due
                    utcImportazioneVersionePrecedente.Tabs(1).Visible = True

                    'gestione stato pulsanti
                    btnIndietro.Enabled = True
                    btnAnnulla.Enabled = True
                    btnAvanti.Enabled = True
                    btnFine.Enabled = False
                Case 3
                    'pagina tre
                    utcImportazioneVersionePrecedente.Tabs(2).Visible = True

                    'gestione stato pulsanti
                    btnIndietro.Enabled = True
                    btnAnnulla.Enabled = True
                    btnAvanti.Enabled = True
                    btnFine.Enabled = False
                Case 4
                    'pagina quattro
                    utcImportazioneVersionePrecedente.Tabs(3).Visible = True

                    'gestione stato pulsanti
                    btnIndietro.Enabled = True
                    btnAnnulla.Enabled = True
                    btnAvanti.Enabled = True
                    btnFine.Enabled = False
                ' Page 5 is the summary page. The parameters are copied from the text boxes here,
                ' so a run uses the values present when this page was last entered, even if
                ' earlier pages change later.
                Case 5
                    'pagina cinque
                    utcImportazioneVersionePrecedente.Tabs(4).Visible = True

                    'gestione stato pulsanti
                    btnIndietro.Enabled = True
                    btnAnnulla.Enabled = True
                    btnAvanti.Enabled = False
                    btnAvviaOperazione.Enabled = True
                    btnAnnullaOperazione.Enabled = False
                    btnFine.Enabled = False

                    'assegnazione parametri importazione
                    Call AssegnaParametriImportazione()

                    'mostro le informazioni di riepilogo
                    Call MostraInformazionidiRiepilogo()
            End Select

        Catch objException As Exception
        End Try

    End Sub

#End Region

#Region "Gestione Opzioni Importazione"

    ''' <summary>
    ''' The only place where the text boxes and radio buttons feed statoImportazione; any state
    ''' other than rdbSezioneUnoDaAnalsi checked counts as fascicolo.
    ''' </summary>
    Private Sub AssegnaParametriImportazione()

        Try

            statoImportazione.impFileAnalisi = txtFileAnalisi.Text
            statoImportazione.impFileFascicolo = txtFileFascicolo.Text
            statoImportazione.impFileDestinazione = txtFileSalvataggio.Text

            If rdbSezioneUnoDaAnalsi.Checked Then
                statoImportazione.impSelezioneImportazioneSezioneUno = "analisi"
            Else
                statoImportazione.impSelezioneImportazioneSezioneUno = "fascicolo"
            End If

        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds the page 5 summary from the text boxes, with a blank line between paths; on an
    ''' exception the label is left empty.
    ''' </summary>
    Private Sub MostraInformazionidiRiepilogo()

        Try

            lblRiepilogo.Text = ""

            lblRiepilogo.Text += "File Analisi dei Rischi: " & txtFileAnalisi.Text & Environment.NewLine & Environment.NewLine

            lblRiepilogo.Text += "File Fascicolo Tecnico: " & txtFileFascicolo.Text & Environment.NewLine & Environment.NewLine

            lblRiepilogo.Text += "File da salvare: " & txtFileSalvataggio.Text

        Catch objException As Exception
            lblRiepilogo.Text = ""
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors impSelezioneImportazioneSezioneUno onto the two radio buttons; any value other than
    ''' analisi selects the fascicolo option.
    ''' </summary>
    Private Sub SelezionaOpzioniImportazione()

        Try
            If statoImportazione.impSelezioneImportazioneSezioneUno = "analisi" Then
                rdbSezioneUnoDaAnalsi.Checked = True
                rdbSezioneUnoDaFascicolo.Checked = False
            Else
                rdbSezioneUnoDaAnalsi.Checked = False
                rdbSezioneUnoDaFascicolo.Checked = True
            End If
        Catch objException As Exception
        End Try
    End Sub

#End Region

#Region "Funzioni di gestione files da importare, salvataggio"

    ''' <summary>
    ''' Opens a picker for .arx files that accepts only existing paths; returns the chosen path, or
    ''' an empty string on cancel or on an exception.
    ''' </summary>
    Private Function SelezioneFileDaImportareAnalisi() As String

        Dim selezionefileimportazione As String = ""

        Try

            Dim Dialog As New OpenFileDialog
            Dialog.Title = "File da Importare..."
            Dialog.FileName = ""
            Dialog.Filter = "Files arx (*.arx)|*.arx|Tutti i files (*.*)|*.*"
            Dialog.FilterIndex = 0
            Dialog.RestoreDirectory = True
            Dialog.CheckFileExists = True
            Dialog.CheckPathExists = True
            Dialog.ValidateNames = True
            If Dialog.ShowDialog = DialogResult.OK Then
                selezionefileimportazione = Dialog.FileName
            End If
            Dialog.Dispose()

        Catch objException As Exception
            selezionefileimportazione = ""
        End Try

        Return selezionefileimportazione

    End Function

    ''' <summary>
    ''' Same picker as the Analisi one, filtered on .ftx files.
    ''' </summary>
    Private Function SelezioneFileDaImportareFascicolo() As String

        Dim selezionefileimportazione As String = ""

        Try

            Dim Dialog As New OpenFileDialog
            Dialog.Title = "File da Importare..."
            Dialog.FileName = ""
            Dialog.Filter = "Files ftx (*.ftx)|*.ftx|Tutti i files (*.*)|*.*"
            Dialog.FilterIndex = 0
            Dialog.RestoreDirectory = True
            Dialog.CheckFileExists = True
            Dialog.CheckPathExists = True
            Dialog.ValidateNames = True
            If Dialog.ShowDialog = DialogResult.OK Then
                selezionefileimportazione = Dialog.FileName
            End If
            Dialog.Dispose()

        Catch objException As Exception
            selezionefileimportazione = ""
        End Try

        Return selezionefileimportazione

    End Function

    ''' <summary>
    ''' Save picker for the .pmn destination. CheckFileExists is off so a new name is accepted, and
    ''' OverwritePrompt asks before an existing file is chosen.
    ''' </summary>
    Private Function SelezioneFileSalvataggio() As String

        Dim fileSalvataggioSelezionato As String = ""

        Try

            Dim Dialog As New SaveFileDialog
            Dialog.Title = "Salva file di stampa..."
            Dialog.FileName = ""
            Dialog.Filter = "Files PMN (*.pmn)|*.pmn|Tutti i files (*.*)|*.*"
            Dialog.FilterIndex = 0
            Dialog.RestoreDirectory = True
            Dialog.CheckFileExists = False
            Dialog.CheckPathExists = True
            Dialog.OverwritePrompt = True
            Dialog.ValidateNames = True
            If Dialog.ShowDialog = DialogResult.OK Then
                fileSalvataggioSelezionato = Dialog.FileName
            End If
            Dialog.Dispose()

        Catch objException As Exception
            fileSalvataggioSelezionato = ""
        End Try

        Return fileSalvataggioSelezionato

    End Function

#End Region

#Region "Avvio Processo Importazione"

    ''' <summary>
    ''' Runs the whole import synchronously: running state, parameter checks, ImportazioneDocumento,
    ''' then one of three endings. Errors and cancellation go through StatoUIFermaImportazione so
    ''' options can be changed and the run retried. Only a finished run reaches
    ''' StatoUIFineImportazione.
    ''' </summary>
    Private Sub AvviaProcessoImportazione()

        Try

            'avvio il processo di importazione
            Call StatoUIAvviaImportazione()

            ScriviLog("Processo di Importazione avviato...")

            'Controllo della correttezza degli elementi necessari per eseguire l'importazione
            Dim problemicontrollo As String
            ' An empty string means the parameters are usable; otherwise the text holds one or
            ' more messages, each starting with a line break.
            problemicontrollo = ControlloElementiImportazione()
            If problemicontrollo <> "" Then
                ScriviLog(problemicontrollo)

                Call StatoUIFermaImportazione()
                Exit Sub
            End If

            'procedo all'importazione effettiva del documento
            Dim errorimport As String = ""
            ' Cleared before each run so the cancel branch below deletes only a file this run
            ' created.
            destinazioneCreata = False
            errorimport = ImportazioneDocumento()
            ' When ImportazioneDocumento returns text, that text is logged and this branch ends
            ' the run before the cancel flag is looked at.
            If errorimport <> "" Then
                ScriviLog(errorimport)
                Call StatoUIFermaImportazione()
                Exit Sub
            End If
            ' ImportazioneDocumento returns an empty string when it stops for a cancel, so this
            ' flag is what tells a cancelled run from a finished one. The partly filled
            ' destination is then removed, if this run copied it.
            If statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                ScriviLog("Importazione Versione Precedente Interrotta. L'importazione è stata annullata dall'utente")
                If destinazioneCreata AndAlso File.Exists(statoImportazione.impFileDestinazione) Then File.Delete(statoImportazione.impFileDestinazione)
                Call StatoUIFermaImportazione()
                Exit Sub
            End If

            ScriviLog("Processo di Importazione terminato.")

            'termino il processo di importazione
            Call StatoUIFineImportazione()

        Catch objException As Exception
            Call StatoUIFermaImportazione()
        End Try

    End Sub

    ''' <summary>
    ''' Returns an empty string on success or on cancel, otherwise one message. Each stage is
    ''' followed by a checkpoint that returns as soon as errore is set or the cancel flag is raised.
    ''' Rows go into the destination one at a time through cmpSalvataggio's adapters, so a stopped
    ''' run keeps the rows already inserted. Any exception inside a stage becomes the generic
    ''' message in the closing Catch.
    ''' </summary>
    Private Function ImportazioneDocumento() As String

        Dim errore As String = ""

        Try

            ProgressBarOperazione.Minimum = 0
            ' Each later stage adds one to Value and then calls DoEvents, so the bar and the log
            ' repaint and a click on the cancel button can be handled.
            ProgressBarOperazione.Maximum = 16

            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            'Analisi dei parametri
            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            ScriviLog("Analisi Elementi Importazione")

            Dim checkdisponibilitaVarColValutativraVersionePRecedente As Integer = 0
            ' The result is 1 only when ClassMain.Moduli holds a module whose versione equals 2,
            ' the version asked for here and in the lookup below.
            checkdisponibilitaVarColValutativraVersionePRecedente = VerificaDisponibilitaModuloValutativoCorrispondente(2)
            If checkdisponibilitaVarColValutativraVersionePRecedente <> 1 Then
                errore = "Si è verificato un errore durante il processo, non è stato trovata la versione del motore di valutazione per l'importazione della versione precedente."
            End If

            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            'Recupero modulo valutativo da copiare, indicazione del modulo si salvataggio corrispondente
            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            Dim Modulo As ClassMain.StrModuliValutativi
            ' Because the check above passed, a module is found; if several have versione 2, the
            ' last one in ClassMain.Moduli is used.
            Modulo = GetModuloValutativoCorrispondente(2)

            'definizione modulo salvataggio da usare per il salvataggio corrente
            Dim perccorsomodulosalvataggio As String
            perccorsomodulosalvataggio = Modulo.percorsomodulosalvataggiovuoto

            ' Copies the empty save module over the destination, replacing an existing file. If
            ' the copy throws, destinazioneCreata stays false and the outer Catch ends the run
            ' with the generic message.
            File.Copy(perccorsomodulosalvataggio, statoImportazione.impFileDestinazione, True)
            destinazioneCreata = True

            If Not File.Exists(statoImportazione.impFileDestinazione) Then
                errore = "Si è verificato un errore durante il processo, non è stato possibile creare il file di destinazione per l'importazione"
            End If

            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            'Scrivere i dati del modulo di salvataggio nel db del modulo
            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            ' Adds the DatiModulo identification row to the new document from the chosen
            ' evaluation module's data, lingua, schema, software and versione; failures inside it
            ' are swallowed and the import carries on.
            InserisciDatiModuloSalvataggioVersionePrecedente(statoImportazione.impFileDestinazione, Modulo)

            'lettura dati dai files
            ScriviLog("Caricamento Dati Files")
            Dim cmpModulo As New ComponentModuloDataLayer
            Dim cmpSalvataggio As New ComponentSalvataggioDataLayer
            ' cmpModulo reads the evaluation module named by Modulo, while cmpSalvataggio is
            ' pointed at the freshly copied destination; every insert below goes through
            ' cmpSalvataggio.
            cmpModulo.cnnModulo.ConnectionString = ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Modulo.percorsomodulovalutativo & ";Jet OLEDB:Database Password=;")
            cmpSalvataggio.cnnSalvataggio.ConnectionString = ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & statoImportazione.impFileDestinazione & ";Jet OLEDB:Database Password=;")
            ' Module tables are filled once, up front. Variabili holds the mapping schemas, Commi
            ' seeds alValutazioneCommi, and ElementiValutativi is searched by comma code and
            ' element id.
            cmpModulo.daSezioni.Fill(cmpModulo.dsModulo.Sezioni)
            cmpModulo.daCapitoliCompilativi.Fill(cmpModulo.dsModulo.CapitoliCompilativi)
            cmpModulo.daCapitoliValutativi.Fill(cmpModulo.dsModulo.CapitoliValutativi)
            cmpModulo.daRequisitiCompilativi.Fill(cmpModulo.dsModulo.RequisitiCompilativi)
            cmpModulo.daRequisitiValutativi.Fill(cmpModulo.dsModulo.RequisitiValutativi)
            cmpModulo.daParagrafi.Fill(cmpModulo.dsModulo.Paragrafi)
            cmpModulo.daElementiCompilativi.Fill(cmpModulo.dsModulo.ElementiCompilativi)
            cmpModulo.daCommi.Fill(cmpModulo.dsModulo.Commi)
            cmpModulo.daElementiValutativi.Fill(cmpModulo.dsModulo.ElementiValutativi)
            cmpModulo.daVariabili.Fill(cmpModulo.dsModulo.Variabili)

            Dim ArrayFileAnalisi() As String
            Dim ArrayFileFascicolo() As String
            ' A file is read only when a path was given and the file exists; otherwise its array
            ' stays Nothing, which later stages take to mean the file is not imported.
            If statoImportazione.impFileAnalisi <> "" AndAlso File.Exists(statoImportazione.impFileAnalisi) Then
                ArrayFileAnalisi = ClassMain.FileToArraySpeed(statoImportazione.impFileAnalisi)
            End If
            If statoImportazione.impFileFascicolo <> "" AndAlso File.Exists(statoImportazione.impFileFascicolo) Then
                ArrayFileFascicolo = ClassMain.FileToArraySpeed(statoImportazione.impFileFascicolo)
            End If
            ' A path that was given but yields no lines or fails validation is an error, not a
            ' skipped file; an empty path simply leaves that file out.
            If statoImportazione.impFileAnalisi <> "" Then
                If Not ArrayFileAnalisi Is Nothing Then
                    If VerificaValiditaAnalisi(ArrayFileAnalisi) = False Then
                        errore = "Si è verificato un errore durante il processo, il file selezionato per l'importazione dell'Analisi dei rischi non è valido"
                        ArrayFileAnalisi = Nothing
                    End If
                Else
                    errore = "Si è verificato un errore durante il processo, il file selezionato per l'importazione dell'Analisi dei rischi non è valido"
                End If
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            If statoImportazione.impFileFascicolo <> "" Then
                If Not ArrayFileFascicolo Is Nothing Then
                    If VerificaValiditaFascicolo(ArrayFileFascicolo) = False Then
                        errore = "Si è verificato un errore durante il processo, il file selezionato per l'importazione del Fascicolo Tecnico non è valido"
                        ArrayFileFascicolo = Nothing
                    End If
                Else
                    errore = "Si è verificato un errore durante il processo, il file selezionato per l'importazione del Fascicolo Tecnico non è valido"
                End If
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            ' Section 1 reads only from the file chosen as the Sezione Uno source, so that file
            ' must have been read and validated.
            If statoImportazione.impSelezioneImportazioneSezioneUno = "analisi" Then
                If ArrayFileAnalisi Is Nothing Then
                    errore = "Si è verificato un errore durante il processo, il file selezionato per l'importazione della Sezione Uno non è valido"
                End If
            Else
                If ArrayFileFascicolo Is Nothing Then
                    errore = "Si è verificato un errore durante il processo, il file selezionato per l'importazione della Sezione Uno non è valido"
                End If
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            ' Joins continuation lines onto the record they belong to, so each array element is
            ' one record of page, field and value separated by tabs.
            If Not ArrayFileAnalisi Is Nothing Then
                ArrayFileAnalisi = CorrezioneFileimportazioneAnalisi(ArrayFileAnalisi)
            End If
            If Not ArrayFileFascicolo Is Nothing Then
                ArrayFileFascicolo = CorrezioneFileimportazioneFascicolo(ArrayFileFascicolo)
            End If

            'le espressioni regolari non funzionano bene con righe che contengono più di uno \r\n quindi prima di usare le espressioni 
            'bisogna formattare in maniera uniforme le righe
            errore = CaricamentoSchemiVersionePrecedente(cmpModulo.dsModulo.Variabili)

            ' When the registry value read for ClassMain.DdSec(2008) is not "1", the module tables
            ' go through ClassMain.DecryptaModuloValutativo, which also decodes the ElementiValutativi
            ' numbers, so the element comparison further down reads them as they are.
            If ClassMain.GetHKLMKey(ClassMain.DdSec(2008)) <> "1" Then
                'caricamento moduli da file decriptato in file decriptato
                ClassMain.DecryptaModuloValutativo(cmpModulo)
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            ' Section 1 reads one file only, picked by the radio choice; the other file, if given,
            ' still feeds its own sections.
            Dim ArrayFileaImportazione() As String = Nothing
            If statoImportazione.impSelezioneImportazioneSezioneUno = "analisi" Then
                ArrayFileaImportazione = ArrayFileAnalisi
            Else
                ArrayFileaImportazione = ArrayFileFascicolo
            End If

            'Sezione 1
            For intcontatore1 As Integer = 0 To alFTARElementiCompilativi.Count - 1
                Dim elementocompilativo As StrVPFTARElementiCompilativi
                elementocompilativo = CType(alFTARElementiCompilativi(intcontatore1), StrVPFTARElementiCompilativi)

                'ricerca del valore da inserire nel documento
                For intcontatore2 As Integer = 0 To CInt(ArrayFileaImportazione.Length) - 1
                    If ArrayFileaImportazione(intcontatore2) <> "" Then
                        ' A non-empty line with no tab has no field 1, so the index raises here
                        ' and the outer Catch reports the generic error.
                        If elementocompilativo.pagina = ArrayFileaImportazione(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(0) And elementocompilativo.campo = ArrayFileaImportazione(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then

                            If ArrayFileaImportazione(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2) = "" Then
                                Exit For
                            End If
                            'Scrivi su db nuova istanza necessaria
                            Dim ElementiCompilativisalvataggiook As XSalvataggio.ElementiCompilativiRow
                            ElementiCompilativisalvataggiook = cmpSalvataggio.dsSalvataggio.ElementiCompilativi.NewElementiCompilativiRow
                            ElementiCompilativisalvataggiook.ecCodice = elementocompilativo.codice
                            ElementiCompilativisalvataggiook.ecValore = ConvertiCrLfTab(ArrayFileaImportazione(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2))
                            cmpSalvataggio.dsSalvataggio.ElementiCompilativi.AddElementiCompilativiRow(ElementiCompilativisalvataggiook)
                            ' Each new row is sent to the destination at once with its own Update,
                            ' so rows written before a later failure or cancel stay in the file.
                            cmpSalvataggio.daElementiCompilativi.Update(cmpSalvataggio.dsSalvataggio.ElementiCompilativi)
                            cmpSalvataggio.dsSalvataggio.ElementiCompilativi.AcceptChanges()
                            Exit For
                        End If
                    End If
                Next
            Next intcontatore1
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            'Fascicolo Tecnico
            If Not ArrayFileFascicolo Is Nothing Then
                ScriviLog("Importazione dati Fascicolo Tecnico")
                'Sezione 2
                For intcontatore1 As Integer = 0 To alFTCommiValutazione.Count - 1
                    Dim elementocommivalutazione As StrVPFTCommiValutazione
                    elementocommivalutazione = CType(alFTCommiValutazione(intcontatore1), StrVPFTCommiValutazione)

                    Dim EC As String = ""
                    Dim MA As String = ""
                    Dim CO As String = ""
                    Dim APP As String = ""

                    'ricerca del valore da inserire nel documento
                    For intcontatore2 As Integer = 0 To CInt(ArrayFileFascicolo.Length) - 1
                        If ArrayFileFascicolo(intcontatore2) <> "" Then
                            If elementocommivalutazione.pagina = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(0) Then

                                If "conforme" = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then EC = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)
                                If "sicurezza" = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then MA = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)
                                If "commento" = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then CO = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)
                                If "app" = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then APP = ArrayFileFascicolo(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)

                            End If
                        End If
                    Next

                    ' The valuation row is written when conforme, sicurezza or commento has text.
                    ' app is handled separately below, so a page with only app text gets just the
                    ' summary row.
                    If EC <> "" OrElse _
                        MA <> "" OrElse _
                        CO <> "" Then

                        Dim FtValutazionesalvataggiook As XSalvataggio.FtValutazioneRow
                        FtValutazionesalvataggiook = cmpSalvataggio.dsSalvataggio.FtValutazione.NewFtValutazioneRow
                        FtValutazionesalvataggiook.ftvCO = ConvertiCrLfTab(CO)
                        FtValutazionesalvataggiook.ftvEC = ConvertiCrLfTab(EC)
                        FtValutazionesalvataggiook.ftvMA = ConvertiCrLfTab(MA)
                        ' Every valuation row gets the same order value, incrOrdine, rather than a
                        ' growing one.
                        FtValutazionesalvataggiook.ftvOrdine = ClassMain.AppPreferenze.incrOrdine
                        FtValutazionesalvataggiook.comCodice = elementocommivalutazione.codice
                        cmpSalvataggio.dsSalvataggio.FtValutazione.AddFtValutazioneRow(FtValutazionesalvataggiook)
                        cmpSalvataggio.daFtValutazione.Update(cmpSalvataggio.dsSalvataggio.FtValutazione)
                        cmpSalvataggio.dsSalvataggio.FtValutazione.AcceptChanges()
                    End If

                    ' ftrRisultato is 1 for the text "Non applicabile", 4 for "Applicabile" and 0
                    ' for any other non-empty text; ftrStato is always 0.
                    If APP <> "" Then
                        Dim FtRiepilogosalvataggiook As XSalvataggio.FtRiepilogoRow
                        FtRiepilogosalvataggiook = cmpSalvataggio.dsSalvataggio.FtRiepilogo.NewFtRiepilogoRow
                        FtRiepilogosalvataggiook.ftrRisultato = 0
                        If APP = "Non applicabile" Then
                            FtRiepilogosalvataggiook.ftrRisultato = 1
                        End If
                        If APP = "Applicabile" Then
                            FtRiepilogosalvataggiook.ftrRisultato = 4
                        End If
                        FtRiepilogosalvataggiook.ftrStato = 0
                        FtRiepilogosalvataggiook.comCodice = elementocommivalutazione.codice
                        cmpSalvataggio.dsSalvataggio.FtRiepilogo.AddFtRiepilogoRow(FtRiepilogosalvataggiook)
                        cmpSalvataggio.daFtRiepilogo.Update(cmpSalvataggio.dsSalvataggio.FtRiepilogo)
                        cmpSalvataggio.dsSalvataggio.FtRiepilogo.AcceptChanges()
                    End If
                Next
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            'Fascicolo Tecnico
            If Not ArrayFileFascicolo Is Nothing Then
                'Sezione 4
                For intcontatore1 As Integer = 0 To alFTAllegati.Count - 1
                    Dim elementoallegati As StrVPFTAllegati
                    elementoallegati = CType(alFTAllegati(intcontatore1), StrVPFTAllegati)

                    ' Attachment n, counted from 1, is read from the page key pagina & "-0" & n.
                    ' For base P that gives P-01 and P-02, and for n equal to 10 the key is P-010.
                    For intcontatore2 As Integer = 0 To elementoallegati.numero - 1
                        Dim IDA As String = ""
                        Dim COL As String = ""
                        Dim DEN As String = ""
                        Dim CON As String = ""

                        For intcontatore3 As Integer = 0 To CInt(ArrayFileFascicolo.Length) - 1
                            If ArrayFileFascicolo(intcontatore3) <> "" Then
                                If elementoallegati.pagina & "-0" & (intcontatore2 + 1).ToString = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(0) Then
                                    If "allide" = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(1) Then IDA = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(2)
                                    If "allcol" = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(1) Then COL = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(2)
                                    If "allden" = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(1) Then DEN = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(2)
                                    If "allcon" = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(1) Then CON = ArrayFileFascicolo(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(2)
                                End If
                            End If
                        Next

                        ' A row is added for every attachment number up to numero, even when none
                        ' of its four fields was found; in that case all its texts are empty.
                        Dim FtAllegatisalvataggiook As XSalvataggio.FtAllegatiRow
                        FtAllegatisalvataggiook = cmpSalvataggio.dsSalvataggio.FtAllegati.NewFtAllegatiRow
                        FtAllegatisalvataggiook.comCodice = elementoallegati.codice
                        FtAllegatisalvataggiook.ftaCollocazione = ConvertiCrLfTab(COL)
                        FtAllegatisalvataggiook.ftaContenuto = ConvertiCrLfTab(CON)
                        FtAllegatisalvataggiook.ftaDenominazione = ConvertiCrLfTab(DEN)
                        FtAllegatisalvataggiook.ftaIdentificativo = ConvertiCrLfTab(IDA)
                        FtAllegatisalvataggiook.ftaNumero = (intcontatore2 + 1).ToString
                        ' Order grows with the attachment number; with incrOrdine 10, for example,
                        ' the first three rows get 10, 20 and 30.
                        FtAllegatisalvataggiook.ftaOrdine = (intcontatore2 + 1) * ClassMain.AppPreferenze.incrOrdine
                        cmpSalvataggio.dsSalvataggio.FtAllegati.AddFtAllegatiRow(FtAllegatisalvataggiook)
                        cmpSalvataggio.daFtAllegati.Update(cmpSalvataggio.dsSalvataggio.FtAllegati)
                        cmpSalvataggio.dsSalvataggio.FtAllegati.AcceptChanges()
                    Next

                Next
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            'Analisi dei Rischi
            If Not ArrayFileAnalisi Is Nothing Then
                ScriviLog("Importazione dati Analisi dei Rischi")
                ' One blank accumulator is built for each module comma whose comTipo is V. Later
                ' passes find entries by codice, so text or results for a comma not listed here
                ' are dropped.
                alValutazioneCommi = New ArrayList
                For intcontatore0 As Integer = 0 To cmpModulo.dsModulo.Commi.Count - 1
                    If cmpModulo.dsModulo.Commi(intcontatore0).comTipo = "V" Then
                        Dim commaNuovo As StrValComma
                        commaNuovo.codice = cmpModulo.dsModulo.Commi(intcontatore0).comCodice
                        commaNuovo.NonApplicabileManuale = False
                        commaNuovo.risultato = 0
                        commaNuovo.stato = 0
                        commaNuovo.VAtestoCO = ""
                        commaNuovo.VAtestoNA = ""
                        commaNuovo.VAtestoNC = ""
                        commaNuovo.VUtestoCO = ""
                        commaNuovo.VUtestoNA = ""
                        commaNuovo.VUtestoNC = ""
                        alValutazioneCommi.Add(commaNuovo)
                    End If
                Next intcontatore0
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            'Analisi dei Rischi
            If Not ArrayFileAnalisi Is Nothing Then
                For intcontatore1 As Integer = 0 To alARCommentiCommi.Count - 1
                    Dim elementocommicommenti As StrVPARCommentiCommi
                    elementocommicommenti = CType(alARCommentiCommi(intcontatore1), StrVPARCommentiCommi)

                    ' Comma n of the page is keyed by the suffix from componinumeroComma: n equal
                    ' to 3 gives conf-030, nconf-030 and napp-030, and its accumulator code is
                    ' codice_3.
                    For intcontatore2 As Integer = 1 To elementocommicommenti.numeroComma
                        Dim PAG As String = elementocommicommenti.pagina
                        Dim TXTCNF As String = "conf-" & componinumeroComma(intcontatore2)
                        Dim TXTNCNF As String = "nconf-" & componinumeroComma(intcontatore2)
                        Dim TXTNAPP As String = "napp-" & componinumeroComma(intcontatore2)
                        Dim TestoCNF As String = ""
                        Dim TestoNCNF As String = ""
                        Dim TestoNAPP As String = ""
                        Dim CODCOMMA As String = elementocommicommenti.codice & "_" & intcontatore2.ToString
                        Dim AlmenoUno As Integer = 0

                        For intcontatore3 As Integer = 0 To CInt(ArrayFileAnalisi.Length) - 1
                            If ArrayFileAnalisi(intcontatore3) <> "" Then
                                If elementocommicommenti.pagina = ArrayFileAnalisi(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(0) Then
                                    If TXTCNF = ArrayFileAnalisi(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(1) Then
                                        TestoCNF = ArrayFileAnalisi(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(2)
                                        AlmenoUno += 1
                                    End If
                                    If TXTNCNF = ArrayFileAnalisi(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(1) Then
                                        TestoNCNF = ArrayFileAnalisi(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(2)
                                        AlmenoUno += 10
                                    End If
                                    If TXTNAPP = ArrayFileAnalisi(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(1) Then
                                        TestoNAPP = ArrayFileAnalisi(intcontatore3).Split(Microsoft.VisualBasic.vbTab)(2)
                                        AlmenoUno += 100
                                    End If
                                End If
                            End If
                            ' The weights 1, 10 and 100 reach 111 once all three keys have been
                            ' seen, ending the scan early. After conf and napp only, for example,
                            ' the sum is 101 and scanning goes on.
                            If AlmenoUno >= 111 Then Exit For
                        Next

                        ' Only commas with at least one text are looked up. All three VA texts of
                        ' the matching accumulator are then replaced, so a key that was not found
                        ' sets its text to empty.
                        If TestoCNF <> "" OrElse _
                                TestoNCNF <> "" OrElse _
                                TestoNAPP <> "" Then

                            For intcontatore3 As Integer = 0 To alValutazioneCommi.Count - 1
                                Dim CommiV As StrValComma
                                CommiV = CType(alValutazioneCommi(intcontatore3), StrValComma)
                                If CODCOMMA = CommiV.codice Then
                                    CommiV.VAtestoCO = TestoCNF
                                    CommiV.VAtestoNA = TestoNAPP
                                    CommiV.VAtestoNC = TestoNCNF
                                    alValutazioneCommi(intcontatore3) = CommiV
                                    Exit For
                                End If
                            Next

                        End If
                    Next
                Next
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            'Analisi dei Rischi
            If Not ArrayFileAnalisi Is Nothing Then
                For intcontatore1 As Integer = 0 To alARNoteBranotix.Count - 1
                    Dim elementocomminote As StrVPARNoteBranotix
                    elementocomminote = CType(alARNoteBranotix(intcontatore1), StrVPARNoteBranotix)

                    Dim PAG As String = elementocomminote.pagina
                    ' Notes use fixed field names on each page, unlike the numbered comment keys
                    ' above, and fill the VU texts of the single comma named codice_numerocomma.
                    Dim TXTCNF As String = "conforme"
                    Dim TXTNCNF As String = "nonconforme"
                    Dim TXTNAPP As String = "nonapplicabile"
                    Dim TestoCNF As String = ""
                    Dim TestoNCNF As String = ""
                    Dim TestoNAPP As String = ""
                    Dim CODCOMMA As String = elementocomminote.codice & "_" & elementocomminote.numerocomma.ToString
                    Dim AlmenoUno As Integer = 0

                    For intcontatore2 As Integer = 0 To CInt(ArrayFileAnalisi.Length) - 1
                        If ArrayFileAnalisi(intcontatore2) <> "" Then
                            If elementocomminote.pagina = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(0) Then
                                If TXTCNF = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then
                                    TestoCNF = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)
                                    AlmenoUno += 1
                                End If
                                If TXTNCNF = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then
                                    TestoNCNF = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)
                                    AlmenoUno += 10
                                End If
                                If TXTNAPP = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then
                                    TestoNAPP = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)
                                    AlmenoUno += 100
                                End If
                            End If
                        End If
                        If AlmenoUno >= 111 Then Exit For
                    Next

                    If TestoCNF <> "" OrElse _
                            TestoNCNF <> "" OrElse _
                            TestoNAPP <> "" Then

                        For intcontatore3 As Integer = 0 To alValutazioneCommi.Count - 1
                            Dim CommiV As StrValComma
                            CommiV = CType(alValutazioneCommi(intcontatore3), StrValComma)
                            If CODCOMMA = CommiV.codice Then
                                CommiV.VUtestoCO = TestoCNF
                                CommiV.VUtestoNA = TestoNAPP
                                CommiV.VUtestoNC = TestoNCNF
                                alValutazioneCommi(intcontatore3) = CommiV
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            'Analisi dei Rischi
            If Not ArrayFileAnalisi Is Nothing Then
                alEVDB = New ArrayList
                ' Each schema entry is matched against the first line with its page and field.
                ' That line's value holds answer codes separated by line-break markers, one per
                ' element, starting at element id ev.
                For intcontatore1 As Integer = 0 To alARElementiValutativi.Count - 1
                    Dim elementovvalutativi As StrVPARElementiValutativi
                    elementovvalutativi = CType(alARElementiValutativi(intcontatore1), StrVPARElementiValutativi)

                    Dim PAG As String = elementovvalutativi.pagina
                    Dim CAM As String = elementovvalutativi.campo
                    Dim CODVALUTATIV As String = elementovvalutativi.codice
                    Dim EVIDINI As Integer = elementovvalutativi.ev
                    Dim ParentTrovato As Boolean = False
                    Dim ParentTrovatoTXT As Boolean = False
                    Dim RisultatoParent As String = ""
                    Dim AlmenoUno As Integer = 0

                    For intcontatore2 As Integer = 0 To CInt(ArrayFileAnalisi.Length) - 1
                        If ArrayFileAnalisi(intcontatore2) <> "" Then
                            If PAG = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(0) Then
                                If CAM = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(1) Then
                                    AlmenoUno += 1
                                    Dim RISULTATOELEMENTI As String = ArrayFileAnalisi(intcontatore2).Split(Microsoft.VisualBasic.vbTab)(2)
                                    ' The line-break marker is turned into a tab and the value
                                    ' split on it, so the answer codes are the pieces between
                                    ' markers. String.Split always returns at least one piece, so
                                    ' a found line always sets ParentTrovato.
                                    Dim RISULTATOELEMENTISENZATAB As String = RISULTATOELEMENTI.Replace("#chr(1310)#", vbTab)
                                    Dim ArrayElementi() As String = RISULTATOELEMENTISENZATAB.Split(Microsoft.VisualBasic.vbTab)
                                    If ArrayElementi.Length <> 0 Then
                                        ParentTrovato = True
                                        ' A first code of 003 marks the comma as manually not
                                        ' applicable, and no element answers are recorded for that
                                        ' line.
                                        If ArrayElementi(0) = "003" Then
                                            ParentTrovatoTXT = True
                                        Else
                                            Dim napp As Boolean = False
                                            Dim nconf As Boolean = False
                                            Dim conf As Boolean = False
                                            For intcontatore3 As Integer = 0 To CInt(ArrayElementi.Length) - 1
                                                If ArrayElementi(intcontatore3) = "001" Then
                                                    napp = True
                                                End If
                                                If ArrayElementi(intcontatore3) = "010" Then
                                                    nconf = True
                                                End If
                                                If ArrayElementi(intcontatore3) = "100" Then
                                                    conf = True
                                                End If
                                            Next
                                            ' The comma result keeps the strongest code present:
                                            ' any 010 gives nconf, otherwise any 100 gives conf,
                                            ' otherwise any 001 gives napp. Codes 100 and 001
                                            ' together, for example, give conf.
                                            If nconf = True Then
                                                RisultatoParent = "nconf"
                                            Else
                                                If conf = True Then
                                                    RisultatoParent = "conf"
                                                Else
                                                    If napp = True Then
                                                        RisultatoParent = "napp"
                                                    End If
                                                End If
                                            End If

                                            'ricerco gli evidini corrispondenti
                                            For intcontatore3 As Integer = 0 To CInt(ArrayElementi.Length) - 1
                                                Dim posizione As Integer = intcontatore3
                                                Dim NewElementoValutativoDB As XModulo.ElementiValutativiRow
                                                ' An element id not found in the module is skipped,
                                                ' so codes beyond the module's elements are ignored.
                                                NewElementoValutativoDB = cmpModulo.dsModulo.ElementiValutativi.FindBycomCodiceevId(CODVALUTATIV, posizione + EVIDINI)
                                                Dim strel As StrEVDB
                                                If Not NewElementoValutativoDB Is Nothing Then
                                                    strel.ris = ""
                                                    ' Codes 001, 010, 100 and 000 map to 3, 2, 1 and 0,
                                                    ' and any other text keeps -1. The number is
                                                    ' compared with evRisultatoSi first and then
                                                    ' evRisultatoNo, and only a match is recorded.
                                                    Dim CodiceRisultato As Integer = -1
                                                    If ArrayElementi(intcontatore3) = "001" Then
                                                        CodiceRisultato = 3
                                                    End If
                                                    If ArrayElementi(intcontatore3) = "010" Then
                                                        CodiceRisultato = 2
                                                    End If
                                                    If ArrayElementi(intcontatore3) = "100" Then
                                                        CodiceRisultato = 1
                                                    End If
                                                    If ArrayElementi(intcontatore3) = "000" Then
                                                        CodiceRisultato = 0
                                                    End If
                                                    If ClassMain.GetHKLMKey(ClassMain.DdSec(2008)) <> "1" Then
                                                        If NewElementoValutativoDB.evRisultatoSi = CodiceRisultato Then
                                                            strel.ris = "si"
                                                        ElseIf NewElementoValutativoDB.evRisultatoNo = CodiceRisultato Then
                                                            strel.ris = "no"
                                                        End If
                                                    Else
                                                        If NewElementoValutativoDB.evRisultatoSi = CodiceRisultato Then
                                                            strel.ris = "si"
                                                        ElseIf NewElementoValutativoDB.evRisultatoNo = CodiceRisultato Then
                                                            strel.ris = "no"
                                                        End If
                                                    End If
                                                    ' An answer matching neither value is not stored,
                                                    ' which leaves every entry in alEVDB with ris set to
                                                    ' si or no.
                                                    If strel.ris <> "" Then
                                                        strel.codice = CODVALUTATIV
                                                        strel.ev = posizione + EVIDINI
                                                        alEVDB.Add(strel)
                                                    End If
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        ' Only the first line with this page and field is used for the entry.
                        If AlmenoUno >= 1 Then
                            Exit For
                        End If
                    Next

                    ' Only a comma whose page line was found is touched, and its stato becomes 1
                    ' on both paths.
                    If ParentTrovato = True Then
                        For intcontatore3 As Integer = 0 To alValutazioneCommi.Count - 1
                            Dim CommiV As StrValComma
                            CommiV = CType(alValutazioneCommi(intcontatore3), StrValComma)
                            If CODVALUTATIV = CommiV.codice Then
                                If ParentTrovatoTXT = True Then
                                    CommiV.NonApplicabileManuale = True
                                    CommiV.stato = 1
                                Else
                                    CommiV.stato = 1
                                    ' Maps the parent result onto the comma: nconf gives 3, conf 2
                                    ' and napp 1. With no recognised code, risultato keeps its
                                    ' earlier value, 0 for a fresh accumulator.
                                    Select Case RisultatoParent
                                        Case "nconf"
                                            CommiV.risultato = 3
                                        Case "conf"
                                            CommiV.risultato = 2
                                        Case "napp"
                                            CommiV.risultato = 1
                                    End Select
                                End If
                                alValutazioneCommi(intcontatore3) = CommiV
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            ' Multiple-answer lines are found by scanning the whole file, not the schema. The page
            ' must start with rs1, and the field must start with m and have l as its third
            ' character. A field shorter than three characters raises at the Substring and ends
            ' the run with the generic error.
            If Not ArrayFileAnalisi Is Nothing Then
                alRMDB = New ArrayList
                For intcontatore1 As Integer = 0 To CInt(ArrayFileAnalisi.Length) - 1
                    If ArrayFileAnalisi(intcontatore1) <> "" Then
                        If ArrayFileAnalisi(intcontatore1).Split(Microsoft.VisualBasic.vbTab)(0).StartsWith("rs1") And ArrayFileAnalisi(intcontatore1).Split(Microsoft.VisualBasic.vbTab)(1).StartsWith("m") Then
                            If ArrayFileAnalisi(intcontatore1).Split(Microsoft.VisualBasic.vbTab)(1).Substring(2, 1) = "l" Then
                                Dim multipla As String = ArrayFileAnalisi(intcontatore1).Split(Microsoft.VisualBasic.vbTab)(0)
                                Dim multiplavar As String = ArrayFileAnalisi(intcontatore1).Split(Microsoft.VisualBasic.vbTab)(1)
                                Dim multiplacont As String = ArrayFileAnalisi(intcontatore1).Split(Microsoft.VisualBasic.vbTab)(2)
                                Dim multiplacontsenzatab As String = multiplacont.Replace("#chr(1310)#", vbTab)
                                Dim arraymultiplacont() As String = multiplacontsenzatab.Split(Microsoft.VisualBasic.vbTab)
                                ' Only the text before the first marker is used. It is trimmed and
                                ' split on spaces, and the n-th group holds the answers for the
                                ' schema entry with seq n.
                                Dim elelem As String = arraymultiplacont(0).Trim
                                Dim arrayelelem() As String = elelem.Split(" "c)

                                For intcontatore2 As Integer = 0 To CInt(arrayelelem.Length) - 1
                                    Dim elementomultiplo As StrVPARElementiMultipli
                                    elementomultiplo = DecodificaElmentoMultiplo(multipla, multiplavar, intcontatore2 + 1)
                                    ' em 0 means DecodificaElmentoMultiplo found no schema entry
                                    ' for this page, field and position, so the group is skipped.
                                    If elementomultiplo.em <> 0 Then
                                        Dim rispostemultiple As String = arrayelelem(intcontatore2) '00001,00002
                                        ' Each comma-separated number in the group is one chosen
                                        ' answer, as in 00001,00002. DecodificaRispostaMultipla
                                        ' converts it with CInt before its Try, so a non-numeric
                                        ' piece ends the run through the outer Catch.
                                        Dim arrayrispostemultiple() As String = rispostemultiple.Split(","c)
                                        If rispostemultiple <> "" Then
                                            For intcontatore3 As Integer = 0 To CInt(arrayrispostemultiple.Length) - 1
                                                Dim rispostamultipla As StrVPARRisposteMultiple
                                                rispostamultipla = DecodificaRispostaMultipla(elementomultiplo.codice, elementomultiplo.ev, elementomultiplo.em, arrayrispostemultiple(intcontatore3))
                                                ' rm 0 means no VPAR_RisposteMultiple row maps this
                                                ' old answer number for the element, so nothing is
                                                ' recorded.
                                                If rispostamultipla.rm <> 0 Then
                                                    Dim strel As StrRMDB
                                                    strel.codice = rispostamultipla.codice
                                                    strel.ev = rispostamultipla.ev
                                                    strel.em = rispostamultipla.em
                                                    strel.rm = rispostamultipla.rm
                                                    strel.stato = 1
                                                    alRMDB.Add(strel)
                                                End If
                                            Next
                                        End If
                                    End If
                                Next

                            End If
                        End If
                    End If
                Next
            End If
            'controllo che non sia stato premuto il tasto Annulla
            If errore <> "" OrElse statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = True Then
                Return errore
            End If

            ProgressBarOperazione.Value += 1
            Application.DoEvents()
            'valutazione comma analisi dei rischi
            If Not ArrayFileAnalisi Is Nothing Then
                ' Only commas reached by the evaluative pass are written; a comma with comment or
                ' note texts but stato 0 produces no row.
                For intcontatore3 As Integer = 0 To alValutazioneCommi.Count - 1
                    Dim CommiV As StrValComma
                    CommiV = CType(alValutazioneCommi(intcontatore3), StrValComma)

                    If CommiV.stato = 1 Then
                        ' A manually not applicable comma gets only an ArRiepilogo row with result
                        ' 1, and its VA and VU texts are not written.
                        If CommiV.NonApplicabileManuale = True Then
                            Dim ArRiepilogosalvataggiook As XSalvataggio.ArRiepilogoRow
                            ArRiepilogosalvataggiook = cmpSalvataggio.dsSalvataggio.ArRiepilogo.NewArRiepilogoRow
                            ArRiepilogosalvataggiook.comCodice = CommiV.codice
                            ArRiepilogosalvataggiook.arrStato = 0
                            ArRiepilogosalvataggiook.arrRisultato = 1
                            ArRiepilogosalvataggiook.arrEsclusioneVA = 0
                            ArRiepilogosalvataggiook.arrForzatura = 0
                            cmpSalvataggio.dsSalvataggio.ArRiepilogo.AddArRiepilogoRow(ArRiepilogosalvataggiook)
                            cmpSalvataggio.daArRiepilogo.Update(cmpSalvataggio.dsSalvataggio.ArRiepilogo)
                            cmpSalvataggio.dsSalvataggio.ArRiepilogo.AcceptChanges()
                        Else
                            Dim ArValutazioneAssistitasalvataggiook As XSalvataggio.ArValutazioneAssistitaRow
                            ArValutazioneAssistitasalvataggiook = cmpSalvataggio.dsSalvataggio.ArValutazioneAssistita.NewArValutazioneAssistitaRow
                            ArValutazioneAssistitasalvataggiook.comCodice = CommiV.codice
                            ' araStato is 1 and araRisultato carries the parent result, 3, 2, 1 or
                            ' 0, with the VA texts converted back from markers.
                            ArValutazioneAssistitasalvataggiook.araStato = 1
                            ArValutazioneAssistitasalvataggiook.araRisultato = CommiV.risultato

                            ArValutazioneAssistitasalvataggiook.araCO = ConvertiCrLfTab(CommiV.VAtestoCO)
                            ArValutazioneAssistitasalvataggiook.araNC = ConvertiCrLfTab(CommiV.VAtestoNC)
                            ArValutazioneAssistitasalvataggiook.araNA = ConvertiCrLfTab(CommiV.VAtestoNA)

                            cmpSalvataggio.dsSalvataggio.ArValutazioneAssistita.AddArValutazioneAssistitaRow(ArValutazioneAssistitasalvataggiook)
                            cmpSalvataggio.daArValutazioneAssistita.Update(cmpSalvataggio.dsSalvataggio.ArValutazioneAssistita)
                            cmpSalvataggio.dsSalvataggio.ArValutazioneAssistita.AcceptChanges()
                            ' ArValutazione follows ArValutazioneAssistita and is written only
                            ' when at least one note text exists; every such row gets incrOrdine
                            ' as its order.
                            If CommiV.VUtestoCO <> "" OrElse _
                                    CommiV.VUtestoNA <> "" OrElse _
                                    CommiV.VUtestoNC <> "" Then
                                Dim ArValutazionesalvataggiook As XSalvataggio.ArValutazioneRow
                                ArValutazionesalvataggiook = cmpSalvataggio.dsSalvataggio.ArValutazione.NewArValutazioneRow
                                ArValutazionesalvataggiook.comCodice = CommiV.codice
                                ArValutazionesalvataggiook.arvOrdine = ClassMain.AppPreferenze.incrOrdine
                                ArValutazionesalvataggiook.arvCO = ConvertiCrLfTab(CommiV.VUtestoCO)
                                ArValutazionesalvataggiook.arvNA = ConvertiCrLfTab(CommiV.VUtestoNA)
                                ArValutazionesalvataggiook.arvNC = ConvertiCrLfTab(CommiV.VUtestoNC)
                                cmpSalvataggio.dsSalvataggio.ArValutazione.AddArValutazioneRow(ArValutazionesalvataggiook)
                                cmpSalvataggio.daArValutazione.Update(cmpSalvataggio.dsSalvataggio.ArValutazione)
                                cmpSalvataggio.dsSalvataggio.ArValutazione.AcceptChanges()
                            End If
                        End If
                    End If
                Next
                ' tabella Sezione Tre ArVAElementi
                For intcontatore3 As Integer = 0 To alEVDB.Count - 1
                    Dim elementoevdb As StrEVDB
                    elementoevdb = CType(alEVDB(intcontatore3), StrEVDB)
                    Dim arvaelementi As XSalvataggio.ArVAElementiRow
                    arvaelementi = cmpSalvataggio.dsSalvataggio.ArVAElementi.NewArVAElementiRow
                    arvaelementi.comCodice = elementoevdb.codice
                    arvaelementi.evId = elementoevdb.ev
                    ' ris holds si or no for every stored entry; si becomes vaeRisultato 1 and no
                    ' becomes 2.
                    Select Case elementoevdb.ris
                        Case "si"
                            arvaelementi.vaeRisultato = 1
                        Case "no"
                            arvaelementi.vaeRisultato = 2
                    End Select
                    cmpSalvataggio.dsSalvataggio.ArVAElementi.AddArVAElementiRow(arvaelementi)
                    cmpSalvataggio.daArVAElementi.Update(cmpSalvataggio.dsSalvataggio.ArVAElementi)
                    cmpSalvataggio.dsSalvataggio.ArVAElementi.AcceptChanges()
                Next intcontatore3
                ' tabella Sezione Tre  ArVARisposte 
                For intcontatore3 As Integer = 0 To alRMDB.Count - 1
                    Dim elementormdb As StrRMDB
                    elementormdb = CType(alRMDB(intcontatore3), StrRMDB)
                    Dim arvarisposte As XSalvataggio.ArVARisposteRow
                    arvarisposte = cmpSalvataggio.dsSalvataggio.ArVARisposte.NewArVARisposteRow
                    arvarisposte.comCodice = elementormdb.codice
                    arvarisposte.evId = elementormdb.ev
                    arvarisposte.emId = elementormdb.em
                    arvarisposte.rmId = elementormdb.rm
                    arvarisposte.varStato = 1
                    cmpSalvataggio.dsSalvataggio.ArVARisposte.AddArVARisposteRow(arvarisposte)
                    cmpSalvataggio.daArVARisposte.Update(cmpSalvataggio.dsSalvataggio.ArVARisposte)
                    cmpSalvataggio.dsSalvataggio.ArVARisposte.AcceptChanges()
                Next intcontatore3
            End If

        Catch ex As Exception
            ' Any exception in a stage, such as a malformed line, a bad number or a failed copy,
            ' is reported as this single message.
            errore = "Si è verificato un errore non previsto durante il processo di Importazione"
        End Try

        Return errore

    End Function

    ''' <summary>
    ''' Linear search of alARElementiMultipli for the first entry whose pagina, multipla and seq
    ''' equal the arguments. A miss returns an entry with every field empty or zero, which the
    ''' caller detects through em being 0.
    ''' </summary>
    Private Function DecodificaElmentoMultiplo(ByVal pagina As String, ByVal campo As String, ByVal numero As Integer) As StrVPARElementiMultipli

        Dim elementomultiplo As StrVPARElementiMultipli

        elementomultiplo.codice = ""
        elementomultiplo.em = 0
        elementomultiplo.ev = 0
        elementomultiplo.multipla = ""
        elementomultiplo.pagina = ""
        elementomultiplo.seq = 0

        Try

            For intcontatore1 As Integer = 0 To alARElementiMultipli.Count - 1
                Dim elementomultipliotrovato As StrVPARElementiMultipli
                elementomultipliotrovato = CType(alARElementiMultipli(intcontatore1), StrVPARElementiMultipli)
                If elementomultipliotrovato.pagina = pagina And elementomultipliotrovato.multipla = campo And elementomultipliotrovato.seq = numero Then
                    elementomultiplo = elementomultipliotrovato
                    Exit For
                End If
            Next

        Catch ex As Exception
            elementomultiplo.codice = ""
            elementomultiplo.em = 0
            elementomultiplo.ev = 0
            elementomultiplo.multipla = ""
            elementomultiplo.pagina = ""
            elementomultiplo.seq = 0
        End Try

        Return elementomultiplo

    End Function

    ''' <summary>
    ''' Finds the schema entry for element codice, ev and em whose rmold equals the old answer
    ''' number; "00002", for example, converts to 2 and matches rmold 2. A miss returns all zeros,
    ''' which the caller detects through rm being 0.
    ''' </summary>
    Private Function DecodificaRispostaMultipla(ByVal codice As String, ByVal ev As Integer, ByVal em As Integer, ByVal rispostaTxt As String) As StrVPARRisposteMultiple

        Dim rispostamultipla As StrVPARRisposteMultiple

        rispostamultipla.codice = ""
        rispostamultipla.em = 0
        rispostamultipla.ev = 0
        rispostamultipla.progressivo = 0
        rispostamultipla.rm = 0
        rispostamultipla.rmold = 0

        ' CInt runs before the Try, so a non-numeric answer raises to the caller rather than
        ' returning the empty result.
        Dim intrispostaTxt As Integer = CInt(rispostaTxt)

        Try

            For intcontatore1 As Integer = 0 To alARRisposteMultiple.Count - 1
                Dim rispostamultiplatrovata As StrVPARRisposteMultiple
                rispostamultiplatrovata = CType(alARRisposteMultiple(intcontatore1), StrVPARRisposteMultiple)
                If rispostamultiplatrovata.codice = codice And rispostamultiplatrovata.ev = ev And rispostamultiplatrovata.em = em And rispostamultiplatrovata.rmold = intrispostaTxt Then
                    rispostamultipla = rispostamultiplatrovata
                    Exit For
                End If
            Next

        Catch ex As Exception
            rispostamultipla.codice = ""
            rispostamultipla.em = 0
            rispostamultipla.ev = 0
            rispostamultipla.progressivo = 0
            rispostamultipla.rm = 0
            rispostamultipla.rmold = 0
        End Try

        Return rispostamultipla

    End Function

    ''' <summary>
    ''' Builds the three-character suffix of the comment keys: numbers below 10 get a leading zero,
    ''' and every number gets a trailing zero. So 3 gives 030 and 12 gives 120.
    ''' </summary>
    Private Function componinumeroComma(ByVal num As Integer) As String

        Dim numComma As String = ""

        Try

            If num < 10 Then
                numComma = "0" + num.ToString + "0"
                Return numComma
            End If

            numComma = num.ToString + "0"

        Catch objException As Exception
            numComma = ""
        End Try

        Return numComma

    End Function

#End Region

#Region "Impostazione Stato UI Importazione"

    ''' <summary>
    ''' Puts the form into running state before any work. It raises the in-progress flag that blocks
    ''' closing, clears a stale cancel request, leaves the cancel button as the only enabled action
    ''' button, and empties the log and progress bar.
    ''' </summary>
    Private Sub StatoUIAvviaImportazione()

        Try

            'settaggio stato importazione in corso
            statoImportazione.impEsecuzioneImportazioneInCorso = True
            statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = False

            'Imposto i bottoni non utilizzabile durante l'importazione
            btnAnnulla.Enabled = False
            btnIndietro.Enabled = False
            btnAvviaOperazione.Enabled = False
            btnAnnullaOperazione.Enabled = True

            'Svuoto il log dell'importazione
            txtLog.Text = ""
            ProgressBarOperazione.Value = 0

        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Ends a failed or cancelled run so options can be changed and the import retried; it also
    ''' clears the cancel request for the next run.
    ''' </summary>
    Private Sub StatoUIFermaImportazione()

        Try

            'Imposto lo stato importazione non più in corso
            statoImportazione.impEsecuzioneImportazioneInCorso = False
            statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = False

            'Attivo i pulsanti nuovamente
            btnAnnulla.Enabled = True
            btnIndietro.Enabled = True
            btnAvviaOperazione.Enabled = True
            btnAnnullaOperazione.Enabled = False

            ProgressBarOperazione.Value = 0

        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Ends a finished run: Annulla, Indietro and both operation buttons are disabled and Fine is
    ''' enabled, so closing the form is the only step left.
    ''' </summary>
    Private Sub StatoUIFineImportazione()

        Try

            'Imposto lo stato importazione non più in corso
            statoImportazione.impEsecuzioneImportazioneInCorso = False
            statoImportazione.impEsecuzioneImportazioneInCorsoAnnullata = False

            'Disattivo i pulsanti, resta attivo solo Fine
            btnAnnulla.Enabled = False
            btnIndietro.Enabled = False
            btnAvviaOperazione.Enabled = False
            btnAnnullaOperazione.Enabled = False

            btnFine.Enabled = True

            ProgressBarOperazione.Value = 0

        Catch objException As Exception
        End Try

    End Sub

#End Region

#Region "Funzioni di Servizio"

    ''' <summary>
    ''' Collects every problem into one string, each message preceded by a line break, and an empty
    ''' result means the run may go on. The checks for no file chosen, the same file given twice and
    ''' a missing Sezione Uno source run only when no earlier message was added.
    ''' </summary>
    Private Function ControlloElementiImportazione() As String

        Dim risultato As String = ""

        Try

            'se non si e' selezionato un path di salvataggio
            If statoImportazione.impFileDestinazione = "" Then
                risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, non è stato selezionato il file da salvare"
            End If

            If statoImportazione.impFileAnalisi <> "" Then
                If ClassMain.FileExist(statoImportazione.impFileAnalisi) = False Then
                    risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, il file selezionato dell'Analisi dei Rischi non è stato trovato"
                End If
            End If

            If statoImportazione.impFileFascicolo <> "" Then
                If ClassMain.FileExist(statoImportazione.impFileFascicolo) = False Then
                    risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, il file selezionato del Fascicolo Tecnico non è stato trovato"
                End If
            End If

            If statoImportazione.impFileAnalisi = "" And statoImportazione.impFileFascicolo = "" And risultato = "" Then
                risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, non è stato selezionato nessun file per l'importazione"
            Else
                If statoImportazione.impFileAnalisi <> "" And statoImportazione.impFileFascicolo <> "" And risultato = "" Then
                    If statoImportazione.impFileAnalisi = statoImportazione.impFileFascicolo Then
                        risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, i files dell'Analisi dei Rischi e del Fascicolo Tecnico selezionati coincidono"
                    End If
                End If
            End If

            If risultato = "" Then
                If statoImportazione.impSelezioneImportazioneSezioneUno = "analisi" Then
                    If statoImportazione.impFileAnalisi = "" Then
                        risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, impossibile importare i dati della sezione 1, il file dell'Analisi dei Rischi non è stato selezionato"
                    End If
                Else
                    If statoImportazione.impFileFascicolo = "" Then
                        risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, impossibile importare i dati della sezione 1, il file del Fascicolo Tecnico non è stato selezionato"
                    End If
                End If
            End If

        Catch objException As Exception
            risultato &= Environment.NewLine & "Si è verificato un errore durante il processo, non è stato possibile verificare i parametri per l'importazione"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Appends a line to the log, moves the caret to the end so the box scrolls, and pumps messages
    ''' so the text shows during the synchronous import. This DoEvents is one more point where a
    ''' cancel click can be handled.
    ''' </summary>
    Private Sub ScriviLog(ByVal dato As String)

        Try

            If txtLog.Text = "" Then
                txtLog.Text = dato
            Else
                txtLog.Text = txtLog.Text & Environment.NewLine & dato
            End If

            If txtLog.TextLength <> 0 Then
                txtLog.Select(txtLog.TextLength, 1)
                txtLog.ScrollToCaret()
            End If

            Application.DoEvents()
        Catch objException As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reads the MODULOSALVATAGGIO row of a save file into a structure. With several such rows the
    ''' last one wins. A missing file, no row or any failure returns a structure of empty strings
    ''' and zeros. The connection is opened with Share Deny Write while reading.
    ''' </summary>
    Private Function CaricaDatiModuloSalvataggio(ByVal filesalvataggio As String) As ClassMain.StrModuliSalvataggio

        Dim modulicaricato As ClassMain.StrModuliSalvataggio

        modulicaricato.lingua = ""
        modulicaricato.percorsomodulosalvataggio = ""
        modulicaricato.percorsodirectorydsmodulosalvataggio = ""
        modulicaricato.schema = 0
        modulicaricato.software = ""
        modulicaricato.tipo = ""
        modulicaricato.versione = 0

        Try

            If filesalvataggio <> "" And File.Exists(filesalvataggio) Then

                'Apertura connessione
                Dim cnnSalvataggio As OleDbConnection
                cnnSalvataggio = New OleDbConnection(ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & filesalvataggio & ";Jet OLEDB:Database Password=;Mode=Share Deny Write;"))

                'Impostazione comando
                Dim cmdSalvataggio As New OleDbCommand
                cmdSalvataggio.Connection = cnnSalvataggio
                cmdSalvataggio.CommandType = CommandType.Text
                cmdSalvataggio.CommandText = "select * from DatiModulo where dmtipo = 'MODULOSALVATAGGIO'"

                Dim drSalvataggio As OleDbDataReader = Nothing

                Try

                    'Apertura connessione al db del modulo
                    cmdSalvataggio.Connection.Open()

                    'Esecuzione query e lettura dei dati
                    drSalvataggio = cmdSalvataggio.ExecuteReader
                    While drSalvataggio.Read()

                        modulicaricato.lingua = drSalvataggio.Item("dmLingua").ToString
                        modulicaricato.percorsomodulosalvataggio = filesalvataggio
                        ' DirectCast needs the columns to hold Integer values; any other type
                        ' raises and blanks the whole result through the inner Catch.
                        modulicaricato.schema = DirectCast(drSalvataggio.Item("dmSchema"), Integer)
                        modulicaricato.software = drSalvataggio.Item("dmSoftware").ToString
                        modulicaricato.tipo = drSalvataggio.Item("dmTipo").ToString
                        modulicaricato.versione = DirectCast(drSalvataggio.Item("dmVersione"), Integer)

                        ' The _ds directory path is set only when both parts returned by
                        ' ScorporaFilePercorso are non-empty, joined as part 2, a backslash, part
                        ' 1 and _ds.
                        If Not ClassMain.ScorporaFilePercorso(filesalvataggio, 1) = "" And Not ClassMain.ScorporaFilePercorso(filesalvataggio, 2) = "" Then
                            modulicaricato.percorsodirectorydsmodulosalvataggio = ClassMain.ScorporaFilePercorso(filesalvataggio, 2) & "\" & ClassMain.ScorporaFilePercorso(filesalvataggio, 1) & "_ds"
                        End If

                    End While

                Catch objException As Exception
                    modulicaricato.lingua = ""
                    modulicaricato.percorsomodulosalvataggio = ""
                    modulicaricato.percorsodirectorydsmodulosalvataggio = ""
                    modulicaricato.schema = 0
                    modulicaricato.software = ""
                    modulicaricato.tipo = ""
                    modulicaricato.versione = 0
                Finally

                    'Chiusura connessione
                    If Not IsNothing(drSalvataggio) Then drSalvataggio.Close()
                    ' Runs after both success and failure of the read, closing the reader before
                    ' the connection.
                    If cmdSalvataggio.Connection.State = ConnectionState.Open Then cmdSalvataggio.Connection.Close()

                End Try

            End If

        Catch objException As Exception
            modulicaricato.lingua = ""
            modulicaricato.percorsomodulosalvataggio = ""
            modulicaricato.percorsodirectorydsmodulosalvataggio = ""
            modulicaricato.schema = 0
            modulicaricato.software = ""
            modulicaricato.tipo = ""
            modulicaricato.versione = 0
        End Try

        Return modulicaricato

    End Function

    ''' <summary>
    ''' Returns 1 if any module in ClassMain.Moduli has the given versione, and 0 for no match, an
    ''' empty list or an exception.
    ''' </summary>
    Private Function VerificaDisponibilitaModuloValutativoCorrispondente(ByVal versione As Integer) As Integer

        'Parametri di comodo
        Dim disponibilita As Integer = 0
        Dim intContatore1 As Integer = 0

        Try
            If ClassMain.Moduli.Count <> 0 Then
                For intContatore1 = 0 To ClassMain.Moduli.Count - 1
                    Dim modulo As ClassMain.StrModuliValutativi = CType(ClassMain.Moduli(intContatore1), ClassMain.StrModuliValutativi)
                    If modulo.versione = versione Then
                        disponibilita = 1
                    End If
                Next
            End If
        Catch objException As Exception
            disponibilita = 0
        End Try

        Return disponibilita

    End Function

    ''' <summary>
    ''' Returns 1 only when software name, save-schema version and language all equal the
    ''' application's preset values, and 0 otherwise or on an exception.
    ''' </summary>
    Private Function VerificaCorrispondenzaSoftwareLinguaSchema(ByVal nomeSoftware As String, ByVal versioneSchemaModuliSalvataggio As Integer, ByVal linguaApplicazione As String) As Integer

        'controllo parametri
        Dim risultatovalidita As Integer = 0

        Try
            If ClassMain.AppPreImpostazioni.nomeSoftware = nomeSoftware And ClassMain.AppPreImpostazioni.versioneSchemaModuliSalvataggio = versioneSchemaModuliSalvataggio And ClassMain.AppPreImpostazioni.linguaApplicazione = linguaApplicazione Then
                risultatovalidita = 1
            End If
        Catch objException As Exception
            risultatovalidita = 0
        End Try

        Return risultatovalidita

    End Function

    ''' <summary>
    ''' Scans all modules and keeps the last one with a matching versione. With none it returns a
    ''' new empty structure, which is why ImportazioneDocumento checks availability first.
    ''' </summary>
    Private Function GetModuloValutativoCorrispondente(ByVal versione As Integer) As ClassMain.StrModuliValutativi

        'Parametri di comodo
        Dim ModMV As New ClassMain.StrModuliValutativi
        Dim intContatore1 As Integer = 0

        Try
            If ClassMain.Moduli.Count <> 0 Then
                For intContatore1 = 0 To ClassMain.Moduli.Count - 1
                    Dim modulo As ClassMain.StrModuliValutativi = CType(ClassMain.Moduli(intContatore1), ClassMain.StrModuliValutativi)
                    If modulo.versione = versione Then
                        ModMV = modulo
                    End If
                Next
            End If
        Catch objException As Exception
            ModMV = New ClassMain.StrModuliValutativi
        End Try

        Return ModMV

    End Function

    ''' <summary>
    ''' An Analisi file is accepted only when it has at least one line starting with each of three
    ''' prefixes, compared after lowering both sides. It runs on the raw lines, before continuation
    ''' lines are merged.
    ''' </summary>
    Private Function VerificaValiditaAnalisi(ByVal arFileAnalisi() As String) As Boolean

        Dim CheckAnalisi As Boolean = False

        Try

            Dim TestodSearch As String = "od110-01"
            Dim Testrs1 As String = "rs11300-010"
            Dim TestnvSearch As String = "nv11030"

            Dim isod11030 As Boolean = False
            Dim isrs11300 As Boolean = False
            Dim isnv11030 As Boolean = False

            For i As Integer = 0 To arFileAnalisi.Length - 1
                If arFileAnalisi(i).ToLower.StartsWith(TestodSearch.ToLower) Then
                    isod11030 = True
                End If
                If arFileAnalisi(i).ToLower.StartsWith(Testrs1.ToLower) Then
                    isrs11300 = True
                End If
                If arFileAnalisi(i).ToLower.StartsWith(TestnvSearch.ToLower) Then
                    isnv11030 = True
                End If
            Next

            ' All three flags must be set; the order of the lines and how often each prefix
            ' appears make no difference.
            If isod11030 = True And isrs11300 = True And isnv11030 = True Then CheckAnalisi = True

        Catch objException As Exception
            CheckAnalisi = False
        End Try

        Return CheckAnalisi

    End Function

    ''' <summary>
    ''' A Fascicolo file is accepted only when it has at least one line starting with each of its
    ''' three prefixes, checked on the raw lines in the same way as the Analisi file.
    ''' </summary>
    Private Function VerificaValiditaFascicolo(ByVal arFileFascicolo() As String) As Boolean

        Dim CheckFascicolo As Boolean = False

        Try

            Dim TestodSearch As String = "od110-01"
            Dim Testdf1 As String = "df11030-01"
            Dim TestalSearch As String = "al11030-01-01"

            Dim isod11030 As Boolean = False
            Dim isdf11030 As Boolean = False
            Dim isal11030 As Boolean = False

            For i As Integer = 0 To arFileFascicolo.Length - 1
                If arFileFascicolo(i).ToLower.StartsWith(TestodSearch.ToLower) Then
                    isod11030 = True
                End If
                If arFileFascicolo(i).ToLower.StartsWith(Testdf1.ToLower) Then
                    isdf11030 = True
                End If
                If arFileFascicolo(i).ToLower.StartsWith(TestalSearch.ToLower) Then
                    isal11030 = True
                End If
            Next

            If isod11030 = True And isdf11030 = True And isal11030 = True Then CheckFascicolo = True

        Catch objException As Exception
            CheckFascicolo = False
        End Try

        Return CheckFascicolo

    End Function

    ''' <summary>
    ''' Rebuilds the Analisi lines so each record sits on one line. A line without a known prefix is
    ''' appended to the last valid line with #chr(1310)# between them and is then emptied; lines A,
    ''' x, y, B become A#chr(1310)#x#chr(1310)#y and B. The array passed in is changed in place.
    ''' </summary>
    Private Function CorrezioneFileimportazioneAnalisi(ByVal arFileAnalisi() As String) As String()

        Dim FileAnalisiCorretto As String() = Nothing

        Try
            'verifico se le righe valide
            Dim index As Integer = 0
            ' index starts at 0, so an unmatched first line is emptied. Further unmatched lines
            ' before the first valid one collect in slot 0, which then begins with the marker.
            For righeoriginali As Integer = 0 To arFileAnalisi.Length - 1
                If RigaValidaAnalisi(arFileAnalisi(righeoriginali)) Then
                    index = righeoriginali
                Else
                    arFileAnalisi(index) = arFileAnalisi(index) & "#chr(1310)#" & arFileAnalisi(righeoriginali)
                    arFileAnalisi(righeoriginali) = ""
                End If
            Next

            'creazione dell'array corretto
            Dim body As String = ""
            ' Non-empty lines are joined with CRLF and split again, which drops the emptied slots.
            ' A CRLF still follows the last non-empty line when empty slots come after it, leaving
            ' a final empty element that every reader skips.
            For intcontatore1 As Integer = 0 To CInt(arFileAnalisi.Length) - 1
                If arFileAnalisi(intcontatore1) <> "" Then
                    body += arFileAnalisi(intcontatore1)
                    If intcontatore1 <> arFileAnalisi.Length - 1 Then
                        body += vbCrLf
                    End If
                End If
            Next

            'splitto la stringa in un array cosi come è a norma
            FileAnalisiCorretto = Regex.Split(body, "\r\n")

        Catch objException As Exception
            FileAnalisiCorretto = Nothing
        End Try

        Return FileAnalisiCorretto

    End Function

    ''' <summary>
    ''' Analisi record lines start with od1, rs1, df1, nv1 or oc1 in any case; every other line
    ''' counts as a continuation.
    ''' </summary>
    Private Function RigaValidaAnalisi(ByVal riga As String) As Boolean

        Dim isRigaValida As Boolean = False

        Try

            If riga.ToLower.StartsWith("od1") Or _
                riga.ToLower.StartsWith("rs1") Or _
                riga.ToLower.StartsWith("df1") Or _
                riga.ToLower.StartsWith("nv1") Or _
                riga.ToLower.StartsWith("oc1") Then
                isRigaValida = True
            End If

        Catch objException As Exception
            isRigaValida = False
        End Try

        Return isRigaValida

    End Function

    ''' <summary>
    ''' Same merge as CorrezioneFileimportazioneAnalisi, using the Fascicolo prefixes of
    ''' RigaValidaFascicolo.
    ''' </summary>
    Private Function CorrezioneFileimportazioneFascicolo(ByVal arFileFascicolo() As String) As String()

        Dim FileFascicoloCorretto As String() = Nothing

        Try
            'verifico se le righe valide
            Dim index As Integer = 0
            For righeoriginali As Integer = 0 To arFileFascicolo.Length - 1
                If RigaValidaFascicolo(arFileFascicolo(righeoriginali)) Then
                    index = righeoriginali
                Else
                    arFileFascicolo(index) = arFileFascicolo(index) & "#chr(1310)#" & arFileFascicolo(righeoriginali)
                    arFileFascicolo(righeoriginali) = ""
                End If
            Next

            'creazione dell'array corretto
            Dim body As String = ""
            For intcontatore1 As Integer = 0 To CInt(arFileFascicolo.Length) - 1
                If arFileFascicolo(intcontatore1) <> "" Then
                    body += arFileFascicolo(intcontatore1)
                    If intcontatore1 <> arFileFascicolo.Length - 1 Then
                        body += vbCrLf
                    End If
                End If
            Next

            'splitto la stringa in un array cosi come è a norma
            FileFascicoloCorretto = Regex.Split(body, "\r\n")

        Catch objException As Exception
            FileFascicoloCorretto = Nothing
        End Try

        Return FileFascicoloCorretto

    End Function

    ''' <summary>
    ''' Fascicolo record lines start with od1, df1 or al1 in any case; every other line counts as a
    ''' continuation.
    ''' </summary>
    Private Function RigaValidaFascicolo(ByVal riga As String) As Boolean

        Dim isRigaValida As Boolean = False

        Try

            If riga.ToLower.StartsWith("od1") Or _
                riga.ToLower.StartsWith("df1") Or _
                riga.ToLower.StartsWith("al1") Then
                isRigaValida = True
            End If

        Catch objException As Exception
            isRigaValida = False
        End Try

        Return isRigaValida

    End Function

    ''' <summary>
    ''' Turns the export markers back into characters before a value is stored: #chr(9)# becomes a
    ''' tab and #chr(1310)# a CR LF pair.
    ''' </summary>
    Private Function ConvertiCrLfTab(ByVal dato As String) As String

        'ripulisco la stringa dalle marcature definite tab e fine linea
        dato = dato.Replace("#chr(9)#", Convert.ToChar(9))
        dato = dato.Replace("#chr(1310)#", Convert.ToChar(13) & Convert.ToChar(10))

        Return dato

    End Function

#End Region

#Region "Creazione e aggiornamento dei dati del modulo di salvataggio versione precedente"

    ''' <summary>
    ''' Writes the DatiModulo identification row into the destination only when no MODULOSALVATAGGIO
    ''' row exists yet, so a second call on the same file adds nothing. Both commands share one
    ''' connection, opened for the count and reused for the insert, and every failure is swallowed.
    ''' </summary>
    Private Sub InserisciDatiModuloSalvataggioVersionePrecedente(ByVal filesalvataggio As String, ByRef MVOrigine As ClassMain.StrModuliValutativi)

        Try

            'Connessione al database
            Dim cnnSalvataggio As OleDbConnection
            cnnSalvataggio = New OleDbConnection(ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & filesalvataggio & ";Jet OLEDB:Database Password=;"))

            'Verifica presenza dati
            Dim cmdSalvataggio As New OleDbCommand
            cmdSalvataggio.Connection = cnnSalvataggio
            cmdSalvataggio.CommandType = CommandType.Text
            cmdSalvataggio.CommandText = "select count(*) from DatiModulo where dmtipo = 'MODULOSALVATAGGIO'"

            'Inserimento del record
            Dim cmdInsertr As New OleDbCommand
            cmdInsertr.Connection = cnnSalvataggio
            cmdInsertr.CommandType = CommandType.Text
            ' OleDb binds ? placeholders by position, so the six parameters must be added in the
            ' column order of the INSERT. dmTipo is written as a literal and has no parameter.
            cmdInsertr.CommandText = "INSERT INTO DatiModulo (dmData, dmLingua, dmNote, dmSchema, dmSoftware, dmTipo, dmVersione) " & _
                    "VALUES (?, ?, ?, ?, ?, 'MODULOSALVATAGGIO', ?)"
            ' Concatenating with "" passes the field as text.
            cmdInsertr.Parameters.Add(New OleDbParameter("dmData", "" & MVOrigine.data))
            cmdInsertr.Parameters.Add(New OleDbParameter("dmLingua", "" & MVOrigine.lingua))
            cmdInsertr.Parameters.Add(New OleDbParameter("dmNote", ""))
            cmdInsertr.Parameters.Add(New OleDbParameter("dmSchema", MVOrigine.schema))
            cmdInsertr.Parameters.Add(New OleDbParameter("dmSoftware", "" & MVOrigine.software))
            cmdInsertr.Parameters.Add(New OleDbParameter("dmVersione", MVOrigine.versione))

            Try

                'Apertura connessione
                cmdSalvataggio.Connection.Open()

                'Inserimento dati
                If CInt(cmdSalvataggio.ExecuteScalar) = 0 Then
                    ' The count query already opened the shared connection, so this check normally
                    ' skips the open.
                    If Not cmdInsertr.Connection.State = ConnectionState.Open Then cmdInsertr.Connection.Open()
                    cmdInsertr.ExecuteNonQuery()
                End If

            Catch objException As Exception
            Finally

                'Chiusura connessione
                If cmdSalvataggio.Connection.State = ConnectionState.Open Then cmdSalvataggio.Connection.Close()
                If cmdInsertr.Connection.State = ConnectionState.Open Then cmdInsertr.Connection.Close()

            End Try

        Catch objException As Exception
        End Try

    End Sub

#End Region

#Region "Caricamento schemi"

    ''' <summary>
    ''' Loads the eight schemas in a fixed order and stops at the first failure, returning its
    ''' message. Schemas after the failing one keep whatever their fields held before.
    ''' </summary>
    Private Function CaricamentoSchemiVersionePrecedente(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            If risultato = "" Then risultato = CaricaSchemaFTARElementiCompilativi(dtVariabili)

            If risultato = "" Then risultato = CaricaSchemaFTCommiValutazione(dtVariabili)

            If risultato = "" Then risultato = CaricaSchemaFTAllegati(dtVariabili)

            If risultato = "" Then risultato = CaricaSchemaARCommentiCommi(dtVariabili)

            If risultato = "" Then risultato = CaricaSchemaARElementiMultipli(dtVariabili)

            If risultato = "" Then risultato = CaricaSchemaARElementiValutativi(dtVariabili)

            If risultato = "" Then risultato = CaricaSchemaARNoteBranotix(dtVariabili)

            If risultato = "" Then risultato = CaricaSchemaARRisposteMultiple(dtVariabili)

        Catch objException As Exception

            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"

        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Reads the Variabili row named VPFTAR_ElementiCompilativi, splits its value into CRLF lines
    ''' and each line into tab fields for page, field and code. A missing row returns the error
    ''' message. An empty or short line raises and returns the same message, so the stored value
    ''' must not end with a line break.
    ''' </summary>
    Private Function CaricaSchemaFTARElementiCompilativi(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPFTAR_ElementiCompilativi"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alFTARElementiCompilativi = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPFTARElementiCompilativi
                    pagelement.pagina = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.campo = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1)
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(2)

                    alFTARElementiCompilativi.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Same pattern for VPFT_CommiValutazione, with two fields per line: page and comma code.
    ''' </summary>
    Private Function CaricaSchemaFTCommiValutazione(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPFT_CommiValutazione"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alFTCommiValutazione = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPFTCommiValutazione
                    pagelement.pagina = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1)

                    alFTCommiValutazione.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Same pattern for VPFT_Allegati; the third field is the attachment count, converted with
    ''' CInt, so a non-numeric count fails the load.
    ''' </summary>
    Private Function CaricaSchemaFTAllegati(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPFT_Allegati"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alFTAllegati = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPFTAllegati
                    pagelement.pagina = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1)
                    pagelement.numero = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(2))

                    alFTAllegati.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Same pattern for VPAR_CommentiCommi; the third field, the comma count, is converted with
    ''' CInt.
    ''' </summary>
    Private Function CaricaSchemaARCommentiCommi(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPAR_CommentiCommi"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alARCommentiCommi = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPARCommentiCommi
                    pagelement.pagina = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1)
                    pagelement.numeroComma = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(2))

                    alARCommentiCommi.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Same pattern with six fields per line: page, multiple field name, code, ev, seq and em, the
    ''' last three converted with CInt.
    ''' </summary>
    Private Function CaricaSchemaARElementiMultipli(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPAR_ElementiMultipli"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alARElementiMultipli = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPARElementiMultipli
                    pagelement.pagina = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.multipla = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1)
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(2)
                    pagelement.ev = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(3))
                    pagelement.seq = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(4))
                    pagelement.em = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(5))

                    alARElementiMultipli.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Same pattern with four fields per line: page, field, comma code and the first element id ev.
    ''' </summary>
    Private Function CaricaSchemaARElementiValutativi(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPAR_ElementiValutativi"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alARElementiValutativi = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPARElementiValutativi
                    pagelement.pagina = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.campo = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1)
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(2)
                    pagelement.ev = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(3))

                    alARElementiValutativi.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Same pattern with three fields per line: page, comma code and numerocomma.
    ''' </summary>
    Private Function CaricaSchemaARNoteBranotix(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPAR_NoteBranotix"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alARNoteBranotix = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPARNoteBranotix
                    pagelement.pagina = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1)
                    pagelement.numerocomma = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(2))

                    alARNoteBranotix.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Reads columns 0, 1, 2, 4, 5 and 6 of each line, so every line needs at least seven tab
    ''' fields; column 3 is not read, and columns 1, 2, 4, 5 and 6 go through CInt.
    ''' </summary>
    Private Function CaricaSchemaARRisposteMultiple(ByRef dtVariabili As XModulo.VariabiliDataTable) As String

        Dim risultato As String = ""

        Try

            Const TestoCaption As String = "VPAR_RisposteMultiple"

            Dim strVariabile As XModulo.VariabiliRow
            Dim StrSchema As String = ""

            strVariabile = dtVariabili.FindByvarVariabile(TestoCaption)

            If Not (strVariabile Is Nothing) Then
                StrSchema = strVariabile.varValore
                Dim arSchema() As String = Regex.Split(StrSchema, "\r\n")
                alARRisposteMultiple = New ArrayList
                For index As Integer = 0 To arSchema.Length - 1
                    Dim pagelement As New StrVPARRisposteMultiple
                    pagelement.codice = arSchema(index).Split(Microsoft.VisualBasic.vbTab)(0)
                    pagelement.ev = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(1))
                    pagelement.em = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(2))
                    pagelement.progressivo = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(4))
                    pagelement.rmold = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(5))
                    pagelement.rm = CInt(arSchema(index).Split(Microsoft.VisualBasic.vbTab)(6))

                    alARRisposteMultiple.Add(pagelement)
                Next

            Else
                risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
            End If

        Catch objException As Exception
            risultato = "Si è verificato un errore non previsto durante il caricamento degli schemi"
        End Try

        Return risultato

    End Function

#End Region

End Class
