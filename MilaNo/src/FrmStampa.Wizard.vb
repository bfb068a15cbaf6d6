' Drives a five-step print wizard that collects a report type, target file and options, then runs
' the chosen report and saves it as a file. statoStampa is the shared record: InizializzaStampa
' fills it with defaults and pushes them into the controls, and ControllerWizard shows one tab per
' step value. On step 5, AssegnaParametriStampa copies the controls back into statoStampa.
' AvviaProcessoStampa validates the target, dispatches to a report routine, checks for user
' cancellation, and writes the accumulated StringBuilder sb to disk. The StatoUI* methods switch
' the buttons between idle, running and finished, and ScriviLog appends progress text while
' pumping pending window messages.
Imports System.IO
Imports System.Text

Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form

    'dichiarazione variabili modulo

#Region "gestione window form"

    ''' <summary>
    ''' InizializzaStampa must run before ControllerWizard, because the controller reads
    ''' staSequenzaWizard, which is set to 1 only during initialisation.
    ''' </summary>
    Private Sub FrmStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InizializzaStampa()
        ControllerWizard()

    End Sub
    ''' <summary>
    ''' A raised flag cancels one close request and is cleared. Back and Next carry no dialog result,
    ''' so they never close the form.
    ''' </summary>
    Private Sub FrmStampa_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If flagannullachiusuraform = True Then
            e.Cancel = True
            flagannullachiusuraform = False
        End If
        'se è in corso la stampa non chiudo la window form
        If statoStampa.staEsecuzioneStampaInCorso = True Then
            ' ScriviLog calls Application.DoEvents, so a close request can be processed while
            ' AvviaProcessoStampa is still running. Cancelling it keeps the form and its controls
            ' alive until the run returns; the flag is also cleared so it cannot block a later
            ' close.
            e.Cancel = True
            flagannullachiusuraform = False
        End If

    End Sub

#End Region

#Region "gestione pulsanti form"

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        Try
            ' Clearing the flag first lets this close go through unless a print is in progress.
            flagannullachiusuraform = False
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        Try
            ' There is no range check here; the value stays within 1..5 only because
            ' ControllerWizard disables Indietro on step 1 and Avanti on step 5.
            statoStampa.staSequenzaWizard = statoStampa.staSequenzaWizard - 1
            ControllerWizard()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        Try
            statoStampa.staSequenzaWizard = statoStampa.staSequenzaWizard + 1
            ControllerWizard()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnFine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFine.Click

        Try
            ' Fine is enabled only by StatoUIFineStampa, after a run that completed without
            ' errors.
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnSfogliaFileStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFileStampa.Click

        Try
            ' A cancelled or failed dialog returns an empty string, and that empty string replaces
            ' any path already typed in txtFile.
            txtFile.Text = SelezioneFileSalvataggio()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnAvviaStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaStampa.Click

        Try
            AvviaProcessoStampa()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnAnnullaStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnullaStampa.Click

        Try
            ' This only raises the flag. AvviaProcessoStampa checks it after the report routine
            ' returns and then stops before writing the file.
            statoStampa.staEsecuzioneStampaInCorsoAnnullata = True
            Me.btnAnnullaStampa.Enabled = False
        Catch ex As Exception
            ' If setting the flag failed, the button is re-enabled so the user can try again.
            Me.btnAnnullaStampa.Enabled = True
        End Try

    End Sub

#End Region

