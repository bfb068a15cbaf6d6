' Applies display preferences to the main form, records the form's original font and colour so
' later values can be compared with them, and manages the Jet databases behind the evaluation
' modules and the save file. Module discovery clears Moduli and ModuloValido, scans a folder for
' .dsm files that have a matching .dss file, and reads each file's DatiModulo metadata. Every
' compatible module goes into Moduli, and the one with the highest version and subversion is
' copied into ModuloValido. Loading a module clears dlModulo.dsModulo and then fills it one table
' at a time while advancing a progress bar. Most failures are reported through the shared
' AppErrore number and description rather than thrown. The save-file routines prepare
' cnnSalvataggio, read or insert its metadata row, set default sort orders, and attach the
' RowUpdated handlers together with an @@IDENTITY command.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Win32

Partial Public Class ClassMain

#Region "Gestione Preferenze"
    ''' <summary>
    ''' Builds one font from the preferences and applies it to every grid and rich text box listed
    ''' here, then colours the tabs. Any exception is swallowed with nothing recorded in AppErrore,
    ''' so a failure part way leaves the earlier steps applied. For example, a missing "analisi" key
    ''' stops the method after the font and theme settings.
    ''' </summary>
    Friend Shared Sub ImpostaPreferenzaFormMain()
        Try
            ' impostazione carattere di visualizzazione testi 
            Dim carattere As Font = CreaFontdaPreferenze()
            refMainForm.grdAiutiAr.Font = carattere
            refMainForm.grdAiutiFt.Font = carattere
            refMainForm.grdAllegatiFt.Font = carattere
            refMainForm.grdCommentiAr.Font = carattere
            refMainForm.grdCriticitaAr.Font = carattere
            refMainForm.grdElementiCompilativi.Font = carattere
            refMainForm.grdEsempiFt.Font = carattere
            refMainForm.grdImmaginiAr.Font = carattere
            refMainForm.grdImmaginiFt.Font = carattere
            refMainForm.grdValutazioneAr.Font = carattere
            refMainForm.grdValutazioneFt.Font = carattere
            refMainForm.rtbComma.Font = carattere
            refMainForm.rtbNormeDettaglio.Font = carattere
            ' Or evaluates both sides. OS themes on the three tab controls are turned off when at
            ' least one label-colour preference is set, and set back to Default only when both are
            ' empty.
            If AppPreferenze.arColoreEtichette <> "" Or AppPreferenze.ftColoreEtichette <> "" Then
                refMainForm.utcMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                refMainForm.utcAnalisiRischi.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                refMainForm.utcFascicoloTecnico.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
            Else
                refMainForm.utcMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
                refMainForm.utcAnalisiRischi.UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
                refMainForm.utcFascicoloTecnico.UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
            End If
            Dim coloreAR As Color = CreaColoredaPreferenzeAR()
            ' The main "analisi" tab and every sub-tab of utcAnalisiRischi get the same colour, so
            ' the section looks uniform however many sub-tabs it has.
            refMainForm.utcMain.Tabs.Item("analisi").Appearance.BackColor = coloreAR
            For i As Integer = 0 To refMainForm.utcAnalisiRischi.Tabs.Count - 1
                refMainForm.utcAnalisiRischi.Tabs.Item(i).Appearance.BackColor = coloreAR
            Next
            Dim coloreFT As Color = CreaColoredaPreferenzeFT()
            refMainForm.utcMain.Tabs.Item("fascicolo").Appearance.BackColor = coloreFT
            For i As Integer = 0 To refMainForm.utcFascicoloTecnico.Tabs.Count - 1
                refMainForm.utcFascicoloTecnico.Tabs.Item(i).Appearance.BackColor = coloreFT
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Takes a snapshot of the form's current font name, size and ARGB back colour into AppDefault.
    ''' ConfrontaFontConDefault and ConfrontaColoreConDefault compare against these values, so this
    ''' must run before them and before anything else changes the form's font or colour.
    ''' </summary>
    Friend Shared Sub AssegnaDefaultFontColore()
        Try
			AppDefault.fontName = refMainForm.Font.Name
			AppDefault.fontSize = refMainForm.Font.Size
            AppDefault.AColore = refMainForm.BackColor.A
            AppDefault.RColore = refMainForm.BackColor.R
            AppDefault.GColore = refMainForm.BackColor.G
            AppDefault.BColore = refMainForm.BackColor.B
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when both the name and the size match the saved defaults. If either
    ''' differs, the result is False. For example, a font with the default name but size 9 instead
    ''' of the saved size gives False. A Nothing font throws on .Name and the catch turns that into
    ''' False.
    ''' </summary>
    Friend Shared Function ConfrontaFontConDefault(ByVal lFont As Font) As Boolean
        ConfrontaFontConDefault = True
        Try
            If lFont.Name <> AppDefault.fontName Then
                ConfrontaFontConDefault = False
            End If
            If lFont.Size <> AppDefault.fontSize Then
                ConfrontaFontConDefault = False
            End If
        Catch ex As Exception
            ConfrontaFontConDefault = False

        End Try
    End Function
    ''' <summary>
    ''' Compares the four ARGB bytes one by one instead of using Color equality. A named colour and
    ''' an unnamed colour with the same A, R, G and B therefore count as equal. For example,
    ''' (255,240,240,240) against a saved (255,240,240,241) gives False because B differs.
    ''' </summary>
    Friend Shared Function ConfrontaColoreConDefault(ByVal lColor As Color) As Boolean
        ConfrontaColoreConDefault = True
        Try
            If lColor.A <> AppDefault.AColore Then
                ConfrontaColoreConDefault = False
            End If
            If lColor.R <> AppDefault.RColore Then
                ConfrontaColoreConDefault = False
            End If
            If lColor.G <> AppDefault.GColore Then
                ConfrontaColoreConDefault = False
            End If
            If lColor.B <> AppDefault.BColore Then
                ConfrontaColoreConDefault = False
            End If
        Catch ex As Exception
            ConfrontaColoreConDefault = False
        End Try
    End Function
