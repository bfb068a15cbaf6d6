' Event handlers and helpers for the form that edits one criticality entry. On load the form sizes
' and places itself from user preferences, sets fonts, decides whether the SIL/PL button is shown,
' fills the lookup combos and only then calls CaricaDati. Each of the eight risk combos (In and
' Out sets) triggers the same full recalculation: the In grid, then the Out grid, then the merge
' of the In text into the Out grid. State shared across the methods lives in form fields such as
' abilitatoSILPL, flagprimofocus, labelIN, coloreIN, labelOUT and coloreOUT. Saving only happens
' after ControllaDati accepts the input.
Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class FrmEditArCriticita
    Inherits System.Windows.Forms.Form

#Region " flag per controllare il primo focus "
#End Region

#Region "Variabili per la gestione della Grafica Classe"
#End Region

#Region "Controlli del form"

#End Region

#Region "Load del form "
    ''' <summary>
    ''' Order matters here: the combos must have their lookup tables bound before CaricaDati runs,
    ''' and the SIL/PL flag must be computed before the button's visibility is set from it.
    ''' </summary>
    Private Sub FrmEditArCriticita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LastFont As Font

        'resize del form secondo preferenze
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        ' Size is computed first so that the positioning calls below receive the new Width and
        ' Height rather than the designer values.
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 0)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        'aggiornamento dei font per l'utente
        LastFont = ClassMain.CreaFontdaPreferenze()
        ' One Font instance from the preferences is assigned to all five text boxes, so they
        ' always share the same typeface and size.
        Me.txtPericolo.Font = LastFont
        Me.txtLocazionePericolo.Font = LastFont
        Me.txtMisureDiSicurezza.Font = LastFont
        Me.txtCommenti.Font = LastFont
        Me.txtRischiResiduiCommento.Font = LastFont

        'controllo se abilitato SIL PL
        ControlloAbilitazioneSILPL()
        ' abilitatoSILPL is left False by ControlloAbilitazioneSILPL on any missing setting or
        ' error, so the button is hidden by default.
        If abilitatoSILPL = True Then
            Me.btnSILPL.Visible = True
        Else
            Me.btnSILPL.Visible = False
        End If

        'Popolazione delle combo di Criticità
        PopolaComboCriticita()

        CaricaDati()

    End Sub

#End Region

