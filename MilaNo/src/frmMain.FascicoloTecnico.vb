' Drives the technical-dossier pages of the main form for the item whose code is in
' ElementoSelezionato.eleComma: a summary list, an evaluation grid, an attachments grid and an
' images grid. Each Carica method clears one table of dlSalvataggio.dsSalvataggio and refills it
' through an adapter filtered by that code. The matching Mostra method then binds a grid to that
' in-memory table, or rebuilds a list view from it, so Carica must run first for the data to be
' current. Toolbar clicks and double-clicks reach new, edit and delete handlers, which hand the
' record id to modal edit forms through AppStato.ftvId, ftaId and ftiId. Deletes are written to
' the database at once through each table's own adapter.
Imports Microsoft.Win32
Imports RegSw.Registry

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Controlli Form "
#End Region

#Region " Codice Personalizzato Modificato "

#Region " FascicoloTecnico-Funzioni-Riepilogo "
    ''' <summary>
    ''' Builds the breadcrumb of the selected item from DescrizioniElementoSelezionato, one line per
    ''' level from section down to comma, and skips any level whose description is empty.
    ''' </summary>
    Private Sub PopolaListViewFascicoloTecnicoRiepilogo()
        Me.lsvFascicoloTecnicoRiepilogo.Clear()
        ' Clear removes columns as well as items, so the single untitled column has to be added
        ' again on every call; it is 22 pixels narrower than the control.
        Me.lsvFascicoloTecnicoRiepilogo.Columns.Add("", Me.lsvFascicoloTecnicoRiepilogo.Width - 22, HorizontalAlignment.Left)

        Dim myListItem As ListViewItem

        If DescrizioniElementoSelezionato.deseleSezione <> "" Then
            myListItem = New ListViewItem(DescrizioniElementoSelezionato.deseleSezione)
            myListItem.ImageIndex = 0
            Me.lsvFascicoloTecnicoRiepilogo.Items.Add(myListItem)
        End If
        If DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            myListItem = New ListViewItem(DescrizioniElementoSelezionato.deseleCapitolo)
            myListItem.ImageIndex = 1
            Me.lsvFascicoloTecnicoRiepilogo.Items.Add(myListItem)
        End If
        If DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            myListItem = New ListViewItem(DescrizioniElementoSelezionato.deseleRequisito)
            myListItem.ImageIndex = 2
            Me.lsvFascicoloTecnicoRiepilogo.Items.Add(myListItem)
        End If
        ' Paragraph and comma do not follow the list order in the image list: paragraph uses image
        ' 4 and comma uses image 3.
        If DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            myListItem = New ListViewItem(DescrizioniElementoSelezionato.deselePararagrafo)
            myListItem.ImageIndex = 4
            Me.lsvFascicoloTecnicoRiepilogo.Items.Add(myListItem)
        End If
        If DescrizioniElementoSelezionato.deseleComma <> "" Then
            myListItem = New ListViewItem(DescrizioniElementoSelezionato.deseleComma)
            myListItem.ImageIndex = 3
            Me.lsvFascicoloTecnicoRiepilogo.Items.Add(myListItem)
        End If
    End Sub
    ''' <summary>
    ''' Loads the summary row for the current comma. Any failure is swallowed without a message, and
    ''' because Clear runs first, the table can be left empty or only partly filled.
    ''' </summary>
    Private Sub CaricaRiepilogoFt()
        Try
            Call dlSalvataggio.dsSalvataggio.FtRiepilogo.Clear()
            ' The adapter's query takes the comma code as its comCodice parameter; the other three
            ' Carica methods set the same parameter in the same way.
            dlSalvataggio.daFtRiepilogoComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daFtRiepilogoComCodice.Fill(dlSalvataggio.dsSalvataggio.FtRiepilogo)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the summary list only from the in-memory FtRiepilogo table, so it shows whatever
    ''' the last CaricaRiepilogoFt or an edit dialog left there, not what is currently in the
    ''' database.
    ''' </summary>
    Private Sub MostraRiepilogoFt()
        Me.lsvRiepilogoFt.Clear()
        Me.lsvRiepilogoFt.Columns.Add("", Me.lsvRiepilogoFt.Width - 22, HorizontalAlignment.Left)

        Dim myRow As XSalvataggio.FtRiepilogoRow
        ' Looks up the row by its comCodice key. Nothing means no summary has been saved for this
        ' comma yet.
        myRow = dlSalvataggio.dsSalvataggio.FtRiepilogo.FindBycomCodice(ElementoSelezionato.eleComma)
        If Not myRow Is Nothing Then
            Dim myListItem As ListViewItem
            Dim timCommaRiep As String

            timCommaRiep = "Stato: "
            ' ftrStato 1 gives Valutato (image 1) and 2 gives Da Completare (image 2). Any other
            ' value, including 0, falls back to Da Valutare (image 0), so exactly one status line
            ' is always added.
            Select Case myRow.ftrStato
                Case 1
                    timCommaRiep = timCommaRiep & "Valutato"
                    myListItem = New ListViewItem(timCommaRiep)
                    myListItem.ImageIndex = 1
                    Me.lsvRiepilogoFt.Items.Add(myListItem)
                Case 2
                    timCommaRiep = timCommaRiep & "Da Completare"
                    myListItem = New ListViewItem(timCommaRiep)
                    myListItem.ImageIndex = 2
                    Me.lsvRiepilogoFt.Items.Add(myListItem)
                Case Else
                    timCommaRiep = timCommaRiep & "Da Valutare"
                    myListItem = New ListViewItem(timCommaRiep)
                    myListItem.ImageIndex = 0
                    Me.lsvRiepilogoFt.Items.Add(myListItem)
            End Select

            ' The result line is optional. For example, ftrStato 2 with ftrRisultato 3 produces
            ' two lines, "Stato: Da Completare" and "Risultato: Non Conforme" with image 5.
            timCommaRiep = "Risultato: "
            Select Case myRow.ftrRisultato
                Case 1
                    timCommaRiep = timCommaRiep & "Non Applicabile"
                    myListItem = New ListViewItem(timCommaRiep)
                    myListItem.ImageIndex = 3
                    Me.lsvRiepilogoFt.Items.Add(myListItem)
                Case 2
                    timCommaRiep = timCommaRiep & "Conforme"
                    myListItem = New ListViewItem(timCommaRiep)
                    myListItem.ImageIndex = 4
                    Me.lsvRiepilogoFt.Items.Add(myListItem)
                Case 3
                    timCommaRiep = timCommaRiep & "Non Conforme"
                    myListItem = New ListViewItem(timCommaRiep)
                    myListItem.ImageIndex = 5
                    Me.lsvRiepilogoFt.Items.Add(myListItem)
                ' Applicabile reuses image 4, the same icon as Conforme.
                Case 4
                    timCommaRiep = timCommaRiep & "Applicabile"
                    myListItem = New ListViewItem(timCommaRiep)
                    myListItem.ImageIndex = 4
                    Me.lsvRiepilogoFt.Items.Add(myListItem)
                ' Any result value outside 1 to 4 adds no result line at all, so the list then
                ' shows only the status line.
                Case Else
            End Select

        Else
            ' With no saved row, the list shows the same default line as an unknown status:
            ' "Stato: Da Valutare" with image 0.
            Dim myListItem As ListViewItem
            Dim timCommaRiep As String
            timCommaRiep = "Stato: "
            timCommaRiep = timCommaRiep & "Da Valutare"
            myListItem = New ListViewItem(timCommaRiep)
            myListItem.ImageIndex = 0
            Me.lsvRiepilogoFt.Items.Add(myListItem)
        End If
    End Sub
#End Region
#Region " FascicoloTecnico-Eventi-Riepilogo "
    ''' <summary>
    ''' Dispatches on the button's Tag string, not on its position, so the tags in the designer must
    ''' match these literals exactly; an unknown tag does nothing.
    ''' </summary>
    Private Sub tbarFascicoloTecnicoRiepilogo_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarFascicoloTecnicoRiepilogo.ButtonClick
        Select Case e.Button.Tag
            Case "btnModificaFtRiepilogo"
                Call ModificaFtRiepilogo()
        End Select
    End Sub
    ''' <summary>
    ''' After the modal edit form closes, only the list view is redrawn from the dataset. Changes
    ''' made by the form appear only if it updated dsSalvataggio.FtRiepilogo. Errors are swallowed.
    ''' </summary>
    Private Sub ModificaFtRiepilogo()
        Try
            Dim timFrm As New FrmEditFtRiepilogo
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
            Call MostraRiepilogoFt()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lsvRiepilogoFt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvRiepilogoFt.DoubleClick
        Call ModificaFtRiepilogo()
    End Sub
#End Region

#Region " FascicoloTecnico-Funzioni-Valutazione "
    ''' <summary>
    ''' Unlike the summary loader, this shows the full exception text in a message box if the clear
    ''' or the fill fails.
    ''' </summary>
    Private Sub CaricaValutazioneFt()
        Try
            Call dlSalvataggio.dsSalvataggio.FtValutazione.Clear()
            dlSalvataggio.daFtValutazioneComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daFtValutazioneComCodice.Fill(dlSalvataggio.dsSalvataggio.FtValutazione)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Binding the grid straight to the table means later Fill, Delete and AcceptChanges calls on
    ''' that table show up in the grid without rebinding.
    ''' </summary>
    Private Sub MostraValutazioneFt()
        Me.grdValutazioneFt.DataSource = dlSalvataggio.dsSalvataggio.FtValutazione
    End Sub
#End Region
#Region " FascicoloTecnico-Eventi-Valutazione "
    Private Sub tbarFascicoloTecnicoValutazione_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarFascicoloTecnicoValutazione.ButtonClick
        Select Case e.Button.Tag
            Case "btnNuovoFtValutazione"
                Call NuovoFtValutazione()
            Case "btnModificaFtValutazione"
                Call ModificaFtValutazione()
            Case "btnEliminaFtValutazione"
                Call EliminaFtValutazione()
        End Select
    End Sub
    ''' <summary>
    ''' Setting ftvId to -1 before the dialog opens tells FrmEditFtValutazione that a new record is
    ''' wanted. Afterwards, whatever id the dialog left in AppStato is used to activate that row.
    ''' </summary>
    Private Sub NuovoFtValutazione()
        Try
            AppStato.ftvId = -1
            Dim timFrm As New FrmEditFtValutazione
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
            ' If the id is still -1, or is 0, SelezionaRigaValutazioneFt selects nothing and the
            ' call to autoSize that follows works on whichever row is already active.
            Call SelezionaRigaValutazioneFt(AppStato.ftvId)
            Call autoSizeRigaValutazioneFt()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Edits the active row: its ftvId is placed in AppStato for the edit form to read. With an
    ''' empty grid or no active row nothing happens.
    ''' </summary>
    Private Sub ModificaFtValutazione()
        Try
            If Me.grdValutazioneFt.Rows.Count < 1 Then Exit Sub
            If Not Me.grdValutazioneFt.ActiveRow Is Nothing Then
                ' The cell value is assigned to an Integer without an explicit conversion, so a
                ' non-numeric or null value throws and is swallowed by the Catch below.
                AppStato.ftvId = Me.grdValutazioneFt.ActiveRow.Cells("ftvId").Value
            Else
                Exit Sub
            End If
            Dim timFrm As New FrmEditFtValutazione
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
            Call autoSizeRigaValutazioneFt()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the active evaluation after a Yes/No confirmation whose default button is No, then
    ''' commits the delete to the database straight away.
    ''' </summary>
    Private Sub EliminaFtValutazione()
        Dim rowFtv As System.Data.DataRow = Nothing
        Try
            If Me.grdValutazioneFt.Rows.Count < 1 Then Exit Sub
            If Not Me.grdValutazioneFt.ActiveRow Is Nothing Then
                AppStato.ftvId = Me.grdValutazioneFt.ActiveRow.Cells("ftvId").Value
            Else
                Exit Sub
            End If
            Dim timScelta As DialogResult
            Dim timOpzioni As MessageBoxButtons
            timOpzioni = MessageBoxButtons.YesNo
            timScelta = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                          timOpzioni, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' 6 is the numeric value of DialogResult.Yes; a No answer leaves both the data and
            ' AppStato.ftvId unchanged.
            If timScelta = 6 Then
                ' If no row in the table has this id, FindByftvId returns Nothing, the Delete call
                ' throws, and the Catch shows the error with nothing to roll back.
                rowFtv = dlSalvataggio.dsSalvataggio.FtValutazione.FindByftvId(appStato.ftvId)
                rowFtv.Delete()
                ' The row is only marked deleted until Update runs the delete against the data
                ' source. If Update throws, AcceptChanges is skipped and the row is put back in
                ' the table.
                dlSalvataggio.daFtValutazione.Update(dlSalvataggio.dsSalvataggio.FtValutazione)
                ' Runs only after Update succeeds, so it does not mark a row as committed when its
                ' delete never reached the data source.
                dlSalvataggio.dsSalvataggio.FtValutazione.AcceptChanges()
                ' 0 clears the shared id once the record no longer exists.
                AppStato.ftvId = 0
            End If
        Catch ex As Exception
            ' Undoes only a pending delete. A row in any other state, or no row found at all, is
            ' left alone, and the error is still reported.
            If rowFtv IsNot Nothing AndAlso rowFtv.RowState = System.Data.DataRowState.Deleted Then rowFtv.RejectChanges()
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Activates and selects the grid row whose ftvId equals the argument. An id of 0 or less
    ''' changes nothing, and so does an empty grid.
    ''' </summary>
    Private Sub SelezionaRigaValutazioneFt(ByVal ftvId As Integer)
        Try
            If Me.grdValutazioneFt.Rows.Count < 1 Then Exit Sub
            If ftvId < 0 Then
            End If
            If ftvId = 0 Then
            End If
            If ftvId > 0 Then
                Dim n As Integer
                Dim timRigaGrd As Infragistics.Win.UltraWinGrid.UltraGridRow
                ' Scans every row without stopping at the first match, so if ids were repeated,
                ' the last matching row would end up active.
                For n = 0 To Me.grdValutazioneFt.Rows.Count - 1
                    timRigaGrd = Me.grdValutazioneFt.Rows(n)
                    ' Only band 0 rows carry the ftvId cell this comparison reads.
                    If timRigaGrd.Band.Index = 0 Then
                        If CInt(timRigaGrd.Cells("ftvId").Value) = ftvId Then
                            Me.grdValutazioneFt.ActiveRow = timRigaGrd
                            timRigaGrd.Selected = True
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Resizes the active row to fit its content. With no active row the resulting exception is
    ''' swallowed, so callers need no check of their own.
    ''' </summary>
    Private Sub autoSizeRigaValutazioneFt()
        Try
            Me.grdValutazioneFt.ActiveRow.PerformAutoSize()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keeps activation and selection in step, so a row activated by code or by keyboard also shows
    ''' as selected.
    ''' </summary>
    Private Sub grdValutazioneFt_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdValutazioneFt.AfterRowActivate
        Me.grdValutazioneFt.ActiveRow.Selected = True
    End Sub
    Private Sub grdValutazioneFt_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdValutazioneFt.DoubleClickRow
        Call ModificaFtValutazione()
    End Sub
#End Region

#Region " FascicoloTecnico-Funzioni-Allegati "
    ''' <summary>
    ''' Same load pattern as CaricaValutazioneFt, applied to the attachments table, with the error
    ''' shown in a message box.
    ''' </summary>
    Private Sub CaricaAllegatiFt()
        Try
            Call dlSalvataggio.dsSalvataggio.FtAllegati.Clear()
            dlSalvataggio.daFtAllegatiComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daFtAllegatiComCodice.Fill(dlSalvataggio.dsSalvataggio.FtAllegati)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub MostraAllegatiFt()
        Me.grdAllegatiFt.DataSource = dlSalvataggio.dsSalvataggio.FtAllegati
    End Sub
#End Region
#Region " FascicoloTecnico-Eventi-Allegati "
    ''' <summary>
    ''' Besides new, edit and delete, the attachments toolbar also offers picking an attachment from
    ''' an archive.
    ''' </summary>
    Private Sub tbarFascicoloTecnicoAllegati_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarFascicoloTecnicoAllegati.ButtonClick
        Select Case e.Button.Tag
            Case "btnNuovoFtAllegati"
                Call NuovoFtAllegati()
            Case "btnModificaFtAllegati"
                Call ModificaFtAllegati()
            Case "btnEliminaFtAllegati"
                Call EliminaFtAllegati()
            Case "btnArchivioFtAllegati"
                Call ArchivioFtAllegati()
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same protocol as NuovoFtValutazione: -1 before the dialog, then the id the dialog
    ''' left in AppStato.ftaId is reselected.
    ''' </summary>
    Private Sub NuovoFtAllegati()
        Try
            AppStato.ftaId = -1
            Dim timFrm As New FrmEditFtAllegati
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
            Call SelezionaRigaAllegatiFt(AppStato.ftaId)
            Call autoSizeRigaAllegatiFt()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ModificaFtAllegati()
        Try
            If Me.grdAllegatiFt.Rows.Count < 1 Then Exit Sub
            If Not Me.grdAllegatiFt.ActiveRow Is Nothing Then
                AppStato.ftaId = Me.grdAllegatiFt.ActiveRow.Cells("ftaId").Value
            Else
                Exit Sub
            End If
            Dim timFrm As New FrmEditFtAllegati
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
            Call autoSizeRigaAllegatiFt()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same confirm, delete, Update, then AcceptChanges sequence as EliminaFtValutazione, including
    ''' the RejectChanges rollback when Update fails.
    ''' </summary>
    Private Sub EliminaFtAllegati()
        Dim rowFta As System.Data.DataRow = Nothing
        Try
            If Me.grdAllegatiFt.Rows.Count < 1 Then Exit Sub
            If Not Me.grdAllegatiFt.ActiveRow Is Nothing Then
                AppStato.ftaId = Me.grdAllegatiFt.ActiveRow.Cells("ftaId").Value
            Else
                Exit Sub
            End If
            Dim timScelta As DialogResult
            Dim timOpzioni As MessageBoxButtons
            timOpzioni = MessageBoxButtons.YesNo
            timScelta = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                          timOpzioni, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If timScelta = 6 Then
                rowFta = dlSalvataggio.dsSalvataggio.FtAllegati.FindByftaId(appStato.ftaId)
                rowFta.Delete()
                dlSalvataggio.daFtAllegati.Update(dlSalvataggio.dsSalvataggio.FtAllegati)
                dlSalvataggio.dsSalvataggio.FtAllegati.AcceptChanges()
                AppStato.ftaId = 0
            End If
        Catch ex As Exception
            If rowFta IsNot Nothing AndAlso rowFta.RowState = System.Data.DataRowState.Deleted Then rowFta.RejectChanges()
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the archive browser first and the edit form only afterwards, and only when the browser
    ''' has set AppStato.ftaId to -2.
    ''' </summary>
    Private Sub ArchivioFtAllegati()
        Try
            ' Resetting to 0 ensures a -2 found afterwards came from this archive dialog, not from
            ' an earlier operation.
            AppStato.ftaId = 0
            Dim timFrmArc As New FrmArchivioFtAllegati
            Call timFrmArc.ShowDialog()
            Call timFrmArc.Dispose()
            ' After the edit form closes, ftaId is whatever that form stored. A positive id is
            ' then activated in the grid; any other value selects nothing.
            If AppStato.ftaId = -2 Then
                Dim timFrm As New FrmEditFtAllegati
                Call timFrm.ShowDialog()
                Call timFrm.Dispose()
                Call SelezionaRigaAllegatiFt(AppStato.ftaId)
                Call autoSizeRigaAllegatiFt()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same search as SelezionaRigaValutazioneFt, matched on the ftaId cell of band 0 rows.
    ''' </summary>
    Private Sub SelezionaRigaAllegatiFt(ByVal ftaId As Integer)
        Try
            If Me.grdAllegatiFt.Rows.Count < 1 Then Exit Sub
            If ftaId < 0 Then
            End If
            If ftaId = 0 Then
            End If
            If ftaId > 0 Then
                Dim n As Integer
                Dim timRigaGrd As Infragistics.Win.UltraWinGrid.UltraGridRow
                For n = 0 To Me.grdAllegatiFt.Rows.Count - 1
                    timRigaGrd = Me.grdAllegatiFt.Rows(n)
                    If timRigaGrd.Band.Index = 0 Then
                        If CInt(timRigaGrd.Cells("ftaId").Value) = ftaId Then
                            Me.grdAllegatiFt.ActiveRow = timRigaGrd
                            timRigaGrd.Selected = True
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub autoSizeRigaAllegatiFt()
        Try
            Me.grdAllegatiFt.ActiveRow.PerformAutoSize()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same activation-to-selection sync as the evaluation grid.
    ''' </summary>
    Private Sub grdAllegatiFt_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAllegatiFt.AfterRowActivate
        Me.grdAllegatiFt.ActiveRow.Selected = True
    End Sub
    Private Sub grdAllegatiFt_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdAllegatiFt.DoubleClickRow
        Call ModificaFtAllegati()
    End Sub
#End Region

#Region " FascicoloTecnico-Funzioni-Immagini "
    ''' <summary>
    ''' Loads the image records for the current comma, with errors shown in a message box.
    ''' </summary>
    Private Sub CaricaImmaginiFt()
        Try
            Call dlSalvataggio.dsSalvataggio.FtImmagini.Clear()
            dlSalvataggio.daFtImmaginiComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daFtImmaginiComCodice.Fill(dlSalvataggio.dsSalvataggio.FtImmagini)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub MostraImmaginiFt()
        Me.grdImmaginiFt.DataSource = dlSalvataggio.dsSalvataggio.FtImmagini
    End Sub
