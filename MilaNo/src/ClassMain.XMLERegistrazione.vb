Option Strict Off
Option Explicit On
Imports System.IO
Imports Microsoft.Win32
Imports System.Xml
Imports System.Drawing
Imports IXNERENUtility.StrClassiRitorno
Imports IXNERENUtility.UtilityXml
Imports IXNERENUtility.UtilitySistema
Imports IXNERENUtility.UtilityDB
Imports IXNERENUtility.StrCostanti
Imports System.Net.Mail
Imports System.Net.Mime

Partial Public Class ClassMain

    ''' <summary>
    ''' Reads the clipboard text through GetClipboard and returns True only when both tipo and that
    ''' text are non-empty and the text begins with tipo. For example, tipo "AB" with clipboard
    ''' "AB123" gives True, while clipboard "XAB" gives False. Any exception gives False.
    ''' </summary>
    Friend Shared Function CheckTipoCD(ByVal tipo As String) As Boolean
        ' La funzione verifica che in clipboard sia contenuto un CD del tipo
        ' richiesto
        Dim esito As Boolean = False
        Try
            Dim CDInserito As String

            CDInserito = GetClipboard()
            ' VB's And does not short-circuit, so StartsWith runs even when an earlier test is
            ' already False. If the clipboard value is Nothing, the call throws and the Catch
            ' returns False.
            If Not (tipo = "") And Not (CDInserito = "") And CDInserito.StartsWith(tipo) Then
                esito = True
            End If
        Catch ex As Exception
            esito = False
        End Try
        Return esito
    End Function

    ''' <summary>
    ''' Builds a report of every file the saved document needs: cover, header, attached documents,
    ''' and the images of each comma in the risk analysis and technical file. Each entry goes into
    ''' the shared ListaFiles. The shared esitoControlloFiles ends True only if every file was found
    ''' and, when controllaFormatoImmagini is set, every image checked passed IsImageCompatible.
    ''' Callers read both shared members after this returns.
    ''' </summary>
    Public Shared Sub ControlloFiles(ByVal controllaFormatoImmagini As Boolean)
        ' Routine che controlla la presenza dei file 
        ' da salvare su HD, sia che saliamo sul database
        ' corrente sia che lo salviamo su nuovo db
        Try
            Dim elemento, paragrafo As Integer
            Dim StrDocumentiAllegati As StrControlloFiles
            Dim StrIntestazione As StrControlloFiles
            Dim StrCopertina As StrControlloFiles

            Dim dsSalvataggio As XSalvataggio
            Dim strUltimaRevisione As String
            Dim strDescrizioneRevisione As String
            Dim strCodificaComma As String
            Dim strDescrizioneComma As String
            Dim chiaveComma As String

            Dim dvArImmagini As DataView
            Dim StrAnalisiRischi As StrControlloFiles
            Dim dvFascicoloTecnico As DataView
            Dim StrFascicoloTecnico As StrControlloFiles

            ' The shared results are replaced on every call, so a report never mixes entries from
            ' an earlier run.
            ClassMain.ListaFilesHT = New Hashtable()
            ClassMain.ListaFiles = New ArrayList()
            ' Starts optimistic. Only a missing file, an unsupported image or an exception
            ' switches it to False, and nothing switches it back.
            ClassMain.esitoControlloFiles = True


            ' A fresh dataset is filled through the dlSalvataggio adapters, so the check sees the
            ' rows as they currently stand in the database, not any copy held elsewhere.
            dsSalvataggio = New XSalvataggio
            dlSalvataggio.daArImmagini.Fill(dsSalvataggio.ArImmagini)
            dlSalvataggio.daFtImmagini.Fill(dsSalvataggio.FtImmagini)
            dlSalvataggio.daIntestazioni.Fill(dsSalvataggio.Intestazioni)
            dlSalvataggio.daCopertine.Fill(dsSalvataggio.Copertine)
            dlSalvataggio.daDocumentiAllegati.Fill(dsSalvataggio.DocumentiAllegati)

            ' Controlla la copertina se necessario

            Dim DriCopertina As XSalvataggio.CopertineRow
            ' The cover is one row looked up by the fixed key "copertina". If there is no such
            ' row, nothing is added for the cover.
            DriCopertina = dsSalvataggio.Copertine.FindBycopCodice("copertina")
            If DriCopertina IsNot Nothing Then
                ' devo controllare solo se la copertina esiste
                StrCopertina.cfTipo = "COP"
                StrCopertina.cfTidoDescrizione = "Copertina"
                StrCopertina.cfCodificaElemento = ""
                StrCopertina.cfDescrizioneElemento = ""
                StrCopertina.cfFile = DriCopertina.copFile
                StrCopertina.cfPercorso = DriCopertina.copPercorso
                StrCopertina.cfPercorsoCartellaDocs = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
                StrCopertina.cfPercorsoReale = StrCopertina.cfPercorso
                StrCopertina.cfCompatibilita = ""
                ' A cover row with an empty file name is skipped entirely: no entry is added and
                ' the overall result is not affected.
                If Not (StrCopertina.cfFile = "") Then
                    StrCopertina.cfEsiste = False
                    ' Two places are tried: the path stored in the row, then the save module's
                    ' documents folder. If both hold the file, the second test runs last, so
                    ' cfPercorsoReale ends up as the documents folder.
                    If FileEsiste(StrCopertina.cfPercorso & "\" & StrCopertina.cfFile) Then
                        StrCopertina.cfEsiste = True
                        StrCopertina.cfPercorsoReale = StrCopertina.cfPercorso
                    End If
                    If FileEsiste(StrCopertina.cfPercorsoCartellaDocs & "\" & StrCopertina.cfFile) Then
                        StrCopertina.cfEsiste = True
                        StrCopertina.cfPercorsoReale = StrCopertina.cfPercorsoCartellaDocs
                    End If
                    ' A file found in neither place is reported as "Non trovato" and makes the
                    ' whole check fail.
                    If StrCopertina.cfEsiste = False Then
                        ClassMain.esitoControlloFiles = False
                        StrCopertina.cfCompatibilita = "Non trovato"
                    Else
                        ' Controllo eventualmente il formato dell'immagine
                        If controllaFormatoImmagini = True Then
                            ' The image test runs on the folder where the file was actually found
                            ' (cfPercorsoReale), not necessarily the stored path.
                            If IsImageCompatible(100, 100, StrCopertina.cfPercorsoReale & "\" & StrCopertina.cfFile, New Size(0, 0)) = False Then
                                ClassMain.esitoControlloFiles = False
                                StrCopertina.cfCompatibilita = "Non supportato"
                            Else
                                StrCopertina.cfCompatibilita = "Ok"
                            End If
                        Else
                            StrCopertina.cfCompatibilita = "Ok"
                        End If
                    End If
                    ClassMain.ListaFiles.Add(StrCopertina)
                End If
            End If

            'controllo l'intestazione
            Dim DriIntestazione As XSalvataggio.IntestazioniRow
            ' The header follows exactly the same steps as the cover, keyed by "intestazione",
            ' with type "INT".
            DriIntestazione = dsSalvataggio.Intestazioni.FindByintCodice("intestazione")
            If DriIntestazione IsNot Nothing Then
                ' devo controllare solo se l'intestazione esiste
                StrIntestazione.cfTipo = "INT"
                StrIntestazione.cfTidoDescrizione = "Intestazione"
                StrIntestazione.cfCodificaElemento = ""
                StrIntestazione.cfDescrizioneElemento = ""
                StrIntestazione.cfFile = DriIntestazione.intFile
                StrIntestazione.cfPercorso = DriIntestazione.intPercorso
                StrIntestazione.cfPercorsoCartellaDocs = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
                StrIntestazione.cfPercorsoReale = StrIntestazione.cfPercorso
                StrIntestazione.cfCompatibilita = ""
                If Not (StrIntestazione.cfFile = "") Then
                    StrIntestazione.cfEsiste = False
                    If FileEsiste(StrIntestazione.cfPercorso & "\" & StrIntestazione.cfFile) Then
                        StrIntestazione.cfEsiste = True
                        StrIntestazione.cfPercorsoReale = StrIntestazione.cfPercorso
                    End If
                    If FileEsiste(StrIntestazione.cfPercorsoCartellaDocs & "\" & StrIntestazione.cfFile) Then
                        StrIntestazione.cfEsiste = True
                        StrIntestazione.cfPercorsoReale = StrIntestazione.cfPercorsoCartellaDocs
                    End If
                    If StrIntestazione.cfEsiste = False Then
                        ClassMain.esitoControlloFiles = False
                        StrIntestazione.cfCompatibilita = "Non trovato"
                    Else
                        ' Controllo eventualmente il formato dell'immagine
                        If controllaFormatoImmagini = True Then
                            If IsImageCompatible(100, 100, StrIntestazione.cfPercorsoReale & "\" & StrIntestazione.cfFile, New Size(0, 0)) = False Then
                                ClassMain.esitoControlloFiles = False
                                StrIntestazione.cfCompatibilita = "Non supportato"
                            Else
                                StrIntestazione.cfCompatibilita = "Ok"
                            End If
                        Else
                            StrIntestazione.cfCompatibilita = "Ok"
                        End If
                    End If
                    ClassMain.ListaFiles.Add(StrIntestazione)
                End If
            End If

            ' Unlike the cover and header, every attached-document row is checked, with no test
            ' for an empty file name and no image-format test. An empty dalFile makes the tested
            ' path a folder, for which File.Exists returns False, so the row is reported "Non
            ' trovato".
            For elemento = 0 To dsSalvataggio.DocumentiAllegati.Count - 1
                Dim DriDocumentiAllegati As XSalvataggio.DocumentiAllegatiRow
                DriDocumentiAllegati = dsSalvataggio.DocumentiAllegati.Item(elemento)
                ' devo salvare tutti gli elementi
                If Not (DriDocumentiAllegati Is Nothing) Then
                    StrDocumentiAllegati.cfTipo = "DOA"
                    StrDocumentiAllegati.cfTidoDescrizione = "Documenti Allegati"
                    StrDocumentiAllegati.cfCodificaElemento = ""
                    StrDocumentiAllegati.cfDescrizioneElemento = ""
                    StrDocumentiAllegati.cfFile = DriDocumentiAllegati.dalFile
                    StrDocumentiAllegati.cfPercorso = DriDocumentiAllegati.dalPercorso
                    StrDocumentiAllegati.cfPercorsoCartellaDocs = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
                    StrDocumentiAllegati.cfPercorsoReale = StrDocumentiAllegati.cfPercorso
                    StrDocumentiAllegati.cfCompatibilita = ""
                    StrDocumentiAllegati.cfEsiste = False
                    If FileEsiste(StrDocumentiAllegati.cfPercorso & "\" & StrDocumentiAllegati.cfFile) Then
                        StrDocumentiAllegati.cfEsiste = True
                        StrDocumentiAllegati.cfPercorsoReale = StrDocumentiAllegati.cfPercorso
                    End If
                    If FileEsiste(StrDocumentiAllegati.cfPercorsoCartellaDocs & "\" & StrDocumentiAllegati.cfFile) Then
                        StrDocumentiAllegati.cfEsiste = True
                        StrDocumentiAllegati.cfPercorsoReale = StrDocumentiAllegati.cfPercorsoCartellaDocs
                    End If
                    If StrDocumentiAllegati.cfEsiste = False Then
                        ClassMain.esitoControlloFiles = False
                        StrDocumentiAllegati.cfCompatibilita = "Non trovato"
                    Else
                        StrDocumentiAllegati.cfCompatibilita = "Ok"
                    End If
                    ClassMain.ListaFiles.Add(StrDocumentiAllegati)
                End If
            Next
            strUltimaRevisione = ""
            strDescrizioneRevisione = ""
            strCodificaComma = ""
            strDescrizioneComma = ""
            chiaveComma = ""

            strUltimaRevisione = ""
            strDescrizioneRevisione = ""
            strCodificaComma = ""
            strDescrizioneComma = ""
            chiaveComma = ""


            ' Walks the element index in order, carrying the last "REV" description forward onto
            ' each following "COM". For every comma it lists the risk-analysis images whose
            ' comcodice matches the comma key. Example: REV "Rev 2" followed by COM "Comma 3"
            ' gives the description "Rev 2 - Comma 3". A COM that comes before any REV gets " -
            ' Comma 3".
            For paragrafo = 0 To ClassMain.IndiceElementi.Count - 1
                Dim StrElencoDocum As StrIndiceElementi = CType(ClassMain.IndiceElementi.Item(paragrafo), StrIndiceElementi)
                If (StrElencoDocum.tipoElemento = "REV") Then
                    strUltimaRevisione = StrElencoDocum.codificaElemento
                    strDescrizioneRevisione = StrElencoDocum.descrizioneElemento
                End If
                If (StrElencoDocum.tipoElemento = "COM") Then
                    strCodificaComma = StrElencoDocum.codificaElemento
                    strDescrizioneComma = StrElencoDocum.descrizioneElemento
                    chiaveComma = StrElencoDocum.codiceComma

                    Dim strFiltro As String
                    strFiltro = "comcodice = '" & chiaveComma & "'"

                    ' The DataView holds only current rows matching the filter, with no sort, so
                    ' images are listed in table order.
                    dvArImmagini = New DataView(dsSalvataggio.Tables("ArImmagini"), strFiltro, "", DataViewRowState.CurrentRows)
                    For elemento = 0 To dvArImmagini.Count - 1
                        StrAnalisiRischi.cfTipo = "AR"
                        StrAnalisiRischi.cfTidoDescrizione = "Analisi dei Rischi"
                        StrAnalisiRischi.cfCodificaElemento = strCodificaComma
                        StrAnalisiRischi.cfDescrizioneElemento = strDescrizioneRevisione & " - " & strDescrizioneComma
                        ' The ! access is late-bound, which Option Strict Off permits, and the
                        ' column value is converted to String on assignment.
                        StrAnalisiRischi.cfFile = dvArImmagini.Item(elemento)!ariFile
                        StrAnalisiRischi.cfPercorso = dvArImmagini.Item(elemento)!ariPercorso
                        StrAnalisiRischi.cfPercorsoCartellaDocs = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
                        StrAnalisiRischi.cfPercorsoReale = StrAnalisiRischi.cfPercorso
                        StrAnalisiRischi.cfEsiste = False

                        If FileEsiste(StrAnalisiRischi.cfPercorso & "\" & StrAnalisiRischi.cfFile) Then
                            StrAnalisiRischi.cfEsiste = True
                            StrAnalisiRischi.cfPercorsoReale = StrAnalisiRischi.cfPercorso
                        End If
                        If FileEsiste(StrAnalisiRischi.cfPercorsoCartellaDocs & "\" & StrAnalisiRischi.cfFile) Then
                            StrAnalisiRischi.cfEsiste = True
                            StrAnalisiRischi.cfPercorsoReale = StrAnalisiRischi.cfPercorsoCartellaDocs
                        End If

                        If StrAnalisiRischi.cfEsiste = False Then
                            ClassMain.esitoControlloFiles = False
                            StrAnalisiRischi.cfCompatibilita = "Non trovato"
                        Else
                            ' Controllo eventualmente il formato dell'immagine
                            If controllaFormatoImmagini = True Then
                                If IsImageCompatible(100, 100, StrAnalisiRischi.cfPercorsoReale & "\" & StrAnalisiRischi.cfFile, New Size(0, 0)) = False Then
                                    ClassMain.esitoControlloFiles = False
                                    StrAnalisiRischi.cfCompatibilita = "Non supportato"
                                Else
                                    StrAnalisiRischi.cfCompatibilita = "Ok"
                                End If
                            Else
                                StrAnalisiRischi.cfCompatibilita = "Ok"
                            End If
                        End If
                        ' Each image becomes its own entry, labelled with the comma's code and the
                        ' combined revision and comma description.
                        ClassMain.ListaFiles.Add(StrAnalisiRischi)
                    Next
                End If
            Next

            ' Clearing the carried values stops the last revision of the first pass from labelling
            ' commas that appear before the first REV in the second pass.
            strUltimaRevisione = ""
            strDescrizioneRevisione = ""
            strCodificaComma = ""
            strDescrizioneComma = ""
            chiaveComma = ""


            ' Same walk as the first pass, but over the technical-file images (FtImmagini, ftiFile
            ' and ftiPercorso), with type "FT".
            For paragrafo = 0 To ClassMain.IndiceElementi.Count - 1
                Dim StrElencoDocum As StrIndiceElementi = CType(ClassMain.IndiceElementi.Item(paragrafo), StrIndiceElementi)
                If (StrElencoDocum.tipoElemento = "REV") Then
                    strUltimaRevisione = StrElencoDocum.codificaElemento
                    strDescrizioneRevisione = StrElencoDocum.descrizioneElemento
                End If
                If (StrElencoDocum.tipoElemento = "COM") Then
                    strCodificaComma = StrElencoDocum.codificaElemento
                    strDescrizioneComma = StrElencoDocum.descrizioneElemento
                    chiaveComma = StrElencoDocum.codiceComma

                    Dim strFiltro As String
                    strFiltro = "comcodice = '" & chiaveComma & "'"

                    dvFascicoloTecnico = New DataView(dsSalvataggio.Tables("FtImmagini"), strFiltro, "", DataViewRowState.CurrentRows)
                    For elemento = 0 To dvFascicoloTecnico.Count - 1
                        StrFascicoloTecnico.cfTipo = "FT"
                        StrFascicoloTecnico.cfTidoDescrizione = "Facicolo Tecnico"
                        StrFascicoloTecnico.cfCodificaElemento = strCodificaComma
                        StrFascicoloTecnico.cfDescrizioneElemento = strDescrizioneRevisione & " - " & strDescrizioneComma
                        StrFascicoloTecnico.cfFile = dvFascicoloTecnico.Item(elemento)!ftiFile
                        StrFascicoloTecnico.cfPercorso = dvFascicoloTecnico.Item(elemento)!ftiPercorso
                        StrFascicoloTecnico.cfPercorsoCartellaDocs = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
                        StrFascicoloTecnico.cfPercorsoReale = StrFascicoloTecnico.cfPercorso
                        StrFascicoloTecnico.cfEsiste = False

                        If FileEsiste(StrFascicoloTecnico.cfPercorso & "\" & StrFascicoloTecnico.cfFile) Then
                            StrFascicoloTecnico.cfEsiste = True
                            StrFascicoloTecnico.cfPercorsoReale = StrFascicoloTecnico.cfPercorso
                        End If
                        If FileEsiste(StrFascicoloTecnico.cfPercorsoCartellaDocs & "\" & StrFascicoloTecnico.cfFile) Then
                            StrFascicoloTecnico.cfEsiste = True
                            StrFascicoloTecnico.cfPercorsoReale = StrFascicoloTecnico.cfPercorsoCartellaDocs
                        End If

                        If StrFascicoloTecnico.cfEsiste = False Then
                            ClassMain.esitoControlloFiles = False
                            StrFascicoloTecnico.cfCompatibilita = "Non trovato"
                        Else
                            ' Controllo eventualmente il formato dell'immagine
                            If controllaFormatoImmagini = True Then
                                If IsImageCompatible(100, 100, StrFascicoloTecnico.cfPercorsoReale & "\" & StrFascicoloTecnico.cfFile, New Size(0, 0)) = False Then
                                    ClassMain.esitoControlloFiles = False
                                    StrFascicoloTecnico.cfCompatibilita = "Non supportato"
                                Else
                                    StrFascicoloTecnico.cfCompatibilita = "Ok"
                                End If
                            Else
                                StrFascicoloTecnico.cfCompatibilita = "Ok"
                            End If
                        End If
                        ClassMain.ListaFiles.Add(StrFascicoloTecnico)
                    Next
                End If
            Next

        Catch ex As Exception
            ' Any exception marks the whole check as failed. Entries already added stay in
            ' ListaFiles, so the report may be partial.
            ClassMain.esitoControlloFiles = False
        End Try

    End Sub

    ''' <summary>
    ''' Wraps File.Exists, which returns False rather than throwing for empty or invalid paths, for
    ''' folders and for paths the process cannot read. The Catch likewise maps any error to "not
    ''' found".
    ''' </summary>
    Private Shared Function FileEsiste(ByVal file As String) As Boolean
        Dim esito As Boolean = False
        Try
            ' Apriamo il file e vediamo se è già esistente
            If System.IO.File.Exists(file) Then

                esito = True
            End If
        Catch ex As Exception
            ' Non va fatto niente, consideriamo che il file non esiste e fine
            esito = False
        End Try
        Return esito
    End Function
    ''' <summary>
    ''' Fills the shared TabellaCodificaXML that CodificaXML walks, so it must run before any
    ''' encoding call. Without it the table is Nothing, CodificaXML hits an exception and returns
    ''' "". The "&amp;" entry comes first so the "&amp;" inside entities added later is not escaped
    ''' again: "&lt;" becomes "&amp;lt;" and not "&amp;amp;lt;".
    ''' </summary>
    Public Shared Sub CreaTabellaCodificaXML()
        ' controllo che non si siano caratteri non supportati
        Try

            TabellaCodificaXML = New ArrayList

            Dim struttura As StrCodificaXML


            struttura = New StrCodificaXML
            With struttura
                .strInput = "&"
                ' An empty strTemp means a direct one-step replacement. A non-empty value would
                ' make CodificaXML go through that placeholder in a second pass.
                .strTemp = ""
                .strOutput = "&amp;"
            End With
            TabellaCodificaXML.Add(struttura)

            struttura = New StrCodificaXML
            With struttura
                .strInput = "<"
                .strTemp = ""
                .strOutput = "&lt;"
            End With
            TabellaCodificaXML.Add(struttura)

            struttura = New StrCodificaXML
            With struttura
                .strInput = ">"
                .strTemp = ""
                .strOutput = "&gt;"
            End With
            TabellaCodificaXML.Add(struttura)

            struttura = New StrCodificaXML
            With struttura
                .strInput = Chr(34)   ' virgolette
                .strTemp = ""
                .strOutput = "&quot;"
            End With
            TabellaCodificaXML.Add(struttura)

            struttura = New StrCodificaXML
            With struttura
                .strInput = "'"
                .strTemp = ""
                .strOutput = "&apos;"
            End With
            TabellaCodificaXML.Add(struttura)

        Catch ex As Exception
            ' non fa niente
        End Try
    End Sub

    ''' <summary>
    ''' Applies the table in two passes. The first pass replaces each input with its output, or with
    ''' its placeholder when strTemp is set. The second pass turns placeholders into their final
    ''' output, so placeholder results are not touched by later first-pass entries. Example with the
    ''' current table: a&lt;b &amp; 'c' becomes a&amp;lt;b &amp;amp; &amp;apos;c&amp;apos;.
    ''' </summary>
    Public Shared Function CodificaXML(ByVal inputString As String) As String
        ' Codifica un testo in formato XML
        Dim InputTrasformato As String = inputString
        Try
            Dim struttura As StrCodificaXML
            Dim Campo As Integer
            Dim Controllo As Integer


            For Campo = 0 To TabellaCodificaXML.Count - 1
                struttura = CType(TabellaCodificaXML.Item(Campo), StrCodificaXML)
                If struttura.strTemp = "" Then
                    InputTrasformato = InputTrasformato.Replace(struttura.strInput, struttura.strOutput)
                Else
                    InputTrasformato = InputTrasformato.Replace(struttura.strInput, struttura.strTemp)
                End If
            Next

            ' Only entries with a placeholder do anything here. With the table as built, every
            ' strTemp is empty, so this pass changes nothing.
            For Controllo = 0 To TabellaCodificaXML.Count - 1
                struttura = CType(TabellaCodificaXML.Item(Controllo), StrCodificaXML)
                If Not (struttura.strTemp = "") Then
                    InputTrasformato = InputTrasformato.Replace(struttura.strTemp, struttura.strOutput)
                End If
            Next
        Catch ex As Exception
            ' On failure the result is an empty string, not the original text, so the caller loses
            ' the content rather than inserting unescaped text.
            InputTrasformato = ""
        End Try
        Return InputTrasformato
    End Function

    ''' <summary>
    ''' Escapes the text, then turns each line break into a paragraph break in WordprocessingML. The
    ''' caller must supply the opening &lt;w:p&gt;&lt;w:r&gt;&lt;w:t&gt; and the closing tags around
    ''' the result. Example: "A" CRLF "B" becomes
    ''' A&lt;/w:t&gt;&lt;/w:r&gt;&lt;/w:p&gt;&lt;w:p&gt;&lt;w:r&gt;&lt;w:t&gt;B. Empty input returns
    ''' "".
    ''' </summary>
    Public Shared Function ParagrafoXML(ByVal inputString As String) As String
        ' Codifica una stringa con riferimento a più paragrafi in un testo XML
        Dim InputTrasformato As String = ""
        Try
            If Not (inputString = "") Then
                InputTrasformato = CodificaXML(inputString)
                ' Environment.NewLine is CRLF on Windows, so a lone LF is not split and stays
                ' inside the text.
                InputTrasformato = Replace(InputTrasformato, Environment.NewLine, "</w:t></w:r></w:p><w:p><w:r><w:t>")
            End If
        Catch ex As Exception
            InputTrasformato = ""
        End Try
        Return InputTrasformato
    End Function
    
    ''' <summary>
    ''' Same as ParagrafoXML, but each new paragraph gets full justification (w:jc both). The first
    ''' paragraph's formatting comes from whatever markup the caller wraps around the result.
    ''' </summary>
    Public Shared Function ParagrafoXMLGiustificato(ByVal inputString As String) As String
        ' Codifica una stringa con riferimento a più paragrafi in un testo XML
        Dim InputTrasformato As String = ""
        Try
            If Not (inputString = "") Then
                InputTrasformato = CodificaXML(inputString)
                InputTrasformato = Replace(InputTrasformato, Environment.NewLine, "</w:t></w:r></w:p><w:p><w:pPr><w:jc w:val=""both""/></w:pPr><w:r><w:t>")
            End If
        Catch ex As Exception
            InputTrasformato = ""
        End Try
        Return InputTrasformato
    End Function

    ''' <summary>
    ''' Same as ParagrafoXML, but each new run gets w:sz and w:sz-cs of 16. These are measured in
    ''' half-points, so the text is 8-point. The first run's size comes from the caller's markup.
    ''' </summary>
    Public Shared Function ParagrafoXMLOtto(ByVal inputString As String) As String
        ' Codifica una stringa con riferimento a più paragrafi in un testo XML
        Dim InputTrasformato As String = ""
        Try
            If Not (inputString = "") Then
                InputTrasformato = CodificaXML(inputString)
                InputTrasformato = Replace(InputTrasformato, Environment.NewLine, "</w:t></w:r></w:p><w:p><w:r><w:rPr><w:sz w:val=""16""/><w:sz-cs w:val=""16""/></w:rPr><w:t>")
            End If
        Catch ex As Exception
            InputTrasformato = ""
        End Try
        Return InputTrasformato
    End Function

    ''' <summary>
    ''' Combines the justified paragraph of ParagrafoXMLGiustificato with the 16 half-point run size
    ''' of ParagrafoXMLOtto.
    ''' </summary>
    Public Shared Function ParagrafoXMLGiustificatoOtto(ByVal inputString As String) As String
        ' Codifica una stringa con riferimento a più paragrafi in un testo XML
        Dim InputTrasformato As String = ""
        Try
            If Not (inputString = "") Then
                InputTrasformato = CodificaXML(inputString)
                InputTrasformato = Replace(InputTrasformato, Environment.NewLine, "</w:t></w:r></w:p><w:p><w:pPr><w:jc w:val=""both""/></w:pPr><w:r><w:rPr><w:sz w:val=""16""/><w:sz-cs w:val=""16""/></w:rPr><w:t>")
            End If
        Catch ex As Exception
            InputTrasformato = ""
        End Try
        Return InputTrasformato
    End Function

    ''' <summary>
    ''' Returns a sequence of runs: optional escaped text, then a VML picture sized to fit the given
    ''' limits. Problems with the image go into the ByRef risultatoElabImmagine, which is left
    ''' unchanged when the image is inserted, so callers must clear it beforehand. A missing or
    ''' unfittable image still returns the text part.
    ''' </summary>
    Public Shared Function ImmagineXML(ByVal inputString As String, ByVal fileImmagine As String, ByVal AltezzaMax As Integer, ByVal LarghezzaMax As Integer, ByVal allineamento As String, ByRef risultatoElabImmagine As String) As String
        ' Inserisce un'immagine in un testo XML
        Dim InputTrasformato As String = ""
        Try
            If Not (inputString = "") Then
                InputTrasformato = CodificaXML(inputString)
                ' Unlike ParagrafoXML, the text gets its own opening and closing run here, so the
                ' caller only supplies the enclosing paragraph.
                InputTrasformato = "<w:r><w:t>" & Replace(InputTrasformato, Environment.NewLine, "</w:t></w:r></w:p><w:p><w:r><w:t>") & "</w:t></w:r>"
            End If
            ' Costruiamo il file
            If Not (fileImmagine = "") Then
                ' Se viene passata l'informazione relativa all'altezzza massima abbassiamo
                ' quanto possibile anche in funzione se necessario inserire del testo

                If FileEsiste(fileImmagine) Then
                    ' Il file esiste

                    If Not (InputTrasformato = "") Then
                        ' Se c'è del testo l'altezza massima va abbassata di 15 punti
                        If AltezzaMax - 15 > 15 Then
                            ' The cut applies only when the result stays above 15. For example,
                            ' 100 becomes 85, while 30 stays 30 because 15 is not greater than 15.
                            AltezzaMax = AltezzaMax - 15
                        End If
                    End If

                    Dim dimensioneImmagine As Size
                    dimensioneImmagine = New Size(0, 0)
                    ' GetFitImageDimension decides whether the image can be used and writes the
                    ' fitted width and height into dimensioneImmagine, which the shape style below
                    ' reads.
                    If GetFitImageDimension(LarghezzaMax, AltezzaMax, fileImmagine, dimensioneImmagine) Then
                        ' Inseriamo l'immagine tenendo conto altezzza massima e corrente
                        If Not (InputTrasformato = "") Then
                            ' A line break inside the same paragraph puts the picture below the
                            ' text instead of beside it.
                            InputTrasformato = InputTrasformato & "<w:r><w:br/></w:r>"
                        End If
                        InputTrasformato = InputTrasformato & "<w:r><w:pict>"
                        InputTrasformato = InputTrasformato & "<v:shape style=" & Chr(34) & "width:" & dimensioneImmagine.Width.ToString & ";height:" & dimensioneImmagine.Height.ToString & Chr(34) & ">"
                        ' The path sits inside a quoted attribute, so it is escaped the same way
                        ' as the text.
                        InputTrasformato = InputTrasformato & "<v:imagedata src=" & Chr(34) & CodificaXML(fileImmagine) & Chr(34) & "/>"
                        InputTrasformato = InputTrasformato & "</v:shape>"
                        InputTrasformato = InputTrasformato & "</w:pict></w:r>"
                    Else
                        ' Se la dimensione dell'immagine non è disponibile o se non è supportata non va inserita
                        risultatoElabImmagine = fileImmagine & " Immagine non supportata"
                    End If
                Else
                    ' Immagine mancante
                    risultatoElabImmagine = fileImmagine & " non trovato"
                End If
            End If
        Catch ex As Exception
            ' After an exception the function returns "", and risultatoElabImmagine may not have
            ' been set.
            InputTrasformato = ""
        End Try
        Return InputTrasformato
    End Function

    ''' <summary>
    ''' Removes line breaks so that whitespace between tags does not become extra paragraphs in
    ''' print. When fontStampa is exactly "arial" or "times" (lowercase, case-sensitive), it also
    ''' forces every quoted Arial or Times New Roman name to that font. Any other value leaves the
    ''' fonts as they are.
    ''' </summary>
    Public Shared Function PuliziaImpostazioneXML(ByVal inputString As String, ByVal fontStampa As String) As String
        ' Pulisce eventuali elementi indesiderati da un file XML che può creare inconvenienti 
        ' nella stampa
        Dim InputPulito As String = inputString
        Try
            If Not (inputString = "") Then
                ' Rimuoviamo eventuali paragrafi in più
                Dim daSostituire, sostituto As String
                Dim Z As Integer

                daSostituire = Environment.NewLine
                sostituto = ""
                For Z = 1 To 20
                    ' Replace removes every CRLF in a single call, so the text comes out with no
                    ' line breaks at all.
                    InputPulito = Replace(InputPulito, daSostituire, sostituto)
                Next

                Select Case fontStampa
                    Case "arial"
                        InputPulito = SostituzioneFontFamily(InputPulito, "Arial")

                    Case "times"
                        InputPulito = SostituzioneFontFamily(InputPulito, "Times New Roman")

                    Case Else
                        ' Lasciamo invariato il font
                End Select
            End If
        Catch ex As Exception
            InputPulito = ""
        End Try
        Return InputPulito

    End Function

    ''' <summary>
    ''' Replaces only the quoted names "Times New Roman" and "Arial", as they appear in attribute
    ''' values, with tipofont, so the same words in body text are untouched. Example: with tipofont
    ''' "Arial", "Times New Roman" becomes "Arial" and "Arial" stays as it is. An empty tipofont
    ''' returns the input unchanged.
    ''' </summary>
    Public Shared Function SostituzioneFontFamily(ByVal inputString As String, ByVal tipofont As String) As String
        Dim output As String = inputString
        Try
            If Not tipofont = "" Then
                output = output.Replace(Chr(34) & "Times New Roman" & Chr(34), Chr(34) & tipofont & Chr(34))
                output = output.Replace(Chr(34) & "Arial" & Chr(34), Chr(34) & tipofont & Chr(34))
            End If

        Catch ex As Exception
            output = ""
        End Try
        Return output
    End Function

    ''' <summary>
    ''' Loads the stored user and serial through GetHKCULMKey, copies them into AppRegistrazione,
    ''' and validates them with RegSw, using the product name and the major and minor versions
    ''' formatted as two digits. On success it records the licence holder, the "Registrato" mode and
    ''' the type "F" or "B". On failure only the licence text is set to "Versione Demo".
    ''' VerificaRegistrazioneSoftware later relies on the values stored here.
    ''' </summary>
    Public Shared Sub ImpostazioniRegistrazioneSoftware()
        Dim appoLicenza As String
        Dim appoSeriale As String
        Dim appoTipo As String
        Dim RegistrazioneSoftware As RegSw.RegSw
        Dim Registrato As Boolean

        Try


            appoLicenza = GetHKCULMKey("RegUser")
            appoSeriale = GetHKCULMKey("RegSerial")

            AppRegistrazione.regUtenteCodiceSeriale = appoLicenza
            AppRegistrazione.regCodiceSeriale = appoSeriale

            RegistrazioneSoftware = New RegSw.RegSw

            ' The final argument is True here and in VerificaRegistrazioneSoftware, but False in
            ' VerificaSerialeCorretto.
            Registrato = RegistrazioneSoftware.IsSoftwareRegistered(appoLicenza, appoSeriale, AppPreImpostazioni.nomeSoftwareChiaveHardware, AssegnaDueCifre(AppPreImpostazioni.versioneMaggioreChiaveHardware), AssegnaDueCifre(AppPreImpostazioni.versioneMinoreChiaveHardware), True)

            If Registrato = False Then
                '  Impostazione registrazione demo  
                AppRegistrazione.regUtenteLicenza = "Versione Demo"
            Else
                AppRegistrazione.regUtenteLicenza = appoLicenza
                AppRegistrazione.regModalita = "Registrato"

                ' The type returned by RegSw is upper-cased, so "f" also counts as "F". Every
                ' other value, including an empty one, becomes "B".
                appoTipo = UCase(RegistrazioneSoftware.VerifySwType)
                Select Case appoTipo
                    Case "F"
                        AppRegistrazione.regTipologia = "F"
                        ' Indica una registrazione di tipo full
                    Case Else
                        AppRegistrazione.regTipologia = "B"
                End Select


            End If
        Catch ex As Exception
            ' Any exception clears the stored user and serial, marks the licence as "Versione
            ' Demo" and sets the type to "F".
            AppRegistrazione.regUtenteLicenza = "Versione Demo"
            AppRegistrazione.regUtenteCodiceSeriale = ""
            AppRegistrazione.regCodiceSeriale = ""
            AppRegistrazione.regTipologia = "F"
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the registration check using the user and serial stored by
    ''' ImpostazioniRegistrazioneSoftware, so that routine must have run first. Any exception counts
    ''' as not registered.
    ''' </summary>
    Public Shared Function VerificaRegistrazioneSoftware() As Boolean
        Dim esito As Boolean = False
        Try
            Dim RegistrazioneSoftware As RegSw.RegSw


            Dim LicenzaUtente As String = AppRegistrazione.regUtenteCodiceSeriale
            Dim seriale As String = AppRegistrazione.regCodiceSeriale

            RegistrazioneSoftware = New RegSw.RegSw

            esito = RegistrazioneSoftware.IsSoftwareRegistered(LicenzaUtente, seriale, AppPreImpostazioni.nomeSoftwareChiaveHardware, AssegnaDueCifre(AppPreImpostazioni.versioneMaggioreChiaveHardware), AssegnaDueCifre(AppPreImpostazioni.versioneMinoreChiaveHardware), True)
        Catch ex As Exception
            esito = False
        End Try
        Return esito
    End Function

    ''' <summary>
    ''' Checks a user and serial pair supplied by the caller without storing anything in
    ''' AppRegistrazione, so it can test values before they are saved.
    ''' </summary>
    Public Shared Function VerificaSerialeCorretto(ByVal utente As String, ByVal seriale As String) As Boolean
        Dim esito As Boolean = False
        Try
            Dim RegistrazioneSoftware As RegSw.RegSw

            RegistrazioneSoftware = New RegSw.RegSw

            esito = RegistrazioneSoftware.IsSoftwareRegistered(utente, seriale, AppPreImpostazioni.nomeSoftwareChiaveHardware, AssegnaDueCifre(AppPreImpostazioni.versioneMaggioreChiaveHardware), AssegnaDueCifre(AppPreImpostazioni.versioneMinoreChiaveHardware), False)
        Catch ex As Exception
            esito = False
        End Try
        Return esito
    End Function

    ''' <summary>
    ''' In "Demo" mode this always returns True. Otherwise it re-checks the registration only on
    ''' every eleventh call, counted in the shared cicliEsecuzioneControlliRegistrazione. Example:
    ''' from 0, calls 1 to 10 return True, and call 11 raises the counter to 11, resets it to 0 and
    ''' runs VerificaRegistrazioneSoftware. On failure it shows a warning and returns False, and the
    ''' caller is left to end the program.
    ''' </summary>
    Public Shared Function VerificaControlliRegistrazioneDuranteUsoConMessaggio() As Boolean
        ' Esegue delle verifiche sullo stato della registrazione 
        Dim esito As Boolean = False
        Try
            If esito = False And AppRegistrazione.regModalita = "Demo" Then
                ' In caso di utilizzo in demo non serve che ci
                ' verifichi la registrazione 
                esito = True

            End If

            ' esito can only still be False here when the mode is not "Demo", so exactly one of
            ' the two branches runs.
            If esito = False And Not (AppRegistrazione.regModalita = "Demo") Then
                ' in caso di attivazione controlla necessario ovviamente individuare alcuni cicli
                ' di uso
                cicliEsecuzioneControlliRegistrazione = cicliEsecuzioneControlliRegistrazione + 1

                If cicliEsecuzioneControlliRegistrazione > 10 Then
                    cicliEsecuzioneControlliRegistrazione = 0
                    ' Verifichiamo la presenza della registrazione
                    If VerificaRegistrazioneSoftware() = True Then
                        esito = True
                    Else
                        esito = False
                        MessageBox.Show("Non è stato possibile verificare le autorizzazioni per l'uso del software. Il software verrà terminato", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    End If
                Else
                    esito = True
                End If

            End If
        Catch ex As Exception

        End Try
        ' An exception in either branch makes the result False.
        Return esito
    End Function

    ''' <summary>
    ''' Pads the number with zeros and keeps its last two characters. Examples: 5 gives "05", 12
    ''' gives "12", 123 gives "23", and -5 gives "-5".
    ''' </summary>
    Public Shared Function AssegnaDueCifre(ByVal numero As Integer) As String
        Dim Risultato As String = "00"
        Try
            Dim appStr As String = ""
            appStr = numero.ToString

            appStr = "0000000" & appStr
            Risultato = Right(appStr, 2)
        Catch ex As Exception
            Risultato = "00"
        End Try
        Return Risultato
    End Function
    
    ''' <summary>
    ''' XORs each UTF-16 code unit of strInput with the matching character of strKey, repeating the
    ''' key. Because XOR undoes itself, the same call both encodes and decodes. Example: code 65 Xor
    ''' key code 3 gives 66, and 66 Xor 3 gives back 65. An empty input returns "". There is no Try,
    ''' so a Nothing input or an empty key throws to the caller.
    ''' </summary>
    Public Shared Function EncryptDecrypt(ByVal strInput As String, ByVal strKey As String) As String
        ' EncryptDecrypt
        ' Questa è la prima delle due funzioni e può essere usata per
        ' criptare/decriptare gli elementi all'interno delle stringhe di
        ' connessione ad esempio le password.
        ' Va usata anche per criptare/decriptare le stringhe criptate
        ' dalla parte client por poi passarle alla parte server.
        Dim result(strInput.Length - 1) As Char
        ' j starts at 0, VB's default, and walks the key cyclically. With a three-character key it
        ' goes 0, 1, 2, 0, and so on.
        Dim i, j As Integer
        For i = 1 To Len(strInput)
            result(i - 1) = ChrW(AscW(Mid(strInput, i, 1)) Xor AscW(Mid(strKey, j + 1, 1)))
            j = (j + 1) Mod Len(strKey)
        Next
        Return New String(result)
    End Function

    ''' <summary>
    ''' Reverses an offset by subtracting intId. For example, 105 with intId 5 gives 100. VB integer
    ''' arithmetic is checked, so a result below Integer.MinValue throws OverflowException.
    ''' </summary>
    Public Shared Function DecryptNumerico(ByVal intInput As Integer, ByVal intId As Integer) As Integer
        intInput = intInput - intId
        Return intInput
    End Function

End Class
