' Writes a risk-analysis or technical-file print by calling a chain of XBARFT_ writer functions in
' a fixed order: header, cover, revision table, one block per entry of ClassMain.IndiceElementi,
' then the page heading and the closing tail. Each writer returns an empty string on success or a
' message. The method stops at the first non-empty result, or as soon as
' statoStampa.staEsecuzioneStampaInCorsoAnnullata becomes true, and returns that string.
' statoStampa.staTipo ("AR" or "FT") selects which result codes, valuation, attachment and image
' tables are read. As the index is walked, the current section, chapter, requirement and comma
' entries are stored in members, so the order of the index determines what later blocks see.
Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form


#Region " function di stampa "

    ''' <summary>
    ''' Returns "" when the whole document was written. Otherwise it returns the first writer
    ''' message or the generic text from the Catch. A cancel returns whatever sRet held at that
    ''' moment, which is normally "", so an empty result alone does not prove the document was
    ''' completed.
    ''' </summary>
    Private Function StampaAnalisiDeiRischiFascicoloTecnico() As String

        ' sRet carries the last writer's result through every step. Each check below compares it
        ' with "", so a failure of any writer ends the method with that writer's message.
        Dim sRet As String = ""
        ' Local flag that makes the regulatory framework (directives, provisions, technical norms)
        ' print only ahead of the first "SEV" section. Later "SEV" entries skip it.
        Dim bNormativaStampata As Boolean = False
        ' Starts False on every call, so the revision block below runs exactly once per call.
        Dim bRevisioniStampate As Boolean = False

        Try

            '-------------------------------------------------------------------
            ' inserisco per la progreesBar del form principale
            ProgressBarStampa.Minimum = 0
            ' With N index entries a full run advances the bar once for each of N entries, plus
            ' once each after the header, cover, revision heading, revision rows, revision tail
            ' and page heading: 6+N steps against a maximum of 9+N. Example: N=20 gives a maximum
            ' of 29 and a final increase of 26 from the starting value.
            ProgressBarStampa.Maximum = 9 + ClassMain.IndiceElementi.Count

            ' Header
            sRet = XBARFT_Testa()
            ' VB's Or evaluates both sides, but both are plain reads, so nothing extra runs. The
            ' cancel flag is read after every writer, so a cancel registered while DoEvents pumps
            ' messages is honoured at the next check.
            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                Return sRet
            End If
            ' DoEvents repaints the bar and processes pending UI messages, which is how a cancel
            ' request can reach statoStampa during the run. The same pair follows each main step.
            ProgressBarStampa.Value += 1 : Application.DoEvents()


            ' Copertina
            ScriviLog("Copertina")
            Dim dtCopertina As New XSalvataggio.CopertineDataTable
            ' The whole Copertine table is loaded from the saved-data adapter. The cover is then
            ' located by its primary key value "copertina".
            ClassMain.dlSalvataggio.daCopertine.Fill(dtCopertina)
            Dim drCopertina As XSalvataggio.CopertineRow = dtCopertina.FindBycopCodice("copertina")
            If Not drCopertina Is Nothing Then
                ' ComponiLinkReale combines the stored file name and path with the save directory.
                ' A non-empty result selects the cover writer with an image; an empty one selects
                ' the text-only writer.
                Dim sPercorso As String = ClassMain.ComponiLinkReale(drCopertina.copFile, _
                                                                     drCopertina.copPercorso, _
                                                                     ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                If Not sPercorso = "" Then
                    sRet = XBARFT_Copertina_Immagine(drCopertina, sPercorso)
                Else
                    sRet = XBARFT_Copertina_NoImmagine(drCopertina)
                End If
            Else
                ' With no "copertina" row, drCopertina is Nothing, and the text-only writer
                ' receives Nothing.
                sRet = XBARFT_Copertina_NoImmagine(drCopertina)
            End If
            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                Return sRet
            End If
            ProgressBarStampa.Value += 1 : Application.DoEvents()


            ' Counters declared once and reused by several loops. i1 drives the main index walk,
            ' i2 the inner scans, and i3 the scans nested inside those. Inner loops never reuse
            ' the counter of the loop that encloses them.
            Dim i1 As Integer
            Dim i2 As Integer
            Dim i3 As Integer
            If Not bRevisioniStampate Then

                ScriviLog("Revisioni")

                '-------------------------------------------------------------------
                ' Revisioni
                Dim dtRevisioni As New XSalvataggio.RevisioniDataTable
                ClassMain.dlSalvataggio.daRevisioni.Fill(dtRevisioni)
                ' For an empty table i2Max is -1. The explicit Count test below sends that case to
                ' the placeholder rows instead.
                Dim i2Max As Integer = dtRevisioni.Rows.Count - 1

                ' La testata della tabella che riporta le revisoni
                ' si stampa in alto a sinistra cosi sul retro si ristampa
                ' in alto a destra
                sRet = XBARFT_RevisioniTesta()

                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                    Return sRet
                End If
                ProgressBarStampa.Value += 1 : Application.DoEvents()

                If dtRevisioni.Rows.Count <> 0 Then

                    ' esiste almeno una revisione
                    ' scrivo le revisioni prese dalla tabella delle revisioni
                    For i2 = 0 To i2Max
                        ' Each row is fetched again through FindByrevId using its own revId to get
                        ' a typed RevisioniRow. The writer receives a 1-based sequence number, so
                        ' the third stored revision is printed as 3.
                        Dim drRevisioni As XSalvataggio.RevisioniRow = dtRevisioni.FindByrevId(dtRevisioni.Rows(i2).Item("revId"))
                        sRet = XBARFT_RevisioniRighe(drRevisioni, i2 + 1)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If
                    Next

                Else

                    ' non esistono revisioni scrivo numerazione solamente
                    For i2 = 0 To 2
                        ' With no saved revisions, three rows numbered 1, 2 and 3 are still
                        ' written with a Nothing row. This leaves numbered blank lines to fill in
                        ' by hand.
                        Dim drRevisioni As XSalvataggio.RevisioniRow = Nothing
                        sRet = XBARFT_RevisioniRighe(drRevisioni, i2 + 1)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If
                    Next

                End If

                ' Reached only when every row writer returned "". The progress bar then advances
                ' once for the whole set of rows, not once per row.
                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                    Return sRet
                End If
                ProgressBarStampa.Value += 1 : Application.DoEvents()


                ' coda tabella revisioni
                sRet = XBARFT_RevisioniCoda()
                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                    Return sRet
                End If
                ProgressBarStampa.Value += 1 : Application.DoEvents()

                ' Being local and reset at the start of each call, this flag only marks the block
                ' as done for the rest of the current run.
                bRevisioniStampate = True

            End If


            '-------------------------------------------------------------------
            For i1 = 0 To ClassMain.IndiceElementi.Count - 1
                ' Checked at the top of each iteration. A message or cancel left by the previous
                ' entry's last writer (for example a requirement tail) therefore stops the walk
                ' before the next entry prints.
                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                    Return sRet
                End If
                ' Advances once per index entry, including "COM" entries and unrecognised types
                ' that print nothing.
                ProgressBarStampa.Value += 1 : Application.DoEvents()

                Dim eleIndice As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i1)
                ' tipoElemento selects the block, and unlisted types print nothing. Parent and
                ' child are linked by the child's codificaElementoPadre equalling the parent's
                ' codificaElemento. The summary, comma and image blocks rescan the whole index to
                ' find children, so each costs a full pass over IndiceElementi.
                Select Case eleIndice.tipoElemento

                    Case "SEC"

                        ' SEZIONE COMPILATIVA "Anagrafica del Contesto"
                        eleSezioneCorrente = eleIndice
                        ScriviLog(eleIndice.stampaTipo & " " & eleIndice.stampaNumero)
                        sRet = XBARFT_SezioneCompilativa(eleIndice.stampaTipo & " " & eleIndice.stampaNumero, eleIndice.stampaTitolo)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If
                        ' In VB a Case block ends without falling through, so Exit Select only
                        ' marks the end of the block explicitly.
                        Exit Select

                    Case "CAC"
                        ' CAPITOLO COMPILATIVO 1.1
                        eleCapitoloCorrente = eleIndice

                        ' SOMMARIO CAPITOLO COMPILATIVO
                        sRet = XBARFT_SommarioCapitoloCompilativoTesta(eleIndice.stampaTipo & " " & eleIndice.stampaNumero, eleIndice.stampaTitolo)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If

                        ' The chapter summary lists every index entry whose parent is this
                        ' chapter, in index order and whatever its type. A chapter without
                        ' children prints only the heading and the tail.
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim eleRequisitoCorrente As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            If eleRequisitoCorrente.codificaElementoPadre = eleIndice.codificaElemento Then
                                sRet = XBARFT_SommarioCapitoloCompilativoRiga(eleRequisitoCorrente.stampaTipo & " " & eleRequisitoCorrente.stampaNumero, eleRequisitoCorrente.stampaTitolo)
                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                    Return sRet
                                End If
                            End If
                        Next i2
                        ' The tail is written even when no rows were listed.
                        sRet = XBARFT_SommarioCapitoloCompilativoCoda()
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If
                    Exit Select

                    Case "REC"
                        ' REQUISITO COMPILATIVO
                        eleRequisitoCorrente = eleIndice
                        sRet = XBARFT_RequisitoCompilativo(eleIndice.stampaTipo & " " & eleIndice.stampaNumero, eleIndice.stampaTitolo)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If
                        Exit Select

                    Case "PAR"
                        ' PARAGRAFO COMPILATIVO
                        eleParagrafoCorrente = eleIndice
                        ' Unlike the other levels, the paragraph heading uses stampaNumero alone,
                        ' without stampaTipo in front.
                        sRet = XBARFT_ParagrafoCompilativo(eleIndice.stampaNumero, eleIndice.stampaTitolo)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If


                        ' elementi compilativi

                        Dim descSez As String = DecodificaParagrafoDaIndice("sezione", _
                                                                            eleIndice.codificaElemento, _
                                                                            eleIndice.codificaElementoPadre)

                        ' Together with the "sezione" call above, these calls derive the section,
                        ' chapter, requirement and paragraph numbers from this paragraph's own
                        ' code and its parent's code. Those four numbers key the compilative
                        ' element definitions in the module data.
                        Dim descCap As String = DecodificaParagrafoDaIndice("capitolo", _
                                                                            eleIndice.codificaElemento, _
                                                                            eleIndice.codificaElementoPadre)

                        Dim descReq As String = DecodificaParagrafoDaIndice("requisito", _
                                                                            eleIndice.codificaElemento, _
                                                                            eleIndice.codificaElementoPadre)

                        Dim descPar As String = DecodificaParagrafoDaIndice("paragrafo", _
                                                                            eleIndice.codificaElemento, _
                                                                            eleIndice.codificaElementoPadre)

                        ' Builds a DataView RowFilter in which all four columns must match. Each
                        ' value sits inside single quotes, so Replace doubles any quote to keep it
                        ' literal: a number written a'b becomes 'a''b'.
                        Dim appStringa As String = _
                            "sezNumero = '" & Replace(descSez, "'", "''") & _
                            "' and ccNumero = '" & Replace(descCap, "'", "''") & _
                            "' and rcNumero = '" & Replace(descReq, "'", "''") & _
                            "' and parNumero = '" & Replace(descPar, "'", "''") & "'"

                        ' The view reads the module's ElementiCompilativi definitions, which
                        ' supply the label and code. It keeps only current (non-deleted) rows and
                        ' sorts them by ecOrdine, so elements print in that order.
                        Dim dvLemex As New DataView(ClassMain.dlModulo.dsModulo.Tables("ElementiCompilativi"), appStringa, "ecOrdine", DataViewRowState.CurrentRows)
                        Dim dtElementiCompilativi As New XSalvataggio.ElementiCompilativiDataTable
                        ' The saved values are reloaded in full for every "PAR" entry and matched
                        ' to definitions by ecCodice. The module supplies the label and the saved
                        ' data supplies the value.
                        ClassMain.dlSalvataggio.daElementiCompilativi.Fill(dtElementiCompilativi)

                        For i2 = 0 To dvLemex.Count - 1
                            ' A definition with no saved row still prints its label, with an empty
                            ' value, in the Else branch.
                            Dim drElementiCompilativi As XSalvataggio.ElementiCompilativiRow = dtElementiCompilativi.FindByecCodice(dvLemex.Item(i2).Item("ecCodice").ToString)
                            If Not drElementiCompilativi Is Nothing Then
                                ' ecValore is turned into text with ToString before it reaches the
                                ' writer.
                                sRet = XBARFT_ElementoCompilativo(dvLemex.Item(i2).Item("ecEtichetta").ToString, drElementiCompilativi.ecValore.ToString)
                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                    Return sRet
                                End If
                            Else
                                sRet = XBARFT_ElementoCompilativo(dvLemex.Item(i2).Item("ecEtichetta").ToString, "")
                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                    Return sRet
                                End If
                            End If
                        Next i2

                        Exit Select

                    Case "SEV"
                        ' SEZIONE VALUTATIVA 1
                        eleSezioneCorrente = eleIndice

                        ' The framework is written once, just before the first evaluative
                        ' section's own heading. It is made of three tables, each with a heading,
                        ' rows and a tail, followed by the framework tail.
                        If Not bNormativaStampata Then

                            ScriviLog("Quadro Normativo")

                            '-------------------------------------------------------------------
                            ' Quadro Normativo

                            sRet = XBARFT_QuadroNormativoTesta()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            '-------------------------------------------------------------------
                            ' Direttive
                            Dim dtDirettive As New XSalvataggio.DirettiveDataTable
                            ' Directives follow the same pattern as revisions: stored rows
                            ' numbered from 1, or three numbered empty rows when the table is
                            ' empty.
                            ClassMain.dlSalvataggio.daDirettive.Fill(dtDirettive)
                            Dim i1Max As Integer = dtDirettive.Rows.Count - 1

                            ' La testata della tabella che riporta le denominazioni delle direttive
                            ' si stampa in alto a sinistra cosi sul retro si ristampa
                            ' in alto a destra
                            sRet = XBARFT_DirettiveTesta()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            If dtDirettive.Rows.Count <> 0 Then

                                ' esiste almeno una direttiva
                                ' scrivo le direttive prese dalla tabella delle direttive
                                For iDir As Integer = 0 To i1Max
                                    ' Each row is fetched again through FindBydirId using its own
                                    ' dirId to get a typed row. The writer receives the 1-based
                                    ' position.
                                    Dim drDirettive As XSalvataggio.DirettiveRow = dtDirettive.FindBydirId(dtDirettive.Rows(iDir).Item("dirId"))
                                    sRet = XBARFT_DirettiveRighe(drDirettive, iDir + 1)
                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                        Return sRet
                                    End If
                                Next

                            Else

                                ' non esistono direttive scrivo numerazione solamente
                                For iDir As Integer = 0 To 2
                                    Dim drDirettive As XSalvataggio.DirettiveRow = Nothing
                                    sRet = XBARFT_DirettiveRighe(drDirettive, iDir + 1)
                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                        Return sRet
                                    End If
                                Next

                            End If

                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If


                            ' coda tabella direttive
                            sRet = XBARFT_DirettiveCoda()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            '-------------------------------------------------------------------
                            ' Disposizioni
                            Dim dtDisposizioni As New XSalvataggio.DisposizioniDataTable
                            ' Provisions repeat the same pattern, with disId as the lookup key.
                            ClassMain.dlSalvataggio.daDisposizioni.Fill(dtDisposizioni)
                            Dim iDisMax As Integer = dtDisposizioni.Rows.Count - 1

                            ' La testata della tabella che riporta le denominazioni delle disposizioni
                            ' si stampa in alto a sinistra cosi sul retro si ristampa
                            ' in alto a destra
                            sRet = XBARFT_DisposizioniTesta()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            If dtDisposizioni.Rows.Count <> 0 Then

                                ' esiste almeno una disposizione, le scrivo prese dalla tabella delle disposizioni
                                For iDis As Integer = 0 To iDisMax
                                    Dim drDisposizioni As XSalvataggio.DisposizioniRow = dtDisposizioni.FindBydisId(dtDisposizioni.Rows(iDis).Item("disId"))
                                    sRet = XBARFT_DisposizioniRighe(drDisposizioni, iDis + 1)
                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                        Return sRet
                                    End If
                                Next

                            Else

                                ' non esistono disposizioni scrivo numerazione solamente
                                For iDis As Integer = 0 To 2
                                    Dim drDisposizioni As XSalvataggio.DisposizioniRow = Nothing
                                    sRet = XBARFT_DisposizioniRighe(drDisposizioni, iDis + 1)
                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                        Return sRet
                                    End If
                                Next

                            End If

                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If


                            ' coda tabella disposizioni
                            sRet = XBARFT_DisposizioniCoda()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            '-------------------------------------------------------------------
                            ' Norme tecniche
                            Dim dtNorme As New XSalvataggio.NormeDataTable
                            ' Technical norms repeat the same pattern, with norId as the lookup
                            ' key.
                            ClassMain.dlSalvataggio.daNorme.Fill(dtNorme)
                            Dim intNorme As Integer = dtNorme.Rows.Count - 1

                            ' La testata della tabella che riporta le denominazioni delle norme
                            ' si stampa in alto a sinistra cosi sul retro si ristampa
                            ' in alto a destra
                            sRet = XBARFT_NormeTesta()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            If dtNorme.Rows.Count <> 0 Then
                                ' esiste almeno una norma, le scrivo prese dalla tabella delle norme
                                For iNor As Integer = 0 To intNorme
                                    Dim drNorme As XSalvataggio.NormeRow = dtNorme.FindBynorId(dtNorme.Rows(iNor).Item("norId"))
                                    sRet = XBARFT_NormeRighe(drNorme, iNor + 1)
                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                        Return sRet
                                    End If
                                Next
                            Else
                                ' non esistono norme tecniche scrivo numerazione solamente
                                For iNor As Integer = 0 To 2
                                    Dim drNorme As XSalvataggio.NormeRow = Nothing
                                    sRet = XBARFT_NormeRighe(drNorme, iNor + 1)
                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                        Return sRet
                                    End If
                                Next
                            End If

                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If


                            ' coda tabella norme
                            sRet = XBARFT_NormeCoda()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            ' The flag is set only after this framework tail succeeds. Any earlier
                            ' failure returns from the method, so no partial framework is followed
                            ' by further output.
                            sRet = XBARFT_QuadroNormativoCoda()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If

                            ' marco a true in modo da non ripetere nemmeno la parte iniziale
                            bNormativaStampata = True

                        End If

                        ScriviLog(eleIndice.stampaTipo & " " & eleIndice.stampaNumero)
                        ' titolo sezione valutativa
                        sRet = XBARFT_SezioneValutativa(eleIndice.stampaTipo & " " & eleIndice.stampaNumero, eleIndice.stampaTitolo)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If

                        ScriviLog("Sintesi delle Applicabilità")


                        '--------------------------------------------------------------------------------------------------------
                        ' STAMPA SINTESI
                        sRet = XBARFT_SintesiApplicabilitaTesta()
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If
                        
                        ' The scan covers the whole index, not only this section's children. Every
                        ' "REV" entry in the document that owns a "V" comma therefore appears, and
                        ' the same list is repeated under each "SEV" section.
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim drElementiIndice As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            If drElementiIndice.tipoElemento = "REV" Then
                                ' REQUISITO VALUTATIVO STAMPO I FATTORI IDENTIFICATIVI
                                Dim sRisultatoConclusivo As String = ""
                                ' Result codes map to labels. For "AR", 1, 2 and 3 give Non
                                ' Applicabile, Conforme and Non Conforme; "FT" adds 4 as
                                ' Applicabile. Any other code, or any other staTipo, leaves "".
                                ' Example: staTipo "AR" with reqArRisultato 4 gives "".
                                Select Case statoStampa.staTipo
                                    Case "AR"
                                        Select Case drElementiIndice.reqArRisultato
                                            Case 1
                                                sRisultatoConclusivo = "Non Applicabile"
                                            Case 2
                                                sRisultatoConclusivo = "Conforme"
                                            Case 3
                                                sRisultatoConclusivo = "Non Conforme"
                                            Case Else
                                                sRisultatoConclusivo = ""
                                        End Select
                                    Case "FT"
                                        Select Case drElementiIndice.reqFtRisultato
                                            Case 1
                                                sRisultatoConclusivo = "Non Applicabile"
                                            Case 2
                                                sRisultatoConclusivo = "Conforme"
                                            Case 3
                                                sRisultatoConclusivo = "Non Conforme"
                                            Case 4
                                                sRisultatoConclusivo = "Applicabile"
                                            Case Else
                                                sRisultatoConclusivo = ""
                                        End Select
                                End Select

                                ' controllo se il requisito ha qualche commi di valutazione
                                ' valorizzato al suo interno (escludo comma 0....n)
                                Dim bCommaValutazioneFlag As Boolean = False

                                ' Looks for a "COM" child of this requirement whose tipoComma is
                                ' "V", and stops at the first match. Requirements whose commas are
                                ' all of other kinds are left out of the summary.
                                For i3 = 0 To ClassMain.IndiceElementi.Count - 1
                                    Dim eleIndice2 As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i3)
                                    If eleIndice2.tipoElemento = "COM" And eleIndice2.codificaElementoPadre = drElementiIndice.codificaElemento And eleIndice2.tipoComma = "V" Then
                                        bCommaValutazioneFlag = True
                                        Exit For
                                    End If
                                Next i3

                                ' When the row is skipped, sRet still holds the "" left by the
                                ' last successful writer, so the check below passes.
                                If bCommaValutazioneFlag = True Then
                                    sRet = XBARFT_SintesiApplicabilitaRiga(drElementiIndice.stampaNumero, drElementiIndice.stampaTitolo, sRisultatoConclusivo)
                                End If

                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                    Return sRet
                                End If

                            End If
                        Next i2

                        sRet = XBARFT_SintesiApplicabilitaCoda()
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If


                        '--------------------------------------------------------------------------------------------------------
                        ' ! SOMMARIO SEZIONE VALUTATIVA
                        ' titolo sommario
                        sRet = XBARFT_SommarioSezioneValutativaTesta(eleIndice.stampaTipo & " " & eleIndice.stampaNumero, eleIndice.stampaTitolo)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If

                        ' lista capitoli valutativi presenti nella sezione
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim eleCap As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            ' Lists the section's direct children (normally its chapters) in index
                            ' order, whatever their type.
                            If eleCap.codificaElementoPadre = eleIndice.codificaElemento Then
                                sRet = XBARFT_SommarioSezioneValutativaRiga(eleCap.stampaTipo & " " & eleCap.stampaNumero, eleCap.stampaTitolo)
                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                    Return sRet
                                End If
                            End If
                        Next i2

                        ' coda sommario
                        sRet = XBARFT_SommarioSezioneValutativaCoda()
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If

                        Exit Select

                    Case "CAV"
                        ' CAPITOLO VALUTATIVO 1.1
                        eleCapitoloCorrente = eleIndice
                        ' Sommario Capitolo Valutativo
                        sRet = XBARFT_SommarioCapitoloValutativoTesta(eleIndice.stampaTipo & " " & eleIndice.stampaNumero, eleIndice.stampaTitolo)
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If

                        ' Lists the chapter's direct children in index order, with labels built as
                        ' stampaTipo plus space plus stampaNumero.
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim eleReq As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            If eleReq.codificaElementoPadre = eleIndice.codificaElemento Then
                                sRet = XBARFT_SommarioCapitoloValutativoRiga(eleReq.stampaTipo & " " & eleReq.stampaNumero, eleReq.stampaTitolo)
                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                    Return sRet
                                End If
                            End If
                        Next i2
                        sRet = XBARFT_SommarioCapitoloValutativoCoda()
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If

                        Exit Select

                    Case "REV"
                        ' REQUISITO VALUTATIVO 1.1
                        eleRequisitoCorrente = eleIndice

                        ' Verifico se il requisito ha almeno un comma valutativo
                        ' se no non stampo intestazione
                        Dim bCommaValutativoFlag As Boolean = False
                        ' Unlike the summary test, any "COM" child counts here, whatever its
                        ' tipoComma. Without one, the requirement header and the valuation-table
                        ' tail are both skipped.
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim eleComma As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            If eleComma.tipoElemento = "COM" And eleComma.codificaElementoPadre = eleIndice.codificaElemento Then
                                bCommaValutativoFlag = True
                                Exit For
                            End If
                        Next i2

                        ScriviLog(eleIndice.stampaTipo & " " & eleIndice.stampaNumero)
                        ' STAMPO L'INTESTAZIONE SULLA STESSA PAGINA SOLO SE HO ALMENO UN COMMA VALUTATIVO
                        If bCommaValutativoFlag = True Then
                            ' eleCapitoloCorrente holds the last "CAC" or "CAV" entry seen in the
                            ' walk. A requirement must therefore come after its own chapter in the
                            ' index for the header to show the right chapter.
                            sRet = XBARFT_RequisitoValutativoTesta(eleIndice, eleCapitoloCorrente)
                        End If

                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If

                        '------------------------------------------------------------------------
                        '-------------------------------------------------------------------
                        ' Riporto i risultati dei singoli commi
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim eleComma As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            ' Every direct child is printed here in index order. Outcome labels
                            ' use the same code mapping as the summary but read the comma's own
                            ' arrRisultato or ftrRisultato.
                            If eleComma.codificaElementoPadre = eleIndice.codificaElemento Then
                                '--------------------------------------------------------------------------------------------
                                ' 06/04/2009
                                ' 1° Ricavo l'esito per ogni singolo comma
                                Dim sEsito As String = ""
                                Select Case statoStampa.staTipo
                                    Case "AR"
                                        Select Case eleComma.arrRisultato
                                            Case 1
                                                sEsito = "Non Applicabile"
                                            Case 2
                                                sEsito = "Conforme"
                                            Case 3
                                                sEsito = "Non Conforme"
                                            Case Else
                                                sEsito = ""
                                        End Select
                                    Case "FT"
                                        Select Case eleComma.ftrRisultato
                                            Case 1
                                                sEsito = "Non Applicabile"
                                            Case 2
                                                sEsito = "Conforme"
                                            Case 3
                                                sEsito = "Non Conforme"
                                            Case 4
                                                sEsito = "Applicabile"
                                            Case Else
                                                sEsito = ""
                                        End Select
                                End Select

                                ' A "V" comma prints a row labelled "Risultato " plus its type and
                                ' number, with its outcome. Any other comma prints only its
                                ' description through the no-valuation writer, with empty label
                                ' and outcome.
                                If eleComma.tipoComma = "V" Then
                                    sRet = XBARFT_RequisitoValutativoCommiRiga("Risultato " & eleComma.stampaTipo & " " & eleComma.stampaNumero, eleComma.stampaDescrizione, sEsito)
                                Else
                                    sRet = XBARFT_RequisitoValutativoCommiRigaNoValutazione("", eleComma.stampaDescrizione, "")
                                End If

                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                    Return sRet
                                End If
                            End If
                        Next i2

                        ' 06/04/2009
                        '-------------------------------------------------------------------
                        ' Riporto delle valutazioni commi prese da tabella Commi (arValutazioneAssistita) se nel requisito
                        ' Non sono previste Valutazioni nei commi. 
                        ' TUTTE le valutazioni sono riferite a: REQUSITO o CAPITOLO o SEZIONE 
                        '             = REQUISITO SE ESISTE RISCONTRO (non è automatico)
                        '         e/o = CAPITOLO  
                        '         e/o = SEZIONE
                        ' MA sono riscontrabili solo a livello di: REQUISITO con MODALITA' di valutazione "P" 
                        ' Tale valutazione e' un sunto conclusivo messo in logica OR con i singoli commi che fanno parte di 
                        ' tale requisito.
                        ' Un solo comma FT/AR che ha un esito di NC o CO o NA implica un esito di tale requisito
                        Dim bTestataTabellaInizializzataFlag As Boolean = False
                        ' bTestataTabellaInizializzataFlag is shared by all children and by both
                        ' the AR and FT branches. The valuation table header is therefore written
                        ' once, just before the first row of any kind, and never if no child
                        ' yields a row.
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim eleComma As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            If eleComma.codificaElementoPadre = eleIndice.codificaElemento Then
                                Dim sEsito As String = ""
                                Select Case statoStampa.staTipo
                                    Case "AR"
                                        '--------------------------------------------------------------------------------
                                        ' 19/10/09 Verifico valutazioni assistite per AR
                                        ' arrEsclusioneVA = 0 applicabile valutazione assistita AR 
                                        ' arrEsclusioneVA = 1 Non applicabile valutazione assistita AR                       
                                        If eleComma.arrEsclusioneVA = 0 Then
                                            ' The adapters are shared objects. Their comCodice
                                            ' parameter is set to this comma's code immediately
                                            ' before each Fill, so each Fill returns only rows for
                                            ' this comma and the previous comma's value is never
                                            ' reused.
                                            Dim dsArValutazioneAssistita As New XSalvataggio.ArValutazioneAssistitaDataTable
                                            ' attenzione uso il codice comma e non quello di requisito in quanto
                                            ' alcune ar agganciate ai singoli commi
                                            ClassMain.dlSalvataggio.daArValutazioneAssistitaComCodice.SelectCommand.Parameters("comCodice").Value = eleComma.codiceComma
                                            ClassMain.dlSalvataggio.daArValutazioneAssistitaComCodice.Fill(dsArValutazioneAssistita)
                                            ' For an empty result this is -1, and the loop body
                                            ' never runs.
                                            Dim intMaxAssistite As Integer = dsArValutazioneAssistita.Rows.Count - 1
                                            For everyAr As Integer = 0 To intMaxAssistite
                                                Dim drArValutazioneAssistita As XSalvataggio.ArValutazioneAssistitaRow
                                                If bTestataTabellaInizializzataFlag = False Then
                                                    sRet = XBARFT_RequisitoValutativoValutazioneTesta()
                                                    bTestataTabellaInizializzataFlag = True
                                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                        Return sRet
                                                    End If
                                                End If
                                                ' The row is fetched again through FindBycomCodice
                                                ' using its own comCodice to get a typed row. Its
                                                ' araNC, araCO and araNA values fill the three value
                                                ' columns.
                                                drArValutazioneAssistita = dsArValutazioneAssistita.FindBycomCodice(dsArValutazioneAssistita.Rows(everyAr).Item("comCodice"))
                                                ' adesso stampo le valutazioni assistite AR
                                                sRet = XBARFT_RequisitoValutativoValutazioneRiga(eleComma.stampaNumero, _
                                                                                                 drArValutazioneAssistita.araNC, _
                                                                                                 drArValutazioneAssistita.araCO, _
                                                                                                 drArValutazioneAssistita.araNA)
                                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                    Return sRet
                                                End If
                                            Next everyAr
                                        End If
                                        ' For a comma excluded from assisted valuation with no
                                        ' ArValutazione rows at all, one row is still written with
                                        ' the comma number and three empty values, so the comma
                                        ' still appears in the table.
                                        If eleComma.arrEsclusioneVA = 1 Then
                                            '--------------------------------------------------------------------------------
                                            ' 19/10/09 Verifico valutazioni applicabili a questo comma per AR
                                            ' Se non ce ne sono stampo una riga vuota
                                            Dim dsArValutazioneApplicabili As New XSalvataggio.ArValutazioneDataTable
                                            ClassMain.dlSalvataggio.daArValutazioneComCodice.SelectCommand.Parameters("comCodice").Value = eleComma.codiceComma
                                            ClassMain.dlSalvataggio.daArValutazioneComCodice.Fill(dsArValutazioneApplicabili)
                                            Dim intNrValutazioni As Integer = dsArValutazioneApplicabili.Rows.Count
                                            If intNrValutazioni = 0 Then
                                                If bTestataTabellaInizializzataFlag = False Then
                                                    sRet = XBARFT_RequisitoValutativoValutazioneTesta()
                                                    bTestataTabellaInizializzataFlag = True
                                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                        Return sRet
                                                    End If
                                                End If
                                                sRet = XBARFT_RequisitoValutativoValutazioneRiga(eleComma.stampaNumero, "", "", "")
                                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                    Return sRet
                                                End If
                                            End If
                                        End If
                                        '-------------------------------------------19/10/09-------------------------------------------
                                        ' tutte le valutazioni "non assistite" vengono stampate 
                                        ' ora il loro numero sarà variabile
                                        '--------------------------------------------------------------------------------
                                        ' Verifico valutazioni NON assistite per AR
                                        ' Alla precedente tabella aggiungo quelle "non assistite"
                                        ' Espansione di : su commi da 10/10/2007
                                        Dim dsArValutazione As New XSalvataggio.ArValutazioneDataTable
                                        ' attenzione uso il codice comma e non quello di requisito in quanto
                                        ' alcune ar agganciate ai singoli commi
                                        ClassMain.dlSalvataggio.daArValutazioneComCodice.SelectCommand.Parameters("comCodice").Value = eleComma.codiceComma
                                        ' This query runs for every AR child, whatever
                                        ' arrEsclusioneVA holds. When it returns rows, each prints
                                        ' its arvNC, arvCO and arvNA values. For an excluded
                                        ' comma, this is how its rows appear, instead of the blank
                                        ' row above.
                                        ClassMain.dlSalvataggio.daArValutazioneComCodice.Fill(dsArValutazione)
                                        Dim intFlagNapa As Integer = dsArValutazione.Rows.Count - 1

                                        ' bugFix per 4 o piu risposte area non assistita ovvero valutazione  
                                        For everyAr As Integer = 0 To intFlagNapa
                                            ' The header is opened lazily here as well, so a
                                            ' non-assisted row can be the first one in the table.
                                            If bTestataTabellaInizializzataFlag = False Then
                                                sRet = XBARFT_RequisitoValutativoValutazioneTesta()
                                                bTestataTabellaInizializzataFlag = True
                                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                    Return sRet
                                                End If
                                            End If
                                            ' adesso stampo ogni riga c'è una valutazione combinata con i suoi rischi stimati
                                            Dim drArValutazione As XSalvataggio.ArValutazioneRow = dsArValutazione.Item(everyAr)
                                            sRet = XBARFT_RequisitoValutativoValutazioneRiga(eleComma.stampaNumero, _
                                                                                             drArValutazione.arvNC, _
                                                                                             drArValutazione.arvCO, _
                                                                                             drArValutazione.arvNA)
                                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                Return sRet
                                            End If
                                        Next everyAr

                                    Case "FT"

                                        '--------------------------------------------------------------------------------
                                        ' 19/10/09 Verifico valutazioni applicabili a questo comma per FT
                                        Dim dsFtValutazione As New XSalvataggio.FtValutazioneDataTable
                                        ' FT mode reads only FtValutazione, with no assisted or
                                        ' exclusion variant.
                                        ClassMain.dlSalvataggio.daFtValutazioneComCodice.SelectCommand.Parameters("comCodice").Value = eleComma.codiceComma
                                        ClassMain.dlSalvataggio.daFtValutazioneComCodice.Fill(dsFtValutazione)
                                        Dim intFlagNapa As Integer = dsFtValutazione.Rows.Count - 1

                                        For everyAr As Integer = 0 To intFlagNapa
                                            If bTestataTabellaInizializzataFlag = False Then
                                                sRet = XBARFT_RequisitoValutativoValutazioneTesta()
                                                bTestataTabellaInizializzataFlag = True
                                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                    Return sRet
                                                End If
                                            End If
                                            ' adesso stampo le valutazioni assistite FT
                                            Dim drFtValutazione As XSalvataggio.FtValutazioneRow = dsFtValutazione.Item(everyAr)
                                            ' ftvEC, ftvMA and ftvCO go into the same three
                                            ' positions that AR fills with its NC, CO and NA
                                            ' values.
                                            sRet = XBARFT_RequisitoValutativoValutazioneRiga(eleComma.stampaNumero, _
                                                                                             drFtValutazione.ftvEC, _
                                                                                             drFtValutazione.ftvMA, _
                                                                                             drFtValutazione.ftvCO)
                                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                Return sRet
                                            End If
                                        Next everyAr


                                End Select
                            End If
                        Next i2

                        ' Chiudo la tabella della valutazione chiamata dal singolo comma se aperta
                        ' Espansione di : su commi da 10/10/2007
                        ' non sono valutazioni di ar assistite, ma commi insomma una conferma, perchè se ho commi mi devo
                        ' coprire da questi 
                        If bTestataTabellaInizializzataFlag = True Then
                            ' The tail is written only when the header was opened and at least one
                            ' "COM" child was found by the earlier scan.
                            If bCommaValutativoFlag = True Then
                                sRet = XBARFT_RequisitoValutativoValutazioneCoda()
                            End If
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If
                        End If
                        '-------------------------------------------------------------------
                        ' Valutazione Assistita Allegati Ft
                        Select Case statoStampa.staTipo
                            ' Attachments exist only in FT mode. FtAllegati rows of every direct
                            ' child go into one table, whose header appears with the first row, so
                            ' a requirement without attachments prints no attachment table.
                            Case "FT"
                                Dim bAllegatiFlag As Boolean = False
                                Dim bTestataFlag As Boolean = False
                                For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                                    Dim eleComma As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                                    If eleComma.codificaElementoPadre = eleIndice.codificaElemento Then
                                        Dim dtFtAllegati As New XSalvataggio.FtAllegatiDataTable
                                        ClassMain.dlSalvataggio.daFtAllegatiComCodice.SelectCommand.Parameters("comCodice").Value = eleComma.codiceComma
                                        ClassMain.dlSalvataggio.daFtAllegatiComCodice.Fill(dtFtAllegati)
                                        Dim i3Max As Integer = dtFtAllegati.Rows.Count - 1
                                        For i3 = 0 To i3Max
                                            If bTestataFlag = False Then
                                                sRet = XBARFT_RequisitoValutativoAllegatiTesta()
                                                bTestataFlag = True
                                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                    Return sRet
                                                End If
                                            End If
                                            Dim drFtAllegati As XSalvataggio.FtAllegatiRow = dtFtAllegati.Rows(i3)
                                            ' Each attachment row carries the comma number plus
                                            ' ftaNumero, ftaDenominazione, ftaIdentificativo and
                                            ' ftaCollocazione as stored.
                                            sRet = XBARFT_RequisitoValutativoAllegatiRiga(eleComma.stampaNumero, _
                                                                                          drFtAllegati.ftaNumero, _
                                                                                          drFtAllegati.ftaDenominazione, _
                                                                  drFtAllegati.ftaIdentificativo, _
                                                                  drFtAllegati.ftaCollocazione)
                                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                Return sRet
                                            End If
                                        Next i3
                                    End If
                                Next i2
                                If bTestataFlag = True Then
                                    sRet = XBARFT_RequisitoValutativoAllegatiCoda()
                                    If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                        Return sRet
                                    End If
                                End If
                        End Select

                        '-------------------------------------------------------------------
                        ' Valutazione Assistita Immagini
                        Dim bImmagineTesta As Boolean = False
                        Dim bImmagineDidascalia As Boolean = False
                        ' Images are gathered from each direct child: ArImmagini in AR mode,
                        ' FtImmagini in FT mode. A single header opens on the first image found,
                        ' and the tail after the loop closes it.
                        For i2 = 0 To ClassMain.IndiceElementi.Count - 1
                            Dim eleComma As ClassMain.StrIndiceElementi = ClassMain.IndiceElementi(i2)
                            If eleComma.codificaElementoPadre = eleIndice.codificaElemento Then
                                Select Case statoStampa.staTipo
                                    Case "AR"
                                        Dim dtArImmagini As New XSalvataggio.ArImmaginiDataTable
                                        ClassMain.dlSalvataggio.daArImmaginiComCodice.SelectCommand.Parameters("comCodice").Value = eleComma.codiceComma
                                        ClassMain.dlSalvataggio.daArImmaginiComCodice.Fill(dtArImmagini)
                                        For i3 = 0 To dtArImmagini.Rows.Count - 1
                                            If bImmagineTesta = False Then
                                                sRet = XBARFT_RequisitoValutativoImmaginiTesta()
                                                bImmagineTesta = True
                                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                    Return sRet
                                                End If
                                            End If
                                            Dim drImmagini As XSalvataggio.ArImmaginiRow = dtArImmagini.Rows(i3)
                                            ' The file path is composed the same way as the cover
                                            ' path. The result, possibly "", goes to the image row
                                            ' writer with the caption, without being checked here.
                                            Dim sPercorso As String = _
                                            ClassMain.ComponiLinkReale(drImmagini.ariFile, _
                                                                       drImmagini.ariPercorso, _
                                                                       ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                                            sRet = XBARFT_RequisitoValutativoImmaginiRiga(eleComma.stampaNumero, _
                                                                                          drImmagini.ariDidascalia, _
                                                                                          sPercorso)
                                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                Return sRet
                                            End If
                                        Next i3

                                    Case "FT"
                                        Dim dtFtImmagini As New XSalvataggio.FtImmaginiDataTable
                                        ClassMain.dlSalvataggio.daFtImmaginiComCodice.SelectCommand.Parameters("comCodice").Value = eleComma.codiceComma
                                        ClassMain.dlSalvataggio.daFtImmaginiComCodice.Fill(dtFtImmagini)
                                        For i3 = 0 To dtFtImmagini.Rows.Count - 1
                                            If bImmagineTesta = False Then
                                                sRet = XBARFT_RequisitoValutativoImmaginiTesta()
                                                bImmagineTesta = True
                                                If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                    Return sRet
                                                End If
                                            End If
                                            Dim drImmagini As XSalvataggio.FtImmaginiRow = dtFtImmagini.Rows(i3)
                                            ' Same path composition for FT images, using the
                                            ' ftiFile and ftiPercorso columns.
                                            Dim sPercorso As String = _
                                                 ClassMain.ComponiLinkReale(drImmagini.ftiFile, _
                                                                            drImmagini.ftiPercorso, _
                                                                            ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                                            sRet = XBARFT_RequisitoValutativoImmaginiRiga(eleComma.stampaNumero, _
                                                                                          drImmagini.ftiDidascalia, _
                                                                                          sPercorso)
                                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                                Return sRet
                                            End If
                                        Next i3
                                End Select
                            End If
                        Next i2
                        ' The image tail is written only if at least one image row opened the
                        ' table.
                        If bImmagineTesta = True Then
                            sRet = XBARFT_RequisitoValutativoImmaginiCoda()
                            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                                Return sRet
                            End If
                        End If

                        ' The requirement tail is written for every "REV" entry, even when no
                        ' requirement header was printed for it.
                        sRet = XBARFT_RequisitoValutativoCoda()
                        If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                            Return sRet
                        End If
                        Exit Select


                    ' Commas print nothing of their own here. They only become the current comma;
                    ' their rows are written from the parent "REV" block, which finds them by
                    ' rescanning the index.
                    Case "COM"
                        ' COMMA VALUATIVO
                        eleCommaCorrente = eleIndice
                End Select
            Next i1
            ' After the walk, the page heading follows the cover pattern. The Intestazioni row
            ' keyed "intestazione" is looked up, the image variant is used when its path resolves,
            ' and otherwise the text-only variant gets the row, or Nothing when no row exists.
            Dim dtIntestazioni As New XSalvataggio.IntestazioniDataTable
            ClassMain.dlSalvataggio.daIntestazioni.Fill(dtIntestazioni)
            Dim drIntestazioni As XSalvataggio.IntestazioniRow = dtIntestazioni.FindByintCodice("intestazione")
            If Not drIntestazioni Is Nothing Then
                Dim sPercorso As String = ClassMain.ComponiLinkReale(drIntestazioni.intFile, _
                                                                     drIntestazioni.intPercorso, _
                                                                     ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                If Not sPercorso = "" Then
                    sRet = XBARFT_Intestazione_Immagine(drIntestazioni, sPercorso)
                Else
                    sRet = XBARFT_Intestazione_NoImmagine(drIntestazioni)
                End If
            Else
                sRet = XBARFT_Intestazione_NoImmagine(drIntestazioni)
            End If
            If Not sRet = "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata Then
                Return sRet
            End If
            ' This is the last progress step. The closing tail below does not advance the bar.
            ProgressBarStampa.Value += 1 : Application.DoEvents()

            ' The tail's result becomes the return value without a further cancel check.
            sRet = XBARFT_Coda()

        Catch ex As Exception

            ' Any exception from data access or from a writer is reduced to this fixed message,
            ' and the exception's own text is not kept. The progress bar keeps whatever value it
            ' had reached.
            sRet = "Si è verificato un errore non previsto durante il processo di stampa"

        End Try

        ' Reached after a normal finish and after the Catch. Early returns leave from inside the
        ' Try.
        Return sRet

    End Function

#End Region

End Class