#End Region

#Region "Gestione Moduli Valutativi"
    ''' <summary>
    ''' Picks the newest compatible module by comparing version first and subversion second,
    ''' starting from the blank ModuloValido (0.0) left by resetVarModuliValutativi. Reading 2.1,
    ''' then 3.0, then 3.2 selects 2.1 (2 &gt; 0), then 3.0 (3 &gt; 2), then 3.2 (same version, 2
    ''' &gt; 0). A module at 0.0 is added to Moduli but never becomes ModuloValido. With equal
    ''' version and subversion the first file found stays, so the choice then depends on the order
    ''' Directory.GetFiles returns.
    ''' </summary>
    Private Shared Sub CaricaModuliValutativi()
        ' Estrae e memorizza i dati su tutti i moduli valutativi all'interno della directory e ricerca il 
        ' modulo valutativo che possiede il maggior numero di versione
        ' postcondizione: viene caricato in memoria l'array di moduli presenti 
        ' postcondizione: viene caricato in ModuloValido il modulo valutativo utilizzabile se presente
        resetVarModuliValutativi()
        Try
            ' estrae tutti i file al suo interno
            Dim moduloValutativoFiles As String() = Directory.GetFiles(AppDefault.pathModuliValutativi)
            Dim moduloValutativoFile As String
            ' per tutti i files
            For Each moduloValutativoFile In moduloValutativoFiles
                ' A .dsm file counts only if a file with the same base name and a .dss extension
                ' sits beside it: "x\base.dsm" needs "x\base.dss". LastIndexOf strips the final
                ' ".dsm" even if that text appears earlier in the path. EndsWith is
                ' case-sensitive, so "BASE.DSM" is skipped.
                If moduloValutativoFile.EndsWith(".dsm") AndAlso File.Exists(moduloValutativoFile.Substring(0, moduloValutativoFile.LastIndexOf(".dsm")) + ".dss") Then
                    ' Only the .dsm file is opened. The .dss path is just recorded in the result
                    ' as the empty save template.
                    Dim valutativoDati As StrModuliValutativi = GetDatiModulo(moduloValutativoFile, moduloValutativoFile.Substring(0, moduloValutativoFile.LastIndexOf(".dsm")) + ".dss")
                    ' GetDatiModulo returns a blank path when the file could not be read or has no
                    ' MODULO row, so such files are ignored.
                    If valutativoDati.percorsomodulovalutativo <> "" Then
                        ' file con datamodulo corretto
                        ' testare che sia compatibile con l'applicazione
                        ' testare il nome del software
                        ' testare la lingua del software
                        ' testare lo schema del database modulo
                        If AppPreImpostazioni.nomeSoftware = valutativoDati.software Then
                            ' The software name, the integer schema and the language must all
                            ' equal the application's own values. Any one mismatch keeps the
                            ' module out of both Moduli and ModuloValido.
                            If AppPreImpostazioni.versioneSchemaModuliValutativi = valutativoDati.schema And AppPreImpostazioni.linguaApplicazione = valutativoDati.lingua Then
                                ' se il software che ha letto il database è dello stesso tipo della 
                                ' applicazione e della stessa lingua e se è stato creato con lo stesso schema dei moduli valutativi
                                ' definito nell'applicazione, ed è lo stesso tipo di software della applicazione
                                ' aggiunge l'elemento all'array dei moduli validi
                                Moduli.Add(valutativoDati)
                                ' verifica se il modulo diventera valido per l'applicazione
                                ' verifica la versione del modulo tra quelli letti questo vale anche per la sottoversione
                                If ModuloValido.versione < valutativoDati.versione Then
                                    ' memorizza il dato maggiormente aggiornato
                                    ModuloValido.data = valutativoDati.data
                                    ModuloValido.lingua = valutativoDati.lingua
                                    ModuloValido.percorsomodulovalutativo = valutativoDati.percorsomodulovalutativo
                                    ModuloValido.percorsomodulosalvataggiovuoto = valutativoDati.percorsomodulosalvataggiovuoto
                                    ModuloValido.schema = valutativoDati.schema
                                    ModuloValido.software = valutativoDati.software
                                    ModuloValido.tipo = valutativoDati.tipo
                                    ModuloValido.versione = valutativoDati.versione
                                    ModuloValido.sottoversione = valutativoDati.sottoversione
                                    ModuloValido.note = valutativoDati.note
                                ElseIf ModuloValido.versione = valutativoDati.versione And ModuloValido.sottoversione < valutativoDati.sottoversione Then
                                    ' memorizza il dato maggiormente aggiornato
                                    ModuloValido.data = valutativoDati.data
                                    ' Same field-by-field copy as the branch above. It runs when
                                    ' the version numbers are equal and only the subversion is
                                    ' higher.
                                    ModuloValido.lingua = valutativoDati.lingua
                                    ModuloValido.percorsomodulovalutativo = valutativoDati.percorsomodulovalutativo
                                    ModuloValido.percorsomodulosalvataggiovuoto = valutativoDati.percorsomodulosalvataggiovuoto
                                    ModuloValido.schema = valutativoDati.schema
                                    ModuloValido.software = valutativoDati.software
                                    ModuloValido.tipo = valutativoDati.tipo
                                    ModuloValido.versione = valutativoDati.versione
                                    ModuloValido.sottoversione = valutativoDati.sottoversione
                                    ModuloValido.note = valutativoDati.note
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' Typically reached when Directory.GetFiles fails, for example on a missing or
            ' unreadable folder. The reset has already run, so Moduli stays empty and ModuloValido
            ' stays blank.
            AppErrore.numero = 1
            AppErrore.descrizione = "Si è verificato un errore durante il caricamento dei moduli dell'applicazione"
        End Try
    End Sub
	''' <summary>
	''' Opens the module database and reads its DatiModulo rows whose dmtipo is 'MODULO'. Each row
	''' overwrites the previous one, so with several rows the last one read wins. Any failure
	''' returns the same blank record that callers treat as "not found".
	''' </summary>
	Private Shared Function GetDatiModulo(ByVal filemodulovalutativo As String, ByVal filesalvataggio As String) As StrModuliValutativi

        ' Estrae informazione sul modulo valutativo presente
		' postcondizione: (result = vuoto) se non è stato trovato
		' postcondizione: l'array con i dati se è stato trovato
		Dim appmodulovalutativoDati As StrModuliValutativi
		' A blank record (empty strings, zero numbers) is the "not found" result. Callers test
		' percorsomodulovalutativo for "".
		appmodulovalutativoDati.data = ""
		appmodulovalutativoDati.lingua = ""
		appmodulovalutativoDati.percorsomodulovalutativo = ""
		appmodulovalutativoDati.percorsomodulosalvataggiovuoto = ""
		appmodulovalutativoDati.schema = 0
		appmodulovalutativoDati.software = ""
		appmodulovalutativoDati.tipo = ""
		appmodulovalutativoDati.versione = 0
		appmodulovalutativoDati.sottoversione = 0
		appmodulovalutativoDati.note = ""
        Try
            ' And evaluates both operands. For an empty name, File.Exists is False anyway, so
            ' nothing is opened.
            If filemodulovalutativo <> "" And File.Exists(filemodulovalutativo) Then
                ' estrae i dati dal file dei moduli
                Dim conn As OleDbConnection
                Dim sqlComm As OleDbCommand
                ' Share Deny Write lets other readers open the file but blocks writers while this
                ' connection is open.
                conn = New OleDbConnection(ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + filemodulovalutativo + ";Jet OLEDB:Database Password=;Mode=Share Deny Write;"))
                sqlComm = New OleDbCommand()
                sqlComm.Connection = conn
                sqlComm.CommandType = CommandType.Text
                sqlComm.CommandText = "select * from DatiModulo where dmtipo = 'MODULO'"
                Dim sqlReader As OleDbDataReader = Nothing
                Try
                    sqlComm.Connection.Open()
                    sqlReader = sqlComm.ExecuteReader()
                    While sqlReader.Read()
                        appmodulovalutativoDati.data = sqlReader("dmData").ToString()
                        appmodulovalutativoDati.lingua = sqlReader("dmLingua").ToString()
                        appmodulovalutativoDati.percorsomodulovalutativo = filemodulovalutativo
                        appmodulovalutativoDati.percorsomodulosalvataggiovuoto = filesalvataggio
                        ' DirectCast succeeds only if the field is a boxed Integer. A DBNull or
                        ' another numeric type throws, and the catch below blanks the whole
                        ' record.
                        appmodulovalutativoDati.schema = DirectCast(sqlReader("dmSchema"), Integer)
                        appmodulovalutativoDati.software = sqlReader("dmSoftware").ToString()
                        appmodulovalutativoDati.tipo = sqlReader("dmTipo").ToString()
                        appmodulovalutativoDati.versione = DirectCast(sqlReader("dmVersione"), Integer)
                        appmodulovalutativoDati.sottoversione = DirectCast(sqlReader("dmSottoversione"), Integer)
                        appmodulovalutativoDati.note = sqlReader("dmNote").ToString()
                    End While
                Catch ex As Exception
                    ' Clears every field so a record half-filled before the failure is never
                    ' returned as valid.
                    appmodulovalutativoDati.data = ""
                    appmodulovalutativoDati.lingua = ""
                    appmodulovalutativoDati.percorsomodulovalutativo = ""
                    appmodulovalutativoDati.percorsomodulosalvataggiovuoto = ""
                    appmodulovalutativoDati.schema = 0
                    appmodulovalutativoDati.software = ""
                    appmodulovalutativoDati.tipo = ""
                    appmodulovalutativoDati.versione = 0
                    appmodulovalutativoDati.sottoversione = 0
                    appmodulovalutativoDati.note = ""
                Finally
                    ' The reader is closed before the connection. The state check is needed
                    ' because Open itself may have been the step that failed.
                    If Not IsNothing(sqlReader) Then
                        sqlReader.Close()
                    End If
                    If sqlComm.Connection.State = ConnectionState.Open Then
                        sqlComm.Connection.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            ' Covers failures while building the connection or command, before the inner Try is
            ' reached.
            appmodulovalutativoDati.data = ""
            appmodulovalutativoDati.lingua = ""
            appmodulovalutativoDati.percorsomodulovalutativo = ""
            appmodulovalutativoDati.percorsomodulosalvataggiovuoto = ""
            appmodulovalutativoDati.schema = 0
            appmodulovalutativoDati.software = ""
            appmodulovalutativoDati.tipo = ""
            appmodulovalutativoDati.versione = 0
            appmodulovalutativoDati.sottoversione = 0
            appmodulovalutativoDati.note = ""
        End Try
		Return appmodulovalutativoDati
	End Function
	''' <summary>
	''' Empties the module list and resets ModuloValido to version 0.0, the starting point the
	''' selection loop compares against.
	''' </summary>
	Private Shared Sub resetVarModuliValutativi()
		Moduli.Clear()
		ModuloValido.data = ""
		ModuloValido.lingua = ""
		ModuloValido.percorsomodulovalutativo = ""
		ModuloValido.percorsomodulosalvataggiovuoto = ""
		ModuloValido.schema = 0
		ModuloValido.software = ""
		ModuloValido.tipo = ""
		ModuloValido.versione = 0
		ModuloValido.sottoversione = 0
		ModuloValido.note = ""
	End Sub
#End Region

#Region "Gestione Moduli Lavoro"
    ''' <summary>
    ''' The dataset is cleared first, so every early exit (errors 2 and 3) leaves it empty rather
    ''' than holding a previous module. The connection string is set before any adapter runs.
    ''' IncrementoProgressBar is called once before the first fill and once after each of the 21
    ''' fills, while incrementoPB is 3.
    ''' </summary>
    Friend Shared Sub caricaModuloValutativo()
        ' Carica il dataset del modulo valutativo impostato
        ' postcondizione: il dataset del modulo viene riempito
        Try
            dlModulo.dsModulo.Clear()
            If AppStato.filemodulovalutativo = "" Then
                AppErrore.numero = 2
                AppErrore.descrizione = "Si è verificato un errore durante il caricamento del modulo, modulo non impostato"
                Exit Sub
            End If
            If Not File.Exists(AppStato.filemodulovalutativo) Then
                AppErrore.numero = 3
                AppErrore.descrizione = "Si è verificato un errore durante il caricamento del modulo, modulo non trovato"
                Exit Sub
            End If
            ' Same Jet settings as the metadata read, with Share Deny Write, so the module file
            ' cannot be changed while tables are loading.
            dlModulo.cnnModulo.ConnectionString = ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + AppStato.filemodulovalutativo + ";Jet OLEDB:Database Password=;Mode=Share Deny Write;")
            incrementoPB = 3
            IncrementoProgressBar()
            dlModulo.daSezioni.Fill(dlModulo.dsModulo, "Sezioni")
            IncrementoProgressBar()
            dlModulo.daCapitoliCompilativi.Fill(dlModulo.dsModulo, "CapitoliCompilativi")
            IncrementoProgressBar()
            dlModulo.daCapitoliValutativi.Fill(dlModulo.dsModulo, "CapitoliValutativi")
            IncrementoProgressBar()
            dlModulo.daRequisitiCompilativi.Fill(dlModulo.dsModulo, "RequisitiCompilativi")
            IncrementoProgressBar()
            dlModulo.daRequisitiValutativi.Fill(dlModulo.dsModulo, "RequisitiValutativi")
            IncrementoProgressBar()
            dlModulo.daParagrafi.Fill(dlModulo.dsModulo, "Paragrafi")
            IncrementoProgressBar()
            dlModulo.daElementiCompilativi.Fill(dlModulo.dsModulo, "ElementiCompilativi")
            IncrementoProgressBar()
            dlModulo.daCommi.Fill(dlModulo.dsModulo, "Commi")
            IncrementoProgressBar()
            dlModulo.daElementiValutativi.Fill(dlModulo.dsModulo, "ElementiValutativi")
            IncrementoProgressBar()
            dlModulo.daElementiMultipli.Fill(dlModulo.dsModulo, "ElementiMultipli")
            IncrementoProgressBar()
            dlModulo.daRisposteMultiple.Fill(dlModulo.dsModulo, "RisposteMultiple")
            IncrementoProgressBar()
            dlModulo.daAiutiCompilativi.Fill(dlModulo.dsModulo, "AiutiCompilativi")
            IncrementoProgressBar()
            dlModulo.daAiutiValutativi.Fill(dlModulo.dsModulo, "AiutiValutativi")
            IncrementoProgressBar()
            dlModulo.daAllegati.Fill(dlModulo.dsModulo, "Allegati")
            IncrementoProgressBar()
            dlModulo.daEsempi.Fill(dlModulo.dsModulo, "Esempi")
            IncrementoProgressBar()
            dlModulo.daNorme.Fill(dlModulo.dsModulo, "Norme")
            IncrementoProgressBar()
            dlModulo.daNormeParagrafi.Fill(dlModulo.dsModulo, "NormeParagrafi")
            IncrementoProgressBar()
            dlModulo.daNormeParagrafi_RequisitiCompilativi.Fill(dlModulo.dsModulo, "NormeParagrafi_RequisitiCompilativi")
            IncrementoProgressBar()
            dlModulo.daNormeParagrafi_RequisitiValutativi.Fill(dlModulo.dsModulo, "NormeParagrafi_RequisitiValutativi")
            IncrementoProgressBar()
            dlModulo.daVariabili.Fill(dlModulo.dsModulo, "Variabili")
            IncrementoProgressBar()
            dlModulo.daDatiModulo.Fill(dlModulo.dsModulo, "DatiModulo")
            IncrementoProgressBar()
            ' Resets the progress step to 1. If a fill throws, this line is skipped: incrementoPB
            ' stays at 3, error 4 is set, and the dataset keeps the tables filled so far.
            incrementoPB = 1
        Catch ex As Exception
            AppErrore.numero = 4
            AppErrore.descrizione = "Si è verificato un errore durante il caricamento del modulo"
        End Try
    End Sub
    ''' <summary>
    ''' Sets only the DefaultView sort of each table; the stored row order is unchanged. Without a
    ''' direction a column sorts ascending, so every key in the Norme lists is ascending. Rows that
    ''' tie on norUnicei are ordered by norEn, then norIso, and so on.
    ''' </summary>
    Private Shared Sub SetModuloDefaultViewOrder()
        Try
            dlModulo.dsModulo.Sezioni.DefaultView.Sort = "sezOrdine ASC"
            dlModulo.dsModulo.CapitoliCompilativi.DefaultView.Sort = "ccOrdine ASC"
            dlModulo.dsModulo.CapitoliValutativi.DefaultView.Sort = "cvOrdine ASC"
            dlModulo.dsModulo.RequisitiCompilativi.DefaultView.Sort = "rcOrdine ASC"
            dlModulo.dsModulo.RequisitiValutativi.DefaultView.Sort = "rvOrdine ASC"
            dlModulo.dsModulo.Commi.DefaultView.Sort = "comOrdine ASC"
            dlModulo.dsModulo.Paragrafi.DefaultView.Sort = "parOrdine ASC"
            dlModulo.dsModulo.ElementiCompilativi.DefaultView.Sort = "ecOrdine ASC"
            dlModulo.dsModulo.ElementiValutativi.DefaultView.Sort = "evOrdine ASC"
            dlModulo.dsModulo.Norme.DefaultView.Sort = "norUnicei, norEn, norIso, norNumero, norRevisione ASC"
            dlModulo.dsModulo.NormeParagrafi.DefaultView.Sort = "norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo ASC"
        Catch ex As Exception
            AppErrore.numero = 5
            AppErrore.descrizione = "Si è verificato un errore durante il caricamento del modulo"
        End Try
    End Sub
    ''' <summary>
    ''' After this, caricaModuloValutativo reports error 2 until a new file path is set.
    ''' </summary>
    Private Shared Sub ResetModuloValutativo()
        dlModulo.dsModulo.Clear()
        AppStato.filemodulovalutativo = ""
    End Sub
#End Region

#Region "Gestione Moduli Salvataggio"
    ''' <summary>
    ''' Clears the save dataset, checks the path, and points cnnSalvataggio at the file. No adapter
    ''' Fill runs in this method. Unlike the module connections, this string has no Share Deny Write
    ''' mode, so Jet's default sharing applies.
    ''' </summary>
    Private Shared Sub CaricaModuloSalvataggio()
        ' Carica il dataset modulo di salvataggio dalla directory update
        ' postcondizione: il dataset modulo di salvataggio viene riempito
        Try
            dlSalvataggio.dsSalvataggio.Clear()
            If AppStato.filesalvataggio = "" Then
                AppErrore.numero = 12
                AppErrore.descrizione = "Si è verificato un errore durante il caricamento del file, file non impostato"
                Exit Sub
            End If
            If Not File.Exists(AppStato.filesalvataggio) Then
                AppErrore.numero = 13
                AppErrore.descrizione = "Si è verificato un errore durante il caricamento del file, file non trovato"
                Exit Sub
            End If
            dlSalvataggio.cnnSalvataggio.ConnectionString = ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + AppStato.filesalvataggio + ";Jet OLEDB:Database Password=;")
        Catch ex As Exception
            AppErrore.numero = 10
            AppErrore.descrizione = "Si è verificato un errore durante il caricamento del file"
        End Try
    End Sub
    ''' <summary>
    ''' Reads the 'MODULOSALVATAGGIO' metadata row of a save file. The last row read wins, and any
    ''' failure yields the blank record. No date or subversion is read.
    ''' </summary>
    Private Shared Function CaricaDatiModuloSalvataggio(ByVal filesalvataggio As String) As StrModuliSalvataggio
        ' Estrae informazione sul modulo valutativo presente
        ' postcondizione: (result = vuoto) se non è stato trovato
        ' postcondizione: l'array con i dati se è stato trovato
        Dim appmodulovalutativo As StrModuliSalvataggio
        appmodulovalutativo.lingua = ""
        appmodulovalutativo.percorsomodulosalvataggio = ""
        appmodulovalutativo.percorsodirectorydsmodulosalvataggio = ""
        appmodulovalutativo.schema = 0
        appmodulovalutativo.software = ""
        appmodulovalutativo.tipo = ""
        appmodulovalutativo.versione = 0
        Try


            If filesalvataggio <> "" And File.Exists(filesalvataggio) Then
                ' estrae i dati dal file dei moduli
                Dim conn As OleDbConnection
                Dim sqlComm As OleDbCommand
                conn = New OleDbConnection(ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + filesalvataggio + ";Jet OLEDB:Database Password=;Mode=Share Deny Write;"))
                sqlComm = New OleDbCommand()
                sqlComm.Connection = conn
                sqlComm.CommandType = CommandType.Text
                sqlComm.CommandText = "select * from DatiModulo where dmtipo = 'MODULOSALVATAGGIO'"
                Dim sqlReader As OleDbDataReader = Nothing
                Try
                    sqlComm.Connection.Open()
                    sqlReader = sqlComm.ExecuteReader()
                    While sqlReader.Read()
                        appmodulovalutativo.lingua = sqlReader("dmLingua").ToString()
                        appmodulovalutativo.percorsomodulosalvataggio = filesalvataggio
                        appmodulovalutativo.schema = DirectCast(sqlReader("dmSchema"), Integer)
                        appmodulovalutativo.software = sqlReader("dmSoftware").ToString()
                        appmodulovalutativo.tipo = sqlReader("dmTipo").ToString()
                        appmodulovalutativo.versione = DirectCast(sqlReader("dmVersione"), Integer)
                        ' The companion path is Path.Combine of the part ScorporaFilePercorso
                        ' returns for 2 and the part for 1 with "_ds" appended. It is set only
                        ' when both parts are non-empty; otherwise it stays blank while the other
                        ' fields are still filled.
                        If ScorporaFilePercorso(filesalvataggio, 1) <> "" And ScorporaFilePercorso(filesalvataggio, 2) <> "" Then
                            appmodulovalutativo.percorsodirectorydsmodulosalvataggio = Path.Combine(ScorporaFilePercorso(filesalvataggio, 2), ScorporaFilePercorso(filesalvataggio, 1) + "_ds")
                        End If
                    End While
                Catch ex As Exception
                    ' Clears every field so a partially read row is never returned.
                    appmodulovalutativo.lingua = ""
                    appmodulovalutativo.percorsomodulosalvataggio = ""
                    appmodulovalutativo.percorsodirectorydsmodulosalvataggio = ""
                    appmodulovalutativo.schema = 0
                    appmodulovalutativo.software = ""
                    appmodulovalutativo.tipo = ""
                    appmodulovalutativo.versione = 0
                Finally
                    If Not IsNothing(sqlReader) Then
                        sqlReader.Close()
                    End If
                    If sqlComm.Connection.State = ConnectionState.Open Then
                        sqlComm.Connection.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            ' Covers failures while building the connection or command, before the inner Try is
            ' reached.
            appmodulovalutativo.lingua = ""
            appmodulovalutativo.percorsomodulosalvataggio = ""
            appmodulovalutativo.percorsodirectorydsmodulosalvataggio = ""
            appmodulovalutativo.schema = 0
            appmodulovalutativo.software = ""
            appmodulovalutativo.tipo = ""
            appmodulovalutativo.versione = 0
        End Try
        Return appmodulovalutativo
    End Function
    ''' <summary>
    ''' Forgets the save-file path and its cached metadata. dlSalvataggio.dsSalvataggio is not
    ''' cleared here.
    ''' </summary>
    Private Shared Sub ResetModuloSalvataggio()
        AppStato.filesalvataggio = ""
        DatiFileSalvataggioVF.lingua = ""
        DatiFileSalvataggioVF.percorsomodulosalvataggio = ""
        DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio = ""
        DatiFileSalvataggioVF.schema = 0
        DatiFileSalvataggioVF.software = ""
        DatiFileSalvataggioVF.tipo = ""
        DatiFileSalvataggioVF.versione = 0
    End Sub
    Private Shared Sub ChiudiModuloSalvataggio()
        If AppStato.filesalvataggio <> "" Then
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Writes one 'MODULOSALVATAGGIO' metadata row into the save file, but only if none exists yet,
    ''' so repeated calls add no duplicates. The values come from ModuloValido, so
    ''' CaricaModuliValutativi must have selected a module first; after a reset, blank strings and
    ''' zeros would be written. Subversion is not stored.
    ''' </summary>
    Friend Shared Sub InserisciDatiModuloSalvataggio(ByVal filesalvataggio As String)
        Try
            Dim conn As OleDbConnection
            Dim sqlComm As OleDbCommand
            Dim sqlInsert As OleDbCommand
            conn = New OleDbConnection(ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + filesalvataggio + ";Jet OLEDB:Database Password=;"))
            sqlComm = New OleDbCommand()
            sqlComm.Connection = conn
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = "select count(*) from DatiModulo where dmtipo = 'MODULOSALVATAGGIO'"
            sqlInsert = New OleDbCommand()
            sqlInsert.Connection = conn
            sqlInsert.CommandType = CommandType.Text
            ' dmNote is written as an empty literal and dmTipo as the fixed 'MODULOSALVATAGGIO',
            ' so only five placeholders remain.
            sqlInsert.CommandText = "INSERT INTO DatiModulo (dmData, dmLingua, dmNote, dmSchema, dmSoftware, dmTipo, dmVersione) " + _
                                    "VALUES (?, ?, '" + "" + "', ?, ?, " + "'MODULOSALVATAGGIO'" + ", ?)"
            ' OleDb binds ? placeholders by position, not by name. These five values must be added
            ' in VALUES order: dmData, dmLingua, dmSchema, dmSoftware, dmVersione. Reordering them
            ' would store values in the wrong columns.
            sqlInsert.Parameters.AddWithValue("dmData", ModuloValido.data)
            sqlInsert.Parameters.AddWithValue("dmLingua", ModuloValido.lingua)
            sqlInsert.Parameters.AddWithValue("dmSchema", ModuloValido.schema)
            sqlInsert.Parameters.AddWithValue("dmSoftware", ModuloValido.software)
            sqlInsert.Parameters.AddWithValue("dmVersione", ModuloValido.versione)
            Try
                sqlComm.Connection.Open()
                ' inserisce le informazioni sul dettaglio dei dati nella directory relativa
                If CType(sqlComm.ExecuteScalar, Integer) = 0 Then
                    ' Both commands share conn, which is already open here. The check prevents a
                    ' second Open, which would throw.
                    If sqlInsert.Connection.State <> ConnectionState.Open Then
                        sqlInsert.Connection.Open()
                    End If
                    sqlInsert.ExecuteNonQuery()
                End If
            Catch ex As Exception
            Finally
                ' Both commands reference the same connection, so this closes it and the second
                ' check below then finds it already closed. Errors inside the inner Try are
                ' dropped without setting AppErrore.
                If sqlComm.Connection.State = ConnectionState.Open Then
                    sqlComm.Connection.Close()
                End If
                If sqlInsert.Connection.State = ConnectionState.Open Then
                    sqlInsert.Connection.Close()
                End If
            End Try
        Catch ex As Exception
        End Try
    End Sub