#Region "inizializzazione e controller"

    ''' <summary>
    ''' Resets statoStampa to its defaults for a new wizard session. This includes
    ''' staControlloFilesEseguito, so the file check on step 2 runs again. The defaults are then
    ''' mirrored into the radio buttons and checkboxes.
    ''' </summary>
    Private Sub InizializzaStampa()

        Try
            'memorizzo stato stampa - pagina1
            statoStampa.staTipo = "AR"
            statoStampa.staTipoDescrizione = "Analisi dei Rischi"
            'memorizzo stato stampa - pagina2
            statoStampa.staSequenzaWizard = 1
            'memorizzo stato stampa - pagina3
            statoStampa.staFile = ""
            'memorizzo stato stampa - pagina4
            statoStampa.staEsecuzioneStampaInCorso = False
            statoStampa.staEsecuzioneStampaInCorsoAnnullata = False
            statoStampa.staControlloFilesEseguito = False
            'memorizzo stato stampa - pagina5
            statoStampa.staFontStampa = "times"
            ' The open-file checkbox defaults to checked only when the showFileStampa preference
            ' equals 1; any other value leaves it unchecked.
            If ClassMain.AppPreferenze.showFileStampa = 1 Then
                statoStampa.staApriFile = True
            Else
                statoStampa.staApriFile = False
            End If
            statoStampa.staApriCartella = False

            'seleziono tipo stampa
            SelezionaTipoStampa()
            'seleziono opzioni stampa
            SelezionaOpzioniStampa()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Hides every tab, then shows the tab at index staSequenzaWizard - 1 and sets the navigation
    ''' buttons for that step. A step value outside 1..5 matches no case and leaves all tabs hidden.
    ''' </summary>
    Private Sub ControllerWizard()

        Dim i As Integer
        'verifico la pagina da visualizzare
        'procedo prima ad invisibility di tutte le pagine
        Try
            ' Every tab is hidden first so that only the tab for the current step remains visible.
            For i = 0 To Me.utcStampa.Tabs.Count - 1
                Me.utcStampa.Tabs(i).Visible = False
            Next

            'poi selezioni la visibilità in base alla sequenza del wizard
            Select Case statoStampa.staSequenzaWizard
                Case 1
                    Me.utcStampa.Tabs(0).Visible = True
                    Me.btnIndietro.Enabled = False
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                Case 2
                    Me.utcStampa.Tabs(1).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                    'esegui controllo file
                    If statoStampa.staControlloFilesEseguito = False Then
                        ' The file check runs once per session, on the first arrival at step 2.
                        ' Going back and forward again reuses the stored result in
                        ' ClassMain.esitoControlloFiles.
                        ClassMain.ControlloFiles(False)
                        statoStampa.staControlloFilesEseguito = True
                    End If
                    ' The label text set here is later copied into the summary on step 5.
                    If ClassMain.esitoControlloFiles = True Then
                        'nessun errore rilevato sul controllo files
                        lblControlloFiles.Text = "Nessun errore rilevato"
                    Else
                        lblControlloFiles.BackColor = Color.Red
                        lblControlloFiles.Text = "Sono stati rilevati errori nel controllo files"
                    End If
                Case 3
                    Me.utcStampa.Tabs(2).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                Case 4
                    Me.utcStampa.Tabs(3).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                Case 5
                    Me.utcStampa.Tabs(4).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = False
                    Me.btnAvviaStampa.Enabled = True
                    Me.btnAnnullaStampa.Enabled = False
                    Me.btnFine.Enabled = False
                    ' Controls are copied into statoStampa before the summary is built, so
                    ' AvviaProcessoStampa works with what the user chose on the earlier tabs.
                    AssegnaParametriStampa()
                    'visualizzo informazioni di riepilogo
                    MostraInformazionidiRiepilogo()
            End Select

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Reads the wizard controls into statoStampa. Each group is tested option by option. If no
    ''' type radio button is checked, staTipo and its description keep their previous values, and
    ''' the font likewise stays unchanged when neither font option is checked.
    ''' </summary>
    Private Sub AssegnaParametriStampa()

        Try
            'effettuo assegnazione tipo stampa
            If Me.rdbAR.Checked = True Then
                statoStampa.staTipo = "AR"
                statoStampa.staTipoDescrizione = "Analisi dei Rischi"
            End If
            If Me.rdbAC.Checked = True Then
                statoStampa.staTipo = "AC"
                statoStampa.staTipoDescrizione = "Valutazione Stima Riduzione dei Rischi"
            End If
            If Me.rdbVR.Checked = True Then
                statoStampa.staTipo = "VR"
                statoStampa.staTipoDescrizione = "Valutazione Stima Riduzione dei Rischi Completa"
            End If
            If Me.rdbFT.Checked = True Then
                statoStampa.staTipo = "FT"
                statoStampa.staTipoDescrizione = "Fascicolo Tecnico"
            End If
            If Me.rdbTD.Checked = True Then
                statoStampa.staTipo = "TD"
                statoStampa.staTipoDescrizione = "ToDo List"
            End If

            'effettuo l'assegnazione file stampa
            statoStampa.staFile = Me.txtFile.Text

            'effettuo assegnazione font stampa
            If Me.rdbFontTimes.Checked = True Then
                statoStampa.staFontStampa = "times"
            End If
            If Me.rdbFontArial.Checked = True Then
                statoStampa.staFontStampa = "arial"
            End If

            'effettuo assegnazione apri file
            If Me.chkApriFile.Checked = True Then
                statoStampa.staApriFile = True
            Else
                statoStampa.staApriFile = False
            End If

            'effettuo assegnazione apri cartella
            If Me.chkApriCartella.Checked = True Then
                statoStampa.staApriCartella = True
            Else
                statoStampa.staApriCartella = False
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Builds the summary text from the controls rather than from statoStampa. It covers the type
    ''' line, the file path and the file-check result, each block separated by a blank line. On any
    ''' error the label is cleared.
    ''' </summary>
    Private Sub MostraInformazionidiRiepilogo()

        Try
            'prelevo informazioni sul tipo stampa
            Me.lblRiepilogo.Text = ""
            ' Only a checked radio button adds its line; with none checked, the summary starts
            ' directly at the file line.
            If rdbAR.Checked = True Then Me.lblRiepilogo.Text = Me.lblRiepilogo.Text & "Tipo Stampa: Analisi dei Rischi" & Environment.NewLine & Environment.NewLine
            If rdbAC.Checked = True Then Me.lblRiepilogo.Text = Me.lblRiepilogo.Text & "Tipo Stampa: Valutazione Stima Riduzione dei Rischi" & Environment.NewLine & Environment.NewLine
            If rdbVR.Checked = True Then Me.lblRiepilogo.Text = Me.lblRiepilogo.Text & "Tipo Stampa: Valutazione Stima Riduzione dei Rischi Completa" & Environment.NewLine & Environment.NewLine
            If rdbFT.Checked = True Then Me.lblRiepilogo.Text = Me.lblRiepilogo.Text & "Tipo Stampa: Fascicolo Tecnico" & Environment.NewLine & Environment.NewLine
            If rdbTD.Checked = True Then Me.lblRiepilogo.Text = Me.lblRiepilogo.Text & "Tipo Stampa: ToDo List" & Environment.NewLine & Environment.NewLine
            'prelevo informazioni sul file di stampa
            Me.lblRiepilogo.Text = Me.lblRiepilogo.Text & "File Stampa: " & Me.txtFile.Text & Environment.NewLine & Environment.NewLine
            'prelevo informazioni sul controllo files
            Me.lblRiepilogo.Text = Me.lblRiepilogo.Text & "Controllo Files: " & Me.lblControlloFiles.Text

        Catch ex As Exception
            Me.lblRiepilogo.Text = ""
        End Try

    End Sub
    ''' <summary>
    ''' Codes that are not in this list leave every type radio button in its current state.
    ''' </summary>
    Private Sub SelezionaTipoStampa()

        Try
            Select Case statoStampa.staTipo
                Case "AR"
                    Me.rdbAR.Checked = True
                Case "AC"
                    Me.rdbAC.Checked = True
                Case "VR"
                    Me.rdbVR.Checked = True
                Case "FT"
                    Me.rdbFT.Checked = True
                Case "TD"
                    Me.rdbTD.Checked = True
            End Select
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Copies the open-file, open-folder and font options from statoStampa into the controls.
    ''' </summary>
    Private Sub SelezionaOpzioniStampa()

        Try
            'imposto apertura file stampa
            If statoStampa.staApriFile = True Then
                Me.chkApriFile.Checked = True
            Else
                Me.chkApriFile.Checked = False
            End If

            'imposto apertura cartella stampa
            If statoStampa.staApriCartella = True Then
                Me.chkApriCartella.Checked = True
            Else
                Me.chkApriCartella.Checked = False
            End If

            'imposto font stampa
            If statoStampa.staFontStampa.ToLower = "times" Then Me.rdbFontTimes.Checked = True
            ' The comparison ignores case, so "Arial" also matches. A font name other than times
            ' or arial selects neither radio button.
            If statoStampa.staFontStampa.ToLower = "arial" Then Me.rdbFontArial.Checked = True

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "gestione salvataggio file stampa"

    ''' <summary>
    ''' Shows a save dialog that proposes the name from ComponiNomeFileXML. It returns the chosen
    ''' path, or an empty string if the user cancels or an error occurs.
    ''' </summary>
    Private Function SelezioneFileSalvataggio() As String

        'dichiarazione e tipizzazione variabili locali
        Dim dlg As SaveFileDialog

        Dim nomeFile As String = ""
        Try
            dlg = New SaveFileDialog

            dlg.Title = "Salva file di stampa..."
            dlg.FileName = ComponiNomeFileXML()
            dlg.Filter = "Files xml (*.xml)|*.xml|Tutti i files (*.*)|*.*"
            dlg.FilterIndex = 0
            dlg.RestoreDirectory = True
            dlg.CheckFileExists = False
            dlg.CheckPathExists = True
            dlg.OverwritePrompt = True
            dlg.ValidateNames = True
            ' CheckFileExists is False, so a new file name is accepted. OverwritePrompt asks for
            ' confirmation when an existing file is chosen.
            If dlg.ShowDialog = DialogResult.OK Then
                nomeFile = dlg.FileName
            End If
            dlg.Dispose()

        Catch ex As Exception
            nomeFile = ""
        End Try

        Return nomeFile

    End Function
    ''' <summary>
    ''' Builds the proposed file name from the name of ClassMain.AppStato.filesalvataggio, with its
    ''' extension removed and a suffix for the selected report type added. It returns an empty
    ''' string if building the name fails.
    ''' </summary>
    Private Function ComponiNomeFileXML() As String

        Dim nomexml As String
        Dim testoxml As String
        Dim estensione As String
        Dim infofile As FileInfo

        Try
            'inizializzo variabili
            nomexml = ""
            testoxml = ""
            estensione = ".xml"
            If rdbAR.Checked = True Then testoxml = "_ar"
            If rdbAC.Checked = True Then testoxml = "_vsrr"
            If rdbVR.Checked = True Then testoxml = "_vsrrc"
            If rdbFT.Checked = True Then testoxml = "_ft"
            If rdbTD.Checked = True Then testoxml = "_td"
            'componi nome file xml
            infofile = New FileInfo(ClassMain.AppStato.filesalvataggio)
            ' Example: for a saved file named progetto.mls with the AR option, Name is
            ' "progetto.mls" and Extension is ".mls", giving "progetto" & "_ar" & ".xml" =
            ' "progetto_ar.xml". Replace removes every occurrence of the extension text inside the
            ' name, not only the trailing one.
            nomexml = infofile.Name.Replace(infofile.Extension, "") & testoxml & estensione

            Return nomexml

        Catch ex As Exception
            Return ""
        End Try

    End Function

