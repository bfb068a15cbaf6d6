' Shows the attached-document records from the shared DocumentiAllegati table in a grid and lets
' the user add, edit, delete and open them. Toolbar buttons are told apart by their Tag strings
' and call one handler each, and double-clicking a row does the same as the edit button. Add and
' edit open FrmEditDocumentiAllegati modally and pass the target id through the shared
' ClassMain.AppStato.dalId instead of through parameters. That field must therefore be set before
' the dialog opens. Delete asks for confirmation and then writes the change to the database
' through the shared data adapter.
#Region " Imports "







#End Region

Partial Public Class FrmDocumentiAllegati

    ''' <summary>
    ''' InitializeComponent creates the grid and toolbar, so any constructor code that touches
    ''' controls has to come after it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice del costruttore dopo la chiamata 

    End Sub

#Region " Funzioni Che Gestiscono La Form "

    Private Sub FrmDocumentiAllegati_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Imposta grandezza e posizione form secondo i settaggi del file di preferenze
        ' N.B.: la funzione risistema la grandezza e la posizione solo se
        '       il DB è quello relativo al file di preferenze attualmente attivo
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
        ' Size is set before position so the two positioning helpers receive the final width and
        ' height.
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        'Mostra i dati nelle maschere
        MostraDocumentiAllegati()

    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub MostraDocumentiAllegati()

        ' The grid is bound to the shared table itself, so removing a row from that table in
        ' EliminaDocumentoAllegato also removes it from the grid.
        Me.grdDocumentiAllegati.DataSource = ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati

    End Sub

#End Region

#Region " Funzioni Che Gestiscono Il Caricamento E Salvataggio Dei Dati "

    Private Sub tbarDocumentiAllegati_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarDocumentiAllegati.ButtonClick

        ' Tag is compared as a string, and a button whose Tag matches no case does nothing.
        Select Case e.Button.Tag

            Case "btnNuovoDocumentoAllegato"
                NuovoDocumentoAllegato()

            Case "btnModificaDocumentoAllegato"
                ModificaDocumentoAllegato()

            Case "btnEliminaDocumentoAllegato"
                EliminaDocumentoAllegato()

            Case "btnApriFileDocumentoAllegato"
                ApriFileDocumentoAllegato()

            Case "btnApriCartellaDocumentoAllegato"
                ApriCartellaDocumentoAllegato()

        End Select
    End Sub

    Private Sub NuovoDocumentoAllegato()

        Try
            ' dalId is set to -1 before the dialog opens, and SelezionaRigaDocumentiAllegati uses
            ' whatever dalId holds after the dialog closes. The selection only changes when the
            ' value left there is a positive id.
            ClassMain.AppStato.dalId = -1
            Dim f As New FrmEditDocumentiAllegati
            f.ShowDialog()
            f.Dispose()
            SelezionaRigaDocumentiAllegati(ClassMain.AppStato.dalId)
            ' Failures here, such as no active row or an error in the dialog, are swallowed
            ' silently, unlike the delete and open actions.
            autoSizeRigaDocumentiAllegati()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ModificaDocumentoAllegato()

        Try
            ' The id of the active row's dalId cell is the only input to the edit dialog, so
            ' nothing happens when the grid is empty or no row is active.
            If grdDocumentiAllegati.Rows.Count < 1 Then Exit Sub
            If grdDocumentiAllegati.ActiveRow IsNot Nothing Then
                ClassMain.AppStato.dalId = CInt(grdDocumentiAllegati.ActiveRow.Cells("dalId").Value)
            Else
                Exit Sub
            End If
            Dim f As New FrmEditDocumentiAllegati
            f.ShowDialog()
            f.Dispose()
            autoSizeRigaDocumentiAllegati()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub EliminaDocumentoAllegato()

        ' rowDal is declared outside the Try so that the Catch can roll back a row that was
        ' already marked deleted.
        Dim rowDal As System.Data.DataRow = Nothing

        Try
            If grdDocumentiAllegati.Rows.Count < 1 Then Exit Sub
            If grdDocumentiAllegati.ActiveRow IsNot Nothing Then
                ClassMain.AppStato.dalId = CInt(grdDocumentiAllegati.ActiveRow.Cells("dalId").Value)
            Else
                Exit Sub
            End If

            ' The default button is Button2 (No), so pressing Enter cancels the deletion.
            Dim buttons As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim result As DialogResult

            ' Displays the MessageBox.
            result = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, buttons, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then

                'Elimina la riga
                rowDal = ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.FindBydalId(ClassMain.AppStato.dalId)
                ' If no row has that id, FindBydalId gives Nothing, and the exception from Delete
                ' is reported by the Catch with nothing rolled back.
                rowDal.Delete()

                'Aggiorna il database
                ClassMain.dlSalvataggio.daDocumentiAllegati.Update(ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati)
                ' The order matters: Delete only marks the row, Update sends the deletion to
                ' the database, and AcceptChanges then drops the row from the table. If Update
                ' throws, AcceptChanges is skipped, the row is put back, and the
                ' exception text is shown.
                ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.AcceptChanges()
                ' After a successful delete, dalId is reset to 0 so it no longer refers to the
                ' removed row.
                ClassMain.AppStato.dalId = 0

            End If

        Catch ex As Exception
            ' The RowState check means a restore only happens when the failure came after Delete
            ' and before AcceptChanges. A failure earlier, during the lookup, leaves the table
            ' untouched.
            If rowDal IsNot Nothing AndAlso rowDal.RowState = System.Data.DataRowState.Deleted Then rowDal.RejectChanges()
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub ApriFileDocumentoAllegato()

        Try

            Dim strFileReale As String


            If grdDocumentiAllegati.Rows.Count < 1 Then Exit Sub
            If grdDocumentiAllegati.ActiveRow IsNot Nothing Then


                ' The real file path is composed from the row's dalFile and dalPercorso cells plus
                ' the save module's directory. ToString on the cell values avoids passing database
                ' nulls to ComponiLinkReale.
                strFileReale = ClassMain.ComponiLinkReale( _
                    grdDocumentiAllegati.ActiveRow.Cells("dalFile").Value.ToString, _
                    grdDocumentiAllegati.ActiveRow.Cells("dalPercorso").Value.ToString, _
                    ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)


                ' An empty composed path skips the launch, and any exception text is shown
                ' in a message.
                If strFileReale <> "" Then ClassMain.LanciaFile(strFileReale, "", "")

            Else
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub ApriCartellaDocumentoAllegato()

        Try

            Dim strFileReale As String


            If grdDocumentiAllegati.Rows.Count < 1 Then Exit Sub
            If grdDocumentiAllegati.ActiveRow IsNot Nothing Then


                ' The path is composed the same way as in ApriFileDocumentoAllegato, so both
                ' actions refer to the same document.
                strFileReale = ClassMain.ComponiLinkReale( _
                    grdDocumentiAllegati.ActiveRow.Cells("dalFile").Value.ToString, _
                    grdDocumentiAllegati.ActiveRow.Cells("dalPercorso").Value.ToString, _
                    ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)


                ' An empty composed path skips the call, and any exception text is shown in a
                ' message.
                If strFileReale <> "" Then ClassMain.LanciaCartella(ClassMain.ScorporaFilePercorso(strFileReale, 2))

            Else
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub SelezionaRigaDocumentiAllegati(ByVal dalId As Integer)

        Try
            If grdDocumentiAllegati.Rows.Count < 1 Then Exit Sub
            ' Only a positive id changes the selection. For -1 and 0 the method returns with the
            ' grid unchanged.
            If dalId < 0 Then
                'gli si passa un -1 se deve selezionare l'ultimo elemento aggiunto
            End If
            If dalId = 0 Then
                'gli si passa 0 se deve selezionare solo il primo elemento
            End If
            If dalId > 0 Then
                'gli si passa un Id se deve cercare l'elemento con quel codice
                For i As Integer = 0 To grdDocumentiAllegati.Rows.Count - 1
                    Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = grdDocumentiAllegati.Rows(i)
                    ' The loop does not stop at the first match, so with duplicate ids the last
                    ' matching row ends up active. For example, dalId 7 with row ids 3, 7, 9
                    ' activates the row at index 1.
                    If r.Band.Index = 0 AndAlso CInt(r.Cells("dalId").Value) = dalId Then
                        grdDocumentiAllegati.ActiveRow = r
                        r.Selected = True
                    End If
                Next i
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub autoSizeRigaDocumentiAllegati()

        Try
            ' With no active row this throws, and the exception is ignored, so the call is
            ' harmless after a cancelled dialog.
            grdDocumentiAllegati.ActiveRow.PerformAutoSize()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub grdDocumentiAllegati_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDocumentiAllegati.AfterRowActivate
        ' Keeps the highlight in step with the active row, which is the row every toolbar action
        ' reads.
        grdDocumentiAllegati.ActiveRow.Selected = True
    End Sub

    Private Sub grdDocumentiAllegati_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdDocumentiAllegati.DoubleClickRow

        ModificaDocumentoAllegato()

    End Sub

#End Region

End Class
