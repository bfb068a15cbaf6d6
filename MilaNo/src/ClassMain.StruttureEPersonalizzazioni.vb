' Declares the value-type records the program keeps its settings, working state and wizard
' progress in, and loads the optional personalization file into the shared personalization values.
' CaricaPersonalizzazioni first calls ResetPersonalizzazioni. It then reads keyed lines from a
' file under AppDefault.pathApp, so AppDefault and AppPreImpostazioni must already be filled when
' it runs. After that it adjusts the loaded texts and checks them against files on disk. The
' Org.Mentalis.Utilities namespace adds two records that describe a file type and its list of
' captioned commands.
Imports Infragistics.Win.UltraWinTree
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Win32
Imports Infragistics.Win
Imports System.Runtime.InteropServices
Imports System.Xml.XPath
Imports MilaNo.Org.Mentalis.Utilities

Partial Public Class ClassMain

#Region "Enumerazioni"

    ''' <summary>
    ''' Three text slots named for the input, an intermediate value and the output of one encoding
    ''' step; the structure only holds them and applies no rule between them.
    ''' </summary>
    Friend Structure StrCodificaXML
        Dim strInput As String
        Dim strTemp As String
        Dim strOutput As String
    End Structure

#End Region

#Region "Strutture"
    '** Variabili che saranno impostate all'avvio dell'applicazione
    Friend Structure StrAppDefault
        ''' <summary>
        ''' Folder paths are stored without a trailing separator, since CaricaPersonalizzazioni
        ''' joins pathApp and pathDocumentazione to file names with an explicit "\".
        ''' </summary>
        Dim pathModuliValutativi As String
        Dim pathModuliSalvataggio As String
        Dim pathTemp As String
        Dim pathApp As String
        Dim pathDocumentazione As String
        Dim fontName As String
        Dim fontSize As Single
        ''' <summary>
        ''' The font and the four colour channels are held as separate Integer fields, alpha first,
        ''' rather than as a single colour value.
        ''' </summary>
        Dim AColore As Integer
        Dim RColore As Integer
        Dim GColore As Integer
        Dim BColore As Integer
    End Structure
    '** Variabili che saranno impostate prespecificate in altri punti
    Friend Structure StrAppPreImpostazioni
        Dim versioneSchemaModuliValutativi As Integer
        Dim versioneSchemaModuliSalvataggio As Integer
        Dim nomeSoftware As String
        Dim nomeSoftwareChiaveHardware As String
        Dim nomeModuloValutativo As String
        Dim nomeModuloSalvataggio As String
        Dim linguaApplicazione As String
        Dim nomeApplicazioneVisualizzazione As String
        Dim registroNodoAzienda As String
        Dim registroNodoSoftware As String
        Dim fileDocumentazione As String
        Dim indirizzoSitoWebCyleLix As String
        Dim indirizzoSitoWebCylelixAggiornamenti As String
        Dim fileGuidaInLinea As String
        Dim fileTutorial As String
        Dim versioneMaggioreSoftware As String
        Dim versioneMaggioreChiaveHardware As Integer
        Dim versioneMinoreChiaveHardware As Integer
        Dim filePersonalizzazioni As String
    End Structure

    ''' <summary>
    ''' Most switches here are Integer rather than Boolean. Each colour for the ar and ft labels is
    ''' kept twice: once as text and once split into A, R, G and B integers, so both forms must be
    ''' updated together.
    ''' </summary>
    Friend Structure StrAppPreferenze
        Dim execBackup As Integer
        Dim backupTipo As Integer
        Dim backupStorico As Integer
        Dim percorsoBackUp As String
        Dim showTooltip As Integer
        Dim creaCartellaDS As Integer
        Dim incrOrdine As Integer
        Dim testoFont As String
        Dim testoFontName As String
        Dim testoFontSize As Single
        Dim formAutoSize As Integer
        Dim msgNonLastVerModValutativo As Integer
        Dim disAeroGlass As Integer
        Dim showFileStampa As Integer
        Dim showFileStampaTipo As Integer
        Dim showFileStampaProgramma As String
        Dim abilitaNorme As Integer
        Dim abilitaNormeApp As String
        Dim abilitaNormePar As String
        Dim abilitaProgrammaEsterno As Integer
        Dim abilitaProgrammaEsternoApp As String
        Dim abilitaProgrammaEsternoPar As String
        Dim arColoreEtichette As String
        Dim arColoreEtichetteA As Integer
        Dim arColoreEtichetteR As Integer
        Dim arColoreEtichetteG As Integer
        Dim arColoreEtichetteB As Integer
        Dim arValutazioneAssistita As Integer
        Dim ftColoreEtichette As String
        Dim ftColoreEtichetteA As Integer
        Dim ftColoreEtichetteR As Integer
        Dim ftColoreEtichetteG As Integer
        Dim ftColoreEtichetteB As Integer
        Dim showFileImmaginiTipo As Integer
        Dim showFileImmaginiProgramma As String
    End Structure

    ''' <summary>
    ''' Filled by CaricaPersonalizzazioni. perDea, perTia and PerSta carry a leading space once
    ''' loaded. perImg is either empty or names a file that existed under pathApp at load time.
    ''' perPrefDocs is either empty or perCod followed by "_".
    ''' </summary>
    Friend Structure StrPersonalizzazioni
        Dim perCod As String
        Dim perDea As String
        Dim perTia As String
        Dim perImg As String
        Dim perTim As Integer
        Dim perPrefDocs As String
        Dim PerSta As String
    End Structure
