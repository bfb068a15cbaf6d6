' Produces the complete AnalisiDiCriticita print by calling a fixed sequence of XBAC_ generator
' methods, each returning a message string where an empty string means carry on.
' StampaAnalisiDiCriticitaCompleta reads saved rows through the ClassMain.dlSalvataggio adapters
' and element definitions from ClassMain.dlModulo, then walks ClassMain.IndiceElementi twice. The
' first pass handles sections, chapter summaries, paragraphs, the Direttive, Disposizioni and
' Norme tables and the applicability summary; the second handles the per-comma tables. After every
' generator call it stops on a non-empty message or on the statoStampa cancellation flag,
' advancing ProgressBarStampa and pumping window messages between steps. XBAC_Testa runs first and
' XBAC_Coda last.
Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form

#Region " Sub e Funzioni per la Stampa "


#Region "StampaAnalisiDiCriticitaCompleta"

    ''' <summary>
    ''' Returns an empty string when every step succeeded, the first non-empty message a generator
    ''' returned, or a fixed error text if anything throws. Each step assigns sCom and then leaves
    ''' with it if it is non-empty or statoStampa.staEsecuzioneStampaInCorsoAnnullata is True. A
    ''' cancellation with no error therefore also returns an empty string, so a caller must read the
    ''' flag to tell it from success. Output order: head, cover, revisions, first index pass,
    ''' introductory pages, second index pass, intestazione, tail.
    ''' </summary>
    Private Function StampaAnalisiDiCriticitaCompleta() As String

        'Sub che si occupa di avviare tutta la stampa

        Dim r As Integer
        Dim i As Integer
        Dim u As Integer

        ' Row counter for the XBAC_TabellaAnalisi, Commenti and RischiResidui tables; it is reset
        ' to 0 before each table, so numbering restarts at 1 for every table and every comma.
        Dim C1 As Integer = 0

        ' Element of ClassMain.IndiceElementi handled by the current iteration of either pass; its
        ' tipoElemento picks the Select Case branch.
        Dim eleIndiceElementoCorrente As ClassMain.StrIndiceElementi

        ' Rebuilt for each PAR element to pick that paragraph's definitions out of the module's
        ' ElementiCompilativi table.
        Dim dvRowFilter As String
        Dim dvElementi As System.Data.DataView

        ' Saved values, looked up by ecCodice for each definition row in dvElementi.
        Dim tbElementiCompilativi As XSalvataggio.ElementiCompilativiDataTable
        Dim tbElementiCompilativiRow As XSalvataggio.ElementiCompilativiRow

        ' IndiceElementoCorrente, IndiceElementoCorrente2 and IndiceElementoCorrente3 hold
        ' elements from the inner scans: chapter children, REV elements for the applicability
        ' summary, and their candidate COM children.
        Dim IndiceElementoCorrente As ClassMain.StrIndiceElementi

        Dim m As Integer
        Dim f As Integer

        Dim ee As Integer

        Dim nn As Integer
        Dim cc As Integer
        Dim gg As Integer

        ' In each Direttive, Disposizioni and Norme pair, the first variable holds a row fetched
        ' by key and the second stays Nothing for the rows printed when the table is empty.
        Dim rowdirettive As XSalvataggio.DirettiveRow
        Dim rowdirettive2 As XSalvataggio.DirettiveRow
        Dim p As Integer
        Dim rowdisposizioni As XSalvataggio.DisposizioniRow
        Dim q As Integer
        Dim rowdisposizioni2 As XSalvataggio.DisposizioniRow
        Dim oo As Integer
        Dim rownorme As XSalvataggio.NormeRow
        Dim pp As Integer
        Dim rownorme2 As XSalvataggio.NormeRow

        Dim IndiceElementoCorrente2 As ClassMain.StrIndiceElementi
        Dim tempReqArRisultato As String

        ' is1 guards the revisions block and is2 the Quadro Normativo block; each is set True
        ' after its block, so the block is printed at most once per call.
        Dim is1 As Boolean = False
        Dim is2 As Boolean = False
        Dim IndiceElementoCorrente3 As ClassMain.StrIndiceElementi

        Dim nnn As Integer
        Dim mmm As Integer

        Dim can As Integer

        ' Per-comma results of the second pass. notInserisciRequisiti is True for a comma of
        ' tipoComma "V", notInserisciCaratteristiche when ArCriticita has rows for the comma,
        ' notInserisciCommi when ArCriticitaTipologia has rows. In the code below a True value in
        ' these flags is what allows the matching output.
        Dim notInserisciRequisiti As Boolean
        Dim notInserisciCommi As Boolean
        Dim notInserisciCaratteristiche As Boolean

        ' Choose which of the four tables print for the current comma; all four are set together,
        ' so for a given comma either every table prints or none does.
        Dim inserisciRequisiti As Boolean
        Dim inserisciCaratteristiche As Boolean
        Dim inserisciCommi As Boolean
        Dim inserisciRischiResidui As Boolean

        ' tbCom holds the ArCriticita rows for the current comma and feeds all three row loops;
        ' tbCarEle holds its ArCriticitaTipologia rows, of which only the first row's actTipo is
        ' read.
        Dim tbCom As XSalvataggio.ArCriticitaDataTable
        Dim tbCarEle As XSalvataggio.ArCriticitaTipologiaDataTable

        ' Column marks for XBAC_TabellaRiepilogoUno. At most one of them becomes "x", picked by
        ' actTipo 1, 2 or 3; any other value, or no tipologia rows, leaves all three empty.
        Dim STRcaratteristicaNV As String
        Dim STRcaratteristicaV As String
        Dim STRcaratteristicaNC As String

        Dim rowComTemp As XSalvataggio.ArCriticitaRow
        Dim rowComTemp2 As XSalvataggio.ArCriticitaRow
        Dim rowComTemp3 As XSalvataggio.ArCriticitaRow

        ' Starting empty lets the early-exit checks pass until some generator reports a message.
        Dim sCom As String = ""
        Try
            ProgressBarStampa.Minimum = 0
            ' This function makes seven fixed increments plus one per index element in each of the
            ' two passes, so starting from zero the bar reaches 7 + 2 × Count, inside the Maximum
            ' of 9 + 2 × Count. With 10 elements, Maximum is 29 and the final value is 27. Setting
            ' Value above Maximum throws, so any added increment must fit in the remaining
            ' headroom.
            ProgressBarStampa.Maximum = 9 + ClassMain.IndiceElementi.Count + ClassMain.IndiceElementi.Count

            'TESTATA
            sCom = XBAC_Testa()
            ' Same two-part test as after every later call: it returns the generator's message, or
            ' the current empty sCom when only cancellation is set.
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If
            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            ' DoEvents lets the form repaint the bar and handle pending input while this long
            ' routine runs on the UI thread.
            System.Windows.Forms.Application.DoEvents()

            'COPERTINA
            ScriviLog("Copertina")
            ' A new table is filled with every saved cover row, and FindBycopCodice returns
            ' Nothing when no row has the fixed key "copertina".
            Dim tbCopertine As New XSalvataggio.CopertineDataTable
            ClassMain.dlSalvataggio.daCopertine.Fill(tbCopertine)

            Dim rowCopertina As XSalvataggio.CopertineRow
            rowCopertina = tbCopertine.FindBycopCodice("copertina")

            If rowCopertina IsNot Nothing Then
                ' ComponiLinkReale builds the image path from the row's file and path fields and
                ' the save directory; an empty result selects the no-image layout.
                Dim percorsocompletofileimmagine As String = ClassMain.ComponiLinkReale(rowCopertina.copFile, rowCopertina.copPercorso, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                If percorsocompletofileimmagine <> "" Then
                    sCom = Me.XBAC_Copertina_Immagine(rowCopertina, percorsocompletofileimmagine)
                Else
                    sCom = Me.XBAC_Copertina_NoImmagine(rowCopertina)
                End If
            Else
                ' With no cover row saved, the no-image variant still runs and receives Nothing,
                ' so a cover step runs in every case.
                sCom = Me.XBAC_Copertina_NoImmagine(rowCopertina)
            End If
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If
            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            If is1 = False Then
                'REVISIONI

                ScriviLog("Revisioni")

                Dim tbRevisioni As New XSalvataggio.RevisioniDataTable
                ClassMain.dlSalvataggio.daRevisioni.Fill(tbRevisioni)

                ' Last row index for the loop below; it is -1 for an empty table, a case the Count
                ' test handles separately.
                r = tbRevisioni.Rows.Count - 1

                sCom = Me.XBAC_RevisioniTesta()
                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                    StampaAnalisiDiCriticitaCompleta = sCom
                    Exit Function
                End If
                ProgressBarStampa.Value = ProgressBarStampa.Value + 1
                System.Windows.Forms.Application.DoEvents()
                ' With saved revisions, one row is printed per revision numbered from 1; with
                ' none, the else branch calls XBAC_RevisioniRighe three times with a Nothing row,
                ' numbered 1 to 3.
                If tbRevisioni.Rows.Count <> 0 Then
                    'Devo inserire le revisioni del documento
                    For i = 0 To r
                        Dim rowRev As XSalvataggio.RevisioniRow
                        ' Fetches the typed row again through its primary key revId, so
                        ' XBAC_RevisioniRighe gets a RevisioniRow; rows follow the table's fill
                        ' order and are numbered i + 1.
                        rowRev = tbRevisioni.FindByrevId(tbRevisioni.Rows.Item(i).Item("revId"))

                        sCom = Me.XBAC_RevisioniRighe(rowRev, i + 1)
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If
                    Next i
                Else
                    'Inserisco tre righe vuote

                    For u = 0 To 2
                        Dim rowRev As XSalvataggio.RevisioniRow = Nothing

                        sCom = Me.XBAC_RevisioniRighe(rowRev, u + 1)
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If
                    Next u
                End If

                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                    StampaAnalisiDiCriticitaCompleta = sCom
                    Exit Function
                End If
                ProgressBarStampa.Value = ProgressBarStampa.Value + 1
                System.Windows.Forms.Application.DoEvents()

                sCom = Me.XBAC_RevisioniCoda()
                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                    StampaAnalisiDiCriticitaCompleta = sCom
                    Exit Function
                End If
                ProgressBarStampa.Value = ProgressBarStampa.Value + 1
                System.Windows.Forms.Application.DoEvents()

                is1 = True
            End If


            ' First pass over the index, printing parts in index order. CAV, REV and COM elements
            ' produce nothing in this pass.
            For v As Integer = 0 To ClassMain.IndiceElementi.Count - 1
                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                    StampaAnalisiDiCriticitaCompleta = sCom
                    Exit Function
                End If
                ' One increment per element, matching one of the two Count terms in the Maximum.
                ProgressBarStampa.Value = ProgressBarStampa.Value + 1
                System.Windows.Forms.Application.DoEvents()
                eleIndiceElementoCorrente = ClassMain.IndiceElementi(v)

                Select Case eleIndiceElementoCorrente.tipoElemento
                    Case "SEC"

                        ' Stored in the form-level eleSezioneCorrente rather than a local, so it
                        ' stays set after this iteration.
                        eleSezioneCorrente = eleIndiceElementoCorrente

                        'Sezione Compilativa
                        ScriviLog(eleIndiceElementoCorrente.stampaTipo & " " & eleIndiceElementoCorrente.stampaNumero)

                        ' Heading text is stampaTipo and stampaNumero joined by a space; tipo "A"
                        ' and numero "2" give "A 2". The same joining is used for chapters,
                        ' requirements and the chapter summary rows.
                        sCom = Me.XBAC_SezioneCompilativa(eleIndiceElementoCorrente.stampaTipo & " " & eleIndiceElementoCorrente.stampaNumero, eleIndiceElementoCorrente.stampaTitolo)
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If
                    Case "CAC"

                        eleCapitoloCorrente = eleIndiceElementoCorrente

                        'Sommario di uno o più Capitoli Compilativi

                        '(Testa)
                        sCom = Me.XBAC_SommarioCapitoloCompilativoTesta(eleIndiceElementoCorrente.stampaTipo & " " & eleIndiceElementoCorrente.stampaNumero, eleIndiceElementoCorrente.stampaTitolo)
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If

                        '(Riga)
                        For i = 0 To ClassMain.IndiceElementi.Count - 1
                            ' Scans the whole index for direct children of this chapter, matched
                            ' on codificaElementoPadre, and prints them in index order. The outer
                            ' loop uses v, so reusing i here does not disturb it. The scan repeats
                            ' for every CAC element.
                            IndiceElementoCorrente = ClassMain.IndiceElementi(i)
                            If IndiceElementoCorrente.codificaElementoPadre = eleIndiceElementoCorrente.codificaElemento Then
                                sCom = Me.XBAC_SommarioCapitoloCompilativoRiga(IndiceElementoCorrente.stampaTipo & " " & IndiceElementoCorrente.stampaNumero, IndiceElementoCorrente.stampaTitolo)
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            End If
                        Next i

                        '(Coda)
                        sCom = Me.XBAC_SommarioCapitoloCompilativoCoda()
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If
                    Case "REC"

                        eleRequisitoCorrente = eleIndiceElementoCorrente

                        'Requisito Compilativo
                        sCom = Me.XBAC_RequisitoCompilativo(eleIndiceElementoCorrente.stampaTipo & " " & eleIndiceElementoCorrente.stampaNumero, eleIndiceElementoCorrente.stampaTitolo)
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If
                    Case "PAR"

                        eleParagrafoCorrente = eleIndiceElementoCorrente

                        'Paragrafo Compilativo
                        sCom = Me.XBAC_ParagrafoCompilativo(eleIndiceElementoCorrente.stampaNumero, eleIndiceElementoCorrente.stampaTitolo)
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If

                        ' decodificaParagrafoDaIndice is asked for each of the four levels using
                        ' the paragraph's own code and its parent's code. The results must equal
                        ' the text stored in ElementiCompilativi, because the filter compares them
                        ' as quoted strings.
                        Dim decodificaSE As String = decodificaParagrafoDaIndice("sezione", eleIndiceElementoCorrente.codificaElemento, eleIndiceElementoCorrente.codificaElementoPadre)
                        Dim decodificaCC As String = decodificaParagrafoDaIndice("capitolo", eleIndiceElementoCorrente.codificaElemento, eleIndiceElementoCorrente.codificaElementoPadre)
                        Dim decodificaRC As String = decodificaParagrafoDaIndice("requisito", eleIndiceElementoCorrente.codificaElemento, eleIndiceElementoCorrente.codificaElementoPadre)
                        Dim decodificaPAR As String = decodificaParagrafoDaIndice("paragrafo", eleIndiceElementoCorrente.codificaElemento, eleIndiceElementoCorrente.codificaElementoPadre)

                        ' With decoded values 1, 2, 3 and 4 the filter reads sezNumero = '1' and
                        ' ccNumero = '2' and rcNumero = '3' and parNumero = '4'. A value
                        ' containing a single quote would make the expression fail to parse and
                        ' throw, which the outer Catch turns into the generic message.
                        dvRowFilter = "sezNumero = '" & decodificaSE & "' and ccNumero = '" & decodificaCC & "' and rcNumero = '" & decodificaRC & "' and parNumero = '" & decodificaPAR & "'"

                        ' The view reads the module definitions, keeps only current rows and sorts
                        ' them by ecOrdine, so labels print in their defined order.
                        dvElementi = New DataView(ClassMain.dlModulo.dsModulo.Tables("ElementiCompilativi"), _
                                              dvRowFilter, _
                                              "ecOrdine", _
                                              System.Data.DataViewRowState.CurrentRows)

                        tbElementiCompilativi = New XSalvataggio.ElementiCompilativiDataTable
                        ' The saved values table is filled again for every PAR element and
                        ' searched by ecCodice in the loop below.
                        ClassMain.dlSalvataggio.daElementiCompilativi.Fill(tbElementiCompilativi)

                        For f = 0 To dvElementi.Count - 1
                            'Cerco, per ogni riga di Elementi Compilativi Caricati un Elemento Compilativo in DB
                            tbElementiCompilativiRow = tbElementiCompilativi.FindByecCodice(dvElementi(f)("ecCodice").ToString)

                            ' A definition with no saved value still prints its label with an
                            ' empty value, so every defined element of the paragraph appears.
                            If tbElementiCompilativiRow IsNot Nothing Then
                                sCom = Me.XBAC_ElementoCompilativo(dvElementi(f)("ecEtichetta").ToString, tbElementiCompilativiRow.ecValore.ToString)
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            Else
                                sCom = Me.XBAC_ElementoCompilativo(dvElementi(f)("ecEtichetta").ToString, "")
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            End If
                        Next

                    Case "SEV"

                        ' SEV sets the same current-section field as SEC.
                        eleSezioneCorrente = eleIndiceElementoCorrente

                        'Sezione Valutativa
                        'Quadro Normativo
                        If is2 = False Then
                            ' Runs for the first SEV element only; any later SEV element goes
                            ' straight to the Sintesi delle Applicabilità block.
                            ScriviLog("Quadro Normativo")

                            sCom = Me.XBAC_QuadroNormativoTesta()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If

                            'DIRETTIVE
                            Dim tbDirettive As New XSalvataggio.DirettiveDataTable
                            ClassMain.dlSalvataggio.daDirettive.Fill(tbDirettive)

                            ' Upper bound for the rows loop; nn is -1 when the table is empty.
                            nn = tbDirettive.Rows.Count - 1

                            sCom = Me.XBAC_DirettiveTesta()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If
                            ' Same pattern as the revisions: saved rows in fill order, fetched
                            ' again through FindBydirId and numbered from 1, or three calls with a
                            ' Nothing row when the table is empty.
                            If tbDirettive.Rows.Count <> 0 Then
                                'Devo inserire le direttive
                                For cc = 0 To nn
                                    rowdirettive = tbDirettive.FindBydirId(tbDirettive.Rows.Item(cc).Item("dirId"))

                                    sCom = Me.XBAC_DirettiveRighe(rowdirettive, cc + 1)
                                    If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                        StampaAnalisiDiCriticitaCompleta = sCom
                                        Exit Function
                                    End If
                                Next cc
                            Else
                                'Inserisco tre righe vuote

                                For gg = 0 To 2
                                    rowdirettive2 = Nothing

                                    sCom = Me.XBAC_DirettiveRighe(rowdirettive2, gg + 1)
                                    If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                        StampaAnalisiDiCriticitaCompleta = sCom
                                        Exit Function
                                    End If
                                Next gg
                            End If
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If

                            sCom = Me.XBAC_DirettiveCoda()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If


                            'DISPOSIZIONI PIANO
                            Dim tbDisposizioni As New XSalvataggio.DisposizioniDataTable
                            ClassMain.dlSalvataggio.daDisposizioni.Fill(tbDisposizioni)

                            ' Upper bound for the Disposizioni loop, fetched by disId in the same
                            ' way.
                            m = tbDisposizioni.Rows.Count - 1

                            sCom = Me.XBAC_DisposizioniTesta()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If
                            If tbDisposizioni.Rows.Count <> 0 Then
                                'Devo inserire le disposizioni
                                For p = 0 To m
                                    rowdisposizioni = tbDisposizioni.FindBydisId(tbDisposizioni.Rows.Item(p).Item("disId"))

                                    sCom = Me.XBAC_DisposizioniRighe(rowdisposizioni, p + 1)
                                    If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                        StampaAnalisiDiCriticitaCompleta = sCom
                                        Exit Function
                                    End If
                                Next p
                            Else
                                'Inserisco tre righe vuote

                                For q = 0 To 2
                                    rowdisposizioni2 = Nothing

                                    sCom = Me.XBAC_DisposizioniRighe(rowdisposizioni2, q + 1)
                                    If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                        StampaAnalisiDiCriticitaCompleta = sCom
                                        Exit Function
                                    End If
                                Next q
                            End If
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If

                            sCom = Me.XBAC_DisposizioniCoda()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If


                            'NORME TECNICHE
                            Dim tbNorme As New XSalvataggio.NormeDataTable
                            ClassMain.dlSalvataggio.daNorme.Fill(tbNorme)

                            ' cc, the Direttive loop variable, is reused as the Norme upper bound;
                            ' the Direttive loop has already finished, so nothing depends on its
                            ' old value.
                            cc = tbNorme.Rows.Count - 1

                            sCom = Me.XBAC_NormeTesta()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If
                            If tbNorme.Rows.Count <> 0 Then
                                'Devo inserire le norme
                                For pp = 0 To cc
                                    rownorme = tbNorme.FindBynorId(tbNorme.Rows.Item(pp).Item("norId"))

                                    sCom = Me.XBAC_NormeRighe(rownorme, pp + 1)
                                    If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                        StampaAnalisiDiCriticitaCompleta = sCom
                                        Exit Function
                                    End If
                                Next pp
                            Else
                                'Inserisco tre righe vuote

                                For oo = 0 To 2
                                    rownorme2 = Nothing

                                    sCom = Me.XBAC_NormeRighe(rownorme2, oo + 1)
                                    If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                        StampaAnalisiDiCriticitaCompleta = sCom
                                        Exit Function
                                    End If
                                Next oo
                            End If
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If

                            sCom = Me.XBAC_NormeCoda()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If


                            'CODA
                            sCom = Me.XBAC_QuadroNormativoCoda()
                            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                StampaAnalisiDiCriticitaCompleta = sCom
                                Exit Function
                            End If

                            is2 = True
                        End If

                        'Sintesi delle Applicabilità (Tutto)
                        ScriviLog("Sintesi delle Applicabilità")

                        '(Testa)
                        sCom = Me.XBAC_SintesiApplicabilitaTesta()
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If

                        '(Riga)
                        For nnn = 0 To ClassMain.IndiceElementi.Count - 1
                            ' Lists every REV element in the whole index, not only those under
                            ' this section, so each SEV element prints the same full list.
                            IndiceElementoCorrente2 = ClassMain.IndiceElementi(nnn)
                            If IndiceElementoCorrente2.tipoElemento = "REV" Then
                                tempReqArRisultato = ""

                                ' reqArRisultato 1, 2 and 3 map to the three result labels; any
                                ' other value prints an empty result column.
                                Select Case IndiceElementoCorrente2.reqArRisultato
                                    Case 1
                                        tempReqArRisultato = "Non Applicabile"
                                    Case 2
                                        tempReqArRisultato = "Conforme"
                                    Case 3
                                        tempReqArRisultato = "Non Conforme"
                                    Case Else
                                        tempReqArRisultato = ""
                                End Select

                                Dim sei As Boolean = False
                                ' A requirement is listed only if at least one COM element whose
                                ' parent is that requirement has tipoComma "V"; the scan stops at
                                ' the first match. A requirement whose commas all have another
                                ' type is left out.
                                For mmm = 0 To ClassMain.IndiceElementi.Count - 1
                                    IndiceElementoCorrente3 = ClassMain.IndiceElementi(mmm)
                                    If IndiceElementoCorrente3.tipoElemento = "COM" And _
                                        IndiceElementoCorrente3.codificaElementoPadre = IndiceElementoCorrente2.codificaElemento And _
                                        IndiceElementoCorrente3.tipoComma = "V" Then
                                        sei = True
                                        Exit For
                                    End If
                                Next mmm
                                ' When the row is skipped, sCom keeps its previous value, which
                                ' the earlier check has already shown to be empty, so the test
                                ' below only reacts to cancellation.
                                If sei = True Then
                                    sCom = Me.XBAC_SintesiApplicabilitaRiga(IndiceElementoCorrente2.stampaNumero, IndiceElementoCorrente2.stampaTitolo, tempReqArRisultato)
                                End If
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            End If
                        Next nnn

                        '(Coda)
                        sCom = Me.XBAC_SintesiApplicabilitaCoda()
                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                            StampaAnalisiDiCriticitaCompleta = sCom
                            Exit Function
                        End If
                    Case "CAV"

                    Case "REV"

                    Case "COM"


                End Select
            Next v

            ' Introductory pages are generated after the body, in the fixed order Uno to Cinque.
            ScriviLog("Pagine Introduttive")

            sCom = Me.XBAC_PagineIntroduttiveUno()
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If

            sCom = Me.XBAC_PagineIntroduttiveDue()
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If

            sCom = Me.XBAC_PagineIntroduttiveTre()
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If

            sCom = Me.XBAC_PagineIntroduttiveQuattro()
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If

            sCom = Me.XBAC_PagineIntroduttiveCinque()
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If

            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If

            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()

            ' Document title and date passed to every summary table; each stays empty if its cover
            ' or intestazione row is missing.
            Dim titoloDoc As String = ""
            Dim dataDoc As String = ""

            Dim tbCopertine2 As New XSalvataggio.CopertineDataTable
            ClassMain.dlSalvataggio.daCopertine.Fill(tbCopertine2)

            Dim rowCopertina2 As XSalvataggio.CopertineRow
            rowCopertina2 = tbCopertine2.FindBycopCodice("copertina")

            If rowCopertina2 IsNot Nothing Then
                titoloDoc = rowCopertina2.copTitolo
            End If

            Dim tbIntestazione As New XSalvataggio.IntestazioniDataTable
            ClassMain.dlSalvataggio.daIntestazioni.Fill(tbIntestazione)

            Dim rowIntestazione As XSalvataggio.IntestazioniRow
            rowIntestazione = tbIntestazione.FindByintCodice("intestazione")

            If rowIntestazione IsNot Nothing Then
                dataDoc = rowIntestazione.intData
            End If

            'ANALISI DI CRITICITA'


            For i = 0 To ClassMain.IndiceElementi.Count - 1
                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                    StampaAnalisiDiCriticitaCompleta = sCom
                    Exit Function
                End If
                ProgressBarStampa.Value = ProgressBarStampa.Value + 1
                System.Windows.Forms.Application.DoEvents()
                ' Second pass. For each COM element of tipoComma "V" that has ArCriticita rows, it
                ' prints the summary table and then three row tables that all list the same tbCom
                ' rows.
                eleIndiceElementoCorrente = ClassMain.IndiceElementi(i)

                Select Case eleIndiceElementoCorrente.tipoElemento
                    Case "REV"
                        ' A REV element only records itself. The commas after it use it for the
                        ' log text and the table title, so correct labels need each comma to come
                        ' after its requirement in the index.
                        eleRequisitoCorrente = eleIndiceElementoCorrente
                    Case "COM"
                        ' Reset for every comma so that a previous comma's decision cannot carry
                        ' over.
                        inserisciRequisiti = False
                        inserisciCaratteristiche = False
                        inserisciCommi = False
                        inserisciRischiResidui = False
                        eleCommaCorrente = eleIndiceElementoCorrente

                        notInserisciRequisiti = False
                        ' Only commas with tipoComma "V" are examined further; any other comma
                        ' prints nothing in this pass.
                        If eleCommaCorrente.tipoComma = "V" Then
                            notInserisciRequisiti = True
                        End If

                        If notInserisciRequisiti = True Then
                            'CONTROLLO CARATTERISTICHE CON ALMENO UN RISCHIO SENZA MISURE RESIDUE
                            notInserisciCaratteristiche = False
                            notInserisciCommi = False

                            tbCom = New XSalvataggio.ArCriticitaDataTable
                            ' The adapter is shared, so its comCodice parameter has to be set
                            ' before each Fill; otherwise it would still hold the previous comma's
                            ' code.
                            ClassMain.dlSalvataggio.daArCriticitaComCodice.SelectCommand.Parameters.Item("comCodice").Value = eleCommaCorrente.codiceComma
                            ClassMain.dlSalvataggio.daArCriticitaComCodice.Fill(tbCom)
                            If tbCom.Count > 0 Then
                                notInserisciCaratteristiche = True
                            End If


                            'CONTROLLO CARATTERISTICHE SENZA MISURE RESIDUE PER OGNI COMMA

                            tbCarEle = New XSalvataggio.ArCriticitaTipologiaDataTable
                            ' Same parameter step for the tipologia adapter, using the same comma
                            ' code.
                            ClassMain.dlSalvataggio.daArCriticitaTipologiaComCodice.SelectCommand.Parameters.Item("comCodice").Value = eleCommaCorrente.codiceComma
                            ClassMain.dlSalvataggio.daArCriticitaTipologiaComCodice.Fill(tbCarEle)
                            If tbCarEle.Count > 0 Then
                                notInserisciCommi = True
                            End If

                            ' ArCriticita rows alone decide whether anything prints: with none,
                            ' all four flags stay False and the comma is skipped. Tipologia rows
                            ' only affect the marks.
                            If notInserisciCaratteristiche = True Then
                                inserisciRequisiti = True
                                inserisciCaratteristiche = True
                                inserisciCommi = True
                                inserisciRischiResidui = True
                            End If

                            If inserisciRequisiti = True Then
                                '------ Rischi x Commi
                                ScriviLog(eleRequisitoCorrente.stampaTipo & " " & eleRequisitoCorrente.stampaNumero & " - " & eleCommaCorrente.stampaTipo & " " & eleCommaCorrente.stampaNumero)

                                'Tabella Riepilogo Caratteristiche
                                STRcaratteristicaNV = ""
                                STRcaratteristicaV = ""
                                STRcaratteristicaNC = ""
                                ' Only the first tipologia row is read; actTipo 2 sets
                                ' STRcaratteristicaV to "x" and leaves the other two empty.
                                If notInserisciCommi = True Then

                                    If tbCarEle(0).actTipo = 1 Then
                                        STRcaratteristicaNV = "x"
                                    End If
                                    If tbCarEle(0).actTipo = 2 Then
                                        STRcaratteristicaV = "x"
                                    End If
                                    If tbCarEle(0).actTipo = 3 Then
                                        STRcaratteristicaNC = "x"
                                    End If
                                End If


                                ' Requirement tipo "R", numero "1", titolo "T" and comma tipo "C",
                                ' numero "2" give the title "R 1 T - C 2".
                                Dim tc As String = eleRequisitoCorrente.stampaTipo & " " & eleRequisitoCorrente.stampaNumero & " " & eleRequisitoCorrente.stampaTitolo & " - " & eleCommaCorrente.stampaTipo & " " & eleCommaCorrente.stampaNumero
                                sCom = Me.XBAC_TabellaRiepilogoUno(tc, titoloDoc, dataDoc, STRcaratteristicaNV, STRcaratteristicaV, STRcaratteristicaNC)
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If

                                ' Parts Due, Tre and Quattro take no arguments and follow Uno in
                                ' this order.
                                sCom = Me.XBAC_TabellaRiepilogoDue()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If

                                sCom = Me.XBAC_TabellaRiepilogoTre()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If

                                sCom = Me.XBAC_TabellaRiepilogoQuattro()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            End If

                            If inserisciCaratteristiche = True Then
                                'Tabella Analisi di Criticita
                                '(Testa)
                                sCom = Me.XBAC_TabellaAnalisiTesta()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If

                                '(Riga)
                                C1 = 0
                                ' All three tables loop over the same tbCom rows with the counter
                                ' reset to 0, so each numbers its rows 1, 2, 3 and so on in fill
                                ' order.
                                For can = 0 To tbCom.Count - 1
                                    rowComTemp = tbCom(can)
                                    If rowComTemp IsNot Nothing Then
                                        C1 = C1 + 1
                                        sCom = Me.XBAC_TabellaAnalisiRighe(rowComTemp, C1)
                                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                            StampaAnalisiDiCriticitaCompleta = sCom
                                            Exit Function
                                        End If
                                    End If
                                Next can

                                '(Coda)
                                sCom = Me.XBAC_TabellaAnalisiCoda()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            End If

                            If inserisciCommi = True Then
                                'Tabella Commenti
                                '(Testa)
                                sCom = Me.XBAC_TabellaCommentiTesta()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If

                                '(Riga)
                                C1 = 0
                                ' Reuses f, last used for the paragraph definitions in the first
                                ' pass; no enclosing loop depends on it.
                                For f = 0 To tbCom.Count - 1
                                    rowComTemp2 = tbCom(f)
                                    If rowComTemp2 IsNot Nothing Then
                                        C1 = C1 + 1
                                        sCom = Me.XBAC_TabellaCommentiRighe(rowComTemp2, C1)
                                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                            StampaAnalisiDiCriticitaCompleta = sCom
                                            Exit Function
                                        End If
                                    End If
                                Next f

                                '(Coda)
                                sCom = Me.XBAC_TabellaCommentiCoda()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            End If

                            If inserisciRischiResidui = True Then
                                'Tabella Rischi residui
                                '(Testa)
                                sCom = Me.XBAC_TabellaRischiResiduiTesta()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If

                                '(Riga)
                                C1 = 0
                                ' Same rows and numbering as the two tables above.
                                For ee = 0 To tbCom.Count - 1
                                    rowComTemp3 = tbCom(ee)
                                    If rowComTemp3 IsNot Nothing Then
                                        C1 = C1 + 1
                                        sCom = Me.XBAC_TabellaRischiResiduiRighe(rowComTemp3, C1)
                                        If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                            StampaAnalisiDiCriticitaCompleta = sCom
                                            Exit Function
                                        End If
                                    End If
                                Next ee

                                '(Coda)
                                sCom = Me.XBAC_TabellaRischiResiduiCoda()
                                If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                                    StampaAnalisiDiCriticitaCompleta = sCom
                                    Exit Function
                                End If
                            End If
                        End If
                End Select
            Next

            ' The intestazione step runs after all body pages and follows the cover's pattern: the
            ' image variant when ComponiLinkReale returns a path, otherwise the no-image variant,
            ' which also receives Nothing when no row is saved.
            Dim tbIntestazione2 As New XSalvataggio.IntestazioniDataTable
            ClassMain.dlSalvataggio.daIntestazioni.Fill(tbIntestazione2)

            Dim rowIntestazione2 As XSalvataggio.IntestazioniRow
            rowIntestazione2 = tbIntestazione2.FindByintCodice("intestazione")

            If rowIntestazione2 IsNot Nothing Then
                Dim percorsocompletofileimmagine As String = ClassMain.ComponiLinkReale(rowIntestazione2.intFile, rowIntestazione2.intPercorso, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
                If percorsocompletofileimmagine <> "" Then
                    sCom = Me.XBAC_Intestazione_Immagine(rowIntestazione2, percorsocompletofileimmagine)
                Else
                    sCom = Me.XBAC_Intestazione_NoImmagine(rowIntestazione2)
                End If
            Else
                sCom = Me.XBAC_Intestazione_NoImmagine(rowIntestazione2)
            End If
            If sCom <> "" Or statoStampa.staEsecuzioneStampaInCorsoAnnullata = True Then
                StampaAnalisiDiCriticitaCompleta = sCom
                Exit Function
            End If
            ' Seventh and last fixed progress increment.
            ProgressBarStampa.Value = ProgressBarStampa.Value + 1
            System.Windows.Forms.Application.DoEvents()
            'CODA
            sCom = Me.XBAC_Coda()

        Catch exc As Exception
            ' Any exception, including data access and row-filter errors, replaces the message
            ' with this fixed text; the exception details are not kept.
            sCom = "Si è verificato un errore non previsto durante il processo di stampa"
        End Try
        ' Reached after XBAC_Coda or after the Catch; XBAC_Coda's result is returned without a
        ' separate cancellation check.
        StampaAnalisiDiCriticitaCompleta = sCom
    End Function

#End Region

#End Region

End Class
