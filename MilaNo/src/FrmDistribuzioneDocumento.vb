' Drives a four-step wizard that copies a saved document file, and the files its records point to,
' into a chosen destination folder. The Load handler resets the shared statoDistribuzione state,
' and ControllerWizard shows one tab per step. Reaching the last step copies the form's inputs
' into that state. AvviaProcessoDistribuzione validates those inputs. DistribuzioneDocumento then
' copies the main file, creates a sibling folder ending in _ds, copies each referenced file into
' it through DistribuisciFile, and rewrites the file references stored inside the copy. The whole
' run executes on the UI thread, and Application.DoEvents lets repaints and the cancel button
' through between stages.
Option Strict Off
Option Explicit On
Imports System.IO
Public Class FrmDistribuzioneDocumento
    Inherits System.Windows.Forms.Form

#Region "VARIABILI"
    ''' <summary>
    ''' State shared by the wizard, the run and the Closing handler: the current step (1 to 4), the
    ''' chosen file and folder, the option to clear stored paths, and the running and cancelled
    ''' flags that the copy loop polls.
    ''' </summary>
    Private statoDistribuzione As ClassMain.StrDistribuzione

    ''Consente di annullare(true) o non annullare(false) la chiusura della form, ad operazioni modali terminate verranno riportati al valore standard
    Dim flagannullachiusuraform As Boolean = False

    ''Lista dei files distribuiti per evitare doppioni
    Dim ListaFiles As ArrayList
#End Region

#Region "FORM LOAD/CLOSING"

    ''' <summary>
    ''' Order matters: the state must be set to step 1 before ControllerWizard reads
    ''' disSequenzaWizard to pick the visible tab.
    ''' </summary>
    Private Sub FrmDistribuzioneDocumento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ''Inizializza la distribuzione
        InizializzaDistribuzione()

        ''Controlla il wizard a seconda dello step in cui è posizionato
        ControllerWizard()

    End Sub

    ''' <summary>
    ''' A run keeps pumping messages through Application.DoEvents, so the user can try to close the
    ''' form mid-run. The second check blocks that while the running flag is True. The first check
    ''' blocks a single close when the one-shot flag was raised.
    ''' </summary>
    Private Sub FrmDistribuzioneDocumento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If flagannullachiusuraform Then
            e.Cancel = True
            ' Resetting here makes the flag apply to one close only.
            flagannullachiusuraform = False
        End If
        ''Annulla la chiusura se è in esecuzione una distribuzione
        If statoDistribuzione.disEsecuzioneDistribuzioneInCorso Then
            e.Cancel = True
            flagannullachiusuraform = False
        End If
    End Sub

#End Region

