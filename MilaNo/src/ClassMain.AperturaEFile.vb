' Opens a saved evaluation file after a chain of checks, and supplies the file, path, process,
' font, color and registry helpers that chain and the rest of the class use. ControllerApertura
' runs each stage only while filedaaprire is non-empty and calls both reset routines whenever a
' check fails, setting either AppErrore or messaggiofiledaaprire.
' VerificaDisponibilitaModuloValutativoCorrispondente must run before the loading stage, because
' it fills infomodulovalutativodaaprire from Moduli and that record is then copied into
' DatiFileModuloValutativoVF. Most helpers catch their own exceptions and return False, "" or a
' default value, but FileToArrayLine, FileToArraySpeed and FileIsAlreadyOpen can let exceptions
' reach the caller.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.FontStyle
Imports System.IO
Imports Microsoft.Win32

Partial Public Class ClassMain

    ''' <summary>
    ''' Runs the open sequence and advances the progress bar after each stage. Errors are reported
    ''' through AppErrore.numero (6 missing file, 7 wrong software or type, 8 language, 9 schema,
    ''' 1000 unexpected exception). Version problems are reported through messaggiofiledaaprire
    ''' instead. AppStato.filesalvataggio is set only once every check has passed.
    ''' </summary>
    Friend Shared Sub ControllerApertura()

        Dim errore As Integer = 5
        ' Cleared first so that any failed or skipped open leaves no current save file recorded.
        AppStato.filesalvataggio = ""

        'reset variabili di controllo apertura
        messaggiofiledaaprire = ""
        ' Clears what a previous open left behind, so none of the checks below compares against
        ' stale data.
        ClassMain.ResetFileDaAprire()
        ClassMain.ResetInfoModuloValutativoDaAprire()

        Dim verifica As Integer = 0

        'eseguo i controlli per l'apertura del file
        Try

            'verifico la provenienza del file da aprire
            If AppStato.fileavvioparametronuovo <> "" Then
                ' A path passed in through AppStato.fileavvioparametronuovo is checked for
                ' existence here. Clearing it in both branches makes it a one-shot request, so the
                ' next call falls back to ApriModuloSalvataggio.
                If Not File.Exists(AppStato.fileavvioparametronuovo) Then
                    AppErrore.numero = 6
                    AppErrore.descrizione = "Si è verificato un errore, il file " + AppStato.fileavvioparametronuovo + " non è stato trovato"
                    AppStato.fileavvioparametronuovo = ""
                    'reset variabili di controllo apertura
                    ClassMain.ResetFileDaAprire()
                    ClassMain.ResetInfoModuloValutativoDaAprire()
                Else
                    ClassMain.filedaaprire = AppStato.fileavvioparametronuovo
                    AppStato.fileavvioparametronuovo = ""
                End If
            Else
                ' With no pending path the file comes from ApriModuloSalvataggio. If that returns
                ' an empty string, every stage below is skipped and no error is set.
                ClassMain.filedaaprire = ClassMain.ApriModuloSalvataggio()
            End If

            'carico le informazioni del file da aprire
            If ClassMain.filedaaprire <> "" Then
                ' Reads the software, type, language, schema and version that the checks below
                ' compare against AppPreImpostazioni and ModuloValido.
                ClassMain.infofiledaaprire = ClassMain.CaricaDatiModuloSalvataggio(ClassMain.filedaaprire)
            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'controllo il tipo e il software di creazione del file
            If ClassMain.filedaaprire <> "" Then
                ' Uses Or, so both comparisons are evaluated. A mismatch in either the software
                ' name or the file type rejects the file with error 7.
                If infofiledaaprire.software <> ClassMain.AppPreImpostazioni.nomeSoftware Or infofiledaaprire.tipo <> ClassMain.AppPreImpostazioni.nomeModuloSalvataggio Then
                    AppErrore.numero = 7
                    AppErrore.descrizione = "Si è verificato un errore, il file " + ClassMain.filedaaprire + " non è un file valido"
                    'reset variabili di controllo apertura
                    ClassMain.ResetFileDaAprire()
                    ClassMain.ResetInfoModuloValutativoDaAprire()
                End If
            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'controllo la lingua
            If ClassMain.filedaaprire <> "" Then
                ' The file's language must equal the application's configured language exactly,
                ' otherwise the file is rejected with error 8.
                If infofiledaaprire.lingua <> ClassMain.AppPreImpostazioni.linguaApplicazione Then
                    AppErrore.numero = 8
                    AppErrore.descrizione = "Si è verificato un errore, il file " + ClassMain.filedaaprire + " non è un file valido, le impostazioni internazionali non corrispondono"
                    'reset variabili di controllo apertura
                    ClassMain.ResetFileDaAprire()
                    ClassMain.ResetInfoModuloValutativoDaAprire()
                End If
            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'controllo lo schema dei file
            If ClassMain.filedaaprire <> "" Then
                ' The schema must match exactly; neither an older nor a newer schema is accepted.
                If infofiledaaprire.schema <> ClassMain.AppPreImpostazioni.versioneSchemaModuliSalvataggio Then
                    AppErrore.numero = 9
                    AppErrore.descrizione = "Si è verificato un errore, il file " + ClassMain.filedaaprire + " non è un file valido, la versione dello schema non è compatibile"
                    'reset variabili di controllo apertura
                    ClassMain.ResetFileDaAprire()
                    ClassMain.ResetInfoModuloValutativoDaAprire()
                End If
            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'controllo la versione dell'eseguibile per essere certo che non stia cercando di aprire un file creato con una versione dell'eseguibile più recente
            If ClassMain.filedaaprire <> "" Then
                ' A file newer than the installed engine is refused with a message rather than an
                ' error number. For example, a file versione of 5 against a ModuloValido.versione
                ' of 4 is refused, while 4 against 5 passes on to the next checks.
                If infofiledaaprire.versione > ModuloValido.versione Then
                    ClassMain.messaggiofiledaaprire = "Il file " + ClassMain.filedaaprire + " è stato creato con una versione più recente del motore di valutazione, per poter aprire questo file è necessario effettuare l'aggiornamento del motore di valutazione"
                    'reset variabili di controllo apertura
                    ClassMain.ResetFileDaAprire()
                    ClassMain.ResetInfoModuloValutativoDaAprire()
                End If
            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'controllo che esista la versione del modulo valutativo corrispondente ed in caso di file precedente recupero l'url dell'ultima sottoversione disponibile
            If ClassMain.filedaaprire <> "" Then
                Dim intresult As Integer = 0

                ' Returns 1 only when Moduli holds a module with the file's versione. As a side
                ' effect it fills infomodulovalutativodaaprire, which the loading stage below
                ' depends on.
                intresult = ClassMain.VerificaDisponibilitaModuloValutativoCorrispondente()
                If intresult = 0 Then
                    ClassMain.messaggiofiledaaprire = "Il file " + ClassMain.filedaaprire + " è stato creato con una versione del motore di valutazione non installata, per poter aprire questo file è necessario effettuare l'aggiornamento del motore di valutazione"
                    'reset variabili di controllo apertura
                    ClassMain.ResetFileDaAprire()
                    ClassMain.ResetInfoModuloValutativoDaAprire()
                End If

            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'caso di versione vecchia
            If ClassMain.filedaaprire <> "" Then
                ' An older file is still opened; this only sets an informational message, and only
                ' when the msgNonLastVerModValutativo preference is 1.
                If infofiledaaprire.versione <> ModuloValido.versione And AppPreferenze.msgNonLastVerModValutativo = 1 Then
                    ClassMain.messaggiofiledaaprire = "Il file " + ClassMain.filedaaprire + " non è stato creato con l'ultima versione del motore di valutazione, per convertire il file all'ultima versione del modulo di valutazione utilizzare la voce da menù. A seguito della conversione i dati inseriti dovranno essere ricontrollati"
                End If
            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'eseguo il backup
            If ClassMain.filedaaprire <> "" Then
                ' Takes a backup only when the preference is 1. The result is deliberately
                ' ignored, so a failed backup never blocks the open.
                If AppPreferenze.execBackup = 1 Then
                    If File.Exists(ClassMain.filedaaprire) Then
                        Dim flgBackup As Boolean = ClassMain.EseguiBackup(ClassMain.filedaaprire)
                        If flgBackup = False Then
                            'non faccio nessun controllo sul backup
                        End If
                    End If
                End If
            End If
            'incremento la l'avanzamento della progress bar
            ClassMain.IncrementoProgressBar()

            'apro e leggo i dati dal file, setto tutte le variabili
            If ClassMain.filedaaprire <> "" Then

                ' The module path comes from the record chosen by
                ' VerificaDisponibilitaModuloValutativoCorrispondente, not from the saved file
                ' itself.
                AppStato.filemodulovalutativo = infomodulovalutativodaaprire.percorsomodulovalutativo
                AppStato.filesalvataggio = ClassMain.filedaaprire
                'incremento la l'avanzamento della progress bar
                ClassMain.IncrementoProgressBar()

                'carico le info modulo valutativo
                ClassMain.DatiFileModuloValutativoVF.data = infomodulovalutativodaaprire.data
                ' Copied field by field into the state that the rest of the class uses for the
                ' open module.
                ClassMain.DatiFileModuloValutativoVF.lingua = infomodulovalutativodaaprire.lingua
                ClassMain.DatiFileModuloValutativoVF.note = infomodulovalutativodaaprire.note
                ClassMain.DatiFileModuloValutativoVF.percorsomodulosalvataggiovuoto = infomodulovalutativodaaprire.percorsomodulosalvataggiovuoto
                ClassMain.DatiFileModuloValutativoVF.percorsomodulovalutativo = infomodulovalutativodaaprire.percorsomodulovalutativo
                ClassMain.DatiFileModuloValutativoVF.schema = infomodulovalutativodaaprire.schema
                ClassMain.DatiFileModuloValutativoVF.software = infomodulovalutativodaaprire.software
                ClassMain.DatiFileModuloValutativoVF.tipo = infomodulovalutativodaaprire.tipo
                ClassMain.DatiFileModuloValutativoVF.versione = infomodulovalutativodaaprire.versione
                ClassMain.DatiFileModuloValutativoVF.sottoversione = infomodulovalutativodaaprire.sottoversione
                'incremento la l'avanzamento della progress bar
                ClassMain.IncrementoProgressBar()

                'carico le info modulo salvataggio
                ClassMain.DatiFileSalvataggioVF.lingua = infofiledaaprire.lingua
                ' Saved-file metadata is copied in the same way, taken from what
                ' CaricaDatiModuloSalvataggio read.
                ClassMain.DatiFileSalvataggioVF.percorsomodulosalvataggio = infofiledaaprire.percorsomodulosalvataggio
                ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio = infofiledaaprire.percorsodirectorydsmodulosalvataggio
                ClassMain.DatiFileSalvataggioVF.schema = infofiledaaprire.schema
                ClassMain.DatiFileSalvataggioVF.software = infofiledaaprire.software
                ClassMain.DatiFileSalvataggioVF.tipo = infofiledaaprire.tipo
                ClassMain.DatiFileSalvataggioVF.versione = infofiledaaprire.versione
                'incremento la l'avanzamento della progress bar
                ClassMain.IncrementoProgressBar()

                'carico il dataset delle colonne e quello dei dati del modulo valutativo
                ClassMain.caricaModuloValutativo()
                'carico le colonne e i dati del modulo valutativo
                ClassMain.SetModuloDefaultViewOrder()
                ' Decripto il modulo valutativo se richiesto
                If ClassMain.GetHKLMKey(ClassMain.DdSec(2008)) <> "1" Then
                    ' Decryption runs unless the machine-wide registry value named by DdSec(2008)
                    ' is exactly "1". A missing key or value reads as "", so in that case
                    ' decryption runs.
                    ClassMain.DecryptaModuloValutativo(dlModulo)
                End If

                'incremento la l'avanzamento della progress bar
                ClassMain.IncrementoProgressBar()

                'leggo e carico in memoria il contenuto il dataset del modulo dui salvataggio
                ClassMain.CaricaModuloSalvataggio()
                'carico le colonne e i dati del modulo di salvataggio
                ClassMain.SetDsSalvataggioDefaultViewOrder()
                ' Called after the default view order is set on the saved-data dataset, once the
                ' save module has been loaded.
                SetDsSalvataggioUpdateDataTableId()

                'aggiunggo il documento appena aperto nella lista dei documenti recenti
                ClassMain.AggiungiDocumentoRecente(ClassMain.AppStato.filesalvataggio)
                'incremento la l'avanzamento della progress bar
                ClassMain.IncrementoProgressBar()

            End If

            ' Also cleared on the success path, so a later call never reopens the same start-up
            ' file.
            AppStato.fileavvioparametronuovo = ""


        Catch ex As Exception

            ' Any unexpected exception undoes the partial state: no current save file, no pending
            ' message, and both reset routines run.
            AppStato.fileavvioparametronuovo = ""
            'reset variabili di controllo apertura
            AppStato.filesalvataggio = ""
            messaggiofiledaaprire = ""

            'setto il messaggio di errore
            AppErrore.numero = 1000
            ' The description is built before the reset calls below, so it still includes the path
            ' that was being opened.
            AppErrore.descrizione = "Si è verificato un errore durante l'apertura del file " + filedaaprire
            'reset variabili di controllo apertura
            ClassMain.ResetFileDaAprire()
            ClassMain.ResetInfoModuloValutativoDaAprire()


        End Try

    End Sub

    ''' <summary>
    ''' Scans every entry in Moduli and has no early exit. An entry matches when its versione equals
    ''' the file's and its sottoversione is at least the one currently in
    ''' infomodulovalutativodaaprire. Because each match raises that threshold, the result ends on
    ''' the highest matching sottoversione. For example, with a start of 2 and entries (3,4) and
    ''' then (3,2), the (3,4) entry copies 4 and (3,2) then fails 4 &lt;= 2.
    ''' </summary>
    Public Shared Function VerificaDisponibilitaModuloValutativoCorrispondente() As Integer
        Dim result As Integer = 0
        Try
            ' An empty Moduli list returns 0, which ControllerApertura treats as "engine version
            ' not installed".
            If ClassMain.Moduli.Count <> 0 Then
                Dim i As Integer
                For i = 0 To ClassMain.Moduli.Count - 1
                    Dim infomodulo As ClassMain.StrModuliValutativi
                    ' A cast failure is caught below and returns 0, even if an earlier entry had
                    ' already copied its fields.
                    infomodulo = CType(Moduli.Item(i), StrModuliValutativi)
                    If infomodulo.versione = ClassMain.infofiledaaprire.versione And ClassMain.infomodulovalutativodaaprire.sottoversione <= infomodulo.sottoversione Then
                        result = 1
                        ClassMain.infomodulovalutativodaaprire.data = infomodulo.data
                        ClassMain.infomodulovalutativodaaprire.lingua = infomodulo.lingua
                        ClassMain.infomodulovalutativodaaprire.note = infomodulo.note
                        ClassMain.infomodulovalutativodaaprire.percorsomodulosalvataggiovuoto = infomodulo.percorsomodulosalvataggiovuoto
                        ClassMain.infomodulovalutativodaaprire.percorsomodulovalutativo = infomodulo.percorsomodulovalutativo
                        ClassMain.infomodulovalutativodaaprire.schema = infomodulo.schema
                        ClassMain.infomodulovalutativodaaprire.software = infomodulo.software
                        ClassMain.infomodulovalutativodaaprire.tipo = infomodulo.tipo
                        ClassMain.infomodulovalutativodaaprire.versione = infomodulo.versione
                        ClassMain.infomodulovalutativodaaprire.sottoversione = infomodulo.sottoversione

                    End If
                Next i
            End If
        Catch ex As Exception
            result = 0
        End Try
        Return result

    End Function

    ''' <summary>
    ''' Copies the file into AppPreferenze.percorsoBackUp, creating that folder if needed. Returns
    ''' True when a backup now exists for the current period, and False on any exception.
    ''' </summary>
    Friend Shared Function EseguiBackup(ByVal filevf4 As String) As Boolean
        Dim result As Boolean = False

        Try
            ' cerco e se non esiste creo la cartella del backup
            If Not Directory.Exists(AppPreferenze.percorsoBackUp) Then
                Directory.CreateDirectory(AppPreferenze.percorsoBackUp)
            End If
            ' se esiste lo copio
            If Directory.Exists(AppPreferenze.percorsoBackUp) Then
                Dim vFilePath As String = ""

                ' Type 1 keeps one backup per day. For "prova.ext" the target is
                ' percorsoBackUp\prova.ext_<yyyyMMdd>.pmn, where the full file name, extension
                ' included, comes from GetNomeFile.
                If AppPreferenze.backupTipo = 1 Then
                    ' tipo di backup: 1 - uno al giorno
                    vFilePath = AppPreferenze.percorsoBackUp + "\" + GetNomeFile(filevf4) + "_" + DateTime.Now.ToString("yyyyMMdd") + ".pmn"
                    ' A backup already taken today is kept unchanged and still counts as success,
                    ' so only the first open of the day is saved.
                    If Not File.Exists(vFilePath) Then
                        File.Copy(filevf4, vFilePath)
                        result = True
                    Else
                        ' se esiste già un backup fatto oggi
                        result = True
                    End If

                Else
                    ' altri tipi di backup: uno per ogni apertura
                    vFilePath = AppPreferenze.percorsoBackUp + "\" + GetNomeFile(filevf4) + "_" + DateTime.Now.ToString("yyyyMMdd_HHmmss") + ".pmn"
                    If Not File.Exists(vFilePath) Then
                        File.Copy(filevf4, vFilePath)
                        result = True
                    End If

                End If
            End If
        Catch ex As Exception
            result = False
        End Try

        Return result
    End Function

    ''' <summary>
    ''' FileInfo.Name gives the last path segment with its extension, e.g. "C:\dati\prova.ext" gives
    ''' "prova.ext". A path FileInfo rejects returns "".
    ''' </summary>
    Friend Shared Function GetNomeFile(ByVal percorsoFile As String) As String
        Dim result As String
        Try
            Dim vFile1 As FileInfo = New FileInfo(percorsoFile)
            result = vFile1.Name

        Catch ex As Exception
            result = ""
        End Try
        Return result
    End Function

    Friend Shared Function CreaFontdaPreferenze() As System.Drawing.Font
        ' The default font is built first so it can be returned if the preferred one cannot be
        ' created. The preference counts as set when testoFont is non-empty, but the font itself
        ' is built from testoFontName and testoFontSize.
        Dim f1 As Font = New Font(AppDefault.fontName, AppDefault.fontSize)
        Try

            If AppPreferenze.testoFont <> "" Then
                f1 = New Font(AppPreferenze.testoFontName, AppPreferenze.testoFontSize)
            End If
        Catch ex As Exception
            f1 = New Font(AppDefault.fontName, AppDefault.fontSize)
        End Try
        Return f1
    End Function

    Friend Shared Function CreaFontdaPreferenzeBold() As System.Drawing.Font
        ' Same rules as CreaFontdaPreferenze, with the Bold style applied to both the default and
        ' the preferred font.
        Dim f1 As Font = New Font(AppDefault.fontName, AppDefault.fontSize, Bold)
        Try

            If AppPreferenze.testoFont <> "" Then
                f1 = New Font(AppPreferenze.testoFontName, AppPreferenze.testoFontSize, Bold)
            End If
        Catch ex As Exception
            f1 = New Font(AppDefault.fontName, AppDefault.fontSize, Bold)
        End Try
        Return f1
    End Function

    Friend Shared Function CreaColoredaPreferenzeAR() As System.Drawing.Color
        ' Starts from the default ARGB color. Color.FromArgb throws when any component is outside
        ' 0 to 255, and the catch then falls back to the default.
        Dim Col1 As System.Drawing.Color = System.Drawing.Color.FromArgb(AppDefault.AColore, ClassMain.AppDefault.RColore, ClassMain.AppDefault.GColore, ClassMain.AppDefault.BColore)
        Try
            ' The preferred color is used only when arColoreEtichette is non-empty; the A, R, G
            ' and B parts are read from separate fields.
            If AppPreferenze.arColoreEtichette <> "" Then
                Col1 = System.Drawing.Color.FromArgb(AppPreferenze.arColoreEtichetteA, ClassMain.AppPreferenze.arColoreEtichetteR, ClassMain.AppPreferenze.arColoreEtichetteG, ClassMain.AppPreferenze.arColoreEtichetteB)
            End If
        Catch ex As Exception
            Col1 = System.Drawing.Color.FromArgb(AppDefault.AColore, ClassMain.AppDefault.RColore, ClassMain.AppDefault.GColore, ClassMain.AppDefault.BColore)
        End Try
        Return Col1
    End Function

    Friend Shared Function CreaColoredaPreferenzeFT() As System.Drawing.Color
        ' Same fallback logic as CreaColoredaPreferenzeAR, but driven by the ftColoreEtichette
        ' preference fields.
        Dim Col1 As System.Drawing.Color = System.Drawing.Color.FromArgb(AppDefault.AColore, ClassMain.AppDefault.RColore, ClassMain.AppDefault.GColore, ClassMain.AppDefault.BColore)
        Try
            If AppPreferenze.ftColoreEtichette <> "" Then
                Col1 = System.Drawing.Color.FromArgb(AppPreferenze.ftColoreEtichetteA, ClassMain.AppPreferenze.ftColoreEtichetteR, ClassMain.AppPreferenze.ftColoreEtichetteG, ClassMain.AppPreferenze.ftColoreEtichetteB)
            End If
        Catch ex As Exception
            Col1 = System.Drawing.Color.FromArgb(AppDefault.AColore, ClassMain.AppDefault.RColore, ClassMain.AppDefault.GColore, ClassMain.AppDefault.BColore)
        End Try
        Return Col1
    End Function

    Friend Shared Function isNumeric(ByVal s As String) As Boolean
        Try
            ' Int32.Parse with the current culture. "12" passes; "1.5", "", Nothing and anything
            ' outside the Int32 range return False.
            Int32.Parse(s)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Friend Shared Function isNumericSingle(ByVal s As String) As Boolean
        Try
            ' Single.Parse uses the current culture, so which decimal and group separators are
            ' accepted depends on the machine settings.
            Single.Parse(s)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Friend Shared Function GetAppPath() As String
        ' Path.GetDirectoryName returns the executable's folder without a trailing separator.
        Dim percorso As String = System.Reflection.Assembly.GetExecutingAssembly.Location
        percorso = System.IO.Path.GetDirectoryName(percorso)
        GetAppPath = percorso
    End Function

    ''' <summary>
    ''' With an existing exe and an existing file, the exe is started with the quoted file as its
    ''' argument. Otherwise the existing file is opened through its shell association. The working
    ''' folder is applied only if it exists. Returns True once Process.Start has been called without
    ''' an exception.
    ''' </summary>
    Friend Shared Function LanciaFile(ByVal filedalanciare As String, Optional ByVal cartelladilavoro As String = "", Optional ByVal exedaeseguire As String = "") As Boolean
        ' questa routine lancia un file con exe specifico o assoc. al file se non specificato
        Dim result As Boolean = False
        Dim verifica As Boolean = False
        Dim startInfo As ProcessStartInfo = New ProcessStartInfo()

        Try
            If exedaeseguire <> "" And File.Exists(exedaeseguire) And filedalanciare <> "" And File.Exists(filedalanciare) Then
                verifica = True
                If cartelladilavoro <> "" And Directory.Exists(cartelladilavoro) Then
                    ' Quoting keeps a path with spaces as a single argument.
                    startInfo.FileName = exedaeseguire
                    ' The file path is passed through RacchiudiDoppiApici so that it reaches the
                    ' exe as a single argument.
                    startInfo.Arguments = RacchiudiDoppiApici(filedalanciare)
                    startInfo.UseShellExecute = True
                    startInfo.WorkingDirectory = cartelladilavoro
                    System.Diagnostics.Process.Start(startInfo)
                    result = True
                Else
                    startInfo.FileName = exedaeseguire
                    startInfo.Arguments = RacchiudiDoppiApici(filedalanciare)
                    startInfo.UseShellExecute = True
                    System.Diagnostics.Process.Start(startInfo)
                    result = True
                End If
            End If
            ' verifica stays False only when the exe branch was skipped. This fallback runs when
            ' exedaeseguire is empty or missing; if filedalanciare is missing too, the result
            ' stays False.
            If verifica = False Then
                If filedalanciare <> "" And File.Exists(filedalanciare) Then
                    verifica = True
                    If cartelladilavoro <> "" And Directory.Exists(cartelladilavoro) Then
                        ' With no Arguments and UseShellExecute True, the shell picks the program
                        ' associated with the file's extension.
                        startInfo.FileName = filedalanciare
                        startInfo.UseShellExecute = True
                        startInfo.WorkingDirectory = cartelladilavoro
                        System.Diagnostics.Process.Start(startInfo)
                        result = True
                    Else
                        startInfo.FileName = filedalanciare
                        startInfo.UseShellExecute = True
                        System.Diagnostics.Process.Start(startInfo)
                        result = True
                    End If
                End If
            End If
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    Friend Shared Function LanciaCartella(ByVal cartelladalanciare As String) As Boolean
        ' questa routine lancia una cartella
        Dim result As Boolean = False
        Dim verifica As Boolean = False
        Dim startInfo As ProcessStartInfo = New ProcessStartInfo()

        Try
            ' With UseShellExecute True, a folder path is opened by the shell. A missing or empty
            ' path returns False without starting anything.
            If cartelladalanciare <> "" And Directory.Exists(cartelladalanciare) Then
                startInfo.FileName = cartelladalanciare
                startInfo.UseShellExecute = True
                System.Diagnostics.Process.Start(startInfo)
                result = True
            End If

        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Wraps text in double quotes (Chr(34)), adding only the quote that is missing: C:\a b\x.txt
    ''' becomes "C:\a b\x.txt", and an already quoted value is left as it is. Nothing triggers the
    ''' catch and is returned unchanged.
    ''' </summary>
    Friend Shared Function RacchiudiDoppiApici(ByVal testo As String) As String
        Dim result As String = testo
        Try
            If Not result.StartsWith(Chr(34)) Then
                result = Chr(34) + result
            End If
            If Not result.EndsWith(Chr(34)) Then
                result = result + Chr(34)
            End If
        Catch ex As Exception
            result = testo
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Splits a path by tipoRitorno. For "C:\dir\nome.txt": 0 gives "nome.txt", 1 gives "nome", 2
    ''' gives "C:\dir" and 3 gives ".txt". Any other tipoRitorno is treated as 0. Nothing or an
    ''' empty path returns "".
    ''' </summary>
    Friend Shared Function ScorporaFilePercorso(ByVal fileSelezionato As String, ByVal tipoRitorno As Integer) As String
        Dim result As String = ""
        ' controllo works as a gate: once a stage sets it to 1, every later stage is skipped, so
        ' at most one return type is computed.
        Dim controllo As Integer = 0

        ' questa routine restituisce o il nome del file, o il nome del file senza estensione
        Try

            ' controllo che il file non sia null, nel caso restituisco una stringa vuota
            If controllo = 0 Then
                If Not fileSelezionato Is Nothing Then
                    If fileSelezionato = "" Then
                        controllo = 1
                    End If
                Else
                    fileSelezionato = ""
                    controllo = 1
                End If
            End If

            ' controllo il tipo di ritorno valido
            If controllo = 0 Then
                ' Out-of-range values such as 7 or -1 are coerced to 0 and return the file name
                ' with its extension.
                If tipoRitorno <> 0 And tipoRitorno <> 1 And tipoRitorno <> 2 And tipoRitorno <> 3 Then    ' se non è valido il valore lo setto a normal
                    tipoRitorno = 0
                End If
            End If

            ' caso tipo ritorno nome file con estensione
            If controllo = 0 Then
                If tipoRitorno = 0 Then
                    controllo = 1
                    ' A path with no backslash or slash leaves the result "" for every tipoRitorno.
                    If fileSelezionato.LastIndexOfAny("\/".ToCharArray) > -1 Then
                        result = fileSelezionato.Substring(fileSelezionato.LastIndexOfAny("\/".ToCharArray) + 1)
                    End If
                End If
            End If

            ' caso tipo ritorno nome file senza estensione
            If controllo = 0 Then
                If tipoRitorno = 1 Then
                    controllo = 1
                    If fileSelezionato.LastIndexOfAny("\/".ToCharArray) > -1 Then
                        result = fileSelezionato.Substring(fileSelezionato.LastIndexOfAny("\/".ToCharArray) + 1)
                    End If
                    If result <> "" Then
                        ' Only the last dot is cut, so "archivio.tar.gz" gives "archivio.tar". A
                        ' name without a dot is returned whole.
                        If result.LastIndexOf(".") > -1 Then
                            result = result.Substring(0, result.LastIndexOf("."))
                        End If
                    End If
                End If
            End If

            ' caso tipo ritorno percorso del file senza estensione
            If controllo = 0 Then
                If tipoRitorno = 2 Then
                    controllo = 1
                    If fileSelezionato.LastIndexOfAny("\/".ToCharArray) > -1 Then
                        ' This returns everything before the last separator, which is the folder,
                        ' not the path without extension.
                        result = fileSelezionato.Substring(0, fileSelezionato.LastIndexOfAny("\/".ToCharArray))
                    End If
                End If
            End If

            '  caso tipo ritorno estensione senza nome
            If controllo = 0 Then
                If tipoRitorno = 3 Then
                    controllo = 1
                    If fileSelezionato.LastIndexOfAny("\/".ToCharArray) > -1 Then
                        result = fileSelezionato.Substring(fileSelezionato.LastIndexOfAny("\/".ToCharArray) + 1)
                    End If
                    If result <> "" Then
                        If result.LastIndexOf(".") > -1 Then
                            ' The extension keeps its leading dot. A name without a dot is
                            ' returned whole rather than as an empty extension.
                            result = result.Substring(result.LastIndexOf("."), result.Length - result.LastIndexOf("."))
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

            result = ""

        End Try

        Return result
    End Function

    ''' <summary>
    ''' Looks for the file first under percorso and then under percorsods, and returns the first
    ''' combined path that exists, or "" if neither does. Path.Combine returns file unchanged when
    ''' file is already rooted.
    ''' </summary>
    Friend Shared Function ComponiLinkReale(ByVal file As String, ByVal percorso As String, ByVal percorsods As String) As String
        Dim result As String = ""
        Try
            If System.IO.File.Exists(System.IO.Path.Combine(percorso, file)) Then
                result = System.IO.Path.Combine(percorso, file)
            End If
            If result = "" Then
                If System.IO.File.Exists(System.IO.Path.Combine(percorsods, file)) Then
                    result = System.IO.Path.Combine(percorsods, file)
                End If
            End If
        Catch ex As Exception
            result = ""
        End Try

        Return result
    End Function

    Friend Shared Function FileToArrayLine(ByVal filePath As String) As String()

        Dim fileStr As ArrayList = New ArrayList

        Dim sr As StreamReader
        Try
            ' Encoding.Default is the system code page, not UTF-8. With no Catch, an open or read
            ' error reaches the caller after the Finally closes the reader. An empty file yields
            ' an empty array.
            sr = New StreamReader(filePath, System.Text.Encoding.Default)
            Do While sr.Peek() >= 0
                Dim s As String = sr.ReadLine()
                fileStr.Add(s)
            Loop
        Finally
            If Not sr Is Nothing Then sr.Close()
        End Try

        Return fileStr.ToArray(GetType(String))

    End Function

    Friend Shared Function FileToArraySpeed(ByVal filePath As String) As String()

        Dim fileStr() As String

        Dim sr As StreamReader
        Try
            sr = New StreamReader(filePath, System.Text.Encoding.Default)
            ' Splits only on CRLF. A file with bare LF line endings comes back as a single
            ' element, a trailing CRLF adds a final empty element, and an empty file gives one
            ' empty string.
            fileStr = System.Text.RegularExpressions.Regex.Split(sr.ReadToEnd(), "\r\n")
        Finally
            If Not sr Is Nothing Then sr.Close()
        End Try

        Return fileStr

    End Function

    Friend Shared Function RimuoviBarraFinalePercorsi(ByVal percorso As String) As String
        Dim result As String = percorso
        Try
            ' Removes exactly one trailing backslash: "C:\dati\" gives "C:\dati", and "C:\dati\\"
            ' gives "C:\dati\". Nothing throws inside the Try and is returned unchanged.
            If percorso.EndsWith("\") And percorso <> "" Then
                result = percorso.Substring(0, percorso.LastIndexOf("\"))
            End If
        Catch ex As Exception
            result = percorso
        End Try
        Return result
    End Function

    Friend Shared Function FileIsAlreadyOpen(ByVal file As String) As Boolean
        Dim result As Boolean = False
        Try
            ' File.OpenWrite creates the file if it does not exist, so an absent path is created
            ' here as an empty file. Only an IOException, such as a sharing violation, means
            ' "already open"; other exception types reach the caller.
            Dim stream As FileStream = System.IO.File.OpenWrite(file)
            stream.Close()
        Catch ioEx As IOException
            result = True
        End Try
        Return result
    End Function

    Friend Shared Function FileExist(ByVal file As String) As Boolean
        Dim result As Boolean = False
        Try
            ' File.Exists itself returns False for empty, invalid or inaccessible paths; the Try
            ' only guards against anything else.
            If System.IO.File.Exists(file) Then
                result = True
            End If
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    ' restituisce il valore dalla chiase di registro, MACHINE
    Friend Shared Function GetHKLMKey(ByVal key As String) As String
        Dim result As String = ""
        Try
            ' Opens HKLM\SOFTWARE\<registroNodoAzienda>\<registroNodoSoftware> read-only. A
            ' missing key or value gives "", and non-string values come back through ToString, so
            ' a DWORD 1 reads as "1".
            Dim folder As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\" + ClassMain.AppPreImpostazioni.registroNodoAzienda + "\" + ClassMain.AppPreImpostazioni.registroNodoSoftware, False)
            If Not folder Is Nothing Then
                ' Read the configuration value from the chosen folder
                result = folder.GetValue(key, "").ToString
                folder.Close()
            End If
        Catch ex As Exception
            result = ""
        End Try
        Return result
    End Function

    ' restituisce il valore dalla chiase di registro, USER
    Friend Shared Function GetHKCUKey(ByVal key As String) As String
        Dim result As String = ""
        Try
            ' Same lookup as GetHKLMKey, but under HKEY_CURRENT_USER.
            Dim folder As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\" + ClassMain.AppPreImpostazioni.registroNodoAzienda + "\" + ClassMain.AppPreImpostazioni.registroNodoSoftware, False)
            If Not folder Is Nothing Then
                ' Read the configuration value from the chosen folder
                result = folder.GetValue(key, "").ToString
                folder.Close()
            End If
        Catch ex As Exception
            result = ""
        End Try
        Return result
    End Function

    Friend Shared Function GetHKCULMKey(ByVal key As String) As String
        Dim result As String = ""
        ' cerco prima i preferiti dell'utente
        Try
            ' The per-user value takes precedence over the machine value.
            Dim folder As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\" + ClassMain.AppPreImpostazioni.registroNodoAzienda + "\" + ClassMain.AppPreImpostazioni.registroNodoSoftware, False)
            If Not folder Is Nothing Then
                ' Read the configuration value from the chosen folder
                result = folder.GetValue(key, "").ToString
                folder.Close()
            End If
            ' The machine value is read only when the user value is missing or empty. For example,
            ' a user value of "" with a machine value of "1" returns "1".
            If result = "" Then
                Dim folder2 As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\" + ClassMain.AppPreImpostazioni.registroNodoAzienda + "\" + ClassMain.AppPreImpostazioni.registroNodoSoftware, False)
                If Not folder2 Is Nothing Then
                    ' Read the configuration value from the chosen folder
                    result = folder2.GetValue(key, "").ToString
                    folder2.Close()
                End If

            End If
        Catch ex As Exception
            result = ""
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Builds the company node and then the software node under HKLM\SOFTWARE, and stores valore
    ''' there as a string value. CreateSubKey returns an existing key unchanged, so repeated calls
    ''' are harmless. Opening HKLM for writing needs administrative rights, and any failure is
    ''' swallowed by the catch.
    ''' </summary>
    Friend Shared Function SetHKLMKey(ByVal key As String, ByVal valore As String) As String
        Dim result As String = ""
        Try
            ' creo nodo azienda
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
            If Not regKey Is Nothing Then
                regKey.CreateSubKey(ClassMain.AppPreImpostazioni.registroNodoAzienda)
                regKey.Close()
            End If

            ' creo nodo software
            Dim regkey2 As Microsoft.Win32.RegistryKey
            regkey2 = Registry.LocalMachine.OpenSubKey("SOFTWARE\" + ClassMain.AppPreImpostazioni.registroNodoAzienda, True)
            If Not regkey2 Is Nothing Then
                regkey2.CreateSubKey(ClassMain.AppPreImpostazioni.registroNodoSoftware)
                regkey2.Close()
            End If

            ' setto il valore
            Dim regkey3 As Microsoft.Win32.RegistryKey
            regkey3 = Registry.LocalMachine.OpenSubKey("SOFTWARE\" + ClassMain.AppPreImpostazioni.registroNodoAzienda + "\" + ClassMain.AppPreImpostazioni.registroNodoSoftware, True)
            If Not regkey3 Is Nothing Then
                regkey3.SetValue(key, valore)
                regkey3.Close()
            End If

        Catch ex As Exception
            result = ""
        End Try
        Return result
    End Function


End Class
