' Builds two printed documents for the form, a to-do list and a criticality analysis, by calling a
' fixed sequence of XBTD_ or XBAC_ section builders. A builder counts as failed when it returns a
' non-empty string. After every builder, that result and the shared flag
' statoStampa.staEsecuzioneStampaInCorsoAnnullata are checked, and either one ends the print and
' returns the current string. Both printers read cover and header rows through dlSalvataggio
' adapters and pick an image or text-only variant from the link ComponiLinkReale returns. Between
' steps they advance ProgressBarStampa and pump the message loop with DoEvents. The criticality
' printer walks IndiceElementi in order and remembers the last requirement element in
' eleRequisitoCorrente so that the comma elements after it can label their tables.
Option Strict Off
Option Explicit On
Partial Public Class FrmStampa
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one field of a comma-separated index code. Section, chapter and requirement come
    ''' from the parent code (fields 3, 5 and 1), and paragraph comes from the element's own code
    ''' (field 1). For a parent "a,b,c,d,e,f", "sezione" gives "d", "capitolo" gives "f" and
    ''' "requisito" gives "b"; an element "x,y" asked for "paragrafo" gives "y".
    ''' </summary>
    Private Function decodificaParagrafoDaIndice(ByVal tipoRichiesto As String, _
                                                 ByVal codificaElemento As String, _
                                                 ByVal codificaElementoPadre As String) As String
        Dim risultato As String = ""
        ' These hold the fields of the element's own code and of its parent's code after splitting
        ' on commas.
        Dim parti1 As String()
        Dim parti2 As String()
        'Se non esiste un elemento padre il requisito non è codificato
        Try
            ' Both codes must be non-empty, or the result stays empty. In VB a Nothing string
            ' compares equal to "", so a missing code also ends up here.
            If codificaElemento <> "" And codificaElementoPadre <> "" Then
                parti1 = codificaElemento.Split(",")
                parti2 = codificaElementoPadre.Split(",")
                ' An unrecognised tipoRichiesto matches no case and leaves the result empty.
                Select Case tipoRichiesto
                    Case "sezione"
                        risultato = parti2(3)
                    Case "capitolo"
                        risultato = parti2(5)
                    Case "requisito"
                        risultato = parti2(1)
                    Case "paragrafo"
                        risultato = parti1(1)
                End Select

            Else
                'Se non esiste un elemento padre il requisito non è codificato
            End If
        Catch ex As Exception
            ' A code with too few fields throws here, for example a parent "a,b,c" asked for
            ' "capitolo", so the caller gets an empty string instead of an exception.
            risultato = ""
        End Try
        Return risultato
    End Function

    ''' <summary>
    ''' Prints the to-do list in this order: start, cover, summary table, detail table of the same
    ''' rows, running header and closing part. It returns "" on success, the first builder's error
    ''' message, or a fixed message if any exception occurs. On cancellation it returns whatever
    ''' string it holds at that point, which may be empty.
    ''' </summary>
    Private Function StampaToDoList() As String

        Dim risultato As String = ""
        Dim macbCop As XSalvataggio.CopertineRow
        Dim macbInt As XSalvataggio.IntestazioniRow
        Dim macbCops As XSalvataggio.CopertineDataTable
        Dim macbInts As XSalvataggio.IntestazioniDataTable
        Dim macbTDs As XSalvataggio.ToDoDataTable
        Dim iCR As Integer
        Dim linkCOPIMMAGINE As String
        Dim macbtdl As XSalvataggio.ToDoRow
        Dim iTD As Integer
        Dim macbtdl1 As XSalvataggio.ToDoRow
        Dim iTD1R As Integer
        Dim macbtdl2 As XSalvataggio.ToDoRow
        Dim iTD2 As Integer
        Dim macbtdl3 As XSalvataggio.ToDoRow
        Dim iTD3 As Integer
        Dim linkINTIMMAGINE As String

        Try

            ' Nine steps below each add one to the bar, so the bar fills exactly when Value starts
            ' at 0.
            ProgressBarStampa.Minimum = 0
            ProgressBarStampa.Maximum = 9

            macbTDs = New XSalvataggio.ToDoDataTable
            ' All to-do rows are loaded once and reused by both the summary and detail loops, so
            ' both list the same rows in the same order.
            dlSalvataggio.daToDo.Fill(macbTDs)

            ' This is the upper loop bound. With no rows it is -1, which is why the empty table is
            ' handled by a separate branch.
            iCR = macbTDs.Rows.Count - 1

            risultato = XBTD_Testa()
            ' DoEvents lets queued UI events run between steps, so the shared cancel flag is
            ' re-read after each step. Either a non-empty result or the flag ends the print here.
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ScriviLog("Copertina")

            macbCops = New XSalvataggio.CopertineDataTable
            dlSalvataggio.daCopertine.Fill(macbCops)

            ' The cover is the row keyed "copertina". If that row is missing, the text-only
            ' variant is called with Nothing.
            macbCop = macbCops.FindBycopCodice("copertina")
            If Not macbCop Is Nothing Then
                linkCOPIMMAGINE = ComponiLinkReale(macbCop.copFile, _
                                                                        macbCop.copPercorso, _
                                                                        DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                ' An empty link selects the text-only cover even when the cover row exists.
                If linkCOPIMMAGINE <> "" Then
                    risultato = XBTD_Copertina_Immagine(macbCop, linkCOPIMMAGINE)
                Else
                    risultato = XBTD_Copertina_NoImmagine(macbCop)
                End If
            Else
                risultato = XBTD_Copertina_NoImmagine(macbCop)
            End If
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ScriviLog("ToDo List")

            risultato = XBTD_TabellaRiepilogoTesta()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            If macbTDs.Rows.Count <> 0 Then
                For iTD = 0 To iCR
                    ' This looks the row up again by the tdlId of row iTD, which yields the row at
                    ' that position. Rows are numbered from 1 via iTD + 1, so the third row prints
                    ' as 3.
                    macbtdl = macbTDs.FindBytdlId(macbTDs.Item(iTD)("tdlId"))
                    risultato = XBTD_TabellaRiepilogoRighe(macbtdl, iTD + 1)
                    If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                        Return risultato
                    End If
                Next
            Else
                ' With an empty table, three placeholder rows numbered 1 to 3 are printed by
                ' passing Nothing, so the summary table still has rows.
                For iTD1R = 0 To 2
                    macbtdl1 = Nothing
                    risultato = XBTD_TabellaRiepilogoRighe(macbtdl1, iTD1R + 1)
                    If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                        Return risultato
                    End If
                Next
            End If
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            risultato = XBTD_TabellaRiepilogoCoda()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' This starts the detail section; the rows printed next repeat the to-do rows listed
            ' in the summary.
            risultato = XBTD_ElementiToDoTesta()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            If macbTDs.Rows.Count <> 0 Then
                For iTD2 = 0 To iCR
                    ' This uses the same lookup and 1-based numbering as the summary loop, so each
                    ' detail row carries the same number as its summary entry.
                    macbtdl2 = macbTDs.FindBytdlId(macbTDs.Item(iTD2)("tdlId"))
                    risultato = XBTD_ElementiToDoRighe(macbtdl2, iTD2 + 1)
                    If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                        Return risultato
                    End If
                Next
            Else
                ' This mirrors the three placeholder rows of the empty summary table.
                For iTD3 = 0 To 2
                    macbtdl3 = Nothing
                    risultato = XBTD_ElementiToDoRighe(macbtdl3, iTD3 + 1)
                    If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                        Return risultato
                    End If
                Next
            End If
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            risultato = XBTD_ElementiToDoCoda()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            macbInts = New XSalvataggio.IntestazioniDataTable
            dlSalvataggio.daIntestazioni.Fill(macbInts)

            ' The running header is written after the body. As with the cover, a missing
            ' "intestazione" row or an empty link picks the text-only variant.
            macbInt = macbInts.FindByintCodice("intestazione")
            If Not macbInt Is Nothing Then
                linkINTIMMAGINE = ComponiLinkReale(macbInt.intFile, _
                                                                        macbInt.intPercorso, _
                                                                        DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                If linkINTIMMAGINE <> "" Then
                    risultato = XBTD_Intestazione_Immagine(macbInt, linkINTIMMAGINE)
                Else
                    risultato = XBTD_Intestazione_NoImmagine(macbInt)
                End If
            Else
                risultato = XBTD_Intestazione_NoImmagine(macbInt)
            End If
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' The closing part's result is returned as it is; no cancel check follows it.
            risultato = XBTD_Coda()

        Catch ex As Exception
            ' Any exception from data access or from a builder is replaced by this fixed message,
            ' so callers always receive a string and never the exception.
            risultato = "Si è verificato un errore non previsto durante il processo di stampa"
        End Try

        Return risultato

    End Function

    ''' <summary>
    ''' Prints the criticality analysis: start, cover and five introductory pages. Then, for each
    ''' type "V" comma that has criticality rows, it prints a summary block and three tables, and
    ''' finally the running header and closing part. It returns "" on success, the first error
    ''' message, or a fixed message on any exception.
    ''' </summary>
    Private Function StampaAnalisiDiCriticita() As String
        Dim NumRighe As Integer
        Dim risultato As String = ""
        NumRighe = 0
        Dim macbCop As XSalvataggio.CopertineRow
        Dim macbInt As XSalvataggio.IntestazioniRow
        Dim linkCOPIMMAGINE As String
        Dim macbCops As XSalvataggio.CopertineDataTable
        Dim macbInts As XSalvataggio.IntestazioniDataTable
        Dim linkINTIMMAGINE As String
        Dim iE As Integer
        Dim eleCor As ClassMain.StrIndiceElementi
        Dim isCommaPrincipale As Boolean
        Dim cominteropdvf As Boolean
        Dim comtitolopdvf As Boolean
        Dim strTestoComma As String
        Dim bolAnalisiDiCriticita As Boolean
        Dim bolCommentoAnalisiDiCriticita As Boolean
        Dim bolCommentoSuRischiResidui As Boolean
        Dim macbTos As XSalvataggio.ArCriticitaDataTable
        Dim macbto As XSalvataggio.ArCriticitaRow
        Dim indfila As Integer
        Dim macbto1 As XSalvataggio.ArCriticitaRow
        Dim indRR2Mit As Integer
        Dim macbto3 As XSalvataggio.ArCriticitaRow
        Dim indRR2Tot As Integer
        Dim macbi As XSalvataggio.ArCriticitaTipologiaDataTable
        Dim bolCommentoSullaRaccomandazione As Boolean
        Dim titoloDelDocumento As String
        Dim dataDELdocumento As String
        Dim macbInts2 As XSalvataggio.IntestazioniDataTable
        Dim macbCops2 As XSalvataggio.CopertineDataTable

        Try

            ProgressBarStampa.Minimum = 0
            ' One tick per index element is added inside the loop, on top of the fixed steps.
            ProgressBarStampa.Maximum = 9 + IndiceElementi.Count

            risultato = XBAC_Testa()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ScriviLog("Copertina")

            macbCops = New XSalvataggio.CopertineDataTable
            dlSalvataggio.daCopertine.Fill(macbCops)

            macbCop = macbCops.FindBycopCodice("copertina")
            If Not macbCop Is Nothing Then
                linkCOPIMMAGINE = ComponiLinkReale(macbCop.copFile, _
                                                                        macbCop.copPercorso, _
                                                                        DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                If linkCOPIMMAGINE <> "" Then
                    risultato = XBAC_Copertina_Immagine(macbCop, linkCOPIMMAGINE)
                Else
                    risultato = XBAC_Copertina_NoImmagine(macbCop)
                End If
            Else
                risultato = XBAC_Copertina_NoImmagine(macbCop)
            End If
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ScriviLog("Pagine Introduttive")

            ' The five introductory pages are written back to back, and each result is checked
            ' before the next page is built.
            risultato = XBAC_PagineIntroduttiveUno()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            risultato = XBAC_PagineIntroduttiveDue()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            risultato = XBAC_PagineIntroduttiveTre()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            risultato = XBAC_PagineIntroduttiveQuattro()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            risultato = XBAC_PagineIntroduttiveCinque()
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If


            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' Title and date default to empty strings when the cover or header row is missing.
            ' They are read once, before the loop, and reused in every comma's summary block.
            titoloDelDocumento = ""
            dataDELdocumento = ""

            macbCops2 = New XSalvataggio.CopertineDataTable
            dlSalvataggio.daCopertine.Fill(macbCops2)

            Dim macbCop2 As XSalvataggio.CopertineRow
            macbCop2 = macbCops2.FindBycopCodice("copertina")
            If Not macbCop2 Is Nothing Then
                titoloDelDocumento = macbCop2.copTitolo
            End If

            macbInts2 = New XSalvataggio.IntestazioniDataTable
            dlSalvataggio.daIntestazioni.Fill(macbInts2)

            Dim macbInt2 As XSalvataggio.IntestazioniRow
            macbInt2 = macbInts2.FindByintCodice("intestazione")
            If Not macbInt2 Is Nothing Then
                dataDELdocumento = macbInt2.intData
            End If


            ' Elements are processed in index order. The order matters because each comma is
            ' labelled with the last requirement seen before it.
            For iE = 0 To IndiceElementi.Count - 1

                ' This check runs at the top of each pass, so an error or cancellation from the
                ' previous element ends the print before the bar advances.
                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                    Return risultato
                End If

                ProgressBarStampa.Value = ProgressBarStampa.Value + 1
                System.Windows.Forms.Application.DoEvents()

                eleCor = IndiceElementi.Item(iE)
                Select Case eleCor.tipoElemento
                    Case "REV"
                        ' This field is not declared in this method, so it keeps its value across
                        ' passes for the following COM elements. A comma that comes before any REV
                        ' uses whatever value the field already held.
                        eleRequisitoCorrente = eleCor
                    Case "COM"
                        ' All per-comma flags are reset first so that nothing carries over from
                        ' the previous comma.
                        cominteropdvf = False
                        comtitolopdvf = False
                        bolCommentoSullaRaccomandazione = False
                        isCommaPrincipale = False
                        eleCommaCorrente = eleCor
                        bolAnalisiDiCriticita = False
                        ' Only commas of type "V" produce output; other types leave every flag
                        ' false and print nothing.
                        If eleCommaCorrente.tipoComma = "V" Then bolAnalisiDiCriticita = True
                        If bolAnalisiDiCriticita = True Then

                            bolCommentoAnalisiDiCriticita = False
                            bolCommentoSuRischiResidui = False

                            macbTos = New XSalvataggio.ArCriticitaDataTable
                            ' The comma code parameter must be set before Fill, because the same
                            ' adapter is re-run for each comma.
                            dlSalvataggio.daArCriticitaComCodice.SelectCommand.Parameters("comCodice").Value = eleCommaCorrente.codiceComma
                            dlSalvataggio.daArCriticitaComCodice.Fill(macbTos)
                            ' Having at least one criticality row is what turns on every section
                            ' printed below.
                            If macbTos.Count > 0 Then
                                bolCommentoAnalisiDiCriticita = True
                            End If

                            macbi = New XSalvataggio.ArCriticitaTipologiaDataTable
                            dlSalvataggio.daArCriticitaTipologiaComCodice.SelectCommand.Parameters("comCodice").Value = eleCommaCorrente.codiceComma
                            dlSalvataggio.daArCriticitaTipologiaComCodice.Fill(macbi)
                            If macbi.Count > 0 Then
                                ' Type rows on their own only set this flag; without criticality
                                ' rows, nothing is printed for the comma.
                                bolCommentoSuRischiResidui = True
                            End If

                            ' The four output flags are set together, so the summary block and the
                            ' analysis, comments and residual-risk tables appear as a group or not
                            ' at all.
                            If bolCommentoAnalisiDiCriticita = True Then

                                cominteropdvf = True
                                comtitolopdvf = True
                                bolCommentoSullaRaccomandazione = True
                                isCommaPrincipale = True

                            End If

                            If cominteropdvf = True Then
                                ' The log label is the requirement type and number, then " - ",
                                ' then the comma type and number.
                                ScriviLog(eleRequisitoCorrente.stampaTipo & " " & eleRequisitoCorrente.stampaNumero & _
                                " - " & eleCommaCorrente.stampaTipo & " " & eleCommaCorrente.stampaNumero)

                                Dim selRaccomandazione As String = ""
                                Dim selImpegnoSpesa As String = ""
                                Dim selClausolaCond As String = ""

                                ' Only the first type row is read. An actTipo of 1, 2 or 3 marks
                                ' one of the three boxes with "x", and any other value leaves all
                                ' three empty; for example, actTipo 2 sets only selImpegnoSpesa.
                                If bolCommentoSuRischiResidui = True Then
                                    If macbi(0).actTipo = 1 Then selRaccomandazione = "x"
                                    If macbi(0).actTipo = 2 Then selImpegnoSpesa = "x"
                                    If macbi(0).actTipo = 3 Then selClausolaCond = "x"
                                End If

                                ' This is the log label with the requirement title added after the
                                ' requirement number, for example "<type> <number> <title> -
                                ' <comma type> <number>".
                                strTestoComma = eleRequisitoCorrente.stampaTipo & " " & eleRequisitoCorrente.stampaNumero & " " & eleRequisitoCorrente.stampaTitolo & " - " & eleCommaCorrente.stampaTipo & " " & eleCommaCorrente.stampaNumero
                                risultato = XBAC_TabellaRiepilogoUno(strTestoComma, titoloDelDocumento, dataDELdocumento, selRaccomandazione, selImpegnoSpesa, selClausolaCond)
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                                risultato = XBAC_TabellaRiepilogoDue()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                                risultato = XBAC_TabellaRiepilogoTre()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                                risultato = XBAC_TabellaRiepilogoQuattro()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                            End If

                            If comtitolopdvf = True Then


                                risultato = XBAC_TabellaAnalisiTesta()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                                ' Row numbering restarts at 1 for each table and counts only
                                ' non-Nothing rows, so three criticality rows print as 1, 2 and 3.
                                NumRighe = 0

                                For indfila = 0 To macbTos.Count - 1
                                    macbto = macbTos.Item(indfila)
                                    If Not macbto Is Nothing Then
                                        NumRighe = NumRighe + 1
                                        risultato = XBAC_TabellaAnalisiRighe(macbto, NumRighe)
                                        If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                            Return risultato
                                        End If
                                    End If
                                Next

                                risultato = XBAC_TabellaAnalisiCoda()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                            End If

                            If bolCommentoSullaRaccomandazione = True Then


                                risultato = XBAC_TabellaCommentiTesta()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                                NumRighe = 0

                                ' This walks the same criticality rows again, this time filling
                                ' the comments table with its own numbering from 1.
                                For indRR2Mit = 0 To macbTos.Count - 1
                                    macbto1 = macbTos.Item(indRR2Mit)
                                    If Not macbto1 Is Nothing Then
                                        NumRighe = NumRighe + 1
                                        risultato = XBAC_TabellaCommentiRighe(macbto1, NumRighe)
                                        If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                            Return risultato
                                        End If
                                    End If
                                Next

                                risultato = XBAC_TabellaCommentiCoda()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                            End If


                            If isCommaPrincipale = True Then


                                risultato = XBAC_TabellaRischiResiduiTesta()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                                NumRighe = 0

                                ' This is the third pass over the same criticality rows, for the
                                ' residual-risk table; the type rows read earlier are not used
                                ' here.
                                For indRR2Tot = 0 To macbTos.Count - 1
                                    macbto3 = macbTos.Item(indRR2Tot)
                                    If Not macbto3 Is Nothing Then
                                        NumRighe = NumRighe + 1
                                        risultato = XBAC_TabellaRischiResiduiRighe(macbto3, NumRighe)
                                        If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                            Return risultato
                                        End If
                                    End If
                                Next

                                risultato = XBAC_TabellaRischiResiduiCoda()
                                If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    Return risultato
                                End If

                            End If

                        End If
                End Select
            Next

            macbInts = New XSalvataggio.IntestazioniDataTable
            dlSalvataggio.daIntestazioni.Fill(macbInts)

            ' The header is written after all commas, choosing the image or text-only variant in
            ' the same way as the to-do printer.
            macbInt = macbInts.FindByintCodice("intestazione")
            If Not macbInt Is Nothing Then
                linkINTIMMAGINE = ComponiLinkReale(macbInt.intFile, _
                                                                        macbInt.intPercorso, _
                                                                        DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                If linkINTIMMAGINE <> "" Then
                    risultato = XBAC_Intestazione_Immagine(macbInt, linkINTIMMAGINE)
                Else
                    risultato = XBAC_Intestazione_NoImmagine(macbInt)
                End If
            Else
                risultato = XBAC_Intestazione_NoImmagine(macbInt)
            End If
            If risultato <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                Return risultato
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' The closing part's result is returned as it is, with no cancel check after it.
            risultato = XBAC_Coda()

        Catch ex As Exception
            ' Any exception raised while printing becomes this fixed message, matching the to-do
            ' printer's behaviour.
            risultato = "Si è verificato un errore non previsto durante il processo di stampa"
        End Try

        Return risultato


    End Function

End Class
