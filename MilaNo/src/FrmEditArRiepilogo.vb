''' <summary>
''' Edits the summary record of the currently selected element, keyed by
''' ClassMain.ElementoSelezionato.eleComma, and shows its assisted-evaluation outcome as read-only
''' text. On load it fills the in-memory lookup dataset dsStatoRisultato and binds both combos to
''' it. It then reads the matching ArRiepilogo and ArValutazioneAssistita rows to preset the
''' controls and fill the list view. OK calls SalvaDati, which updates or inserts the ArRiepilogo
''' row in the shared dataset, sends that table through its data adapter and closes the form. Cancel
''' closes without touching the dataset.
''' </summary>
Public Class FrmEditArRiepilogo

    ''' <summary>
    ''' Starts True and is cleared on the first focus of the tab control, so focus is moved to
    ''' cboStato only that once and later focus changes are left alone.
    ''' </summary>
    Dim flagprimofocus As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub FrmEditArRiepilogo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the combos must be bound to their lookup tables before
        ' SelezionaComboStatoRisultato assigns their Value, so that the codes it sets match rows
        ' in the bound lists.
        Call PopolaComboStatoRisultato()
        Call SelezionaComboStatoRisultato()
    End Sub

    ''' <summary>
    ''' Any exception raised while moving focus is caught and ignored, so it never reaches the user.
    ''' </summary>
    Private Sub utcEditArRiepilogo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditArRiepilogo.GotFocus

        Try

            If flagprimofocus Then
                flagprimofocus = False
                cboStato.Focus()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Call SalvaDati()
    End Sub

    ''' <summary>
    ''' The result combo can be changed only while the force-result box is checked;
    ''' SelezionaComboStatoRisultato applies the same pairing directly when loading.
    ''' </summary>
    Private Sub chkForzaRisultato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkForzaRisultato.CheckedChanged
        If chkForzaRisultato.Checked Then
            cboRisultato.Enabled = True
        Else
            cboRisultato.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stored codes outside the known values fall back to 0. For example, arrStato 5 selects code 0
    ''' ("Da Valutare") and arrRisultato 7 selects code 0 (the blank entry). When the element has no
    ''' saved row yet, every control is reset to these defaults.
    ''' </summary>
    Private Sub SelezionaComboStatoRisultato()

        Dim rigaRiepiloghi As XSalvataggio.ArRiepilogoRow

        ' FindBycomCodice looks the row up by comCodice and returns Nothing when this element has
        ' no summary row yet.
        rigaRiepiloghi = ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)

        If rigaRiepiloghi IsNot Nothing Then

            Select Case rigaRiepiloghi.arrStato
                Case 1
                    cboStato.Value = 1
                Case 2
                    cboStato.Value = 2
                Case Else
                    cboStato.Value = 0
            End Select

            Select Case rigaRiepiloghi.arrRisultato
                Case 1
                    cboRisultato.Value = 1
                Case 2
                    cboRisultato.Value = 2
                Case 3
                    cboRisultato.Value = 3
                Case 4
                    cboRisultato.Value = 4
                Case Else
                    cboRisultato.Value = 0
            End Select

            ' Flags are stored as integers and only exactly 1 counts as checked; any other value,
            ' such as 0 or 2, leaves the box unchecked.
            If rigaRiepiloghi.arrForzatura = 1 Then
                chkForzaRisultato.Checked = True
                cboRisultato.Enabled = True
            Else
                chkForzaRisultato.Checked = False
                cboRisultato.Enabled = False
            End If

            If rigaRiepiloghi.arrEsclusioneVA = 1 Then
                chkEscludiCommentiValutazioneAssistita.Checked = True
            Else
                chkEscludiCommentiValutazioneAssistita.Checked = False
            End If

            ' Clear on a ListView removes columns as well as items, so a single header-less column
            ' is added again, sized to the control width minus 22.
            lsvStatoRisultatoValutazioneAssistita.Clear()

            lsvStatoRisultatoValutazioneAssistita.Columns.Add("", lsvStatoRisultatoValutazioneAssistita.Width - 22, HorizontalAlignment.Left)

            Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem("Stato: Non Eseguita")

            lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)


        Else

            cboStato.Value = 0
            cboRisultato.Value = 0
            chkForzaRisultato.Checked = False
            cboRisultato.Enabled = False
            chkEscludiCommentiValutazioneAssistita.Checked = False

            lsvStatoRisultatoValutazioneAssistita.Clear()

            lsvStatoRisultatoValutazioneAssistita.Columns.Add("", lsvStatoRisultatoValutazioneAssistita.Width - 22, HorizontalAlignment.Left)

            Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem("Stato: Non Eseguita")

            lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)

        End If

        'valutazione assistita
        Dim rigaVASalvata As XSalvataggio.ArValutazioneAssistitaRow
        Dim StatoIstanzaDaInserireVA As Integer = 0
        Dim RisultatoIstanzaDainserireVA As Integer = 0

        ' This row is read independently of the summary row. When it is missing, both codes stay
        ' 0, which yields "Stato: Non Eseguita" and no result line.
        rigaVASalvata = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)

        If rigaVASalvata IsNot Nothing Then
            StatoIstanzaDaInserireVA = rigaVASalvata.araStato
            RisultatoIstanzaDainserireVA = rigaVASalvata.araRisultato
        End If

        ' The list is rebuilt here whatever branch ran above, so the placeholder item added there
        ' is replaced. The final content is the stato line plus a result line only for result
        ' codes 1 to 4.
        lsvStatoRisultatoValutazioneAssistita.Clear()

        lsvStatoRisultatoValutazioneAssistita.Columns.Add("", lsvStatoRisultatoValutazioneAssistita.Width - 22, HorizontalAlignment.Left)

        ' Select Case 0 with Case 0 always runs its single branch; it acts only as a block that
        ' scopes the local declarations inside it.
        Select Case 0
            Case 0
                'Stato va.
                Dim StatoIstanzaVA As String
                StatoIstanzaVA = "Stato: "
                ' Stato codes 1 and 2 get their own text; 0 and any other value show "Non
                ' Eseguita".
                Select Case StatoIstanzaDaInserireVA
                    Case 1
                        StatoIstanzaVA &= "Eseguita"
                        Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem(StatoIstanzaVA)
                        lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)
                    Case 2
                        StatoIstanzaVA &= "Da Completare"
                        Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem(StatoIstanzaVA)
                        lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)
                    Case Else
                        StatoIstanzaVA &= "Non Eseguita"
                        Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem(StatoIstanzaVA)
                        lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)
                End Select

                'risultato 
                Dim RisultatoIstanzaVA As String
                RisultatoIstanzaVA = "Risultato: "
                ' Result codes outside 1 to 4, including 0, add no line, so the list then holds
                ' only the stato line.
                Select Case RisultatoIstanzaDainserireVA
                    Case 1
                        RisultatoIstanzaVA &= "Non Applicabile"
                        Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem(RisultatoIstanzaVA)
                        lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)
                    Case 2
                        RisultatoIstanzaVA &= "Conforme"
                        Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem(RisultatoIstanzaVA)
                        lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)
                    Case 3
                        RisultatoIstanzaVA &= "Non Conforme"
                        Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem(RisultatoIstanzaVA)
                        lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)
                    Case 4
                        RisultatoIstanzaVA &= "Applicabile"
                        Dim nuovaVoceStatoValutazioneAssistita As New ListViewItem(RisultatoIstanzaVA)
                        lsvStatoRisultatoValutazioneAssistita.Items.Add(nuovaVoceStatoValutazioneAssistita)
                End Select

        End Select

        Exit Sub

    End Sub

    ''' <summary>
    ''' Builds the lookup rows in memory: Stato codes 0 to 2 and Risultato codes 0 to 3, where
    ''' Risultato code 0 has a single-space description so it shows as blank.
    ''' </summary>
    Private Sub PopolaComboStatoRisultato()

        Select Case 0
            Case 0
                'Stato
                Dim rowStato As XLookUp.StatoRow
                rowStato = dsStatoRisultato.Stato.NewStatoRow
                rowStato.staCodice = 0
                rowStato.staDescrizione = "Da Valutare"
                dsStatoRisultato.Stato.AddStatoRow(rowStato)
        End Select

        Select Case 0
            Case 0
                'Stato
                Dim rowStato As XLookUp.StatoRow
                rowStato = dsStatoRisultato.Stato.NewStatoRow
                rowStato.staCodice = 1
                rowStato.staDescrizione = "Valutato"
                dsStatoRisultato.Stato.AddStatoRow(rowStato)
        End Select

        Select Case 0
            Case 0
                'Stato
                Dim rowStato As XLookUp.StatoRow
                rowStato = dsStatoRisultato.Stato.NewStatoRow
                rowStato.staCodice = 2
                rowStato.staDescrizione = "Da Completare"
                dsStatoRisultato.Stato.AddStatoRow(rowStato)
        End Select

        Select Case 0
            Case 0
                'Risultato
                Dim rowRisultato As XLookUp.RisultatoRow
                rowRisultato = dsStatoRisultato.Risultato.NewRisultatoRow
                rowRisultato.risCodice = 0
                rowRisultato.risDescrizione = " "
                dsStatoRisultato.Risultato.AddRisultatoRow(rowRisultato)
        End Select

        Select Case 0
            Case 0
                'Risultato
                Dim rowRisultato As XLookUp.RisultatoRow
                rowRisultato = dsStatoRisultato.Risultato.NewRisultatoRow
                rowRisultato.risCodice = 1
                rowRisultato.risDescrizione = "Non Applicabile"
                dsStatoRisultato.Risultato.AddRisultatoRow(rowRisultato)
        End Select

        Select Case 0
            Case 0
                'Risultato
                Dim rowRisultato As XLookUp.RisultatoRow
                rowRisultato = dsStatoRisultato.Risultato.NewRisultatoRow
                rowRisultato.risCodice = 2
                rowRisultato.risDescrizione = "Conforme"
                dsStatoRisultato.Risultato.AddRisultatoRow(rowRisultato)
        End Select

        Select Case 0
            Case 0
                'Risultato
                Dim rowRisultato As XLookUp.RisultatoRow
                rowRisultato = dsStatoRisultato.Risultato.NewRisultatoRow
                rowRisultato.risCodice = 3
                rowRisultato.risDescrizione = "Non Conforme"
                dsStatoRisultato.Risultato.AddRisultatoRow(rowRisultato)
        End Select

        ' ValueMember is the code column, so cboStato.Value reads and writes the integer code.
        ' That is what SelezionaComboStatoRisultato assigns and what SalvaDati converts with CInt.
        cboStato.DataSource = dsStatoRisultato
        cboStato.DataMember = "Stato"
        cboStato.ValueMember = "staCodice"
        cboStato.DisplayMember = "staDescrizione"

        cboRisultato.DataSource = dsStatoRisultato
        cboRisultato.DataMember = "Risultato"
        cboRisultato.ValueMember = "risCodice"
        cboRisultato.DisplayMember = "risDescrizione"

    End Sub

    ''' <summary>
    ''' Runs for each dropdown row and compares the code as a string after CStr. For example,
    ''' staCodice 2 becomes "2" and gets image index 2.
    ''' </summary>
    Private Sub cboStato_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles cboStato.InitializeRow
        'stato da valutare
        If CStr(e.Row.Cells("staCodice").Value) = "0" Then
            e.Row.Appearance.Image = 0
        End If
        'stato valutato
        If CStr(e.Row.Cells("staCodice").Value) = "1" Then
            e.Row.Appearance.Image = 1
        End If
        'stato da completare
        If CStr(e.Row.Cells("staCodice").Value) = "2" Then
            e.Row.Appearance.Image = 2
        End If
    End Sub

    ''' <summary>
    ''' Result code 0, the blank entry, gets no image. Codes 2 and 4 both use image index 4.
    ''' </summary>
    Private Sub cboRisultato_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles cboRisultato.InitializeRow
        'risultato non applicabile
        If CStr(e.Row.Cells("risCodice").Value) = "1" Then
            e.Row.Appearance.Image = 3
        End If
        'risultato conforme
        If CStr(e.Row.Cells("risCodice").Value) = "2" Then
            e.Row.Appearance.Image = 4
        End If
        'risultato non conforme
        If CStr(e.Row.Cells("risCodice").Value) = "3" Then
            e.Row.Appearance.Image = 5
        End If
        'risultato applicabile
        If CStr(e.Row.Cells("risCodice").Value) = "4" Then
            e.Row.Appearance.Image = 4
        End If
    End Sub

    ''' <summary>
    ''' rigaSalvata keeps the row this save touched, whether existing or new, so the Catch block can
    ''' roll back just that row.
    ''' </summary>
    Private Sub SalvaDati()
        Dim rigaSalvata As XSalvataggio.ArRiepilogoRow = Nothing
        Try
            Dim chkForzatura As Integer = 0
            Dim chkEscludiCommentiValutazioneAssistita_ As Integer = 0

            ' Checkbox states become 0 or 1, the same encoding that SelezionaComboStatoRisultato
            ' reads back.
            If chkForzaRisultato.Checked Then
                chkForzatura = 1
            Else
                chkForzatura = 0
            End If
            If chkEscludiCommentiValutazioneAssistita.Checked Then
                chkEscludiCommentiValutazioneAssistita_ = 1
            Else
                chkEscludiCommentiValutazioneAssistita_ = 0
            End If

            Dim rigaRiepiloghi As XSalvataggio.ArRiepilogoRow

            rigaRiepiloghi = ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
            rigaSalvata = rigaRiepiloghi

            'se esiste già una riga di rispsota a tale domanda,e i dati cambiati che ho inserito sono diversi allora aggiorno.
            If rigaRiepiloghi IsNot Nothing Then

                ' CInt of a combo Value that is Nothing gives 0, so an empty selection is saved as
                ' code 0. Each field is compared first and assigned only when it differs.
                If CInt(cboStato.Value) <> rigaRiepiloghi.arrStato Then
                    rigaRiepiloghi.arrStato = CInt(cboStato.Value)
                End If

                If CInt(cboRisultato.Value) <> rigaRiepiloghi.arrRisultato Then
                    rigaRiepiloghi.arrRisultato = CInt(cboRisultato.Value)
                End If

                If chkForzatura <> rigaRiepiloghi.arrForzatura Then
                    rigaRiepiloghi.arrForzatura = chkForzatura
                End If

                If chkEscludiCommentiValutazioneAssistita_ <> rigaRiepiloghi.arrEsclusioneVA Then
                    rigaRiepiloghi.arrEsclusioneVA = chkEscludiCommentiValutazioneAssistita_
                End If

            End If
            'se non la trova allora creo la riga nella tabella delle risposte in memoria per la domanda corrente.
            If rigaRiepiloghi Is Nothing Then
                ' The new row takes comCodice from the selected element, so a later
                ' FindBycomCodice for the same element finds it instead of creating another one.
                Dim riga As XSalvataggio.ArRiepilogoRow = ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.NewArRiepilogoRow

                riga.comCodice = ClassMain.ElementoSelezionato.eleComma

                riga.arrStato = CInt(cboStato.Value)

                riga.arrRisultato = CInt(cboRisultato.Value)

                riga.arrForzatura = chkForzatura

                riga.arrEsclusioneVA = chkEscludiCommentiValutazioneAssistita_

                'aggiungo la riga alla tabella degli stati in memoria
                ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.AddArRiepilogoRow(riga)
                rigaSalvata = riga
            End If

            'alla fine eseguo l'aggiornamento della tabella sul database che mi memorizza gli stati,i risultati e le modifiche.
            ClassMain.dlSalvataggio.daArRiepilogo.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo)
            ' AcceptChanges runs only after Update succeeds, so saved rows go back to Unchanged
            ' and are not sent again. If Update throws, this line and Close are skipped and the
            ' edit is undone in the dataset.
            ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.AcceptChanges()
            ' Reached only when Update and AcceptChanges succeed; on failure the form stays open
            ' so the user can retry or cancel.
            Me.Close()
        Catch ex As Exception
            ' RejectChanges restores the original values of an existing row, while a row that was
            ' newly added is removed from the table again. The full exception text is then shown
            ' with the application name as the title.
            If Not rigaSalvata Is Nothing Then rigaSalvata.RejectChanges()
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class
