' Loads stored settings into working objects and form controls, lets the user edit fonts, colours,
' folders and external programs through shared dialogs, and on confirmation validates and saves
' them. On load, the font and two colours are first built from the stored preferences into lFont,
' lColorAR and lColorFT. Only then are the controls filled, because the display routines read
' those fields. Each checkbox that gates a group of fields has an _Ext helper that sets the
' group's Enabled state, called both by its CheckedChanged handler and right after the stored
' value is loaded. Almost every routine catches and ignores its own exceptions, so a failing step
' leaves its controls as they were while later routines still run.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Data.OleDb 'Necessario per importazione db access
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Microsoft.Win32
Partial Public Class FrmPreferenze
    Inherits System.Windows.Forms.Form


#Region " Gestione font "
    ''' <summary>
    ''' Opens the font dialog on the working font and, unless the user cancels, replaces lFont with
    ''' the choice and refreshes the text box. The stored settings change only through the save path
    ''' in btnOk_Click.
    ''' </summary>
    Private Sub btnSfogliaFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaFont.Click
        Try

            ' Colour, Apply, effects and Help are hidden, so the dialog offers only family, style
            ' and size.
            FontDialog.ShowColor = False
            FontDialog.ShowApply = False
            FontDialog.ShowEffects = False
            FontDialog.ShowHelp = False



            'Mostra il font dialog allo stato attuale 
            FontDialog.Font = lFont

            'verifica che l'utente non abbia premuto annulla nel font dialog
            If FontDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                lFont = FontDialog.Font
                MostraFont()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the working font to the application default family and size, with regular style,
    ''' discarding any style picked in the dialog; nothing is stored until OK.
    ''' </summary>
    Private Sub btnFontDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontDefault.Click
        Try
            lFont = New Font(AppDefault.fontName, AppDefault.fontSize)
            MostraFont()
        Catch ex As Exception
        End Try
    End Sub
#End Region ' Gestione font -------------------------------------------------------------------------


#Region " Subroutine di gestione form "


    ''' <summary>
    ''' Initialisation must come before display: MostraFont and the colour routines read lFont,
    ''' lColorAR and lColorFT, which hold nothing until InizializzaOggettiLocaliPreferenze runs.
    ''' Both calls share one Try, so an exception in the first skips the second and the controls
    ''' keep their designer values.
    ''' </summary>
    Private Sub FrmPreferenze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InizializzaOggettiLocaliPreferenze()
            VisualizzaPreferenze()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the font as name and size, so a 12-point Arial shows as "Arial, 12", and the size
    ''' part follows the current culture's number format.
    ''' </summary>
    Private Sub MostraFont()
        Try
            txtFont.Text = lFont.Name.ToString & ", " & lFont.Size.ToString

            'Al font visualizzato nella casella di testo non viene applicato il font
            'di visuaizzazione modifciato, in quanto se lo fosse, potrebbe  risultare illegibile
            Dim lFontTXT As Font = New Font(lFont.Name, AppDefault.fontSize)
            ' The box uses the chosen family at AppDefault.fontSize and drops the style, so a very
            ' large or very small chosen size never changes the box's own text size.
            txtFont.Font = lFontTXT

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The colour button doubles as a swatch: its background shows the working colour, and it is
    ''' refreshed after every change to lColorAR.
    ''' </summary>
    Private Sub MostraColoreAR()
        Try
            btnColoreAr.BackColor = lColorAR
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MostraColoreFT()
        Try
            btnColoreFt.BackColor = lColorFT
        Catch ex As Exception
        End Try
    End Sub

    'visualizza le preferenze
    Private Sub VisualizzaPreferenze()
        ' Each section routine has its own Try, so a failure in one section still lets the later
        ' sections fill their controls.
        Try
            MostraPreferenzeGenerale()
            MostraPreferenzeVisualizzazione()
            MostraPreferenzeBackup()
            MostraPreferenzeStampa()
            MostraPreferenzeNorme()
            MostraPreferenzeProgrammaEsterno()
            MostraPreferenzeAnalisiDeiRischi()
            MostraPreferenzeFascicoloTecnico()
            MostraPreferenzePercorsi()
            MostraPreferenzeImmagini()
        Catch ex As Exception
        End Try
    End Sub


    '--------------------------------------------------------------------------------------
    'Mostra le preferenze generali
    Private Sub MostraPreferenzeGenerale()
        Try
            ' These flags are integers and only 1 counts as on, so 0, 2 or any other value leaves
            ' the box unchecked.
            If AppPreferenze.showTooltip = 1 Then
                chkShowTooltip.Checked = True
            Else
                chkShowTooltip.Checked = False
            End If

            If AppPreferenze.creaCartellaDS = 1 Then
                chkCreaCartellaDS.Checked = True
            Else
                chkCreaCartellaDS.Checked = False
            End If


            ' The increment is shown as plain text; ValidazioneDati later checks that the edited
            ' text is numeric before anything is saved.
            txtIncremento.Text = AppPreferenze.incrOrdine.ToString

        Catch ex As Exception
        End Try
    End Sub


    'Mostra le preferenze di visualizzazione
    Private Sub MostraPreferenzeVisualizzazione()
        Try
            ' Refreshes the font text box from lFont, which the load sequence has already built
            ' from the stored preferences.
            MostraFont()


            If AppPreferenze.formAutoSize = 1 Then
                chkRidimensionaFinestre.Checked = True
            Else
                chkRidimensionaFinestre.Checked = False
            End If

            If AppPreferenze.disAeroGlass = 1 Then
                chkDisabilitaAeroGlass.Checked = True
            Else
                chkDisabilitaAeroGlass.Checked = False
            End If

            If AppPreferenze.msgNonLastVerModValutativo = 1 Then
                chkMostraAvvertimentoVersione.Checked = True
            Else
                chkMostraAvvertimentoVersione.Checked = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    '--------------------------------------------------------------------------------------

    'Mostra le preferenze di Backup
    Private Sub MostraPreferenzeBackup()
        Try
            ' Setting Checked raises CheckedChanged only when the value really changes, so if the
            ' stored value equals the designer value no event fires; calling the helper directly
            ' afterwards keeps the backup fields' Enabled state in step with the box in both
            ' cases.
            If AppPreferenze.execBackup = 1 Then
                chkEseguiBackup.Checked = True
            Else
                chkEseguiBackup.Checked = False
            End If

            'Aiuta ad emulare l'evento che scatta quando cambia il checkbox,
            ' il quale deve abilitare o disabilitare i campi informativi
            ' a seconda che il check sia attivo o meno
            chkEseguiBackup_CheckedChanged_Ext()

            ' Only 1 checks the once-a-day option; the box may already be disabled by the helper,
            ' but it still receives and keeps its value.
            If AppPreferenze.backupTipo = 1 Then
                chkEseguiBackupUnaVoltaAlGiorno.Checked = True
            Else
                chkEseguiBackupUnaVoltaAlGiorno.Checked = False
            End If


            ' The backup path is loaded even when backup is off, so turning it back on shows the
            ' previous folder.
            txtPercorsoBackup.Text = AppPreferenze.percorsoBackUp

        Catch ex As Exception
        End Try
    End Sub

    '--------------------------------------------------------------------------------------

    'Mostra le preferenze sulla visualizzazione dell'anteprima di stampa
    Private Sub MostraPreferenzeStampa()
        Try

            ' Here the test is the opposite of the general flags: only 0 unchecks, so any non-zero
            ' value, such as 2, checks the box.
            If AppPreferenze.showFileStampa = 0 Then
                chkVisualizzaFileStampa.Checked = False
            Else
                chkVisualizzaFileStampa.Checked = True
            End If

            'Aiuta ad emulare l'evento che scatta quando cambia il checkbox,
            ' il quale deve abilitare o disabilitare i campi informativi
            'a seconda che il check sia attivo o meno
            chkVisualizzaFileStampa_CheckedChanged_Ext()

            ' Both radio buttons are set as a pair, so exactly one is selected: 1 chooses the
            ' default program and any other value chooses the selected program.
            If AppPreferenze.showFileStampaTipo = 1 Then
                rbtProgrammaPredefinito.Checked = True
                rbtProgrammaSelezionato.Checked = False
            Else
                rbtProgrammaPredefinito.Checked = False
                rbtProgrammaSelezionato.Checked = True
            End If

            ' The program path is filled whatever the radio choice, so switching radios does not
            ' lose it.
            txtProgrammaSelezionato.Text = AppPreferenze.showFileStampaProgramma

        Catch ex As Exception
        End Try
    End Sub

    'Mostra le preferenze sulla visualizzazione immagini
    Private Sub MostraPreferenzeImmagini()
        Try

            ' Images have no enabling checkbox, so these radios and the path box are never
            ' disabled by a helper; 1 selects the default program and any other value the selected
            ' one.
            If AppPreferenze.showFileImmaginiTipo = 1 Then
                rbtProgrammaPredefinitoImmagini.Checked = True
                rbtProgrammaSelezionatoImmagini.Checked = False
            Else
                rbtProgrammaPredefinitoImmagini.Checked = False
                rbtProgrammaSelezionatoImmagini.Checked = True
            End If

            txtProgrammaSelezionatoImmagini.Text = AppPreferenze.showFileImmaginiProgramma

        Catch ex As Exception
        End Try
    End Sub

    '--------------------------------------------------------------------------------------

    'Mostra le preferenze di Normativa
    Private Sub MostraPreferenzeNorme()
        Try

            ' Same zero-means-off rule as printing: any non-zero value checks the box.
            If AppPreferenze.abilitaNorme = 0 Then
                chkCollegamentoNorme.Checked = False
            Else
                chkCollegamentoNorme.Checked = True
            End If

            'Aiuta ad emulare l'evento che scatta quando cambia il checkbox,
            ' il quale deve abilitare o disabilitare i campi informativi
            'a seconda che il check sia attivo o meno
            chkCollegamentoNorme_CheckedChanged_Ext()

            ' Application and parameters are loaded even when the link is off, so re-enabling it
            ' shows the earlier values.
            txtApplicazioneNorme.Text = AppPreferenze.abilitaNormeApp
            txtParametriNorme.Text = AppPreferenze.abilitaNormePar
        Catch ex As Exception
        End Try
    End Sub

    '--------------------------------------------------------------------------------------

    'Mostra le preferenze del programma esterno
    Private Sub MostraPreferenzeProgrammaEsterno()
        Try

            ' Same zero-means-off rule as printing and norms.
            If AppPreferenze.abilitaProgrammaEsterno = 0 Then
                chkProgrammaEsterno.Checked = False
            Else
                chkProgrammaEsterno.Checked = True
            End If

            'Aiuta ad emulare l'evento che scatta quando cambia il checkbox,
            'il quale deve abilitare o disabilitare i campi informativi
            'a seconda che il check sia attivo o meno
            chkProgrammaEsterno_CheckedChanged_Ext()

            txtApplicazioneProgrammaEsterno.Text = AppPreferenze.abilitaProgrammaEsternoApp
            txtParametriProgrammaEsterno.Text = AppPreferenze.abilitaProgrammaEsternoPar
        Catch ex As Exception
        End Try
    End Sub

    '--------------------------------------------------------------------------------------

    'Mostra le preferenze di Analisi dei Rischi
    Private Sub MostraPreferenzeAnalisiDeiRischi()
        Try

            ' Paints the button from lColorAR, which must already be built by
            ' InizializzaOggettiLocaliPreferenze.
            MostraColoreAR()

            ' All three radios start on "no action" and are then overridden: 1 selects asking the
            ' user, 2 selects the evaluated state, and any other value, such as 0 or 3, stays on
            ' no action.
            rbtARNessunaAzione.Checked = True
            rbtARRichiediUtente.Checked = False
            rbtARStatoValutato.Checked = False

            If AppPreferenze.arValutazioneAssistita = 1 Then
                rbtARNessunaAzione.Checked = False
                rbtARRichiediUtente.Checked = True
                rbtARStatoValutato.Checked = False
            End If
            If AppPreferenze.arValutazioneAssistita = 2 Then
                rbtARNessunaAzione.Checked = False
                rbtARRichiediUtente.Checked = False
                rbtARStatoValutato.Checked = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Mostra le preferenze Fascicolo Tecnico

    Private Sub MostraPreferenzeFascicoloTecnico()
        Try
            ' The technical file section shows only its colour swatch.
            MostraColoreFT()
        Catch ex As Exception
        End Try
    End Sub

    'Mostra le impostazioni di default
    Private Sub MostraPreferenzePercorsi()
        Try

            ' These two paths come from AppDefault, not AppPreferenze, so the boxes show the
            ' values the application defaults currently hold.
            txtPercorsoModuliValutativi.Text = AppDefault.pathModuliValutativi
            txtPercorsoDocumentazione.Text = AppDefault.pathDocumentazione

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the working copies the dialog edits; the browse and default buttons change only these
    ''' fields and the controls, never the stored preferences directly.
    ''' </summary>
    Private Sub InizializzaOggettiLocaliPreferenze()
        Try
            'crea gli oggetti dalle preferenze

            lFont = CreaFontdaPreferenze()
            ' All three creations share one Try, so if building the font throws, neither colour is
            ' built and the colour buttons keep their designer colours.
            lColorAR = CreaColoredaPreferenzeAR()
            lColorFT = CreaColoredaPreferenzeFT()

        Catch ex As Exception
        End Try
    End Sub

#End Region 'Subroutine di gestione form ----------------------------------------------------------------------------------------------------

#Region " Gestione Colore "


    ''' <summary>
    ''' ColorDialog is one component shared by both colour buttons, so Color is reloaded from the
    ''' matching field each time; otherwise the dialog would open on whichever colour was picked
    ''' last.
    ''' </summary>
    Private Sub btnSfogliaColoreAr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaColoreAr.Click
        Try

            ColorDialog.ShowHelp = False
            ColorDialog.Color = lColorAR

            'Mostra il colorDialog
            If ColorDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                ' Any result other than Cancel is accepted, and the swatch is repainted only after
                ' lColorAR has changed.
                lColorAR = ColorDialog.Color
                MostraColoreAR()
            End If

        Catch ex As Exception
        End Try


    End Sub

    Private Sub btnSfogliaColoreFt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaColoreFt.Click
        Try

            ColorDialog.ShowHelp = False
            ColorDialog.Color = lColorFT

            'Mostra il colorDialog
            If ColorDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                lColorFT = ColorDialog.Color
                MostraColoreFT()
            End If

        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnArColoreEDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArColoreEDefault.Click
        Try
            'Pur avendo nel database il valore del colore suddiviso nel colore
            'alpha, rosso, verde e blu è possibile ricavare il colore da questi 
            'valori utilizzando il metodo da arbg.

            Dim c As System.Drawing.Color
            ' FromArgb takes alpha, red, green, blue in that order; a component outside 0–255
            ' makes it throw, the exception is swallowed, and lColorAR keeps its current value.
            c = System.Drawing.Color.FromArgb(AppDefault.AColore, AppDefault.RColore, AppDefault.GColore, AppDefault.BColore)

            lColorAR = c
            MostraColoreAR()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same four default components as the risk-analysis button, so both colours reset to
    ''' the same value.
    ''' </summary>
    Private Sub btnFtColoreEDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFtColoreEDefault.Click
        Try
            'Pur avendo nel database il valore del colore suddiviso nel colore
            'alpha, rosso, verde e blu è possibile ricavare il colore da questi 
            'valori utilizzando il metodo da arbg.

            Dim c As System.Drawing.Color
            c = System.Drawing.Color.FromArgb(AppDefault.AColore, AppDefault.RColore, AppDefault.GColore, AppDefault.BColore)

            lColorFT = c
            MostraColoreFT()

        Catch ex As Exception
        End Try
    End Sub
