' Lists the rows of the "Norme" table whose norTipoNorma is 'U' in an Infragistics grid, and lets
' the user pick one, filter the list by text or preview a row. Results go back to the caller
' through shared ClassMain state. A pick fills eleArchivioDirettive, sets AppStato.dirId to -2 and
' closes the form, while the close button leaves dirId at 0. Each row's norRiferimentoCompleto
' cell is built in InitializeRow by CreaTitoloDirettiva, and the text filter matches against that
' built cell. The filter text is kept in AppStato.filtroArchivioDirettiveTesto between openings
' and is exchanged with FrmFiltroNorme through filtroArchivioTesto and filtroArchivioAzione.
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree

Public Class FrmArchivioDirettive

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

#Region "Variabili private"

    ''' <summary>
    ''' View currently bound to the grid, replaced by each MostraDirettive call; if binding fails it
    ''' stays the empty view created in Load.
    ''' </summary>
    Private dvArchivioDirettive As DataView

#End Region

#Region "Procedure/gestione eventi del Form"

    ''' <summary>
    ''' Order matters here: the grid must be bound by MostraDirettive before the three ordering
    ''' columns can be looked up by key, hidden and used for sorting.
    ''' </summary>
    Private Sub FrmArchivioDirettive_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'DIMENSIONI E POSIZIONE DEL FORM NELL'AREA CLIENT
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        'FONT
        Dim newFont As Font = ClassMain.CreaFontdaPreferenze()
        grdArchivioDirettive.Font = newFont

        ' Zero means nothing was chosen. Only AggiungiDirettive changes it (to -2), so closing the
        ' window any other way reports no choice.
        ClassMain.AppStato.dirId = 0
        'RECUPERO LA LISTA DELLE DIRETTIVE
        dvArchivioDirettive = New DataView()
        MostraDirettive()

        'NASCONDO LE COLONNE CHE NON DEVONO VISUALIZZARSI
        grdArchivioDirettive.DisplayLayout.Bands(0).Columns("norOrdinamentoUno").Hidden = True
        grdArchivioDirettive.DisplayLayout.Bands(0).Columns("norOrdinamentoDue").Hidden = True
        grdArchivioDirettive.DisplayLayout.Bands(0).Columns("norOrdinamentoTre").Hidden = True

        ' Clearing first keeps a single sort key, and False means ascending, so the grid shows
        ' rows ordered by norOrdinamentoUno rather than by the DataView's own sort string.
        grdArchivioDirettive.DisplayLayout.Bands(0).SortedColumns.Clear()
        grdArchivioDirettive.DisplayLayout.Bands(0).SortedColumns.Add("norOrdinamentoUno", False)

        'SELEZIONE DELLA PRIMA RIGA
        If grdArchivioDirettive.Rows.Count > 0 Then
            ' No filter is applied yet at load, so the first row of the collection is also the
            ' first row shown.
            Dim rwZero As UltraGridRow = grdArchivioDirettive.Rows(0)
            grdArchivioDirettive.ActiveRow = rwZero
            rwZero.Selected = True


        End If


    End Sub

    Private Sub btnAggiungi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAggiungi.Click
        AggiungiDirettive()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChiudi.Click
        ClassMain.AppStato.dirId = 0
        Me.Close()
    End Sub

    Private Sub grdArchivioDirettive_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles grdArchivioDirettive.AfterRowActivate
        ' Keeps the selection highlight on whichever row becomes active, including through
        ' keyboard navigation.
        grdArchivioDirettive.ActiveRow.Selected = True
    End Sub

    Private Sub grdArchivioDirettive_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdArchivioDirettive.InitializeRow
        Try
            ' Runs as each bound row is initialized. Example: unicei "A", en "B", iso empty,
            ' numero "12", revisione "3" gives "A B 12 Rev. (3)". Errors are swallowed, so the
            ' cell is left unchanged.
            e.Row.Cells("norRiferimentoCompleto").Value = CreaTitoloDirettiva(e.Row.Cells("norUnicei").Text, e.Row.Cells("norEn").Text, e.Row.Cells("norIso").Text, e.Row.Cells("norNumero").Text, e.Row.Cells("norRevisione").Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdArchivioDirettive_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdArchivioDirettive.DoubleClickRow
        AggiungiDirettive()
    End Sub

    Private Sub tbarArchivio_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarArchivio.ButtonClick
        ' Dispatch is by the button's Tag text; any other tag does nothing.
        Select Case e.Button.Tag
            Case "btnFiltro"
                FiltroArchivio()

            Case "btnAnteprima"
                AnteprimaNorma()


        End Select
    End Sub

#End Region

#Region "Procedure/funzioni private"

    ''' <summary>
    ''' Appends each non-empty part in fixed order followed by a space, puts the revision last as
    ''' "Rev. (x)" and trims the trailing space; all parts empty gives "". If an exception is
    ''' thrown, the number alone is returned.
    ''' </summary>
    Private Function CreaTitoloDirettiva(ByVal unicei As String, ByVal en As String, ByVal iso As String, ByVal numero As String, ByVal revisione As String) As String
        'TITOLO NORMA
        Dim titolo As String = ""

        Try
            If unicei <> "" Then
                titolo = titolo & unicei & " "
            End If
            If en <> "" Then
                titolo = titolo & en & " "
            End If
            If iso <> "" Then
                titolo = titolo & iso & " "
            End If
            If numero <> "" Then
                titolo = titolo & numero & " "
            End If
            If revisione <> "" Then
                titolo = titolo & "Rev. (" & revisione & ")"
            End If
            titolo = titolo.Trim

        Catch ex As Exception
            titolo = numero
        End Try

        Return titolo

    End Function

    Private Sub MostraDirettive()
        Try
            'DIREZIONE COMUNITARIA

            Dim Search As String = "norTipoNorma = 'U'"
            ' CurrentRows leaves deleted rows out. The sort string orders the view, though the
            ' grid's own sort set in Load decides the display order. Any failure, such as a
            ' missing table, is swallowed and leaves the grid unbound.
            Dim dv As New DataView(ClassMain.dlModulo.dsModulo.Tables("Norme"), Search, "norUnicei,norEn,norIso,norNumero,norRevisione", DataViewRowState.CurrentRows)
            dvArchivioDirettive = dv
            Me.grdArchivioDirettive.DataSource = dv

        Catch ex As Exception
        End Try
    End Sub

    Private Sub AggiungiDirettive()

        ' Clearing first means a caller reading eleArchivioDirettive finds empty strings whenever
        ' no row is picked.
        ResetEleArchivioDirettive()

        'VERIFICO CHE CI SIANO RIGHE VISIBILI NEL GRID
        If grdArchivioDirettive.Rows.VisibleRowCount < 1 Then
            Exit Sub
        End If

        If Not (grdArchivioDirettive.ActiveRow Is Nothing) Then
            ClassMain.eleArchivioDirettive.adRiferimento = grdArchivioDirettive.ActiveRow.Cells("norRiferimentoCompleto").Value.ToString
            ClassMain.eleArchivioDirettive.adTitolo = grdArchivioDirettive.ActiveRow.Cells("norTitolo").Value.ToString
            ClassMain.eleArchivioDirettive.adTipo = grdArchivioDirettive.ActiveRow.Cells("norTipoNorma").Value.ToString
            ' Minus two tells the caller a row was picked; the form closes only on this path.
            ClassMain.AppStato.dirId = -2
            Me.Close()
        End If
    End Sub

    Private Sub ResetEleArchivioDirettive()
        ClassMain.eleArchivioDirettive.adRiferimento = ""
        ClassMain.eleArchivioDirettive.adTitolo = ""
        ClassMain.eleArchivioDirettive.adTipo = ""
    End Sub

    Private Sub ResetEleAnteprimaNorme()
        ClassMain.eleAnteprimaNorme.anUnicei = ""
        ClassMain.eleAnteprimaNorme.anEn = ""
        ClassMain.eleAnteprimaNorme.anIso = ""
        ClassMain.eleAnteprimaNorme.anNumero = ""
        ClassMain.eleAnteprimaNorme.anRevisione = ""
    End Sub

#End Region

#Region "Procedure comuni ad altri form (inerenti la griglia)"

    Private Sub FiltroArchivio()
        Try
            ' Seeds the shared text with this form's remembered filter so the dialog starts from
            ' it, and clears the action so a dialog closed without choosing reads as "".
            ClassMain.AppStato.filtroArchivioTesto = ClassMain.AppStato.filtroArchivioDirettiveTesto

            ClassMain.AppStato.filtroArchivioAzione = ""
            Dim frmFiltro As New FrmFiltroNorme
            frmFiltro.ShowDialog()
            frmFiltro.Dispose()

            ' Written back whatever the action was, so the text FrmFiltroNorme leaves is
            ' remembered even when no filter is applied.
            ClassMain.AppStato.filtroArchivioDirettiveTesto = ClassMain.AppStato.filtroArchivioTesto

            If ClassMain.AppStato.filtroArchivioAzione = "" Then
                Exit Sub

            ElseIf UCase(ClassMain.AppStato.filtroArchivioAzione) = UCase("OK") Then
                ApplicaFiltro(ClassMain.AppStato.filtroArchivioTesto)

            ElseIf UCase(ClassMain.AppStato.filtroArchivioAzione) = UCase("TUTTI") Then
                AnnullaFiltro()

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub SelezionePrimaRiga()
        Try
            If Me.grdArchivioDirettive.Rows.VisibleRowCount > 0 Then
                ' Uses the visible index so the chosen row is the first one that passes the
                ' filter, not a hidden row at the front of the collection.
                Dim rwZero As UltraGridRow = Me.grdArchivioDirettive.Rows.GetRowAtVisibleIndex(0)
                Me.grdArchivioDirettive.ActiveRow = rwZero
                rwZero.Selected = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub AnnullaFiltro()
        Try
            Me.grdArchivioDirettive.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            SelezionePrimaRiga()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ApplicaFiltro(ByVal testo As String)
        Try
            ' Empty text leaves any filter already in place untouched.
            If testo <> "" Then
                Me.grdArchivioDirettive.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

                Dim fiCondition1 As FilterCondition
                fiCondition1 = New FilterCondition
                fiCondition1.CompareValue = testo
                fiCondition1.ComparisionOperator = FilterComparisionOperator.Contains

                ' The filter targets the built reference cell, so "12" matches a row shown as "A B
                ' 12 Rev. (3)".
                Dim cFilter As ColumnFilter = Me.grdArchivioDirettive.DisplayLayout.Bands(0).ColumnFilters("norRiferimentoCompleto")

                cFilter.FilterConditions.Add(fiCondition1)

                SelezionePrimaRiga()

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub AnteprimaNorma()
        Try
            ' Cleared before the checks, so an early exit still leaves eleAnteprimaNorme empty and
            ' no preview is shown.
            ResetEleAnteprimaNorme()

            'VERIFICO CHE CI SIANO RIGHE VISIBILI NEL GRID
            If Me.grdArchivioDirettive.Rows.VisibleRowCount < 1 Then
                Exit Sub
            End If

            If Not (grdArchivioDirettive.ActiveRow Is Nothing) Then
                ClassMain.eleAnteprimaNorme.anUnicei = grdArchivioDirettive.ActiveRow.Cells("norUniCei").Value.ToString
                ClassMain.eleAnteprimaNorme.anEn = grdArchivioDirettive.ActiveRow.Cells("norEn").Value.ToString
                ClassMain.eleAnteprimaNorme.anIso = grdArchivioDirettive.ActiveRow.Cells("norIso").Value.ToString
                ClassMain.eleAnteprimaNorme.anNumero = grdArchivioDirettive.ActiveRow.Cells("norNumero").Value.ToString
                ClassMain.eleAnteprimaNorme.anRevisione = grdArchivioDirettive.ActiveRow.Cells("norRevisione").Value.ToString

            Else
                Exit Sub
            End If

            ' The preview form reads eleAnteprimaNorme. It is shown modally and disposed once it
            ' closes.
            Dim frmAnteprimaNorme As New FrmAnteprimaNorme
            frmAnteprimaNorme.ShowDialog()
            frmAnteprimaNorme.Dispose()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