#End Region

#Region "motore di avvio stampa"

    ''' <summary>
    ''' Runs one print attempt in a fixed order: lock the UI, validate the target file, run the
    ''' report routine, honour cancellation, save sb, and then optionally open the file or folder.
    ''' Every early exit calls StatoUIFermaStampa, so the user can correct the problem and start
    ''' again.
    ''' </summary>
    Private Sub AvviaProcessoStampa()

        Dim errore As String
        Dim errore1 As String

        Try
            'imposto interfaccia per inizio stampa
            StatoUIAvviaStampa()
            ScriviLog("Processo di stampa avviato...")

            'posso iniziare il processo di stampa
            errore = ControlloElementiStampa()
            ' An empty string means validation passed; any text returned is shown in the log and
            ' stops the run.
            If errore <> "" Then
                ScriviLog(errore)
                StatoUIFermaStampa()
                Return
            End If

            'mando in stampa in base al tipo di stampa selezionata
            errore1 = ""
            ' AR and FT share one routine. A type code matching no case leaves errore1 empty, so
            ' the run continues straight to saving.
            Select Case statoStampa.staTipo
                Case "AR"
                    errore1 = StampaAnalisiDeiRischiFascicoloTecnico()
                Case "FT"
                    errore1 = StampaAnalisiDeiRischiFascicoloTecnico()
                Case "AC"
                    errore1 = StampaAnalisiDiCriticita()
                Case "VR"
                    errore1 = StampaAnalisiDiCriticitaCompleta()
                Case "TD"
                    errore1 = StampaToDoList()
            End Select
            If errore1 <> "" Then
                ScriviLog(errore1)
                StatoUIFermaStampa()
                Return
            End If

            ' Cancellation is checked only after the report routine returns, and before any file
            ' is written or deleted.
            If statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                ScriviLog("Stampa Interrotta. La stampa è stata annullata dall'utente")
                StatoUIFermaStampa()
                Return
            End If

            'quando sono qui significa che non ci sono stati errori e posso procedere alla scrittura del file di stampa
            Me.btnAnnullaStampa.Enabled = False
            ' Cancel is disabled at this point because saving is no longer interruptible.
            ' CreaFileDiStampa writes whatever sb holds; StatoUIAvviaStampa emptied sb at the
            ' start of the run.
            ScriviLog("Salvataggio file di stampa in corso...")
            errore = CreaFileDiStampa()
            If errore <> "" Then
                ScriviLog(errore)
                StatoUIFermaStampa()
                Return
            End If
            ScriviLog("Processo di stampa terminato.")

            'eventuale apertura file di stampa
            If statoStampa.staApriFile = True Then
                ' When showFileStampaTipo equals 1, the file is launched with an empty program
                ' argument. Otherwise the program configured in showFileStampaProgramma is passed.
                If ClassMain.AppPreferenze.showFileStampaTipo = 1 Then
                    ClassMain.LanciaFile(statoStampa.staFile, "", "")
                Else
                    ClassMain.LanciaFile(statoStampa.staFile, "", ClassMain.AppPreferenze.showFileStampaProgramma)
                End If
            End If
            'eventuale apertura cartella di stampa
            If statoStampa.staApriCartella = True Then
                ' The folder to open is obtained from staFile through
                ' ClassMain.ScorporaFilePercorso with selector 2.
                ClassMain.LanciaCartella(ClassMain.ScorporaFilePercorso(statoStampa.staFile, 2))
            End If

            'imposto interfaccia per fine stampa (in positivo)
            StatoUIFineStampa()

        Catch ex As Exception
            'imposto interfaccia per fine stampa (in negativo)
            StatoUIFermaStampa()
        End Try

    End Sub