#End Region

#Region "Variabili"
#End Region
    '************************************************************************
    Friend Structure StrStato
        ''' <summary>
        ''' Holds the current selections and ids the interface works on. Being a Structure, a copy
        ''' of it shares nothing except its reference fields, such as istanzaFrmTooltip.
        ''' </summary>
        Public fileavvioparametronuovo As String ' PER AVVIARE UN FILE NUOVO
        Public filemodulovalutativo As String
        Public filesalvataggio As String
        Public ecCodice As String 'comma corrente
        Public ftvId As Integer
        Public ftaId As Integer
        Public ftiId As Integer
        Public arvId As Integer
        Public ariId As Integer
        Public arcId As Integer
        Public elementoSelezionatoIndicediValutazione As String 'Elemento selezionato all'interno dell' Indice di Valutazione
        Public copertina As String
        Public intestazione As String
        Public norId As Integer
        Public dirId As Integer
        Public disId As Integer
        Public revId As Integer
        Public tdlId As Integer
        Public dalId As Integer
        Public elementoSelezionatoCollegamentiFiles As String 'Codifica Padre Elemento Selezionato
        Public tipoSelezionatoCollegamentiFiles As String 'Tipo Elemento Selezionato
        Public drDocumentoRecente As String 'codice foglio di lavoro documento recente
        ''' <summary>
        ''' Holds a reference to a FrmTooltip form, so every copy of this structure points at the
        ''' same form instance.
        ''' </summary>
        Public istanzaFrmTooltip As FrmTooltip
        Public filtroArchivioTesto As String
        Public filtroArchivioAzione As String
        Public filtroArchivioDirettiveTesto As String
        Public filtroArchivioDisposizioniTesto As String
        Public filtroArchivioNormeTesto As String
        Public silpllabelIN As String
        Public silpldescrizioneSIL As String
        Public silpldescrizionePL As String
        Public personaEsposta As String
    End Structure
    '************************************************************************
    'Error structure
    Friend Structure StrErrore
        ''' <summary>
        ''' Holds an error as a number paired with its text.
        ''' </summary>
        Public numero As Integer
        Public descrizione As String
    End Structure

#Region "Strutture utilizzate per il filemanager"

    ''' <summary>
    ''' Holds the parameters passed to a file manager action: an integer action code, a full path, a
    ''' type label and a description.
    ''' </summary>
    Friend Structure StrParametriFileManager

        Public pfmAzione As Integer
        Public pfmPercorsoCompleto As String
        Public pfmTipologia As String
        Public pfmDescrizione As String

    End Structure

    ''' <summary>
    ''' One documentation entry: its number, title, type and file name.
    ''' </summary>
    Friend Structure StrDocumentazioni
        Public docNumero As Integer
        Public docTitolo As String
        Public docTipo As String
        Public docFile As String
    End Structure

    ''' <summary>
    ''' Preview fields for a standard reference, all kept as text, including the number and the
    ''' revision.
    ''' </summary>
    Friend Structure StrAnteprimaNorme
        Public anUnicei As String
        Public anEn As String
        Public anIso As String
        Public anNumero As String
        Public anRevisione As String
    End Structure

    Friend Structure StrAnteprimaImmagine
        Public aiFile As String
        Public aiPercorso As String
        Public aiPercorsoDs As String
    End Structure

    ''' <summary>
    ''' StrArchivioNorme, StrArchivioDirettive and StrArchivioDisposizioni have the same three
    ''' fields, reference, title and type. Only their field prefixes and their names tell them
    ''' apart.
    ''' </summary>
    Friend Structure StrArchivioNorme
        Public anRiferimento As String
        Public anTitolo As String
        Public anTipo As String
    End Structure

    Friend Structure StrArchivioDirettive
        Public adRiferimento As String
        Public adTitolo As String
        Public adTipo As String
    End Structure

    Friend Structure StrArchivioDisposizioni
        Public adRiferimento As String
        Public adTitolo As String
        Public adTipo As String
    End Structure

    ''' <summary>
    ''' One attachment record. Even aaNumero is kept as text, so any ordering on it is by string.
    ''' </summary>
    Friend Structure StrArchivioAllegati
        Public aaNumero As String
        Public aaDenominazione As String
        Public aaIdentificativo As String
        Public aaCollocazione As String
        Public aaContenuto As String
    End Structure