#Region "WIZARD"

    ''' <summary>
    ''' Clears the one-shot flag first so this close is not swallowed. A running distribution is
    ''' still held open by the Closing handler, and this button is disabled during a run anyway.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Try
            flagannullachiusuraform = False
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves one step back. Indietro is disabled at step 1 by ControllerWizard, so the step cannot
    ''' drop below 1 through this path.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        Try
            statoDistribuzione.disSequenzaWizard = statoDistribuzione.disSequenzaWizard - 1
            ControllerWizard()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Avanti is disabled at step 4, which keeps the step within 1 to 4. Reaching step 4 is what
    ''' copies the typed inputs into statoDistribuzione.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        Try
            ' Avanti and Indietro carry no dialog result, so the wizard stays open.
            statoDistribuzione.disSequenzaWizard = statoDistribuzione.disSequenzaWizard + 1
            ControllerWizard()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fine is enabled only by StatoUIFineDistribuzione, after the running flag is already False,
    ''' so the Closing handler lets this close through.
    ''' </summary>
    Private Sub btnFine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFine.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSfogliaFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFile.Click
        Try
            ' A cancelled dialog returns an empty string, which clears any path already in the
            ' box.
            Me.txtFile.Text = SelezioneFileDaDistribuire()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSfogliaCartella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaCartella.Click
        Try
            ' Same contract as the file picker: cancelling the folder dialog empties txtCartella.
            Me.txtCartella.Text = SelezioneCartellaDestinazione()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAvviaOperazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaOperazione.Click
        Try
            ' AvviaProcessoDistribuzione already resets the UI on its own errors; this Try only
            ' keeps the click handler from throwing.
            AvviaProcessoDistribuzione()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only raises the flag. The running copy notices it at its next stage check, which can happen
    ''' mid-run because each stage calls Application.DoEvents. The button is disabled so the request
    ''' is not repeated, and StatoUIAvviaDistribuzione enables it again for the next run.
    ''' </summary>
    Private Sub btnAnnullaOperazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnullaOperazione.Click
        Try
            statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata = True
            Me.btnAnnullaOperazione.Enabled = False
        Catch ex As Exception
            Me.btnAnnullaOperazione.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Sets the defaults for a fresh wizard: step 1, no file or folder, not running, not cancelled,
    ''' and stored paths removed by default. SelezionaOpzioniDistribuzione then pushes that default
    ''' to the checkbox so the UI and the state agree.
    ''' </summary>
    Private Sub InizializzaDistribuzione()
        Try
            statoDistribuzione.disSequenzaWizard = 1
            statoDistribuzione.disFile = ""
            statoDistribuzione.disCartella = ""
            statoDistribuzione.disApriCartella = False
            statoDistribuzione.disEsecuzioneDistribuzioneInCorso = False
            statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata = False
            statoDistribuzione.disRimuoviPercorsiOriginali = True
            SelezionaOpzioniDistribuzione()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hides every tab, then shows only the tab for the current step and enables the navigation
    ''' buttons that fit it. A step outside 1 to 4 leaves all tabs hidden and the buttons as they
    ''' were.
    ''' </summary>
    Private Sub ControllerWizard()
        Try
            Dim iLoop As Integer = 0
            For iLoop = 0 To Me.utcDistribuzioneDocumento.Tabs.Count - 1
                Me.utcDistribuzioneDocumento.Tabs(iLoop).Visible = False
            Next
            ' Each step maps to the tab index one lower, for example step 3 shows Tabs(2).
            Select Case statoDistribuzione.disSequenzaWizard
                Case 1
                    Me.utcDistribuzioneDocumento.Tabs(0).Visible = True
                    Me.btnIndietro.Enabled = False
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                Case 2
                    Me.utcDistribuzioneDocumento.Tabs(1).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                Case 3
                    Me.utcDistribuzioneDocumento.Tabs(2).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = True
                    Me.btnFine.Enabled = False
                ' Step 4 is the summary and run page. Avanti is off, so the step cannot exceed 4.
                ' Avvia is on, and the cancel-operation button stays off until a run starts.
                Case 4
                    Me.utcDistribuzioneDocumento.Tabs(3).Visible = True
                    Me.btnIndietro.Enabled = True
                    Me.btnAnnulla.Enabled = True
                    Me.btnAvanti.Enabled = False
                    Me.btnAvviaOperazione.Enabled = True
                    Me.btnAnnullaOperazione.Enabled = False
                    Me.btnFine.Enabled = False
                    ' The state is filled from the text boxes only here, so the values typed on
                    ' earlier tabs are captured at the moment step 4 is shown. The summary is
                    ' built right after from the same boxes.
                    AssegnaParametriDistribuzione()
                    MostraInformazionidiRiepilogo()
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AssegnaParametriDistribuzione()
        Try
            Me.statoDistribuzione.disFile = Me.txtFile.Text
            ' The folder text goes through ClassMain.RimuoviBarraFinalePercorsi before storage.
            ' Every later path is built as disCartella & "\" & name, and
            ' ControlloElementiDistribuzione compares the stored string literally with the
            ' source's _ds folder.
            Me.statoDistribuzione.disCartella = ClassMain.RimuoviBarraFinalePercorsi(Me.txtCartella.Text)
            If Me.chkRimuoviPercorsiOriginali.Checked Then
                Me.statoDistribuzione.disRimuoviPercorsiOriginali = True
            Else
                Me.statoDistribuzione.disRimuoviPercorsiOriginali = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the text boxes rather than statoDistribuzione, so the folder appears exactly as typed.
    ''' On any error the label is left empty.
    ''' </summary>
    Private Sub MostraInformazionidiRiepilogo()
        Try
            Me.lblRiepilogo.Text = ""
            Me.lblRiepilogo.Text = Me.lblRiepilogo.Text + "File da Distribuire: " + Me.txtFile.Text + Environment.NewLine + Environment.NewLine
            Me.lblRiepilogo.Text = Me.lblRiepilogo.Text + "Cartella Destinazione: " + Me.txtCartella.Text
        Catch ex As Exception
            Me.lblRiepilogo.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Copies disRimuoviPercorsiOriginali into the checkbox. AssegnaParametriDistribuzione does the
    ''' reverse copy when step 4 is shown.
    ''' </summary>
    Private Sub SelezionaOpzioniDistribuzione()
        Try

            If Me.statoDistribuzione.disRimuoviPercorsiOriginali Then
                Me.chkRimuoviPercorsiOriginali.Checked = True
            Else
                Me.chkRimuoviPercorsiOriginali.Checked = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the chosen path, or an empty string when the dialog is cancelled or fails. The first
    ''' filter limits the list to .pmn files, with an all-files fallback. CheckFileExists and
    ''' CheckPathExists make the dialog itself refuse names that do not exist.
    ''' </summary>
    Private Function SelezioneFileDaDistribuire() As String
        Dim fileDaDistribuire As String = ""
        Try
            Dim openFileDialog As OpenFileDialog = New OpenFileDialog()

            openFileDialog.Title = "File da distribuire..."
            openFileDialog.FileName = ""
            openFileDialog.Filter = "Files PMN (*.pmn)|*.pmn|Tutti i files (*.*)|*.*"
            openFileDialog.FilterIndex = 0
            openFileDialog.RestoreDirectory = True
            openFileDialog.CheckFileExists = True
            openFileDialog.CheckPathExists = True
            openFileDialog.ValidateNames = True

            If openFileDialog.ShowDialog() = DialogResult.OK Then
                fileDaDistribuire = openFileDialog.FileName
            End If
            openFileDialog.Dispose()

        Catch ex As Exception
            fileDaDistribuire = ""
        End Try

        Return fileDaDistribuire
    End Function

    ''' <summary>
    ''' Returns the selected folder, or an empty string on cancel or error. ShowNewFolderButton lets
    ''' the user create a fresh destination, which suits the later checks that reject a folder
    ''' already holding the document or its _ds folder.
    ''' </summary>
    Private Function SelezioneCartellaDestinazione() As String
        Dim cartellaDestinazione As String = ""
        Try
            Dim folderDialog As New FolderBrowserDialog
            folderDialog.ShowNewFolderButton = True
            If folderDialog.ShowDialog = DialogResult.OK Then
                cartellaDestinazione = folderDialog.SelectedPath
            End If
            folderDialog.Dispose()
        Catch ex As Exception
            cartellaDestinazione = ""
        End Try

        Return cartellaDestinazione
    End Function

    ''' <summary>
    ''' Runs the whole distribution synchronously: lock the UI and clear the log, validate, then
    ''' copy. Each failure path logs its message and calls StatoUIFermaDistribuzione, so the user
    ''' can correct the inputs and retry. Only success calls StatoUIFineDistribuzione.
    ''' </summary>
    Private Sub AvviaProcessoDistribuzione()
        Try
            StatoUIAvviaDistribuzione()
            ScriviLog("Processo di distribuzione avviato...")
            ' An empty string means every check passed. Otherwise it holds one or more messages,
            ' each preceded by a line break.
            Dim elementiDistribuzione As String = ControlloElementiDistribuzione()
            If elementiDistribuzione <> "" Then
                ScriviLog(elementiDistribuzione)
                StatoUIFermaDistribuzione()
                Exit Sub
            End If
            Dim errDistribuzione As String = ""
            ' DistribuzioneDocumento returns an empty string both on success and when stopped by
            ' cancellation, so the cancel flag is tested separately below.
            errDistribuzione = DistribuzioneDocumento()
            If errDistribuzione <> "" Then
                ScriviLog(errDistribuzione)
                StatoUIFermaDistribuzione()
                Exit Sub
            End If
            ' This test must come before StatoUIFermaDistribuzione, which clears the flag. Files
            ' already copied before the cancel stay in the destination.
            If statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                ScriviLog("Distribuzione Documento Interrotta. La distribuzione è stata annullata dall'utente")
                StatoUIFermaDistribuzione()
                Exit Sub
            End If
            ScriviLog("Processo di distribuzione del documento terminato.")
            StatoUIFineDistribuzione()
        Catch ex As Exception
            ' Unexpected errors here reset the UI without writing a log line.
            StatoUIFermaDistribuzione()
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string on success or cancellation, and an error message otherwise. Each
    ''' stage is nested inside the previous stage's check of esito and the cancel flag, so the first
    ''' error or a cancel skips every later stage. Each stage adds one to the progress bar and calls
    ''' DoEvents, so the bar repaints and a cancel click is handled.
    ''' </summary>
    Private Function DistribuzioneDocumento() As String
        Dim esito As String = ""
        Try
            Me.ProgressBarOperazione.Minimum = 0
            Me.ProgressBarOperazione.Maximum = 12
            ' Three paths are built here: the copy of the main file in the destination, the new
            ' _ds folder beside it, and the _ds folder beside the source file, from which stored
            ' references are resolved.
            Dim nuovoFile As String = Me.statoDistribuzione.disCartella & "\" & ClassMain.ScorporaFilePercorso(Me.statoDistribuzione.disFile, 0)
            Dim nuovadirectoryDs As String = Me.statoDistribuzione.disCartella & "\" & ClassMain.ScorporaFilePercorso(Me.statoDistribuzione.disFile, 1) & "_ds"
            Dim vecchiadirectoryDs As String = ClassMain.ScorporaFilePercorso(Me.statoDistribuzione.disFile, 2) & "\" & ClassMain.ScorporaFilePercorso(Me.statoDistribuzione.disFile, 1) & "_ds"

            ' A fresh list per run, so duplicates are detected only among this document's
            ' references.
            ListaFiles = New ArrayList
            If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                Application.DoEvents()
                ScriviLog("Analisi Documento")
                ' The file must contain a DatiModulo row whose type is MODULOSALVATAGGIO. An
                ' unreadable file, or one without such a row, leaves tipo empty and fails here.
                Dim StrFileDaDistribuire As ClassMain.StrModuliSalvataggio = CaricaDatiModuloSalvataggio(Me.statoDistribuzione.disFile)
                If StrFileDaDistribuire.tipo <> "MODULOSALVATAGGIO" Then
                    esito = "Si è verificato un errore durante il processo, il file selezionato non è un file valido per la distribuzione"
                End If
                If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                    Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                    Application.DoEvents()
                    ' Rejects documents whose software name, schema number and language do not all
                    ' match the application's presets.
                    If VerificaCorrispondenzaSoftwareLinguaSchema(StrFileDaDistribuire.software, StrFileDaDistribuire.schema, StrFileDaDistribuire.lingua) <> 1 Then
                        esito = "Si è verificato un errore durante il processo, il file selezionato non è un file compatibile con questa versione del software"
                    End If
                    If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                        Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                        Application.DoEvents()
                        ' The source is copied first, and all later edits go to the copy, so the
                        ' selected document itself is not modified. Overwrite is requested, but
                        ' validation has already refused a destination where this name exists.
                        System.IO.File.Copy(Me.statoDistribuzione.disFile, nuovoFile, True)
                        If Not System.IO.File.Exists(nuovoFile) Then
                            esito = "Si è verificato un errore durante il processo, non è stato possibile creare il file per la distribuzione nella cartella di destinazione"
                        End If
                        If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                            Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                            Application.DoEvents()
                            ' The Exists check confirms the folder is in place before any
                            ' referenced file is copied into it.
                            System.IO.Directory.CreateDirectory(nuovadirectoryDs)
                            If Not System.IO.Directory.Exists(nuovadirectoryDs) Then
                                esito = "Si è verificato un errore durante il processo, non è stato possibile creare la cartella _ds nella cartella di destinazione"
                            End If
                            If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                                Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                                Application.DoEvents()
                                ScriviLog("Caricamento Dati Files")

                                Dim classeSalvataggio As New ComponentSalvataggioDataLayer
                                ' The data layer is pointed at the copied file, not the source, so
                                ' the rewritten references below are saved into the distributed
                                ' copy.
                                classeSalvataggio.cnnSalvataggio.ConnectionString = ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & nuovoFile & ";" & "Jet OLEDB:Database Password=" & ";")


                                ' All five tables that may name external files are loaded before
                                ' any copy. Their rows are edited in memory and written back
                                ' together at the end.
                                classeSalvataggio.daCopertine.Fill(classeSalvataggio.dsSalvataggio.Copertine)
                                classeSalvataggio.daIntestazioni.Fill(classeSalvataggio.dsSalvataggio.Intestazioni)
                                classeSalvataggio.daArImmagini.Fill(classeSalvataggio.dsSalvataggio.ArImmagini)
                                classeSalvataggio.daFtImmagini.Fill(classeSalvataggio.dsSalvataggio.FtImmagini)
                                classeSalvataggio.daDocumentiAllegati.Fill(classeSalvataggio.dsSalvataggio.DocumentiAllegati)

                                If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                                    Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                                    Application.DoEvents()
                                    ScriviLog("Copia Files")

                                    ' The cover is a single row found by the key "copertina". A
                                    ' missing row or an empty file name skips this part.
                                    Dim copertina As XSalvataggio.CopertineRow = classeSalvataggio.dsSalvataggio.Copertine.FindBycopCodice("copertina")
                                    If copertina IsNot Nothing Then
                                        If copertina.copFile <> "" Then
                                            ' Each reference becomes a StrFilesDistribuzione
                                            ' carrying the stored name and path, with all result
                                            ' fields reset. DistribuisciFile receives it ByRef and
                                            ' fills in the destination name.
                                            Dim ele As New ClassMain.StrFilesDistribuzione
                                            ele.fdFileOrigine = copertina.copFile
                                            ele.fdPercorsoOrigine = copertina.copPercorso
                                            ele.fdFileCopiato = False
                                            ele.fdFileDestinazione = ""
                                            ele.fdFileOrigineEsiste = False
                                            ele.fdPercorsoDestinazione = ""
                                            ele.fdPercorsoOrigineReale = ""
                                            Me.DistribuisciFile(ele, vecchiadirectoryDs, nuovadirectoryDs)
                                            ' The record takes the name returned through ele. If
                                            ' the source was not found or the copy failed, that
                                            ' name is empty and the record's file field is
                                            ' cleared.
                                            copertina.copFile = ele.fdFileDestinazione
                                            ' With the option on, the stored path is blanked, so
                                            ' the copy keeps only the name of a file that now sits
                                            ' in the new _ds folder.
                                            If statoDistribuzione.disRimuoviPercorsiOriginali Then
                                                copertina.copPercorso = ""
                                            End If
                                        End If
                                    End If
                                    If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                                        Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                                        Application.DoEvents()
                                        ' Same treatment as the cover, applied to the single
                                        ' header row keyed "intestazione".
                                        Dim intestazione As XSalvataggio.IntestazioniRow = classeSalvataggio.dsSalvataggio.Intestazioni.FindByintCodice("intestazione")
                                        If intestazione IsNot Nothing Then
                                            If intestazione.intFile <> "" Then
                                                Dim ele As New ClassMain.StrFilesDistribuzione
                                                ele.fdFileOrigine = intestazione.intFile
                                                ele.fdPercorsoOrigine = intestazione.intPercorso
                                                ele.fdFileCopiato = False
                                                ele.fdFileDestinazione = ""
                                                ele.fdFileOrigineEsiste = False
                                                ele.fdPercorsoDestinazione = ""
                                                ele.fdPercorsoOrigineReale = ""
                                                Me.DistribuisciFile(ele, vecchiadirectoryDs, nuovadirectoryDs)
                                                intestazione.intFile = ele.fdFileDestinazione
                                                If statoDistribuzione.disRimuoviPercorsiOriginali Then
                                                    intestazione.intPercorso = ""
                                                End If
                                            End If
                                        End If
                                        If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                                            Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                                            Application.DoEvents()
                                            ' Every row with a non-empty file name is distributed.
                                            ' Rows without a file are left untouched.
                                            For iniz = 0 To classeSalvataggio.dsSalvataggio.ArImmagini.Count - 1
                                                If classeSalvataggio.dsSalvataggio.ArImmagini.Item(iniz).ariFile <> "" Then
                                                    Dim ele As New ClassMain.StrFilesDistribuzione
                                                    ele.fdFileOrigine = classeSalvataggio.dsSalvataggio.ArImmagini.Item(iniz).ariFile
                                                    ele.fdPercorsoOrigine = classeSalvataggio.dsSalvataggio.ArImmagini.Item(iniz).ariPercorso
                                                    ele.fdFileCopiato = False
                                                    ele.fdFileDestinazione = ""
                                                    ele.fdFileOrigineEsiste = False
                                                    ele.fdPercorsoDestinazione = ""
                                                    ele.fdPercorsoOrigineReale = ""
                                                    Me.DistribuisciFile(ele, vecchiadirectoryDs, nuovadirectoryDs)
                                                    classeSalvataggio.dsSalvataggio.ArImmagini.Item(iniz).ariFile = ele.fdFileDestinazione
                                                    If statoDistribuzione.disRimuoviPercorsiOriginali Then
                                                        classeSalvataggio.dsSalvataggio.ArImmagini.Item(iniz).ariPercorso = ""
                                                    End If
                                                End If
                                            Next
                                            If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                                                Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                                                Application.DoEvents()
                                                ' Same per-row treatment for the FtImmagini table.
                                                For iniz = 0 To classeSalvataggio.dsSalvataggio.FtImmagini.Count - 1
                                                    If classeSalvataggio.dsSalvataggio.FtImmagini.Item(iniz).ftiFile <> "" Then
                                                        Dim ele As New ClassMain.StrFilesDistribuzione
                                                        ele.fdFileOrigine = classeSalvataggio.dsSalvataggio.FtImmagini.Item(iniz).ftiFile
                                                        ele.fdPercorsoOrigine = classeSalvataggio.dsSalvataggio.FtImmagini.Item(iniz).ftiPercorso
                                                        ele.fdFileCopiato = False
                                                        ele.fdFileDestinazione = ""
                                                        ele.fdFileOrigineEsiste = False
                                                        ele.fdPercorsoDestinazione = ""
                                                        ele.fdPercorsoOrigineReale = ""
                                                        Me.DistribuisciFile(ele, vecchiadirectoryDs, nuovadirectoryDs)
                                                        classeSalvataggio.dsSalvataggio.FtImmagini.Item(iniz).ftiFile = ele.fdFileDestinazione
                                                        If statoDistribuzione.disRimuoviPercorsiOriginali Then
                                                            classeSalvataggio.dsSalvataggio.FtImmagini.Item(iniz).ftiPercorso = ""
                                                        End If
                                                    End If
                                                Next
                                                If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                                                    Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                                                    Application.DoEvents()
                                                    ' Same per-row treatment for attached documents.
                                                    For iniz = 0 To classeSalvataggio.dsSalvataggio.DocumentiAllegati.Count - 1
                                                        If classeSalvataggio.dsSalvataggio.DocumentiAllegati.Item(iniz).dalFile <> "" Then
                                                            Dim ele As New ClassMain.StrFilesDistribuzione
                                                            ele.fdFileOrigine = classeSalvataggio.dsSalvataggio.DocumentiAllegati.Item(iniz).dalFile
                                                            ele.fdPercorsoOrigine = classeSalvataggio.dsSalvataggio.DocumentiAllegati.Item(iniz).dalPercorso
                                                            ele.fdFileCopiato = False
                                                            ele.fdFileDestinazione = ""
                                                            ele.fdFileOrigineEsiste = False
                                                            ele.fdPercorsoDestinazione = ""
                                                            ele.fdPercorsoOrigineReale = ""
                                                            Me.DistribuisciFile(ele, vecchiadirectoryDs, nuovadirectoryDs)
                                                            classeSalvataggio.dsSalvataggio.DocumentiAllegati.Item(iniz).dalFile = ele.fdFileDestinazione
                                                            If statoDistribuzione.disRimuoviPercorsiOriginali Then
                                                                classeSalvataggio.dsSalvataggio.DocumentiAllegati.Item(iniz).dalPercorso = ""
                                                            End If
                                                        End If
                                                    Next
                                                    ' A cancel detected here means none of the in-memory
                                                    ' edits are saved, even though the files were
                                                    ' already copied.
                                                    If esito = "" And Not statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata Then
                                                        Me.ProgressBarOperazione.Value = Me.ProgressBarOperazione.Value + 1
                                                        Application.DoEvents()

                                                        ScriviLog("Salvataggio Dati Files")
                                                        ' Update writes back only the rows changed above,
                                                        ' into the copied file's tables.
                                                        classeSalvataggio.daCopertine.Update(classeSalvataggio.dsSalvataggio.Copertine)
                                                        classeSalvataggio.daIntestazioni.Update(classeSalvataggio.dsSalvataggio.Intestazioni)
                                                        classeSalvataggio.daArImmagini.Update(classeSalvataggio.dsSalvataggio.ArImmagini)
                                                        classeSalvataggio.daFtImmagini.Update(classeSalvataggio.dsSalvataggio.FtImmagini)
                                                        classeSalvataggio.daDocumentiAllegati.Update(classeSalvataggio.dsSalvataggio.DocumentiAllegati)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any exception, such as a failed copy or a database error, ends the run with this
            ' generic message. Work already done stays on disk.
            esito = "Si è verificato un errore non previsto durante il processo di distribuzione"
        End Try
        Return (esito)
    End Function

    ''' <summary>
    ''' Copies one referenced file into the new _ds folder and reports its new name through eleFile.
    ''' ComponiLinkReale combines the stored name, the stored path and the source _ds folder into a
    ''' real path. An empty result counts as not found: it is logged and fdFileDestinazione stays
    ''' empty.
    ''' </summary>
    Private Sub DistribuisciFile(ByRef eleFile As ClassMain.StrFilesDistribuzione, ByVal cartellaDsOrigine As String, ByVal cartellaDsDestinazione As String)
        Try
            eleFile.fdPercorsoOrigineReale = ClassMain.ComponiLinkReale(eleFile.fdFileOrigine, eleFile.fdPercorsoOrigine, cartellaDsOrigine)

            If eleFile.fdPercorsoOrigineReale <> "" Then
                eleFile.fdFileOrigineEsiste = True


                ' Duplicates are matched on the stored path and name exactly as written in the
                ' records, before resolution. On a match eleFile is replaced by the earlier entry,
                ' so the caller gets the same destination name and nothing is copied again.
                Dim trovatra As Boolean = False
                For iniz = 0 To ListaFiles.Count - 1
                    Dim app As ClassMain.StrFilesDistribuzione = CType(ListaFiles.Item(iniz), ClassMain.StrFilesDistribuzione)
                    If app.fdPercorsoOrigine = eleFile.fdPercorsoOrigine And app.fdFileOrigine = eleFile.fdFileOrigine Then
                        eleFile = app
                        trovatra = True
                        Exit For
                    End If
                Next
                If Not trovatra Then
                    ' A free name is chosen so that a file with the same name from a different
                    ' stored path, for example two records pointing to foto.jpg in different
                    ' folders, does not replace one already copied.
                    Dim ele As String = Me.CalcolaNomeFileSuccessivoValido(eleFile.fdFileOrigine, cartellaDsDestinazione)
                    ' Overwrite is requested, but the name was just chosen so that no file with it
                    ' exists in the folder.
                    System.IO.File.Copy(eleFile.fdPercorsoOrigineReale, cartellaDsDestinazione & "\" & ele, True)

                    ' A renamed copy is logged with its original path and name, so the user can
                    ' see which reference changed.
                    If ele <> eleFile.fdFileOrigine Then
                        Dim msg As String = ""
                        If eleFile.fdPercorsoOrigine <> "" Then
                            msg = eleFile.fdPercorsoOrigine & "\" & eleFile.fdFileOrigine
                        Else
                            msg = eleFile.fdFileOrigine
                        End If
                        ScriviLog("File " & msg & " rinominato in " & ele)
                    End If
                    eleFile.fdFileCopiato = True
                    eleFile.fdFileDestinazione = ele
                    eleFile.fdPercorsoDestinazione = cartellaDsDestinazione
                    ' Only successful copies are stored. A missing file is therefore reported
                    ' again each time another record refers to it.
                    ListaFiles.Add(eleFile)
                End If
            Else
                Dim msg As String = ""
                If eleFile.fdPercorsoOrigine <> "" Then
                    msg = eleFile.fdPercorsoOrigine & "\" & eleFile.fdFileOrigine
                Else
                    msg = eleFile.fdFileOrigine
                End If
                ScriviLog("File " & msg & " non trovato")
            End If

        Catch ex As Exception

            ' On an unexpected error the reference keeps whatever fdFileDestinazione it had,
            ' normally empty, and the caller moves on to the next file.
            Dim msg As String = ""
            If eleFile.fdPercorsoOrigine <> "" Then
                msg = eleFile.fdPercorsoOrigine & "\" & eleFile.fdFileOrigine
            Else
                msg = eleFile.fdFileOrigine
            End If
            ScriviLog("Errore inatteso nella distribuzione del file " & msg)

        End Try
    End Sub

    ''' <summary>
    ''' Returns nomeFile unchanged if no file by that name exists in the destination folder.
    ''' Otherwise it inserts _1, _2 and so on between the parts ScorporaFilePercorso returns for
    ''' indexes 1 and 3, until a free name is found. Example: if those parts are foto and .jpg, and
    ''' both foto.jpg and foto_1.jpg exist, counter 1 fails, counter 2 passes and foto_2.jpg is
    ''' returned. On error the result is an empty string.
    ''' </summary>
    Private Function CalcolaNomeFileSuccessivoValido(ByVal nomeFile As String, ByVal cartellaDsDestinazione As String) As String

        Dim ris As String = nomeFile
        Try
            If System.IO.File.Exists(cartellaDsDestinazione & "\" & nomeFile) Then
                Dim countera As Integer = 0
                Dim fileprovv As String = ""
                ' The loop has no upper bound. It ends at the first counter whose name is free.
                While (True)
                    countera = countera + 1
                    fileprovv = cartellaDsDestinazione & "\" & ClassMain.ScorporaFilePercorso(cartellaDsDestinazione & "\" & nomeFile, 1) & "_" & countera.ToString & ClassMain.ScorporaFilePercorso(cartellaDsDestinazione & "\" & nomeFile, 3)
                    If Not System.IO.File.Exists(fileprovv) Then
                        ris = ClassMain.ScorporaFilePercorso(cartellaDsDestinazione & "\" & nomeFile, 1) & "_" & countera.ToString & ClassMain.ScorporaFilePercorso(cartellaDsDestinazione & "\" & nomeFile, 3)
                        Exit While
                    End If
                End While
            End If
        Catch ex As Exception
            ris = ""
        End Try
        Return (ris)

    End Function

    ''' <summary>
    ''' Marks the run as started and clears any stale cancel flag. It disables navigation and the
    ''' start button, enables only the cancel-operation button, and empties the log before the first
    ''' message is written.
    ''' </summary>
    Private Sub StatoUIAvviaDistribuzione()
        Try
            statoDistribuzione.disEsecuzioneDistribuzioneInCorso = True
            statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata = False
            Me.btnAnnulla.Enabled = False
            Me.btnIndietro.Enabled = False
            Me.btnAvviaOperazione.Enabled = False
            Me.btnAnnullaOperazione.Enabled = True
            Me.txtLog.Text = ""
            Me.ProgressBarOperazione.Value = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Used after a rejected, failed or cancelled run. It clears both flags so the form can close,
    ''' and the user can go back, change the inputs and start again.
    ''' </summary>
    Private Sub StatoUIFermaDistribuzione()
        Try
            statoDistribuzione.disEsecuzioneDistribuzioneInCorso = False
            statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata = False
            Me.btnAnnulla.Enabled = True
            Me.btnIndietro.Enabled = True
            Me.btnAvviaOperazione.Enabled = True
            Me.btnAnnullaOperazione.Enabled = False
            Me.ProgressBarOperazione.Value = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Used after success. Every button except Fine is disabled, so the only way forward is closing
    ''' the form; the same wizard offers no second run.
    ''' </summary>
    Private Sub StatoUIFineDistribuzione()
        Try
            statoDistribuzione.disEsecuzioneDistribuzioneInCorso = False
            statoDistribuzione.disEsecuzioneDistribuzioneInCorsoAnnullata = False
            Me.btnAnnulla.Enabled = False
            Me.btnIndietro.Enabled = False
            Me.btnAvviaOperazione.Enabled = False
            Me.btnAnnullaOperazione.Enabled = False
            Me.btnFine.Enabled = True
            Me.ProgressBarOperazione.Value = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Collects every applicable message into one string instead of stopping at the first. The last
    ''' three checks run only when both values are set and no earlier check has failed.
    ''' </summary>
    Private Function ControlloElementiDistribuzione() As String
        Dim msgErr As String = ""
        Try
            If statoDistribuzione.disFile = "" Then
                msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, non è stato selezionato il file da distribuire"
            End If
            If statoDistribuzione.disCartella = "" Then
                msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, non è stata selezionata la cartella di destinazione"
            End If
            If statoDistribuzione.disFile <> "" Then
                If Not ClassMain.FileExist(statoDistribuzione.disFile) Then
                    msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, il file selezionato per la distribuzione non è stato trovato"
                End If
            End If
            If statoDistribuzione.disCartella <> "" Then
                If Not System.IO.Directory.Exists(statoDistribuzione.disCartella) Then
                    msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, la cartella selezionata come destinazione per la distribuzione non è valida"
                End If
            End If
            If statoDistribuzione.disFile <> "" And statoDistribuzione.disCartella <> "" And msgErr = "" Then
                ' The destination may not be the source document's own _ds folder, compared as
                ' plain strings.
                Dim direc As String = ClassMain.ScorporaFilePercorso(statoDistribuzione.disFile, 2) & "\" & ClassMain.ScorporaFilePercorso(statoDistribuzione.disFile, 1) & "_ds"
                If direc = statoDistribuzione.disCartella Then
                    msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, la cartella selezionata come destinazione per la distribuzione non è valida"
                End If
            End If
            If statoDistribuzione.disFile <> "" And statoDistribuzione.disCartella <> "" And msgErr = "" Then
                ' Refuses a destination that already holds a file with the document's name.
                Dim ne As String = statoDistribuzione.disCartella & "\" & ClassMain.ScorporaFilePercorso(statoDistribuzione.disFile, 0)
                If ClassMain.FileExist(ne) Then
                    msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, il file selezionato per la distribuzione esiste già nella cartella di destinazione"
                End If
            End If
            If statoDistribuzione.disFile <> "" And statoDistribuzione.disCartella <> "" And msgErr = "" Then
                ' Also refuses an existing _ds folder of the same name. The new folder therefore
                ' starts empty, and the renames chosen in CalcolaNomeFileSuccessivoValido react
                ' only to files copied in this run.
                Dim nds As String = statoDistribuzione.disCartella & "\" & ClassMain.ScorporaFilePercorso(statoDistribuzione.disFile, 1) & "_ds"
                If System.IO.Directory.Exists(nds) Then
                    msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, nella cartella selezionata come destinazione per la distribuzione esiste già una cartella " & ClassMain.ScorporaFilePercorso(statoDistribuzione.disFile, 1) & "_ds"
                End If
            End If
        Catch ex As Exception
            msgErr = msgErr & Environment.NewLine & "Si è verificato un errore durante il processo, non è stato possibile verificare i parametri per la distribuzione"
        End Try
        ControlloElementiDistribuzione = msgErr
    End Function

    ''' <summary>
    ''' Appends a line to the log box, then moves the caret to the end and scrolls there so the
    ''' newest message stays visible. DoEvents repaints the box during the long synchronous run.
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
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the document's header record. All fields start empty or zero and are reset to those
    ''' values on any error, so callers detect failure by tipo being empty.
    ''' </summary>
    Private Function CaricaDatiModuloSalvataggio(ByVal filesalvataggio As String) As ClassMain.StrModuliSalvataggio
        Dim ris As ClassMain.StrModuliSalvataggio

        ris.lingua = ""
        ris.percorsomodulosalvataggio = ""
        ris.percorsodirectorydsmodulosalvataggio = ""
        ris.schema = 0
        ris.software = ""
        ris.tipo = ""
        ris.versione = 0

        Try

            If filesalvataggio <> "" And System.IO.File.Exists(filesalvataggio) Then
                ' Share Deny Write opens the file for reading while keeping other writers out for
                ' the duration of the query.
                Dim cnn As New OleDb.OleDbConnection(ClassMain.ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & filesalvataggio & ";" & "Jet OLEDB:Database Password=" & ";Mode=Share Deny Write;"))
                Dim cmd As New OleDb.OleDbCommand
                cmd.Connection = cnn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "select * from DatiModulo where dmtipo = 'MODULOSALVATAGGIO'"
                Dim datiCollegamento As OleDb.OleDbDataReader = Nothing
                Try
                    cmd.Connection.Open()
                    datiCollegamento = cmd.ExecuteReader()
                    ' If several matching rows exist, the values of the last one read are kept.
                    While datiCollegamento.Read()
                        ris.lingua = datiCollegamento.Item("dmLingua").ToString
                        ris.percorsomodulosalvataggio = filesalvataggio
                        ' DirectCast requires the column to come back as Int32. Any other type or
                        ' a null value throws, and the result is reset.
                        ris.schema = DirectCast(datiCollegamento.Item("dmSchema"), Int32)
                        ris.software = datiCollegamento.Item("dmSoftware").ToString
                        ris.tipo = datiCollegamento.Item("dmTipo").ToString
                        ris.versione = DirectCast(datiCollegamento.Item("dmVersione"), Int32)

                        ' The source _ds folder path is recorded only when both name parts are
                        ' non-empty.
                        If ClassMain.ScorporaFilePercorso(filesalvataggio, 1) <> "" And ClassMain.ScorporaFilePercorso(filesalvataggio, 2) <> "" Then
                            ris.percorsodirectorydsmodulosalvataggio = ClassMain.ScorporaFilePercorso(filesalvataggio, 2) & "\" & ClassMain.ScorporaFilePercorso(filesalvataggio, 1) & "_ds"
                        End If
                    End While
                Catch ex As Exception
                    ris.lingua = ""
                    ris.percorsomodulosalvataggio = ""
                    ris.percorsodirectorydsmodulosalvataggio = ""
                    ris.schema = 0
                    ris.software = ""
                    ris.tipo = ""
                    ris.versione = 0
                Finally
                    ' Reader and connection are closed whether the query succeeded or not.
                    If Not IsNothing(datiCollegamento) Then
                        datiCollegamento.Close()
                    End If
                    If cmd.Connection.State = ConnectionState.Open Then
                        cmd.Connection.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            ris.lingua = ""
            ris.percorsomodulosalvataggio = ""
            ris.percorsodirectorydsmodulosalvataggio = ""
            ris.schema = 0
            ris.software = ""
            ris.tipo = ""
            ris.versione = 0
        End Try

        Return (ris)
    End Function

    ''' <summary>
    ''' Returns 1 if any entry of ClassMain.Moduli has the requested versione, and 0 otherwise or on
    ''' error. The loop does not stop at the first match, but the result is the same.
    ''' </summary>
    Private Function VerificaDisponibilitaModuloValutativoCorrispondente(ByVal versione As Integer) As Integer
        Dim ris As Integer = 0
        Try
            If ClassMain.Moduli.Count <> 0 Then
                For iniz = 0 To ClassMain.Moduli.Count - 1
                    Dim eleMod As ClassMain.StrModuliValutativi = CType(ClassMain.Moduli.Item(iniz), ClassMain.StrModuliValutativi)
                    If eleMod.versione = versione Then
                        ris = 1
                    End If
                Next
            End If
        Catch ex As Exception
            ris = 0
        End Try
        Return (ris)
    End Function

    ''' <summary>
    ''' Returns 1 only when the software name, schema version and language all equal the values in
    ''' ClassMain.AppPreImpostazioni, and 0 otherwise or on error.
    ''' </summary>
    Private Function VerificaCorrispondenzaSoftwareLinguaSchema(ByVal nomeSoftware As String, ByVal versioneSchemaModuliSalvataggio As Integer, ByVal linguaApplicazione As String) As Integer
        Dim ris As Integer = 0
        Try
            If ClassMain.AppPreImpostazioni.nomeSoftware = nomeSoftware And ClassMain.AppPreImpostazioni.versioneSchemaModuliSalvataggio = versioneSchemaModuliSalvataggio And ClassMain.AppPreImpostazioni.linguaApplicazione = linguaApplicazione Then
                ris = 1
            End If
        Catch ex As Exception
            ris = 0
        End Try
        Return ris
    End Function
#End Region

End Class