#Region "UX local Schema"
    ''' <summary>
    ''' Groups rows by comCodice, then by the order column, with the Id as the last key. Two rows
    ''' with the same comCodice and ftaOrdine 1 therefore always show the lower ftaId first.
    ''' </summary>
    Friend Shared Sub SetDsSalvataggioDefaultViewOrder()
        dlSalvataggio.dsSalvataggio.FtAllegati.DefaultView.Sort = "comCodice, ftaOrdine, ftaId ASC"
        dlSalvataggio.dsSalvataggio.FtValutazione.DefaultView.Sort = "comCodice, ftvOrdine, ftvId ASC"
        dlSalvataggio.dsSalvataggio.FtImmagini.DefaultView.Sort = "comCodice, ftiOrdine, ftiId ASC"
        dlSalvataggio.dsSalvataggio.ArValutazione.DefaultView.Sort = "comCodice, arvOrdine, arvId ASC"
        dlSalvataggio.dsSalvataggio.ArImmagini.DefaultView.Sort = "comCodice, ariOrdine, ariId ASC"
    End Sub
    Friend Shared Sub SetDsSalvataggioUpdateDataTableId()
        cmdGetIdentity = New OleDbCommand
        cmdGetIdentity.CommandText = "SELECT @@IDENTITY"
        cmdGetIdentity.Connection = dlSalvataggio.cnnSalvataggio
        AddHandler dlSalvataggio.daFtValutazione.RowUpdated, AddressOf daFtValutazione_OnRowUpdate
        AddHandler dlSalvataggio.daFtAllegati.RowUpdated, AddressOf daFtAllegati_OnRowUpdate
        AddHandler dlSalvataggio.daFtImmagini.RowUpdated, AddressOf daFtImmagini_OnRowUpdate
        AddHandler dlSalvataggio.daArValutazione.RowUpdated, AddressOf daArValutazione_OnRowUpdate
        AddHandler dlSalvataggio.daArImmagini.RowUpdated, AddressOf daArImmagini_OnRowUpdate
        AddHandler dlSalvataggio.daDatiModulo.RowUpdated, AddressOf daDatiModulo_OnRowUpdate
        AddHandler dlSalvataggio.daNorme.RowUpdated, AddressOf daNorme_OnRowUpdate
        AddHandler dlSalvataggio.daRevisioni.RowUpdated, AddressOf daRevisioni_OnRowUpdate
        AddHandler dlSalvataggio.daDirettive.RowUpdated, AddressOf daDirettive_OnRowUpdate
        AddHandler dlSalvataggio.daDisposizioni.RowUpdated, AddressOf daDisposizioni_OnRowUpdate
        AddHandler dlSalvataggio.daArCriticita.RowUpdated, AddressOf daArCriticita_OnRowUpdate
        AddHandler dlSalvataggio.daDocumentiAllegati.RowUpdated, AddressOf daDocumentiAllegati_OnRowUpdate
        AddHandler dlSalvataggio.daToDo.RowUpdated, AddressOf daToDo_OnRowUpdate
    End Sub
#End Region

End Class