#Region " Eventi controllo form"

    ''' <summary>
    ''' One-shot redirect: the first time the tab control gets focus, focus moves to cboFasiDiVita
    ''' with the caret at the start and no text selected. Later focus events do nothing because the
    ''' flag is cleared first.
    ''' </summary>
    Private Sub utcEditCriticitaeAr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditCriticitaeAr.GotFocus
        Try
            ' Clearing the flag before calling Focus keeps a re-entrant GotFocus from repeating
            ' the redirect.
            If flagprimofocus = True Then
                flagprimofocus = False
                Me.cboFasiDiVita.Focus()
                Me.cboFasiDiVita.SelectionStart = 0
                Me.cboFasiDiVita.SelectionLength = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands the current labelIN to the SIL/PL dialog through the shared application state, shows
    ''' the dialog modally and disposes it once it closes. Any error is swallowed, so a failure
    ''' leaves the edit form open and unchanged.
    ''' </summary>
    Private Sub btnSILPL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSILPL.Click
        Try
            ' Must be set before the dialog is created, because the dialog can only see this value
            ' through ClassMain.AppStato. labelIN is empty after ResetGraficoClasseIn.
            ClassMain.AppStato.silpllabelIN = labelIN
            Dim f As New FrmEditSilPl
            f.ShowDialog()
            f.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only a result of exactly 1 from ControllaDati leads to SalvaDati. Any other value does
    ''' nothing here, so the form stays open for correction.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If ControllaDati() = 1 Then
            SalvaDati()
        End If
    End Sub

    ''' <summary>
    ''' Each of the eight risk combos (gravity, frequency, probability and avoidability, In and Out)
    ''' triggers a full recalculation of both grids, not just the side that changed.
    ''' </summary>
    Private Sub cboGravitaIn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGravitaIn.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    Private Sub cboFrequenzaIn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFrequenzaIn.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    Private Sub cboProbabilitaIn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProbabilitaIn.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    Private Sub cboEvitabilitaIn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEvitabilitaIn.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    Private Sub cboGravitaOut_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGravitaOut.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    Private Sub cboFrequenzaOut_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFrequenzaOut.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    Private Sub cboProbabilitaOut_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProbabilitaOut.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    Private Sub cboEvitabilitaOut_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEvitabilitaOut.ValueChanged
        CalcolaGraficoClasse()
    End Sub

    ''' <summary>
    ''' The minus and plus buttons delegate straight to EliminaPersoneEsposte and
    ''' AggiungiPersoneEsposte.
    ''' </summary>
    Private Sub btnPEMeno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPEMeno.Click
        EliminaPersoneEsposte()
    End Sub

    Private Sub btnPEPiu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPEPiu.Click
        AggiungiPersoneEsposte()
    End Sub

#End Region

    ''' <summary>
    ''' Fills the six lookup tables of dsCriticita in code and binds eight combos to four of them.
    ''' Rows are appended without clearing the tables first, so this should run once per form
    ''' instance. Load calls it once, before CaricaDati.
    ''' </summary>
    Private Sub PopolaComboCriticita()
        ' evento is fixed at 0, so every If block below runs.
        Dim evento As Integer = 0

        ' pericoli = 0 1 2 3 4 5 6 7 8 9 T
        If evento = 0 Then
            Dim dr As XLookUp.PericoliRow
            ' Codes 0 to 10. Code 0 gets only the "0 - " prefix as an empty choice, and code 10 is
            ' the combination of hazards 1 to 9. Each description is built as the code plus " - "
            ' plus the text, e.g. i = 3 gives "3 - Termico".
            For i As Integer = 0 To 10
                dr = dsCriticita.Pericoli.NewPericoliRow
                dr.perCodice = i
                Select Case i
                    Case 0
                        dr.perDescrizione = i.ToString + " - "
                    Case 1
                        dr.perDescrizione = i.ToString + " - Meccanico"
                    Case 2
                        dr.perDescrizione = i.ToString + " - Elettrico"
                    Case 3
                        dr.perDescrizione = i.ToString + " - Termico"
                    Case 4
                        dr.perDescrizione = i.ToString + " - Rumore"
                    Case 5
                        dr.perDescrizione = i.ToString + " - Vibrazioni"
                    Case 6
                        dr.perDescrizione = i.ToString + " - Radiazioni"
                    Case 7
                        dr.perDescrizione = i.ToString + " - Materiali/Sostanze"
                    Case 8
                        dr.perDescrizione = i.ToString + " - Ergonomia"
                    Case 9
                        dr.perDescrizione = i.ToString + " - Ambientale"
                    Case 10
                        dr.perDescrizione = i.ToString + " - Combinazione dei pericoli da 1 a 9"
                End Select
                dsCriticita.Pericoli.AddPericoliRow(dr)
            Next
        End If

        ' gravita = 0 1 2 3 4
        If evento = 0 Then
            ' Gravity codes 0 to 4 are contiguous, with 0 as an empty placeholder.
            Dim dr As XLookUp.GravitaRow
            dr = dsCriticita.Gravita.NewGravitaRow
            dr.graCodice = 0
            dr.graDescrizione = "0 - "
            dsCriticita.Gravita.AddGravitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.GravitaRow
            dr = dsCriticita.Gravita.NewGravitaRow
            dr.graCodice = 1
            dr.graDescrizione = "1 - Reversibile, pronto soccorso"
            dsCriticita.Gravita.AddGravitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.GravitaRow
            dr = dsCriticita.Gravita.NewGravitaRow
            dr.graCodice = 2
            dr.graDescrizione = "2 - Reversibile, cure mediche"
            dsCriticita.Gravita.AddGravitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.GravitaRow
            dr = dsCriticita.Gravita.NewGravitaRow
            dr.graCodice = 3
            dr.graDescrizione = "3 - Permanente, perdita di dita"
            dsCriticita.Gravita.AddGravitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.GravitaRow
            dr = dsCriticita.Gravita.NewGravitaRow
            dr.graCodice = 4
            dr.graDescrizione = "4 - Morte, perdita di un occhio o di un braccio"
            dsCriticita.Gravita.AddGravitaRow(dr)
        End If

        ' frequenza = 0 2 3 4 5
        If evento = 0 Then
            ' Frequency has no code 1: the valid codes are 0, 2, 3, 4 and 5, and the descriptions
            ' are the bare numbers.
            Dim dr As XLookUp.FrequenzaRow
            dr = dsCriticita.Frequenza.NewFrequenzaRow
            dr.freCodice = 0
            dr.freDescrizione = "0"
            dsCriticita.Frequenza.AddFrequenzaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.FrequenzaRow
            dr = dsCriticita.Frequenza.NewFrequenzaRow
            dr.freCodice = 2
            dr.freDescrizione = "2"
            dsCriticita.Frequenza.AddFrequenzaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.FrequenzaRow
            dr = dsCriticita.Frequenza.NewFrequenzaRow
            dr.freCodice = 3
            dr.freDescrizione = "3"
            dsCriticita.Frequenza.AddFrequenzaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.FrequenzaRow
            dr = dsCriticita.Frequenza.NewFrequenzaRow
            dr.freCodice = 4
            dr.freDescrizione = "4"
            dsCriticita.Frequenza.AddFrequenzaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.FrequenzaRow
            dr = dsCriticita.Frequenza.NewFrequenzaRow
            dr.freCodice = 5
            dr.freDescrizione = "5"
            dsCriticita.Frequenza.AddFrequenzaRow(dr)
        End If

        ' probabilita = 0 1 2 3 4 5
        If evento = 0 Then
            ' Probability codes 0 to 5 are contiguous, with 0 as an empty placeholder.
            Dim dr As XLookUp.ProbabilitaRow
            dr = dsCriticita.Probabilita.NewProbabilitaRow
            dr.proCodice = 0
            dr.proDescrizione = "0 - "
            dsCriticita.Probabilita.AddProbabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.ProbabilitaRow
            dr = dsCriticita.Probabilita.NewProbabilitaRow
            dr.proCodice = 1
            dr.proDescrizione = "1 - Trascurabile"
            dsCriticita.Probabilita.AddProbabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.ProbabilitaRow
            dr = dsCriticita.Probabilita.NewProbabilitaRow
            dr.proCodice = 2
            dr.proDescrizione = "2 - Raro"
            dsCriticita.Probabilita.AddProbabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.ProbabilitaRow
            dr = dsCriticita.Probabilita.NewProbabilitaRow
            dr.proCodice = 3
            dr.proDescrizione = "3 - Possibile"
            dsCriticita.Probabilita.AddProbabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.ProbabilitaRow
            dr = dsCriticita.Probabilita.NewProbabilitaRow
            dr.proCodice = 4
            dr.proDescrizione = "4 - Probabile"
            dsCriticita.Probabilita.AddProbabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.ProbabilitaRow
            dr = dsCriticita.Probabilita.NewProbabilitaRow
            dr.proCodice = 5
            dr.proDescrizione = "5 - Comune"
            dsCriticita.Probabilita.AddProbabilitaRow(dr)
        End If

        ' evitabilita = 0 1 3 5
        If evento = 0 Then
            ' Avoidability skips 2 and 4: the valid codes are 0, 1, 3 and 5.
            Dim dr As XLookUp.EvitabilitaRow
            dr = dsCriticita.Evitabilita.NewEvitabilitaRow
            dr.eviCodice = 0
            dr.eviDescrizione = "0 - "
            dsCriticita.Evitabilita.AddEvitabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.EvitabilitaRow
            dr = dsCriticita.Evitabilita.NewEvitabilitaRow
            dr.eviCodice = 1
            dr.eviDescrizione = "1 - Probabile"
            dsCriticita.Evitabilita.AddEvitabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.EvitabilitaRow
            dr = dsCriticita.Evitabilita.NewEvitabilitaRow
            dr.eviCodice = 3
            dr.eviDescrizione = "3 - Possibile"
            dsCriticita.Evitabilita.AddEvitabilitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.EvitabilitaRow
            dr = dsCriticita.Evitabilita.NewEvitabilitaRow
            dr.eviCodice = 5
            dr.eviDescrizione = "5 - Impossibile"
            dsCriticita.Evitabilita.AddEvitabilitaRow(dr)
        End If

        ' tipologia criticità = 0 1 2 3
        If evento = 0 Then
            ' The type-of-criticality table is filled here, but no combo in this method is bound
            ' to it.
            Dim dr As XLookUp.TipologiaCriticitaRow
            dr = dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            dr.tipCodice = 0
            dr.tipDescrizione = " "
            dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.TipologiaCriticitaRow
            dr = dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            dr.tipCodice = 1
            dr.tipDescrizione = "Determinazione pre-rischio"
            dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.TipologiaCriticitaRow
            dr = dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            dr.tipCodice = 2
            dr.tipDescrizione = "Determinazione rischio intermedio"
            dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(dr)
        End If
        If evento = 0 Then
            Dim dr As XLookUp.TipologiaCriticitaRow
            dr = dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            dr.tipCodice = 3
            dr.tipDescrizione = "Seguito alla determinazione di rischio"
            dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(dr)
        End If

        ' popolamento delle combo
        Me.cboPerNo.DataSource = dsCriticita.Pericoli
        Me.cboPerNo.ValueMember = "perCodice"
        Me.cboPerNo.DisplayMember = "perDescrizione"

        Me.cboGravitaIn.DataSource = dsCriticita.Gravita
        Me.cboGravitaIn.ValueMember = "graCodice"
        Me.cboGravitaIn.DisplayMember = "graDescrizione"

        Me.cboFrequenzaIn.DataSource = dsCriticita.Frequenza
        Me.cboFrequenzaIn.ValueMember = "freCodice"
        Me.cboFrequenzaIn.DisplayMember = "freDescrizione"

        Me.cboProbabilitaIn.DataSource = dsCriticita.Probabilita
        Me.cboProbabilitaIn.ValueMember = "proCodice"
        Me.cboProbabilitaIn.DisplayMember = "proDescrizione"

        Me.cboEvitabilitaIn.DataSource = dsCriticita.Evitabilita
        Me.cboEvitabilitaIn.ValueMember = "eviCodice"
        Me.cboEvitabilitaIn.DisplayMember = "eviDescrizione"

        ' The Out combos are bound to the very same DataTable objects as the In combos, so both
        ' sides always offer identical choices.
        Me.cboGravitaOut.DataSource = dsCriticita.Gravita
        Me.cboGravitaOut.ValueMember = "graCodice"
        Me.cboGravitaOut.DisplayMember = "graDescrizione"

        Me.cboFrequenzaOut.DataSource = dsCriticita.Frequenza
        Me.cboFrequenzaOut.ValueMember = "freCodice"
        Me.cboFrequenzaOut.DisplayMember = "freDescrizione"

        Me.cboProbabilitaOut.DataSource = dsCriticita.Probabilita
        Me.cboProbabilitaOut.ValueMember = "proCodice"
        Me.cboProbabilitaOut.DisplayMember = "proDescrizione"

        Me.cboEvitabilitaOut.DataSource = dsCriticita.Evitabilita
        Me.cboEvitabilitaOut.ValueMember = "eviCodice"
        Me.cboEvitabilitaOut.DisplayMember = "eviDescrizione"


    End Sub

    ''' <summary>
    ''' Checking the sufficient box unchecks the insufficient one. Unchecking either box never
    ''' checks the other, so both may end up unchecked.
    ''' </summary>
    Private Sub chkMisuraSufficiente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMisuraSufficiente.CheckedChanged
        Try
            If Me.chkMisuraSufficiente.Checked = True Then
                ' Setting the other box to False fires its CheckedChanged, but that handler acts
                ' only on True, so the two handlers cannot loop.
                Me.chkMisuraInsufficiente.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: checking the insufficient box clears the sufficient one.
    ''' </summary>
    Private Sub chkMisuraInsufficiente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMisuraInsufficiente.CheckedChanged
        Try
            If Me.chkMisuraInsufficiente.Checked = True Then
                Me.chkMisuraSufficiente.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets abilitatoSILPL to True only when the selected element's eleComma equals one entry of
    ''' the comma-separated PAR_SILPL module variable. For example, varValore "A,B" with eleComma
    ''' "B" enables it.
    ''' </summary>
    Private Sub ControlloAbilitazioneSILPL()
        Dim elementiSILPL As String
        Dim vettoreSILPL() As String
        Dim i As Integer

        Try
            ' Starts False so that a missing variable, a non-matching list or an exception all
            ' leave the feature disabled.
            abilitatoSILPL = False

            'recupero la lista di abilitazione
            Dim var As XModulo.VariabiliRow = ClassMain.dlModulo.dsModulo.Variabili.FindByvarVariabile("PAR_SILPL")
            If var IsNot Nothing Then
                elementiSILPL = var.varValore
                ' Split on commas only: entries are not trimmed, so "A, B" yields " B", which does
                ' not match "B".
                vettoreSILPL = elementiSILPL.Split(","c)

                'scorro la lista
                For i = 0 To vettoreSILPL.Length - 1
                    ' Comparison is exact and case-sensitive. The loop does not stop at the first
                    ' match, but any match is enough to set the flag.
                    If ClassMain.ElementoSelezionato.eleComma = vettoreSILPL(i) Then
                        abilitatoSILPL = True
                    End If
                Next
            End If


        Catch ex As Exception
            abilitatoSILPL = False
        End Try

    End Sub
    ''' <summary>
    ''' Clears both grids and their derived values, In first and Out second.
    ''' </summary>
    Private Sub ResetGraficoClasse()
        'reset variabili
        ResetGraficoClasseIn()
        ResetGraficoClasseOut()
    End Sub
    ''' <summary>
    ''' Blanks the 20 In-grid labels (four rows, five columns) and resets labelIN, coloreIN,
    ''' descrizioneSIL and descrizionePL, which labelIN in turn feeds to the SIL/PL dialog.
    ''' </summary>
    Private Sub ResetGraficoClasseIn()
        'reset variabili
        Me.in_lbl1_34.Text = ""
        Me.in_lbl1_57.Text = ""
        Me.in_lbl1_810.Text = ""
        Me.in_lbl1_1113.Text = ""
        Me.in_lbl1_1415.Text = ""
        Me.in_lbl2_34.Text = ""
        Me.in_lbl2_57.Text = ""
        Me.in_lbl2_810.Text = ""
        Me.in_lbl2_1113.Text = ""
        Me.in_lbl2_1415.Text = ""
        Me.in_lbl3_34.Text = ""
        Me.in_lbl3_57.Text = ""
        Me.in_lbl3_810.Text = ""
        Me.in_lbl3_1113.Text = ""
        Me.in_lbl3_1415.Text = ""
        Me.in_lbl4_34.Text = ""
        Me.in_lbl4_57.Text = ""
        Me.in_lbl4_810.Text = ""
        Me.in_lbl4_1113.Text = ""
        Me.in_lbl4_1415.Text = ""

        labelIN = ""
        coloreIN = ""
        descrizioneSIL = ""
        descrizionePL = ""

    End Sub
    ''' <summary>
    ''' Blanks the 20 Out-grid labels and resets labelOUT and coloreOUT. The SIL and PL descriptions
    ''' are cleared only by the In reset.
    ''' </summary>
    Private Sub ResetGraficoClasseOut()
        'reset variabili
        Me.out_lbl1_34.Text = ""
        Me.out_lbl1_57.Text = ""
        Me.out_lbl1_810.Text = ""
        Me.out_lbl1_1113.Text = ""
        Me.out_lbl1_1415.Text = ""
        Me.out_lbl2_34.Text = ""
        Me.out_lbl2_57.Text = ""
        Me.out_lbl2_810.Text = ""
        Me.out_lbl2_1113.Text = ""
        Me.out_lbl2_1415.Text = ""
        Me.out_lbl3_34.Text = ""
        Me.out_lbl3_57.Text = ""
        Me.out_lbl3_810.Text = ""
        Me.out_lbl3_1113.Text = ""
        Me.out_lbl3_1415.Text = ""
        Me.out_lbl4_34.Text = ""
        Me.out_lbl4_57.Text = ""
        Me.out_lbl4_810.Text = ""
        Me.out_lbl4_1113.Text = ""
        Me.out_lbl4_1415.Text = ""

        labelOUT = ""
        coloreOUT = ""
    End Sub

    ''' <summary>
    ''' Order is required: both grids must be recomputed before the merge reads their label text.
    ''' </summary>
    Private Sub CalcolaGraficoClasse()
        CalcolaGraficoClasseIn()
        CalcolaGraficoClasseOut()
        MergeVisualizzazioneGraficiInOut()
    End Sub

    ''' <summary>
    ''' Each Out label becomes the In label's text followed by its own, so one Out grid shows both
    ''' marks. For example, In "X" and Out "Y" in the same cell give "XY". Running the merge twice
    ''' without recomputing would prepend the In text again.
    ''' </summary>
    Private Sub MergeVisualizzazioneGraficiInOut()
        Me.out_lbl1_34.Text = Me.in_lbl1_34.Text + Me.out_lbl1_34.Text
        Me.out_lbl1_57.Text = Me.in_lbl1_57.Text + Me.out_lbl1_57.Text
        Me.out_lbl1_810.Text = Me.in_lbl1_810.Text + Me.out_lbl1_810.Text
        Me.out_lbl1_1113.Text = Me.in_lbl1_1113.Text + Me.out_lbl1_1113.Text
        Me.out_lbl1_1415.Text = Me.in_lbl1_1415.Text + Me.out_lbl1_1415.Text
        Me.out_lbl2_34.Text = Me.in_lbl2_34.Text + Me.out_lbl2_34.Text
        Me.out_lbl2_57.Text = Me.in_lbl2_57.Text + Me.out_lbl2_57.Text
        Me.out_lbl2_810.Text = Me.in_lbl2_810.Text + Me.out_lbl2_810.Text
        Me.out_lbl2_1113.Text = Me.in_lbl2_1113.Text + Me.out_lbl2_1113.Text
        Me.out_lbl2_1415.Text = Me.in_lbl2_1415.Text + Me.out_lbl2_1415.Text
        Me.out_lbl3_34.Text = Me.in_lbl3_34.Text + Me.out_lbl3_34.Text
        Me.out_lbl3_57.Text = Me.in_lbl3_57.Text + Me.out_lbl3_57.Text
        Me.out_lbl3_810.Text = Me.in_lbl3_810.Text + Me.out_lbl3_810.Text
        Me.out_lbl3_1113.Text = Me.in_lbl3_1113.Text + Me.out_lbl3_1113.Text
        Me.out_lbl3_1415.Text = Me.in_lbl3_1415.Text + Me.out_lbl3_1415.Text
        Me.out_lbl4_34.Text = Me.in_lbl4_34.Text + Me.out_lbl4_34.Text
        Me.out_lbl4_57.Text = Me.in_lbl4_57.Text + Me.out_lbl4_57.Text
        Me.out_lbl4_810.Text = Me.in_lbl4_810.Text + Me.out_lbl4_810.Text
        Me.out_lbl4_1113.Text = Me.in_lbl4_1113.Text + Me.out_lbl4_1113.Text
        Me.out_lbl4_1415.Text = Me.in_lbl4_1415.Text + Me.out_lbl4_1415.Text
    End Sub

End Class
