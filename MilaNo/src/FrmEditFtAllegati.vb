''' <summary>
''' A dialog that adds or edits one row of the FtAllegati table in the shared dataset, picking its
''' mode from ClassMain.AppStato.ftaId: -1 is an empty new row, -2 is a new row prefilled from
''' ClassMain.eleArchivioAllegati, and a positive value is the existing row with that key. On load,
''' the form's size, position and content font come from preferences, and CaricaDati fills the
''' fields. OK runs ControllaDati, and only when it returns 1 does SalvaDati write through the
''' daFtAllegati adapter and close the form. After an insert, AppStato.ftaId holds the new row's
''' key.
''' </summary>
Public Class FrmEditFtAllegati
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes the focus redirect in utcEditAllegatiFt_GotFocus happen only the first time the tab
    ''' control gets focus.
    ''' </summary>
    Private flagprimofocus As Boolean = True

    Private Sub FrmEditFtAllegati_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _font As Font

        ' The size is computed by ClassMain helpers from preferences, given the current size and
        ' the form's minimum and maximum sizes; the position is then computed from that size.
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        _font = ClassMain.CreaFontdaPreferenze()
        Me.txtContenuto.Font = _font

        Call Me.CaricaDati()
    End Sub


    ''' <summary>
    ''' On the first focus only, focus moves to txtNumero with the caret at the start; any exception
    ''' here is ignored.
    ''' </summary>
    Private Sub utcEditAllegatiFt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles utcEditAllegatiFt.GotFocus
        Try
            If flagprimofocus = True Then
                flagprimofocus = False
                Me.txtNumero.Focus()
                Me.txtNumero.SelectionStart = 0
                Me.txtNumero.SelectionLength = 0
            End If
        Catch
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' A result of 0 leaves the form open with the user's input intact.
        If ControllaDati() = 1 Then
            SalvaDati()
        End If
    End Sub


    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

#Region "procedure per salvataggio o caricamento dati"
    Private Sub CaricaDati()
        If ClassMain.AppStato.ftaId = -1 Then
            Me.txtOrdine.Text = getMaxOrdine.ToString
            Me.txtNumero.Text = ""
            Me.txtDenominazione.Text = ""
            Me.txtIdentificativo.Text = ""
            Me.txtCollocazione.Text = ""
            Me.txtContenuto.Text = ""
            Me.Text = "Nuovo"
        End If

        ' This prefilled case is still saved as an insert by SalvaDati, just like -1.
        If ClassMain.AppStato.ftaId = -2 Then
            Me.txtOrdine.Text = getMaxOrdine.ToString
            Me.txtNumero.Text = ClassMain.eleArchivioAllegati.aaNumero
            Me.txtDenominazione.Text = ClassMain.eleArchivioAllegati.aaDenominazione
            Me.txtIdentificativo.Text = ClassMain.eleArchivioAllegati.aaIdentificativo
            Me.txtCollocazione.Text = ClassMain.eleArchivioAllegati.aaCollocazione
            Me.txtContenuto.Text = ClassMain.eleArchivioAllegati.aaContenuto
            Me.Text = "Nuovo"
        End If

        ' If no row has this key, the fields stay as designed, but the title still reads
        ' "Modifica".
        If ClassMain.AppStato.ftaId > 0 Then
            Dim ra As XSalvataggio.FtAllegatiRow

            ra = ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.FindByftaId(ClassMain.AppStato.ftaId)
            If Not ra Is Nothing Then
                Me.txtOrdine.Text = ra.ftaOrdine.ToString
                Me.txtNumero.Text = ra.ftaNumero
                Me.txtDenominazione.Text = ra.ftaDenominazione
                Me.txtIdentificativo.Text = ra.ftaIdentificativo
                Me.txtCollocazione.Text = ra.ftaCollocazione
                Me.txtContenuto.Text = ra.ftaContenuto
            End If
            Me.Text = "Modifica"
        End If
    End Sub

    ''' <summary>
    ''' Returns the highest ftaOrdine plus AppPreferenze.incrOrdine. For example, orders 10, 30, 20
    ''' with an increment of 10 give 40. An empty table gives just the increment, and any conversion
    ''' error gives 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim risultato As Integer
        Dim indice As Integer

        risultato = 0
        Try
            For indice = 0 To ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.Rows.Count - 1
                If CType(ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati(indice).Item("ftaOrdine"), Integer) > risultato Then
                    risultato = CType(ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati(indice).Item("ftaOrdine"), Integer)
                End If
            Next

            risultato += ClassMain.AppPreferenze.incrOrdine

        Catch ex As Exception
            risultato = 0
        End Try

        Return risultato
    End Function

    Private Function ControllaDati() As Integer
        Dim risultato As Integer

        risultato = 0
        Try

            If ClassMain.isNumeric(Me.txtOrdine.Text) = False Then
                System.Windows.Forms.MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return risultato
            Else
                ' Cuts the decimal part toward zero and writes the value back, so "12.9" becomes
                ' "12" and "-3.7" becomes "-3". This is what lets Integer.Parse in SalvaDati read
                ' it. A value outside the Integer range passes here and then throws in SalvaDati,
                ' which shows the exception.
                Me.txtOrdine.Text = Decimal.Truncate(Decimal.Parse(Me.txtOrdine.Text)).ToString
            End If

            risultato = 1
        Catch ex As Exception
            risultato = 0
        End Try

        Return risultato
    End Function


    Private Sub SalvaDati()
        Try

            If ClassMain.AppStato.ftaId = -1 Or ClassMain.AppStato.ftaId = -2 Then
                Dim rfa As XSalvataggio.FtAllegatiRow

                'inserimento
                rfa = ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.NewFtAllegatiRow()

                rfa.ftaOrdine = Integer.Parse(Me.txtOrdine.Text)

                rfa.ftaNumero = Me.txtNumero.Text
                rfa.ftaDenominazione = Me.txtDenominazione.Text
                rfa.ftaIdentificativo = Me.txtIdentificativo.Text
                rfa.ftaCollocazione = Me.txtCollocazione.Text
                rfa.ftaContenuto = Me.txtContenuto.Text

                ' Ties the new row to the currently selected element's eleComma.
                rfa.comCodice = ClassMain.ElementoSelezionato.eleComma
                ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.AddFtAllegatiRow(rfa)

                ' On an adapter failure, the row is removed from the table so it is not left there
                ' unsaved. The exception is then rethrown to the outer handler, which keeps the
                ' form open.
                Try
                    ClassMain.dlSalvataggio.daFtAllegati.Update(ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati)
                Catch
                    ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.Rows.Remove(rfa)
                    Throw
                End Try
                ' Marks the rows as unchanged, so later Update calls do not send them again.
                ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.AcceptChanges()
                ClassMain.AppStato.ftaId = rfa.ftaId
            End If

            ' After an insert, this block also runs when ftaId has become a positive key. The
            ' fields already match, so no values change, but Update and AcceptChanges run again.
            If ClassMain.AppStato.ftaId > 0 Then
                Dim rfa As XSalvataggio.FtAllegatiRow

                'modifica
                rfa = ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.FindByftaId(ClassMain.AppStato.ftaId)
                If Not rfa Is Nothing Then
                    ' Assigns only the fields whose text differs from the stored value.
                    If Integer.Parse(Me.txtOrdine.Text) <> rfa.ftaOrdine Then rfa.ftaOrdine = Integer.Parse(Me.txtOrdine.Text)
                    If Me.txtNumero.Text <> rfa.ftaNumero Then rfa.ftaNumero = Me.txtNumero.Text
                    If Me.txtDenominazione.Text <> rfa.ftaDenominazione Then rfa.ftaDenominazione = Me.txtDenominazione.Text
                    If Me.txtIdentificativo.Text <> rfa.ftaIdentificativo Then rfa.ftaIdentificativo = Me.txtIdentificativo.Text
                    If Me.txtCollocazione.Text <> rfa.ftaCollocazione Then rfa.ftaCollocazione = Me.txtCollocazione.Text
                    If Me.txtContenuto.Text <> rfa.ftaContenuto Then rfa.ftaContenuto = Me.txtContenuto.Text
                End If

                ClassMain.dlSalvataggio.daFtAllegati.Update(ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati)
                ClassMain.dlSalvataggio.dsSalvataggio.FtAllegati.AcceptChanges()
            End If

            ' The form closes only when no exception reached the handler below; otherwise it stays
            ' open for correction.
            Me.Close()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Stop)
        End Try

    End Sub

#End Region

End Class
