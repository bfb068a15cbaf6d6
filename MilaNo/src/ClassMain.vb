' Starts the application and holds its shared state. main reads the command-line arguments and
' shows a splash form. It then fills defaults, personalisation and registration data, loads the
' modules, and runs frmMain on this STA thread. The Friend Shared fields are global state that the
' rest of ClassMain and the forms read and write. Defaults must be set before stored preferences
' are read, because CaricaPreferenzeUtente overwrites only the values it finds;
' CancellaPreferenzeUtente deletes the same keys and restores those defaults. The resize and
' position helpers size and centre secondary forms against refMainForm, so they depend on main
' having assigned it.
Imports System.Drawing.Design
Imports System.Data.OleDb
Imports System.Xml
Imports System.IO
Imports System.Security.Cryptography

Partial Public Class ClassMain

#Region "Variabili Applicazione"
    ''' <summary>
    ''' Both data-layer components are created when the shared fields of ClassMain are first
    ''' initialised, which happens before the body of main runs.
    ''' </summary>
    Friend Shared dlModulo As New ComponentModuloDataLayer
    Friend Shared dlSalvataggio As New ComponentSalvataggioDataLayer

    'contiene il modello valutativo effettivamente selezionato dall'utente
    Friend Shared ModuloValido As StrModuliValutativi

    'variabile globale che contiene l'elenco dei modelli valutativi disponibili
    Friend Shared Moduli As ArrayList
    Friend Shared DatiFileSalvataggioVF As StrModuliSalvataggio
    Friend Shared DatiFileModuloValutativoVF As StrModuliValutativi

    'Struttura contenente impostazioni di default, impostazioni preimpostate e impostazioni utente
    Friend Shared AppDefault As StrAppDefault
    ''' <summary>
    ''' AppPreImpostazioni gets fixed values in SetDefault. AppDefault holds paths that
    ''' CaricaPreferenzeUtente may replace. AppPreferenze is first reset by SetDefaultPreferenze and
    ''' then overwritten from stored keys.
    ''' </summary>
    Friend Shared AppPreImpostazioni As StrAppPreImpostazioni
    Friend Shared AppPreferenze As StrAppPreferenze
    Friend Shared AppErrore As StrErrore
    ''' <summary>
    ''' main fills AppStato.fileavvioparametronuovo from the command line: the single argument, or
    ''' an empty string in every other case.
    ''' </summary>
    Friend Shared AppStato As StrStato
    ''' <summary>
    ''' Starts in Demo mode through SetDefaultRegistrazione. After ImpostazioniRegistrazioneSoftware
    ''' runs, main tests regModalita = "Demo" to decide whether file-manager parameters and
    ''' personalisation are cleared.
    ''' </summary>
    Friend Shared AppRegistrazione As StrRegistrazione
    Friend Shared ElementoSelezionato As StrElemento
    ''' <summary>
    ''' Inizializzazione creates only dvVisualizzazione and dvNorme. dvElementiCompilativi stays
    ''' Nothing until some other method assigns it.
    ''' </summary>
    Friend Shared dvVisualizzazione As DataView
    Friend Shared dvNorme As DataView
    Friend Shared dvElementiCompilativi As DataView
    Friend Shared DescrizioniElementi As Hashtable
    Friend Shared DescrizioniElementoSelezionato As StrDescrizioniElemento
    ''' <summary>
    ''' Each ...HT Hashtable is declared beside a same-named ArrayList (IndiceElementiHT with
    ''' IndiceElementi, SequenzaElementiCompilativiHT with SequenzaElementiCompilativi).
    ''' Inizializzazione creates both members of each pair empty at the same time.
    ''' </summary>
    Friend Shared IndiceElementiHT As Hashtable
    Friend Shared IndiceElementi As ArrayList
    Friend Shared SequenzaElementiCompilativiHT As Hashtable
    Friend Shared SequenzaElementiCompilativi As ArrayList
    Friend Shared infofiledaaprire As ClassMain.StrModuliSalvataggio
    Friend Shared filedaaprire As String
    Friend Shared infomodulovalutativodaaprire As ClassMain.StrModuliValutativi
    Friend Shared messaggiofiledaaprire As String
    Friend Shared pbarOperazioneShared As ProgressBar
    Friend Shared incrementoPB As Integer
    Friend Shared eleArchivioAllegati As StrArchivioAllegati
    Friend Shared eleArchivioNorme As StrArchivioNorme
    Friend Shared eleAnteprimaNorme As StrAnteprimaNorme
    Friend Shared eleArchivioDirettive As StrArchivioDirettive
    Friend Shared eleArchivioDisposizioni As StrArchivioDisposizioni
    Friend Shared eleAnteprimaImmagine As StrAnteprimaImmagine
    Friend Shared cmdGetIdentity As OleDbCommand
    ''' <summary>
    ''' main sets this right after creating frmMain. ResizeForm...DaPreferenze and PosizioneForm...
    ''' read its size and position, and fall back to their input values while it is still Nothing.
    ''' </summary>
    Friend Shared refMainForm As frmMain
    ''' <summary>
    ''' Documentazioni, ListaFilesHT, ListaFiles, TabellaCodificaXML and ListaDocumentiRecenti are
    ''' not created in Inizializzazione, so they stay Nothing until another method assigns them.
    ''' </summary>
    Friend Shared Documentazioni As ArrayList
    Friend Shared ListaFilesHT As Hashtable
    Friend Shared ListaFiles As ArrayList
    Friend Shared esitoControlloFiles As Boolean
    Friend Shared TabellaCodificaXML As ArrayList
    ''' <summary>
    ''' Inizializzazione resets this counter to 0 on each start.
    ''' </summary>
    Friend Shared cicliEsecuzioneControlliRegistrazione As Integer
    Friend Shared ListaDocumentiRecenti As ArrayList
    ''' <summary>
    ''' VerificaParametriDaFileManager fills this when main gets two or more arguments. main clears
    ''' it when there are no arguments, and again in Demo mode.
    ''' </summary>
    Friend Shared parFileManager As StrParametriFileManager
    Friend Shared AppPersonalizzazioni As StrPersonalizzazioni
#End Region

#Region "Main Application"

    ''' <summary>
    ''' Creates the shared collections and views empty. main calls it before SetDefault and before
    ''' any loading step, so later code can add to them without first testing for Nothing.
    ''' </summary>
    Private Shared Sub Inizializzazione()
        Moduli = New ArrayList()
        DescrizioniElementi = New Hashtable()
        dvVisualizzazione = New DataView()
        dvNorme = New DataView()
        IndiceElementiHT = New Hashtable()
        IndiceElementi = New ArrayList()
        SequenzaElementiCompilativiHT = New Hashtable()
        SequenzaElementiCompilativi = New ArrayList()
        cicliEsecuzioneControlliRegistrazione = 0
    End Sub

    ''' <summary>
    ''' Fills the fixed presets and the default paths, then the registration and preference
    ''' defaults, and only then calls CaricaPreferenzeUtente. Stored values therefore override the
    ''' defaults, while missing or invalid values leave the defaults in place.
    ''' </summary>
    Private Shared Sub SetDefault()
        ' The schema versions, names and file names are constants here, and nothing in this class
        ' changes them after startup.
        AppPreImpostazioni.versioneSchemaModuliValutativi = 1
        AppPreImpostazioni.versioneSchemaModuliSalvataggio = 1
        AppPreImpostazioni.nomeSoftware = "PMN"
        AppPreImpostazioni.nomeSoftwareChiaveHardware = "PMN"
        AppPreImpostazioni.nomeModuloValutativo = "MODULO"
        AppPreImpostazioni.nomeModuloSalvataggio = "MODULOSALVATAGGIO"
        AppPreImpostazioni.linguaApplicazione = "IT"
        AppPreImpostazioni.nomeApplicazioneVisualizzazione = "PMN"
        AppPreImpostazioni.registroNodoAzienda = "D.E.Ca. System"
        AppPreImpostazioni.registroNodoSoftware = "PMN"
        AppPreImpostazioni.fileDocumentazione = "pmndocs.dvf"
        AppPreImpostazioni.indirizzoSitoWebCyleLix = "http://www.vendor.example"
        AppPreImpostazioni.indirizzoSitoWebCylelixAggiornamenti = "http://www.vendor.example"
        AppPreImpostazioni.fileGuidaInLinea = "aiuto.chm"
        AppPreImpostazioni.fileTutorial = "tutorial.exe"
        AppPreImpostazioni.versioneMaggioreSoftware = "1.0"
        AppPreImpostazioni.versioneMaggioreChiaveHardware = 1
        AppPreImpostazioni.versioneMinoreChiaveHardware = 0
        AppPreImpostazioni.filePersonalizzazioni = "pmnpkg.cfg"

        '########## PATH DI DEFAULT ##############
        AppDefault.pathApp = GetAppPath()                                       'path di esecuzione del programma
        ' GetTempPath returns a path ending in a separator, unlike the other paths built here,
        ' which have no trailing backslash.
        AppDefault.pathTemp = System.IO.Path.GetTempPath()                      'path Temp di Windows
        ' One DirMod folder under the program path serves both module kinds. For example, a
        ' pathApp of C:\App gives C:\App\DirMod for both. A stored DirMod value later replaces
        ' both together.
        AppDefault.pathModuliValutativi = AppDefault.pathApp & "\" & "DirMod"    'path dei file dei moduli valutativi di default
        AppDefault.pathModuliSalvataggio = AppDefault.pathApp & "\" & "DirMod"   'path dei file dei moduli di salvataggio di default
        AppDefault.pathDocumentazione = AppDefault.pathApp & "\" & "DirDoc"      'path dei file delle meta informazioni

        'preset delle preferenze di controllo dell'applicazione 
        '#################################################################################################################################
        SetDefaultRegistrazione()
        ' Must run before CaricaPreferenzeUtente, which overwrites only the fields whose keys are
        ' present and valid.
        SetDefaultPreferenze()

        'preferenze dell'utente salvate sulla configurazione corrente
        '#################################################################################################################################
        CaricaPreferenzeUtente()

    End Sub

    ''' <summary>
    ''' Sets each AppPreferenze field listed here to its built-in value. CancellaPreferenzeUtente
    ''' also calls it after deleting the stored keys, so startup and reset leave the same values in
    ''' memory.
    ''' </summary>
    Private Shared Sub SetDefaultPreferenze()
        'EXEC BACKUP
        AppPreferenze.execBackup = 0

        'BACKUP TIPO
        AppPreferenze.backupTipo = 1

        'BACKUP STORICO
        AppPreferenze.backupStorico = 10

        'PATH BACKUP
        AppPreferenze.percorsoBackUp = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & "VFBackup"

        'SHOW TOOLTIP
        AppPreferenze.showTooltip = 1

        'CREA CARTELLA DS
        AppPreferenze.creaCartellaDS = 0

        'INCREMENTO PROGRESSIVO ORDINE ELEMENTI COMPILATIVI
        AppPreferenze.incrOrdine = 10

        'TESTO FONT
        AppPreferenze.testoFont = ""
        ' Empty strings and size 0 are the starting values. CaricaPreferenzeUtente replaces them
        ' only with a non-empty name or a size that isNumericSingle accepts.
        AppPreferenze.testoFontName = ""
        AppPreferenze.testoFontSize = 0

        'TIPO ADATTAMENTO SCHERMO
        AppPreferenze.formAutoSize = 1

        'DISABILITA MESSAGGIO DI AGGIORNAMENTO VERSIONE MODULO VALUTATIVO
        AppPreferenze.msgNonLastVerModValutativo = 1

        'NON USARE L'EFFETTO AERO GLASS SU WINDOWS VISTA E SUCCESSIVI DELLA MICROSOFT
        AppPreferenze.disAeroGlass = 0

        'VISUALIZZAZIONE FILES IN ESECUZIONE DA SALVATAGGIO E STAMPA ALL'AVVIO DEL SOFTWARE
        AppPreferenze.showFileStampa = 0
        AppPreferenze.showFileStampaTipo = 1
        AppPreferenze.showFileStampaProgramma = ""

        'MODIFICA ABILITAZIONE AI CONTENITORI NORME E AI FILES CON I LINK AD APPLICAZIONI ESTERNE
        AppPreferenze.abilitaNorme = 0
        ' Both the norme and the external-program options start at 0, with empty application and
        ' parameter strings.
        AppPreferenze.abilitaNormeApp = ""
        AppPreferenze.abilitaNormePar = ""
        AppPreferenze.abilitaProgrammaEsterno = 0
        AppPreferenze.abilitaProgrammaEsternoApp = ""
        AppPreferenze.abilitaProgrammaEsternoPar = ""

        'CARATTERISTICHE ETICHETTE ARCHIVIO FILES
        AppPreferenze.arColoreEtichette = ""                       'stringa esadecimale completa colore etichetta
        ' The A, R, G and B parts start at 0 next to an empty full colour string. Each part is
        ' read from its own key, so they can be set independently.
        AppPreferenze.arColoreEtichetteA = 0                       'alfa per colore etichetta
        AppPreferenze.arColoreEtichetteR = 0                       'rosso per colore etichetta
        AppPreferenze.arColoreEtichetteG = 0                       'verde per colore etichetta
        AppPreferenze.arColoreEtichetteB = 0                       'blu per colore etichetta
        AppPreferenze.arValutazioneAssistita = 0

        AppPreferenze.ftColoreEtichette = ""
        AppPreferenze.ftColoreEtichetteA = 0
        AppPreferenze.ftColoreEtichetteR = 0
        AppPreferenze.ftColoreEtichetteG = 0
        AppPreferenze.ftColoreEtichetteB = 0

        'CARATTERISTICHE DI VISUALIZZAZIONE ANTEPRIMA FILES IMMAGINI ARCHIVIATI
        AppPreferenze.showFileImmaginiTipo = 1
        AppPreferenze.showFileImmaginiProgramma = ""

    End Sub

    ''' <summary>
    ''' Starts in Demo mode with empty licence and serial fields and type F. main then calls
    ''' ImpostazioniRegistrazioneSoftware, and the regModalita it leaves decides whether
    ''' personalisation is reset.
    ''' </summary>
    Private Shared Sub SetDefaultRegistrazione()
        AppRegistrazione.regModalita = "Demo"
        AppRegistrazione.regUtenteLicenza = ""
        AppRegistrazione.regUtenteCodiceSeriale = ""
        AppRegistrazione.regCodiceSeriale = ""
        AppRegistrazione.regTipologia = "F"                         'opzioni : F-Full           L-Lite
    End Sub

    ''' <summary>
    ''' Entry point marked STAThread, which Windows Forms needs on its UI thread. The order is:
    ''' arguments, splash, Inizializzazione, SetDefault, CaricaPersonalizzazioni, registration
    ''' check, modules, optional custom splash image, main-form setup, then Application.Run, which
    ''' blocks until the main form closes.
    ''' </summary>
    <STAThread()> Friend Shared Sub main(ByVal args() As String)

        ' Exactly one argument is kept as the start file in AppStato. Two or more go to
        ' VerificaParametriDaFileManager after parFileManager is cleared, so any field that method
        ' does not fill stays 0 or empty. With no arguments, both are cleared.
        If Not args Is Nothing AndAlso args.Length <> 0 Then
            If args.Length = 1 Then
                AppStato.fileavvioparametronuovo = args(0).ToString
            Else
                AppStato.fileavvioparametronuovo = ""

                parFileManager.pfmAzione = 0
                parFileManager.pfmPercorsoCompleto = ""
                parFileManager.pfmTipologia = ""
                parFileManager.pfmDescrizione = ""

                VerificaParametriDaFileManager(args)

            End If
        Else
            AppStato.fileavvioparametronuovo = ""
            parFileManager.pfmAzione = 0
            parFileManager.pfmPercorsoCompleto = ""
            parFileManager.pfmTipologia = ""
            parFileManager.pfmDescrizione = ""
        End If

        ' EnableVisualStyles is called before any form is created, which it needs in order to
        ' apply to them.
        Application.EnableVisualStyles()
        Application.DoEvents()

        'APERTURA FORM SPLASH
        Dim SplashForm As FrmSplash
        SplashForm = New FrmSplash
        ' Show is non-modal, so main keeps loading while the splash stays on screen. The splash
        ' repaints only when DoEvents is called.
        SplashForm.Show()

        Dim FrmMainPmn As frmMain

        '###### INIZIALIZZAZIONE DI TUTTE LE VARIABILI #########
        Dim dttemp1 As DateTime                                             'VARIABILE TEMPORANEA PER VISUALIZZAZIONE DATA/ORA SUL VIDEO
        ' dtsplash marks when the splash appeared. The wait loop below measures from it, so
        ' loading time counts toward the minimum splash time.
        Dim dtsplash As DateTime = Now

        SplashForm.lblstato.Text = "Inizializzazione..."
        ' DoEvents after each label change lets the splash repaint, since all work runs on the UI
        ' thread before Application.Run starts the message loop.
        Application.DoEvents()

        Inizializzazione()                                                  'INIZIALIZZAZIONI PROPRIETA' GENERALI 
        SetDefault()                                                        'DEFAULT VARI DEL PROGRAMMA
        CaricaPersonalizzazioni()                                           'CARICAMENTO DEL FILE DI PERSONALIZZAZIONI DELLA CONFIGURAZIONE
        ' Runs after CaricaPersonalizzazioni so that, in Demo mode, ResetPersonalizzazioni below
        ' undoes what was just loaded.
        ImpostazioniRegistrazioneSoftware()
        ' In Demo mode, any parFileManager values set from the command line at the top of main are
        ' discarded, so a Demo start ignores file-manager actions.
        If AppRegistrazione.regModalita = "Demo" Then
            parFileManager.pfmAzione = 0
            parFileManager.pfmPercorsoCompleto = ""
            parFileManager.pfmTipologia = ""
            parFileManager.pfmDescrizione = ""
            ResetPersonalizzazioni()
        End If


        ' AppErrore is cleared only after settings and registration are loaded, so any code set
        ' during those steps is wiped here.
        AppErrore.numero = 0
        AppErrore.descrizione = ""

        SplashForm.lblstato.Text = "Caricamento Moduli..."
        ' In Demo mode regUtenteLicenza is shown as it is. A licensed copy prefixes it with a
        ' heading and two blank lines.
        If AppRegistrazione.regModalita = "Demo" Then
            SplashForm.lblUtenteRegistrazione.Text = AppRegistrazione.regUtenteLicenza
        Else
            SplashForm.lblUtenteRegistrazione.Text = "Concesso in licenza a:" & Environment.NewLine & Environment.NewLine & _
                   AppRegistrazione.regUtenteLicenza
        End If

        Application.DoEvents()

        '###### CARICAMENTO DEI MODULI VALUTATIVI #########
        CaricaModuliValutativi()

        '###### CICLO DI ATTESA CON VISUALIZZAZIONE SPLASH PER 1 SECONDO #########
        dttemp1 = Now
        ' Busy-waits, pumping messages, while the Seconds part of the time since dtsplash is below
        ' 1. For example, 0.4 s elapsed keeps looping and 1.2 s exits at once, so a slow
        ' CaricaModuliValutativi adds no further wait.
        While (Now.Subtract(dtsplash).Seconds < 1)
            Application.DoEvents()
        End While

        '###### AVVIO APPLICAZIONE #########
        SplashForm.lblstato.Text = "Avvio Applicazione..."
        Application.DoEvents()

        '###### WAIT DI 1 SECONDO #########
        System.Threading.Thread.Sleep(1000)


        ' Optional custom splash image. The image must exist in the program folder; it then stays
        ' shown for perTim seconds, measured with TotalSeconds. For example, perTim "3" loops
        ' until three full seconds pass. An empty perImg or a missing file skips the step.
        If AppPersonalizzazioni.perImg <> "" Then
            If System.IO.File.Exists(AppDefault.pathApp & "\" & AppPersonalizzazioni.perImg) = True Then

                SplashForm.BackgroundImage = System.Drawing.Image.FromFile(System.IO.Path.Combine(AppDefault.pathApp, AppPersonalizzazioni.perImg))

                dtsplash = Now
                While (Now.Subtract(dtsplash).TotalSeconds < CInt(AppPersonalizzazioni.perTim))
                    Application.DoEvents()
                End While

            End If
        End If

        '###### CHIUSURA FORM SPLASH #########
        SplashForm.Close()

        '###### APERTURA FORM  DI CONTROLLO INPUT UTENTE #########
        FrmMainPmn = New frmMain

        ' Assigned before the setup calls below, so the resize and position helpers measure the
        ' real main form rather than falling back to their defaults.
        refMainForm = FrmMainPmn

        ' The main tab control, the tree and the dock manager start hidden before the form is
        ' first shown.
        FrmMainPmn.utcMain.Visible = False
        FrmMainPmn.ObjTree.Visible = False
        FrmMainPmn.UltraDockManagerMain.Visible = False

        'REALIZZA BRANCH E PULSANTI DI SELEZIONE DELL'INPUT UTENTE IN BASE ALLA TABELLA DI CODIFICA DEI FILES XML
        CreaTabellaCodificaXML()

        'CARICAMENTO DELLA DOCUMENTAZIONE INFORMAZIONI ASSOCIATE AI MODULI VALUTATIVI PRESENTI
        CaricaDocumentazione()

        AssegnaDefaultFontColore()

        'IMPOSTAZIONI FINESTRA PRINCIPALE DELLE PREFERENZE UTENTE
        ImpostaPreferenzaFormMain()

        '###### AVVIO MOTORE APPLICATIVO DI GESTIONE EVENTO #########

        Application.Run(FrmMainPmn)

    End Sub

#End Region

#Region "Gestione Preferenze Utente"

    ''' <summary>
    ''' Reads each stored key and overwrites the matching field only when the value is non-empty.
    ''' Numeric fields must also pass isNumeric, or isNumericSingle for the font size; otherwise the
    ''' value from SetDefaultPreferenze or SetDefault stays. For example, BackupStorico "5" sets
    ''' backupStorico to 5, while "abc" or an empty value leaves 10. cpu is always True, so every
    ''' block runs.
    ''' </summary>
    Friend Shared Sub CaricaPreferenzeUtente()

        'VALORI PRESI DAL REGISTRO DELL'UTENTE CORRENTE
        '########################################################################
        Dim cpu As Boolean = True

        Dim stT1 As String
        Dim stT2 As String

#Region "AREA DI CONFIGURAZIONE"

        'PATH DIRETTORIO DEI MODULI
        If cpu = True Then
            stT1 = "DirMod"
            ' DirMod and DirDoc are read with GetHKCULMKey; all other keys use GetHKCUKey. Each
            ' path value passes through RimuoviBarraFinalePercorsi before it is stored.
            stT2 = GetHKCULMKey(stT1)
            If stT2 <> "" Then
                ' One stored DirMod value sets both module paths to the same folder.
                AppDefault.pathModuliValutativi = RimuoviBarraFinalePercorsi(stT2)
                AppDefault.pathModuliSalvataggio = RimuoviBarraFinalePercorsi(stT2)
            End If
        End If

        'PATH FILE DOCUMENTAZIONE
        If cpu = True Then
            stT1 = "DirDoc"
            stT2 = GetHKCULMKey(stT1)
            If stT2 <> "" Then
                AppDefault.pathDocumentazione = RimuoviBarraFinalePercorsi(stT2)
            End If
        End If

#End Region

#Region "AREA PREFERENZE"

        'EXEC BACKUP
        If cpu = True Then
            stT1 = "ExecBackup"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.execBackup = Integer.Parse(stT2)
                End If
            End If
        End If

        'BACKUP TIPO
        If cpu = True Then
            stT1 = "BackupTipo"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.backupTipo = Integer.Parse(stT2)
                End If
            End If
        End If

        'BACKUP STORICO
        If cpu = True Then
            stT1 = "BackupStorico"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.backupStorico = Integer.Parse(stT2)
                End If
            End If
        End If

        'PATH BACKUP
        If cpu = True Then
            stT1 = "PercorsoBackUp"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                ' Path values get no numeric or existence test: any non-empty string replaces the
                ' backup folder.
                AppPreferenze.percorsoBackUp = RimuoviBarraFinalePercorsi(stT2)
            End If
        End If

        'SHOW TOOLTIP
        If cpu = True Then
            stT1 = "ShowTooltip"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.showTooltip = Integer.Parse(stT2)
                End If
            End If
        End If

        'CREA CARTELLA DS
        If cpu = True Then
            stT1 = "creaCartellaDS"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.creaCartellaDS = Integer.Parse(stT2)
                End If
            End If
        End If

        'INCREMENTO PROGRESSIVO ORDINE ELEMENTI COMPILATIVI
        If cpu = True Then
            stT1 = "IncrOrdine"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.incrOrdine = Integer.Parse(stT2)
                End If
            End If
        End If

        'TESTO FONT
        If cpu = True Then
            stT1 = "testoFont"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                ' testoFont, FontName and FontSize are three separate keys, each applied on its
                ' own. A stored name can therefore end up with the default size 0.
                AppPreferenze.testoFont = stT2
            End If
        End If
        If cpu = True Then
            stT1 = "FontName"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.testoFontName = stT2
            End If
        End If
        If cpu = True Then
            stT1 = "FontSize"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumericSingle(stT2) Then
                    ' Parsed as Single using the current culture's number format, so fractional
                    ' sizes are kept.
                    AppPreferenze.testoFontSize = Single.Parse(stT2)
                End If
            End If
        End If

        'TIPO RIDIMENSIONAMENTO FORM
        If cpu = True Then
            stT1 = "FormAutoSize"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.formAutoSize = Integer.Parse(stT2)
                End If
            End If
        End If

        'DISABILITA AERO GLASS
        If cpu = True Then
            stT1 = "disAeroGlass"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.disAeroGlass = Integer.Parse(stT2)
                End If
            End If
        End If

        'DISABILITA MSG AGGIORNAMENTO
        If cpu = True Then
            stT1 = "MsgNonLastVerModValutativo"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.msgNonLastVerModValutativo = Integer.Parse(stT2)
                End If
            End If
        End If

        'FILE IN ESECUZIONE DA SALVATAGGIO STAMPA A PARTIRE DALL'AVVIO SOFTWARE - TIPO
        If cpu = True Then
            stT1 = "showFileStampa"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.showFileStampa = Integer.Parse(stT2)
                End If
            End If
        End If

        'FILE IN ESECUZIONE DA SALVATAGGIO STAMPA A PARTIRE DALL'AVVIO SOFTWARE - TIPO
        If cpu = True Then
            stT1 = "showFileStampaTipo"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.showFileStampaTipo = Integer.Parse(stT2)
                End If
            End If
        End If

        'FILE IN ESECUZIONE DA SALVATAGGIO STAMPA A PARTIRE DALL'AVVIO SOFTWARE - DESCRIZIONE
        If cpu = True Then
            stT1 = "showFileStampaProgramma"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.showFileStampaProgramma = stT2
            End If
        End If

        'PERMETTI MODIFICA AI VARI CONTENITORI NORME E FILES CON LINK AD APPLICAZIONI ESTERNE
        If cpu = True Then
            stT1 = "abilitaNorme"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.abilitaNorme = Integer.Parse(stT2)
                End If
            End If
        End If
        If cpu = True Then
            stT1 = "abilitaNormeApp"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.abilitaNormeApp = stT2
            End If
        End If
        If cpu = True Then
            stT1 = "abilitaNormePar"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.abilitaNormePar = stT2
            End If
        End If
        If cpu = True Then
            stT1 = "abilitaProgrammaEsterno"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.abilitaProgrammaEsterno = Integer.Parse(stT2)
                End If
            End If
        End If
        If cpu = True Then
            stT1 = "abilitaProgrammaEsternoApp"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.abilitaProgrammaEsternoApp = stT2
            End If
        End If
        If cpu = True Then
            stT1 = "abilitaProgrammaEsternoPar"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.abilitaProgrammaEsternoPar = stT2
            End If
        End If

        'abilita valutazione assistita e differita in archivioFiles
        If cpu = True Then
            stT1 = "arValutazioneAssistita"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.arValutazioneAssistita = Integer.Parse(stT2)
                End If
            End If
        End If

        'CARATTERISTICHE ETICHETTE ARCHIVIO ALLEGATI
        'arColoreEtichette                       'stringa esadecimale completa colore etichetta
        'arColoreEtichetteA                       'alfa per colore etichetta
        'arColoreEtichetteR                       'rosso per colore etichetta
        'arColoreEtichetteG                       'verde per colore etichetta
        'arColoreEtichetteB                       'blu per colore etichetta

        If cpu = True Then
            ' The full colour string and its four parts are stored and read independently, and
            ' nothing here checks that they agree.
            stT1 = "arColoreEtichette"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.arColoreEtichette = stT2
            End If
        End If

        If cpu = True Then
            stT1 = "arColoreEtichetteA"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.arColoreEtichetteA = Integer.Parse(stT2)
                End If
            End If
        End If

        If cpu = True Then
            stT1 = "arColoreEtichetteR"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.arColoreEtichetteR = Integer.Parse(stT2)
                End If
            End If
        End If

        If cpu = True Then
            stT1 = "arColoreEtichetteG"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.arColoreEtichetteG = Integer.Parse(stT2)
                End If
            End If
        End If

        If cpu = True Then
            stT1 = "arColoreEtichetteB"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.arColoreEtichetteB = Integer.Parse(stT2)
                End If
            End If
        End If

        'CARATTERISTICHE ETICHETTE CASELLE DI TESTO
        'ftColoreEtichette                  'stringa esadecimale completa colore etichetta
        'ftColoreEtichetteA                 'alfa per colore etichetta
        'ftColoreEtichetteR                 'rosso per colore etichetta
        'ftColoreEtichetteG                 'verde per colore etichetta
        'ftColoreEtichetteB                 'blu per colore etichetta

        If cpu = True Then
            stT1 = "ftColoreEtichette"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.ftColoreEtichette = stT2
            End If
        End If

        If cpu = True Then
            stT1 = "ftColoreEtichetteA"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.ftColoreEtichetteA = Integer.Parse(stT2)
                End If
            End If
        End If

        If cpu = True Then
            stT1 = "ftColoreEtichetteR"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.ftColoreEtichetteR = Integer.Parse(stT2)
                End If
            End If
        End If

        If cpu = True Then
            stT1 = "ftColoreEtichetteG"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.ftColoreEtichetteG = Integer.Parse(stT2)
                End If
            End If
        End If

        If cpu = True Then
            stT1 = "ftColoreEtichetteB"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.ftColoreEtichetteB = Integer.Parse(stT2)
                End If
            End If
        End If

        'FILE IMMAGINI VISUALIZZATI DALL'ARCHIVIO - TIPO
        If cpu = True Then
            ' Same pattern as the other numeric keys: an empty or non-numeric value keeps
            ' showFileImmaginiTipo at 1.
            stT1 = "showFileImmaginiTipo"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                If isNumeric(stT2) Then
                    AppPreferenze.showFileImmaginiTipo = Integer.Parse(stT2)
                End If
            End If
        End If

        'FILE IMMAGINI VISUALIZZATI DALL'ARCHIVIO - DESCRIZIONE
        If cpu = True Then
            stT1 = "showFileImmaginiProgramma"
            stT2 = GetHKCUKey(stT1)
            If stT2 <> "" Then
                AppPreferenze.showFileImmaginiProgramma = stT2
            End If
        End If

#End Region

    End Sub

    ''' <summary>
    ''' Deletes the same keys that CaricaPreferenzeUtente reads, in the same order. It then resets
    ''' AppPreferenze with SetDefaultPreferenze and calls ImpostaPreferenzaFormMain again. The
    ''' AppDefault paths in memory are not reset, so a deleted DirMod or DirDoc takes effect only
    ''' when SetDefault runs again.
    ''' </summary>
    Friend Shared Sub CancellaPreferenzeUtente()
        ' Any exception ends the method silently: the remaining keys stay in place and the
        ' in-memory defaults are not restored.
        Try
            Dim cpu As Boolean = True
            Dim stT1 As String

#Region "AREA DI CONFIGURAZIONE"

            'PATH DIRETTORIO DEI MODULI
            If cpu = True Then
                stT1 = "DirMod"
                DelHKCUKey(stT1)
            End If

            'PATH FILE DOCUMENTAZIONE
            If cpu = True Then
                stT1 = "DirDoc"
                DelHKCUKey(stT1)
            End If

#End Region

#Region "AREA PREFERENZE"

            'EXEC BACKUP
            If cpu = True Then
                stT1 = "ExecBackup"
                DelHKCUKey(stT1)
            End If

            'BACKUP TIPO
            If cpu = True Then
                stT1 = "BackupTipo"
                DelHKCUKey(stT1)
            End If

            'BACKUP STORICO
            If cpu = True Then
                stT1 = "BackupStorico"
                DelHKCUKey(stT1)
            End If

            'PATH BACKUP
            If cpu = True Then
                stT1 = "PercorsoBackUp"
                DelHKCUKey(stT1)
            End If

            'SHOW TOOLTIP
            If cpu = True Then
                stT1 = "ShowTooltip"
                DelHKCUKey(stT1)
            End If

            'CREA CARTELLA DS
            If cpu = True Then
                stT1 = "creaCartellaDS"
                DelHKCUKey(stT1)
            End If

            'INCREMENTO PROGRESSIVO ORDINE ELEMENTI COMPILATIVI
            If cpu = True Then
                stT1 = "IncrOrdine"
                DelHKCUKey(stT1)
            End If

            'TESTO FONT
            If cpu = True Then
                stT1 = "testoFont"
                DelHKCUKey(stT1)
            End If
            If cpu = True Then
                stT1 = "FontName"
                DelHKCUKey(stT1)
            End If
            If cpu = True Then
                stT1 = "FontSize"
                DelHKCUKey(stT1)
            End If

            'TIPO RIDIMENSIONAMENTO FORM
            If cpu = True Then
                stT1 = "FormAutoSize"
                DelHKCUKey(stT1)
            End If

            'DISABILITA AERO GLASS
            If cpu = True Then
                stT1 = "disAeroGlass"
                DelHKCUKey(stT1)
            End If

            'DISABILITA MSG AGGIORNAMENTO
            If cpu = True Then
                stT1 = "MsgNonLastVerModValutativo"
                DelHKCUKey(stT1)
            End If

            'FILE IN ESECUZIONE DA SALVATAGGIO STAMPA A PARTIRE DALL'AVVIO SOFTWARE - TIPO
            If cpu = True Then
                stT1 = "showFileStampa"
                DelHKCUKey(stT1)
            End If

            'FILE IN ESECUZIONE DA SALVATAGGIO STAMPA A PARTIRE DALL'AVVIO SOFTWARE - TIPO
            If cpu = True Then
                stT1 = "showFileStampaTipo"
                DelHKCUKey(stT1)
            End If

            'FILE IN ESECUZIONE DA SALVATAGGIO STAMPA A PARTIRE DALL'AVVIO SOFTWARE - DESCRIZIONE
            If cpu = True Then
                stT1 = "showFileStampaProgramma"
                DelHKCUKey(stT1)
            End If

            'PERMETTI MODIFICA AI VARI CONTENITORI NORME E FILES CON LINK AD APPLICAZIONI ESTERNE
            If cpu = True Then
                stT1 = "abilitaNorme"
                DelHKCUKey(stT1)
            End If
            If cpu = True Then
                stT1 = "abilitaNormeApp"
                DelHKCUKey(stT1)
            End If
            If cpu = True Then
                stT1 = "abilitaNormePar"
                DelHKCUKey(stT1)
            End If
            If cpu = True Then
                stT1 = "abilitaProgrammaEsterno"
                DelHKCUKey(stT1)
            End If
            If cpu = True Then
                stT1 = "abilitaProgrammaEsternoApp"
                DelHKCUKey(stT1)
            End If
            If cpu = True Then
                stT1 = "abilitaProgrammaEsternoPar"
                DelHKCUKey(stT1)
            End If

            'abilita valutazione assistita e differita in archivioFiles
            If cpu = True Then
                stT1 = "arValutazioneAssistita"
                DelHKCUKey(stT1)
            End If

            'CARATTERISTICHE ETICHETTE ARCHIVIO ALLEGATI
            'arColoreEtichette                       'stringa esadecimale completa colore etichetta
            'arColoreEtichetteA                       'alfa per colore etichetta
            'arColoreEtichetteR                       'rosso per colore etichetta
            'arColoreEtichetteG                       'verde per colore etichetta
            'arColoreEtichetteB                       'blu per colore etichetta

            If cpu = True Then
                stT1 = "arColoreEtichette"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "arColoreEtichetteA"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "arColoreEtichetteR"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "arColoreEtichetteG"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "arColoreEtichetteB"
                DelHKCUKey(stT1)
            End If

            'CARATTERISTICHE ETICHETTE CASELLE DI TESTO
            'ftColoreEtichette                  'stringa esadecimale completa colore etichetta
            'ftColoreEtichetteA                 'alfa per colore etichetta
            'ftColoreEtichetteR                 'rosso per colore etichetta
            'ftColoreEtichetteG                 'verde per colore etichetta
            'ftColoreEtichetteB                 'blu per colore etichetta

            If cpu = True Then
                stT1 = "ftColoreEtichette"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "ftColoreEtichetteA"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "ftColoreEtichetteR"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "ftColoreEtichetteG"
                DelHKCUKey(stT1)
            End If

            If cpu = True Then
                stT1 = "ftColoreEtichetteB"
                DelHKCUKey(stT1)
            End If

            'FILE IMMAGINI VISUALIZZATI DALL'ARCHIVIO - TIPO
            If cpu = True Then
                stT1 = "showFileImmaginiTipo"
                DelHKCUKey(stT1)
            End If

            'FILE IMMAGINI VISUALIZZATI DALL'ARCHIVIO - DESCRIZIONE
            If cpu = True Then
                stT1 = "showFileImmaginiProgramma"
                DelHKCUKey(stT1)
            End If

#End Region

            ' Resetting memory after the deletes keeps AppPreferenze in line with a store that no
            ' longer holds values for these keys.
            SetDefaultPreferenze()

            ' Runs the same main-window preference step that main runs at startup, now fed with
            ' the default values.
            ImpostaPreferenzaFormMain()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns a width for a secondary form. With formAutoSize 1 it takes the main form width minus
    ''' scostamento and uses it only if it is larger than std, then applies max and min, where 0
    ''' disables a bound. Any other setting, or an exception such as refMainForm still being
    ''' Nothing, returns std. For example, std 600, min 400, max 900 and scostamento 100 with a main
    ''' width of 1200 give m 1100, which max cuts to 900.
    ''' </summary>
    Friend Shared Function ResizeFormOrizDaPreferenze(ByVal std As Integer, ByVal min As Integer, ByVal max As Integer, ByVal scostamento As Integer) As Integer

        Dim rt As Integer = std

        Try

            If AppPreferenze.formAutoSize = 1 Then
                ' scostamento leaves room for the main form's own borders and controls, so the
                ' result fits inside it.
                Dim m As Integer = refMainForm.Width - scostamento

                If m > std Then rt = m
                If (m > max) And (max <> 0) Then rt = max
                ' The min test runs last, so min wins if it exceeds max, and the result can drop
                ' below std. For example, a main width of 450 gives m 350: rt stays 600 from std,
                ' then min sets it to 400.
                If (m < min) And (min <> 0) Then rt = min

            End If

        Catch ex As Exception
            rt = std

        End Try

        Return rt

    End Function

    ''' <summary>
    ''' Same rules as ResizeFormOrizDaPreferenze, applied to refMainForm.Height. For example, std
    ''' 400, min 0, max 0 and scostamento 50 with height 800 give 750, since both bounds are off.
    ''' </summary>
    Friend Shared Function ResizeFormVertDaPreferenze(ByVal std As Integer, ByVal min As Integer, ByVal max As Integer, ByVal scostamento As Integer) As Integer

        Dim rt As Integer = std

        Try

            If AppPreferenze.formAutoSize = 1 Then
                Dim m As Integer = refMainForm.Height - scostamento

                If m > std Then rt = m
                If (m > max) And (max <> 0) Then rt = max
                ' As with the width, the min test runs last and can set a value below std when m
                ' falls under min.
                If (m < min) And (min <> 0) Then rt = min

            End If

        Catch ex As Exception
            rt = std

        End Try

        Return rt

    End Function

    ''' <summary>
    ''' Returns a Left that centres a form of width size on the main form: lFormMain plus half the
    ''' spare width. If size is not smaller than the main width, or refMainForm is Nothing, pos is
    ''' returned unchanged.
    ''' </summary>
    Friend Shared Function PosizioneFormOriz(ByVal pos As Integer, ByVal size As Integer) As Integer
        Dim rt As Integer = pos

        Try

            Dim wFormMain As Integer = refMainForm.Width
            Dim lFormMain As Integer = refMainForm.Left

            Dim m As Integer

            If size < wFormMain Then
                m = wFormMain - size
                ' m / 2 is floating division, and its result is rounded back into the Integer
                ' half-to-even. For example, main width 1000, left 50 and size 601 give 399, then
                ' 199.5 rounds to 200, so rt is 250.
                m = m / 2
                rt = lFormMain + m
            End If


        Catch ex As Exception
            rt = pos

        End Try

        Return rt

    End Function

    ''' <summary>
    ''' Vertical counterpart using Height and Top. For example, height 700, top 100 and size 300
    ''' give (700 - 300) / 2 = 200 and a Top of 300.
    ''' </summary>
    Friend Shared Function PosizioneFormVert(ByVal pos As Integer, ByVal size As Integer) As Integer
        Dim rt As Integer = pos

        Try

            Dim hFormMain As Integer = refMainForm.Height
            Dim tFormMain As Integer = refMainForm.Top

            Dim m As Integer

            If size < hFormMain Then
                m = hFormMain - size
                ' Odd differences round half to even: 401 / 2 = 200.5 becomes 200, while 403 / 2 =
                ' 201.5 becomes 202.
                m = m / 2
                rt = tFormMain + m
            End If

        Catch ex As Exception
            rt = pos

        End Try

        Return rt

    End Function

#End Region

End Class
