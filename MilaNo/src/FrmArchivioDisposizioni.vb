' Lists the legal provisions (rows of the "Norme" table whose norTipoNorma is 'L') in a grid and
' lets the user filter, preview and pick one. Data goes out only through shared ClassMain objects.
' A pick copies the active row into ClassMain.eleArchivioDisposizioni and sets AppStato.disId to
' -2 before closing, while the close button leaves it at 0. Filtering hands its text to
' FrmFiltroNorme through AppStato fields and reads back the action chosen there. Previewing fills
' ClassMain.eleAnteprimaNorme for FrmAnteprimaNorme. Most steps swallow exceptions, so a failure
' leaves the grid or the shared fields as they were.
Imports Infragistics.Win

Public Class FrmArchivioDisposizioni
#Region "Dichiarazioni"
#Region "Variabili"
    ''' <summary>
    ''' Holds the same DataView that is bound to the grid once MostraDisposizioni succeeds; until
    ''' then it is an empty view.
    ''' </summary>
    Dim dvArchivioDisposizioni As DataView
#End Region
#End Region

#Region "Eventi Form"

    Private Sub FrmArchivioDisposizioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Size and position come from the user's preferences, bounded by the form's minimum and
        ' maximum size.
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        ' Setto il font dalle preferenze
        Dim fntPreferenze As Font
        fntPreferenze = ClassMain.CreaFontdaPreferenze()
        grdArchivioDisposizioni.Font = fntPreferenze

        ' Clears any value left by an earlier pick, so a caller sees -2 only if a row is chosen in
        ' this session.
        ClassMain.AppStato.disId = 0

        dvArchivioDisposizioni = New DataView

        'Carico lista disposizioni di legge 
        MostraDisposizioni()

        ' The three ordering columns stay bound but hidden; the grid sorts ascending on the first
        ' one (False means not descending), overriding the DataView's own sort order.
        grdArchivioDisposizioni.DisplayLayout.Bands(0).Columns("norOrdinamentoUno").Hidden = True
        grdArchivioDisposizioni.DisplayLayout.Bands(0).Columns("norOrdinamentoDue").Hidden = True
        grdArchivioDisposizioni.DisplayLayout.Bands(0).Columns("norOrdinamentoTre").Hidden = True

        grdArchivioDisposizioni.DisplayLayout.Bands(0).SortedColumns.Clear()
        grdArchivioDisposizioni.DisplayLayout.Bands(0).SortedColumns.Add("norOrdinamentoUno", False)

        ' Highlights the first row so that Aggiungi or Anteprima work at once without a click.
        If grdArchivioDisposizioni.Rows.Count > 0 Then
            Dim row As UltraWinGrid.UltraGridRow
            row = grdArchivioDisposizioni.Rows(0)
            grdArchivioDisposizioni.ActiveRow = row
            row.Selected = True
        End If
    End Sub

#End Region

#Region "Eventi Comandi"

    Private Sub btnAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungi.Click

        AggiungiDisposizioni()

    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click

        ClassMain.AppStato.disId = 0
        Close()

    End Sub

#End Region
#Region "Eventi Griglie"

    Private Sub grdArchivioDisposizioni_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdArchivioDisposizioni.AfterRowActivate

        ' Keeps selection in step with activation, because picking and previewing read ActiveRow,
        ' not the selection.
        grdArchivioDisposizioni.ActiveRow.Selected = True

    End Sub


    Private Sub grdArchivioDisposizioni_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdArchivioDisposizioni.InitializeRow
        Try
            ' The composed reference is rebuilt whenever a row is initialized and is the column
            ' the text filter matches. An exception, such as a missing column, leaves the cell
            ' unchanged.
            e.Row.Cells("norRiferimentoCompleto").Value = CreaTitoloDisposizione( _
                                                e.Row.Cells("norUnicei").Text, _
                                                e.Row.Cells("norEn").Text, _
                                                e.Row.Cells("norIso").Text, _
                                                e.Row.Cells("norNumero").Text, _
                                                e.Row.Cells("norRevisione").Text)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub grdArchivioDisposizioni_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdArchivioDisposizioni.DoubleClickRow

        AggiungiDisposizioni()

    End Sub

