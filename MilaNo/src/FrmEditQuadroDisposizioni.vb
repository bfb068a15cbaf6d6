' Edits one row of the Disposizioni table held in the shared dlSalvataggio dataset, and
' AppStato.disId picks the mode. A value of -1 opens a blank new record, -2 opens a new record
' filled from eleArchivioDisposizioni, and a positive value edits the row with that id. On load
' the form is sized and positioned from preferences, then the fields are filled. OK runs
' validation, then the duplicate-reference check, then the save, which writes through
' daDisposizioni and closes the form.
Imports Infragistics.Win.UltraWinTabControl
Public Class FrmEditQuadroDisposizioni
    ''' <summary>
    ''' Set to False on the first GotFocus of the tab control, so the caret is moved to
    ''' txtRiferimento only once and later focus changes are left alone.
    ''' </summary>
    Dim flagprimofocus As Boolean = True

    Private Sub FrmEditQuadroDisposizioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 600)
        Me.Left = PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = PosizioneFormVert(Me.Top, Me.Height)

        CaricaDati()
    End Sub
    Private Sub utcEditQuadroDisposizioni_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditQuadroDisposizioni.GotFocus
        Try
            ' Collapsing the selection to position 0 leaves any prefilled reference unselected, so
            ' the first keystroke does not overwrite it.
            If flagprimofocus Then
                flagprimofocus = False
                txtRiferimento.Focus()
                txtRiferimento.SelectionStart = 0
                txtRiferimento.SelectionLength = 0
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If ControllaDati() = 1 Then
            'Controlla presenza della disposizione già nel db 

            If Me.getIsDisposizioneDuplicata(Me.txtRiferimento.Text, AppStato.disId) Then
                Dim btn As MessageBoxButtons = MessageBoxButtons.YesNo
                ' The default button is No, so pressing Enter keeps the duplicate from being
                ' saved.
                Dim result As DialogResult =
                  MessageBox.Show(Me, "La disposizione è già presente nel quadro normativo, procedere con l'operazione?",
                  AppPreImpostazioni.nomeApplicazioneVisualizzazione, btn, _
                  MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If (result = DialogResult.Yes) Then
                    SalvaDati()
                End If
            Else
                SalvaDati()
            End If
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    Private Sub CaricaDati()
        'Reset dei campi
        If AppStato.disId = -1 Then
            Me.txtOrdine.Text = getMaxOrdine().ToString
            Me.txtRiferimento.Text = ""
            Me.txtTitolo.Text = ""
            Me.Text = "Nuovo"
        End If
        ' Same as the blank case, but reference and title are copied from eleArchivioDisposizioni;
        ' only the order is computed.
        If AppStato.disId = -2 Then
            Me.txtOrdine.Text = getMaxOrdine().ToString
            Me.txtRiferimento.Text = eleArchivioDisposizioni.adRiferimento
            Me.txtTitolo.Text = eleArchivioDisposizioni.adTitolo
            Me.Text = "Nuovo"
        End If
        If AppStato.disId > 0 Then
            'Caricamento dati
            Dim dr As XSalvataggio.DisposizioniRow
            dr = dlSalvataggio.dsSalvataggio.Disposizioni.FindBydisId(AppStato.disId)
            ' If the id is not found the fields keep their designer values, while the caption
            ' still says Modifica.
            If Not (dr Is Nothing) Then

                Me.txtOrdine.Text = dr.disOrdine.ToString
                Me.txtRiferimento.Text = dr.disRiferimento
                Me.txtTitolo.Text = dr.disTitolo
            End If
            Me.Text = "Modifica"
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next order value as the highest disOrdine plus AppPreferenze.incrOrdine, for
    ''' example max 30 with increment 10 gives 40. An empty table gives just the increment, and any
    ''' error, such as a null order cell, gives 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim max As Integer = 0
        Try
            Dim UBound As Integer = dlSalvataggio.dsSalvataggio.Disposizioni.Rows.Count - 1
            For I As Integer = 0 To UBound
                If CInt(dlSalvataggio.dsSalvataggio.Disposizioni(I)("disOrdine")) > max Then
                    max = CInt(dlSalvataggio.dsSalvataggio.Disposizioni(I)("disOrdine"))
                End If
            Next
            max = max + AppPreferenze.incrOrdine
        Catch ex As Exception
            max = 0
        End Try
        Return max
    End Function

    ''' <summary>
    ''' Returns 1 when the order field is numeric and 0 otherwise, so callers test for 1 rather than
    ''' a Boolean.
    ''' </summary>
    Private Function ControllaDati() As Integer
        ControllaDati = 0
        Try
            If Not ClassMain.isNumeric(txtOrdine.Text) Then

                MessageBox.Show("Valore non valido per il campo Ordine", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            Else
                ' Drops any fractional part, for example 12.7 becomes 12, so the Integer.Parse
                ' calls in SalvaDati can read the field.
                txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString
            End If
            ControllaDati = 1
        Catch ex As Exception
            ControllaDati = 0
        End Try
    End Function
    Private Sub SalvaDati()
        Try
            'Inserimento
            If AppStato.disId = -1 Or AppStato.disId = -2 Then
                Dim dr As XSalvataggio.DisposizioniRow
                dr = dlSalvataggio.dsSalvataggio.Disposizioni.NewDisposizioniRow()
                dr.disOrdine = Integer.Parse(txtOrdine.Text)
                dr.disRiferimento = txtRiferimento.Text
                dr.disTitolo = txtTitolo.Text
                dr.disTipo = ""
                dlSalvataggio.dsSalvataggio.Disposizioni.AddDisposizioniRow(dr)
                'Aggiornamento dataset e db
                Try
                    dlSalvataggio.daDisposizioni.Update(dlSalvataggio.dsSalvataggio.Disposizioni)
                Catch
                    ' A failed database write removes the pending row from the table, so the
                    ' dataset does not keep an unsaved record; the rethrow reaches the outer
                    ' Catch, which shows the error and leaves the form open.
                    dlSalvataggio.dsSalvataggio.Disposizioni.Rows.Remove(dr)
                    Throw
                End Try
                dlSalvataggio.dsSalvataggio.Disposizioni.AcceptChanges()
                AppStato.disId = dr.disId
            End If
            If AppStato.disId > 0 Then
                Dim dr As XSalvataggio.DisposizioniRow
                dr = dlSalvataggio.dsSalvataggio.Disposizioni.FindBydisId(AppStato.disId)
                If Not (dr Is Nothing) Then
                    ' Fields are assigned only when they differ, so an unchanged row stays
                    ' unmodified and Update has nothing to write for it.
                    If Integer.Parse(txtOrdine.Text) <> dr.disOrdine Then
                        dr.disOrdine = Integer.Parse(txtOrdine.Text)
                    End If
                    If txtRiferimento.Text <> dr.disRiferimento Then
                        dr.disRiferimento = txtRiferimento.Text
                    End If
                    If txtTitolo.Text <> dr.disTitolo Then
                        dr.disTitolo = txtTitolo.Text
                    End If
                    ' A null disTipo is replaced with an empty string, matching what inserts
                    ' store.
                    If dr.IsdisTipoNull() Then
                        dr.disTipo = ""
                    End If
                End If
                'Aggiornamento dataset e db
                dlSalvataggio.daDisposizioni.Update(dlSalvataggio.dsSalvataggio.Disposizioni)
                dlSalvataggio.dsSalvataggio.Disposizioni.AcceptChanges()
            End If
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Any error while scanning, such as a null cell, is reported as no duplicate, so the save goes
    ''' ahead without a prompt.
    ''' </summary>
    Private Function getIsDisposizioneDuplicata(ByVal riferimento As String, ByVal id As Integer) As Boolean
        getIsDisposizioneDuplicata = False
        Try
            'Restituisce true se la disposizione è già presente nel dataset con un codice diverso da quello corrente
            Dim UBound As Integer = dlSalvataggio.dsSalvataggio.Disposizioni.Rows.Count - 1
            For I As Integer = 0 To UBound
                If CInt(dlSalvataggio.dsSalvataggio.Disposizioni(I)("disId")) <> id AndAlso CStr(dlSalvataggio.dsSalvataggio.Disposizioni(I)("disRiferimento")) = riferimento Then
                    getIsDisposizioneDuplicata = True
                End If
            Next
        Catch ex As Exception
            getIsDisposizioneDuplicata = False
        End Try
    End Function
End Class