#End Region
#Region " FascicoloTecnico-Eventi-Immagini "
    ''' <summary>
    ''' The images toolbar adds preview, open-file and open-folder actions on top of new, edit and
    ''' delete.
    ''' </summary>
    Private Sub tbarFascicoloTecnicoImmagini_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarFascicoloTecnicoImmagini.ButtonClick
        Select Case e.Button.Tag
            Case "btnNuovoFtImmagini"
                Call NuovoFtImmagini()
            Case "btnModificaFtImmagini"
                Call ModificaFtImmagini()
            Case "btnEliminaFtImmagini"
                Call EliminaFtImmagini()
            Case "btnAnteprimaFtImmagini"
                Call AnteprimaFtImmagini()
            Case "btnApriFileFtImmagini"
                Call ApriFileFtImmagini()
            Case "btnApriCartellaFtImmagini"
                Call ApriCartellaFtImmagini()
        End Select
    End Sub
    ''' <summary>
    ''' Same new-record protocol, using AppStato.ftiId and FrmEditFtImmagini.
    ''' </summary>
    Private Sub NuovoFtImmagini()
        Try
            AppStato.ftiId = -1
            Dim timFrm As New FrmEditFtImmagini
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
            Call SelezionaRigaImmaginiFt(AppStato.ftiId)
            Call autoSizeRigaImmaginiFt()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Edits the active image row by passing its ftiId to FrmEditFtImmagini through AppStato; does
    ''' nothing when there is no active row.
    ''' </summary>
    Private Sub ModificaFtImmagini()
        Try
            If Me.grdImmaginiFt.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiFt.ActiveRow Is Nothing Then
                AppStato.ftiId = Me.grdImmaginiFt.ActiveRow.Cells("ftiId").Value
            Else
                Exit Sub
            End If
            Dim timFrm As New FrmEditFtImmagini
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
            Call autoSizeRigaImmaginiFt()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same confirm-and-commit delete as the other grids, applied to FtImmagini through
    ''' daFtImmagini.
    ''' </summary>
    Private Sub EliminaFtImmagini()
        Dim rowFti As System.Data.DataRow = Nothing
        Try
            If Me.grdImmaginiFt.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiFt.ActiveRow Is Nothing Then
                AppStato.ftiId = Me.grdImmaginiFt.ActiveRow.Cells("ftiId").Value
            Else
                Exit Sub
            End If
            Dim timScelta As DialogResult
            Dim timOpzioni As MessageBoxButtons
            timOpzioni = MessageBoxButtons.YesNo
            timScelta = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                          timOpzioni, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If timScelta = 6 Then
                rowFti = dlSalvataggio.dsSalvataggio.FtImmagini.FindByftiId(appStato.ftiId)
                rowFti.Delete()
                dlSalvataggio.daFtImmagini.Update(dlSalvataggio.dsSalvataggio.FtImmagini)
                dlSalvataggio.dsSalvataggio.FtImmagini.AcceptChanges()
                AppStato.ftiId = 0
            End If
        Catch ex As Exception
            If rowFti IsNot Nothing AndAlso rowFti.RowState = System.Data.DataRowState.Deleted Then rowFti.RejectChanges()
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Hands the preview form its input through the shared eleAnteprimaImmagine fields rather than
    ''' through parameters, so they must be filled before the form is created and shown.
    ''' </summary>
    Private Sub AnteprimaFtImmagini()
        Try
            If Me.grdImmaginiFt.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiFt.ActiveRow Is Nothing Then
                ' The file name and its path come from the active row's ftiFile and ftiPercorso
                ' cells.
                eleAnteprimaImmagine.aiFile = Me.grdImmaginiFt.ActiveRow.Cells("ftiFile").Value.ToString
                eleAnteprimaImmagine.aiPercorso = Me.grdImmaginiFt.ActiveRow.Cells("ftiPercorso").Value.ToString
                ' The dataset directory comes from DatiFileSalvataggioVF, not from the row.
                eleAnteprimaImmagine.aiPercorsoDs = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
            Else
                Exit Sub
            End If
            Dim timFrm As New FrmAnteprimaImmagini
            Call timFrm.ShowDialog()
            Call timFrm.Dispose()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#End Region

End Class