#End Region
#Region "Eventi Testata"

    Private Sub tbarArchivio_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarArchivio.ButtonClick
        ' Buttons are told apart by their Tag; any other tag does nothing.
        Select Case e.Button.Tag
            Case "btnFiltro"
                FiltroArchivio()
            Case "btnAnteprima"
                AnteprimaNorma()
        End Select

    End Sub

#End Region


#Region "Procedure e Funzioni Private"
    ''' <summary>
    ''' Joins the non-empty parts with spaces and appends the revision in brackets. For example "X",
    ''' "", "Y", "12", "3" gives "X Y 12 Rev. (3)"; with no revision the trailing space is trimmed,
    ''' giving "X Y 12", and all-empty input gives "".
    ''' </summary>
    Private Function CreaTitoloDisposizione(ByVal unicei As String, ByVal en As String, ByVal iso As String, ByVal numero As String, ByVal revisione As String) As String
        Dim strTitoloDisposizione As String = ""
        Try
            If unicei <> "" Then strTitoloDisposizione += unicei & " "
            If en <> "" Then strTitoloDisposizione += en & " "
            If iso <> "" Then strTitoloDisposizione += iso & " "
            If numero <> "" Then strTitoloDisposizione += numero & " "
            If revisione <> "" Then strTitoloDisposizione += "Rev. (" & revisione & ")"
            strTitoloDisposizione = strTitoloDisposizione.Trim()

        Catch ex As Exception
            ' If building the text fails, the bare number is used as the reference.
            strTitoloDisposizione = numero
        End Try

        Return strTitoloDisposizione
    End Function

    Private Sub MostraDisposizioni()
        Try
            Dim rowFilter As String
            Dim dvSortGli As DataView
            ' Only provisions of type 'L' are shown; CurrentRows hides deleted rows.
            rowFilter = "norTipoNorma = 'L'"
            dvSortGli = New DataView(ClassMain.dlModulo.dsModulo.Tables("Norme"), rowFilter, _
                                     "norUnicei,norEn,norIso,norNumero,norRevisione", DataViewRowState.CurrentRows)

            dvArchivioDisposizioni = dvSortGli
            grdArchivioDisposizioni.DataSource = dvSortGli

        Catch ex As Exception

        End Try
    End Sub

    Private Sub AggiungiDisposizioni()
        ' Clearing first means a caller never sees the values of an earlier pick when this one
        ' does not complete.
        ResetEleArchivioDisposizioni()

        ' When the filter hides every row, nothing is picked and the form stays open with disId
        ' still 0.
        If grdArchivioDisposizioni.Rows.VisibleRowCount < 1 Then Exit Sub

        If Not grdArchivioDisposizioni.ActiveRow Is Nothing Then
            ClassMain.eleArchivioDisposizioni.adRiferimento = grdArchivioDisposizioni.ActiveRow.Cells("norRiferimentoCompleto").Value.ToString
            ClassMain.eleArchivioDisposizioni.adTitolo = grdArchivioDisposizioni.ActiveRow.Cells("norTitolo").Value.ToString
            ClassMain.eleArchivioDisposizioni.adTipo = grdArchivioDisposizioni.ActiveRow.Cells("norTipoNorma").Value.ToString

            ' Set before Close so the caller can read it as soon as the dialog returns.
            ClassMain.AppStato.disId = -2
            Close()
        End If

    End Sub

    Private Sub ResetEleArchivioDisposizioni()

        ClassMain.eleArchivioDisposizioni.adRiferimento = ""
        ClassMain.eleArchivioDisposizioni.adTitolo = ""
        ClassMain.eleArchivioDisposizioni.adTipo = ""

    End Sub
    Private Sub ResetEleAnteprimaNorme()
        ClassMain.eleAnteprimaNorme.anUnicei = ""
        ClassMain.eleAnteprimaNorme.anEn = ""
        ClassMain.eleAnteprimaNorme.anIso = ""
        ClassMain.eleAnteprimaNorme.anNumero = ""
        ClassMain.eleAnteprimaNorme.anRevisione = ""

    End Sub
    Private Sub FiltroArchivio()
        Try
            Dim frmFiltri As FrmFiltroNorme

            ' The filter dialog works on generic AppStato fields, so this archive's saved text is
            ' copied in and the action is blanked. Closing the dialog without a choice then leaves
            ' "" and nothing changes.
            ClassMain.AppStato.filtroArchivioTesto = ClassMain.AppStato.filtroArchivioDisposizioniTesto
            ClassMain.AppStato.filtroArchivioAzione = ""
            frmFiltri = New FrmFiltroNorme
            frmFiltri.ShowDialog()
            frmFiltri.Dispose()

            ' The text is copied back even on cancel, so it is offered again next time.
            ClassMain.AppStato.filtroArchivioDisposizioniTesto = ClassMain.AppStato.filtroArchivioTesto

            If ClassMain.AppStato.filtroArchivioAzione = "" Then
                'nulla
            End If
            ' Matching is case-insensitive: "OK" applies the text filter and "TUTTI" removes all
            ' filters.
            If UCase(ClassMain.AppStato.filtroArchivioAzione) = UCase("OK") Then
                ApplicaFiltro(ClassMain.AppStato.filtroArchivioTesto)
            End If
            If UCase(ClassMain.AppStato.filtroArchivioAzione) = UCase("TUTTI") Then
                AnnullaFiltro()
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub SelezionePrimaRiga()
        Try
            If grdArchivioDisposizioni.Rows.VisibleRowCount > 0 Then
                Dim row As UltraWinGrid.UltraGridRow
                ' Uses the first visible row, not Rows(0), so the selection lands on a row the
                ' filter kept.
                row = grdArchivioDisposizioni.Rows.GetRowAtVisibleIndex(0)
                grdArchivioDisposizioni.ActiveRow = row
                row.Selected = True
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub AnnullaFiltro()
        Try
            grdArchivioDisposizioni.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            SelezionePrimaRiga()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ApplicaFiltro(ByVal testo As String)
        Try
            ' Empty text exits without touching filters already applied.
            If testo = "" Then
                Exit Sub
            End If

            ' Clearing first stops conditions from piling up across successive filters. The new
            ' condition keeps rows whose composed reference contains the text.
            grdArchivioDisposizioni.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            Dim filtro As New UltraWinGrid.FilterCondition
            filtro.CompareValue = testo
            filtro.ComparisionOperator = Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains
            Dim cf As UltraWinGrid.ColumnFilter
            cf = grdArchivioDisposizioni.DisplayLayout.Bands(0).ColumnFilters("norRiferimentoCompleto")
            cf.FilterConditions.Add(filtro)
            SelezionePrimaRiga()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub AnteprimaNorma()
        Try

            ' Preview fields are blanked first, so an early exit leaves no stale values for the
            ' preview form.
            ResetEleAnteprimaNorme()

            If grdArchivioDisposizioni.Rows.VisibleRowCount < 1 Then Exit Sub

            If Not grdArchivioDisposizioni.ActiveRow Is Nothing Then
                ClassMain.eleAnteprimaNorme.anUnicei = grdArchivioDisposizioni.ActiveRow.Cells("norUniCei").Value.ToString
                ClassMain.eleAnteprimaNorme.anEn = grdArchivioDisposizioni.ActiveRow.Cells("norEn").Value.ToString
                ClassMain.eleAnteprimaNorme.anIso = grdArchivioDisposizioni.ActiveRow.Cells("norIso").Value.ToString
                ClassMain.eleAnteprimaNorme.anNumero = grdArchivioDisposizioni.ActiveRow.Cells("norNumero").Value.ToString
                ClassMain.eleAnteprimaNorme.anRevisione = grdArchivioDisposizioni.ActiveRow.Cells("norRevisione").Value.ToString


            Else
                Exit Sub
            End If
            ' The preview is modal and is disposed as soon as it closes.
            Dim frmAnteprima As FrmAnteprimaNorme
            frmAnteprima = New FrmAnteprimaNorme
            frmAnteprima.ShowDialog()
            frmAnteprima.Dispose()


        Catch ex As Exception

        End Try
    End Sub
#End Region


End Class