#End Region 'Gestione Colore -------------------------------------------------------------------------------------------------------------------


#Region " Gestione Percorsi "
    ''' <summary>
    ''' Only fills the text box; the folder is neither created nor checked here. With the local
    ''' application data folder at D:\Data, the text becomes D:\Data\VFBackup.
    ''' </summary>
    Private Sub btnDefaultPercorsoBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultPercorsoBackup.Click
        Try
            Dim tDir As String

            tDir = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + _
            "\" + "VFBackup"

            txtPercorsoBackup.Text = tDir
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Hiding the new-folder button limits the choice to folders that already exist, and only OK
    ''' copies the path, so closing the dialog keeps the current text.
    ''' </summary>
    Private Sub btnSfogliaPercorsoBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaPercorsoBackup.Click
        Try
            FolderBrowserDialog.ShowNewFolderButton = False

            If FolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtPercorsoBackup.Text = FolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' OpenFileDialog is shared by three browse buttons, so every property is set again before each
    ''' use rather than relying on what another handler left. The filter lists executables first,
    ''' then all files, and the two Check options make the dialog refuse a name that does not exist
    ''' when it is picked.
    ''' </summary>
    Private Sub btnSfogliaProgrammaSelezionato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaProgrammaSelezionato.Click
        Try
            OpenFileDialog.ShowHelp = False
            OpenFileDialog.ShowReadOnly = False
            OpenFileDialog.Filter = "Files Exe (*.exe)|*.exe|Tutti i files (*.*)|*.*"
            OpenFileDialog.FilterIndex = 0
            OpenFileDialog.RestoreDirectory = True
            OpenFileDialog.CheckFileExists = True
            OpenFileDialog.CheckPathExists = True


            ' Any result other than Cancel is accepted here, while the folder browsers require
            ' exactly OK.
            If OpenFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                txtProgrammaSelezionato.Text = OpenFileDialog.FileName
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same dialog set-up as the print program button; the chosen file goes to the norms
    ''' application box.
    ''' </summary>
    Private Sub btnSfogliaApplicazioneNorme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaApplicazioneNorme.Click
        Try
            OpenFileDialog.ShowHelp = False
            OpenFileDialog.ShowReadOnly = False
            OpenFileDialog.Filter = "Files Exe (*.exe)|*.exe|Tutti i files (*.*)|*.*"
            OpenFileDialog.FilterIndex = 0
            OpenFileDialog.RestoreDirectory = True
            OpenFileDialog.CheckFileExists = True
            OpenFileDialog.CheckPathExists = True


            If OpenFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                txtApplicazioneNorme.Text = OpenFileDialog.FileName
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same dialog set-up again; the chosen file goes to the external program box.
    ''' </summary>
    Private Sub btnSfogliaApplicazioneProgrammaEsterno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaApplicazioneProgrammaEsterno.Click
        Try
            OpenFileDialog.ShowHelp = False
            OpenFileDialog.ShowReadOnly = False
            OpenFileDialog.Filter = "Files Exe (*.exe)|*.exe|Tutti i files (*.*)|*.*"
            OpenFileDialog.FilterIndex = 0
            OpenFileDialog.RestoreDirectory = True
            OpenFileDialog.CheckFileExists = True
            OpenFileDialog.CheckPathExists = True


            If OpenFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                txtApplicazioneProgrammaEsterno.Text = OpenFileDialog.FileName
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FolderBrowserDialog is shared with the backup and documentation browsers and SelectedPath is
    ''' not reset, so the dialog can open on the folder chosen previously for another field.
    ''' </summary>
    Private Sub btnSfogliaPercorsoModuliValutativi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaPercorsoModuliValutativi.Click
        Try
            FolderBrowserDialog.ShowNewFolderButton = False

            If FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtPercorsoModuliValutativi.Text = FolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDefaultPercorsoModuliValutativi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultPercorsoModuliValutativi.Click
        Try
            ' One backslash is always inserted, so a pathApp of C:\App gives C:\App\DirMod; the
            ' folder is not created or checked.
            txtPercorsoModuliValutativi.Text = AppDefault.pathApp + "\" + "DirMod"

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSfogliaPercorsoDocumentazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfogliaPercorsoDocumentazione.Click
        Try
            FolderBrowserDialog.ShowNewFolderButton = False

            If FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtPercorsoDocumentazione.Text = FolderBrowserDialog.SelectedPath
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDefaultPercorsoDocumentazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultPercorsoDocumentazione.Click
        Try
            ' Same rule with the DirDoc subfolder: a pathApp of C:\App gives C:\App\DirDoc.
            txtPercorsoDocumentazione.Text = AppDefault.pathApp + "\" + "DirDoc"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The handler only forwards to the _Ext helper, so MostraPreferenzeBackup can apply the same
    ''' enabling without an event.
    ''' </summary>
    Private Sub chkEseguiBackup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEseguiBackup.CheckedChanged
        chkEseguiBackup_CheckedChanged_Ext()
    End Sub

    Private Sub chkEseguiBackup_CheckedChanged_Ext()
        Try
            ' Checked enables the path box, both buttons, the once-a-day box and the label;
            ' unchecked disables all five but keeps their values.
            If chkEseguiBackup.Checked = True Then
                txtPercorsoBackup.Enabled = True
                btnDefaultPercorsoBackup.Enabled = True
                btnSfogliaPercorsoBackup.Enabled = True
                chkEseguiBackupUnaVoltaAlGiorno.Enabled = True
                lblPercorsoBackup.Enabled = True
            Else
                txtPercorsoBackup.Enabled = False
                btnDefaultPercorsoBackup.Enabled = False
                btnSfogliaPercorsoBackup.Enabled = False
                chkEseguiBackupUnaVoltaAlGiorno.Enabled = False
                lblPercorsoBackup.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub chkVisualizzaFileStampa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVisualizzaFileStampa.CheckedChanged
        chkVisualizzaFileStampa_CheckedChanged_Ext()
    End Sub

    ''' <summary>
    ''' Toggles both radios, the path box and the browse button together; the radio selection itself
    ''' is left unchanged.
    ''' </summary>
    Private Sub chkVisualizzaFileStampa_CheckedChanged_Ext()
        Try
            If chkVisualizzaFileStampa.Checked = True Then
                rbtProgrammaPredefinito.Enabled = True
                rbtProgrammaSelezionato.Enabled = True
                txtProgrammaSelezionato.Enabled = True
                btnSfogliaProgrammaSelezionato.Enabled = True
            Else
                rbtProgrammaPredefinito.Enabled = False
                rbtProgrammaSelezionato.Enabled = False
                txtProgrammaSelezionato.Enabled = False
                btnSfogliaProgrammaSelezionato.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub



    Private Sub chkCollegamentoNorme_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCollegamentoNorme.CheckedChanged
        chkCollegamentoNorme_CheckedChanged_Ext()
    End Sub

    Private Sub chkProgrammaEsterno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProgrammaEsterno.CheckedChanged
        chkProgrammaEsterno_CheckedChanged_Ext()
    End Sub


    ''' <summary>
    ''' Checked enables the application and parameter boxes, the browse button and both labels;
    ''' unchecked disables them but keeps their text.
    ''' </summary>
    Private Sub chkCollegamentoNorme_CheckedChanged_Ext()
        Try
            If chkCollegamentoNorme.Checked = True Then
                txtApplicazioneNorme.Enabled = True
                btnSfogliaApplicazioneNorme.Enabled = True
                txtParametriNorme.Enabled = True
                lblApplicazione.Enabled = True
                lblParametri.Enabled = True

            Else
                txtApplicazioneNorme.Enabled = False
                btnSfogliaApplicazioneNorme.Enabled = False
                txtParametriNorme.Enabled = False
                lblApplicazione.Enabled = False
                lblParametri.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same five-control rule as the norms helper, applied to the external program fields.
    ''' </summary>
    Private Sub chkProgrammaEsterno_CheckedChanged_Ext()
        Try
            If chkProgrammaEsterno.Checked = True Then
                txtApplicazioneProgrammaEsterno.Enabled = True
                btnSfogliaApplicazioneProgrammaEsterno.Enabled = True
                txtParametriProgrammaEsterno.Enabled = True
                lblApplicazioneProgrammaEsterno.Enabled = True
                lblParametriProgrammaEsterno.Enabled = True

            Else
                txtApplicazioneProgrammaEsterno.Enabled = False
                btnSfogliaApplicazioneProgrammaEsterno.Enabled = False
                txtParametriProgrammaEsterno.Enabled = False
                lblApplicazioneProgrammaEsterno.Enabled = False
                lblParametriProgrammaEsterno.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saving happens only when validation passes; otherwise ValidazioneDati has already shown its
    ''' message and the form stays open for correction.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Dim vMessaggioUtente As String


            If ValidazioneDati() = True Then
                ' Variables are saved before the registry, and leModificheRichiedonoIlReboot is
                ' read only after both calls have run.
                Call SalvaConfigurazioneVariabili()
                Call SalvaConfigurazioneRegistro()

                If leModificheRichiedonoIlReboot = True Then
                    'Messaggio all'utente
                    vMessaggioUtente = "Alcune delle modifiche apportate richiedono il riavvio" + _
                    " dell'applicazione per essere applicate"

                    MessageBox.Show(vMessaggioUtente, AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning, _
                            MessageBoxDefaultButton.Button1)

                End If


                'imposta la preferenza nel form contenitore per la visualizzazione delle immagini
                Call ImpostaPreferenzaFormMain()

                ' The form closes only after both saves and ImpostaPreferenzaFormMain; an
                ' exception anywhere before it jumps to the Catch, so the form stays open.
                Me.Close()
            End If
        Catch ex As Exception
            ' Unlike the other routines, this Catch reports the error with its message, so a
            ' failed save does not pass silently.
            MessageBox.Show("Errore durante il salvataggio delle preferenze: " & ex.Message, _
                            AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error, _
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without validating or saving; this handler writes none of the working font, colours
    ''' or text boxes back to the preferences.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

#End Region 'Gestione Path -----------------------------------------------------------

    ''' <summary>
    ''' Starts from True, and each failing check sets it to False and overwrites the message. With
    ''' several checks, only the last failing message would be shown, in a single message box.
    ''' </summary>
    Private Function ValidazioneDati() As Boolean

        Dim leValidazioneDellaMaschera As Boolean = True
        Dim vMessaggioUtente As String = ""

        Try

            'Controllo che di sia inserito un valore numerico nella casella di incremento per l'ordine
            If isNumeric(txtIncremento.Text) = False Then
                leValidazioneDellaMaschera = False
                vMessaggioUtente = "Il valore inserito per il campo Incremento di default Ordine non è valido"
            End If


            If leValidazioneDellaMaschera = False Then
                MessageBox.Show(vMessaggioUtente, _
                                AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
        End Try

        ValidazioneDati = leValidazioneDellaMaschera

    End Function


End Class
