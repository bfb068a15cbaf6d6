''' <summary>
''' Shows three grids bound to tables of a shared dataset: norms, directives and provisions. Each
''' grid has a toolbar to create, edit, delete or pick from an archive. The editor and archive forms
''' take no arguments; they talk to this form only through the shared ids ClassMain.AppStato.norId,
''' dirId and disId. The caller sets the id before opening a dialog: -1 for a new item, the active
''' row's id for an edit, and 0 before the archive. It reads the id back afterwards to reselect a
''' row or to chain into the editor. Deletes go straight to the database through the matching data
''' adapter, and their errors are shown; the other operations swallow exceptions silently.
''' </summary>
Public Class FrmQuadroNormativo

#Region "Dichiarazioni"

#End Region

#Region "Init"

    ''' <summary>
    ''' Sizes and places the form from user preferences, gives the three grids the preferred font,
    ''' and only then binds the grids, so the first layout already uses the final font.
    ''' </summary>
    Private Sub FrmFrmQuadroNormativo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '<Form Resize>
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)
        ' Left and Top are computed after Width and Height because the positioning helpers take
        ' the already resized size; swapping the order would centre or clamp the form using its
        ' old dimensions.
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)
        '</Form Resize>

        'Setta il font del controllo
        Dim fntPref As Font
        ' One Font object is built and shared by all three grids, so they stay visually
        ' consistent.
        fntPref = ClassMain.CreaFontdaPreferenze

        Me.grdQuadroDirettive.Font = fntPref
        Me.grdQuadroDisposizioni.Font = fntPref
        Me.grdQuadroNormativo.Font = fntPref

        'Mostra il quadro normativo
        MostraQuadroNormativo()

    End Sub

#End Region

#Region "Quadro Normativo"
    '----------------------------------------------------------------------------
    Private Sub MostraQuadroNormativo()

        'Associa i dati della griglia al dataset di partenza
        Me.grdQuadroNormativo.DataSource = ClassMain.dlSalvataggio.dsSalvataggio.Norme
        ' The grids are bound directly to the shared dataset tables rather than to copies. Rows
        ' that the editor forms add, change or delete in these tables therefore show up here
        ' without any reload.
        Me.grdQuadroDirettive.DataSource = ClassMain.dlSalvataggio.dsSalvataggio.Direttive
        Me.grdQuadroDisposizioni.DataSource = ClassMain.dlSalvataggio.dsSalvataggio.Disposizioni

    End Sub

    '----------------------------------------------------------------------------
    Private Sub tbarQuadroNormativo_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarQuadroNormativo.ButtonClick

        Dim otag As Object

        ' Buttons are told apart by their Tag, not their caption or position. A button whose Tag
        ' matches none of the cases below does nothing.
        otag = e.Button.Tag

        Select Case otag
            Case "btnNuovoQuadroNormativo"
                NuovoNorma()
            Case "btnModificaQuadroNormativo"
                ModificaNorma()
            Case "btnEliminaQuadroNormativo"
                EliminaNorma()
            Case "btnArchivioQuadroNormativo"
                ' Only the archive action is gated by the demo check; when it returns True the
                ' handler returns before the archive form is created. New, edit and delete stay
                ' available.
                If ClassMain.IsVersioneDemoConMessaggio Then Return
                ArchivioNorme()
        End Select

    End Sub

#End Region

#Region "Quadro Direttive"
    '----------------------------------------------------------------------------
    Private Sub tbarQuadroDirettive_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarQuadroDirettive.ButtonClick

        Dim otag As Object

        otag = e.Button.Tag

        Select Case otag
            Case "btnNuovoQuadroDirettive"
                NuovoDirettiva()
            Case "btnModificaQuadroDirettive"
                ModificaDirettiva()
            Case "btnEliminaQuadroDirettive"
                EliminaDirettiva()
            Case "btnArchivioQuadroDirettive"
                ' Same demo gate as for the norms archive; a True result skips the directives
                ' archive entirely.
                If ClassMain.IsVersioneDemoConMessaggio Then Return
                ArchivioDirettive()
        End Select

    End Sub

#End Region

#Region "Quadro disposizioni"
    '----------------------------------------------------------------------------
    Private Sub tbarQuadroDisposizioni_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarQuadroDisposizioni.ButtonClick

        Dim otag As Object

        otag = e.Button.Tag

        Select Case otag
            Case "btnNuovoQuadroDisposizioni"
                NuovoDisposizione()
            Case "btnModificaQuadroDisposizioni"
                ModificaDisposizione()
            Case "btnEliminaQuadroDisposizioni"
                EliminaDisposizione()
            Case "btnArchivioQuadroDisposizioni"
                ' Same demo gate for the provisions archive.
                If ClassMain.IsVersioneDemoConMessaggio Then Return
                ArchivioDisposizioni()
        End Select

    End Sub

#End Region

#Region "Procedure Normativa"

    '----------------------------------------------------------------------------
    Private Sub NuovoNorma()

        Try
            ' -1 in the shared id is the only thing that tells the editor this is a new item, so
            ' it must be set before the form is created.
            ClassMain.AppStato.norId = -1
            Dim FrmEditQuadroNormativo As New FrmEditQuadroNormativo
            FrmEditQuadroNormativo.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly once the dialog returns.
            FrmEditQuadroNormativo.Dispose()
            ' Whatever id the editor left in AppStato is used to focus a row.
            ' SelezionaRigaQuadroNormativo acts only on a positive id, so if the value is still -1
            ' nothing is selected. The auto-size then applies to whatever row is active.
            SelezionaRigaQuadroNormativo(ClassMain.AppStato.norId)
            autoSizeRigaQuadroNormativo()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub NuovoDirettiva()

        Try
            ' Same protocol as for norms: -1 in dirId marks a new directive before the editor
            ' opens, and the id read back afterwards drives the reselection.
            ClassMain.AppStato.dirId = -1
            Dim FrmEditQuadroDirettava As New FrmEditQuadroDirettive
            FrmEditQuadroDirettava.ShowDialog()
            FrmEditQuadroDirettava.Dispose()
            SelezionaRigaQuadroDirettive(ClassMain.AppStato.dirId)
            autoSizeRigaQuadroDirettive()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub NuovoDisposizione()

        Try
            ' Same new-item protocol using disId for provisions.
            ClassMain.AppStato.disId = -1
            Dim FrmEditQuadroDisposizioni As New FrmEditQuadroDisposizioni
            FrmEditQuadroDisposizioni.ShowDialog()
            FrmEditQuadroDisposizioni.Dispose()
            SelezionaRigaQuadroDisposizioni(ClassMain.AppStato.disId)
            autoSizeRigaQuadroDisposizioni()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub ModificaNorma()

        Try

            ' An empty grid or a grid with no active row leaves the shared id untouched and opens
            ' no editor.
            If grdQuadroNormativo.Rows.Count < 1 Then
                'Non ci sono righe nella griglia esce subito
                Exit Sub
            End If

            'Controlla l'elemento attivo selezionato
            If Not grdQuadroNormativo.ActiveRow Is Nothing Then
                'Memorizza l'ID selezionato
                ClassMain.AppStato.norId = grdQuadroNormativo.ActiveRow.Cells("norId").Value
            Else
                Exit Sub
            End If

            ' The editor gets no argument; its only link to the chosen row is the norId stored
            ' just above, so that assignment must come first. No reselection follows, because the
            ' active row is still the one being edited; only its height is refitted to the new
            ' content.
            Dim FrmEditQuadroNormativo As New FrmEditQuadroNormativo
            FrmEditQuadroNormativo.ShowDialog()
            FrmEditQuadroNormativo.Dispose()
            autoSizeRigaQuadroNormativo()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub ModificaDirettiva()

        Try

            ' Same checks as for norms: no rows or no active row means no edit and no change to
            ' dirId.
            If grdQuadroDirettive.Rows.Count < 1 Then
                'Non ci sono righe nella griglia esce subito
                Exit Sub
            End If

            'Controlla l'elemento attivo selezionato
            If Not grdQuadroDirettive.ActiveRow Is Nothing Then
                'Memorizza l'ID selezionato
                ClassMain.AppStato.dirId = grdQuadroDirettive.ActiveRow.Cells("dirId").Value
            Else
                Exit Sub
            End If

            ' The directive editor relies on the dirId stored just above; after it closes, only
            ' the active row's height is refitted.
            Dim FrmEditQuadroDirettive As New FrmEditQuadroDirettive
            FrmEditQuadroDirettive.ShowDialog()
            FrmEditQuadroDirettive.Dispose()
            autoSizeRigaQuadroDirettive()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub ModificaDisposizione()

        Try

            ' Same guards for provisions before disId is overwritten.
            If grdQuadroDisposizioni.Rows.Count < 1 Then
                'Non ci sono righe nella griglia esce subito
                Exit Sub
            End If

            'Controlla l'elemento attivo selezionato
            If Not grdQuadroDisposizioni.ActiveRow Is Nothing Then
                'Memorizza l'ID selezionato
                ClassMain.AppStato.disId = grdQuadroDisposizioni.ActiveRow.Cells("disId").Value
            Else
                Exit Sub
            End If

            ' The provision editor relies on the disId stored just above; after it closes, only
            ' the active row is resized.
            Dim FrmEditQuadroDisposizioni As New FrmEditQuadroDisposizioni
            FrmEditQuadroDisposizioni.ShowDialog()
            FrmEditQuadroDisposizioni.Dispose()
            autoSizeRigaQuadroDisposizioni()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub EliminaNorma()

        Dim rowNor As System.Data.DataRow = Nothing

        Try

            ' The shared norId is overwritten with the active row's id even if the user later
            ' answers No, so it reflects the last row chosen for deletion.
            If grdQuadroNormativo.Rows.Count < 1 Then
                'Non ci sono righe nella griglia esce subito
                Exit Sub
            End If

            'Controlla l'ID selezionato
            If Not grdQuadroNormativo.ActiveRow Is Nothing Then
                'Memorizza l'ID selezionato
                ClassMain.AppStato.norId = grdQuadroNormativo.ActiveRow.Cells("norId").Value
            Else
                Exit Sub
            End If

            'Chiede conferma della cancellazione
            Dim Msg As MessageBoxButtons = MessageBoxButtons.YesNo
            ' Button2 (No) is the default, so pressing Enter by reflex does not delete anything.
            Dim Result As DialogResult = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, Msg, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            'Se sceglie SI cancella la riga corrente
            If Result = DialogResult.Yes Then

                'Cancella il record corrente
                rowNor = ClassMain.dlSalvataggio.dsSalvataggio.Norme.FindBynorId(ClassMain.AppStato.norId)
                ' Delete only marks the row as Deleted in the dataset; the database is untouched
                ' until the adapter update on the next line.
                rowNor.Delete()
                ' The adapter sends a DELETE for each row in the Deleted state. If it fails,
                ' control jumps to the catch with the row still marked Deleted.
                ClassMain.dlSalvataggio.daNorme.Update(ClassMain.dlSalvataggio.dsSalvataggio.Norme)
                ' AcceptChanges commits every pending change in the whole Norme table, not just
                ' this deletion. Any other unsaved edit in the table would then no longer be sent
                ' by a later Update.
                ClassMain.dlSalvataggio.dsSalvataggio.Norme.AcceptChanges()

                'Setta a zero l'ID norma se ha cancellato la riga mentre è in stato modifica
                ClassMain.AppStato.norId = 0

            End If

        Catch ex As Exception
            ' If FindBynorId finds no row, the call to Delete fails. The error text from that
            ' failure, or from the database update, is shown here and a row already marked
            ' deleted is put back.
            If rowNor IsNot Nothing AndAlso rowNor.RowState = System.Data.DataRowState.Deleted Then rowNor.RejectChanges()
            ' ex.ToString includes the exception type and stack trace, not only the message, so
            ' the user sees the full technical text.
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub EliminaDirettiva()

        Dim rowDir As System.Data.DataRow = Nothing

        Try

            ' Same empty-grid and no-active-row guards as the norm deletion.
            If grdQuadroDirettive.Rows.Count < 1 Then
                'Non ci sono righe nella griglia esce subito
                Exit Sub
            End If

            'Controlla l'ID selezionato
            If Not grdQuadroDirettive.ActiveRow Is Nothing Then
                'Memorizza l'ID selezionato
                ClassMain.AppStato.dirId = grdQuadroDirettive.ActiveRow.Cells("dirId").Value
            Else
                Exit Sub
            End If

            'Chiede conferma della cancellazione
            Dim Msg As MessageBoxButtons = MessageBoxButtons.YesNo
            ' No is the default answer for directives too.
            Dim Result As DialogResult = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, Msg, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            'Se sceglie SI cancella la riga corrente
            If Result = DialogResult.Yes Then

                'Cancella il record corrente
                rowDir = ClassMain.dlSalvataggio.dsSalvataggio.Direttive.FindBydirId(ClassMain.AppStato.dirId)
                ' If FindBydirId returns Nothing, this line raises an exception, and the catch
                ' then skips the rollback because rowDir is still Nothing.
                rowDir.Delete()
                ' The directive adapter writes the deletion to the database, and AcceptChanges on
                ' the next line then commits every pending change in the Direttive table.
                ClassMain.dlSalvataggio.daDirettive.Update(ClassMain.dlSalvataggio.dsSalvataggio.Direttive)
                ClassMain.dlSalvataggio.dsSalvataggio.Direttive.AcceptChanges()

                'Setta a zero l'ID Direttiva se ha cancellato la riga mentre è in stato modifica
                ClassMain.AppStato.dirId = 0

            End If

        Catch ex As Exception
            ' When the database update fails, the row is still marked Deleted. RejectChanges
            ' restores it so the grid shows it again and the dataset does not drop a row the
            ' database still holds.
            If rowDir IsNot Nothing AndAlso rowDir.RowState = System.Data.DataRowState.Deleted Then rowDir.RejectChanges()
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub EliminaDisposizione()

        Dim rowDis As System.Data.DataRow = Nothing

        Try

            ' Same guards for provisions before disId is changed.
            If grdQuadroDisposizioni.Rows.Count < 1 Then
                'Non ci sono righe nella griglia esce subito
                Exit Sub
            End If

            'Controlla l'ID selezionato
            If Not grdQuadroDisposizioni.ActiveRow Is Nothing Then
                'Memorizza l'ID selezionato
                ClassMain.AppStato.disId = grdQuadroDisposizioni.ActiveRow.Cells("disId").Value
            Else
                Exit Sub
            End If

            'Chiede conferma della cancellazione
            Dim Msg As MessageBoxButtons = MessageBoxButtons.YesNo
            ' No is the default answer here as well.
            Dim Result As DialogResult = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, Msg, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            'Se sceglie SI cancella la riga corrente
            If Result = DialogResult.Yes Then

                'Cancella il record corrente
                rowDis = ClassMain.dlSalvataggio.dsSalvataggio.Disposizioni.FindBydisId(ClassMain.AppStato.disId)
                ' The row is only marked Deleted here; the next line pushes the deletion through
                ' the provision adapter, and AcceptChanges commits the table.
                rowDis.Delete()
                ClassMain.dlSalvataggio.daDisposizioni.Update(ClassMain.dlSalvataggio.dsSalvataggio.Disposizioni)
                ClassMain.dlSalvataggio.dsSalvataggio.Disposizioni.AcceptChanges()

                'Setta a zero l'ID Disposizione se ha cancellato la riga mentre è in stato modifica
                ClassMain.AppStato.disId = 0

            End If

        Catch ex As Exception
            ' A row restored here reappears in the bound grid; a lookup that returned Nothing
            ' leaves rowDis Nothing, so only the error text is shown.
            If rowDis IsNot Nothing AndAlso rowDis.RowState = System.Data.DataRowState.Deleted Then rowDis.RejectChanges()
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub ArchivioNorme()

        Try

            ' Resetting to 0 gives the archive a known starting value. If the archive form leaves
            ' it at 0 or sets any value other than -2, nothing more happens.
            ClassMain.AppStato.norId = 0

            'Chiama il form per l'archivio norme
            Dim FrmArchivioNorme As New FrmArchivioNorme
            FrmArchivioNorme.ShowDialog()
            FrmArchivioNorme.Dispose()

            ' -2 is the only value that chains into the editor; for example, 0 or 5 on return ends
            ' the method here.
            If ClassMain.AppStato.norId = -2 Then

                ' The editor is opened while norId still holds -2. Afterwards the value it leaves
                ' is passed to the row selection, which acts only on a positive id.
                Dim FrmEditQuadroNormativo As New FrmEditQuadroNormativo
                FrmEditQuadroNormativo.ShowDialog()
                FrmEditQuadroNormativo.Dispose()

                'posiziona la riga selezionata
                SelezionaRigaQuadroNormativo(ClassMain.AppStato.norId)
                autoSizeRigaQuadroNormativo()
            End If

        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub ArchivioDirettive()

        Try

            ' Same archive protocol for directives: dirId starts at 0, and only -2 on return opens
            ' the directive editor.
            ClassMain.AppStato.dirId = 0

            'Chiama il form per l'archivio direttive
            Dim FrmArchivioDirettive As New FrmArchivioDirettive
            FrmArchivioDirettive.ShowDialog()
            FrmArchivioDirettive.Dispose()

            ' Any value other than -2 after the archive closes means no editor is opened and no
            ' row is reselected.
            If ClassMain.AppStato.dirId = -2 Then

                Dim FrmEditQuadroDirettive As New FrmEditQuadroDirettive
                FrmEditQuadroDirettive.ShowDialog()
                FrmEditQuadroDirettive.Dispose()

                'posiziona la riga selezionata
                SelezionaRigaQuadroDirettive(ClassMain.AppStato.dirId)
                autoSizeRigaQuadroDirettive()
            End If

        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub ArchivioDisposizioni()

        Try

            ' Same protocol for provisions, starting disId at 0.
            ClassMain.AppStato.disId = 0

            'Chiama il form per l'archivio Disposizioni
            Dim FrmArchivioDisposizioni As New FrmArchivioDisposizioni
            FrmArchivioDisposizioni.ShowDialog()
            FrmArchivioDisposizioni.Dispose()

            ' -2 is again the only trigger for the provision editor and the following reselection.
            If ClassMain.AppStato.disId = -2 Then

                Dim FrmEditQuadroDisposizioni As New FrmEditQuadroDisposizioni
                FrmEditQuadroDisposizioni.ShowDialog()
                FrmEditQuadroDisposizioni.Dispose()

                'posiziona la riga selezionata
                SelezionaRigaQuadroDisposizioni(ClassMain.AppStato.disId)
                autoSizeRigaQuadroDisposizioni()

            End If

        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub SelezionaRigaQuadroNormativo(ByVal norId As Integer)

        ' Selects the grid row whose norId equals the given id. An empty grid, a zero id or a
        ' negative id change nothing; the exception handler also swallows conversion errors from
        ' the cells.
        Try

            Dim uRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            'Ricerca il gruppo selezionato
            If grdQuadroNormativo.Rows.Count < 1 Then Exit Sub
            ' No action is taken for negative or zero ids; only the positive branch below changes
            ' the grid.
            If norId < 0 Then
                'Se ID < 0 è stato modificato un elemento esistente (update)

            End If

            If norId = 0 Then
                'Se ID = 0 è stato modificato nessun elemento

            End If

            If norId > 0 Then
                'Se ID > 0 è stato inserito un nuovo elemento (insert)

                Dim i As Integer
                ' Scans every row in the top-level Rows collection and does not stop at the first
                ' match. If two rows shared an id, the last one would end up active.
                For i = 0 To grdQuadroNormativo.Rows.Count - 1
                    uRow = grdQuadroNormativo.Rows(i)
                    ' Only band 0 rows are compared. With ids 3, 7 and 9 and norId 7, the row at
                    ' index 1 becomes active and selected. A DBNull cell makes CInt throw, which
                    ' ends the scan silently.
                    If uRow.Band.Index = 0 AndAlso CInt(uRow.Cells("norId").Value) = norId Then
                        grdQuadroNormativo.ActiveRow = uRow
                        uRow.Selected = True
                    End If
                Next

            End If

        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub SelezionaRigaQuadroDirettive(ByVal dirId As Integer)

        ' Same selection logic for directives keyed on dirId; only a positive id can change the
        ' active row.
        Try

            Dim uRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            'Ricerca il gruppo selezionato
            If grdQuadroDirettive.Rows.Count < 1 Then Exit Sub
            If dirId < 0 Then
                'Se ID < 0 è stato modificato un elemento esistente (update)

            End If

            If dirId = 0 Then
                'Se ID = 0 è stato modificato nessun elemento

            End If

            If dirId > 0 Then
                'Se ID > 0 è stato inserito un nuovo elemento (insert)

                Dim i As Integer
                ' Scans all top-level rows without breaking on a match, comparing dirId in band 0
                ' rows.
                For i = 0 To grdQuadroDirettive.Rows.Count - 1
                    uRow = grdQuadroDirettive.Rows(i)
                    If uRow.Band.Index = 0 AndAlso CInt(uRow.Cells("dirId").Value) = dirId Then
                        grdQuadroDirettive.ActiveRow = uRow
                        uRow.Selected = True
                    End If
                Next

            End If

        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub SelezionaRigaQuadroDisposizioni(ByVal disId As Integer)

        ' Same selection logic for provisions keyed on disId.
        Try

            Dim uRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            'Ricerca il gruppo selezionato
            If grdQuadroDisposizioni.Rows.Count < 1 Then Exit Sub
            If disId < 0 Then
                'Se ID < 0 è stato modificato un elemento esistente (update)

            End If

            If disId = 0 Then
                'Se ID = 0 è stato modificato nessun elemento

            End If

            If disId > 0 Then
                'Se ID > 0 è stato inserito un nuovo elemento (insert)

                Dim i As Integer
                ' Scans all top-level rows, comparing disId in band 0 rows; a failed CInt
                ' conversion ends the search through the catch.
                For i = 0 To grdQuadroDisposizioni.Rows.Count - 1
                    uRow = grdQuadroDisposizioni.Rows(i)
                    If uRow.Band.Index = 0 AndAlso CInt(uRow.Cells("disId").Value) = disId Then
                        grdQuadroDisposizioni.ActiveRow = uRow
                        uRow.Selected = True
                    End If
                Next

            End If

        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub autoSizeRigaQuadroNormativo()

        Try
            ' Refits the active row's height to its content. With no active row, the member access
            ' throws, the exception is swallowed, and nothing is resized.
            grdQuadroNormativo.ActiveRow.PerformAutoSize()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub autoSizeRigaQuadroDirettive()

        Try
            ' Same refit for the directives grid, silently doing nothing without an active row.
            grdQuadroDirettive.ActiveRow.PerformAutoSize()
        Catch ex As Exception
        End Try

    End Sub

    '----------------------------------------------------------------------------
    Private Sub autoSizeRigaQuadroDisposizioni()

        Try
            ' Same refit for the provisions grid.
            grdQuadroDisposizioni.ActiveRow.PerformAutoSize()
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Eventi"

    '----------------------------------------------------------------------------
    Private Sub grdQuadroNormativo_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdQuadroNormativo.AfterRowActivate

        ' Marks the activated row as selected as well, so the highlighted row and the row that the
        ' edit and delete actions read through ActiveRow stay the same.
        grdQuadroNormativo.ActiveRow.Selected = True

    End Sub

    '----------------------------------------------------------------------------
    Private Sub grdQuadroDirettive_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdQuadroDirettive.AfterRowActivate

        ' Keeps selection and activation in step for the directives grid.
        grdQuadroDirettive.ActiveRow.Selected = True

    End Sub

    '----------------------------------------------------------------------------
    Private Sub grdQuadroDisposizioni_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdQuadroDisposizioni.AfterRowActivate

        ' Keeps selection and activation in step for the provisions grid.
        grdQuadroDisposizioni.ActiveRow.Selected = True

    End Sub

    '----------------------------------------------------------------------------
    Private Sub grdQuadroNormativo_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdQuadroNormativo.DoubleClickRow

        ' A double-click follows exactly the same path as the edit toolbar button, including its
        ' empty-grid and active-row guards.
        ModificaNorma()

    End Sub

    '----------------------------------------------------------------------------
    Private Sub grdQuadroDirettive_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdQuadroDirettive.DoubleClickRow

        ' A double-click runs the same edit path as the directives toolbar button.
        ModificaDirettiva()

    End Sub

    '----------------------------------------------------------------------------
    Private Sub grdQuadroDisposizioni_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdQuadroDisposizioni.DoubleClickRow

        ' A double-click runs the same edit path as the provisions toolbar button.
        ModificaDisposizione()

    End Sub

    '----------------------------------------------------------------------------
    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' Closing only closes the form; deletions have already been written through the adapters.
        Me.Close()
    End Sub

#End Region

End Class