#End Region

    ''' <summary>
    ''' Keeps a recent document three ways, as file name, folder and full path, and the code that
    ''' fills it must keep them consistent.
    ''' </summary>
    Friend Structure StrDocumentiRecenti
        Public drFile As String
        Public drPercorso As String
        Public drPercorsoCompleto As String
    End Structure

#Region "Strutture registro"

    ''' <summary>
    ''' Registration data is held entirely as strings, including the mode and the type.
    ''' </summary>
    Friend Structure StrRegistrazione

        Public regUtenteLicenza As String
        Public regUtenteCodiceSeriale As String
        Public regCodiceSeriale As String
        Public regModalita As String
        Public regTipologia As String

    End Structure

#End Region


#Region "Strutture sql"

    ''' <summary>
    ''' One row of the element index. Each check area has its own Stato and Risultato integer pair
    ''' (arr, ara, ftr, reqAr, reqFt), and arr adds forcing and exclusion flags.
    ''' </summary>
    Friend Structure StrIndiceElementi
        Dim tipoElemento As String
        Dim codificaElemento As String
        Dim descrizioneElemento As String
        Dim indiceElemento As Integer
        Dim codificaElementoPadre As String
        Dim stampabile As Boolean
        Dim tipoComma As String
        Dim codiceComma As String
        Dim arrStato As Integer
        Dim arrRisultato As Integer
        Dim arrForzatura As Integer
        Dim arrEsclusioneVA As Integer
        Dim araStato As Integer
        Dim araRisultato As Integer
        Dim ftrStato As Integer
        Dim ftrRisultato As Integer
        Dim reqArStato As Integer
        Dim reqArRisultato As Integer
        Dim reqFtStato As Integer
        Dim reqFtRisultato As Integer
        Dim stampaTipo As String
        Dim stampaNumero As String
        Dim stampaTitolo As String
        Dim stampaDescrizione As String
    End Structure

    ''' <summary>
    ''' Breaks an element's code into type and value pairs for section, chapter, requirement, clause
    ''' and paragraph. A parallel nor set covers only section, chapter and requirement.
    ''' </summary>
    Friend Structure StrElemento
        Dim eleTipo As String
        Dim eleTipoSezione As String
        Dim eleSezione As String
        Dim eleTipoCapitolo As String
        Dim eleCapitolo As String
        Dim eleTipoRequisito As String
        Dim eleRequisito As String
        Dim eleTipoComma As String
        Dim eleComma As String
        Dim eleTipoParagrafo As String
        Dim eleParagrafo As String
        Dim eleVisualizzazioneGestioneAvviata As Integer
        Dim eleVisualizzazioneGestioneTerminata As Integer
        Dim norTipoSezione As String
        Dim norSezione As String
        Dim norTipoCapitolo As String
        Dim norCapitolo As String
        Dim norTipoRequisito As String
        Dim norRequisito As String
    End Structure

    ''' <summary>
    ''' Pairs each level, from section down to the compiled element, with its description text.
    ''' </summary>
    Friend Structure StrSequenzaElementiCompilativi
        Dim eleSezione As String
        Dim eleSezioneDes As String
        Dim eleCapitolo As String
        Dim eleCapitoloDes As String
        Dim eleRequisito As String
        Dim eleRequisitoDes As String
        Dim eleParagrafo As String
        Dim eleParagrafoDes As String
        Dim eleElementoCompilativo As String
        Dim eleElementoCompilativoDes As String
    End Structure

#End Region

