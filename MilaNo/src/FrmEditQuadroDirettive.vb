''' <summary>
''' Dialog for creating or editing one row of the Direttive table in the dataset held by
''' dlSalvataggio, with AppStato.dirId choosing the mode: -1 is a blank new entry, -2 is a new entry
''' prefilled from eleArchivioDirettive, and a positive value edits the row with that id. On load
''' the form is sized and placed, then CaricaDati fills the fields. OK runs ControllaDati, asks for
''' confirmation if another row already has the same riferimento, then SalvaDati writes through
''' daDirettive and closes the form. After an insert, AppStato.dirId is set to the new row's id.
''' </summary>
Public Class FrmEditQuadroDirettive
    ''' <summary>
    ''' Makes sure the caret is moved to txtRiferimento only on the first GotFocus of
    ''' utcEditQuadroDirettive, so later focus changes keep the user's selection.
    ''' </summary>
    Private flagprimofocus As Boolean = True

    Private Sub FrmEditQuadroDirettive_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Passo la gestione del resize ad una procedura comune
        Me.Width = ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 600)

        'Passo il posizionamento ad una procedura comune
        Me.Left = PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = PosizioneFormVert(Me.Top, Me.Height)

        CaricaDati()
    End Sub
    Private Sub utcEditQuadroDirettive_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditQuadroDirettive.GotFocus
        'Vado al primo campo editabile
        Try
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
        ' ControllaDati returns 1 only when Ordine is numeric; otherwise it has already shown an
        ' error and nothing is saved.
        If ControllaDati() = 1 Then
            ' Rows are compared by id so that an edited row is not reported as a duplicate of
            ' itself.
            If getIsDirettiveDuplicata(Me.txtRiferimento.Text, AppStato.dirId) Then
                Dim flagb As MessageBoxButtons = MessageBoxButtons.YesNo
                Dim msgboxRisultato As DialogResult
                ' The default button is No (Button2), so pressing Enter cancels the save.
                msgboxRisultato = MessageBox.Show(Me, "La direttiva è già presente nel quadro normativo, procedere con l'operazione?", AppPreImpostazioni.nomeApplicazioneVisualizzazione, flagb, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If msgboxRisultato = DialogResult.Yes Then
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
        ' Any other dirId, such as 0 or below -2, leaves the fields and the title as designed.
        If AppStato.dirId = -1 Then             'Nuovo
            txtOrdine.Text = getMaxOrdine().ToString
            txtRiferimento.Text = ""
            txtTitolo.Text = ""

            Me.Text = "Nuovo"
        End If
        If AppStato.dirId = -2 Then             'Nuovo da prelievo dal quadro legislativo
            txtOrdine.Text = getMaxOrdine().ToString
            txtRiferimento.Text = eleArchivioDirettive.adRiferimento
            txtTitolo.Text = eleArchivioDirettive.adTitolo

            Me.Text = "Nuovo"
        End If
        If AppStato.dirId > 0 Then         'Modifica
            Dim rigaDirettive As XSalvataggio.DirettiveRow

            ' If no row has this id, the fields stay empty but the title still reads Modifica.
            rigaDirettive = dlSalvataggio.dsSalvataggio.Direttive.FindBydirId(AppStato.dirId)
            If rigaDirettive IsNot Nothing Then
                txtOrdine.Text = rigaDirettive.dirOrdine.ToString
                txtRiferimento.Text = rigaDirettive.dirRiferimento
                txtTitolo.Text = rigaDirettive.dirTitolo
            End If

            Me.Text = "Modifica"
        End If
    End Sub
    ''' <summary>
    ''' Returns the highest dirOrdine plus AppPreferenze.incrOrdine, for example orders 10, 20 and
    ''' 30 with an increment of 10 give 40. An empty table gives just the increment, and any
    ''' conversion error, such as a null dirOrdine, gives 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim i As Integer
        Dim ret As Integer = 0
        Try
            For i = 0 To dlSalvataggio.dsSalvataggio.Direttive.Rows.Count - 1
                If CInt(dlSalvataggio.dsSalvataggio.Direttive(i).Item("dirOrdine")) > ret Then
                    ret = CInt(dlSalvataggio.dsSalvataggio.Direttive(i).Item("dirOrdine"))
                End If
            Next
            ret += AppPreferenze.incrOrdine
        Catch ex As Exception
            ret = 0
        End Try
        Return ret
    End Function
    Private Function ControllaDati() As Integer
        Dim ret As Integer = 0
        Try
            If Not isNumeric(Me.txtOrdine.Text) Then
                MessageBox.Show("Valore non valido per il campo Ordine", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            Else
                ' Drops the fractional part so the Integer.Parse calls in SalvaDati can succeed,
                ' so "-3.9" becomes "-3". A value too large for Integer passes here and fails
                ' later in SalvaDati.
                Me.txtOrdine.Text = Decimal.Truncate(Decimal.Parse(Me.txtOrdine.Text)).ToString
            End If

            ret = 1
        Catch ex As Exception
            ret = 0
        End Try
        Return ret
    End Function
    Private Sub SalvaDati()
        Try
            If AppStato.dirId = -1 Or AppStato.dirId = -2 Then          'Nuovo o prelievo
                Dim nuovaRiga As XSalvataggio.DirettiveRow

                nuovaRiga = dlSalvataggio.dsSalvataggio.Direttive.NewDirettiveRow

                nuovaRiga.dirOrdine = Integer.Parse(Me.txtOrdine.Text)
                nuovaRiga.dirRiferimento = Me.txtRiferimento.Text
                nuovaRiga.dirTitolo = Me.txtTitolo.Text
                nuovaRiga.dirTipo = ""

                ' The row goes into the in-memory table before the database write. If Update
                ' fails, the row is removed again so the table holds no unsaved row, and the
                ' rethrow reaches the outer handler.
                dlSalvataggio.dsSalvataggio.Direttive.AddDirettiveRow(nuovaRiga)

                Try
                    dlSalvataggio.daDirettive.Update(dlSalvataggio.dsSalvataggio.Direttive)
                Catch
                    dlSalvataggio.dsSalvataggio.Direttive.Rows.Remove(nuovaRiga)
                    Throw
                End Try
                dlSalvataggio.dsSalvataggio.Direttive.AcceptChanges()

                ' The new row's id becomes the current id. If it is positive, the edit branch
                ' below also runs on the same row.
                AppStato.dirId = nuovaRiga.dirId
            End If

            If AppStato.dirId > 0 Then          'Modifica
                Dim rigaDaModificare As XSalvataggio.DirettiveRow

                rigaDaModificare = dlSalvataggio.dsSalvataggio.Direttive.FindBydirId(AppStato.dirId)
                If rigaDaModificare IsNot Nothing Then

                    ' Each field is assigned only when it differs from the stored value.
                    If Integer.Parse(txtOrdine.Text) <> rigaDaModificare.dirOrdine Then
                        rigaDaModificare.dirOrdine = Integer.Parse(txtOrdine.Text)
                    End If

                    If txtRiferimento.Text <> rigaDaModificare.dirRiferimento Then
                        rigaDaModificare.dirRiferimento = txtRiferimento.Text
                    End If

                    If txtTitolo.Text <> rigaDaModificare.dirTitolo Then
                        rigaDaModificare.dirTitolo = txtTitolo.Text
                    End If

                    ' A null dirTipo is replaced with an empty string, matching what new rows get.
                    If rigaDaModificare.IsdirTipoNull Then
                        rigaDaModificare.dirTipo = ""
                    End If

                End If

                ' Runs even when the row was not found, and sends every pending change in the
                ' table.
                dlSalvataggio.daDirettive.Update(dlSalvataggio.dsSalvataggio.Direttive)
                dlSalvataggio.dsSalvataggio.Direttive.AcceptChanges()
            End If

            Me.Close()
        Catch ex As Exception
            ' Any failure shows the full exception text and leaves the form open so the user can
            ' retry.
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function getIsDirettiveDuplicata(ByVal riferimento As String, ByVal id As Integer) As Boolean
        Dim i As Integer
        Dim ret As Boolean = False
        Try
            For i = 0 To dlSalvataggio.dsSalvataggio.Direttive.Rows.Count - 1
                ' Uses an exact, case-sensitive match and keeps scanning after a hit. A null
                ' dirRiferimento makes CStr throw, so the result is False and no warning appears.
                If (CInt(dlSalvataggio.dsSalvataggio.Direttive(i).Item("dirId")) <> id) AndAlso _
                    (CStr(dlSalvataggio.dsSalvataggio.Direttive(i).Item("dirRiferimento")) = riferimento) Then
                    ret = True
                End If
            Next
        Catch ex As Exception
            ret = False
        End Try
        Return ret
    End Function
End Class
