' Shared helpers of ClassMain for several separate jobs. They rewrite the text columns of a module
' dataset in place with one fixed key, check demo mode, and size images proportionally. They also
' close the tooltip form, keep a ten-slot recent-documents list through GetHKCUKey and SetHKCUKey,
' and read or write a file-type value and related rows in the save dataset. The recent-document
' methods share ListaDocumentiRecenti: adding an entry reloads the list from the stored slots,
' appends the new path, then clears and rewrites every slot newest-first. The image methods all
' size through GetDimensions, and the save-dataset setters change a row, push it through the
' matching dlSalvataggio adapter and then accept changes.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Imaging
Imports Microsoft.Win32


Partial Public Class ClassMain

    '''<summary>Decifra i campi stringa di un modulo valutativo dataset.</summary>
    Public Shared Sub DecryptaModuloValutativo(ByRef dl As ComponentModuloDataLayer)
        ' One key, built from literal pieces, is used for every text column below, so whatever
        ' wrote these values must have used the same key.
        Dim password As String = "dsvf" & "20" & "00" & "9"

        ' Each table is walked by index and its listed columns are overwritten in place with the
        ' EncryptDecrypt result. A column not named in its block keeps the value it was loaded
        ' with, so a column added to a table must also be added here.
        For i As Integer = 0 To dl.dsModulo.Sezioni.Count - 1
            With dl.dsModulo.Sezioni(i)
                .sezTitolo = EncryptDecrypt(.sezTitolo, password)
                .sezDescrizione = EncryptDecrypt(.sezDescrizione, password)
                .sezTipo = EncryptDecrypt(.sezTipo, password)
                .sezNoteUtente = EncryptDecrypt(.sezNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.CapitoliCompilativi.Count - 1
            With dl.dsModulo.CapitoliCompilativi(i)
                .ccTitolo = EncryptDecrypt(.ccTitolo, password)
                .ccDescrizione = EncryptDecrypt(.ccDescrizione, password)
                .ccNoteUtente = EncryptDecrypt(.ccNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.RequisitiCompilativi.Count - 1
            With dl.dsModulo.RequisitiCompilativi(i)
                .rcTitolo = EncryptDecrypt(.rcTitolo, password)
                .rcDescrizione = EncryptDecrypt(.rcDescrizione, password)
                .rcTesto = EncryptDecrypt(.rcTesto, password)
                .rcNoteUtente = EncryptDecrypt(.rcNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.Paragrafi.Count - 1
            With dl.dsModulo.Paragrafi(i)
                .parTitolo = EncryptDecrypt(.parTitolo, password)
                .parDescrizione = EncryptDecrypt(.parDescrizione, password)
                .parTesto = EncryptDecrypt(.parTesto, password)
                .parAiuto = EncryptDecrypt(.parAiuto, password)
                .parEsempio = EncryptDecrypt(.parEsempio, password)
                .parNoteUtente = EncryptDecrypt(.parNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.ElementiCompilativi.Count - 1
            With dl.dsModulo.ElementiCompilativi(i)
                .ecEtichetta = EncryptDecrypt(.ecEtichetta, password)
                .ecDescrizione = EncryptDecrypt(.ecDescrizione, password)
                .ecTipo = EncryptDecrypt(.ecTipo, password)
                .ecAiuto = EncryptDecrypt(.ecAiuto, password)
                .ecEsempio = EncryptDecrypt(.ecEsempio, password)
                .ecNoteUtente = EncryptDecrypt(.ecNoteUtente, password)
            End With
        Next


        For i As Integer = 0 To dl.dsModulo.CapitoliValutativi.Count - 1
            With dl.dsModulo.CapitoliValutativi(i)
                .cvTitolo = EncryptDecrypt(.cvTitolo, password)
                .cvDescrizione = EncryptDecrypt(.cvDescrizione, password)
                .cvNoteUtente = EncryptDecrypt(.cvNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.RequisitiValutativi.Count - 1
            With dl.dsModulo.RequisitiValutativi(i)
                .rvTitolo = EncryptDecrypt(.rvTitolo, password)
                .rvDescrizione = EncryptDecrypt(.rvDescrizione, password)
                .rvTesto = EncryptDecrypt(.rvTesto, password)
                .rvNoteUtente = EncryptDecrypt(.rvNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.Commi.Count - 1
            With dl.dsModulo.Commi(i)
                .comTitolo = EncryptDecrypt(.comTitolo, password)
                .comDescrizione = EncryptDecrypt(.comDescrizione, password)
                .comTesto = EncryptDecrypt(.comTesto, password)
                .comTipo = EncryptDecrypt(.comTipo, password)
                .comCheckSum = EncryptDecrypt(.comCheckSum, password)
                .comNoteUtente = EncryptDecrypt(.comNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.ElementiValutativi.Count - 1
            With dl.dsModulo.ElementiValutativi(i)
                .evTipo = EncryptDecrypt(.evTipo, password)
                .evTitolo = EncryptDecrypt(.evTitolo, password)
                .evDescrizione = EncryptDecrypt(.evDescrizione, password)
                .evTesto = EncryptDecrypt(.evTesto, password)
                .evCommentoSi = EncryptDecrypt(.evCommentoSi, password)
                .evCommentoNo = EncryptDecrypt(.evCommentoNo, password)
                .evNoteUtente = EncryptDecrypt(.evNoteUtente, password)

                ' The four numeric columns go through DecryptNumerico with the row's own evId
                ' instead of the password. evId is never transformed here, so it must already hold
                ' its stored value when these lines run.
                .evRisultatoSi = DecryptNumerico(.evRisultatoSi, .evId)
                .evRisultatoNo = DecryptNumerico(.evRisultatoNo, .evId)
                .evDestinazioneSi = DecryptNumerico(.evDestinazioneSi, .evId)
                .evDestinazioneNo = DecryptNumerico(.evDestinazioneNo, .evId)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.ElementiMultipli.Count - 1
            With dl.dsModulo.ElementiMultipli(i)
                .emTitolo = EncryptDecrypt(.emTitolo, password)
                .emDescrizione = EncryptDecrypt(.emDescrizione, password)
                .emRisultati = EncryptDecrypt(.emRisultati, password)
                .emNoteUtente = EncryptDecrypt(.emNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.RisposteMultiple.Count - 1
            With dl.dsModulo.RisposteMultiple(i)
                .rmTitolo = EncryptDecrypt(.rmTitolo, password)
                .rmDescrizione = EncryptDecrypt(.rmDescrizione, password)
                .rmNoteUtente = EncryptDecrypt(.rmNoteUtente, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.AiutiCompilativi.Count - 1
            With dl.dsModulo.AiutiCompilativi(i)
                .acTitolo = EncryptDecrypt(.acTitolo, password)
                .acTipo = EncryptDecrypt(.acTipo, password)
                .acDescrizioneA = EncryptDecrypt(.acDescrizioneA, password)
                .acDescrizioneB = EncryptDecrypt(.acDescrizioneB, password)
                .acDescrizioneC = EncryptDecrypt(.acDescrizioneC, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.AiutiValutativi.Count - 1
            With dl.dsModulo.AiutiValutativi(i)
                .avTitolo = EncryptDecrypt(.avTitolo, password)
                .avTipo = EncryptDecrypt(.avTipo, password)
                .avDescrizioneA = EncryptDecrypt(.avDescrizioneA, password)
                .avDescrizioneB = EncryptDecrypt(.avDescrizioneB, password)
                .avDescrizioneC = EncryptDecrypt(.avDescrizioneC, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.Allegati.Count - 1
            With dl.dsModulo.Allegati(i)
                .alNumero = EncryptDecrypt(.alNumero, password)
                .alDenominazione = EncryptDecrypt(.alDenominazione, password)
                .alIdentificativo = EncryptDecrypt(.alIdentificativo, password)
                .alCollocazione = EncryptDecrypt(.alCollocazione, password)
                .alContenuto = EncryptDecrypt(.alContenuto, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.Esempi.Count - 1
            With dl.dsModulo.Esempi(i)
                .esTitolo = EncryptDecrypt(.esTitolo, password)
                .esTipo = EncryptDecrypt(.esTipo, password)
                .esDescrizioneA = EncryptDecrypt(.esDescrizioneA, password)
                .esDescrizioneB = EncryptDecrypt(.esDescrizioneB, password)
                .esDescrizioneC = EncryptDecrypt(.esDescrizioneC, password)
            End With
        Next

        For i As Integer = 0 To dl.dsModulo.Norme.Count - 1
            With dl.dsModulo.Norme(i)
                .norTitolo = EncryptDecrypt(.norTitolo, password)
                .norDescrizione = EncryptDecrypt(.norDescrizione, password)
                .norCorrispondenza = EncryptDecrypt(.norCorrispondenza, password)
                .norTipoNorma = EncryptDecrypt(.norTipoNorma, password)
                ' norAnno is handled as text like the other columns, even though its name suggests
                ' a year.
                .norAnno = EncryptDecrypt(.norAnno, password)

            End With
        Next

        For i As Integer = 0 To dl.dsModulo.NormeParagrafi.Count - 1
            With dl.dsModulo.NormeParagrafi(i)
                ' Only npScopo is transformed in this table; its other columns are left as loaded.
                .npScopo = EncryptDecrypt(.npScopo, password)
            End With
        Next

        ' Marks every rewritten row as unchanged, so a later adapter Update sees no pending edits
        ' and does not write the transformed values back to the source.
        dl.dsModulo.AcceptChanges()

    End Sub

#Region " Applicazione Demo "

    '''<summary>Verifica se l'applicazione stà girando in versione Demo.</summary>
    Public Shared Function IsVersioneDemo() As Boolean
        ' Starts as demo so the catch below and the normal path agree on the default.
        Dim Demo As Boolean = True
        Try
            If AppRegistrazione.regModalita = "Demo" Then
                Demo = True
            Else
                Demo = False
            End If
        Catch ex As Exception
            ' Any failure while reading regModalita counts as demo mode, so an error never unlocks
            ' full features.
            Demo = True
        End Try

        Return Demo
    End Function

    '''<summary>Verifica se l'applicazione stà girando in versione Demo.</summary>
    '''<remarks>Se in modalità Demo, mostra un messaggio.</remarks>
    Public Shared Function IsVersioneDemoConMessaggio() As Boolean
        Dim Demo As Boolean = True
        Try
            If AppRegistrazione.regModalita = "Demo" Then
                Demo = True
            Else
                Demo = False
            End If
        Catch ex As Exception
            Demo = True
        End Try

        ' The message is shown before returning True, so a caller only has to abort when the
        ' result is True.
        If Demo = True Then
            MessageBox.Show("Funzione non disponibile in Versione Demo", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return Demo
    End Function

    '''<summary>Verifica se l'elemento selezionato è ammissibile in versione demo.</summary>
    Public Shared Function IsElementoValidoinVersioneDemo() As Boolean
        ' Starts invalid; each of the three checks below runs only while the element is still
        ' invalid, so the first rule that matches decides.
        Dim Valido As Boolean = False

        Try

            ' Any element in a section of type "SEC" is allowed, whatever its own type.
            If Valido = False And (ElementoSelezionato.eleTipoSezione = "SEC") Then
                Valido = True
            End If

            ' Any element that is neither a REQUISITO nor a COMMA is allowed. The next rule is
            ' therefore reached only for those two types outside "SEC" sections.
            If Valido = False And (ElementoSelezionato.eleTipo <> "REQUISITO") And (ElementoSelezionato.eleTipo <> "COMMA") Then
                Valido = True
            End If

            ' A REQUISITO or COMMA is allowed only in chapter "1.1" of chapter type "CAV". For
            ' example, a COMMA in CAV chapter 1.2 returns False, and so does any exception, such
            ' as an unset ElementoSelezionato.
            If Valido = False And (ElementoSelezionato.eleTipo = "REQUISITO" Or ElementoSelezionato.eleTipo = "COMMA") _
            AndAlso ((ElementoSelezionato.eleTipoCapitolo = "CAV") And (ElementoSelezionato.eleCapitolo = "1.1")) Then
                Valido = True
            End If

        Catch ex As Exception
            Valido = False
        End Try

        Return Valido
    End Function

#End Region


#Region " Immagini "
    '''<summary>Calcola le dimensioni dell'immagine secondo i parametri larghezza massima e altezza massima, mantenendo le proporzioni.</summary>
    Public Shared Function GetDimensions(ByVal MaxWidth As Integer, ByVal MaxHeight As Integer, ByRef Bmp As Bitmap) As System.Drawing.Size
        Dim nOldHeight As Integer
        Dim nOldWidth As Integer
        Dim nNewHeight As Integer
        Dim nNewWidth As Integer
        Dim wPercent As Single
        Dim hPercent As Single

        nOldHeight = Bmp.Height
        nOldWidth = Bmp.Width
        ' Images already inside both limits keep their size, so this never enlarges an image.
        If nOldHeight <= MaxHeight AndAlso nOldWidth <= MaxWidth Then
            Return New System.Drawing.Size(nOldWidth, nOldHeight)
        Else
            ' First try scaling to the full MaxWidth. For an 800x600 image into 400x400, wPercent
            ' is 0.5, the height becomes 300, which fits, and the result is 400x300.
            wPercent = CSng(MaxWidth) / CSng(nOldWidth)
            If nOldHeight * wPercent <= MaxHeight Then 'Keep width fixed
                nNewWidth = MaxWidth
                nNewHeight = CInt(nOldHeight * wPercent)
            Else 'Fix height
                ' The width-based height was too tall, so scale to the full MaxHeight instead. For
                ' 600x800 into 400x400, wPercent 0.667 gives 533, which exceeds 400, so hPercent
                ' is 0.5 and the result is 300x400.
                hPercent = CSng(MaxHeight) / CSng(nOldHeight)
                nNewWidth = CInt(nOldWidth * hPercent)
                nNewHeight = MaxHeight
            End If
            Return New System.Drawing.Size(nNewWidth, nNewHeight)
        End If
    End Function

    '''<summary>Ridimensiona l'immagine secondo i parametri larghezza massima e altezza massima, mantenendo le proporzioni.</summary>
    Public Shared Sub ResizeImage(ByVal MaxWidth As Integer, ByVal MaxHeight As Integer, ByVal FileName As String, ByVal NewFileName As String)

        Dim bmpIn As Bitmap
        Using img As Image = Image.FromFile(FileName)
            ' Works on a clone so the image loaded from the file can be disposed at the end of the
            ' Using block; only the clone is used afterwards.
            bmpIn = CType(img.Clone, Bitmap)
        End Using
        ' No Try here, so a missing or unreadable file raises its exception to the caller.
        Dim dimensione As Size = GetDimensions(MaxWidth, MaxHeight, bmpIn)

        ' The Bitmap constructor taking a Size draws the source scaled to the dimensions computed
        ' above.
        Dim Bmp As Bitmap = New Bitmap(bmpIn, dimensione)

        ' Always writes JPEG data, whatever extension NewFileName has.
        Bmp.Save(NewFileName, ImageFormat.Jpeg)
        Bmp.Dispose()
        bmpIn.Dispose()

    End Sub

    '''<summary>Restituisce le dimensioni massime consentite all'immagine nella visualizzazione.</summary>
    Public Shared Function GetFitImageDimension(ByVal MaxWidth As Integer, ByVal MaxHeight As Integer, ByVal FileName As String, ByRef dimensione As System.Drawing.Size) As Boolean

        ' dimensione is assigned only on success; on failure the caller's value is left as passed
        ' in.
        Dim tutto_ok As Boolean = False
        Try

            Dim bmpIn As Bitmap
            Using img As Image = Image.FromFile(FileName)
                bmpIn = CType(img.Clone, Bitmap)
            End Using
            ' The same sizing rule as ResizeImage, so the size reported here matches what
            ' ResizeImage would produce for the same limits.
            dimensione = GetDimensions(MaxWidth, MaxHeight, bmpIn)
            bmpIn.Dispose()

            tutto_ok = True

        Catch ex As Exception
            ' Any load or decode failure is reported as False instead of raising.
            tutto_ok = False
        End Try

        Return tutto_ok
    End Function

    '''<summary>Verifica se la sorgente immagine può essere caricata per la visualizzazione.</summary>
    Public Shared Function IsImageCompatible(ByVal MaxWidth As Integer, ByVal MaxHeight As Integer, ByVal FileName As String, ByRef dimensione As Size) As Boolean
        Dim IsOk As Boolean = False
        Try

            ' This only checks that the file loads as an image. The size limits play no part. It is
            ' read through a stream, which also takes a folder and file joined with "\" on Linux.
            Using s As IO.Stream = IO.File.OpenRead(FileName), Media As Image = Image.FromStream(s)
                IsOk = True
            End Using

        Catch ex As Exception
            ' A missing file, a locked file or data that is not a recognised image format all end
            ' here as False.
            IsOk = False
        End Try

        Return IsOk
    End Function


#End Region

#Region " Gestione Tooltip "

    '''<summary>Chiude la form di tooltip se aperta.</summary>
    Public Shared Sub ChiudiFormTooltipSeVisualizzata()
        ' Close errors, such as a form that is already disposed, are ignored. The reference in
        ' AppStato is not cleared here.
        Try
            If Not AppStato.istanzaFrmTooltip Is Nothing Then
                AppStato.istanzaFrmTooltip.Close()
            End If
        Catch ex As Exception
            ' nulla
        End Try
    End Sub

#End Region

#Region " Gestione diretta REGISTRO DI CONFIGURAZIONE "

#Region " Elenco documenti recenti  "

    '''<summary>Aggiunge un file all'elenco dei documenti recenti e lo salva sul registro di configurazione.</summary>
    '''<param name="nomefile">Stringa contenente il percorso completo del file da aggiungere all'elenco dei documenti recenti.</param>
    Public Shared Sub AggiungiDocumentoRecente(ByVal nomefile As String)
        ' Reloads the list from the stored slots before appending, so entries written elsewhere
        ' are kept and the new path is the last item, which ScriviDocumentiRecentiRegistro then
        ' stores as drFile1.
        Try
            Dim nuovoDocRec As StrDocumentiRecenti = Nothing
            nuovoDocRec.drPercorsoCompleto = nomefile
            nuovoDocRec.drFile = ScorporaFilePercorso(nomefile, PathComponent.FileName)
            nuovoDocRec.drPercorso = ScorporaFilePercorso(nomefile, PathComponent.Directory)
            ' For example, with slots drFile1=C, drFile2=A, drFile3=B the reload gives [B, A, C].
            ' Adding A gives [B, A, C, A], and the rewrite stores A, C, B in slots 1 to 3, keeping
            ' only the newest copy of A.
            LeggiDocumentiRecentiRegistro()
            ListaDocumentiRecenti.Add(nuovoDocRec)
            ScriviDocumentiRecentiRegistro()
        Catch ex As Exception
            'nulla
        End Try
    End Sub

    '''<summary>Restituisce una stringa contenente il progressivo aggiungendo eventualmente lo zero ad inizio stringa se l'indice è minore di 10 e rappresentato su un solo numero.</summary>
    '''<param name="progressivoMenuDr">Indice del documento recente</param>
    Public Shared Function ComponiProgressivoMenuDr(ByVal progressivoMenuDr As String) As String
        ' Pads one-character values: "7" becomes "07", "12" stays "12" and "" becomes "0". A
        ' Nothing argument throws on Length, and the catch then returns Nothing.
        Dim progressivoMenu As String = ""
        Try
            If progressivoMenuDr.Length < 2 Then
                progressivoMenu = "0" + progressivoMenuDr
            Else
                progressivoMenu = progressivoMenuDr
            End If
        Catch ex As Exception
            progressivoMenu = progressivoMenuDr
        End Try

        Return progressivoMenu
    End Function

    '''<summary>Scrive su registro di configurazione l'elenco dei documenti recenti.</summary>
    Public Shared Sub ScriviDocumentiRecentiRegistro()
        ' Slots are named "drFile" followed by 1 to 10; the same names and limit are repeated in
        ' the read and clear methods and must stay in step with them.
        Dim nHKCU_AddressBookPath As String
        Dim sHKCU_AddressBookKey As String
        Dim NumeroDocumentiEffettivi As Integer = 0

        Try
            Dim NumeroMassimoDocumenti As Integer = 10
            sHKCU_AddressBookKey = "drFile"
            NumeroDocumentiEffettivi = 0

            ' Paths already written are recorded here. The Hashtable compares keys exactly, so
            ' paths differing only in letter case are both kept.
            Dim listaDocumentiDuplicati As Hashtable = New Hashtable

            ' All ten slots are blanked first, so slots left over from a longer earlier list do
            ' not survive the rewrite. If an error occurs later in the loop, the slots stay partly
            ' written.
            EliminaDocumentiRecentiRegistro()

            ' Walks the list from its last item to its first, so the most recently appended path
            ' lands in drFile1.
            For i As Integer = 0 To ListaDocumentiRecenti.Count - 1
                Dim indice As Integer = ListaDocumentiRecenti.Count - 1 - i
                Dim docrec As StrDocumentiRecenti = CType(ListaDocumentiRecenti.Item(indice), StrDocumentiRecenti)
                If listaDocumentiDuplicati.Item(docrec.drPercorsoCompleto) Is Nothing Then

                    ' Only first occurrences of a path are counted, so duplicates do not use up
                    ' slots.
                    NumeroDocumentiEffettivi = NumeroDocumentiEffettivi + 1

                    ' Paths beyond the tenth distinct one are dropped.
                    If NumeroDocumentiEffettivi <= NumeroMassimoDocumenti Then
                        nHKCU_AddressBookPath = sHKCU_AddressBookKey & NumeroDocumentiEffettivi.ToString
                        SetHKCUKey(nHKCU_AddressBookPath, CStr(docrec.drPercorsoCompleto))
                        listaDocumentiDuplicati.Add(docrec.drPercorsoCompleto, "")
                    End If
                End If
            Next

        Catch ex As Exception
            'nulla
        End Try
    End Sub

    '''<summary>Legge da registro di configurazione l'elenco dei documenti recenti inserendoli nella lista ListaDocumentiRecenti.</summary>
    Public Shared Sub LeggiDocumentiRecentiRegistro()

        Dim nHKCU_AddressBookPath As String
        Dim sHKCU_AddressBookKey As String
        Dim NumeroDocumentiEffettivi As Integer = 0

        Try
            Dim NumeroMassimoDocumenti As Integer = 10
            sHKCU_AddressBookKey = "drFile"
            NumeroDocumentiEffettivi = 0
            Dim STR As String = ""
            ' The list is replaced before reading, so a failure part-way through leaves only the
            ' entries read up to that point.
            ListaDocumentiRecenti = New ArrayList

            ' Reads drFile10 down to drFile1, so the newest entry (drFile1) ends up last. This is
            ' the order that ScriviDocumentiRecentiRegistro expects when it walks the list
            ' backwards.
            For i As Integer = 1 To NumeroMassimoDocumenti

                NumeroDocumentiEffettivi = NumeroMassimoDocumenti - i + 1
                nHKCU_AddressBookPath = sHKCU_AddressBookKey & NumeroDocumentiEffettivi.ToString
                Dim docrec As StrDocumentiRecenti = Nothing
                STR = GetHKCUKey(nHKCU_AddressBookPath)

                ' Empty slots, including those blanked by EliminaDocumentiRecentiRegistro, are
                ' skipped, so the list has no gaps.
                If STR <> "" Then
                    docrec.drPercorsoCompleto = STR
                    docrec.drFile = ScorporaFilePercorso(STR, PathComponent.FileName)
                    docrec.drPercorso = ScorporaFilePercorso(STR, PathComponent.Directory)
                    ListaDocumentiRecenti.Add(docrec)
                End If
            Next


        Catch ex As Exception
            'nulla
        End Try

    End Sub

    '''<summary>Elimina da registro di configurazione la lista dei documenti recenti.</summary>
    Public Shared Sub EliminaDocumentiRecentiRegistro()
        Dim NumeroMassimoDocumenti As Integer
        Dim sHKCU_AddressBookKey As String
        Dim nHKCU_AddressBookPath As String
        Try
            NumeroMassimoDocumenti = 10
            sHKCU_AddressBookKey = "drFile"
            For i As Integer = 1 To NumeroMassimoDocumenti
                nHKCU_AddressBookPath = sHKCU_AddressBookKey & i.ToString
                ' Slots are cleared by writing an empty value, which the read method treats as
                ' absent.
                SetHKCUKey(nHKCU_AddressBookPath, "")
            Next
        Catch ex As Exception
            'nulla
        End Try

    End Sub

#End Region

    '''<summary>Carica la tabella delle variabili nel dataset.</summary>
    Public Shared Sub CaricaDatiTipologiaFile()
        Try
            ' Cleared first so that Fill does not add the stored rows on top of rows already in
            ' the table.
            dlSalvataggio.dsSalvataggio.Variabili.Clear()
            dlSalvataggio.daVariabili.Fill(dlSalvataggio.dsSalvataggio.Variabili)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '''<summary>Restituisce il codice della tipologia del file salvato su piattaforma di salvataggio.</summary>
    Public Shared Function RecuperaTipologiaFileCodice() As String
        ' "M" is the fallback for a missing row, an unknown value or any error.
        Dim codice As String = "M"

        Try
            Dim drVariabile As XSalvataggio.VariabiliRow
            Dim valore As String = ""
            drVariabile = dlSalvataggio.dsSalvataggio.Variabili.FindByvarVariabile("TipologiaFile")
            If Not drVariabile Is Nothing Then
                valore = drVariabile.varValore.ToString
            End If

            ' Matching ignores case, so "g" gives "G". Any value other than G or C gives "M".
            Select Case UCase(valore)
                Case "G"
                    codice = "G"
                Case "C"
                    codice = "C"
                Case Else
                    codice = "M"
            End Select
        Catch ex As Exception
            codice = "M"
        End Try

        Return codice
    End Function

    '''<summary>Restituisce la descrizione della tipologia del file salvato su piattaforma di salvataggio.</summary>
    Public Shared Function RecuperaTipologiaFileDescrizione() As String
        Dim descrizione As String = "Macchina"

        Try
            Dim drVariabile As XSalvataggio.VariabiliRow
            Dim valore As String = ""
            drVariabile = dlSalvataggio.dsSalvataggio.Variabili.FindByvarVariabile("TipologiaFile")
            If Not drVariabile Is Nothing Then
                valore = drVariabile.varValore.ToString
            End If

            ' Uses the same mapping as RecuperaTipologiaFileCodice (G is Gruppo, C is Ciclo di
            ' vita, anything else is Macchina); the two must change together.
            Select Case UCase(valore)
                Case "G"
                    descrizione = "Gruppo"
                Case "C"
                    descrizione = "Ciclo di vita"
                Case Else
                    descrizione = "Macchina"
            End Select
        Catch ex As Exception
            descrizione = "Macchina"
        End Try

        Return descrizione
    End Function

    '''<summary>Imposta il valore significativo della tipologia del file sulla piattaforma di salvataggio.</summary>
    Public Shared Sub ImpostaTipologiaFile(ByVal codice As String)
        Try

            ' Normalises the input so only G, C or M is ever stored; for example, "x" or ""
            ' becomes "M".
            Select Case UCase(codice)
                Case "G"
                    codice = "G"
                Case "C"
                    codice = "C"
                Case Else
                    codice = "M"
            End Select

            Dim drVariabile As XSalvataggio.VariabiliRow
            drVariabile = dlSalvataggio.dsSalvataggio.Variabili.FindByvarVariabile("TipologiaFile")
            If Not drVariabile Is Nothing Then
                ' The row is touched only when the value differs, so an unchanged value leaves
                ' nothing pending for Update to send.
                If codice <> drVariabile.varValore Then
                    drVariabile.varValore = codice
                End If
            Else
                Dim drNewVariabile As XSalvataggio.VariabiliRow = dlSalvataggio.dsSalvataggio.Variabili.NewVariabiliRow
                drNewVariabile.varVariabile = "TipologiaFile"
                drNewVariabile.varValore = codice
                dlSalvataggio.dsSalvataggio.Variabili.AddVariabiliRow(drNewVariabile)
            End If

            ' Update sends the pending insert or modification through daVariabili; AcceptChanges
            ' then marks the table as unchanged.
            dlSalvataggio.daVariabili.Update(dlSalvataggio.dsSalvataggio.Variabili)
            dlSalvataggio.dsSalvataggio.Variabili.AcceptChanges()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '''<summary>Imposta la descrizione della tipologia del file (impianto) sulla piattaforma di salvataggio.</summary>
    Public Shared Sub ImpostaTipologiaFileDescrizioneElementiCompilativi(ByVal descrizione As String)
        Try


            Dim drEC As XSalvataggio.ElementiCompilativiRow
            ' Same update-or-insert pattern as ImpostaTipologiaFile, applied to the
            ' ElementiCompilativi row with code "DenImpianto".
            drEC = dlSalvataggio.dsSalvataggio.ElementiCompilativi.FindByecCodice("DenImpianto")
            If Not drEC Is Nothing Then
                If descrizione <> drEC.ecValore Then
                    drEC.ecValore = descrizione
                End If
            Else
                Dim drNewEC As XSalvataggio.ElementiCompilativiRow = dlSalvataggio.dsSalvataggio.ElementiCompilativi.NewElementiCompilativiRow
                drNewEC.ecCodice = "DenImpianto"
                drNewEC.ecValore = descrizione
                dlSalvataggio.dsSalvataggio.ElementiCompilativi.AddElementiCompilativiRow(drNewEC)
            End If

            dlSalvataggio.daElementiCompilativi.Update(dlSalvataggio.dsSalvataggio.ElementiCompilativi)
            dlSalvataggio.dsSalvataggio.ElementiCompilativi.AcceptChanges()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '''<summary>Imposta la descrizione della tipologia del file (impianto) nella copertina sulla piattaforma di salvataggio.</summary>
    Public Shared Sub ImpostaTipologiaFileDescrizioneCopertina(ByVal descrizione As String)
        Try


            Dim drEC As XSalvataggio.CopertineRow
            ' Same update-or-insert pattern, applied to the title of the Copertine row with code
            ' "copertina".
            drEC = dlSalvataggio.dsSalvataggio.Copertine.FindBycopCodice("copertina")
            If Not drEC Is Nothing Then
                If descrizione <> drEC.copTitolo Then
                    drEC.copTitolo = descrizione
                End If
            Else
                Dim drNewEC As XSalvataggio.CopertineRow = dlSalvataggio.dsSalvataggio.Copertine.NewCopertineRow
                drNewEC.copCodice = "copertina"
                drNewEC.copTitolo = descrizione
                ' The new row gets empty strings in these columns rather than DBNull.
                drNewEC.copFile = ""
                drNewEC.copPercorso = ""
                drNewEC.copAzienda = ""

                dlSalvataggio.dsSalvataggio.Copertine.AddCopertineRow(drNewEC)
            End If

            dlSalvataggio.daCopertine.Update(dlSalvataggio.dsSalvataggio.Copertine)
            dlSalvataggio.dsSalvataggio.Copertine.AcceptChanges()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resetta le personalizzazioni
    ''' </summary>
    Friend Shared Sub ResetPersonalizzazioni()
        ' Blanks each text setting; perTim is set to 4 rather than to zero.
        AppPersonalizzazioni.perCod = ""
        AppPersonalizzazioni.perDea = ""
        AppPersonalizzazioni.perTia = ""
        AppPersonalizzazioni.perImg = ""
        AppPersonalizzazioni.perTim = 4
        AppPersonalizzazioni.perPrefDocs = ""
        AppPersonalizzazioni.PerSta = ""

    End Sub


#End Region

End Class