#Region "Strutture clipboard"

    ''' <summary>
    ''' A clipboard entry is one type string plus twenty fixed text slots. What each slot holds
    ''' depends on cliTipo, and unused slots stay Nothing.
    ''' </summary>
    Friend Structure StrClipboard
        Dim cliTipo As String
        Dim cliTesto01 As String
        Dim cliTesto02 As String
        Dim cliTesto03 As String
        Dim cliTesto04 As String
        Dim cliTesto05 As String
        Dim cliTesto06 As String
        Dim cliTesto07 As String
        Dim cliTesto08 As String
        Dim cliTesto09 As String
        Dim cliTesto10 As String
        Dim cliTesto11 As String
        Dim cliTesto12 As String
        Dim cliTesto13 As String
        Dim cliTesto14 As String
        Dim cliTesto15 As String
        Dim cliTesto16 As String
        Dim cliTesto17 As String
        Dim cliTesto18 As String
        Dim cliTesto19 As String
        Dim cliTesto20 As String
    End Structure

#End Region

#Region "Strutture stampa"

    ''' <summary>
    ''' State for the print wizard. staSequenzaWizard tracks the current step, and the pair of
    ''' in-progress and cancelled flags lets a running print be interrupted.
    ''' </summary>
    Friend Structure StrStampa

        Dim staTipo As String
        Dim staTipoDescrizione As String
        Dim staFile As String
        Dim staSequenzaWizard As Integer
        Dim staEsecuzioneStampaInCorso As Boolean
        Dim staEsecuzioneStampaInCorsoAnnullata As Boolean
        Dim staControlloFilesEseguito As Boolean
        Dim staFontStampa As String
        Dim staApriFile As Boolean
        Dim staApriCartella As Boolean

    End Structure

    ''' <summary>
    ''' One file checked before printing. Next to the stored path it keeps the path resolved against
    ''' the documents folder and the real path, plus whether the file was found.
    ''' </summary>
    Friend Structure StrControlloFiles

        Dim cfTipo As String
        Dim cfTidoDescrizione As String
        Dim cfCodificaElemento As String
        Dim cfDescrizioneElemento As String
        Dim cfFile As String
        Dim cfPercorso As String
        Dim cfPercorsoCartellaDocs As String
        Dim cfPercorsoReale As String
        Dim cfEsiste As Boolean
        Dim cfCompatibilita As String

    End Structure

#End Region
#Region "Distribuzione"

    ''' <summary>
    ''' State for the distribution wizard, with the same step counter and in-progress and cancelled
    ''' flag pattern as StrStampa.
    ''' </summary>
    Friend Structure StrDistribuzione

        Dim disFile As String
        Dim disCartella As String
        Dim disSequenzaWizard As Integer
        Dim disEsecuzioneDistribuzioneInCorso As Boolean
        Dim disEsecuzioneDistribuzioneInCorsoAnnullata As Boolean
        Dim disApriCartella As Boolean
        Dim disRimuoviPercorsiOriginali As Boolean

    End Structure

    ''' <summary>
    ''' One file to distribute: its origin as stored and as resolved, whether the origin exists, its
    ''' destination, and whether the copy succeeded.
    ''' </summary>
    Friend Structure StrFilesDistribuzione

        Dim fdFileOrigine As String
        Dim fdPercorsoOrigine As String
        Dim fdPercorsoOrigineReale As String
        Dim fdFileOrigineEsiste As Boolean
        Dim fdPercorsoDestinazione As String
        Dim fdFileDestinazione As String
        Dim fdFileCopiato As Boolean

    End Structure

#End Region

#Region "Strutture Conversione"


    ''' <summary>
    ''' State for the conversion wizard: origin and destination file names, the step counter and the
    ''' in-progress and cancelled flags.
    ''' </summary>
    Friend Structure StrConversione

        Dim conFileOrigine As String
        Dim conFileDestinazione As String
        Dim conSequenzaWizard As Integer
        Dim conEsecuzioneConversioneInCorso As Boolean
        Dim conEsecuzioneConversioneInCorsoAnnullata As Boolean

    End Structure

#End Region

#Region "Strutture Importazione"

    ''' <summary>
    ''' State for the import wizard. It adds two source files and a text selection for section one
    ''' to the usual step and cancellation fields.
    ''' </summary>
    Friend Structure StrImportazione

        Dim impFileAnalisi As String
        Dim impFileFascicolo As String
        Dim impFileDestinazione As String
        Dim impSequenzaWizard As Integer
        Dim impEsecuzioneImportazioneInCorso As Boolean
        Dim impEsecuzioneImportazioneInCorsoAnnullata As Boolean
        Dim impSelezioneImportazioneSezioneUno As String

    End Structure

