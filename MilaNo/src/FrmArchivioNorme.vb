''' <summary>
''' A form for browsing the "Norme" table, leaving out rows whose norTipoNorma is 'U' or 'L', and
''' for choosing one entry. On load it binds a DataView to the grid, hides the ordering columns,
''' sorts by norOrdinamentoUno and activates the first row. Each grid row gets a combined reference
''' text in norRiferimentoCompleto. The text filter searches that text, and choosing a row copies
''' it, with the title and type, into eleArchivioNorme. The choice is signalled by setting
''' AppStato.norId to -2 before closing, while the close button sets it to 0. The filter and preview
''' dialogs exchange data with this form only through shared fields in AppStato, eleAnteprimaNorme
''' and the filter text.
''' </summary>
Public Class FrmArchivioNorme
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the view currently bound to the grid; MostraNorme replaces it.
    ''' </summary>
    Private dvArchivioNorme As DataView

#Region " Codice generato da Progettazione Windows Form "

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

		'Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent
	End Sub

#End Region

    Private Sub FrmArchivioNorme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fontGriglia As System.Drawing.Font
        Dim rigaAttiva As Infragistics.Win.UltraWinGrid.UltraGridRow

        '--- Preleva dalle preferenze le dimensioni e la collocazione della Form e le applica
        Me.Width = ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        ' Position is computed after width and height because both are passed in to place the
        ' form.
        Me.Left = PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = PosizioneFormVert(Me.Top, Me.Height)

        '--- Preleva dalle preferenze il Font della Griglia e lo applica
        fontGriglia = CreaFontdaPreferenze()
        Me.grdArchivioNorme.Font = fontGriglia

        ' Inizializza lo stato
        AppStato.norId = -0

        ' Gives the field a value before MostraNorme runs, because MostraNorme swallows its own
        ' errors and may leave it unassigned.
        dvArchivioNorme = New DataView

        MostraNorme()

        ' The bands and columns exist only after MostraNorme has set the data source, so this must
        ' follow that call.
        grdArchivioNorme.DisplayLayout.Bands(0).Columns("norOrdinamentoUno").Hidden = True
        grdArchivioNorme.DisplayLayout.Bands(0).Columns("norOrdinamentoDue").Hidden = True
        grdArchivioNorme.DisplayLayout.Bands(0).Columns("norOrdinamentoTre").Hidden = True
        ' Clears any previous grid sort, then sorts ascending (descending = False) by
        ' norOrdinamentoUno. The grid's order then decides which row is shown first.
        grdArchivioNorme.DisplayLayout.Bands(0).SortedColumns.Clear()

        grdArchivioNorme.DisplayLayout.Bands(0).SortedColumns.Add("norOrdinamentoUno", False)

        ' Activates a first row so that Add and Preview have a row to work on without a click.
        If grdArchivioNorme.Rows.Count > 0 Then
            rigaAttiva = grdArchivioNorme.Rows(0)
            grdArchivioNorme.ActiveRow = rigaAttiva
            rigaAttiva.Selected = True
        End If

    End Sub

    Private Sub btnAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungi.Click
        ' Aggiunge la norma selezionata
        AggiungiNorme()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' Zero marks closing without a choice, unlike -2 set in AggiungiNorme.
        AppStato.norId = 0
        Me.Close()
    End Sub

    Private Sub grdArchivioNorme_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdArchivioNorme.AfterRowActivate
        ' Keeps the selection highlight on whichever row becomes active, including by keyboard.
        Me.grdArchivioNorme.ActiveRow.Selected = True
    End Sub

    Private Sub grdArchivioNorme_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdArchivioNorme.InitializeRow
        Dim tit As String

        Try
            ' Builds the display reference from the five code parts of each row as it is
            ' initialised. Any error leaves the cell as it was.
            tit = CreaTitoloNorma(e.Row.Cells("norUnicei").Text, _
                                       e.Row.Cells("norEn").Text, _
                                       e.Row.Cells("norIso").Text, _
                                       e.Row.Cells("norNumero").Text, _
                                       e.Row.Cells("norRevisione").Text)
            e.Row.Cells("norRiferimentoCompleto").Value = tit

        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdArchivioNorme_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdArchivioNorme.DoubleClickRow
        AggiungiNorme()
    End Sub

    Private Sub tbarArchivio_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarArchivio.ButtonClick

        ' Dispatches on the button Tag; buttons with any other Tag do nothing.
        Select Case e.Button.Tag
            Case "btnFiltro"
                FiltroArchivio()
            Case "btnAnteprima"
                AnteprimaNorma()
        End Select
    End Sub

    '----------------------------------------------------------------------------------------------------------
    Private Function CreaTitoloNorma(ByVal unicei As String, ByVal en As String, ByVal iso As String, ByVal numero As String, ByVal revisione As String) As String
        ' Joins only the non-empty parts with single spaces and shows the revision as "Rev. (x)".
        ' For example "UNI", "", "ISO", "9001", "2" gives "UNI ISO 9001 Rev. (2)". The trim
        ' removes the trailing space left when there is no revision, so "9001" alone stays "9001".
        Dim titoloNorma As String = ""
        ' Crea la stringa che identifica la norma
        Try

            If unicei <> "" Then
                titoloNorma = titoloNorma & unicei & " "
            End If

            If en <> "" Then
                titoloNorma = titoloNorma & en & " "
            End If

            If iso <> "" Then
                titoloNorma = titoloNorma & iso & " "
            End If

            If numero <> "" Then
                titoloNorma = titoloNorma & numero & " "
            End If

            If revisione <> "" Then
                titoloNorma = titoloNorma & "Rev. (" & revisione & ")"
            End If

            titoloNorma = titoloNorma.Trim

        Catch ex As Exception
            titoloNorma = numero

        End Try

        Return titoloNorma

    End Function

    Private Sub MostraNorme()
        Dim str As String
        Dim dv As DataView

        Try

            str = "norTipoNorma <> 'U' and norTipoNorma <> 'L'"
            ' Sorts by the five code columns, and CurrentRows leaves out deleted rows.
            dv = New DataView(dlModulo.dsModulo.Tables("Norme"), str, "norUnicei,norEn,norIso,norNumero,norRevisione", DataViewRowState.CurrentRows)
            dvArchivioNorme = dv
            grdArchivioNorme.DataSource = dv

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared structure first so a stale choice never survives. It returns without
    ''' closing when no row is visible, for example when a filter hides every row.
    ''' </summary>
    Private Sub AggiungiNorme()
        Dim tit As String

        ResetEleArchivioNorme()

        If grdArchivioNorme.Rows.VisibleRowCount < 1 Then Return

        If Not (grdArchivioNorme.ActiveRow Is Nothing) Then
            tit = (grdArchivioNorme.ActiveRow.Cells("norRiferimentoCompleto").Value).ToString
            eleArchivioNorme.anRiferimento = tit
            eleArchivioNorme.anTitolo = (grdArchivioNorme.ActiveRow.Cells("norTitolo").Value).ToString
            eleArchivioNorme.anTipo = (grdArchivioNorme.ActiveRow.Cells("norTipoNorma").Value).ToString
            ' -2 tells whoever reads AppStato.norId that eleArchivioNorme now holds a chosen norm.
            AppStato.norId = -2
            Me.Close()
        End If

    End Sub

    Private Sub ResetEleArchivioNorme()
        ' Resetta la struttura per l'inserimento della norma
        eleArchivioNorme.anRiferimento = ""
        eleArchivioNorme.anTitolo = ""
        eleArchivioNorme.anTipo = ""
    End Sub

    Private Sub ResetEleAnteprimaNorme()
        ' Resetta la struttura per l'anteprima della norma
        eleAnteprimaNorme.anUnicei = ""
        eleAnteprimaNorme.anEn = ""
        eleAnteprimaNorme.anIso = ""
        eleAnteprimaNorme.anNumero = ""
        eleAnteprimaNorme.anRevisione = ""
    End Sub

    Private Sub FiltroArchivio()
        Dim archFiltro As FrmFiltroNorme

        Try

            ' Hands the remembered text to the filter dialog, which reads and writes
            ' AppStato.filtroArchivioTesto. The action is cleared so that closing the dialog
            ' without a choice leaves it empty and nothing happens.
            AppStato.filtroArchivioTesto = AppStato.filtroArchivioNormeTesto
            AppStato.filtroArchivioAzione = ""
            archFiltro = New FrmFiltroNorme
            archFiltro.ShowDialog()
            ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is
            ' disposed here.
            archFiltro.Dispose()
            ' The text is stored back whatever the action was. The action is compared without
            ' regard to case: "OK" applies the filter and "TUTTI" removes it.
            AppStato.filtroArchivioNormeTesto = AppStato.filtroArchivioTesto

            If AppStato.filtroArchivioAzione = "" Then

            ElseIf UCase(AppStato.filtroArchivioAzione) = UCase("OK") Then
                ApplicaFiltro(AppStato.filtroArchivioTesto)
            ElseIf UCase(AppStato.filtroArchivioAzione) = UCase("TUTTI") Then
                AnnullaFiltro()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub SelezionePrimaRiga()
        ' Seleziona la prima riga visibile

        Dim rigaDisplay As Infragistics.Win.UltraWinGrid.UltraGridRow

        Try

            If grdArchivioNorme.Rows.VisibleRowCount > 0 Then
                ' Uses visible index 0 rather than Rows(0), because the first data row may be
                ' hidden by the filter.
                rigaDisplay = grdArchivioNorme.Rows.GetRowAtVisibleIndex(0)
                grdArchivioNorme.ActiveRow = rigaDisplay
                rigaDisplay.Selected = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub AnnullaFiltro()

        Try
            grdArchivioNorme.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            SelezionePrimaRiga()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ApplicaFiltro(ByVal testo As String)

        Try

            ' An empty text leaves the current filter in place.
            If testo <> "" Then
                ' Replaces any earlier filter with a single "contains" condition on the combined
                ' reference. For example, "9001" keeps only rows whose reference includes "9001".
                grdArchivioNorme.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                Dim condizione As Infragistics.Win.UltraWinGrid.FilterCondition
                Dim filtro As Infragistics.Win.UltraWinGrid.ColumnFilter
                condizione = New Infragistics.Win.UltraWinGrid.FilterCondition
                condizione.CompareValue = testo
                condizione.ComparisionOperator = Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains
                filtro = grdArchivioNorme.DisplayLayout.Bands(0).ColumnFilters("norRiferimentoCompleto")
                filtro.FilterConditions.Add(condizione)

                SelezionePrimaRiga()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub AnteprimaNorma()
        Dim anteNorma As FrmAnteprimaNorme

        Try

            ' Clears the preview fields first so the preview never shows an earlier norm.
            ResetEleAnteprimaNorme()
            If grdArchivioNorme.Rows.VisibleRowCount < 1 Then Return

            If Not (grdArchivioNorme.ActiveRow Is Nothing) Then
                ' Passes the raw code parts rather than the combined reference, so the preview
                ' form receives each part separately.
                eleAnteprimaNorme.anUnicei = (grdArchivioNorme.ActiveRow.Cells("norUniCei").Value).ToString
                eleAnteprimaNorme.anEn = (grdArchivioNorme.ActiveRow.Cells("norEn").Value).ToString
                eleAnteprimaNorme.anIso = (grdArchivioNorme.ActiveRow.Cells("norIso").Value).ToString
                eleAnteprimaNorme.anNumero = (grdArchivioNorme.ActiveRow.Cells("norNumero").Value).ToString
                eleAnteprimaNorme.anRevisione = (grdArchivioNorme.ActiveRow.Cells("norRevisione").Value).ToString
            Else
                Return

            End If

            ' The preview is modal, so this form waits for it and then disposes it.
            anteNorma = New FrmAnteprimaNorme
            anteNorma.ShowDialog()
            anteNorma.Dispose()

        Catch ex As Exception

        End Try

    End Sub


End Class
