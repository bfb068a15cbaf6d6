' Runs a branching yes/no evaluation for the code held in ClassMain.ElementoSelezionato.eleComma,
' showing one element at a time on either a single-question tab or a multiple-element tab. On load
' it fills dsSalvataggio with that code's saved evaluation rows from the database, copies the
' definition rows from dsModulo into the local dsSequenza tables, and starts from the element
' whose evOrdine is 10. Each Avanti records the answer in the local path and in ArVAElementi, then
' follows the element's yes or no destination; Indietro undoes the last recorded step. When a
' destination is 0, the path is reduced to one result with merged comments, copied into
' dsSalvataggio and written back through SalvaDatiVAComma, which may also move the summary state.
' Salva and Azzera save an interrupted or emptied evaluation through the same routine.
Imports System.Data
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl


''' <summary>
''' Working state lives in this form's fields and three data sets: dsModulo holds the element
''' definitions, dsSalvataggio holds the persisted rows for the current code, and the form's own
''' dsSequenza holds the answer path and the multiple-choice tables edited on screen.
''' </summary>
Public Class FrmValutazioneAssistita
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copy of one ElementiValutativi row, filled by ImpostaDatiElementoValutativoCorrente; evtipo
    ''' "S" selects the single-question tab and any other value, including empty, selects the
    ''' multiple-element tab.
    ''' </summary>
    Private Structure StrElementoValutativo
        Public evid As Integer
        Public comCodice As String
        Public evtipo As String
        Public evtitolo As String
        Public evdescrizione As String
        Public evTesto As String
        ''' <summary>
        ''' evRisultatoSi and evRisultatoNo hold 0 to 3: 1, 2 and 3 route the matching comment into
        ''' vasCO, vasNC or vasNA of the sequence row, 0 stores no comment, and the number itself is
        ''' saved as vasRisultato for CalcoloRisultatoTotale.
        ''' </summary>
        Public evRisultatoSi As Integer
        Public evRisultatoNo As Integer
        ''' <summary>
        ''' Destination evId reached on a yes or no answer; 0 ends the evaluation and triggers
        ''' GestoreFineValutazione instead of loading another element.
        ''' </summary>
        Public evDestinazioneSi As Integer
        Public evDestinazioneNo As Integer
        Public evCommentoSi As String
        Public evCommentoNo As String
        Public evOrdine As Integer
        Public evNoteUtente As String
    End Structure

    Private Structure StrValutazioneAssistita
        ''' <summary>
        ''' 1-based step counter; it is the vasNumero key of the sequence row written for the
        ''' element shown at that step, and the tab caption shows it as "Domanda n".
        ''' </summary>
        Public progressivoElemento As Integer
    End Structure

    ''' <summary>
    ''' Element currently on screen; it is replaced as a whole on every move, forward or back.
    ''' </summary>
    Private elementoValutativoCorrente As StrElementoValutativo
    Private valutazioneAssistita As StrValutazioneAssistita
    ''' <summary>
    ''' Read by the Closing handler; every path in this class that calls Close sets it to False just
    ''' before, so those closes are not refused.
    ''' </summary>
    Private flagannullachiusuraform As Boolean = False

    ''' <summary>
    ''' dvEm is the view bound to the multiple-element grid for the current element; dvRm holds the
    ''' answers of one multiple element, either bound to the answer grid or rebuilt per element
    ''' while Avanti checks the ticks.
    ''' </summary>
    Private dvEm As DataView
    Private dvRm As DataView

    ''' <summary>
    ''' True until the first Activated event has run, so focus is placed only when the form first
    ''' appears, not on every reactivation.
    ''' </summary>
    Private flagprimofocus As Boolean = True

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Sizes and places the window from user preferences, applies the preference fonts, then builds
    ''' the whole evaluation, so the first element is shown with its final fonts.
    ''' </summary>
    Private Sub FrmValutazioneAssistita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The resize calls take the current size and the minimum and maximum bounds; the position
        ' calls then use the resized width and height, so sizing has to come first.
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)


        Dim f As Font

        f = ClassMain.CreaFontdaPreferenze()
        txtTestoSingola.Font = f
        grdElementiMultipli.Font = f
        grdRisposteMultiple.Font = f

        f = ClassMain.CreaFontdaPreferenzeBold()
        txtTitoloSingola.Font = f
        txtTitoloMultipla.Font = f

        PreparazioneValutazioneAssistita()

    End Sub

    Private Sub FrmValutazioneAssistita_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' A raised flag refuses one close and is cleared, so a later close from the title bar still
        ' goes through. Only Annulla carries a dialog result; the other buttons never close the form.
        If flagannullachiusuraform Then
            'Tutte le chiusure della form devono passare attraverso l'evento cancel sul pulsante Esci (annulla)
            e.Cancel = True
            flagannullachiusuraform = False
        End If

    End Sub


    ''' <summary>
    ''' Focus on first show: if the single tab is visible and an answer is already ticked, Avanti
    ''' gets focus when it is usable; with nothing ticked, chkSi gets focus. The multiple tab gets
    ''' no special handling here.
    ''' </summary>
    Private Sub FrmValutazioneAssistita_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Try

            If flagprimofocus Then
                If Me.utcValutazioneAssistita.Tabs.Item("singola").Visible Then
                    If chkSi.Checked Or chkNo.Checked Then
                        If btnAvanti.Visible And btnAvanti.Enabled Then


                            ' PanelBottom is moved first in tab order before focusing Avanti, so
                            ' tabbing starts from the button panel.
                            PanelBottom.TabIndex = 0
                            btnAvanti.Focus()

                        End If
                    Else

                        chkSi.Focus()

                    End If
                End If
            End If

            flagprimofocus = False

        Catch eccez As Exception
            ' A failure still clears the flag, so the focus logic is not retried on later
            ' activations.
            flagprimofocus = False
        End Try

    End Sub


    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        GestioneAvanti()

    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        GestioneIndietro()

    End Sub

    ''' <summary>
    ''' Closes without saving; rows already added or changed in dsSalvataggio during navigation stay
    ''' pending in memory, and CaricaDatiVAComma clears those tables on the next load.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        flagannullachiusuraform = False

        Me.Close()

    End Sub

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click

        ' If the user answers No to the confirmation, the form stays open.
        GestioneSalvaInterrompiValutazione()

    End Sub

    Private Sub btnAzzera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAzzera.Click

        GestioneAzzeraValutazione()

    End Sub

    ''' <summary>
    ''' Keeps the two boxes mutually exclusive and Avanti enabled only while one is ticked. Trace:
    ''' chkNo ticked, user ticks chkSi; this sets chkNo to False, whose handler sees chkSi ticked
    ''' and leaves Avanti enabled.
    ''' </summary>
    Private Sub chkSi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSi.CheckedChanged

        If chkSi.Checked Then
            chkNo.Checked = False
            btnAvanti.Enabled = True
        Else
            If chkNo.Checked = False Then
                btnAvanti.Enabled = False
            End If
        End If


        ' Focus moves to Avanti after every change, so the next key press acts on Avanti rather
        ' than on the box.
        btnAvanti.Focus()

    End Sub

    ''' <summary>
    ''' Mirror of chkSi_CheckedChanged with the roles of the two boxes swapped.
    ''' </summary>
    Private Sub chkNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNo.CheckedChanged

        If chkNo.Checked Then
            chkSi.Checked = False
            btnAvanti.Enabled = True
        Else
            If chkSi.Checked = False Then
                btnAvanti.Enabled = False
            End If
        End If

        btnAvanti.Focus()

    End Sub

    ''' <summary>
    ''' Selecting a different multiple element rebinds the answer grid to that element's answers.
    ''' </summary>
    Private Sub grdElementiMultipli_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grdElementiMultipli.AfterSelectChange

        AggiornaGrigliaRisposteMultiple()

    End Sub


    ''' <summary>
    ''' Order matters: the local sequence is emptied first so no earlier path survives, the saved
    ''' rows must be loaded before CaricaDatiRisposteMultiple reads ArVARisposte to pre-tick
    ''' answers, and progressivoElemento must be 1 before MostraElementoValutativoCorrente reads it
    ''' to disable Indietro and Salva.
    ''' </summary>
    Private Sub PreparazioneValutazioneAssistita()

        Dim evId As Integer

        'Data Set di valore usati in setup
        '---------------------------------
        dsSequenza.ValutazioneAssistitaSequenza.Clear()

        '------------------------------------------------------------------------------------
        ' Trasferimento in locale tutti i dati aggiornati relativi al comma e bufferizzati
        ' nella struttura dati in locale dsSalvataggio
        '------------------------------------------------------------------------------------
        CaricaDatiVAComma()
        '------------------------------------------------------------------------------------

        'Prepara Dati di sequenza
        CaricaDatiElementiMultipli()      'TabPage Multipla - Definizione
        CaricaDatiRisposteMultiple()      'TabPage Multipla - Risposte Dati
        '------------------------

        evId = RecuperaEvIdAvvio()
        ' If no start element was found, evId is 0; unless a row has that key, the structure stays
        ' reset with an empty evtipo, so the multiple-element tab is shown.
        ImpostaDatiElementoValutativoCorrente(evId)
        valutazioneAssistita.progressivoElemento = 1
        MostraElementoValutativoCorrente()


    End Sub

    ''' <summary>
    ''' Refills the four evaluation tables of dsSalvataggio with the database rows for the current
    ''' code, each by clearing the table, setting the comCodice parameter and calling Fill. Clearing
    ''' first discards pending changes left in the shared data set by any earlier use.
    ''' </summary>
    Private Sub CaricaDatiVAComma()
        'Carica i dati della Valutazione Assistita
        Dim evId As Integer

        Try
            ' Carica i dati, relativi al comma corrente (astratto) selezionato, preventivamente memorizzati
            ' in dsSalvataggio con l'aiuto delle stored procedure dedicate alla tabella target
            '---------------------------------------------------------------------------------------------

            'Carica dati di interesse in Data Set Salvataggio

            ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Clear()
            ClassMain.dlSalvataggio.daArValutazioneAssistitaComCodice.SelectCommand.Parameters.Item("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArValutazioneAssistitaComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita)


            ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.Clear()
            ClassMain.dlSalvataggio.daArVAElementiComCodice.SelectCommand.Parameters.Item("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArVAElementiComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi)


            ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Clear()
            ClassMain.dlSalvataggio.daArVARisposteComCodice.SelectCommand.Parameters.Item("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArVARisposteComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte)

            ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Clear()
            ClassMain.dlSalvataggio.daArVASequenzaComCodice.SelectCommand.Parameters.Item("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArVASequenzaComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza)

        Catch eccez As Exception
            evId = 0
            MessageBox.Show(Me, _
                   "Impossibile caricare i dati della Valutazione Assistita: " & eccez.Message, _
                    ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
            ' On a load failure the form reports the error and closes.
            flagannullachiusuraform = False
            Me.Close()
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Writes the pending changes of the four evaluation tables, each in the order deleted,
    ''' modified, added, so rows deleted and re-added with the same key (as
    ''' TrasferimentoDatiSequenza does) reach the database as delete before insert. It then reloads
    ''' the summary row for the code and, depending on the arValutazioneAssistita preference,
    ''' inserts or updates it.
    ''' </summary>
    Private Sub SalvaDatiVAComma()
        Dim err As Integer
        Dim riga As XSalvataggio.ArRiepilogoRow
        Dim nuovostatoriepilogo As Integer

        ' An exception at any step shows a message and is passed on to the caller, and tables not
        ' yet reached keep their pending changes.
        Try
            ' Richiama la procedura di salvataggio per i dati presenti in DataSet Salvataggio
            '-----------------------------------------------------------------------------------------------------------
            'ArValutazioneAssistita
            'Salva Dati ArValutazioneAssistita in dsSalvataggio
            ClassMain.dlSalvataggio.daArValutazioneAssistita.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Select(Nothing, Nothing, DataViewRowState.Deleted))
            ClassMain.dlSalvataggio.daArValutazioneAssistita.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
            ClassMain.dlSalvataggio.daArValutazioneAssistita.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Select(Nothing, Nothing, DataViewRowState.Added))
            ' Marks the table's rows unchanged, so a later call does not send them again.
            ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.AcceptChanges()

            'ArvaElementi
            'Salva dati 
            ClassMain.dlSalvataggio.daArVAElementi.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.Select(Nothing, Nothing, DataViewRowState.Deleted))
            ClassMain.dlSalvataggio.daArVAElementi.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
            ClassMain.dlSalvataggio.daArVAElementi.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.Select(Nothing, Nothing, DataViewRowState.Added))
            ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.AcceptChanges()

            'ArvaRisposte
            'Salva dati 
            ClassMain.dlSalvataggio.daArVARisposte.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Select(Nothing, Nothing, DataViewRowState.Deleted))
            ClassMain.dlSalvataggio.daArVARisposte.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
            ClassMain.dlSalvataggio.daArVARisposte.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Select(Nothing, Nothing, DataViewRowState.Added))
            ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.AcceptChanges()

            'ArvaSequenza
            'Salva dati 
            ClassMain.dlSalvataggio.daArVASequenza.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Select(Nothing, Nothing, DataViewRowState.Deleted))
            ClassMain.dlSalvataggio.daArVASequenza.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent))
            ClassMain.dlSalvataggio.daArVASequenza.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Select(Nothing, Nothing, DataViewRowState.Added))
            ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.AcceptChanges()

            'Aggiornamento Stato del comma sul riepilogo
            nuovostatoriepilogo = 0
            ' The summary table is refilled from the database rather than relying on its in-memory
            ' copy, so the state test below sees the stored arrStato.
            ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.Clear()
            ClassMain.dlSalvataggio.daArRiepilogoComCodice.SelectCommand.Parameters.Item("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArRiepilogoComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo)
            riga = ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)

            ' Target state by preference: 1 gives 2 and 2 gives 1, in both cases only when no
            ' summary row exists or its arrStato is not 1. Any other preference leaves
            ' nuovostatoriepilogo at 0 and nothing is written. Example: preference 2 with stored
            ' arrStato 0 gives target 1, and the row is updated.
            If ClassMain.AppPreferenze.arValutazioneAssistita = 1 Then
                'Va in automatico il passaggio di stato secondo la valutazione assistita
                If Not riga Is Nothing Then
                    If riga.arrStato <> 1 Then
                        nuovostatoriepilogo = 2
                    End If
                Else
                    nuovostatoriepilogo = 2
                End If
            End If

            If ClassMain.AppPreferenze.arValutazioneAssistita = 2 Then
                'Va in automatico il passaggio di stato secondo la valutazione assistita
                If Not riga Is Nothing Then
                    If riga.arrStato <> 1 Then
                        nuovostatoriepilogo = 1
                    End If
                Else
                    nuovostatoriepilogo = 1
                End If
            End If

            ' Zero means no change to the summary; otherwise an existing row takes the target
            ' state and a missing row is created with it and with its other columns at 0.
            If nuovostatoriepilogo <> 0 Then
                If Not riga Is Nothing Then
                    If nuovostatoriepilogo <> riga.arrStato Then
                        riga.arrStato = nuovostatoriepilogo
                    End If
                End If

                If riga Is Nothing Then
                    'Se non c'è il record di riepilogo...
                    Dim nuovoriepilogorow As XSalvataggio.ArRiepilogoRow
                    nuovoriepilogorow = ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.NewArRiepilogoRow
                    nuovoriepilogorow.comCodice = ClassMain.ElementoSelezionato.eleComma
                    nuovoriepilogorow.arrStato = nuovostatoriepilogo
                    nuovoriepilogorow.arrRisultato = 0
                    nuovoriepilogorow.arrForzatura = 0
                    nuovoriepilogorow.arrEsclusioneVA = 0
                    ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.AddArRiepilogoRow(nuovoriepilogorow)

                End If

                ' A whole-table Update sends whichever of the update or the insert was made above.
                ClassMain.dlSalvataggio.daArRiepilogo.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo)
                ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.AcceptChanges()

            End If

        Catch eccez As Exception
            err = 0
            MessageBox.Show(Me, _
                   "Errore durante il salvataggio dei dati della Valutazione Assistita: " & eccez.Message, _
                    ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
            ' Rethrown after the message so that callers skip closing the form.
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Returns the evId of the element with evOrdine 10 for the current code, or 0 if there is not
    ''' exactly one such element or the view cannot be built.
    ''' </summary>
    Private Function RecuperaEvIdAvvio() As Integer

        Dim evId As Integer
        Dim espressione As String

        evId = 0

        Try
            'Evid con Ordine = 10 seleziona Evid di avvio della Valutazione Assistita
            espressione = "comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "' and evOrdine = " & "10"
            Dim dv As New DataView(ClassMain.dlModulo.dsModulo.Tables("ElementiValutativi"), espressione, "evOrdine", DataViewRowState.CurrentRows)
            ' Zero matches and several matches both yield 0.
            If dv.Count = 1 Then
                evId = CType(dv.Item(0).Item("evId"), Int32)
                Exit Try
            End If

        Catch eccez As Exception
            evId = 0
            Exit Function
        End Try


        Return evId

    End Function

    ''' <summary>
    ''' Loads one element definition by its key (current code, evId) into
    ''' elementoValutativoCorrente. The structure is reset first, so a key with no row leaves empty
    ''' strings and zeros instead of the previous element's values.
    ''' </summary>
    Private Sub ImpostaDatiElementoValutativoCorrente(ByVal evId As Integer)
        Dim evRiga As XModulo.ElementiValutativiRow


        'Struttura usata dalla procedura 
        '------------------------------------

        'Inizializza i contenuti della Struttura
        ResetDatiElementoValutativoCorrente()

        'estrae dati da Tabella Usando FIND su PK
        evRiga = ClassMain.dlModulo.dsModulo.ElementiValutativi.FindBycomCodiceevId(ClassMain.ElementoSelezionato.eleComma, evId)

        If Not evRiga Is Nothing Then
            'Copia dati 
            elementoValutativoCorrente.comCodice = evRiga.comCodice
            elementoValutativoCorrente.evCommentoNo = evRiga.evCommentoNo
            elementoValutativoCorrente.evCommentoSi = evRiga.evCommentoSi
            elementoValutativoCorrente.evdescrizione = evRiga.evDescrizione
            elementoValutativoCorrente.evDestinazioneNo = evRiga.evDestinazioneNo
            elementoValutativoCorrente.evDestinazioneSi = evRiga.evDestinazioneSi
            elementoValutativoCorrente.evid = evRiga.evId
            elementoValutativoCorrente.evNoteUtente = evRiga.evNoteUtente
            elementoValutativoCorrente.evOrdine = evRiga.evOrdine
            elementoValutativoCorrente.evRisultatoNo = evRiga.evRisultatoNo
            elementoValutativoCorrente.evRisultatoSi = evRiga.evRisultatoSi
            elementoValutativoCorrente.evTesto = evRiga.evTesto
            elementoValutativoCorrente.evtipo = evRiga.evTipo
            elementoValutativoCorrente.evtitolo = evRiga.evTitolo

        End If

    End Sub

    ''' <summary>
    ''' Default state used when a key is not found; its empty evtipo sends
    ''' MostraElementoValutativoCorrente to the multiple tab.
    ''' </summary>
    Private Sub ResetDatiElementoValutativoCorrente()

        'Inizializza i contenuti della Struttura Che rappresenta l'Elemento Corrente da valutare
        '----------------------------------------------------------------------------------------

        elementoValutativoCorrente.comCodice = ""
        elementoValutativoCorrente.evCommentoNo = ""
        elementoValutativoCorrente.evCommentoSi = ""
        elementoValutativoCorrente.evdescrizione = ""
        elementoValutativoCorrente.evDestinazioneNo = 0
        elementoValutativoCorrente.evDestinazioneSi = 0
        elementoValutativoCorrente.evid = 0
        elementoValutativoCorrente.evNoteUtente = ""
        elementoValutativoCorrente.evOrdine = 0
        elementoValutativoCorrente.evRisultatoNo = 0
        elementoValutativoCorrente.evRisultatoSi = 0
        elementoValutativoCorrente.evTesto = ""
        elementoValutativoCorrente.evtipo = ""
        elementoValutativoCorrente.evtitolo = ""

    End Sub

    ''' <summary>
    ''' Shows the current element on its tab and sets the navigation buttons. Indietro and Salva are
    ''' off at step 1, where there is no earlier step. Avanti starts disabled; on the single tab the
    ''' check box handlers re-enable it when a saved answer is restored, while the multiple tab
    ''' always enables it.
    ''' </summary>
    Private Sub MostraElementoValutativoCorrente()

        If valutazioneAssistita.progressivoElemento = 1 Then
            btnIndietro.Enabled = False
            btnSalva.Enabled = False
        Else
            btnIndietro.Enabled = True
            btnSalva.Enabled = True
        End If

        'Presenta Elemento valutativo di cui appena vengono riportati i contenuti nelle
        'apposite variabili corrente
        btnAvanti.Enabled = False

        If elementoValutativoCorrente.evtipo = "S" Then
            MostraElementoValutativoSingolo()
            ' chkSi gets focus first; if restoring a saved answer enabled Avanti, focus then moves
            ' on to Avanti.
            chkSi.Focus()
            'impostazione focus
            If btnAvanti.Enabled Then
                PanelBottom.TabIndex = 0
                btnAvanti.Focus()
            End If

            Exit Sub
        End If


        MostraElementoValutativoMultiplo()
        grdElementiMultipli.Focus()
        'impostazione focus
        If btnAvanti.Enabled Then
            PanelBottom.TabIndex = 0
            btnAvanti.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the element type, the same test used when the element was shown.
    ''' </summary>
    Private Sub GestioneAvanti()

        If elementoValutativoCorrente.evtipo = "S" Then
            GestioneAvantiSingolo()
            Exit Sub
        End If

        GestioneAvantiMultiplo()

    End Sub
    ''' <summary>
    ''' Steps back by one: the counter is lowered first, then the sequence row with the new number
    ''' is read for the element to show and deleted, so that step is answered again. Example: at
    ''' step 3 rows 1 and 2 exist; Indietro sets 2, reads row 2's evId, deletes row 2 and shows that
    ''' element, whose earlier answer returns from ArVAElementi.
    ''' </summary>
    Private Sub GestioneIndietro()
        Dim evId As Integer

        ' At step 1 the counter stays 1 and row 1, if any, is still read and removed; the button
        ' is disabled at that step.
        If valutazioneAssistita.progressivoElemento <= 1 Then
            'Non posso andare indietro oltre l'elemento 1
        Else
            valutazioneAssistita.progressivoElemento = valutazioneAssistita.progressivoElemento - 1
        End If
        ' Esegue procedimento 
        '------------------------------------------------------
        ' traccia "elemento da valutare" indietro di un passo
        ' cancella riga in sequenza che tracciava l'elemento 
        ' precedentemente valutato 
        '------------------------------------------------------
        evId = RecuperoEvIdSequenza()
        ' Operation 2 deletes by the current counter, so it must follow both the decrement and the
        ' read above.
        GestioneRecordSequenza(2, 0, 0, "", "", "")
        '---------------------------------------------------
        ImpostaDatiElementoValutativoCorrente(evId)
        MostraElementoValutativoCorrente()


    End Sub

    ''' <summary>
    ''' Reads the evId recorded at the current step number in the local sequence; a missing row or
    ''' an error gives 0.
    ''' </summary>
    Private Function RecuperoEvIdSequenza() As Integer
        Dim evId As Integer
        Dim riga As XLookUp.ValutazioneAssistitaSequenzaRow


        evId = 0

        Try
            riga = dsSequenza.ValutazioneAssistitaSequenza.FindBycomCodicevasNumero(ClassMain.ElementoSelezionato.eleComma, valutazioneAssistita.progressivoElemento)
            If Not riga Is Nothing Then
                'Riga trovata
                evId = riga.evId
            End If

        Catch eccez As Exception
            evId = 0
            Exit Function
        End Try

        Return evId

    End Function

    ''' <summary>
    ''' Maintains the local answer path keyed by current code and progressivoElemento. Operation 1
    ''' writes evId, result and the three comment strings into the row for the current step,
    ''' updating it if the step is answered again or adding it otherwise. Operation 2 deletes the
    ''' row for the current step. Other values do nothing, and errors are swallowed.
    ''' </summary>
    Private Sub GestioneRecordSequenza(ByVal tipoOperazione As Integer, ByVal evId As Integer, ByVal vasRisultato As Integer, ByVal vasCO As String, ByVal vasNC As String, ByVal vasNA As String)

        Dim riga As XLookUp.ValutazioneAssistitaSequenzaRow
        Dim nuovaRiga As XLookUp.ValutazioneAssistitaSequenzaRow

        Try
            ' Inserisce o Aggiorna (tipo operazione 1) record di sequenza 
            '-------------------------------------------------------------
            If tipoOperazione = 1 Then
                'Cerca se riga Evid - Progressivo
                riga = dsSequenza.ValutazioneAssistitaSequenza.FindBycomCodicevasNumero(ClassMain.ElementoSelezionato.eleComma, valutazioneAssistita.progressivoElemento)
                ' An existing row is overwritten in place, keeping its key and vasNumero.
                If Not riga Is Nothing Then
                    'Riga trovata
                    riga.evId = evId
                    riga.vasRisultato = vasRisultato
                    riga.vasCO = vasCO
                    riga.vasNC = vasNC
                    riga.vasNA = vasNA
                Else
                    'Riga non trovata
                    nuovaRiga = dsSequenza.ValutazioneAssistitaSequenza.NewValutazioneAssistitaSequenzaRow
                    nuovaRiga.comCodice = ClassMain.ElementoSelezionato.eleComma
                    nuovaRiga.evId = evId
                    nuovaRiga.vasNumero = valutazioneAssistita.progressivoElemento
                    nuovaRiga.vasRisultato = vasRisultato
                    nuovaRiga.vasCO = vasCO
                    nuovaRiga.vasNC = vasNC
                    nuovaRiga.vasNA = vasNA
                    dsSequenza.ValutazioneAssistitaSequenza.AddValutazioneAssistitaSequenzaRow(nuovaRiga)
                End If
            End If

            ' Cancella riga di sequenza usando valore corrente Progressivo
            '---------------------------------------------------------
            If tipoOperazione = 2 Then
                riga = dsSequenza.ValutazioneAssistitaSequenza.FindBycomCodicevasNumero(ClassMain.ElementoSelezionato.eleComma, valutazioneAssistita.progressivoElemento)
                ' A row added since the last AcceptChanges is removed outright by Delete rather
                ' than kept as a deleted row.
                If Not riga Is Nothing Then
                    'Se riga trovata, cancella
                    riga.Delete()
                End If
            End If
        Catch eccez As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Records in ArVAElementi the answer given to one element: 1 for yes and 2 for no in the
    ''' single case, or the outcome computed for a multiple element. The row is updated if present,
    ''' else added; it stays pending in dsSalvataggio until SalvaDatiVAComma runs, and
    ''' ImpostaSelezioneElementoValutativo reads it to restore ticks.
    ''' </summary>
    Private Sub GestioneRecordElementiValutativi(ByVal tipoOperazione As Integer, ByVal evId As Integer, ByVal risultato As Integer)

        Dim nuovaRiga As XSalvataggio.ArVAElementiRow
        Dim riga As XSalvataggio.ArVAElementiRow

        'Inserisce o aggiorna (tipo operazione 1) record dell'elemento valutativo
        'N.B. Non si prevede un operazione di cancellazione in questo contesto 
        '-------------------------------------------------------------------
        Try
            If tipoOperazione = 1 Then
                'Cerca Riga esistente
                riga = ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.FindBycomCodiceevId(ClassMain.ElementoSelezionato.eleComma, evId)
                If Not riga Is Nothing Then
                    'Riga trovata
                    riga.vaeRisultato = risultato
                Else
                    'Riga non trovata
                    nuovaRiga = ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.NewArVAElementiRow
                    nuovaRiga.comCodice = ClassMain.ElementoSelezionato.eleComma
                    nuovaRiga.evId = evId
                    nuovaRiga.vaeRisultato = risultato
                    ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.AddArVAElementiRow(nuovaRiga)
                End If
            End If
        Catch eccez As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Closes the evaluation when a destination is 0. The final element's answer is already in the
    ''' sequence, so the result and merged comments cover the whole path. The summary row is written
    ''' with state 1, the path and multiple answers are copied into dsSalvataggio, and only a
    ''' successful save closes the form; on failure it stays open with changes pending.
    ''' </summary>
    Private Sub GestoreFineValutazione()
        'Esegue operazioni di salvataggio dei dati di sequenza e aggiorna lo stato generale del comma 
        '-------------------------------------------------------------------------------------------
        Dim risultatovalutazione As Integer
        Dim comCO As String
        Dim comNC As String
        Dim comNA As String

        risultatovalutazione = CalcoloRisultatoTotale()

        '-------------------------------------------------------------------------------------------------------

        comCO = ""
        comNC = ""
        comNA = ""
        ' comCO, comNC and comNA start empty because UnioneCommentiTotali appends to them by
        ' reference.
        UnioneCommentiTotali(comCO, comNC, comNA)

        '-------------------------------------------------------------------------------------------------------

        'Imposta il record di valutazione assistita del comma
        GestioneRecordValutazioneAssistita(1, risultatovalutazione, 1, comCO, comNC, comNA)
        '-------------------------------------------------------
        TrasferimentoDatiSequenza()
        TrasferisciDatiRisposteMultiple()
        '-------------------------------------------------------------------------------------------------------
        Try
            ' SalvaDatiVAComma has already shown the error before rethrowing, so nothing more is
            ' shown here.
            SalvaDatiVAComma()
        Catch eccez As Exception
            Exit Sub
        End Try
        '-------------------------------------------------------------------------------------------------------
        flagannullachiusuraform = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Replaces ArVASequenza for the code with the current local path: existing rows are marked
    ''' deleted in reverse index order, then one row per local step is added with its evId and
    ''' vasNumero. The result and comment columns of the local rows are not copied.
    ''' </summary>
    Private Sub TrasferimentoDatiSequenza()
        'Crea record Sequenza su tabella ArVASequenza
        '--------------------------------------------------------

        Dim posizione As Integer
        Dim rigasequenza As XSalvataggio.ArVASequenzaRow
        Dim i As Integer
        Dim riga As XLookUp.ValutazioneAssistitaSequenzaRow
        Dim j As Integer

        Try
            'Cancella tutte le righe di ArVASequenza
            'Questo per allineare il contenuto della tabella a quella vista dall'utente
            posizione = ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Count - 1
            ' Reverse order, because deleting a row added since the last AcceptChanges removes it
            ' from the collection and would shift indexes still to be visited; loaded rows only
            ' change state and stay in place.
            For i = 0 To posizione
                rigasequenza = ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Item(posizione - i)
                If Not rigasequenza Is Nothing Then
                    rigasequenza.Delete()
                End If
            Next
            'Trasferisce le righe da ValutazioneAssistitaSequenza a ArVASequenza
            posizione = dsSequenza.ValutazioneAssistitaSequenza.Count - 1
            For j = 0 To posizione
                riga = dsSequenza.ValutazioneAssistitaSequenza.Item(j)
                If Not riga Is Nothing Then
                    rigasequenza = ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.NewArVASequenzaRow
                    rigasequenza.comCodice = ClassMain.ElementoSelezionato.eleComma
                    rigasequenza.evId = riga.evId
                    rigasequenza.vasNumero = riga.vasNumero
                    ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.AddArVASequenzaRow(rigasequenza)
                End If
            Next
        Catch eccez As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Writes the per-code summary row of the evaluation. Operation 1 sets state, result and the
    ''' three merged comments on the existing row or on a new one; operation 2 marks the row
    ''' deleted. Callers here pass state 1 on completion, and state 2 with result 0 and empty
    ''' comments on interruption.
    ''' </summary>
    Private Sub GestioneRecordValutazioneAssistita(ByVal tipoOperazione As Integer, ByVal risultatovalutazione As Integer, ByVal stato As Integer, ByVal comCO As String, ByVal comNC As String, ByVal comNA As String)
        'Inserisce/Aggiorna/Cancella (tipo operazione) record di valutazione assistita
        Dim nuovaRiga As XSalvataggio.ArValutazioneAssistitaRow
        Dim riga As XSalvataggio.ArValutazioneAssistitaRow

        'Nota: la tabella ArValutazioneAssistita memorizza il riepilogo della valutazione
        ' e i commenti raccolti durante la sequenza
        '-------------------------------------------------------------------

        Try

            If tipoOperazione = 1 Then
                'Cerca Riga esistente
                riga = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
                If Not riga Is Nothing Then
                    'Riga trovata
                    riga.araStato = stato
                    riga.araRisultato = risultatovalutazione
                    riga.araCO = comCO
                    riga.araNC = comNC
                    riga.araNA = comNA
                Else
                    'Riga non trovata
                    nuovaRiga = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.NewArValutazioneAssistitaRow
                    nuovaRiga.comCodice = ClassMain.ElementoSelezionato.eleComma
                    nuovaRiga.araStato = stato
                    nuovaRiga.araRisultato = risultatovalutazione
                    nuovaRiga.araCO = comCO
                    nuovaRiga.araNC = comNC
                    nuovaRiga.araNA = comNA
                    ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.AddArValutazioneAssistitaRow(nuovaRiga)
                End If
            End If

            ' Cancella riga di valutazione del comma corrente
            '---------------------------------------------------------

            If tipoOperazione = 2 Then
                riga = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
                If Not riga Is Nothing Then
                    'Se riga trovata, cancella
                    riga.Delete()
                End If
            End If

        Catch eccez As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Builds the three merged comment texts by walking the local path in table order and appending
    ''' each non-empty vasCO, vasNC and vasNA to its own string, separated by a blank line. Example:
    ''' CO values "A", "", "B" give "A", two line breaks, then "B". Returns 1 when the walk
    ''' completes and 0 on an error, keeping whatever was appended so far.
    ''' </summary>
    Private Function UnioneCommentiTotali(ByRef comCO As String, ByRef comNC As String, ByRef comNA As String) As Integer
        'Cerca quali dati sono stati inseriti e li unisce in una stringa complessiva

        Dim riga As XLookUp.ValutazioneAssistitaSequenzaRow
        Dim posizione As Integer
        Dim i As Integer
        Dim ris As Integer
        Dim Lco As String
        Dim Lnc As String
        Dim Lna As String

        ris = 0
        'Cerca se qualcosa è stato detto
        Try
            posizione = dsSequenza.ValutazioneAssistitaSequenza.Count - 1
            For i = 0 To posizione
                riga = dsSequenza.ValutazioneAssistitaSequenza.Item(i)

                If Not riga Is Nothing Then
                    'Preleva dati Commento da riga corr
                    Lco = ""
                    Lnc = ""
                    Lna = ""

                    If Not IsDBNull(riga.vasCO) Then
                        Lco = riga.vasCO
                    End If
                    If Not IsDBNull(riga.vasNC) Then
                        Lnc = riga.vasNC
                    End If
                    If Not IsDBNull(riga.vasNA) Then
                        Lna = riga.vasNA
                    End If

                    'Aggiunge i singoli contributi dei commenti alle stringhe complessive
                    If Lco <> "" Then
                        ' The first non-empty piece is taken as it is, so the merged text never
                        ' starts with separators.
                        If (comCO) <> "" Then
                            comCO = comCO & Environment.NewLine & Environment.NewLine & Lco
                        Else
                            comCO = Lco
                        End If
                    End If

                    If Lnc <> "" Then
                        If (comNC) <> "" Then
                            comNC = comNC & Environment.NewLine & Environment.NewLine & Lnc
                        Else
                            comNC = Lnc
                        End If
                    End If

                    If Lna <> "" Then
                        If (comNA) <> "" Then
                            comNA = comNA & Environment.NewLine & Environment.NewLine & Lna
                        Else
                            comNA = Lna
                        End If
                    End If

                End If

            Next

            ris = 1

        Catch eccez As Exception
            ris = 0
            Exit Function
        End Try

        Return ris

    End Function

    ''' <summary>
    ''' Reduces the path to one number according to which vasRisultato values appear, not how often.
    ''' Precedence: any 2 gives 3, else any 1 gives 2, else any 3 gives 1, else 0. Example: results
    ''' 0, 3, 1 give 2; results 3, 0 give 1. Values outside 0 to 3 are ignored.
    ''' </summary>
    Private Function CalcoloRisultatoTotale() As Integer
        'Calcola il risultato totale della Valutazione Assistita a partire dai risultati puntuali
        Dim riga As XLookUp.ValutazioneAssistitaSequenzaRow
        Dim posizione As Integer
        Dim i As Integer
        Dim ris As Integer
        Dim rigZero As Integer
        Dim rigUno As Integer
        Dim rigDue As Integer
        Dim rigTre As Integer

        ris = 0
        rigZero = 0
        rigUno = 0
        rigDue = 0
        rigTre = 0

        Try
            'Cerca i risultati delle risposte
            posizione = dsSequenza.ValutazioneAssistitaSequenza.Count - 1
            For i = 0 To posizione
                riga = dsSequenza.ValutazioneAssistitaSequenza.Item(i)

                If Not riga Is Nothing Then
                    'Preleva il risultato dalla riga corrente
                    Select Case riga.vasRisultato
                        Case 0
                            rigZero = 1
                        Case 1
                            rigUno = 1
                        Case 2
                            rigDue = 1
                        Case 3
                            rigTre = 1
                    End Select

                End If

            Next

            'Riepiloga le valutazioni parziali 
            If rigDue = 1 Then ris = 3
            ' The ris = 0 tests let the earlier rule win, which produces the precedence described
            ' above.
            If ris = 0 And rigUno = 1 Then ris = 2
            If ris = 0 And rigTre = 1 Then ris = 1

        Catch eccez As Exception
            ris = 0
            Exit Function
        End Try

        Return ris

    End Function

    ''' <summary>
    ''' After confirmation (default button No), saves an interrupted evaluation: the summary row
    ''' gets state 2, result 0 and empty comments, the stored path is deleted, and ArVAElementi
    ''' keeps the answers given so far. Multiple-answer ticks held in dsSequenza are not copied to
    ''' ArVARisposte on this path.
    ''' </summary>
    Private Sub GestioneSalvaInterrompiValutazione()
        Dim msgTipo As MessageBoxButtons
        Dim msgRis As DialogResult
        Dim posizione As Integer
        Dim rigasequenza As XSalvataggio.ArVASequenzaRow
        Dim i As Integer

        ' Prepara messaggio che evidenzia la perdita di dati a seguito della memorizzazione della valutazione assistita 


        msgTipo = MessageBoxButtons.YesNo
        msgRis = MessageBox.Show(Me, _
               "Salvando la valutazione assistita, verranno annullati i commenti del comma. Confermare il salvataggio dei dati della Valutazione Assistita?", _
                ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                msgTipo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2)

        If msgRis = DialogResult.No Then
            Exit Sub
        End If


        Try

            'Salva la valutazione come incompleta, senza risultato e senza commenti
            GestioneRecordValutazioneAssistita(1, 0, 2, "", "", "")
            'Le righe devono essere cancellate in ordine inverso
            posizione = ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Count - 1
            For i = 0 To posizione
                rigasequenza = ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Item(posizione - i)
                If Not rigasequenza Is Nothing Then
                    rigasequenza.Delete()
                End If
            Next

            ' A save error has already been shown, and it leaves the form open because the
            ' exception skips the Close.
            SalvaDatiVAComma()
            flagannullachiusuraform = False
            Me.Close()

        Catch eccez As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' After confirmation, marks every loaded row of the four evaluation tables for the code as
    ''' deleted and saves; SalvaDatiVAComma may still insert or change the summary row according to
    ''' the preference.
    ''' </summary>
    Private Sub GestioneAzzeraValutazione()
        'Cancella tutti i dati con la valutazione del comma, gli elementi valutativi, risposte e sequenze
        Dim posizione As Integer
        Dim rigavalutazioni As XSalvataggio.ArValutazioneAssistitaRow
        Dim i As Integer
        Dim rigaelementi As XSalvataggio.ArVAElementiRow
        Dim rigarisposte As XSalvataggio.ArVARisposteRow
        Dim rigasequenza As XSalvataggio.ArVASequenzaRow
        Dim msgTipo As MessageBoxButtons
        Dim msgRis As DialogResult

        posizione = 0

        ' Prepara messaggio che conferma l'azzeramento
        msgTipo = MessageBoxButtons.YesNo
        msgRis = MessageBox.Show(Me, _
               "Confermare l'azzeramento dei dati della Valutazione Assistita?", _
                ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                msgTipo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2)

        If msgRis = DialogResult.No Then
            Exit Sub
        End If

        Try

            ' Cancella i dati esistenti, se esistono 
            'Le righe devono essere cancellate in ordine inverso
            'ArValutazioneAssistita
            posizione = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Count - 1
            ' Same reverse walk as elsewhere: rows added in this session disappear on Delete,
            ' while loaded rows become deleted rows that Update sends.
            For i = 0 To posizione

                rigavalutazioni = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Item(posizione - i)

                If Not rigavalutazioni Is Nothing Then
                    'Se riga trovata, cancella
                    rigavalutazioni.Delete()
                End If

            Next
            ' ArVAElementi
            posizione = ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.Count - 1
            For i = 0 To posizione

                rigaelementi = ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.Item(posizione - i)

                If Not rigaelementi Is Nothing Then
                    'Se riga trovata, cancella
                    rigaelementi.Delete()
                End If

            Next

            'ArvaRisposte
            posizione = ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Count - 1
            For i = 0 To posizione

                rigarisposte = ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Item(posizione - i)

                If Not rigarisposte Is Nothing Then
                    'Se riga trovata, cancella
                    rigarisposte.Delete()
                End If

            Next

            'ArvaSequenza
            posizione = ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Count - 1
            For i = 0 To posizione

                rigasequenza = ClassMain.dlSalvataggio.dsSalvataggio.ArVASequenza.Item(posizione - i)

                If Not rigasequenza Is Nothing Then
                    'Se riga trovata, cancella
                    rigasequenza.Delete()
                End If

            Next

            SalvaDatiVAComma()
            flagannullachiusuraform = False
            Me.Close()

        Catch eccez As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Handles Avanti for a yes/no element. With exactly one box ticked it picks the yes or no
    ''' result code and comment, records the step in the local path and in ArVAElementi, then either
    ''' loads the destination element and advances the counter, or ends the evaluation when the
    ''' destination is 0.
    ''' </summary>
    Private Sub GestioneAvantiSingolo()
        Dim commentoViaOrizzontale As String
        Dim commentoViaVerticale As String
        Dim commentoPopupRisultati As String
        Dim elementoValutazioneRisultatoAperturaRiga As Integer
        Dim evId As Integer
        'Se non ci sta nè il check Si nè il check No, allora esce
        '--------------------------------------------------------
        If chkSi.Checked = False And chkNo.Checked = False Then
            Exit Sub
        End If

        'Se ci stanno sia il check Si sia il check No, allora esce
        '---------------------------------------------------------
        If chkSi.Checked = True And chkNo.Checked = True Then
            Exit Sub
        End If

        'Se si sta valutando un elemento singolo

        'Predispone variabili di ausilio 
        commentoViaOrizzontale = ""
        commentoViaVerticale = ""
        commentoPopupRisultati = ""


        If chkSi.Checked Then

            ' Result code 1, 2 or 3 puts the comment into the first, second or third comment
            ' argument, stored as vasCO, vasNC or vasNA; 0 stores the code with no comment.
            Select Case elementoValutativoCorrente.evRisultatoSi
                Case 0    'Nulla deve essere fatto
                Case 1
                    commentoViaOrizzontale = elementoValutativoCorrente.evCommentoSi
                Case 2
                    commentoViaVerticale = elementoValutativoCorrente.evCommentoSi
                Case 3
                    commentoPopupRisultati = elementoValutativoCorrente.evCommentoSi
            End Select

            ' Gestione Record di sequenza 
            GestioneRecordSequenza(1, elementoValutativoCorrente.evid, elementoValutativoCorrente.evRisultatoSi, commentoViaOrizzontale, commentoViaVerticale, commentoPopupRisultati)
        Else

            Select Case elementoValutativoCorrente.evRisultatoNo
                Case 0    'Nulla deve essere fatto
                Case 1
                    commentoViaOrizzontale = elementoValutativoCorrente.evCommentoNo
                Case 2
                    commentoViaVerticale = elementoValutativoCorrente.evCommentoNo
                Case 3
                    commentoPopupRisultati = elementoValutativoCorrente.evCommentoNo
            End Select

            ' Gestione Record di sequenza 
            GestioneRecordSequenza(1, elementoValutativoCorrente.evid, elementoValutativoCorrente.evRisultatoNo, commentoViaOrizzontale, commentoViaVerticale, commentoPopupRisultati)
        End If

        'Gestisce record relativo alla tabella che traccia la singola risposta

        elementoValutazioneRisultatoAperturaRiga = 0
        ' ArVAElementi stores 1 for yes and 2 for no, independently of the element's result codes.
        If chkSi.Checked = True Then elementoValutazioneRisultatoAperturaRiga = 1
        If chkNo.Checked = True Then elementoValutazioneRisultatoAperturaRiga = 2
        GestioneRecordElementiValutativi(1, elementoValutativoCorrente.evid, elementoValutazioneRisultatoAperturaRiga)

        'Gestisce salto ad elemento successivo 
        If chkSi.Checked Then
            If elementoValutativoCorrente.evDestinazioneSi <> 0 Then
                evId = elementoValutativoCorrente.evDestinazioneSi
                ImpostaDatiElementoValutativoCorrente(evId)
                ' The step row was written under the old counter, so incrementing afterwards makes
                ' the next answer land on a new row; it is raised before showing so the caption
                ' and buttons use the new step.
                valutazioneAssistita.progressivoElemento = valutazioneAssistita.progressivoElemento + 1
                MostraElementoValutativoCorrente()
            Else
                GestoreFineValutazione()
            End If
        Else
            If elementoValutativoCorrente.evDestinazioneNo <> 0 Then
                evId = elementoValutativoCorrente.evDestinazioneNo
                ImpostaDatiElementoValutativoCorrente(evId)
                valutazioneAssistita.progressivoElemento = valutazioneAssistita.progressivoElemento + 1
                MostraElementoValutativoCorrente()
            Else
                GestoreFineValutazione()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the single tab and clears both boxes, whose handlers then disable Avanti; it then
    ''' restores any saved answer before swapping the visible tab.
    ''' </summary>
    Private Sub MostraElementoValutativoSingolo()

        Me.utcValutazioneAssistita.Tabs.Item("singola").Text = "Domanda " + valutazioneAssistita.progressivoElemento.ToString
        txtTitoloSingola.Text = elementoValutativoCorrente.evtitolo
        txtTestoSingola.Text = elementoValutativoCorrente.evTesto

        ' Imposta valori iniziali 
        chkSi.Checked = False
        chkNo.Checked = False

        ' Must follow the clearing above; otherwise the clearing would undo a restored saved
        ' answer.
        ImpostaSelezioneElementoValutativo()

        'Attiva la TabPage Singola e nasconde la TabPage Multipla
        '---------------------------------------------------------
        Me.utcValutazioneAssistita.Tabs.Item("multipla").Visible = False
        Me.utcValutazioneAssistita.Tabs.Item("singola").Visible = True

    End Sub

    ''' <summary>
    ''' Restores the tick from ArVAElementi for the current element: 1 ticks yes, 2 ticks no, and
    ''' anything else leaves both clear. Ticking fires the handlers, which enable Avanti.
    ''' </summary>
    Private Sub ImpostaSelezioneElementoValutativo()
        'Se esiste, legge dati salvati da quelli memorizzati
        '-----------------------------------------------------

        Dim vaeRiga As XSalvataggio.ArVAElementiRow

        Try
            vaeRiga = ClassMain.dlSalvataggio.dsSalvataggio.ArVAElementi.FindBycomCodiceevId(ClassMain.ElementoSelezionato.eleComma, elementoValutativoCorrente.evid)
            If Not vaeRiga Is Nothing Then
                If vaeRiga.vaeRisultato = 1 Then
                    chkSi.Checked = True
                End If
                If vaeRiga.vaeRisultato = 2 Then
                    chkNo.Checked = True
                End If
            End If
        Catch eccez As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Normalises a result list of space-separated groups of comma-separated integers by sorting
    ''' each group ascending while keeping the group order. Example: "3,1 5,2,4" becomes "1,3
    ''' 2,4,5". An empty input gives an empty result, and any piece that does not convert to an
    ''' integer, such as one produced by two adjacent spaces, makes the whole result empty.
    ''' </summary>
    Private Function RicreaListaRisultatiOrdinata(ByVal risultatiOriginali As String) As String

        'Pone in ordine le sequenze dei valori contenuti nella colonna dei Risultati
        '----------------------------------------------------------------------------
        Dim elelist() As String
        Dim elencorisultati As String
        Dim i As Integer
        Dim risultatiestratti() As String
        Dim risultatiTmp() As Int32
        Dim j As Integer
        Dim risultati As String

        Dim risultatoVariabile As String = ""

        Try
            If risultatiOriginali <> "" Then
                elelist = risultatiOriginali.Split(" "c)
                For i = 0 To elelist.Length - 1
                    elencorisultati = elelist(i)
                    risultatiestratti = elencorisultati.Split(","c)
                    ReDim risultatiTmp(risultatiestratti.Length - 1)
                    For j = 0 To risultatiestratti.Length - 1
                        risultatiTmp(j) = CType(risultatiestratti(j), Integer)
                    Next
                    ' The sort is numeric, so "10,9" becomes "9,10", matching the ascending rmId
                    ' order of the ticked answers it is compared with.
                    Array.Sort(risultatiTmp)
                    risultati = ""
                    elelist(i) = ""
                    For j = 0 To risultatiTmp.Length - 1
                        elelist(i) = elelist(i) & risultatiTmp(j).ToString
                        If j <> risultatiTmp.Length - 1 Then
                            elelist(i) = elelist(i) & ","
                        End If
                    Next
                Next
                ' Groups are rejoined with single spaces; GestioneAvantiMultiplo pads the result
                ' with a space on each side so every group is space-delimited.
                For j = 0 To elelist.Length - 1
                    risultatoVariabile = risultatoVariabile & elelist(j).ToString
                    If j <> elelist.Length - 1 Then risultatoVariabile = risultatoVariabile & " "
                Next
            End If

        Catch eccez As Exception
            risultatoVariabile = ""
        End Try

        Return risultatoVariabile

    End Function
    ''' <summary>
    ''' Handles Avanti for a multiple element. At least one answer of the current element must be
    ''' ticked; otherwise a message is shown and nothing advances. Each multiple element with ticks
    ''' is then judged: its ticked rmIds, in ascending order, must equal one whole group of its
    ''' emRisultati. Any mismatch makes the outcome 2, otherwise it is 1, and the outcome picks the
    ''' destination as yes or no does for a single element.
    ''' </summary>
    Private Sub GestioneAvantiMultiplo()
        Dim commentoPopupRisultati As String
        Dim elementoValutazioneRisultatoAperturaRiga As Integer
        Dim statoRispostaMultipla As Boolean
        Dim evId As Integer
        Dim risposteAffermative As String
        Dim risposteNegative As String
        Dim emIdCorr As Integer
        Dim sRisultati As String
        Dim sRisultatiOrdinata As String
        Dim evValSito As String
        Dim i, j As Integer
        Dim msgTipo As MessageBoxButtons
        Dim msgRis As DialogResult
        '------------------------------------------------------------------------------------------------
        ' Nel caso la conferma a proseguire non venga rilasciata esce dalla funzione senza intraprendere
        ' nessuna opzione di forwarding o salvataggio relativo all'elemento multiplo
        '------------------------------------------------------------------------------------------------
        statoRispostaMultipla = VerificaConfermaAvanzamentoElementoMultiplo()

        If statoRispostaMultipla = False Then
            'Deve esserci almeno una risposta selezionata dall'utente

            msgTipo = MessageBoxButtons.OK
            msgRis = MessageBox.Show(Me, _
                   "Per proseguire è necessario rispondere ad almeno un quesito.", _
                    ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                    msgTipo, _
                    MessageBoxIcon.Exclamation, _
                    MessageBoxDefaultButton.Button1)

            Exit Sub
        End If
        '-----------------------------------------------------------------------------------------------
        'Predispone variabili di ausilio 

        risposteAffermative = ""
        risposteNegative = ""
        commentoPopupRisultati = ""
        elementoValutazioneRisultatoAperturaRiga = 0
        '----------------------------------------------------

        For i = 0 To dvEm.Count - 1
            ' emId of each row in the grid's view, which lists the current element's multiple
            ' elements in emOrdine order.
            emIdCorr = CInt(dvEm.Item(i).Item("emId"))
            evValSito = "comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "' and evId = '" & elementoValutativoCorrente.evid.ToString & "' and emId = '" & emIdCorr.ToString & "' and varStato = " & "true"
            ' Only the ticked answers of this multiple element, sorted by rmId so they can be
            ' compared with the sorted groups; reassigning dvRm here does not rebind the answer
            ' grid.
            dvRm = New DataView(dsSequenza.Tables("VARisposteMultiple"), evValSito, "rmId", DataViewRowState.CurrentRows)
            If dvRm.Count <> 0 Then
                ' Example: emRisultati "3,1 2" becomes " 1,3 2 "; ticked rmIds 1 and 3 give "1,3",
                ' and " 1,3 " is found, so the element matches. A tick on 1 alone gives " 1 ",
                ' which is not found, so it is a mismatch.
                sRisultatiOrdinata = " " & RicreaListaRisultatiOrdinata(CStr(dvEm.Item(i).Item("emRisultati"))) & " "
                sRisultati = ""
                For j = 0 To dvRm.Count - 1
                    sRisultati = sRisultati & CStr(dvRm.Item(j).Item("rmId"))
                    If (j <> dvRm.Count - 1) Then sRisultati = sRisultati & ","
                Next
                If (sRisultatiOrdinata.IndexOf(" " & sRisultati & " ") >= 0) Then
                    ' A mismatch is sticky: once the outcome is 2, later matches do not set it
                    ' back to 1.
                    If elementoValutazioneRisultatoAperturaRiga <> 2 Then elementoValutazioneRisultatoAperturaRiga = 1
                    risposteAffermative = risposteAffermative & Environment.NewLine & CStr(dvEm.Item(i).Item("emTitolo")) & Environment.NewLine & Environment.NewLine
                    For j = 0 To dvRm.Count - 1
                        risposteAffermative = risposteAffermative & "-" & CStr(dvRm.Item(j).Item("rmTitolo")) & Environment.NewLine
                    Next
                Else
                    ' Mismatched elements are listed, with the titles of their ticked answers, in
                    ' the negative comment text.
                    elementoValutazioneRisultatoAperturaRiga = 2
                    risposteNegative = risposteNegative & Environment.NewLine & CStr(dvEm.Item(i).Item("emTitolo")) & Environment.NewLine & Environment.NewLine
                    For j = 0 To dvRm.Count - 1
                        risposteNegative = risposteNegative & "-" & CStr(dvRm.Item(j).Item("rmTitolo")) & Environment.NewLine
                    Next
                End If
            End If
        Next
        ' The element's yes or no comment is placed before a list only when that list has entries;
        ' the affirmative text goes to vasCO and the negative to vasNC, while vasNA stays empty
        ' for multiple elements.
        If (risposteAffermative <> "") Then
            risposteAffermative = elementoValutativoCorrente.evCommentoSi & Environment.NewLine & risposteAffermative
        End If

        If (risposteNegative <> "") Then
            risposteNegative = elementoValutativoCorrente.evCommentoNo & Environment.NewLine & risposteNegative
        End If
        ' risultati da gestire 
        '---------------------------------------------------------
        ' Gestione Record di sequenza 
        Call GestioneRecordSequenza(1, elementoValutativoCorrente.evid, elementoValutazioneRisultatoAperturaRiga, risposteAffermative, risposteNegative, commentoPopupRisultati)

        'Gestisce record relativo alla tabella che traccia la singola risposta
        Call GestioneRecordElementiValutativi(1, elementoValutativoCorrente.evid, elementoValutazioneRisultatoAperturaRiga)

        'Gestisce salto ad elemento successivo 
        If elementoValutazioneRisultatoAperturaRiga = 1 Then
            ' Outcome 1 follows the yes destination and any other outcome the no destination; in
            ' each case a destination of 0 ends the evaluation.
            If elementoValutativoCorrente.evDestinazioneSi <> 0 Then
                evId = elementoValutativoCorrente.evDestinazioneSi
                ImpostaDatiElementoValutativoCorrente(evId)
                valutazioneAssistita.progressivoElemento = valutazioneAssistita.progressivoElemento + 1
                MostraElementoValutativoCorrente()
            Else
                GestoreFineValutazione()
            End If
        Else
            If elementoValutativoCorrente.evDestinazioneNo <> 0 Then
                evId = elementoValutativoCorrente.evDestinazioneNo
                ImpostaDatiElementoValutativoCorrente(evId)
                valutazioneAssistita.progressivoElemento = valutazioneAssistita.progressivoElemento + 1
                MostraElementoValutativoCorrente()
            Else
                GestoreFineValutazione()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds the multiple-element grid to the current element's rows from the local
    ''' VAElementiMultipli table in emOrdine order, selects the first row so its answers appear,
    ''' enables Avanti and shows the multiple tab.
    ''' </summary>
    Private Sub MostraElementoValutativoMultiplo()
        ' la prima sezione si occupa di agganciare alla struttura DataSet in locale i dati relativi agli elementi multipli


        Dim dv As DataView
        Dim riga As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim stringafiltro As String

        Me.utcValutazioneAssistita.Tabs.Item("multipla").Text = "Domanda " + valutazioneAssistita.progressivoElemento.ToString
        txtTitoloMultipla.Text = elementoValutativoCorrente.evtitolo

        ' Seleziona i dati in locale cui agganciare la griglia Elementi Multipli
        stringafiltro = "comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "' and evId = '" & elementoValutativoCorrente.evid.ToString & "'"
        dv = New DataView(dsSequenza.Tables("VAElementiMultipli"), stringafiltro, "emOrdine", DataViewRowState.CurrentRows)

        ' Definisce il dataview per la presentazione della griglia Elementi Multipli
        dvEm = dv
        grdElementiMultipli.DataSource = dvEm

        ' With no rows nothing is selected, and the answer grid stays bound to whatever it showed
        ' before.
        If grdElementiMultipli.Rows.Count > 0 Then
            'Recupero la prima riga della griglia ed uso il riferimento per poterla rendere attiva selezionata 
            riga = grdElementiMultipli.Rows.Item(0)
            grdElementiMultipli.ActiveRow = riga
            riga.Selected = True
        End If

        'La funzione prepara la griglia Risposte Multiple ricavando la relativa informazione
        AggiornaGrigliaRisposteMultiple()

        '-----------------------------------------------------------------------------------
        btnAvanti.Enabled = True
        Me.utcValutazioneAssistita.Tabs.Item("singola").Visible = False
        Me.utcValutazioneAssistita.Tabs.Item("multipla").Visible = True


    End Sub

    ''' <summary>
    ''' Rebinds the answer grid to the answers of the one selected multiple element, ordered by
    ''' rmOrdine. With no row or several rows selected, or an emId of 0, the grid is left as it was.
    ''' Edits made through the grid go to VARisposteMultiple in dsSequenza, the table that Avanti
    ''' reads.
    ''' </summary>
    Private Sub AggiornaGrigliaRisposteMultiple()
        Dim emIdCorr As Integer
        Dim evValSito As String
        Dim dv As DataView

        emIdCorr = 0

        'Questa procedura visualizza Le risposte da abbinare all'Elemento Multiplo selezionato
        'Cerca chiave primaria del record su griglia (elementi multipli) riga selezionata (dovrebbe essere al massimo 1)
        Dim selectedRows As Infragistics.Win.UltraWinGrid.SelectedRowsCollection = Me.grdElementiMultipli.Selected.Rows

        If selectedRows.Count = 1 Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = selectedRows(0)
            grdElementiMultipli.ActiveRow = row
            emIdCorr = CType(row.Cells("emId").Value, Integer)
        End If

        'Riempie secondo DataView la griglia delle risposte multiple sulla base dell'elemento multiplo corrente
        If emIdCorr <> 0 Then
            evValSito = "comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "' and evId = '" & elementoValutativoCorrente.evid.ToString & "' and emId = '" & emIdCorr.ToString & "'"
            dv = New DataView(dsSequenza.Tables("VARisposteMultiple"), evValSito, "rmOrdine", DataViewRowState.CurrentRows)
            dvRm = dv
            grdRisposteMultiple.DataSource = dvRm
        End If


    End Sub

    ''' <summary>
    ''' Copies the multiple-element definitions for the current code from dsModulo into the local
    ''' VAElementiMultipli table, clearing it first, so the grids work on a private copy.
    ''' </summary>
    Private Sub CaricaDatiElementiMultipli()
        'Carica i dati degli elementi valutativi multipli del comma 
        Dim dv As DataView
        Dim espressione As String
        Dim i As Integer
        Dim riga As XLookUp.VAElementiMultipliRow


        'Questa UNA TANTUM carica la tabella dsSequenza(VAElementiMultipli) estraendo i dati dalla tabella
        'del Data Set in memoria di dlModulo.dsModulo("ElementiMultipli")

        dsSequenza.VAElementiMultipli.Clear()

        espressione = "comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "'"
        dv = New DataView(ClassMain.dlModulo.dsModulo.Tables("ElementiMultipli"), espressione, "comCodice, evId, emOrdine", DataViewRowState.CurrentRows)

        For i = 0 To dv.Count - 1
            riga = dsSequenza.VAElementiMultipli.NewVAElementiMultipliRow
            riga.comCodice = CStr(dv.Item(i).Item("comCodice"))
            riga.evId = CInt(dv.Item(i).Item("evId"))
            riga.emId = CInt(dv.Item(i).Item("emId"))
            riga.emOrdine = CInt(dv.Item(i).Item("emOrdine"))
            riga.emRisultati = CStr(dv.Item(i).Item("emRisultati"))
            riga.emTitolo = CStr(dv.Item(i).Item("emTitolo"))
            dsSequenza.VAElementiMultipli.AddVAElementiMultipliRow(riga)
        Next


    End Sub
    ''' <summary>
    ''' Copies the answer definitions for the current code into the local VARisposteMultiple table
    ''' with every varStato False, then ticks each one that has a saved ArVARisposte row with a
    ''' non-zero varStato. It depends on CaricaDatiVAComma having filled ArVARisposte for the same
    ''' code.
    ''' </summary>
    Private Sub CaricaDatiRisposteMultiple()
        'Considera la possibilità che vi sia un ramo di selezione delle risposte multiple
        Dim dv As DataView
        Dim espressione As String
        Dim i As Integer
        Dim rispostamultiplacorrente As XLookUp.VARisposteMultipleRow
        Dim rispostamultiplaraffronto As XLookUp.VARisposteMultipleRow
        Dim rigarispostemultipledatabase As XSalvataggio.ArVARisposteRow


        'Questa UNA TANTUM carica la tabella dsSequenza(VARispostemultiple) estraendo i dati dalla tabella
        'del Data Set in memoria di dlModulo.dsModulo("RisposteMultiple")
        dsSequenza.VARisposteMultiple.Clear()
        espressione = "comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "'"
        dv = New DataView(ClassMain.dlModulo.dsModulo.Tables("RisposteMultiple"), espressione, "comCodice, evId, emId, rmOrdine", DataViewRowState.CurrentRows)

        For i = 0 To dv.Count - 1
            rispostamultiplacorrente = dsSequenza.VARisposteMultiple.NewVARisposteMultipleRow
            rispostamultiplacorrente.comCodice = CStr(dv.Item(i).Item("comCodice"))
            rispostamultiplacorrente.evId = CInt(dv.Item(i).Item("evId"))
            rispostamultiplacorrente.emId = CInt(dv.Item(i).Item("emId"))
            rispostamultiplacorrente.rmId = CInt(dv.Item(i).Item("rmId"))
            rispostamultiplacorrente.rmOrdine = CInt(dv.Item(i).Item("rmOrdine"))
            rispostamultiplacorrente.rmTitolo = CStr(dv.Item(i).Item("rmTitolo"))
            ' Every answer starts unticked; the saved state below is the only source of initial
            ' ticks.
            rispostamultiplacorrente.varStato = False
            dsSequenza.VARisposteMultiple.AddVARisposteMultipleRow(rispostamultiplacorrente)
        Next

        'Cerca quali elementi multipli sono da pre selezionare come già selezionati nella tabella dsSequenza(VARispostemultiple)
        For i = 0 To ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Count - 1
            ' Saved rows whose key matches no local definition are skipped.
            rigarispostemultipledatabase = ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.Item(i)
            rispostamultiplaraffronto = dsSequenza.VARisposteMultiple.FindByrmIdemIdevIdcomCodice(rigarispostemultipledatabase.rmId, rigarispostemultipledatabase.emId, rigarispostemultipledatabase.evId, rigarispostemultipledatabase.comCodice)
            If Not rispostamultiplaraffronto Is Nothing Then
                'Verifica lo stato
                If rigarispostemultipledatabase.varStato <> 0 Then
                    rispostamultiplaraffronto.varStato = True
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Aligns ArVARisposte with the local ticks for every answer definition of the code, not only
    ''' those on the final path. A ticked answer gets varStato 1, updating a stored row or adding
    ''' one; an unticked answer with a stored row has that row marked deleted; unticked answers with
    ''' no row are left alone.
    ''' </summary>
    Private Sub TrasferisciDatiRisposteMultiple()
        ' Allinea la tabella ArVARisposte (dlSalvataggio) rispetto
        ' a VARisposteMultiple (in locale)
        Dim righevarisposteattuali As XSalvataggio.ArVARisposteRow
        Dim rigaelementomultiploattuale As XLookUp.VARisposteMultipleRow
        Dim posizione As Integer
        Dim j As Integer
        Dim arvarisposteraffronto As XSalvataggio.ArVARisposteRow


        'Nota 
        'Cancella le risposte non selezionate e inserisce le risposte selezionate
        'non ancora presenti sul lato salvataggio

        posizione = dsSequenza.VARisposteMultiple.Count - 1
        For j = 0 To dsSequenza.VARisposteMultiple.Count - 1
            'Cerca le righe 
            rigaelementomultiploattuale = dsSequenza.VARisposteMultiple.Item(posizione - j)
            arvarisposteraffronto = ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.FindBycomCodiceemIdevIdrmId(rigaelementomultiploattuale.comCodice, rigaelementomultiploattuale.emId, rigaelementomultiploattuale.evId, rigaelementomultiploattuale.rmId)
            If Not arvarisposteraffronto Is Nothing Then
                'La riga esiste su ArVARisposte
                If rigaelementomultiploattuale.varStato Then
                    'Se deve esistere, verifica il valore selezionato 
                    If arvarisposteraffronto.varStato = 0 Then
                        ' A stored row that is already non-zero is left untouched, so it is not
                        ' marked modified.
                        arvarisposteraffronto.varStato = 1
                    End If
                Else
                    'Se non deve esistere, la cancella 
                    arvarisposteraffronto.Delete()
                End If
            Else
                'Se la riga non esiste verifica se si debba inserire
                If rigaelementomultiploattuale.varStato Then
                    'Aggiunge tutte e sole le righe per cui l'utente ha operato una scelta affermativa 
                    righevarisposteattuali = ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.NewArVARisposteRow
                    righevarisposteattuali.comCodice = rigaelementomultiploattuale.comCodice
                    righevarisposteattuali.evId = rigaelementomultiploattuale.evId
                    righevarisposteattuali.emId = rigaelementomultiploattuale.emId
                    righevarisposteattuali.rmId = rigaelementomultiploattuale.rmId
                    righevarisposteattuali.varStato = 1
                    ClassMain.dlSalvataggio.dsSalvataggio.ArVARisposte.AddArVARisposteRow(righevarisposteattuali)
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' True when any answer of the current element, across all its multiple elements, is ticked in
    ''' the local table; GestioneAvantiMultiplo uses it to refuse recording a step with nothing
    ''' ticked.
    ''' </summary>
    Private Function VerificaConfermaAvanzamentoElementoMultiplo() As Boolean
        'La funzione determina se almeno una risposta, relativa all'elemento valutativo corrente, è spuntata

        Dim evValSito As String
        Dim dv As DataView


        VerificaConfermaAvanzamentoElementoMultiplo = False

        'Cerca le risposte selezionate dell'elemento valutativo corrente

        evValSito = "comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "' and evId = '" & elementoValutativoCorrente.evid.ToString & "' and varStato = " & "true"
        dv = New DataView(dsSequenza.Tables("VARisposteMultiple"), evValSito, "rmOrdine", DataViewRowState.CurrentRows)

        If dv.Count <> 0 Then
            VerificaConfermaAvanzamentoElementoMultiplo = True
        End If

    End Function

End Class
