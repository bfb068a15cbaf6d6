' Copies the preferences form's controls into the shared AppPreferenze settings, then passes those
' settings one named value at a time to SetHKCUKey; the same form also resets preferences, creates
' or removes the .pmn file association, lets the user browse for an image viewer and clears the
' recent-documents list. SalvaConfigurazioneVariabili must run before SalvaConfigurazioneRegistro,
' because the second reads AppPreferenze and the lpathModuliValutativi and lpathDocumentazione
' fields that the first fills. Check boxes are stored as 1 or 0 and radio choices as small integer
' codes. Both save routines end silently on any exception, so settings after the failing step keep
' their old values.
Partial Public Class FrmPreferenze
    Inherits System.Windows.Forms.Form

#Region "Well-Known Variables"

#End Region

#Region "Procedure"

    ''' <summary>
    ''' Turns each control's state into the numeric or text form kept in AppPreferenze and records
    ''' whether a path change needs a restart; nothing is persisted here, that is left to
    ''' SalvaConfigurazioneRegistro.
    ''' </summary>
    Private Sub SalvaConfigurazioneVariabili()
        ' An exception at any step drops out to the empty Catch, so every assignment after it is
        ' skipped and those preferences keep their previous values.
        Try
            ' Check boxes map to 1 when checked and 0 otherwise; the same 1/0 convention is used
            ' for every flag below.
            If chkShowTooltip.Checked = True Then
                AppPreferenze.showTooltip = 1
            Else
                AppPreferenze.showTooltip = 0
            End If
            If chkCreaCartellaDS.Checked = True Then
                AppPreferenze.creaCartellaDS = 1
            Else
                AppPreferenze.creaCartellaDS = 0
            End If

            ' Non-numeric text leaves incrOrdine unchanged. isNumeric is ClassMain's Int32.Parse
            ' check, so text such as "1.5" or numbers beyond Integer range are left out too.
            If isNumeric(txtIncremento.Text) = True Then
                AppPreferenze.incrOrdine = Integer.Parse(txtIncremento.Text)
            End If
            ''' FONT RICHIESTI DALL'UTENTE
            If ConfrontaFontConDefault(lFont) = True Then
                ' An empty string marks "font equals the default", so a default font is saved as
                ' empty text and not as a name and size.
                AppPreferenze.testoFont = ""
            Else
                ' For a font named Arial at size 10 this gives "Arial, 10"; the size goes through
                ' Single.ToString, so its decimal separator follows the current culture.
                AppPreferenze.testoFont = lFont.Name & ", " & lFont.Size.ToString
            End If
            ' Name and size are stored separately in any case, even when testoFont was left empty
            ' for the default font.
            AppPreferenze.testoFontName = lFont.Name
            AppPreferenze.testoFontSize = lFont.Size
            ''' RIDIMENSIONA FINESTRE  
            If chkRidimensionaFinestre.Checked Then
                AppPreferenze.formAutoSize = 1
            Else
                AppPreferenze.formAutoSize = 0
            End If
            ''' DISABILITA AERO GLASS 
            If chkDisabilitaAeroGlass.Checked Then
                AppPreferenze.disAeroGlass = 1
            Else
                AppPreferenze.disAeroGlass = 0
            End If
            ''' AVVERTIMENTO MODVALUTATIVI NON ULTIMA VERSIONE
            If chkMostraAvvertimentoVersione.Checked = True Then
                AppPreferenze.msgNonLastVerModValutativo = 1
            Else
                AppPreferenze.msgNonLastVerModValutativo = 0
            End If
            ''' ESEGUI BACKUP
            If chkEseguiBackup.Checked = True Then
                AppPreferenze.execBackup = 1
            Else
                AppPreferenze.execBackup = 0
            End If
            ''' ESEGUI BACKUP UNA VOLTA AL GIORNO
            If chkEseguiBackupUnaVoltaAlGiorno.Checked = True Then
                ' backupTipo is 1 for the once-a-day option and 0 otherwise.
                AppPreferenze.backupTipo = 1
            Else
                AppPreferenze.backupTipo = 0
            End If
            ''' PERCORSO BACKUP
            AppPreferenze.percorsoBackUp = RimuoviBarraFinalePercorsi(txtPercorsoBackup.Text)
            ''' VISUALIZZA FILE DI STAMPA
            If chkVisualizzaFileStampa.Checked = True Then
                AppPreferenze.showFileStampa = 1
            Else
                AppPreferenze.showFileStampa = 0
            End If
            ''' valuta valore showFileStampaTipo
            If rbtProgrammaPredefinito.Checked = True Then
                ' 1 means the default program and 2 covers every other radio state, including the
                ' one that uses txtProgrammaSelezionato.
                AppPreferenze.showFileStampaTipo = 1
            Else
                AppPreferenze.showFileStampaTipo = 2
            End If
            ''' PROGRAMMA SELEZIONATO PER LA VISUALIZZAZIONE DI FILE DI STAMPA
            AppPreferenze.showFileStampaProgramma = txtProgrammaSelezionato.Text
            ''' ABILITA NORME 
            If chkCollegamentoNorme.Checked = False Then
                AppPreferenze.abilitaNorme = 0
            Else
                AppPreferenze.abilitaNorme = 1
            End If
            ''' PERCORSO DEL PROGRAMMA PER APRIRE IL FILE NORME E PARAMETRI PER APRIRE FILE NORME
            AppPreferenze.abilitaNormeApp = txtApplicazioneNorme.Text
            AppPreferenze.abilitaNormePar = txtParametriNorme.Text
            ''' ABILITA PROGRAMMA ESTERNO 
            If chkProgrammaEsterno.Checked = False Then
                AppPreferenze.abilitaProgrammaEsterno = 0
            Else
                AppPreferenze.abilitaProgrammaEsterno = 1
            End If
            ''' PERCORSO DEL PROGRAMMA ESTERNO PARAMETRI PER APRIRE IL FILE 
            AppPreferenze.abilitaProgrammaEsternoApp = txtApplicazioneProgrammaEsterno.Text
            AppPreferenze.abilitaProgrammaEsternoPar = txtParametriProgrammaEsterno.Text
            ''' CAMPI ACCETTATI RILIEVI ANALITICHE 
            ''' COLORE RILIEVI ANALITICHE 
            If ConfrontaColoreConDefault(lColorAR) = True Then
                ' As with the font, an empty string marks the default colour.
                AppPreferenze.arColoreEtichette = ""
            Else
                ' Components are joined in A,R,G,B order with commas, e.g. alpha 255, red 0, green
                ' 128, blue 64 gives "255,0,128,64".
                AppPreferenze.arColoreEtichette = lColorAR.A.ToString & "," & _
                                                  lColorAR.R.ToString & "," & _
                                                  lColorAR.G.ToString & "," & _
                                                  lColorAR.B.ToString
            End If
            ' The four byte components are always stored too, whether or not the combined string
            ' was left empty.
            AppPreferenze.arColoreEtichetteA = lColorAR.A
            AppPreferenze.arColoreEtichetteR = lColorAR.R
            AppPreferenze.arColoreEtichetteG = lColorAR.G
            AppPreferenze.arColoreEtichetteB = lColorAR.B
            ''' IMPOSTAZIONI VALUTAZIONE ASSISTITA RILIEVI ANALITICHE 
            AppPreferenze.arValutazioneAssistita = 0
            ' Starts from 0 above, so with neither radio checked the value stays 0; 1 asks the
            ' user and 2 uses the evaluated state.
            If rbtARRichiediUtente.Checked = True Then AppPreferenze.arValutazioneAssistita = 1
            If rbtARStatoValutato.Checked = True Then AppPreferenze.arValutazioneAssistita = 2
            ''' SCELTE UTENTE RIGUARDO LE ETICHETTE DEI FTREALLMENTE AGGIUNTE
            If ConfrontaColoreConDefault(lColorFT) = True Then
                ' Same empty-means-default rule and A,R,G,B string format as arColoreEtichette
                ' above.
                AppPreferenze.ftColoreEtichette = ""
            Else
                AppPreferenze.ftColoreEtichette = lColorFT.A.ToString & "," & _
                                                    lColorFT.R.ToString & "," & _
                                                    lColorFT.G.ToString & "," & _
                                                    lColorFT.B.ToString
            End If
            AppPreferenze.ftColoreEtichetteA = lColorFT.A
            AppPreferenze.ftColoreEtichetteR = lColorFT.R
            AppPreferenze.ftColoreEtichetteG = lColorFT.G
            AppPreferenze.ftColoreEtichetteB = lColorFT.B
            ''' SESTI EVENTUALI MODIFICHE APPLICATIVO RICHIEDERANNO IL REBOOT DELL'APPLICATIVO
            lpathModuliValutativi = RimuoviBarraFinalePercorsi(txtPercorsoModuliValutativi.Text)
            ' The comparison uses the value returned by RimuoviBarraFinalePercorsi, not the raw
            ' text; any difference from AppDefault raises the restart flag.
            If lpathModuliValutativi <> AppDefault.pathModuliValutativi Then leModificheRichiedonoIlReboot = True
            lpathDocumentazione = RimuoviBarraFinalePercorsi(txtPercorsoDocumentazione.Text)
            ' The flag is only ever set here, never cleared, so one changed path is enough to keep
            ' it True.
            If lpathDocumentazione <> AppDefault.pathDocumentazione Then leModificheRichiedonoIlReboot = True
            ''' valuta valore  showFileImmaginiTipo
            If rbtProgrammaPredefinitoImmagini.Checked = True Then
                ' Same 1 for the default program, 2 otherwise, as showFileStampaTipo.
                AppPreferenze.showFileImmaginiTipo = 1
            Else
                AppPreferenze.showFileImmaginiTipo = 2
            End If
            ''' PROGRAMMA SELEZIONATO PER LA VISUALIZZAZIONE DI FILE IMMAGINI
            AppPreferenze.showFileImmaginiProgramma = txtProgrammaSelezionatoImmagini.Text
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes each preference under a fixed name through SetHKCUKey, using the values
    ''' SalvaConfigurazioneVariabili left in AppPreferenze and the two path fields; numbers are
    ''' converted with CStr.
    ''' </summary>
    Private Sub SalvaConfigurazioneRegistro()
        Try
            Dim esegui As Boolean

            esegui = True
            ' The module and documentation paths come from the form fields, not from
            ' AppPreferenze, so they are only current after SalvaConfigurazioneVariabili has run.
            If esegui = True Then Call SetHKCUKey("DirMod", lpathModuliValutativi)
            If esegui = True Then Call SetHKCUKey("DirDoc", lpathDocumentazione)
            If esegui = True Then Call SetHKCUKey("ExecBackup", CStr(AppPreferenze.execBackup))
            If esegui = True Then Call SetHKCUKey("BackupTipo", CStr(AppPreferenze.backupTipo))
            ' backupStorico is written as it already stands; this form's save step does not assign
            ' it.
            If esegui = True Then Call SetHKCUKey("BackupStorico", CStr(AppPreferenze.backupStorico))
            If esegui = True Then Call SetHKCUKey("PercorsoBackUp", AppPreferenze.percorsoBackUp)
            If esegui = True Then Call SetHKCUKey("ShowTooltip", CStr(AppPreferenze.showTooltip))
            If esegui = True Then Call SetHKCUKey("creaCartellaDS", CStr(AppPreferenze.creaCartellaDS))
            If esegui = True Then Call SetHKCUKey("IncrOrdine", CStr(AppPreferenze.incrOrdine))
            ' An empty testoFont, the default-font marker, is written as empty text as well.
            If esegui = True Then Call SetHKCUKey("testoFont", AppPreferenze.testoFont)
            If esegui = True Then Call SetHKCUKey("FontName", AppPreferenze.testoFontName)
            If esegui = True Then Call SetHKCUKey("FontSize", CStr(AppPreferenze.testoFontSize))
            If esegui = True Then Call SetHKCUKey("FormAutoSize", CStr(AppPreferenze.formAutoSize))
            If esegui = True Then Call SetHKCUKey("disAeroGlass", CStr(AppPreferenze.disAeroGlass))
            If esegui = True Then Call SetHKCUKey("MsgNonLastVerModValutativo", CStr(AppPreferenze.msgNonLastVerModValutativo))
            If esegui = True Then Call SetHKCUKey("showFileStampa", CStr(AppPreferenze.showFileStampa))
            If esegui = True Then Call SetHKCUKey("showFileStampaTipo", CStr(AppPreferenze.showFileStampaTipo))
            If esegui = True Then Call SetHKCUKey("showFileStampaProgramma", AppPreferenze.showFileStampaProgramma)
            If esegui = True Then Call SetHKCUKey("abilitaNorme", CStr(AppPreferenze.abilitaNorme))
            If esegui = True Then Call SetHKCUKey("abilitaNormeApp", AppPreferenze.abilitaNormeApp)
            If esegui = True Then Call SetHKCUKey("abilitaNormePar", AppPreferenze.abilitaNormePar)
            If esegui = True Then Call SetHKCUKey("abilitaProgrammaEsterno", CStr(AppPreferenze.abilitaProgrammaEsterno))
            If esegui = True Then Call SetHKCUKey("abilitaProgrammaEsternoApp", AppPreferenze.abilitaProgrammaEsternoApp)
            If esegui = True Then Call SetHKCUKey("abilitaProgrammaEsternoPar", AppPreferenze.abilitaProgrammaEsternoPar)
            If esegui = True Then Call SetHKCUKey("arValutazioneAssistita", CStr(AppPreferenze.arValutazioneAssistita))
            ' The combined colour string and its four components are written under separate names,
            ' so both forms are kept.
            If esegui = True Then Call SetHKCUKey("arColoreEtichette", AppPreferenze.arColoreEtichette)
            If esegui = True Then Call SetHKCUKey("arColoreEtichetteA", CStr(AppPreferenze.arColoreEtichetteA))
            If esegui = True Then Call SetHKCUKey("arColoreEtichetteR", CStr(AppPreferenze.arColoreEtichetteR))
            If esegui = True Then Call SetHKCUKey("arColoreEtichetteG", CStr(AppPreferenze.arColoreEtichetteG))
            If esegui = True Then Call SetHKCUKey("arColoreEtichetteB", CStr(AppPreferenze.arColoreEtichetteB))
            If esegui = True Then Call SetHKCUKey("ftColoreEtichette", AppPreferenze.ftColoreEtichette)
            If esegui = True Then Call SetHKCUKey("ftColoreEtichetteA", CStr(AppPreferenze.ftColoreEtichetteA))
            If esegui = True Then Call SetHKCUKey("ftColoreEtichetteR", CStr(AppPreferenze.ftColoreEtichetteR))
            If esegui = True Then Call SetHKCUKey("ftColoreEtichetteG", CStr(AppPreferenze.ftColoreEtichetteG))
            If esegui = True Then Call SetHKCUKey("ftColoreEtichetteB", CStr(AppPreferenze.ftColoreEtichetteB))
            If esegui = True Then Call SetHKCUKey("showFileImmaginiTipo", CStr(AppPreferenze.showFileImmaginiTipo))
            If esegui = True Then Call SetHKCUKey("showFileImmaginiProgramma", AppPreferenze.showFileImmaginiProgramma)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After a Yes answer, calls CancellaPreferenzeUtente and closes the form; a No answer leaves
    ''' everything unchanged.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            Dim lStile As MessageBoxButtons
            Dim lMyAnswer As DialogResult

            lStile = MessageBoxButtons.YesNo
            ' Button2, which is No, is the default button, so pressing Enter does not wipe the
            ' preferences.
            lMyAnswer = MessageBox.Show(Me, "Attenzione, questa operazione sostituirà tutti i dati " & _
                "inseriti in precedenza con i valori di default. " & _
                "Alcune modifiche verranno applicate solo al prossimo avvio dell'applicazione, " & _
                "procedere con l'operazione?", _
                AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                lStile, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2)
            If lMyAnswer = Windows.Forms.DialogResult.Yes Then
                Call CancellaPreferenzeUtente()
                ' The form is closed straight away, so nothing from its controls is saved over the
                ' cleared preferences.
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a FileAssociation for the .pmn extension that opens files with the running
    ''' executable, creates it, and reports success or failure in a message box.
    ''' </summary>
    Private Sub btnCreaAssociazioneVF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreaAssociazioneVF4.Click
        Try
            Dim fa As New Org.Mentalis.Utilities.FileAssociation
            Dim msg As String
            Dim lLocation As String

            fa.Extension = "pmn"
            fa.ContentType = "application/pmn"
            fa.FullName = "Documento di Progettazione Macchine a Norma"
            fa.ProperName = "pmn File"
            ' The icon is set only when vf.dll exists in the application folder; index 0 takes the
            ' first icon in that file.
            If System.IO.File.Exists(AppDefault.pathApp & "\" & "vf.dll") = True Then
                fa.IconPath = AppDefault.pathApp & "\" & "vf.dll"
                fa.IconIndex = 0
            End If
            ' The assembly path is wrapped in double quotes, so a folder name containing spaces
            ' still gives one argument.
            lLocation = """" & System.Reflection.Assembly.GetExecutingAssembly.Location & Chr(34)
            ' The command line is the quoted executable path, a space, then "%1" in quotes, which
            ' the Windows shell replaces with the path of the file being opened.
            fa.AddCommand("open", lLocation & " " & _
                """" & "%1" & """")
            fa.Create()

            msg = "Creazione associazione file pmn completata"
            MessageBox.Show(msg, _
                            AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button1)
        Catch ex As Exception
            ' Any exception from building or creating the association ends here with a failure
            ' message and no further detail.
            Dim msg As String

            msg = "Creazione associazione file pmn non riuscita"
            MessageBox.Show(msg, _
                            AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the same .pmn FileAssociation as the create button, then calls Remove and reports
    ''' the outcome the same way.
    ''' </summary>
    Private Sub btnRimuoviAssociazioneVF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRimuoviAssociazioneVF4.Click
        Try
            Dim fa As New Org.Mentalis.Utilities.FileAssociation
            Dim msg As String
            Dim lLocation As String

            fa.Extension = "pmn"
            fa.ContentType = "application/pmn"
            fa.FullName = "Documento di Progettazione Macchine a Norma"
            fa.ProperName = "pmn File"
            If System.IO.File.Exists(AppDefault.pathApp & "\" & "vf.dll") = True Then
                fa.IconPath = AppDefault.pathApp & "\" & "vf.dll"
                fa.IconIndex = 0
            End If
            lLocation = """" & System.Reflection.Assembly.GetExecutingAssembly.Location & Chr(34)
            fa.AddCommand("open", lLocation & " " & _
                """" & "%1" & """")
            fa.Remove()
            msg = "Rimozione associazione file pmn completata"
            MessageBox.Show(msg, _
                            AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button1)
        Catch ex As Exception
            Dim msg As String

            msg = "Rimozione associazione file pmn non riuscita"
            MessageBox.Show(msg, _
                            AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a program for viewing images and copies its full path into
    ''' txtProgrammaSelezionatoImmagini; the path is only saved later by
    ''' SalvaConfigurazioneVariabili.
    ''' </summary>
    Private Sub btnSfogliaProgrammaSelezionatoImmagini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaProgrammaSelezionatoImmagini.Click
        Try
            OpenFileDialog.ShowHelp = False
            OpenFileDialog.ShowReadOnly = False
            OpenFileDialog.Filter = "Files Exe (*.exe)|*.exe|Tutti i files (*.*)|*.*"
            OpenFileDialog.FilterIndex = 0
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so browsing does not change relative paths used elsewhere.
            OpenFileDialog.RestoreDirectory = True

            ' With both checks on, the dialog accepts only an existing file in an existing folder.
            OpenFileDialog.CheckFileExists = True
            OpenFileDialog.CheckPathExists = True

            ' Any result other than Cancel copies the chosen file name; cancelling keeps the old
            ' text.
            If OpenFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                txtProgrammaSelezionatoImmagini.Text = OpenFileDialog.FileName
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After a Yes answer, clears the recent-documents list through
    ''' ClassMain.EliminaDocumentiRecentiRegistro; No is the default button.
    ''' </summary>
    Private Sub btnEliminaElencoDocumentiRecenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminaElencoDocumentiRecenti.Click
        Try
            Dim lStile As MessageBoxButtons
            Dim lMyAnswer As DialogResult

            lStile = MessageBoxButtons.YesNo
            lMyAnswer = MessageBox.Show(Me, "Eliminare l'elenco dei Documenti Recenti?", _
                ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                lStile, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2)
            If lMyAnswer = Windows.Forms.DialogResult.Yes Then
                Call ClassMain.EliminaDocumentiRecentiRegistro()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