#End Region

#Region "gestione interfaccia pre, in e fine avvio stampa"

    ''' <summary>
    ''' Marks a run as in progress, which also blocks closing the form. It locks navigation and the
    ''' start button, enables cancel, and clears the log.
    ''' </summary>
    Private Sub StatoUIAvviaStampa()
        Try
            statoStampa.staEsecuzioneStampaInCorso = True
            statoStampa.staEsecuzioneStampaInCorsoAnnullata = False
            Me.btnAnnulla.Enabled = False
            Me.btnIndietro.Enabled = False
            Me.btnAvviaStampa.Enabled = False
            Me.btnAnnullaStampa.Enabled = True
            Me.txtLog.Text = ""
            ' A fresh StringBuilder is created so that output from an earlier attempt does not end
            ' up in this file.
            Me.sb = New StringBuilder
            Me.ProgressBarStampa.Value = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns to a retryable state: Annulla, Indietro and Avvia are re-enabled. Avanti stays
    ''' disabled, as step 5 set it.
    ''' </summary>
    Private Sub StatoUIFermaStampa()
        Try
            statoStampa.staEsecuzioneStampaInCorso = False
            statoStampa.staEsecuzioneStampaInCorsoAnnullata = False
            Me.btnAnnulla.Enabled = True
            Me.btnIndietro.Enabled = True
            Me.btnAvviaStampa.Enabled = True
            Me.btnAnnullaStampa.Enabled = False
            Me.ProgressBarStampa.Value = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After a successful run, every button except Fine is disabled, so the finished wizard can
    ''' only be closed.
    ''' </summary>
    Private Sub StatoUIFineStampa()
        Try
            statoStampa.staEsecuzioneStampaInCorso = False
            statoStampa.staEsecuzioneStampaInCorsoAnnullata = False
            Me.btnAnnulla.Enabled = False
            Me.btnIndietro.Enabled = False
            Me.btnAvviaStampa.Enabled = False
            Me.btnAnnullaStampa.Enabled = False
            Me.btnFine.Enabled = True
            Me.ProgressBarStampa.Value = 0
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "gestione controllo stampa"

    ''' <summary>
    ''' Collects validation messages, each preceded by a newline. An empty result means the target
    ''' is usable. A missing path is an error, and an existing file is rejected only if another
    ''' process has it open.
    ''' </summary>
    Private Function ControlloElementiStampa() As String

        Dim testo As String = ""
        Try
            If statoStampa.staFile = "" Then
                testo = testo & Environment.NewLine & _
                        "Si è verificato un errore durante il processo, non è stato selezionato il file per la stampa"
            End If
            If statoStampa.staFile <> "" Then
                ' A path to a file that does not exist yet passes this check; the file is created
                ' later by CreaFileDiStampa.
                If ClassMain.FileExist(statoStampa.staFile) = True Then
                    If ClassMain.FileIsAlreadyOpen(statoStampa.staFile) = True Then
                        testo = testo & Environment.NewLine & _
                                "Si è verificato un errore durante il processo, il file per la stampa selezionato è utilizzato da un altro processo"
                    End If
                End If
            End If
        Catch ex As Exception
            testo = testo & Environment.NewLine & _
                "Si è verificato un errore durante il processo, non è stato possibile creare il file per la stampa"
        End Try

        Return testo

    End Function

#End Region

#Region "gestione creazione file di stampa"

    ''' <summary>
    ''' Replaces the target file with the contents of sb. It returns an empty string on success, or
    ''' a message beginning with a newline if deleting or writing fails.
    ''' </summary>
    Private Function CreaFileDiStampa() As String
        Dim testo As String = ""
        Dim fileWriter As StreamWriter
        Try
            'cancello eventuale file già esistente
            If ClassMain.FileExist(statoStampa.staFile) = True Then File.Delete(statoStampa.staFile)

            'creo il file di stampa
            fileWriter = New StreamWriter(statoStampa.staFile)
            ' StreamWriter(path) writes with UTF-8 encoding by default.
            fileWriter.Write(sb.ToString)
            fileWriter.Close()
            fileWriter = Nothing
        Catch ex As Exception
            testo = testo & Environment.NewLine & "Si è verificato un errore durante il processo, non è stato possibile creare il file per la stampa"
        End Try
        Return testo

    End Function

#End Region

#Region "gestione log"

    ''' <summary>
    ''' Appends a line to txtLog, with no leading newline when the log is empty. It then moves the
    ''' caret to the end so the latest line stays visible.
    ''' </summary>
    Private Sub ScriviLog(ByVal dato As String)

        Try
            If Me.txtLog.Text = "" Then
                Me.txtLog.Text = dato
            Else
                Me.txtLog.Text = Me.txtLog.Text & Environment.NewLine & dato
            End If
            If Me.txtLog.TextLength <> 0 Then
                Me.txtLog.Select(Me.txtLog.TextLength, 1)
                Me.txtLog.ScrollToCaret()
            End If
            ' Pumping pending messages repaints the log during a long run on the UI thread. It is
            ' also what lets a click on btnAnnullaStampa, or a close request, be handled while the
            ' run is still going.
            Application.DoEvents()
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