#End Region

#Region "Strutture Versioneggio"

    ''' <summary>
    ''' Describes one evaluation module version by version, subversion and schema number. It also
    ''' holds the path to the matching empty save module.
    ''' </summary>
    Friend Structure StrModuliValutativi
        Dim tipo As String
        Dim versione As Integer
        Dim sottoversione As Integer
        Dim schema As Integer
        Dim lingua As String
        Dim software As String
        Dim data As String
        Dim percorsomodulovalutativo As String
        Dim percorsomodulosalvataggiovuoto As String
        Dim note As String
    End Structure

    ''' <summary>
    ''' Describes a save module. Unlike StrModuliValutativi it has no subversion, and it records the
    ''' directory next to the file.
    ''' </summary>
    Friend Structure StrModuliSalvataggio
        Dim tipo As String
        Dim versione As Integer
        Dim schema As Integer
        Dim lingua As String
        Dim software As String
        Dim percorsomodulosalvataggio As String
        Dim percorsodirectorydsmodulosalvataggio As String
    End Structure

#End Region

#Region "Struttura elementi"

    ''' <summary>
    ''' The Stato and Risultato pair on its own, matching the pairs stored in StrIndiceElementi.
    ''' </summary>
    Friend Structure StrStatoRisultato
        Public Stato As Integer
        Public Risultato As Integer
    End Structure

    ''' <summary>
    ''' Description texts for each level of an element; the paragraph field is spelled
    ''' deselePararagrafo.
    ''' </summary>
    Friend Structure StrDescrizioniElemento
        Public deseleSezione As String
        Public deseleCapitolo As String
        Public deseleRequisito As String
        Public deselePararagrafo As String
        Public deseleComma As String
    End Structure

#End Region

    ''' <summary>
    ''' Fills AppPersonalizzazioni from lines of the form KEY=value and then derives or checks
    ''' perDea, perTia, PerSta, perImg, perPrefDocs and perTim. A missing file leaves the values set
    ''' by ResetPersonalizzazioni, but the later steps still run on them.
    ''' </summary>
    Friend Shared Sub CaricaPersonalizzazioni()


        'carica un file personalizzazioni cosi formato
        'COD= Codice (es Rev.00)
        'DEA= Descrizione Elemento Aggiuntivo
        'TIA = Testo Intestazione Aggiuntivo
        'IMG= Immagine
        'TIM= Tempistica tooltip
        'PRI= Testo stampa

        ResetPersonalizzazioni()

        ' Holds the TIM text until after the loop, so only the last TIM line is converted to a
        ' number.
        Dim strTemp As String = ""
        ' The file name comes from AppPreImpostazioni and is looked up only in the application
        ' folder.
        Dim percorsoPersonalizzazioni As String = AppDefault.pathApp & "\" & AppPreImpostazioni.filePersonalizzazioni
        Dim sFileInArray As String()
        ' Without the file the parsing is skipped entirely; no error is raised.
        If File.Exists(percorsoPersonalizzazioni) Then
            sFileInArray = FileToArraySpeed(percorsoPersonalizzazioni)
            Dim i As Integer
            Dim sIlleggibile As String  'stringa illeggibile
            Dim sLeggibilse As String   'stringa leggibile dopo l'estrappolzaione del codice


            ' Lines are read in order, so when a key repeats, the later line overwrites the
            ' earlier value.
            For i = 0 To sFileInArray.Length - 1
                sIlleggibile = sFileInArray(i)
                ' A line needs at least five characters: three for the key, one separator and at
                ' least one value character. For example, "COD=" is skipped, so a key cannot be
                ' set to an empty value.
                If sIlleggibile.Length > 4 Then
                    ' The key is the first three characters, upper-cased so "cod=" and "COD="
                    ' match. The character at index 3 is skipped whatever it is, and the value
                    ' keeps its case.
                    sLeggibilse = sIlleggibile.Substring(0, 3).ToUpper
                    Select Case sLeggibilse

                        ' Worked example: "COD=Rev.00" gives the key "COD" and Substring(4, 10 -
                        ' 4), which is "Rev.00". Keys not listed here are ignored.
                        Case "COD"
                            AppPersonalizzazioni.perCod = CStr(sIlleggibile.Substring(4, sIlleggibile.Length - 4))
                        Case "DEA"
                            AppPersonalizzazioni.perDea = CStr(sIlleggibile.Substring(4, sIlleggibile.Length - 4))
                        Case "TIA"
                            AppPersonalizzazioni.perTia = CStr(sIlleggibile.Substring(4, sIlleggibile.Length - 4))
                        Case "IMG"
                            AppPersonalizzazioni.perImg = CStr(sIlleggibile.Substring(4, sIlleggibile.Length - 4))
                        Case "TIM"
                            ' For example, "TIM=500" stores "500" here, and the end of the method
                            ' sets perTim to 500. A value that isNumeric rejects leaves perTim
                            ' unchanged.
                            strTemp = CStr(sIlleggibile.Substring(4, sIlleggibile.Length - 4))
                        Case "PRI"
                            ' The PRI key fills PerSta, not a field named after PRI.
                            AppPersonalizzazioni.PerSta = CStr(sIlleggibile.Substring(4, sIlleggibile.Length - 4))
                    End Select
                End If
            Next i
        End If   'If File.Exists(percorsoPersonalizzazioni)

        '' Manipola eventualmente le stringhe PerDEa , PerTia e Persta aggiungendo uno spazio se necessario
        If AppPersonalizzazioni.perDea <> "" Then AppPersonalizzazioni.perDea = " " & AppPersonalizzazioni.perDea
        ' Each non-empty description, header text or print text gets a leading space, for example
        ' "Extra" becomes " Extra". Empty values stay empty, and perCod and perImg are not padded.
        If AppPersonalizzazioni.perTia <> "" Then AppPersonalizzazioni.perTia = " " & AppPersonalizzazioni.perTia
        If AppPersonalizzazioni.PerSta <> "" Then AppPersonalizzazioni.PerSta = " " & AppPersonalizzazioni.PerSta

        '' Controlla l'esistenza dell'immagine e la cancella se non esiste
        If AppPersonalizzazioni.perImg <> "" AndAlso (File.Exists(AppDefault.pathApp & "\" & AppPersonalizzazioni.perImg)) = False Then
            ' An image name whose file is missing under pathApp is cleared here, so later code
            ' gets either an empty name or one that existed at load time.
            AppPersonalizzazioni.perImg = ""
        End If

        '' Personalizzazione prefisso per documentazione
        If AppPersonalizzazioni.perCod <> "" Then
            '' Controlla esistenza file con relativo prefisso

            Dim strPercorsoFileDocumentazione As String = AppDefault.pathDocumentazione & "\" & AppPersonalizzazioni.perCod & "_" & AppPreImpostazioni.fileDocumentazione

            ' Worked example: with perCod "R1" and fileDocumentazione "doc.pdf", the check is on
            ' pathDocumentazione & "\R1_doc.pdf". If that file exists, perPrefDocs becomes "R1_";
            ' otherwise it keeps its reset value.
            If File.Exists(strPercorsoFileDocumentazione) Then

                '' Prefisso trovato, lo imposta in AppPersonalizzazioni
                AppPersonalizzazioni.perPrefDocs = AppPersonalizzazioni.perCod & "_"


            End If

        End If

        '' Personalizzazione Tim (tempistica delle tooltip)

        If isNumeric(strTemp) = True Then AppPersonalizzazioni.perTim = Integer.Parse(strTemp)

    End Sub

End Class

Namespace Org.Mentalis.Utilities

#Region "Structure CommandList"
''' <summary>
''' Holds command captions and commands in two separate ArrayLists, so a caption and its command
''' must be kept at the same index in both.
''' </summary>
Friend Structure CommandList

    ''' <summary>
    ''' Both lists are reference types that start as Nothing. Copying this structure copies only the
    ''' references, so the copies share the same lists.
    ''' </summary>
    Public Captions As ArrayList
    Public Commands As ArrayList

End Structure
#End Region


#Region "Structure FileType"
''' <summary>
''' Describes one file type: its extension, names, content type, icon location and the commands
''' attached to it.
''' </summary>
Friend Structure FileType

    ''' <summary>
    ''' Because CommandList holds references to its lists, copies of a FileType also share the same
    ''' Captions and Commands lists.
    ''' </summary>
    Public Commands As CommandList
    Public Extension As String
    Public ProperName As String
    Public FullName As String
    Public ContentType As String
    Public IconPath As String
    ''' <summary>
    ''' The icon is given as a file path plus a Short index into that file.
    ''' </summary>
    Public IconIndex As Short

End Structure
#End Region

End Namespace
