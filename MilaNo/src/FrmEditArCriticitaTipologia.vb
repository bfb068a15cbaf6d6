''' <summary>
''' Lets the user choose a criticality type for the currently selected element and stores it in the
''' ArCriticitaTipologia table under the element's eleComma. On load, the combo is filled with four
''' rows built in memory, with codes 0 to 3. It is then set to the stored type, or to 0 when none is
''' found. OK runs SalvaDati, which updates or adds the row, writes it through the data adapter and
''' closes the form. Cancel closes the form without saving.
''' </summary>
Public Class FrmEditArCriticitaTipologia

    Private Sub FrmEditArCriticitaTipologia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo must be bound first so that the Value set by SelezionaComboTipologia matches a
        ' tipCodice in the list.
        PopolaComboTipologia()
        SelezionaComboTipologia()

    End Sub
#Region "Variabili e Proprieta' Locali"

    ''' <summary>
    ''' Stays True until the tab control first gets focus, so focus is moved to the combo only once.
    ''' </summary>
    Private flagprimofocus As Boolean = True

#End Region
#Region "Gestione Eventi"
    Private Sub utcEditArTipologia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditArTipologia.GotFocus
        Try
            'porto il focus sulla combo della tipologia
            If Me.flagprimofocus = True Then
                ' Cleared before calling Focus, so later focus events on the tab control no longer
                ' move focus to the combo.
                Me.flagprimofocus = False
                Me.cboTipologia.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        SalvaDati()
    End Sub

#End Region
#Region "Metodi Privati"

    Private Sub SelezionaComboTipologia()

        Dim rigaact As XSalvataggio.ArCriticitaTipologiaRow = ClassMain.dlSalvataggio.dsSalvataggio.ArCriticitaTipologia.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
        If Not rigaact Is Nothing Then
            ' A stored 1, 2 or 3 is shown as is; any other value, for example 5, shows the blank
            ' entry 0, as does a missing row.
            Select Case rigaact.actTipo
                Case 1
                    Me.cboTipologia.Value = 1
                Case 2
                    Me.cboTipologia.Value = 2
                Case 3
                    Me.cboTipologia.Value = 3
                Case Else
                    Me.cboTipologia.Value = 0
            End Select
        Else
            Me.cboTipologia.Value = 0
        End If

    End Sub

    Private Sub PopolaComboTipologia()

        'creo le tipologie criticita' possibili
        Dim rigaTipo As XLookUp.TipologiaCriticitaRow
        ' i stays 0, so every If test holds and all four rows are added on each call.
        Dim i As Integer = 0
        If i = 0 Then
            rigaTipo = Me.dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            ' Code 0 with a blank description is the empty choice that SelezionaComboTipologia
            ' falls back to.
            rigaTipo.tipCodice = 0
            rigaTipo.tipDescrizione = " "
            Me.dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(rigaTipo)
        End If

        If i = 0 Then
            rigaTipo = Me.dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            rigaTipo.tipCodice = 1
            rigaTipo.tipDescrizione = "Determinazione pre-rischio"
            Me.dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(rigaTipo)
        End If

        If i = 0 Then
            rigaTipo = Me.dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            rigaTipo.tipCodice = 2
            rigaTipo.tipDescrizione = "Determinazione rischio intermedio"
            Me.dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(rigaTipo)
        End If

        If i = 0 Then
            rigaTipo = Me.dsCriticita.TipologiaCriticita.NewTipologiaCriticitaRow
            rigaTipo.tipCodice = 3
            rigaTipo.tipDescrizione = "Seguito alla determinazione di rischio"
            Me.dsCriticita.TipologiaCriticita.AddTipologiaCriticitaRow(rigaTipo)
        End If

        'imposto le opzioni della combo
        Me.cboTipologia.DataSource = Me.dsCriticita.TipologiaCriticita
        ' With tipCodice as ValueMember, cboTipologia.Value holds the integer code that both
        ' SelezionaComboTipologia and SalvaDati read and write.
        Me.cboTipologia.ValueMember = "tipCodice"
        Me.cboTipologia.DisplayMember = "tipDescrizione"

    End Sub

    Private Sub SalvaDati()

        Dim rigaSalvata As XSalvataggio.ArCriticitaTipologiaRow = Nothing
        Try
            Dim rigaact As XSalvataggio.ArCriticitaTipologiaRow = ClassMain.dlSalvataggio.dsSalvataggio.ArCriticitaTipologia.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
            ' Kept outside the Try so the Catch can roll back whichever row was touched.
            rigaSalvata = rigaact
            If Not rigaact Is Nothing Then
                ' actTipo is written only when the chosen code differs from the stored one.
                If CInt(Me.cboTipologia.Value) <> rigaact.actTipo Then
                    rigaact.actTipo = CInt(Me.cboTipologia.Value)
                End If
            End If

            ' With no saved row, choosing code 2 adds a new row with comCodice set to eleComma and
            ' actTipo set to 2.
            If rigaact Is Nothing Then
                Dim rigaarcriticitatipologia As XSalvataggio.ArCriticitaTipologiaRow = ClassMain.dlSalvataggio.dsSalvataggio.ArCriticitaTipologia.NewArCriticitaTipologiaRow
                rigaarcriticitatipologia.comCodice = ClassMain.ElementoSelezionato.eleComma
                rigaarcriticitatipologia.actTipo = CInt(Me.cboTipologia.Value)
                ClassMain.dlSalvataggio.dsSalvataggio.ArCriticitaTipologia.AddArCriticitaTipologiaRow(rigaarcriticitatipologia)
                rigaSalvata = rigaarcriticitatipologia
            End If

            ' Update must run before AcceptChanges; otherwise the rows would already be marked
            ' unchanged and nothing would be written.
            ClassMain.dlSalvataggio.daArCriticitaTipologia.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArCriticitaTipologia)
            ClassMain.dlSalvataggio.dsSalvataggio.ArCriticitaTipologia.AcceptChanges()


            Me.Close()

        Catch ex As Exception
            ' The edit is undone and the error is shown, and the form stays open so the user can
            ' retry or cancel.
            If Not rigaSalvata Is Nothing Then rigaSalvata.RejectChanges()
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

    End Sub

#End Region

End Class
