''' <summary>
''' Runs a three-step wizard that converts a saved evaluation document, a Jet database file made
''' with an older module version, into a new file built from the current empty template. The Back
''' and Forward buttons move a step counter kept in the shared conversion state, and
''' ControllerWizard shows the matching tab; entering step 3 copies the chosen source and
''' destination paths into that state. The start button calls AvviaProcessoConversione. It checks
''' the paths, then calls ConversioneDocumento to validate the source and copy its tables row by row
''' into the destination, and finally sets the button state for the outcome. Long work yields to the
''' message loop through Application.DoEvents, so a cancel click only raises a flag that each
''' checkpoint reads, and the Closing handler refuses to close the form while a run is in progress.
''' </summary>
Public Class FrmConvertiDocumento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared state for the whole wizard: the current step, the two paths used by a run, and the
    ''' running and cancel-requested flags. Event handlers, the UI-state helpers and the conversion
    ''' routine all read and write it. The running flag is raised before the first DoEvents of a run
    ''' and lowered by StatoUIFermaConversione or StatoUIFineConversione on every way out of
    ''' AvviaProcessoConversione, which is what lets the Closing handler block a close exactly while
    ''' a run is pumping messages.
    ''' </summary>
    Private statoConversione As ClassMain.StrConversione
    ''' <summary>
    ''' A raised flag cancels one close; the Closing handler uses it once and clears it. Back and
    ''' Forward carry no dialog result, so they never close the wizard.
    ''' </summary>
    Private flagannullachiusuraform As Boolean = False
    ''' <summary>
    ''' Set when the template has been copied over the destination during the current run.
    ''' </summary>
    Private destinazioneCreata As Boolean = False

#Region " GESTIONE EVENTI FORM "

    'Gestione evento caricamento form
    Private Sub FrmConvertiDocumento_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The state is reset before the controller runs because the controller picks the tab from
        ' conSequenzaWizard; with step 1 it shows the first tab and disables Back and Finish, and
        ' both run flags start down so the form can be closed at once.
        InizializzaConversione()
        ControllerWizard()
    End Sub

    'Gestione evento chiusura form
    Private Sub FrmConvertiDocumento_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        'Verifica di sicurezza
        If flagannullachiusuraform Then
            ' The flag is cleared so that only this one close is refused.
            e.Cancel = True
            flagannullachiusuraform = False
        End If

        'Se è in corso ancora un esecuzione di conversione in corso (non attivata dall'utente) il form viene bloccato
        If statoConversione.conEsecuzioneConversioneInCorso Then
            ' A run calls DoEvents, so the user can try to close the window mid-run; refusing the
            ' close keeps the form, its data components and the open files alive until the run
            ' ends through StatoUIFermaConversione or StatoUIFineConversione, which lower the
            ' running flag.
            e.Cancel = True
            ' Leaves the one-shot flag down whichever branch was taken, so it cannot refuse a
            ' later close.
            flagannullachiusuraform = False
        End If

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Try
            ' Lowering the one-shot flag first means this close is not swallowed by a pending
            ' refusal; a close during a run would still be refused by the running flag, and the
            ' button is disabled during a run anyway.
            flagannullachiusuraform = False
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        Try
            ' The buttons keep the step between 1 and 3, because Back is disabled on step 1 and
            ' Forward on step 3.
            statoConversione.conSequenzaWizard = statoConversione.conSequenzaWizard - 1
            ' The controller is re-run after every step change; it is what shows the new tab, sets
            ' the buttons and, on reaching step 3, captures the paths and rebuilds the summary.
            ControllerWizard()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        Try
            ' Forward is disabled on step 3, so the step never exceeds 3.
            statoConversione.conSequenzaWizard = statoConversione.conSequenzaWizard + 1
            ' Going forward from step 2 is the only way into step 3, so this is where the paths
            ' typed or browsed on earlier steps are copied into the shared state.
            ControllerWizard()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFine.Click
        Try
            ' Finish is enabled only by StatoUIFineConversione, after a successful run has lowered
            ' the running flag, so the Closing handler lets this close through.
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSfogliaFileOrigine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFileOrigine.Click
        Try
            ' The browse function returns an empty string when the dialog is dismissed or fails,
            ' so cancelling the dialog clears any path already in the box rather than keeping it.
            txtFileOrigine.Text = SelezioneFileDaConvertire()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSfogliaFileDestinazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFileDestinazione.Click
        Try
            ' Same rule as the source box: a dismissed dialog blanks the destination box, and
            ' ControlloElementiConversione later reports the empty path when the run starts.
            txtFileDestinazione.Text = SelezioneFileSalvataggio()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAvviaOperazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaOperazione.Click
        Try
            ' Errors inside the run are handled by AvviaProcessoConversione itself, which resets
            ' the UI through StatoUIFermaConversione before returning.
            AvviaProcessoConversione()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAnnullaOperazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnullaOperazione.Click
        Try

            ' Only a request: the running conversion reads this flag at its checkpoints. The click
            ' is handled mid-run because the conversion calls DoEvents between steps, in every
            ' comma of its loop and in every log write.
            statoConversione.conEsecuzioneConversioneInCorsoAnnullata = True
            ' Disabling the button keeps the request to a single click; StatoUIAvviaConversione
            ' enables it again and lowers the flag at the start of the next run, so a stale
            ' request cannot stop a new run.
            btnAnnullaOperazione.Enabled = False

        Catch ex As Exception
            btnAnnullaOperazione.Enabled = True
        End Try
    End Sub

#End Region

