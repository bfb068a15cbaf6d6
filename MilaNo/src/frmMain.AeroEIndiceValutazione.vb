' Adds to the main form helpers for desktop composition and for building evaluation data held in
' ClassMain. ControlAero and IsAeroEnabled wrap the DWM composition calls and turn any exception
' into False, while IsOSWithAero checks only the OS major version. ElaboraIndiceValutazione
' reloads three saved tables into a new XSalvataggio and walks ClassMain.IndiceElementi twice:
' first it fills each COM/V entry from the rows keyed by its codiceComma, then it sums those
' entries into their REV parent. The first pass must finish before the second, because REV totals
' read the values the first pass wrote. AggiungiSequenzaElementiCompilativi filters
' ElementiCompilativi from dsModulo and appends one entry per matching row to
' ClassMain.SequenzaElementiCompilativi, recording where that run starts under the element's code.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------
    ' funzioni per lo schema delle AERO theme 
    '----------------------------------------------------------------

    ' Abilita o disabilita lo schema delle AERO theme
    Private Function ControlAero(ByVal enable As Boolean) As Boolean
        ' Any exception thrown by the DWM call lands in the Catch and gives False; True only means
        ' no exception was raised, since no result of the call is checked here.
        Try
            ' Abilita lo schema delle AERO theme
            If enable Then DwmEnableComposition(DWM_EC_ENABLECOMPOSITION)

            ' Disattiva lo schema delle AERO theme
            If enable = False Then DwmEnableComposition(DWM_EC_DISABLECOMPOSITION)

            ControlAero = True
        Catch ex As Exception
            ControlAero = False
        End Try
    End Function

    '-----------------------------------------------------------------------------------
    ' Restituisci True o False, in base allo stato di attivazione dello schema delle AERO theme 
    '-----------------------------------------------------------------------------------
    Private Function IsAeroEnabled() As Boolean
        ' The state is read into i, and any nonzero value counts as enabled; a call that throws
        ' reports False rather than passing the error on.
        Dim i As Long
        Try
            DwmIsCompositionEnabled(i)
            IsAeroEnabled = (i <> 0)
        Catch ex As Exception
            IsAeroEnabled = False
        End Try
    End Function

    '----------------------------------------------------------------------------------
    ' Restituisce True o False, in base al sistema operativo utilizzato; Vista e Win7 
    ' supportano le AERO theme, XP no.
    '----------------------------------------------------------------------------------
    Private Function IsOSWithAero() As Boolean
        Try
            ' The test uses only the major version, so 6.1 gives True and 5.1 gives False, and any
            ' later release that reports a major version of 6 or more also passes.
            If System.Environment.OSVersion.Version.Major >= 6 Then
                IsOSWithAero = True
            Else : IsOSWithAero = False
            End If
        Catch ex As Exception
            IsOSWithAero = False
        End Try
    End Function

    '<summary>
    ' caricamento/aggiornamento tabella indice elementi, necessario per IXNERENDataGateway
    '</summary>
    Private Sub ElaboraIndiceValutazione()

        Dim arrRiepilogoRow As XSalvataggio.ArRiepilogoRow
        Dim ftRiepilogoRow As XSalvataggio.FtRiepilogoRow
        Dim araSezione As XSalvataggio.ArValutazioneAssistitaRow
        ' A fresh local dataset is used on each call, so rows read here never mix with rows from a
        ' previous run.
        Dim oSalvataggio As New XSalvataggio
        ' VERIFICA I CODICI ELEMENTO ESISTENTI
        Dim indiceElemento As Integer
        Dim elemento As ClassMain.StrIndiceElementi

        ' caricamento grezzo dati dalle strutture VAR
        oSalvataggio.ArRiepilogo.Clear()
        oSalvataggio.ArValutazioneAssistita.Clear()
        oSalvataggio.FtRiepilogo.Clear()
        ' The three adapters of ClassMain.dlSalvataggio fill the freshly cleared tables, so each
        ' lookup below sees the current saved state.
        ClassMain.dlSalvataggio.daArRiepilogo.Fill(oSalvataggio.ArRiepilogo)
        ClassMain.dlSalvataggio.daArValutazioneAssistita.Fill(oSalvataggio.ArValutazioneAssistita)
        ClassMain.dlSalvataggio.daFtRiepilogo.Fill(oSalvataggio.FtRiepilogo)

        'LOOP
        For indiceElemento = 0 To ClassMain.IndiceElementi.Count - 1
            ' elemento is a working copy that goes back into the list only through the assignment
            ' at the end of the iteration, so entries of other types are written back unchanged.
            elemento = DirectCast(ClassMain.IndiceElementi.Item(indiceElemento), ClassMain.StrIndiceElementi)

            ' SE IL CAMPO segue tali proprietà, allora aggiorna la struttura IndiceElementi
            If (elemento.tipoElemento = "COM" And elemento.tipoComma = "V") Then

                ' PER IL CAMPO indice elemento: 
                ' Se esiste, setto
                '  -risultato arr,araAudit,riepilogo
                ' altrimenti default 0
                ' Se non esiste default 0
                ' le forzature riguardano solo gli ARR, l'AraAudit rimane invariato
                elemento.arrStato = -1
                ' Every field starts at -1. The ft, arr and ara fields are then overwritten below
                ' with a row value or 0, while reqAr and reqFt stay -1 for COM entries because
                ' only REV entries compute them.
                elemento.arrRisultato = -1
                elemento.arrForzatura = -1
                elemento.arrEsclusioneVA = -1

                elemento.araStato = -1
                elemento.araRisultato = -1

                elemento.ftrStato = -1
                elemento.ftrRisultato = -1
                elemento.reqArStato = -1
                elemento.reqArRisultato = -1
                elemento.reqFtStato = -1
                elemento.reqFtRisultato = -1

                ' IMPOSTA FT
                ftRiepilogoRow = oSalvataggio.FtRiepilogo.FindBycomCodice(elemento.codiceComma)
                ' A missing FT row leaves 0, not -1, so "no saved data" and "row present with
                ' value 0" look the same to later steps.
                If Not ftRiepilogoRow Is Nothing Then
                    elemento.ftrStato = ftRiepilogoRow.ftrStato
                    elemento.ftrRisultato = ftRiepilogoRow.ftrRisultato
                Else
                    elemento.ftrStato = 0
                    elemento.ftrRisultato = 0
                End If

                ' IMPOSTA ARR
                arrRiepilogoRow = oSalvataggio.ArRiepilogo.FindBycomCodice(elemento.codiceComma)
                ' All four ARR fields are taken from the same row; with no row they are all 0,
                ' which also counts as "not forced" in the override step below.
                If Not arrRiepilogoRow Is Nothing Then
                    elemento.arrStato = arrRiepilogoRow.arrStato
                    elemento.arrRisultato = arrRiepilogoRow.arrRisultato
                    elemento.arrForzatura = arrRiepilogoRow.arrForzatura
                    elemento.arrEsclusioneVA = arrRiepilogoRow.arrEsclusioneVA
                Else
                    elemento.arrStato = 0
                    elemento.arrRisultato = 0
                    elemento.arrForzatura = 0
                    elemento.arrEsclusioneVA = 0
                End If

                ' IMPOSTA VA
                araSezione = oSalvataggio.ArValutazioneAssistita.FindBycomCodice(elemento.codiceComma)
                ' The VA result read here feeds the step below: unless arrForzatura is nonzero,
                ' arrRisultato is replaced by araRisultato. For example, an ARR row with
                ' arrRisultato 3 and arrForzatura 0, plus a VA row with araRisultato 1, ends with
                ' arrRisultato 1; with arrForzatura 1 it keeps 3.
                If Not araSezione Is Nothing Then
                    elemento.araStato = araSezione.araStato
                    elemento.araRisultato = araSezione.araRisultato
                Else
                    elemento.araStato = 0
                    elemento.araRisultato = 0
                End If

                ' SE ARR NON FORZATO
                If elemento.arrForzatura = 0 Then
                    ' SETTO ARR RISULTATO CON EV.Assistita risultato
                    elemento.arrRisultato = elemento.araRisultato
                End If
            End If
            ' RIPORTO NELLA STRUTTURA
            ClassMain.IndiceElementi.Item(indiceElemento) = elemento
        Next


        ' VERIFICA I CODICI ELEMENTO CALCOLATI

        Dim revChild As ClassMain.StrIndiceElementi
        Dim indiceFiglio As Integer
        Dim raggFtr As ClassMain.StrStatoRisultato
        Dim raggArr As ClassMain.StrStatoRisultato

        ' LOOP
        For indiceElemento = 0 To ClassMain.IndiceElementi.Count - 1
            ' Second pass, only for REV entries; their children are read back from IndiceElementi,
            ' which already holds the values written by the first pass.
            elemento = DirectCast(ClassMain.IndiceElementi.Item(indiceElemento), ClassMain.StrIndiceElementi)

            ' SE IL CAMPO segue tali proprietà, allora aggiorna la struttura IndiceElementi
            If elemento.tipoElemento = "REV" Then

                ' Richieste Valutazioni Assistite, Audit, FollowUp
                elemento.arrStato = -1
                ' A REV entry never keeps its own ft, arr or ara values; they stay -1, and only
                ' the four req fields are computed from its children.
                elemento.arrRisultato = -1
                elemento.arrForzatura = -1
                elemento.arrEsclusioneVA = -1
                elemento.araStato = -1
                elemento.araRisultato = -1
                elemento.ftrStato = -1
                elemento.ftrRisultato = -1
                elemento.reqArStato = -1
                elemento.reqArRisultato = -1
                elemento.reqFtStato = -1
                elemento.reqFtRisultato = -1

                ' CONTO I FIGLI PER RISULTATO
                Dim raggChildrenRisultato As New System.Collections.ArrayList
                ' raggChildrenRisultato collects the children's FT pairs and raggChildrenStato
                ' their ARR pairs, one of each per matching child and in list order.
                Dim raggChildrenStato As New System.Collections.ArrayList
                Dim raggFtrStato As ClassMain.StrStatoRisultato
                Dim raggArrStato As ClassMain.StrStatoRisultato

                ' carico richieste
                For indiceFiglio = 0 To ClassMain.IndiceElementi.Count - 1
                    revChild = DirectCast(ClassMain.IndiceElementi.Item(indiceFiglio), ClassMain.StrIndiceElementi)
                    ' A child is any COM/V entry whose codificaElementoPadre equals this REV's
                    ' codificaElemento; the whole list is scanned for each REV entry.
                    If (revChild.tipoElemento = "COM") And (revChild.tipoComma = "V") And (revChild.codificaElementoPadre = elemento.codificaElemento) Then
                        raggFtrStato.Stato = revChild.ftrStato
                        raggFtrStato.Risultato = revChild.ftrRisultato
                        raggChildrenRisultato.Add(raggFtrStato)
                        raggArrStato.Stato = revChild.arrStato
                        raggArrStato.Risultato = revChild.arrRisultato
                        raggChildrenStato.Add(raggArrStato)
                    End If
                Next


                Dim numBlocchi As Integer = 0
                Dim numRischi As Integer = 0
                Dim numVigilanza As Integer = 0
                Dim numAnomale As Integer = 0
                ' -2 sits below every state code, so any child's result, including -1, replaces
                ' it; a REV with no children ends with result -2 and state -1.
                Dim massimo As Integer = -2

                ' conto FT
                numBlocchi = 0
                numRischi = 0
                numVigilanza = 0
                numAnomale = 0
                massimo = -2
                For indiceFtr As Integer = 0 To raggChildrenRisultato.Count - 1
                    raggFtr = DirectCast(raggChildrenRisultato(indiceFtr), ClassMain.StrStatoRisultato)
                    ' Only states -1 to 2 are counted; a child with any other state is ignored by
                    ' the decision below but still takes part in the maximum.
                    Select Case raggFtr.Stato
                        Case -1
                            numBlocchi = numBlocchi + 1
                        Case 0
                            numRischi = numRischi + 1
                        Case 1
                            numVigilanza = numVigilanza + 1
                        Case 2
                            numAnomale = numAnomale + 1
                    End Select
                    If (raggFtr.Risultato > massimo) Then
                        massimo = raggFtr.Risultato
                    End If
                Next

                ' Decision on the FT counts. With no child in state 0, 1 or 2 the result is -1;
                ' only 1s give 1; any 2, or 0s mixed with 1s, give 2; 0s alone give 0. For
                ' example, states {0,1} give 2, {0,0} give 0, {1,-1} give 1 and {-1} gives -1.
                If numRischi = 0 And numVigilanza = 0 And numAnomale = 0 Then
                    elemento.reqFtStato = -1
                ElseIf numRischi = 0 And numVigilanza <> 0 And numAnomale = 0 Then
                    elemento.reqFtStato = 1
                ElseIf numAnomale = 0 And numRischi <> 0 And numVigilanza <> 0 Then
                    elemento.reqFtStato = 2
                ElseIf numAnomale <> 0 Then
                    elemento.reqFtStato = 2
                Else
                    elemento.reqFtStato = 0
                End If
                ' The REV result is the highest ftrRisultato among its children; for example,
                ' children with 0, 3 and 1 give 3.
                elemento.reqFtRisultato = massimo

                ' conto ARR
                numBlocchi = 0
                numRischi = 0
                numVigilanza = 0
                numAnomale = 0
                massimo = -2
                For indiceArr As Integer = 0 To raggChildrenStato.Count - 1
                    raggArr = DirectCast(raggChildrenStato(indiceArr), ClassMain.StrStatoRisultato)
                    ' Same counting on arrStato; arrRisultato may already hold the VA result
                    ' copied in the first pass.
                    Select Case raggArr.Stato
                        Case -1
                            numBlocchi = numBlocchi + 1
                        Case 0
                            numRischi = numRischi + 1
                        Case 1
                            numVigilanza = numVigilanza + 1
                        Case 2
                            numAnomale = numAnomale + 1
                    End Select
                    If (raggArr.Risultato > massimo) Then
                        massimo = raggArr.Risultato
                    End If
                Next

                ' Same decision table as for FT, applied to the ARR counts and stored in
                ' reqArStato.
                If numRischi = 0 And numVigilanza = 0 And numAnomale = 0 Then
                    elemento.reqArStato = -1
                ElseIf numRischi = 0 And numVigilanza <> 0 And numAnomale = 0 Then
                    elemento.reqArStato = 1
                ElseIf numAnomale = 0 And numRischi <> 0 And numVigilanza <> 0 Then
                    elemento.reqArStato = 2
                ElseIf numAnomale <> 0 Then
                    elemento.reqArStato = 2
                Else
                    elemento.reqArStato = 0
                End If
                elemento.reqArRisultato = massimo

            End If
            'RIPORTO NELLA STRUTTURA
            ClassMain.IndiceElementi.Item(indiceElemento) = elemento
        Next

    End Sub

    ''' <summary>
    ''' Adds, for one paragraph, its compilative elements in ecOrdine order to the shared sequence;
    ''' with no matching rows nothing is added and no key is registered.
    ''' </summary>
    Private Sub AggiungiSequenzaElementiCompilativi(ByVal codificaElemento As String, ByVal eleSezione As String, ByVal eleCapitolo As String, ByVal eleRequisito As String, ByVal eleParagrafo As String, ByVal desParagrafo As String)

        ' These type codes are joined with the numbers below to build the keys of
        ' ClassMain.DescrizioniElementi.
        Dim SEC As String = "SEC" 'cod tipo sezione
        Dim CAC As String = "CAC" 'cod tipo capitolo
        Dim REC As String = "REC" 'cod tipo requisito
        Dim PAR As String = "PAR" 'cod tipo paragrafo

        Dim filtro As String

        'cerco gli elementi compilativi
        filtro = "sezNumero = '" & eleSezione & _
                           "' and ccNumero = '" & eleCapitolo & _
                           "' and rcNumero = '" & eleRequisito & _
                           "' and parNumero = '" & eleParagrafo & "'"

        ' Only current rows matching all four numbers are kept, sorted by ecOrdine, so the
        ' sequence follows that order.
        Dim dvEC As New DataView(dsModulo.Tables("ElementiCompilativi"), filtro, "ecOrdine", DataViewRowState.CurrentRows)
        ' The view is stored in ClassMain.dvElementiCompilativi and read from there in the loop;
        ' it is replaced on every call, even when no row matches.
        ClassMain.dvElementiCompilativi = dvEC


        'se trovo almeno un EC allora carico nella struttura la sequenza di condizioni e l'hastable sulla struttura generale
        If (dvEC.Count > 0) Then
            'traduce in cod descrizioni
            Dim codSezione As String = ""
            Dim codCapitolo As String = ""
            Dim codRequisito As String = ""
            Dim codParagrafo As String = ""

            Dim desSezione As String = ""
            Dim desCapitolo As String = ""
            Dim desRequisito As String = ""
            Dim desParagrafoEle As String = ""

            ' Each key lists the element's own type and number, then those of its ancestors. With
            ' section 1, chapter 2, requirement 3 and paragraph 4 the keys are "SEC,1",
            ' "CAC,2,SEC,1", "REC,3,SEC,1,CAC,2" and "PAR,4,SEC,1,CAC,2,REC,3".
            codSezione = SEC & "," & eleSezione
            codCapitolo = CAC & "," & eleCapitolo & "," & SEC & "," & eleSezione
            codRequisito = REC & "," & eleRequisito & "," & SEC & "," & eleSezione & "," & CAC & "," & eleCapitolo
            codParagrafo = PAR & "," & eleParagrafo & "," & SEC & "," & eleSezione & "," & CAC & "," & eleCapitolo & "," & REC & "," & eleRequisito

            'traduce in hastable
            desSezione = CStr(ClassMain.DescrizioniElementi(codSezione))
            ' The descriptions are looked up once and copied into every entry added below; the
            ' desParagrafo argument is not used for this.
            desCapitolo = CStr(ClassMain.DescrizioniElementi(codCapitolo))
            desRequisito = CStr(ClassMain.DescrizioniElementi(codRequisito))
            desParagrafoEle = CStr(ClassMain.DescrizioniElementi(codParagrafo))

            'aggiunge all hastable
            ClassMain.SequenzaElementiCompilativiHT.Add(codificaElemento, ClassMain.SequenzaElementiCompilativi.Count)

            'aggiunge alla struttura 
            For indice As Integer = 0 To dvEC.Count - 1
                ' Each matching row adds one entry at the end of the list, and the code key points
                ' at the list count taken before the loop. With 5 entries already present and 3
                ' rows found, the key maps to 5 and the new rows take positions 5, 6 and 7.
                Dim SequenzaEC As ClassMain.StrSequenzaElementiCompilativi

                SequenzaEC.eleSezione = eleSezione
                SequenzaEC.eleSezioneDes = desSezione
                SequenzaEC.eleCapitolo = eleCapitolo
                SequenzaEC.eleCapitoloDes = desCapitolo
                SequenzaEC.eleRequisito = eleRequisito
                SequenzaEC.eleRequisitoDes = desRequisito
                SequenzaEC.eleParagrafo = eleParagrafo
                SequenzaEC.eleParagrafoDes = desParagrafoEle

                'elementi compilativi in base filtro e descrizioni agganciate
                SequenzaEC.eleElementoCompilativo = ClassMain.dvElementiCompilativi(indice).Item("ecCodice").ToString
                SequenzaEC.eleElementoCompilativoDes = ClassMain.dvElementiCompilativi(indice).Item("ecEtichetta").ToString

                ClassMain.SequenzaElementiCompilativi.Add(SequenzaEC)

            Next
        End If
    End Sub
End Class