#Region " PROCEDURE "

    'Procedura di inizializzazione delle variabili di stato della Conversione del Documento
    Private Sub InizializzaConversione()
        Try
            ' Step 1 is the first tab. The paths start empty, so a run attempted before step 3 has
            ' copied real values is refused by ControlloElementiConversione, and both run flags
            ' start down so closing is allowed.
            statoConversione.conSequenzaWizard = 1
            statoConversione.conFileOrigine = ""
            statoConversione.conFileDestinazione = ""
            statoConversione.conEsecuzioneConversioneInCorso = False
            statoConversione.conEsecuzioneConversioneInCorsoAnnullata = False
        Catch ex As Exception

        End Try
    End Sub

    'Procedura di controllo sequenza Wizard
    Private Sub ControllerWizard()
        Try

            Dim pos As Integer

            'Disabilito tutti i tabs
            For pos = 0 To Me.utcConversioneDocumento.Tabs.Count - 1
                ' Every tab is hidden first so that exactly one tab is visible after the Select
                ' below for steps 1 to 3; any other step value leaves all tabs hidden and the
                ' buttons as they were.
                Me.utcConversioneDocumento.Tabs(pos).Visible = False
            Next

            'Setto i tabs in base alla sequenza
            Select Case statoConversione.conSequenzaWizard
                ' Step 1: Back and Finish are off, so the user can only cancel or go forward.
                Case 1
                    Me.utcConversioneDocumento.Tabs(0).Visible = True
                    Me.btnIndietro.Enabled = False
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                ' Step 2: both directions are open and Finish stays off, since nothing has been
                ' converted yet.
                Case 2
                    Me.utcConversioneDocumento.Tabs(1).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                ' Step 3 enables Start and disables Forward, which is what keeps the step from
                ' going past 3; the operation's cancel button stays off until a run begins, and
                ' Finish stays off until a run succeeds.
                Case 3
                    Me.utcConversioneDocumento.Tabs(2).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = False
                    Me.btnAvviaOperazione.Enabled = True
                    Me.btnAnnullaOperazione.Enabled = False
                    Me.btnFine.Enabled = False
                    ' The paths are copied into the state only here, so a run uses the text box
                    ' values as they were when step 3 was last shown; the summary built next reads
                    ' the same boxes, so what the user sees matches what the run will use.
                    AssegnaParametriConversione()
                    MostraInformazionidiRiepilogo()
            End Select

        Catch ex As Exception

        End Try
    End Sub

    'Procedura di assegnazione dei parametri per l'avvio della conversione
    Private Sub AssegnaParametriConversione()
        Try
            ' Plain copies of the text boxes, with no trimming or checks; validation happens when
            ' the run starts, in ControlloElementiConversione.
            statoConversione.conFileOrigine = txtFileOrigine.Text
            statoConversione.conFileDestinazione = txtFileDestinazione.Text
        Catch ex As Exception

        End Try
    End Sub

    'Procedura di mostra informazioni di riepilogo per la Conversione
    Private Sub MostraInformazionidiRiepilogo()
        Try

            ' Cleared first so the summary is rebuilt on each visit to step 3 instead of growing;
            ' the result is the source line, a blank line, then the destination line.
            lblRiepilogo.Text = ""
            lblRiepilogo.Text = lblRiepilogo.Text & "File da Convertire: " & txtFileOrigine.Text & System.Environment.NewLine & System.Environment.NewLine
            lblRiepilogo.Text = lblRiepilogo.Text & "File Convertito da Salvare: " & txtFileDestinazione.Text

        Catch ex As Exception
            lblRiepilogo.Text = ""
        End Try
    End Sub

    'Funzione di selezione file origine per la convertizione
    Private Function SelezioneFileDaConvertire() As String

        ' Assigning the function name sets the default result, so every path that does not end in
        ' a confirmed dialog returns an empty string.
        SelezioneFileDaConvertire = ""

        Try

            Dim finestra As New OpenFileDialog

            'Si istanzia una finestra di ricerca file
            finestra.Title = "File da convertire..."
            finestra.FileName = ""
            finestra.Filter = "Files PMN (*.pmn)|*.pmn|Tutti i files (*.*)|*.*"
            finestra.FilterIndex = 0

            'Settings della finestra dell'utente
            finestra.RestoreDirectory = True
            ' The open dialog accepts only an existing file on an existing path, so a confirmed
            ' choice named a real file at that moment; ControlloElementiConversione still checks
            ' again at run time, since the file can be moved or deleted in between.
            finestra.CheckFileExists = True
            finestra.CheckPathExists = True
            finestra.ValidateNames = True

            'Comando verifica restituzione risultato
            If finestra.ShowDialog = DialogResult.OK Then
                SelezioneFileDaConvertire = finestra.FileName
            End If
            finestra.Dispose()

        Catch ex As Exception
            SelezioneFileDaConvertire = ""
        End Try

    End Function

    'Funzione di selezione file destinazione per la convertizione
    Private Function SelezioneFileSalvataggio() As String

        ' Empty unless the user confirms the save dialog; a failure inside the dialog code also
        ' returns the empty string.
        SelezioneFileSalvataggio = ""

        Try

            Dim finestra As New SaveFileDialog

            'Si istanzia una finestra di ricerca file
            finestra.Title = "Salva file di stampa..."
            finestra.FileName = ""
            finestra.Filter = "Files PMN (*.pmn)|*.pmn|Tutti i files (*.*)|*.*"
            finestra.FilterIndex = 0

            'Settings della finestra dell'utente
            finestra.RestoreDirectory = True
            ' The save dialog accepts a file that does not exist yet, since the destination is
            ' normally new; when it does exist, OverwritePrompt asks first, and the run later
            ' overwrites it with the template copy.
            finestra.CheckFileExists = False
            finestra.CheckPathExists = True
            finestra.OverwritePrompt = True
            finestra.ValidateNames = True

            'Comando verifica restituzione risultato
            If finestra.ShowDialog = DialogResult.OK Then
                SelezioneFileSalvataggio = finestra.FileName
            End If
            finestra.Dispose()

        Catch ex As Exception
            SelezioneFileSalvataggio = ""
        End Try

    End Function

    'Procedura di avvio processo di conversione documento
    Private Sub AvviaProcessoConversione()

        ' Drives one run: lock the UI, check the parameters, convert, then report the outcome.
        ' Errors travel as strings rather than exceptions; an empty string means success. Every
        ' exit path calls StatoUIFermaConversione or StatoUIFineConversione, both of which lower
        ' the running flag, and an unexpected exception lands in the catch and also resets the UI,
        ' so the form can always be closed again afterwards.
        Try

            'Stato UI 
            StatoUIAvviaConversione()

            'Scrive in Log l'inizio del processo di conversione del documento
            ScriviLog("Processo di Conversione avviato...")

            'Procedura di controllo elementi per la conversione del documento
            Dim esitoControlloElementiConversione As String = ControlloElementiConversione()
            ' A non-empty result is logged and ends the run before anything is written to disk.
            ' Each message in it starts with a line break, so the log shows a blank line before
            ' the list of problems.
            If esitoControlloElementiConversione <> "" Then
                ScriviLog(esitoControlloElementiConversione)
                StatoUIFermaConversione()
                Exit Sub
            End If

            'Procedura di conversione del documento
            Dim esitoConversione As String = ""
            ' Lowered before each conversion so the cancel cleanup deletes only a file this run
            ' has overwritten with the template; if the run stops before that copy, whatever file
            ' already sits at the destination path is left alone.
            destinazioneCreata = False
            esitoConversione = ConversioneDocumento()
            ' A message here means validation or copying failed; it is logged and the UI reset,
            ' and the destination file is not touched on this path.
            If esitoConversione <> "" Then
                ScriviLog(esitoConversione)
                StatoUIFermaConversione()
                Exit Sub
            End If

            'Controlla Annullamento
            If statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then

                'Scrive in Log l'annullamento della procedura
                ScriviLog("Conversione Documento Interrotta. La conversione è stata annullata dall'utente")

                'Rimuove il file di destinazione della Conversione che potrebbe essere parzialmente lavorato o creato
                If destinazioneCreata AndAlso System.IO.File.Exists(statoConversione.conFileDestinazione) Then
                    ' The cancel flag is read after ConversioneDocumento returns, so a click
                    ' handled during the last DoEvents of the run still discards the output; the
                    ' file is deleted only if this run created it and it still exists.
                    System.IO.File.Delete(statoConversione.conFileDestinazione)
                End If

                ' StatoUIFermaConversione lowers the cancel flag so the next run starts clean, and
                ' enables Start again so the user can retry.
                StatoUIFermaConversione()
                Exit Sub

            End If

            'Scrive in Log il termine del processo di conversione del documento
            ScriviLog("Processo di Conversione del documento terminato.")

            'Stato UI
            StatoUIFineConversione()

        Catch ex As Exception
            'Stato UI
            StatoUIFermaConversione()
        End Try

    End Sub

    'Funzione che cutodisce la procedura di conversione del documento
    Private Function ConversioneDocumento() As String

        ' Returns an empty string on success and also on cancellation, and an error message
        ' otherwise; the caller tells success from cancel by reading the cancel flag afterwards.
        ' After each step the same test leaves if a message has been set or a cancel requested,
        ' and DoEvents between steps lets the window repaint and the cancel click be handled.
        ConversioneDocumento = ""

        Try

            'procedura di set stato della label 
            ScriviLog("Analisi Documento")

            'Si cerca di caricare i dati del file origine della conversione
            Dim df As ClassMain.StrModuliSalvataggio
            ' If the path is empty, the file is missing, it has no DatiModulo row of type
            ' MODULOSALVATAGGIO or reading it fails, the loader returns empty fields, so the tipo
            ' test below rejects the file with the not-valid message.
            df = CaricaDatiModuloSalvataggio(statoConversione.conFileOrigine)

            'Se il documento non è un modulo docc salvataggio
            If df.tipo <> "MODULOSALVATAGGIO" Then
                ConversioneDocumento = "Si è verificato un errore durante il processo, il file selezionato non è un file valido per la conversione"
            End If
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            ' Yielding between checks lets the cancel click be processed; the flag it raises is
            ' read at the next check.
            System.Windows.Forms.Application.DoEvents()

            'Se il documento non è compatibile con la versione dell'applicazione
            If VerificaCorrispondenzaSoftwareLinguaSchema(df.software, df.schema, df.lingua) <> 1 Then
                ' The compatibility check returns 1 only when software name, schema and language
                ' all equal the application's preset values; any other result, including 0 after
                ' an exception, rejects the file.
                ConversioneDocumento = "Si è verificato un errore durante il processo, il file selezionato non è un file compatibile con questa versione del software"
            End If
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()

            'Se il file non richiede fisicamente la conversione
            If df.versione = ClassMain.ModuloValido.versione Then
                ' The next two tests together let only documents whose version is lower than the
                ' current module's go on: with a current version of 5, a document at 3 passes, one
                ' at 5 stops here and one at 7 stops at the following test.
                ConversioneDocumento = "Si è verificato un errore durante il processo, il file selezionato non necessita di essere convertito"
            End If
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()

            'Se la versione del documento da convertire è più recente dell'attuale
            If df.versione > ClassMain.ModuloValido.versione Then
                ConversioneDocumento = "Si è verificato un errore durante il processo, il file selezionato è stato creato con una versione più recente del motore di valutazione"
            End If
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()

            'Se non è presente un modulo valutativo corrispondente alla versione del documento che vogliamo convertire non si può procedere all'operazione e si esce subito
            If VerificaDisponibilitaModuloValutativoCorrispondente(df.versione) <> 1 Then
                ' The older version must have its own installed module, found by exact version
                ' match in ClassMain.Moduli; passing this test is what lets
                ' GetModuloValutativoCorrispondente below find a match.
                ConversioneDocumento = "Si è verificato un errore durante il processo, il file selezionato è stato creato con una versione del motore di valutazione che non risulta installata."
            End If
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()

            'Verifica file modulo documento valutativo vuoto
            System.IO.File.Copy(ClassMain.ModuloValido.percorsomodulosalvataggiovuoto, statoConversione.conFileDestinazione, True)
            destinazioneCreata = True
            ' A missing file after the copy is reported as a creation failure instead of being
            ' left to fail later inside the data adapters.
            If Not System.IO.File.Exists(statoConversione.conFileDestinazione) Then
                ConversioneDocumento = "Si è verificato un errore durante il processo, non è stato possibile creare il file di destinazione per la conversione"
            End If
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()

            'Aggiorna valori modulo docc salvataggio nella tabelle DatiModulo, in modo da identificare la versione per la quale il documento è stato concepito in riferimento al modulo del motore di valutazione scelto
            ClassMain.InserisciDatiModuloSalvataggio(statoConversione.conFileDestinazione)

            '*********************************************************************************************************************************************************
            'Di seguito verranno copiati in un nuovo modulo valutativo i dati esclusivamente del modulo valutativo presente all'interno del documento di salvataggio
            '********************************************************************************************************************************************************* 

            'Enumerazione fasi della procedura
            ScriviLog("Caricamento Dati Files")

            'Procedure di caricamento dati nei dataset dei components e nei dataset del documento
            'declare components
            Dim cnxModuloNuovaVersione As New ComponentModuloDataLayer 'contiene la nuova validazione dei dati modulo compilativo
            Dim cnxModuloMotore As New ComponentModuloDataLayer 'contiene il modulo per ottenere la vecchia validazione dei dati modulo compilativo
            Dim cnxSalvataggio As New ComponentSalvataggioDataLayer 'contiene la vecchia validazione dei dati documento
            Dim cnxSalvataggioDestinazione As New ComponentSalvataggioDataLayer 'contiene la vecchia validazione dei dati documento
            ' Looked up by exact version, like the availability check above; if several installed
            ' modules share the version, the last one in ClassMain.Moduli is the one used.
            Dim moduloOppostoCorrispondente As ClassMain.StrModuliValutativi = GetModuloValutativoCorrispondente(df.versione)
            'imposta connectionstring dei components
            cnxModuloNuovaVersione.cnnModulo.ConnectionString = ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + moduloOppostoCorrispondente.percorsomodulovalutativo + ";Jet OLEDB:Database Password=;")
            ' Four connections in all: cnxModuloNuovaVersione, set just above, reads the module
            ' matching the document's version; cnxModuloMotore reads the current valid module;
            ' cnxSalvataggio reads the source document; cnxSalvataggioDestinazione writes into the
            ' fresh template copy.
            cnxModuloMotore.cnnModulo.ConnectionString = ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + ClassMain.ModuloValido.percorsomodulovalutativo + ";Jet OLEDB:Database Password=;")
            cnxSalvataggio.cnnSalvataggio.ConnectionString = ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + statoConversione.conFileOrigine + ";Jet OLEDB:Database Password=;")
            cnxSalvataggioDestinazione.cnnSalvataggio.ConnectionString = ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + statoConversione.conFileDestinazione + ";Jet OLEDB:Database Password=;")

            'carica dataset del modulo nuova versione
            cnxModuloNuovaVersione.daSezioni.Fill(cnxModuloNuovaVersione.dsModulo.Sezioni)
            ' Only the module tables are filled up front; the source document's tables are filled
            ' one at a time below, each just before it is copied.
            cnxModuloNuovaVersione.daCapitoliCompilativi.Fill(cnxModuloNuovaVersione.dsModulo.CapitoliCompilativi)
            cnxModuloNuovaVersione.daCapitoliValutativi.Fill(cnxModuloNuovaVersione.dsModulo.CapitoliValutativi)
            cnxModuloNuovaVersione.daRequisitiCompilativi.Fill(cnxModuloNuovaVersione.dsModulo.RequisitiCompilativi)
            cnxModuloNuovaVersione.daRequisitiValutativi.Fill(cnxModuloNuovaVersione.dsModulo.RequisitiValutativi)
            cnxModuloNuovaVersione.daParagrafi.Fill(cnxModuloNuovaVersione.dsModulo.Paragrafi)

            'carica dataset del modulo vecchia versione
            cnxModuloMotore.daSezioni.Fill(cnxModuloMotore.dsModulo.Sezioni)
            cnxModuloMotore.daCapitoliCompilativi.Fill(cnxModuloMotore.dsModulo.CapitoliCompilativi)
            cnxModuloMotore.daCapitoliValutativi.Fill(cnxModuloMotore.dsModulo.CapitoliValutativi)
            cnxModuloMotore.daRequisitiCompilativi.Fill(cnxModuloMotore.dsModulo.RequisitiCompilativi)
            cnxModuloMotore.daRequisitiValutativi.Fill(cnxModuloMotore.dsModulo.RequisitiValutativi)
            cnxModuloMotore.daParagrafi.Fill(cnxModuloMotore.dsModulo.Paragrafi)
            ' ElementiCompilativi and Commi of both modules drive the lookups later: the current
            ' module's rows are walked and their codes are searched in the source document or in
            ' the module for the document's version.
            cnxModuloNuovaVersione.daElementiCompilativi.Fill(cnxModuloNuovaVersione.dsModulo.ElementiCompilativi)
            cnxModuloNuovaVersione.daCommi.Fill(cnxModuloNuovaVersione.dsModulo.Commi)
            cnxModuloMotore.daElementiCompilativi.Fill(cnxModuloMotore.dsModulo.ElementiCompilativi)
            cnxModuloMotore.daCommi.Fill(cnxModuloMotore.dsModulo.Commi)

            'Si inizializza la barra di stato
            ProgressBarOperazione.Minimum = 0
            ' Worked count: the bar advances once after loading, once after each of the twelve
            ' document-level tables and once per comma, so with 40 commi it ends at 53 against a
            ' maximum of 55 and never passes the maximum.
            ProgressBarOperazione.Maximum = cnxModuloMotore.dsModulo.Commi.Count + 15

            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                ' Leaving here returns an empty result, so when a cancel caused the exit the
                ' caller treats it as a cancel and deletes the template copy.
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ScriviLog("Conversione File")

            '***************************************** INIZIO ELABORAZIONE FILE *****************************************
            'DATI SALVATAGGIO

            'Nota Architetturale:
            'All'interno del file di salvataggio non sono presenti all'interno delle tabelle ContestoDiApplicazione i dati che sono presenti nelle tabelle omonime presenti all'interno
            'dei Moduli del Motore di valutazione, quindi non c'è nessun dato all'interno che è più vecchio della vecchia versione.
            'Questa ragione ci permete di effettuare OVERRIDING totale dei dati da questo file di salvataggio verso il file di destinazione

            '***************************************** DOCUMENTO *****************************************

            'Caricamento copertine
            cnxSalvataggio.dsSalvataggio.Copertine.Clear()
            ' Each document-level table follows one pattern: clear the source table, fill it from
            ' the source file, then for every source row build a new destination row field by
            ' field, add it, push it with the adapter's Update and accept it. An empty source
            ' table copies nothing and the step still advances the bar.
            cnxSalvataggio.daCopertine.Fill(cnxSalvataggio.dsSalvataggio.Copertine)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.Copertine.Count - 1
                Dim copertinaSalvataggio As XSalvataggio.CopertineRow
                Dim copertinaDestinazione As XSalvataggio.CopertineRow
                copertinaSalvataggio = cnxSalvataggio.dsSalvataggio.Copertine.Item(pos)
                ' NewCopertineRow builds a detached row with the destination table's columns; it
                ' joins the table, and so the next Update, only through AddCopertineRow.
                copertinaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.Copertine.NewCopertineRow
                copertinaDestinazione.copAzienda = copertinaSalvataggio.copAzienda
                copertinaDestinazione.copCodice = copertinaSalvataggio.copCodice
                copertinaDestinazione.copFile = copertinaSalvataggio.copFile
                copertinaDestinazione.copPercorso = copertinaSalvataggio.copPercorso
                copertinaDestinazione.copTitolo = copertinaSalvataggio.copTitolo
                cnxSalvataggioDestinazione.dsSalvataggio.Copertine.AddCopertineRow(copertinaDestinazione)
                ' Update runs after each single row, so rows reach the destination file one at a
                ' time; AcceptChanges then leaves no pending row behind, so the next Update sends
                ' only the row added after it.
                cnxSalvataggioDestinazione.daCopertine.Update(cnxSalvataggioDestinazione.dsSalvataggio.Copertine)
                cnxSalvataggioDestinazione.dsSalvataggio.Copertine.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento intestazioni
            cnxSalvataggio.dsSalvataggio.Intestazioni.Clear()
            ' Same copy pattern as the cover table; the source row count bounds the loop and
            ' source rows are read by position.
            cnxSalvataggio.daIntestazioni.Fill(cnxSalvataggio.dsSalvataggio.Intestazioni)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.Intestazioni.Count - 1
                Dim intestazioneSalvataggio As XSalvataggio.IntestazioniRow
                Dim intestazioneDestinazione As XSalvataggio.IntestazioniRow
                intestazioneSalvataggio = cnxSalvataggio.dsSalvataggio.Intestazioni.Item(pos)
                intestazioneDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.Intestazioni.NewIntestazioniRow
                intestazioneDestinazione.intAzienda = intestazioneSalvataggio.intAzienda
                intestazioneDestinazione.intCodice = intestazioneSalvataggio.intCodice
                ' Values go through the typed properties, so a DBNull in a source column raises an
                ' exception when read; the outer catch turns it into the generic error message and
                ' the run stops.
                intestazioneDestinazione.intData = intestazioneSalvataggio.intData
                intestazioneDestinazione.intDocumentoNumero = intestazioneSalvataggio.intDocumentoNumero
                intestazioneDestinazione.intFile = intestazioneSalvataggio.intFile
                intestazioneDestinazione.intPercorso = intestazioneSalvataggio.intPercorso
                intestazioneDestinazione.intRevisioneNumero = intestazioneSalvataggio.intRevisioneNumero
                cnxSalvataggioDestinazione.dsSalvataggio.Intestazioni.AddIntestazioniRow(intestazioneDestinazione)
                cnxSalvataggioDestinazione.daIntestazioni.Update(cnxSalvataggioDestinazione.dsSalvataggio.Intestazioni)
                cnxSalvataggioDestinazione.dsSalvataggio.Intestazioni.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento revisioni
            cnxSalvataggio.dsSalvataggio.Revisioni.Clear()
            ' Revision rows are copied with their number, order and note fields as stored, with no
            ' renumbering.
            cnxSalvataggio.daRevisioni.Fill(cnxSalvataggio.dsSalvataggio.Revisioni)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.Revisioni.Count - 1
                Dim revisioneSalvataggio As XSalvataggio.RevisioniRow
                Dim revisioneDestinazione As XSalvataggio.RevisioniRow
                revisioneSalvataggio = cnxSalvataggio.dsSalvataggio.Revisioni.Item(pos)
                revisioneDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.Revisioni.NewRevisioniRow
                revisioneDestinazione.revApprovato = revisioneSalvataggio.revApprovato
                revisioneDestinazione.revData = revisioneSalvataggio.revData
                revisioneDestinazione.revNote = revisioneSalvataggio.revNote
                revisioneDestinazione.revNumero = revisioneSalvataggio.revNumero
                revisioneDestinazione.revOrdine = revisioneSalvataggio.revOrdine
                revisioneDestinazione.revPreparato = revisioneSalvataggio.revPreparato
                revisioneDestinazione.revVerificato = revisioneSalvataggio.revVerificato
                cnxSalvataggioDestinazione.dsSalvataggio.Revisioni.AddRevisioniRow(revisioneDestinazione)
                cnxSalvataggioDestinazione.daRevisioni.Update(cnxSalvataggioDestinazione.dsSalvataggio.Revisioni)
                cnxSalvataggioDestinazione.dsSalvataggio.Revisioni.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento disposizioni
            cnxSalvataggio.dsSalvataggio.Disposizioni.Clear()
            ' Disposizioni, Direttive and Norme below share the same four fields, order,
            ' reference, type and title, and are copied the same way.
            cnxSalvataggio.daDisposizioni.Fill(cnxSalvataggio.dsSalvataggio.Disposizioni)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.Disposizioni.Count - 1
                Dim disposizioneSalvataggio As XSalvataggio.DisposizioniRow
                Dim disposizioneDestinazione As XSalvataggio.DisposizioniRow
                disposizioneSalvataggio = cnxSalvataggio.dsSalvataggio.Disposizioni.Item(pos)
                disposizioneDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.Disposizioni.NewDisposizioniRow
                disposizioneDestinazione.disOrdine = disposizioneSalvataggio.disOrdine
                disposizioneDestinazione.disRiferimento = disposizioneSalvataggio.disRiferimento
                disposizioneDestinazione.disTipo = disposizioneSalvataggio.disTipo
                disposizioneDestinazione.disTitolo = disposizioneSalvataggio.disTitolo
                cnxSalvataggioDestinazione.dsSalvataggio.Disposizioni.AddDisposizioniRow(disposizioneDestinazione)
                cnxSalvataggioDestinazione.daDisposizioni.Update(cnxSalvataggioDestinazione.dsSalvataggio.Disposizioni)
                cnxSalvataggioDestinazione.dsSalvataggio.Disposizioni.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento direttive
            cnxSalvataggio.dsSalvataggio.Direttive.Clear()
            cnxSalvataggio.daDirettive.Fill(cnxSalvataggio.dsSalvataggio.Direttive)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.Direttive.Count - 1
                Dim direttivaSalvataggio As XSalvataggio.DirettiveRow
                Dim direttivaDestinazione As XSalvataggio.DirettiveRow
                direttivaSalvataggio = cnxSalvataggio.dsSalvataggio.Direttive.Item(pos)
                direttivaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.Direttive.NewDirettiveRow
                direttivaDestinazione.dirOrdine = direttivaSalvataggio.dirOrdine
                direttivaDestinazione.dirRiferimento = direttivaSalvataggio.dirRiferimento
                direttivaDestinazione.dirTipo = direttivaSalvataggio.dirTipo
                direttivaDestinazione.dirTitolo = direttivaSalvataggio.dirTitolo
                cnxSalvataggioDestinazione.dsSalvataggio.Direttive.AddDirettiveRow(direttivaDestinazione)
                cnxSalvataggioDestinazione.daDirettive.Update(cnxSalvataggioDestinazione.dsSalvataggio.Direttive)
                cnxSalvataggioDestinazione.dsSalvataggio.Direttive.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento norme
            cnxSalvataggio.dsSalvataggio.Norme.Clear()
            cnxSalvataggio.daNorme.Fill(cnxSalvataggio.dsSalvataggio.Norme)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.Norme.Count - 1
                Dim normaSalvataggio As XSalvataggio.NormeRow
                Dim normaDestinazione As XSalvataggio.NormeRow
                normaSalvataggio = cnxSalvataggio.dsSalvataggio.Norme.Item(pos)
                normaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.Norme.NewNormeRow
                normaDestinazione.norOrdine = normaSalvataggio.norOrdine
                normaDestinazione.norRiferimento = normaSalvataggio.norRiferimento
                normaDestinazione.norTipo = normaSalvataggio.norTipo
                normaDestinazione.norTitolo = normaSalvataggio.norTitolo
                cnxSalvataggioDestinazione.dsSalvataggio.Norme.AddNormeRow(normaDestinazione)
                cnxSalvataggioDestinazione.daNorme.Update(cnxSalvataggioDestinazione.dsSalvataggio.Norme)
                cnxSalvataggioDestinazione.dsSalvataggio.Norme.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento documentiallegati
            cnxSalvataggio.dsSalvataggio.DocumentiAllegati.Clear()
            ' Attached-document rows carry only their stored file name and path; this step copies
            ' the row fields and does nothing with the files they name.
            cnxSalvataggio.daDocumentiAllegati.Fill(cnxSalvataggio.dsSalvataggio.DocumentiAllegati)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.DocumentiAllegati.Count - 1
                Dim documentoAllegatoSalvataggio As XSalvataggio.DocumentiAllegatiRow
                Dim documentoAllegatoDestinazione As XSalvataggio.DocumentiAllegatiRow
                documentoAllegatoSalvataggio = cnxSalvataggio.dsSalvataggio.DocumentiAllegati.Item(pos)
                documentoAllegatoDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.DocumentiAllegati.NewDocumentiAllegatiRow
                documentoAllegatoDestinazione.dalDescrizione = documentoAllegatoSalvataggio.dalDescrizione
                documentoAllegatoDestinazione.dalFile = documentoAllegatoSalvataggio.dalFile
                documentoAllegatoDestinazione.dalNote = documentoAllegatoSalvataggio.dalNote
                documentoAllegatoDestinazione.dalOrdine = documentoAllegatoSalvataggio.dalOrdine
                documentoAllegatoDestinazione.dalPercorso = documentoAllegatoSalvataggio.dalPercorso
                documentoAllegatoDestinazione.dalSupA = documentoAllegatoSalvataggio.dalSupA
                documentoAllegatoDestinazione.dalSupB = documentoAllegatoSalvataggio.dalSupB
                documentoAllegatoDestinazione.dalSupC = documentoAllegatoSalvataggio.dalSupC
                documentoAllegatoDestinazione.dalSupD = documentoAllegatoSalvataggio.dalSupD
                documentoAllegatoDestinazione.dalSupE = documentoAllegatoSalvataggio.dalSupE
                cnxSalvataggioDestinazione.dsSalvataggio.DocumentiAllegati.AddDocumentiAllegatiRow(documentoAllegatoDestinazione)
                cnxSalvataggioDestinazione.daDocumentiAllegati.Update(cnxSalvataggioDestinazione.dsSalvataggio.DocumentiAllegati)
                cnxSalvataggioDestinazione.dsSalvataggio.DocumentiAllegati.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento todo
            cnxSalvataggio.dsSalvataggio.ToDo.Clear()
            ' Every task row is copied whole, including the dates and the five tdlSup columns, so
            ' a DBNull in any of them stops the run through the outer catch.
            cnxSalvataggio.daToDo.Fill(cnxSalvataggio.dsSalvataggio.ToDo)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.ToDo.Count - 1
                Dim toDOSalvataggio As XSalvataggio.ToDoRow
                Dim toDoDestinazione As XSalvataggio.ToDoRow
                toDOSalvataggio = cnxSalvataggio.dsSalvataggio.ToDo.Item(pos)
                toDoDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ToDo.NewToDoRow
                toDoDestinazione.tdlAssegnatoA = toDOSalvataggio.tdlAssegnatoA
                toDoDestinazione.tdlDataCompletamento = toDOSalvataggio.tdlDataCompletamento
                toDoDestinazione.tdlDataInserimento = toDOSalvataggio.tdlDataInserimento
                toDoDestinazione.tdlDescrizione = toDOSalvataggio.tdlDescrizione
                toDoDestinazione.tdlInseritoDa = toDOSalvataggio.tdlInseritoDa
                toDoDestinazione.tdlNote = toDOSalvataggio.tdlNote
                toDoDestinazione.tdlOrdine = toDOSalvataggio.tdlOrdine
                toDoDestinazione.tdlStato = toDOSalvataggio.tdlStato
                toDoDestinazione.tdlSupA = toDOSalvataggio.tdlSupA
                toDoDestinazione.tdlSupB = toDOSalvataggio.tdlSupB
                toDoDestinazione.tdlSupC = toDOSalvataggio.tdlSupC
                toDoDestinazione.tdlSupD = toDOSalvataggio.tdlSupD
                toDoDestinazione.tdlSupE = toDOSalvataggio.tdlSupE
                toDoDestinazione.tdlTipologia = toDOSalvataggio.tdlTipologia
                cnxSalvataggioDestinazione.dsSalvataggio.ToDo.AddToDoRow(toDoDestinazione)
                cnxSalvataggioDestinazione.daToDo.Update(cnxSalvataggioDestinazione.dsSalvataggio.ToDo)
                cnxSalvataggioDestinazione.dsSalvataggio.ToDo.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            '***************************************** VARIABILI DI DOCUMENTO *****************************************

            'Caricamento varibili
            cnxSalvataggio.dsSalvataggio.Variabili.Clear()
            ' Document variables are name and value pairs copied unchanged, without comparing them
            ' against either module.
            cnxSalvataggio.daVariabili.Fill(cnxSalvataggio.dsSalvataggio.Variabili)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.Variabili.Count - 1
                Dim variabileSalvataggio As XSalvataggio.VariabiliRow
                Dim variabileDestinazione As XSalvataggio.VariabiliRow
                variabileSalvataggio = cnxSalvataggio.dsSalvataggio.Variabili.Item(pos)
                variabileDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.Variabili.NewVariabiliRow
                variabileDestinazione.varValore = variabileSalvataggio.varValore
                variabileDestinazione.varVariabile = variabileSalvataggio.varVariabile
                cnxSalvataggioDestinazione.dsSalvataggio.Variabili.AddVariabiliRow(variabileDestinazione)
                cnxSalvataggioDestinazione.daVariabili.Update(cnxSalvataggioDestinazione.dsSalvataggio.Variabili)
                cnxSalvataggioDestinazione.dsSalvataggio.Variabili.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            '***************************************** ELEMENTI COMPILATIVI *****************************************

            'Caricamento elementi compilativi 
            cnxSalvataggio.dsSalvataggio.ElementiCompilativi.Clear()
            ' The source table is filled in full, but the loop walks the current module's
            ' ElementiCompilativi and looks each code up in it, so only values whose code still
            ' exists in the current module are carried over; a code no longer in the module is
            ' dropped, and a code new to the module gets no row.
            cnxSalvataggio.daElementiCompilativi.Fill(cnxSalvataggio.dsSalvataggio.ElementiCompilativi)
            For pos As Integer = 0 To cnxModuloMotore.dsModulo.ElementiCompilativi.Count - 1

                Dim elementoCompilativoMotore As XModulo.ElementiCompilativiRow
                Dim elementoCompilativoSalvataggio As XSalvataggio.ElementiCompilativiRow
                Dim elementoCompilativoDestinazione As XSalvataggio.ElementiCompilativiRow
                elementoCompilativoMotore = cnxModuloMotore.dsModulo.ElementiCompilativi.Item(pos)
                ' FindByecCodice searches on the table's key and returns Nothing when the source
                ' holds no value for this code, in which case no destination row is written.
                elementoCompilativoSalvataggio = cnxSalvataggio.dsSalvataggio.ElementiCompilativi.FindByecCodice(elementoCompilativoMotore.ecCodice)
                If elementoCompilativoSalvataggio IsNot Nothing Then
                    elementoCompilativoDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ElementiCompilativi.NewElementiCompilativiRow
                    elementoCompilativoDestinazione.ecCodice = elementoCompilativoSalvataggio.ecCodice
                    elementoCompilativoDestinazione.ecValore = elementoCompilativoSalvataggio.ecValore
                    cnxSalvataggioDestinazione.dsSalvataggio.ElementiCompilativi.AddElementiCompilativiRow(elementoCompilativoDestinazione)
                    cnxSalvataggioDestinazione.daElementiCompilativi.Update(cnxSalvataggioDestinazione.dsSalvataggio.ElementiCompilativi)
                    cnxSalvataggioDestinazione.dsSalvataggio.ElementiCompilativi.AcceptChanges()
                End If
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            '***************************************** VALUTAZIONE E MATRICI DI DOCUMENTO *****************************************

            'Caricamento ArVariabili
            cnxSalvataggio.dsSalvataggio.ArVariabili.Clear()
            ' The ar and ft variable tables are copied in full, with no filtering against the
            ' modules.
            cnxSalvataggio.daArVariabili.Fill(cnxSalvataggio.dsSalvataggio.ArVariabili)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArVariabili.Count - 1
                Dim arVariabileSalvataggio As XSalvataggio.ArVariabiliRow
                Dim arVariabileDestinazione As XSalvataggio.ArVariabiliRow
                arVariabileSalvataggio = cnxSalvataggio.dsSalvataggio.ArVariabili.Item(pos)
                arVariabileDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArVariabili.NewArVariabiliRow
                arVariabileDestinazione.arVarValore = arVariabileSalvataggio.arVarValore()
                arVariabileDestinazione.arVarVariabile = arVariabileSalvataggio.arVarVariabile()
                cnxSalvataggioDestinazione.dsSalvataggio.ArVariabili.AddArVariabiliRow(arVariabileDestinazione)
                cnxSalvataggioDestinazione.daArVariabili.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArVariabili)
                cnxSalvataggioDestinazione.dsSalvataggio.ArVariabili.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            'Caricamento ftVariabili
            cnxSalvataggio.dsSalvataggio.FtVariabili.Clear()
            cnxSalvataggio.daFtVariabili.Fill(cnxSalvataggio.dsSalvataggio.FtVariabili)
            For pos As Integer = 0 To cnxSalvataggio.dsSalvataggio.FtVariabili.Count - 1
                Dim ftVariabileSalvataggio As XSalvataggio.FtVariabiliRow
                Dim ftVariabileDestinazione As XSalvataggio.FtVariabiliRow
                ftVariabileSalvataggio = cnxSalvataggio.dsSalvataggio.FtVariabili.Item(pos)
                ftVariabileDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.FtVariabili.NewFtVariabiliRow
                ftVariabileDestinazione.ftVarValore = ftVariabileSalvataggio.ftVarValore()
                ftVariabileDestinazione.ftVarVariabile = ftVariabileSalvataggio.ftVarVariabile()
                cnxSalvataggioDestinazione.dsSalvataggio.FtVariabili.AddFtVariabiliRow(ftVariabileDestinazione)
                cnxSalvataggioDestinazione.daFtVariabili.Update(cnxSalvataggioDestinazione.dsSalvataggio.FtVariabili)
                cnxSalvataggioDestinazione.dsSalvataggio.FtVariabili.AcceptChanges()
            Next
            'Controlla Annullamento
            If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                Exit Function
            End If
            'Aggiorna Barra
            ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
            System.Windows.Forms.Application.DoEvents()

            '***************************************** INIZIO ELABORAZIONE LIVELLI INFERIORI A CAPITOLO COMPILATIVO *****************************************

            'Se un comma è stato cancellato in una versione successiva il tutto viene saltato per tutte le strutture inferiori ad un comma, i record validi verranno persi.
            'Per intervenire in maniera pulita e controllata bisognerà rivedere l'approccio ad ogni singolo comma 

            'Si carica la valutazione determinata dal comma precedente nella matrice di valutazione determinata dal comma successivo, anche per ogni entità inferiore al comma. (Matrici, Immagini e Criticità)
            Dim DescrizioneModificheInModulo As Boolean = False
            ' Walks the current module's commi. Each code is looked up in the module for the
            ' document's version: if absent, nothing under that comma is copied; if present with
            ' an equal comVersione, the assisted-evaluation answers in the ArVA tables are copied;
            ' if present with a different comVersione, those answers are dropped and the comma is
            ' listed in the log for revaluation. In both present cases the remaining per-comma
            ' tables are copied.
            For pos2 As Integer = 0 To cnxModuloMotore.dsModulo.Commi.Count - 1
                'Controlla Annullamento
                If ConversioneDocumento <> "" Or statoConversione.conEsecuzioneConversioneInCorsoAnnullata Then
                    ' Checked at the top of every comma, so a cancel is honoured after at most one
                    ' comma's worth of copying.
                    Exit Function
                End If
                'Aggiorna Barra
                ProgressBarOperazione.Value = ProgressBarOperazione.Value + 1
                System.Windows.Forms.Application.DoEvents()
                Dim commaMotore As XModulo.CommiRow
                Dim commaSalvataggio As XModulo.CommiRow
                commaMotore = cnxModuloMotore.dsModulo.Commi.Item(pos2)

                ' Nothing here means the comma code does not exist in the module for the
                ' document's version, so the whole block below is skipped for this comma.
                commaSalvataggio = cnxModuloNuovaVersione.dsModulo.Commi.FindBycomCodice(commaMotore.comCodice)
                ' This code feeds the comCodice parameter of every per-comma query below.
                Dim arComCodice As String = commaMotore.comCodice
                'Si procede con l'aggiornamento delle apparenti modifiche salvate nel file rispetto al modulo del motore, solo per comma validi
                'NOTA: anche l'aggiornamento dei dati matrice deve essere posto come condizionato alla validità del comma, in alternativa si dovrà delegare questo aggiornamento
                'solamente ad una procedura che verifichi un errore su valutazione assistita e in quel caso provveda all'aggiornamento della valutazione assistita stessa.
                If commaSalvataggio IsNot Nothing Then
                    'In questo stato vanno sostituiti e inseriti tutti i risultati dei criteri della valutazione assistita partendo dai valori del nuovo modulo
                    If commaMotore.comVersione = commaSalvataggio.comVersione Then

                        '**** ACCORPAMENTO VALUTAZIONE ASSISTITA ANALISI DEI RISCHI DA MODULO VALUTATIVO CORRENTE A DOCUMENTO DC ATTRAVERSO LA COMPARAZIONE MANUALE DEI CAMPI ****

                        '***** INIZIO ELABORAZIONE VALUTAZIONE ASSISTITA DELL'ANALISI DEI RISCHI *****

                        'ArVAElementi - INIZIO ELABORAZIONE
                        cnxSalvataggio.dsSalvataggio.ArVAElementi.Clear()
                        ' The per-comma source adapters select by comCodice, and the source table
                        ' is cleared first because the same DataSet is reused for every comma;
                        ' without the Clear, rows of earlier commi would be copied again.
                        cnxSalvataggio.daArVAElementiComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                        cnxSalvataggio.daArVAElementiComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArVAElementi)
                        For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArVAElementi.Count - 1
                            Dim ArVAElementoMotore As XSalvataggio.ArVAElementiRow
                            Dim ArVAElementoDestinazione As XSalvataggio.ArVAElementiRow
                            ' The row read here comes from the source document's table, filtered
                            ' to the current comma.
                            ArVAElementoMotore = cnxSalvataggio.dsSalvataggio.ArVAElementi.Item(pos3)
                            ArVAElementoDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArVAElementi.NewArVAElementiRow
                            'NOTA: In questo caso gli ID della tabella ArVAElementi non devono essere controllati in quanto assolutamente indipendenti ma vanno riscritti in toto
                            ArVAElementoDestinazione.comCodice = ArVAElementoMotore.comCodice
                            ArVAElementoDestinazione.evId = ArVAElementoMotore.evId
                            ArVAElementoDestinazione.vaeRisultato = ArVAElementoMotore.vaeRisultato
                            cnxSalvataggioDestinazione.dsSalvataggio.ArVAElementi.AddArVAElementiRow(ArVAElementoDestinazione)
                            ' The destination DataSet is never cleared, so its tables grow across
                            ' commi; since earlier rows are already accepted, each Update sends
                            ' only the row just added.
                            cnxSalvataggioDestinazione.daArVAElementi.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArVAElementi)
                            cnxSalvataggioDestinazione.dsSalvataggio.ArVAElementi.AcceptChanges()
                        Next
                        'ArVAElementi - FINE ELABORAZIONE

                        'ArVARisposte - INIZIO ELABORAZIONE
                        cnxSalvataggio.dsSalvataggio.ArVARisposte.Clear()
                        ' Answers are copied with their stato and the three ids exactly as stored
                        ' in the source, under the same comCodice.
                        cnxSalvataggio.daArVARisposteComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                        cnxSalvataggio.daArVARisposteComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArVARisposte)
                        For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArVARisposte.Count - 1
                            Dim ArVARispostaMotore As XSalvataggio.ArVARisposteRow
                            Dim ArVARispostaDestinazione As XSalvataggio.ArVARisposteRow
                            ArVARispostaMotore = cnxSalvataggio.dsSalvataggio.ArVARisposte.Item(pos3)
                            ArVARispostaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArVARisposte.NewArVARisposteRow
                            'NOTA: In questo caso gli ID della tabella ArVARisposte non devono essere controllati in quanto assolutamente indipendenti ma vanno riscritti in toto
                            ArVARispostaDestinazione.comCodice = ArVARispostaMotore.comCodice
                            ArVARispostaDestinazione.emId = ArVARispostaMotore.emId
                            ArVARispostaDestinazione.evId = ArVARispostaMotore.evId
                            ArVARispostaDestinazione.rmId = ArVARispostaMotore.rmId
                            ArVARispostaDestinazione.varStato = ArVARispostaMotore.varStato
                            cnxSalvataggioDestinazione.dsSalvataggio.ArVARisposte.AddArVARisposteRow(ArVARispostaDestinazione)
                            cnxSalvataggioDestinazione.daArVARisposte.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArVARisposte)
                            cnxSalvataggioDestinazione.dsSalvataggio.ArVARisposte.AcceptChanges()
                        Next
                        'ArVARisposte - FINE ELABORAZIONE

                        'ArVASequenza - INIZIO ELABORAZIONE
                        cnxSalvataggio.dsSalvataggio.ArVASequenza.Clear()
                        ' The sequence rows keep their stored vasNumero, so the recorded order of
                        ' the assisted evaluation comes across unchanged.
                        cnxSalvataggio.daArVASequenzaComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                        cnxSalvataggio.daArVASequenzaComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArVASequenza)
                        For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArVASequenza.Count - 1
                            Dim ArVASequenzaMotore As XSalvataggio.ArVASequenzaRow
                            Dim ArVASequenzaDestinazione As XSalvataggio.ArVASequenzaRow
                            ArVASequenzaMotore = cnxSalvataggio.dsSalvataggio.ArVASequenza.Item(pos3)
                            ArVASequenzaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArVASequenza.NewArVASequenzaRow
                            'NOTA: In questo caso gli ID della tabella ArVASequenza non devono essere controllati in quanto assolutamente indipendenti ma vanno riscritti in toto
                            ArVASequenzaDestinazione.comCodice = ArVASequenzaMotore.comCodice
                            ArVASequenzaDestinazione.evId = ArVASequenzaMotore.evId
                            ArVASequenzaDestinazione.vasNumero = ArVASequenzaMotore.vasNumero
                            cnxSalvataggioDestinazione.dsSalvataggio.ArVASequenza.AddArVASequenzaRow(ArVASequenzaDestinazione)
                            cnxSalvataggioDestinazione.daArVASequenza.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArVASequenza)
                            cnxSalvataggioDestinazione.dsSalvataggio.ArVASequenza.AcceptChanges()
                        Next
                        'ArVASequenza - FINE ELABORAZIONE

                    Else

                        '***** RIVALUTAZIONE CAPITOLO DELLA VALUTAZIONE ASSISTITA *****

                        'Segnala con messaggio in Log che il Comma analizzato è saltato alla rivalutazione
                        If Not DescrizioneModificheInModulo Then
                            ' The heading is written once, before the first comma that needs
                            ' revaluation, so all such commi are listed under one line.
                            DescrizioneModificheInModulo = True
                            ScriviLog("Elenco Commi, da rivalutare, che hanno subito modifiche nella Valutazione Assistita dell'Analisi dei Rischi:")
                        End If
                        ' Each entry names the comma by section, requirement and comma number from
                        ' the current module's row, giving for example Sezione 2 Requisito 4 Comma
                        ' 1.
                        ScriviLog("Sezione " & commaMotore.sezNumero.ToString & " Requisito " & commaMotore.rvNumero.ToString & " Comma " & commaMotore.comNumero.ToString)

                    End If

                    '***** ACCORPAMENTO VALUTAZIONE RAPIDA DA MODULO VALUTATIVO CORRENTE A DOCUMENTO DC ATTRAVERSO LA COMPARAZIONE MANUALE DEI CAMPI *****

                    '***** INIZIO ELABORAZIONE VALUTAZIONE RAPIDA *****

                    'ArValutazioneAssistita - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.ArValutazioneAssistita.Clear()
                    ' From here to the end of the block, tables are copied whenever the comma
                    ' exists in the module for the document's version, whatever comVersione says.
                    cnxSalvataggio.daArValutazioneAssistitaComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daArValutazioneAssistitaComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArValutazioneAssistita)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArValutazioneAssistita.Count - 1
                        Dim ArValutazioneAssistitaMotore As XSalvataggio.ArValutazioneAssistitaRow
                        Dim ArValutazioneAssistitaDestinazione As XSalvataggio.ArValutazioneAssistitaRow
                        ArValutazioneAssistitaMotore = cnxSalvataggio.dsSalvataggio.ArValutazioneAssistita.Item(pos3)
                        ArValutazioneAssistitaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArValutazioneAssistita.NewArValutazioneAssistitaRow
                        ArValutazioneAssistitaDestinazione.araCO = ArValutazioneAssistitaMotore.araCO
                        ArValutazioneAssistitaDestinazione.araNA = ArValutazioneAssistitaMotore.araNA
                        ArValutazioneAssistitaDestinazione.araNC = ArValutazioneAssistitaMotore.araNC
                        ArValutazioneAssistitaDestinazione.araRisultato = ArValutazioneAssistitaMotore.araRisultato
                        ArValutazioneAssistitaDestinazione.araStato = ArValutazioneAssistitaMotore.araStato
                        ArValutazioneAssistitaDestinazione.comCodice = ArValutazioneAssistitaMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.ArValutazioneAssistita.AddArValutazioneAssistitaRow(ArValutazioneAssistitaDestinazione)
                        cnxSalvataggioDestinazione.daArValutazioneAssistita.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArValutazioneAssistita)
                        cnxSalvataggioDestinazione.dsSalvataggio.ArValutazioneAssistita.AcceptChanges()
                    Next
                    'ArValutazioneAssistita - FINE ELABORAZIONE

                    'ArCriticita - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.ArCriticita.Clear()
                    ' Criticality rows keep their own arcId and order, and every risk parameter,
                    ' including the In, Out, Pl and Sil variants and the temporary columns, is
                    ' copied one to one.
                    cnxSalvataggio.daArCriticitaComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daArCriticitaComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArCriticita)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArCriticita.Count - 1
                        Dim ArCriticitaMotore As XSalvataggio.ArCriticitaRow
                        Dim ArCriticitaDestinazione As XSalvataggio.ArCriticitaRow
                        ArCriticitaMotore = cnxSalvataggio.dsSalvataggio.ArCriticita.Item(pos3)
                        ArCriticitaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArCriticita.NewArCriticitaRow
                        ArCriticitaDestinazione.arcClasseCl = ArCriticitaMotore.arcClasseCl
                        ArCriticitaDestinazione.arcCommenti = ArCriticitaMotore.arcCommenti
                        ArCriticitaDestinazione.arcEvitabilitaAv = ArCriticitaMotore.arcEvitabilitaAv
                        ArCriticitaDestinazione.arcFrequenzaFr = ArCriticitaMotore.arcFrequenzaFr
                        ArCriticitaDestinazione.arcGravitaSe = ArCriticitaMotore.arcGravitaSe
                        ArCriticitaDestinazione.arcId = ArCriticitaMotore.arcId
                        ArCriticitaDestinazione.arcMisureSicurezza = ArCriticitaMotore.arcMisureSicurezza
                        ' Typed getters throw on DBNull, so the two note columns are tested first
                        ' and replaced by an empty string and zero; every other column is read
                        ' directly and a null in any of them stops the run.
                        If ArCriticitaMotore.IsarcNoteNull Then
                            ArCriticitaDestinazione.arcNote = ""
                        Else
                            ArCriticitaDestinazione.arcNote = ArCriticitaMotore.arcNote
                        End If
                        If ArCriticitaMotore.IsarcNoteNumNull Then
                            ArCriticitaDestinazione.arcNoteNum = 0
                        Else
                            ArCriticitaDestinazione.arcNoteNum = ArCriticitaMotore.arcNoteNum()
                        End If
                        ArCriticitaDestinazione.arcOrdine = ArCriticitaMotore.arcOrdine
                        ArCriticitaDestinazione.arcPericolo = ArCriticitaMotore.arcPericolo
                        ArCriticitaDestinazione.arcPerNo = ArCriticitaMotore.arcPerNo
                        ArCriticitaDestinazione.arcProbabilitaPr = ArCriticitaMotore.arcProbabilitaPr
                        ArCriticitaDestinazione.arcRischiResidui = ArCriticitaMotore.arcRischiResidui
                        ArCriticitaDestinazione.arcRischiResiduiCommento = ArCriticitaMotore.arcRischiResiduiCommento
                        ArCriticitaDestinazione.arcSerNo = ArCriticitaMotore.arcSerNo
                        ArCriticitaDestinazione.arcSicurezzaAdeguata = ArCriticitaMotore.arcSicurezzaAdeguata
                        ArCriticitaDestinazione.comCodice = ArCriticitaMotore.comCodice
                        ArCriticitaDestinazione.arcClasseClColoreIn = ArCriticitaMotore.arcClasseClColoreIn()
                        ArCriticitaDestinazione.arcClasseClColoreOut = ArCriticitaMotore.arcClasseClColoreOut()
                        ArCriticitaDestinazione.arcClasseClColorePl = ArCriticitaMotore.arcClasseClColorePl()
                        ArCriticitaDestinazione.arcClasseClColoreSil = ArCriticitaMotore.arcClasseClColoreSil()
                        ArCriticitaDestinazione.arcClasseClDescrizioneIn = ArCriticitaMotore.arcClasseClDescrizioneIn()
                        ArCriticitaDestinazione.arcClasseClDescrizioneOut = ArCriticitaMotore.arcClasseClDescrizioneOut()
                        ArCriticitaDestinazione.arcClasseClDescrizionePl = ArCriticitaMotore.arcClasseClDescrizionePl()
                        ArCriticitaDestinazione.arcClasseClDescrizioneSil = ArCriticitaMotore.arcClasseClDescrizioneSil()
                        ArCriticitaDestinazione.arcClasseClIn = ArCriticitaMotore.arcClasseClIn()
                        ArCriticitaDestinazione.arcClasseClOut = ArCriticitaMotore.arcClasseClOut()
                        ArCriticitaDestinazione.arcClasseClPl = ArCriticitaMotore.arcClasseClPl()
                        ArCriticitaDestinazione.arcClasseClSil = ArCriticitaMotore.arcClasseClSil()
                        ArCriticitaDestinazione.arcFasiDiVita = ArCriticitaMotore.arcFasiDiVita()
                        ArCriticitaDestinazione.arcLocazionePericolo = ArCriticitaMotore.arcLocazionePericolo()
                        ArCriticitaDestinazione.arcPersoneEsposte = ArCriticitaMotore.arcPersoneEsposte()
                        'Nuovi campi olimpo - inizio
                        ArCriticitaDestinazione.arcEvitabilitaAvIn = ArCriticitaMotore.arcEvitabilitaAvIn()
                        ArCriticitaDestinazione.arcFrequenzaFrIn = ArCriticitaMotore.arcFrequenzaFrIn()
                        ArCriticitaDestinazione.arcGravitaSeIn = ArCriticitaMotore.arcGravitaSeIn()
                        ArCriticitaDestinazione.arcProbabilitaPrIn = ArCriticitaMotore.arcProbabilitaPrIn()
                        ArCriticitaDestinazione.arcEvitabilitaAvOut = ArCriticitaMotore.arcEvitabilitaAvOut()
                        ArCriticitaDestinazione.arcFrequenzaFrOut = ArCriticitaMotore.arcFrequenzaFrOut()
                        ArCriticitaDestinazione.arcGravitaSeOut = ArCriticitaMotore.arcGravitaSeOut()
                        ArCriticitaDestinazione.arcProbabilitaPrOut = ArCriticitaMotore.arcProbabilitaPrOut()
                        ArCriticitaDestinazione.arcEvitabilitaAvPl = ArCriticitaMotore.arcEvitabilitaAvPl()
                        ArCriticitaDestinazione.arcFrequenzaFrPl = ArCriticitaMotore.arcFrequenzaFrPl()
                        ArCriticitaDestinazione.arcGravitaSePl = ArCriticitaMotore.arcGravitaSePl()
                        ArCriticitaDestinazione.arcProbabilitaPrPl = ArCriticitaMotore.arcProbabilitaPrPl()
                        ArCriticitaDestinazione.arcEvitabilitaAvSil = ArCriticitaMotore.arcEvitabilitaAvSil()
                        ArCriticitaDestinazione.arcFrequenzaFrSil = ArCriticitaMotore.arcFrequenzaFrSil()
                        ArCriticitaDestinazione.arcGravitaSeSil = ArCriticitaMotore.arcGravitaSeSil()
                        ArCriticitaDestinazione.arcProbabilitaPrSil = ArCriticitaMotore.arcProbabilitaPrSil()
                        ArCriticitaDestinazione.arcTempIntA = ArCriticitaMotore.arcTempIntA()
                        ArCriticitaDestinazione.arcTempIntB = ArCriticitaMotore.arcTempIntB()
                        ArCriticitaDestinazione.arcTempIntC = ArCriticitaMotore.arcTempIntC()
                        ArCriticitaDestinazione.arcTempIntD = ArCriticitaMotore.arcTempIntD()
                        ArCriticitaDestinazione.arcTempIntE = ArCriticitaMotore.arcTempIntE()
                        ArCriticitaDestinazione.arcTempStrA = ArCriticitaMotore.arcTempStrA()
                        ArCriticitaDestinazione.arcTempStrB = ArCriticitaMotore.arcTempStrB()
                        ArCriticitaDestinazione.arcTempStrC = ArCriticitaMotore.arcTempStrC()
                        ArCriticitaDestinazione.arcTempStrD = ArCriticitaMotore.arcTempStrD()
                        ArCriticitaDestinazione.arcTempStrE = ArCriticitaMotore.arcTempStrE()
                        cnxSalvataggioDestinazione.dsSalvataggio.ArCriticita.AddArCriticitaRow(ArCriticitaDestinazione)
                        cnxSalvataggioDestinazione.daArCriticita.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArCriticita)
                        cnxSalvataggioDestinazione.dsSalvataggio.ArCriticita.AcceptChanges()
                    Next
                    'ArCriticita - FINE ELABORAZIONE

                    'ArCriticitaTipologia - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.ArCriticitaTipologia.Clear()
                    ' Each tipology row pairs a comma code with one actTipo value; a comma can
                    ' have several.
                    cnxSalvataggio.daArCriticitaTipologiaComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daArCriticitaTipologiaComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArCriticitaTipologia)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArCriticitaTipologia.Count - 1
                        Dim ArCriticitaTipologiaMotore As XSalvataggio.ArCriticitaTipologiaRow
                        Dim ArCriticitaTipologiaDestinazione As XSalvataggio.ArCriticitaTipologiaRow
                        ArCriticitaTipologiaMotore = cnxSalvataggio.dsSalvataggio.ArCriticitaTipologia.Item(pos3)
                        ArCriticitaTipologiaDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArCriticitaTipologia.NewArCriticitaTipologiaRow
                        ArCriticitaTipologiaDestinazione.actTipo = ArCriticitaTipologiaMotore.actTipo
                        ArCriticitaTipologiaDestinazione.comCodice = ArCriticitaTipologiaMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.ArCriticitaTipologia.AddArCriticitaTipologiaRow(ArCriticitaTipologiaDestinazione)
                        cnxSalvataggioDestinazione.daArCriticitaTipologia.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArCriticitaTipologia)
                        cnxSalvataggioDestinazione.dsSalvataggio.ArCriticitaTipologia.AcceptChanges()
                    Next
                    'ArCriticitaTipologia - FINE ELABORAZIONE

                    'ArImmagini - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.ArImmagini.Clear()
                    ' Image rows keep their ariId, order, caption, file and path as stored; only
                    ' these row fields are copied.
                    cnxSalvataggio.daArImmaginiComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daArImmaginiComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArImmagini)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArImmagini.Count - 1
                        Dim ArImmaginiMotore As XSalvataggio.ArImmaginiRow
                        Dim ArImmaginiDestinazione As XSalvataggio.ArImmaginiRow
                        ArImmaginiMotore = cnxSalvataggio.dsSalvataggio.ArImmagini.Item(pos3)
                        ArImmaginiDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArImmagini.NewArImmaginiRow
                        ArImmaginiDestinazione.ariDidascalia = ArImmaginiMotore.ariDidascalia
                        ArImmaginiDestinazione.ariFile = ArImmaginiMotore.ariFile
                        ArImmaginiDestinazione.ariId = ArImmaginiMotore.ariId
                        ArImmaginiDestinazione.ariOrdine = ArImmaginiMotore.ariOrdine
                        ArImmaginiDestinazione.ariPercorso = ArImmaginiMotore.ariPercorso
                        ArImmaginiDestinazione.comCodice = ArImmaginiMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.ArImmagini.AddArImmaginiRow(ArImmaginiDestinazione)
                        cnxSalvataggioDestinazione.daArImmagini.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArImmagini)
                        cnxSalvataggioDestinazione.dsSalvataggio.ArImmagini.AcceptChanges()
                    Next
                    'ArImmagini - FINE ELABORAZIONE

                    'ArRiepilogo - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.ArRiepilogo.Clear()
                    ' Summary rows carry the stored result, status, forcing and exclusion values
                    ' for the comma; nothing is recomputed during conversion.
                    cnxSalvataggio.daArRiepilogoComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daArRiepilogoComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArRiepilogo)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArRiepilogo.Count - 1
                        Dim ArRiepilogoMotore As XSalvataggio.ArRiepilogoRow
                        Dim ArRiepilogoDestinazione As XSalvataggio.ArRiepilogoRow
                        ArRiepilogoMotore = cnxSalvataggio.dsSalvataggio.ArRiepilogo.Item(pos3)
                        ArRiepilogoDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArRiepilogo.NewArRiepilogoRow
                        ArRiepilogoDestinazione.arrEsclusioneVA = ArRiepilogoMotore.arrEsclusioneVA
                        ArRiepilogoDestinazione.arrForzatura = ArRiepilogoMotore.arrForzatura
                        ArRiepilogoDestinazione.arrRisultato = ArRiepilogoMotore.arrRisultato
                        ArRiepilogoDestinazione.arrStato = ArRiepilogoMotore.arrStato
                        ArRiepilogoDestinazione.comCodice = ArRiepilogoMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.ArRiepilogo.AddArRiepilogoRow(ArRiepilogoDestinazione)
                        cnxSalvataggioDestinazione.daArRiepilogo.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArRiepilogo)
                        cnxSalvataggioDestinazione.dsSalvataggio.ArRiepilogo.AcceptChanges()
                    Next
                    'ArRiepilogo - FINE ELABORAZIONE

                    'ArValutazione - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.ArValutazione.Clear()
                    ' Evaluation rows keep their arvId and order along with the three stored
                    ' values.
                    cnxSalvataggio.daArValutazioneComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daArValutazioneComCodice.Fill(cnxSalvataggio.dsSalvataggio.ArValutazione)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.ArValutazione.Count - 1
                        Dim ArValutazioneMotore As XSalvataggio.ArValutazioneRow
                        Dim ArValutazioneDestinazione As XSalvataggio.ArValutazioneRow
                        ArValutazioneMotore = cnxSalvataggio.dsSalvataggio.ArValutazione.Item(pos3)
                        ArValutazioneDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.ArValutazione.NewArValutazioneRow
                        ArValutazioneDestinazione.arvCO = ArValutazioneMotore.arvCO
                        ArValutazioneDestinazione.arvId = ArValutazioneMotore.arvId
                        ArValutazioneDestinazione.arvNA = ArValutazioneMotore.arvNA
                        ArValutazioneDestinazione.arvNC = ArValutazioneMotore.arvNC
                        ArValutazioneDestinazione.arvOrdine = ArValutazioneMotore.arvOrdine
                        ArValutazioneDestinazione.comCodice = ArValutazioneMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.ArValutazione.AddArValutazioneRow(ArValutazioneDestinazione)
                        cnxSalvataggioDestinazione.daArValutazione.Update(cnxSalvataggioDestinazione.dsSalvataggio.ArValutazione)
                        cnxSalvataggioDestinazione.dsSalvataggio.ArValutazione.AcceptChanges()
                    Next
                    'ArValutazione - FINE ELABORAZIONE

                    '***** FINE ELABORAZIONE VALUTAZIONE RAPIDA *****

                    '***** ACCORPAMENTO MATRICE DOCUMENTAZIONE TECNICA / VALUTAZIONE DI RISCHIO CONFORME MODIFICATA SOLO SE COMMA COMPILATO *****

                    'FtAllegati - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.FtAllegati.Clear()
                    ' Each attachment row keeps its id, number, identifier, order and text fields
                    ' as stored in the source.
                    cnxSalvataggio.daFtAllegatiComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daFtAllegatiComCodice.Fill(cnxSalvataggio.dsSalvataggio.FtAllegati)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.FtAllegati.Count - 1
                        Dim FtAllegatoMotore As XSalvataggio.FtAllegatiRow
                        Dim FtAllegatoDestinazione As XSalvataggio.FtAllegatiRow
                        FtAllegatoMotore = cnxSalvataggio.dsSalvataggio.FtAllegati.Item(pos3)
                        FtAllegatoDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.FtAllegati.NewFtAllegatiRow
                        FtAllegatoDestinazione.comCodice = FtAllegatoMotore.comCodice
                        FtAllegatoDestinazione.ftaCollocazione = FtAllegatoMotore.ftaCollocazione
                        FtAllegatoDestinazione.ftaContenuto = FtAllegatoMotore.ftaContenuto
                        FtAllegatoDestinazione.ftaDenominazione = FtAllegatoMotore.ftaDenominazione
                        FtAllegatoDestinazione.ftaId = FtAllegatoMotore.ftaId
                        FtAllegatoDestinazione.ftaIdentificativo = FtAllegatoMotore.ftaIdentificativo
                        FtAllegatoDestinazione.ftaNumero = FtAllegatoMotore.ftaNumero
                        FtAllegatoDestinazione.ftaOrdine = FtAllegatoMotore.ftaOrdine
                        cnxSalvataggioDestinazione.dsSalvataggio.FtAllegati.AddFtAllegatiRow(FtAllegatoDestinazione)
                        cnxSalvataggioDestinazione.daFtAllegati.Update(cnxSalvataggioDestinazione.dsSalvataggio.FtAllegati)
                        cnxSalvataggioDestinazione.dsSalvataggio.FtAllegati.AcceptChanges()
                    Next
                    'FtAllegati - FINE ELABORAZIONE

                    'FtImmagini - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.FtImmagini.Clear()
                    ' Same handling as the risk-analysis images: the row fields, including ftiId,
                    ' file and path, are copied as stored.
                    cnxSalvataggio.daFtImmaginiComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daFtImmaginiComCodice.Fill(cnxSalvataggio.dsSalvataggio.FtImmagini)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.FtImmagini.Count - 1
                        Dim FtImmaginiMotore As XSalvataggio.FtImmaginiRow
                        Dim FtImmaginiDestinazione As XSalvataggio.FtImmaginiRow
                        FtImmaginiMotore = cnxSalvataggio.dsSalvataggio.FtImmagini.Item(pos3)
                        FtImmaginiDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.FtImmagini.NewFtImmaginiRow
                        FtImmaginiDestinazione.ftiDidascalia = FtImmaginiMotore.ftiDidascalia
                        FtImmaginiDestinazione.ftiFile = FtImmaginiMotore.ftiFile
                        FtImmaginiDestinazione.ftiId = FtImmaginiMotore.ftiId
                        FtImmaginiDestinazione.ftiOrdine = FtImmaginiMotore.ftiOrdine
                        FtImmaginiDestinazione.ftiPercorso = FtImmaginiMotore.ftiPercorso
                        FtImmaginiDestinazione.comCodice = FtImmaginiMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.FtImmagini.AddFtImmaginiRow(FtImmaginiDestinazione)
                        cnxSalvataggioDestinazione.daFtImmagini.Update(cnxSalvataggioDestinazione.dsSalvataggio.FtImmagini)
                        cnxSalvataggioDestinazione.dsSalvataggio.FtImmagini.AcceptChanges()
                    Next
                    'FtImmagini - FINE ELABORAZIONE

                    'FtRiepilogo - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.FtRiepilogo.Clear()
                    ' Only result, status and comma code exist in this summary table, and all
                    ' three are copied.
                    cnxSalvataggio.daFtRiepilogoComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daFtRiepilogoComCodice.Fill(cnxSalvataggio.dsSalvataggio.FtRiepilogo)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.FtRiepilogo.Count - 1
                        Dim FtRiepilogoMotore As XSalvataggio.FtRiepilogoRow
                        Dim FtRiepilogoDestinazione As XSalvataggio.FtRiepilogoRow
                        FtRiepilogoMotore = cnxSalvataggio.dsSalvataggio.FtRiepilogo.Item(pos3)
                        FtRiepilogoDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.FtRiepilogo.NewFtRiepilogoRow
                        FtRiepilogoDestinazione.ftrRisultato = FtRiepilogoMotore.ftrRisultato
                        FtRiepilogoDestinazione.ftrStato = FtRiepilogoMotore.ftrStato
                        FtRiepilogoDestinazione.comCodice = FtRiepilogoMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.FtRiepilogo.AddFtRiepilogoRow(FtRiepilogoDestinazione)
                        cnxSalvataggioDestinazione.daFtRiepilogo.Update(cnxSalvataggioDestinazione.dsSalvataggio.FtRiepilogo)
                        cnxSalvataggioDestinazione.dsSalvataggio.FtRiepilogo.AcceptChanges()
                    Next
                    'FtRiepilogo - FINE ELABORAZIONE

                    'FtValutazione - INIZIO ELABORAZIONE
                    cnxSalvataggio.dsSalvataggio.FtValutazione.Clear()
                    ' The last per-comma table; after it the loop moves to the next comma, and an
                    ' empty result is returned once every comma is done.
                    cnxSalvataggio.daFtValutazioneComCodice.SelectCommand.Parameters.Item("comCodice").Value = arComCodice
                    cnxSalvataggio.daFtValutazioneComCodice.Fill(cnxSalvataggio.dsSalvataggio.FtValutazione)
                    For pos3 As Integer = 0 To cnxSalvataggio.dsSalvataggio.FtValutazione.Count - 1
                        Dim FtValutazioneMotore As XSalvataggio.FtValutazioneRow
                        Dim FtValutazioneDestinazione As XSalvataggio.FtValutazioneRow
                        FtValutazioneMotore = cnxSalvataggio.dsSalvataggio.FtValutazione.Item(pos3)
                        FtValutazioneDestinazione = cnxSalvataggioDestinazione.dsSalvataggio.FtValutazione.NewFtValutazioneRow
                        FtValutazioneDestinazione.ftvCO = FtValutazioneMotore.ftvCO
                        FtValutazioneDestinazione.ftvEC = FtValutazioneMotore.ftvEC
                        FtValutazioneDestinazione.ftvId = FtValutazioneMotore.ftvId
                        FtValutazioneDestinazione.ftvMA = FtValutazioneMotore.ftvMA
                        FtValutazioneDestinazione.ftvOrdine = FtValutazioneMotore.ftvOrdine
                        FtValutazioneDestinazione.comCodice = FtValutazioneMotore.comCodice
                        cnxSalvataggioDestinazione.dsSalvataggio.FtValutazione.AddFtValutazioneRow(FtValutazioneDestinazione)
                        cnxSalvataggioDestinazione.daFtValutazione.Update(cnxSalvataggioDestinazione.dsSalvataggio.FtValutazione)
                        cnxSalvataggioDestinazione.dsSalvataggio.FtValutazione.AcceptChanges()
                    Next
                    'FtValutazione - FINE ELABORAZIONE

                    '***** FINE ACCORPAMENTO MATRICE DOCUMENTAZIONE TECNICA / VALUTAZIONE DI RISCHIO CONFORME MODIFICATA SOLO SE COMMA COMPILATO *****

                End If
            Next
            '***************************************** FINE ELABORAZIONE FILE *****************************************

        Catch ex As Exception
            ' Any exception above, whether a failed Fill or Update, a null column or a failed file
            ' copy, ends up as this one message; the caller logs it and leaves the destination
            ' file where it is.
            ConversioneDocumento = "Si è verificato un errore non previsto durante il processo di Conversione"
        End Try

    End Function

    'Procedura che setta tutto lo stato UI per l'avvio della conversione
    Private Sub StatoUIAvviaConversione()
        Try
            ' Raising the running flag before any DoEvents is what makes the Closing handler
            ' refuse a close mid-run; lowering the cancel flag drops any request left from an
            ' earlier run. Cancel, Back and Start are disabled so the user cannot change step or
            ' start a second run while the first one is pumping messages.
            statoConversione.conEsecuzioneConversioneInCorso = True
            statoConversione.conEsecuzioneConversioneInCorsoAnnullata = False
            btnAnnulla.Enabled = False
            btnIndietro.Enabled = False
            btnAvviaOperazione.Enabled = False
            btnAnnullaOperazione.Enabled = True
            ' Log and bar start empty for each run, so the first log line is written without a
            ' leading line break.
            txtLog.Text = ""
            ProgressBarOperazione.Value = 0
        Catch ex As Exception
        End Try
    End Sub

    'Procedura che setta tutto lo stato UI per il fermo della conversione
    Private Sub StatoUIFermaConversione()
        Try
            ' Used for every failed or cancelled run: both flags go down, and navigation and Start
            ' come back so the user can correct the paths and retry; Forward and Finish are not
            ' touched.
            statoConversione.conEsecuzioneConversioneInCorso = False
            statoConversione.conEsecuzioneConversioneInCorsoAnnullata = False
            btnAnnulla.Enabled = True
            btnIndietro.Enabled = True
            btnAvviaOperazione.Enabled = True
            btnAnnullaOperazione.Enabled = False
            ProgressBarOperazione.Value = 0
        Catch ex As Exception
        End Try
    End Sub

    'Procedura che setta tutto lo stato UI per la fine della conversione
    Private Sub StatoUIFineConversione()
        Try
            ' After success only Finish stays usable; Cancel, Back and Start are disabled, so the
            ' converted file cannot be produced twice from this form instance.
            statoConversione.conEsecuzioneConversioneInCorso = False
            statoConversione.conEsecuzioneConversioneInCorsoAnnullata = False
            btnAnnulla.Enabled = False
            btnIndietro.Enabled = False
            btnAvviaOperazione.Enabled = False
            btnAnnullaOperazione.Enabled = False
            btnFine.Enabled = True
            ProgressBarOperazione.Value = 0
        Catch ex As Exception
        End Try
    End Sub

    'Funzione che ver ifica gli elementi per l'assemblaggio della frase di conversione del documento
    Private Function ControlloElementiConversione() As String

        'Verifica elementi di destinazione della conversione
        ControlloElementiConversione = ""
        ' Collects every problem instead of stopping at the first, each prefixed by a line break,
        ' so the result is empty only when all checks pass; with both paths empty, for example, it
        ' holds two messages.
        Try

            'File da convertire non selezionato
            If statoConversione.conFileOrigine = "" Then
                ControlloElementiConversione = ControlloElementiConversione & System.Environment.NewLine & "Si è verificato un errore durante il processo, non è stato selezionato il file da convertire"
            End If

            'File da salvare non selezionato
            If statoConversione.conFileDestinazione = "" Then
                ControlloElementiConversione = ControlloElementiConversione & System.Environment.NewLine & "Si è verificato un errore durante il processo, non è stato selezionato il file convertito da salvare"
            End If

            'File sorgente non esiste
            If statoConversione.conFileOrigine <> "" Then
                ' The existence test runs only for a non-empty path, so an empty source gives just
                ' the not-selected message.
                If Not ClassMain.FileExist(statoConversione.conFileOrigine) Then
                    ControlloElementiConversione = ControlloElementiConversione & System.Environment.NewLine & "Si è verificato un errore durante il processo, il file selezionato per la conversione non è stato trovato"
                End If
            End If

            'Confronto File Origine con file destinazione
            If statoConversione.conFileOrigine <> "" And statoConversione.conFileDestinazione <> "" And ControlloElementiConversione = "" Then
                ' Runs only when nothing else has failed. The paths are compared as text ignoring
                ' case, so C:\Doc\a.pmn and c:\doc\A.PMN count as one file and the run is refused
                ' before the template copy could overwrite the source.
                If String.Equals(statoConversione.conFileOrigine, statoConversione.conFileDestinazione, StringComparison.OrdinalIgnoreCase) Then
                    ControlloElementiConversione = ControlloElementiConversione & System.Environment.NewLine & "Si è verificato un errore durante il processo, il file selezionato per la conversione corrisponde al file da corvertire"
                End If
            End If

        Catch ex As Exception
            ' An unexpected failure adds its own message, so the caller still gets a non-empty
            ' result and stops.
            ControlloElementiConversione = ControlloElementiConversione & System.Environment.NewLine & "Si è verificato un errore durante il processo, non è stato possibile verificare i parametri per la Conversione"
        End Try

    End Function

    'Funzione che scrive un valore all'interno della casella di testo txtLog
    Private Sub ScriviLog(ByVal dato As String)
        Try

            ' The first message goes in without a leading line break; later ones are appended on a
            ' new line.
            If txtLog.Text = "" Then
                txtLog.Text = dato
            Else
                txtLog.Text = txtLog.Text & System.Environment.NewLine & dato
            End If

            'aggiorna scorrimento
            If txtLog.TextLength <> 0 Then
                ' Putting the caret at the end and scrolling to it keeps the newest line in view.
                txtLog.Select(txtLog.TextLength, 1)
                txtLog.ScrollToCaret()
            End If
            ' Yielding here repaints the log and lets a pending cancel click be processed, so log
            ' writes inside the conversion also act as chances to cancel.
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " FUNZIONI "

    'Funzione che carica i dati di salvataggio in riferimento ad un modulo di salvataggio
    Private Function CaricaDatiModuloSalvataggio(ByVal filesalvataggio As String) As ClassMain.StrModuliSalvataggio
        ' Every field starts empty or zero and is filled only from a DatiModulo row whose dmtipo
        ' is MODULOSALVATAGGIO. An empty path, a missing file, a file without such a row or any
        ' read error all give back the empty structure, and its blank tipo makes the caller reject
        ' the file.
        Try
            'inizializza valori dello struttura
            CaricaDatiModuloSalvataggio.lingua = ""
            CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = ""
            CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ""
            CaricaDatiModuloSalvataggio.schema = 0
            CaricaDatiModuloSalvataggio.software = ""
            CaricaDatiModuloSalvataggio.tipo = ""
            CaricaDatiModuloSalvataggio.versione = 0

            'acquisisce i dati
            If filesalvataggio <> "" And System.IO.File.Exists(filesalvataggio) Then

                Dim cnn As System.Data.OleDb.OleDbConnection
                ' Opened with Share Deny Write, so no other process can write to the file while
                ' its header row is being read.
                cnn = New System.Data.OleDb.OleDbConnection(ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + filesalvataggio + ";Jet OLEDB:Database Password=;Mode=Share Deny Write;"))
                Dim cmd As New System.Data.OleDb.OleDbCommand
                cmd.Connection = cnn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select * from DatiModulo where dmtipo = 'MODULOSALVATAGGIO'"
                Dim reader As System.Data.OleDb.OleDbDataReader = Nothing
                Try
                    'esegue connessione e carica dati
                    cmd.Connection.Open()
                    reader = cmd.ExecuteReader
                    ' If several rows match, each one overwrites the fields set by the previous
                    ' one, so the last row read wins.
                    While reader.Read
                        CaricaDatiModuloSalvataggio.lingua = reader.Item("dmLingua").ToString
                        CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = filesalvataggio
                        ' DirectCast needs the column to hold an Integer already; any other type
                        ' throws, and the catch below resets every field.
                        CaricaDatiModuloSalvataggio.schema = DirectCast(reader.Item("dmSchema"), Integer)
                        CaricaDatiModuloSalvataggio.software = reader.Item("dmSoftware").ToString
                        CaricaDatiModuloSalvataggio.tipo = reader.Item("dmTipo").ToString
                        CaricaDatiModuloSalvataggio.versione = DirectCast(reader.Item("dmVersione"), Integer)
                        'assegna percorso di destinazione della directory dei dataset
                        If ClassMain.ScorporaFilePercorso(filesalvataggio, 1) <> "" And ClassMain.ScorporaFilePercorso(filesalvataggio, 2) <> "" Then
                            CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ClassMain.ScorporaFilePercorso(filesalvataggio, 2) + "\" + ClassMain.ScorporaFilePercorso(filesalvataggio, 1) + "_ds"
                        End If
                    End While
                    ' Exit Function inside the Try still runs the Finally block, so the reader and
                    ' connection are closed on success as well as on error.
                    Exit Function
                Catch ex As Exception
                    CaricaDatiModuloSalvataggio.lingua = ""
                    CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = ""
                    CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ""
                    CaricaDatiModuloSalvataggio.schema = 0
                    CaricaDatiModuloSalvataggio.software = ""
                    CaricaDatiModuloSalvataggio.tipo = ""
                    CaricaDatiModuloSalvataggio.versione = 0
                    Exit Function
                Finally
                    ' The reader stays Nothing if Open or ExecuteReader failed, so it is tested
                    ' before being closed.
                    If Not IsNothing(reader) Then
                        reader.Close()
                    End If
                    ' Closing depends on the connection's state, so a connection that never opened
                    ' is left alone.
                    If cmd.Connection.State = ConnectionState.Open Then
                        cmd.Connection.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            CaricaDatiModuloSalvataggio.lingua = ""
            CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = ""
            CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ""
            CaricaDatiModuloSalvataggio.schema = 0
            CaricaDatiModuloSalvataggio.software = ""
            CaricaDatiModuloSalvataggio.tipo = ""
            CaricaDatiModuloSalvataggio.versione = 0
        End Try

    End Function

    'Funzione che verifica se un modulo valutativo corrispondente ad una versione esiste
    Private Function VerificaDisponibilitaModuloValutativoCorrispondente(ByVal versione As Integer) As Integer

        ' Returns 1 when some installed module has exactly the given version and 0 otherwise,
        ' including for an empty list or after an exception; the loop does not stop at the first
        ' match, which does not change the result.
        VerificaDisponibilitaModuloValutativoCorrispondente = 0

        Try
            'Controlli di integrità
            If ClassMain.Moduli.Count = 0 Then
                Exit Function
            End If

            'verifica presenza modulo corrispondente alla versione
            Dim i As Integer
            Dim modulo As ClassMain.StrModuliValutativi
            For i = 0 To ClassMain.Moduli.Count - 1
                modulo = ClassMain.Moduli.Item(i)
                If modulo.versione = versione Then
                    VerificaDisponibilitaModuloValutativoCorrispondente = 1
                End If
            Next

        Catch ex As Exception
            VerificaDisponibilitaModuloValutativoCorrispondente = 0
        End Try

    End Function

    'Funzione che verifica che il file sia compatibile con la lingua e la versione dello schema del modulo docc salvataggio
    Private Function VerificaCorrispondenzaSoftwareLinguaSchema(ByVal nomeSoftware As String, ByVal versioneSchemaModuliSalvataggio As Integer, ByVal linguaApplicazione As String) As Integer
        Try
            ' All three values must match the application's preset settings exactly: a document
            ' with the same software and schema but another language returns 0. The string
            ' comparisons use VB's = operator and so follow the project's Option Compare setting.
            VerificaCorrispondenzaSoftwareLinguaSchema = 0
            If ClassMain.AppPreImpostazioni.nomeSoftware = nomeSoftware And ClassMain.AppPreImpostazioni.versioneSchemaModuliSalvataggio = versioneSchemaModuliSalvataggio And ClassMain.AppPreImpostazioni.linguaApplicazione = linguaApplicazione Then
                VerificaCorrispondenzaSoftwareLinguaSchema = 1
            End If
        Catch ex As Exception
            VerificaCorrispondenzaSoftwareLinguaSchema = 0
        End Try
    End Function

    'Funzione che restituisce il modulo valutativo della versione corrispondente a quella cercata
    Private Function GetModuloValutativoCorrispondente(ByVal versione As Integer) As ClassMain.StrModuliValutativi

        ' Stays Nothing when the list is empty or no version matches; the loop keeps the last
        ' matching module, so with duplicate versions the later entry in ClassMain.Moduli is
        ' returned.
        GetModuloValutativoCorrispondente = Nothing

        Try

            'Controlli di integrità
            If ClassMain.Moduli.Count = 0 Then
                Exit Function
            End If

            'verifica presenza modulo corrispondente alla versione
            Dim i As Integer
            Dim modulo As ClassMain.StrModuliValutativi
            For i = 0 To ClassMain.Moduli.Count - 1
                modulo = ClassMain.Moduli.Item(i)
                If modulo.versione = versione Then
                    GetModuloValutativoCorrispondente = modulo
                End If
            Next

        Catch ex As Exception
            GetModuloValutativoCorrispondente = Nothing
        End Try

    End Function

#End Region

End Class
