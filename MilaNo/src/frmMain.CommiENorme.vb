' Shows the Commi, Norme and Paragrafo views of the main form, each built from DataViews over the
' shared dsModulo dataset and the current selection held in ElementoSelezionato and
' DescrizioniElementoSelezionato. Each view pairs a summary list, which shows the selected path
' from section down, with a detail control: the commi list, the norme list with its text panel, or
' the grid of compilative elements. The detail lists are filled in DataView row order, so a list
' item's Index is used directly as a row index back into the same DataView. Double-clicking a
' comma writes the new selection into ElementoSelezionato and calls ControllerVisualizzazione to
' switch views. The norme toolbar either launches the external application set in AppPreferenze or
' opens the FrmEditQuadroNormativo dialog after filling eleArchivioNorme.
Imports System.IO
Imports System.Security
Imports Microsoft.Win32
Imports RegSw
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

    'Visualizzazione: Commi

#Region "Visualizzazione Commi"

    ''' <summary>
    ''' Clear removes columns as well as items, so both columns are added again on each call; the
    ''' second column takes the control width minus 120.
    ''' </summary>
    Private Sub PopolaListViewCommi()
        lsvCommi.Clear()
        lsvCommi.Columns.Add("", 100, HorizontalAlignment.Left)
        lsvCommi.Columns.Add("", lsvCommi.Width - 100 - 20, HorizontalAlignment.Left)
        Dim i As Integer
        Dim item As ListViewItem
        For i = 0 To dvVisualizzazione.Count - 1
            ' The test does not depend on i, so either every row of dvVisualizzazione is added or
            ' none is; this keeps item Index equal to the DataView row index that the double-click
            ' handler relies on.
            If ElementoSelezionato.eleTipoRequisito = "REV" Then
                item = New ListViewItem(" Comma " & dvVisualizzazione.Item(i)("comNumero").ToString, i)
                item.SubItems.Add(dvVisualizzazione.Item(i)("comTitolo").ToString)
                item.ImageIndex = 3
                lsvCommi.Items.Add(item)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Acts only when eleVisualizzazioneGestioneTerminata is 1 and the requirement type is "REV";
    ''' with no selected item, Item(0) throws and the empty Catch ignores it, so nothing changes.
    ''' </summary>
    Private Sub lsvCommi_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvCommi.DoubleClick
        Try
            If ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1 Then
                Dim indice As Integer = lsvCommi.SelectedItems.Item(0).Index
                If ElementoSelezionato.eleTipoRequisito = "REV" Then
                    ElementoSelezionato.eleTipoComma = "COM"
                    ' Index maps straight to dvVisualizzazione because PopolaListViewCommi adds
                    ' one item per row in the same order.
                    ElementoSelezionato.eleComma = dvVisualizzazione.Item(indice)("comCodice").ToString
                    ElementoSelezionato.eleTipo = "COMMA"
                    ' The selection fields must be set before this call, since the controller
                    ' reads them to choose and fill the next view.
                    ControllerVisualizzazione()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the selected path top-down, adding one row per non-empty description; image indexes
    ''' are 0 section, 1 chapter, 2 requirement, 4 paragraph, 3 comma, so an empty level is skipped
    ''' rather than shown blank.
    ''' </summary>
    Private Sub PopolaListViewCommiRiepilogo()
        lsvCommiRiepilogo.Clear()
        lsvCommiRiepilogo.Columns.Add("", lsvCommiRiepilogo.Width - 22, HorizontalAlignment.Left)
        Dim item As ListViewItem
        If DescrizioniElementoSelezionato.deseleSezione <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleSezione)
            item.ImageIndex = 0
            lsvCommiRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleCapitolo)
            item.ImageIndex = 1
            lsvCommiRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleRequisito)
            item.ImageIndex = 2
            lsvCommiRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deselePararagrafo)
            item.ImageIndex = 4
            lsvCommiRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleComma <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleComma)
            item.ImageIndex = 3
            lsvCommiRiepilogo.Items.Add(item)
        End If
    End Sub
#End Region

    'Visualizzazione: Norme
#Region "Visualizzazione Norme"
    ''' <summary>
    ''' Dispatches on the button Tag; a Tag matching neither string does nothing.
    ''' </summary>
    Private Sub tbarNorme_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarNorme.ButtonClick
        Select Case e.Button.Tag
            Case "btnCollegamentoNormeNorme"
                NormeCollegamentoNorme()
            Case "btnAggiungiaQuadroNormativoNorme"
                NormeAggiungiaQuadroNormativo()
        End Select
    End Sub
    ''' <summary>
    ''' Three separate warnings cover the feature being disabled (abilitaNorme not 1), the
    ''' configured executable not existing, and any exception raised while building or starting the
    ''' process.
    ''' </summary>
    Private Sub NormeCollegamentoNorme()
        Try
            If AppPreferenze.abilitaNorme = 1 Then
                If System.IO.File.Exists(AppPreferenze.abilitaNormeApp) Then
                    Dim startInfo As New ProcessStartInfo()
                    startInfo.FileName = AppPreferenze.abilitaNormeApp
                    startInfo.Arguments = AppPreferenze.abilitaNormePar
                    startInfo.UseShellExecute = True
                    ' The working directory is taken from the executable path through
                    ' ScorporaFilePercorso with argument 2, so the launched program starts in a
                    ' folder derived from its own path.
                    startInfo.WorkingDirectory = ScorporaFilePercorso(AppPreferenze.abilitaNormeApp, 2)
                    Process.Start(startInfo)
                Else
                    MessageBox.Show("Il Collegamento alle Norme non è configurato correttamente nelle preferenze del software", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                End If
            Else
                MessageBox.Show("Il Collegamento alle Norme non è stato abilitato nelle preferenze del software", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            MessageBox.Show("Il Collegamento alle Norme non è configurato correttamente nelle preferenze del software, si è verificato un errore nell'esecuzione", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Proceeds only with at least one selected norm; any exception, such as no matching row in the
    ''' Norme table, is swallowed and the dialog is not shown.
    ''' </summary>
    Private Sub NormeAggiungiaQuadroNormativo()
        ' Clears the three eleArchivioNorme fields first so values from an earlier call cannot
        ' reach the dialog if this call fails before filling them.
        ResetEleArchivioNorme()
        Try
            If Not lsvNorme.SelectedIndices Is Nothing Then
                If lsvNorme.SelectedIndices.Count > 0 Then
                    CaricaDatiQuadroNormativo()
                    Dim norUnicei As String = ""
                    Dim norèn As String = ""
                    Dim norIso As String = ""
                    Dim norNumero As String = ""
                    Dim norRevisione As String = ""
                    Dim norTitolo As String = ""
                    Dim norDescrizione As String = ""
                    Dim norCorrispondenza As String = ""
                    Dim norTipoNorma As String = ""
                    Dim norAnno As String = ""
                    Dim riferimentoNORME As String = ""
                    Dim titoloNORME As String = ""
                    Dim tipoNORME As String = ""

                    ' Only the first selected item is used; its Index equals the dvNorme row index
                    ' because PopolaListViewNorme adds every row in order.
                    Dim indice As Integer = lsvNorme.SelectedItems.Item(0).Index

                    'Acquisisco i dati degli elementi del comma evidenziato corrispondente alla norma ed alla revisione precedentemente selezionato
                    norUnicei = dvNorme.Item(indice)("norUnicei").ToString
                    norèn = dvNorme.Item(indice)("norEn").ToString
                    norIso = dvNorme.Item(indice)("norIso").ToString
                    norNumero = dvNorme.Item(indice)("norNumero").ToString
                    norRevisione = dvNorme.Item(indice)("norRevisione").ToString

                    ' The five key fields identify one norm revision; each value has single quotes
                    ' doubled, as DataView RowFilter string literals require.
                    Dim strFindNorme As String = "norUnicei = '" & Replace(norUnicei, "'", "''") & "' and norEn = '" & Replace(norèn, "'", "''") & "' and norIso = '" & Replace(norIso, "'", "''") & "' and norNumero = '" & Replace(norNumero, "'", "''") & "' and norRevisione = '" & Replace(norRevisione, "'", "''") & "'"
                    ' Item(0) below throws when this view is empty, sending control to the Catch
                    ' and skipping the dialog.
                    Dim dvNormeSelezione As New DataView(dsModulo.Tables("Norme"), strFindNorme, "norUnicei, norEn, norIso, norNumero, norRevisione", DataViewRowState.CurrentRows)

                    'Inserisco i dati degli elementi del comma evidenziato corrispondente alla norma ed alla revisione precedentemente selezionato
                    norTitolo = dvNormeSelezione.Item(0)("norTitolo").ToString
                    norDescrizione = dvNormeSelezione.Item(0)("norDescrizione").ToString
                    norCorrispondenza = dvNormeSelezione.Item(0)("norCorrispondenza").ToString
                    norTipoNorma = dvNormeSelezione.Item(0)("norTipoNorma").ToString
                    norAnno = dvNormeSelezione.Item(0)("norAnno").ToString

                    ' For example unicei "A", en "", iso "B", numero "12", revisione "3" gives "A
                    ' B 12 Rev. (3)".
                    eleArchivioNorme.anRiferimento = CreaTitoloNormaRevisione(norUnicei, norèn, norIso, norNumero, norRevisione)
                    eleArchivioNorme.anTitolo = norTitolo
                    eleArchivioNorme.anTipo = norTipoNorma

                    'Aggiungi Norme
                    AppStato.norId = -2
                    ' ShowDialog blocks until the dialog closes; Using disposes it afterwards, and
                    ' the dialog is expected to read eleArchivioNorme and AppStato.norId set just
                    ' above.
                    Using frmQuadroNormativo As New FrmEditQuadroNormativo
                        frmQuadroNormativo.ShowDialog()
                    End Using
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Empties only the fields that NormeAggiungiaQuadroNormativo fills.
    ''' </summary>
    Private Sub ResetEleArchivioNorme()
        eleArchivioNorme.anRiferimento = ""
        eleArchivioNorme.anTitolo = ""
        eleArchivioNorme.anTipo = ""
    End Sub
    ''' <summary>
    ''' Fills the summary list before the norme list; the two lists share no data, so the order only
    ''' affects drawing.
    ''' </summary>
    Private Sub MostraNorme()
        PopolaListViewNormeRiepilogo()
        PopolaListViewNorme()
    End Sub
    ''' <summary>
    ''' One item per dvNorme row, kept in row order so item Index matches the DataView row used by
    ''' the selection and add handlers.
    ''' </summary>
    Private Sub PopolaListViewNorme()
        lsvNorme.Clear()
        lsvNorme.Columns.Add("Norme", 150, HorizontalAlignment.Left)
        lsvNorme.Columns.Add("", lsvNorme.Width - 150 - 20, HorizontalAlignment.Left)
        Dim i As Integer
        Dim item As ListViewItem
        For i = 0 To dvNorme.Count - 1
            ' The first column shows the joined identifier fields and the second shows the
            ' revision text, which is empty when the revision is empty.
            item = New ListViewItem("" & CreaTitoloNorma(dvNorme.Item(i)("norUnicei").ToString, dvNorme.Item(i)("norEn").ToString, dvNorme.Item(i)("norIso").ToString, dvNorme.Item(i)("norNumero").ToString), i)
            item.SubItems.Add(CreaRevisioneNorma(dvNorme.Item(i)("norRevisione").ToString))
            item.ImageIndex = 5
            lsvNorme.Items.Add(item)
        Next
    End Sub
    ''' <summary>
    ''' Joins each non-empty part followed by a space, without trimming: "A", "", "B", "12" gives "A
    ''' B 12 " with a trailing space; all parts empty gives "".
    ''' </summary>
    Private Function CreaTitoloNorma(ByVal unicei As String, ByVal en As String, ByVal iso As String, ByVal numero As String) As String
        Dim TitoloNorma As String = ""
        Try
            If unicei <> "" Then TitoloNorma += unicei & " "
            If en <> "" Then TitoloNorma += en & " "
            If iso <> "" Then TitoloNorma += iso & " "
            If numero <> "" Then TitoloNorma += numero & " "
        Catch ex As Exception
            TitoloNorma = numero
        End Try
        Return TitoloNorma
    End Function
    ''' <summary>
    ''' Returns "" for an empty revision, otherwise wraps it, for example "3" becomes "Revisione
    ''' (3)".
    ''' </summary>
    Private Function CreaRevisioneNorma(ByVal revisione As String) As String
        Dim RevisioneNorma As String = ""
        Try
            If revisione <> "" Then RevisioneNorma = "Revisione (" & revisione & ")"
        Catch ex As Exception
            RevisioneNorma = revisione
        End Try
        Return RevisioneNorma
    End Function
    ''' <summary>
    ''' Like CreaTitoloNorma plus an optional "Rev. (x)" part, then trimmed, so with an empty
    ''' revision "A", "", "", "12" gives "A 12" with no trailing space.
    ''' </summary>
    Private Function CreaTitoloNormaRevisione(ByVal unicei As String, ByVal en As String, ByVal iso As String, ByVal numero As String, ByVal revisione As String) As String
        Dim TitoloNormaRev As String = ""
        Try
            If unicei <> "" Then TitoloNormaRev += unicei & " "
            If en <> "" Then TitoloNormaRev += en & " "
            If iso <> "" Then TitoloNormaRev += iso & " "
            If numero <> "" Then TitoloNormaRev += numero & " "
            If revisione <> "" Then TitoloNormaRev += "Rev. (" & revisione & ")"
            TitoloNormaRev = TitoloNormaRev.Trim
        Catch ex As Exception
            TitoloNormaRev = numero
        End Try
        Return TitoloNormaRev
    End Function
    ''' <summary>
    ''' Same top-down summary as the commi one but stops at the requirement level, so paragraph and
    ''' comma descriptions are never shown here.
    ''' </summary>
    Private Sub PopolaListViewNormeRiepilogo()
        lsvNormeRiepilogo.Clear()
        lsvNormeRiepilogo.Columns.Add("", lsvNormeRiepilogo.Width - 22, HorizontalAlignment.Left)
        Dim item As ListViewItem
        If DescrizioniElementoSelezionato.deseleSezione <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleSezione)
            item.ImageIndex = 0
            lsvNormeRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleCapitolo)
            item.ImageIndex = 1
            lsvNormeRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleRequisito)
            item.ImageIndex = 2
            lsvNormeRiepilogo.Items.Add(item)
        End If
    End Sub
    ''' <summary>
    ''' SelectedIndexChanged also fires when the selection is cleared; Item(0) then throws and the
    ''' Catch writes only a leading newline, leaving the panel effectively blank.
    ''' </summary>
    Private Sub lsvNorme_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvNorme.SelectedIndexChanged
        rtbNormeDettaglio.Text = ""
        Dim norUnicei As String = ""
        Dim norèn As String = ""
        Dim norIso As String = ""
        Dim norNumero As String = ""
        Dim norRevisione As String = ""
        Dim norTitolo As String = ""
        Dim norDescrizione As String = ""
        Dim norCorrispondenza As String = ""
        Dim norTipoNorma As String = ""
        Dim norAnno As String = ""
        Dim npParagrafo As String = ""
        Dim npScopo As String = ""
        Dim stringaColl As String = ""
        Try
            'Acquisisco i dati degli elementi del comma evidenziato corrispondente alla norma ed alla revisione precedentemente selezionato
            Dim indice As Integer = lsvNorme.SelectedItems.Item(0).Index
            ' Values are read from dvNorme by the list index and are reused as escaped keys in
            ' every filter below.
            norUnicei = dvNorme.Item(indice)("norUnicei").ToString
            norèn = dvNorme.Item(indice)("norEn").ToString
            norIso = dvNorme.Item(indice)("norIso").ToString
            norNumero = dvNorme.Item(indice)("norNumero").ToString
            norRevisione = dvNorme.Item(indice)("norRevisione").ToString
            'titolo
            stringaColl += CreaTitoloNorma(norUnicei, norèn, norIso, norNumero) & Environment.NewLine & Environment.NewLine
            'revisione
            If norRevisione <> "" Then stringaColl += "Revisione:" & Environment.NewLine & norRevisione & Environment.NewLine & Environment.NewLine

            ' Reads the descriptive fields from the Norme table row that matches all five keys; if
            ' none matches, Item(0) throws and the Catch shows the title and revision text
            ' gathered so far.
            Dim strFindNorme As String = "norUnicei = '" & Replace(norUnicei, "'", "''") & "' and norEn = '" & Replace(norèn, "'", "''") & "' and norIso = '" & Replace(norIso, "'", "''") & "' and norNumero = '" & Replace(norNumero, "'", "''") & "' and norRevisione = '" & Replace(norRevisione, "'", "''") & "'"
            Dim dvNormeSelezione As New DataView(dsModulo.Tables("Norme"), strFindNorme, "norUnicei, norEn, norIso, norNumero, norRevisione", DataViewRowState.CurrentRows)

            'Inserisco i dati degli elementi del comma evidenziato corrispondente alla norma ed alla revisione precedentemente selezionato
            norTitolo = dvNormeSelezione.Item(0)("norTitolo").ToString
            norDescrizione = dvNormeSelezione.Item(0)("norDescrizione").ToString
            norCorrispondenza = dvNormeSelezione.Item(0)("norCorrispondenza").ToString
            norTipoNorma = dvNormeSelezione.Item(0)("norTipoNorma").ToString
            norAnno = dvNormeSelezione.Item(0)("norAnno").ToString
            'titolo
            If norTitolo <> "" Then stringaColl += "Titolo:" & Environment.NewLine & norTitolo & Environment.NewLine & Environment.NewLine
            'descrizione
            If norDescrizione <> "" Then stringaColl += "Descrizione:" & Environment.NewLine & norDescrizione & Environment.NewLine & Environment.NewLine
            'corrispondenza
            If norCorrispondenza <> "" Then stringaColl += "Corrispondenza:" & Environment.NewLine & norCorrispondenza & Environment.NewLine & Environment.NewLine
            'Tipo
            If norTipoNorma <> "" Then stringaColl += "Tipo:" & Environment.NewLine & norTipoNorma & Environment.NewLine & Environment.NewLine
            'Anno
            If norAnno <> "" Then stringaColl += "Anno:" & Environment.NewLine & norAnno & Environment.NewLine & Environment.NewLine

            'Aggiungere Paragrafi e Scopi
            Dim dvNormeSelezioneCollegate As DataView
            ' Sections of type "SEC" link norms through the compilative-requirement table keyed by
            ' ccNumero and rcNumero; every other type uses the evaluative table keyed by cvNumero
            ' and rvNumero.
            If ElementoSelezionato.eleTipoSezione = "SEC" Then
                Dim strFindNormeCollegate As String = "sezNumero = '" & ElementoSelezionato.eleSezione & "' and ccNumero = '" & ElementoSelezionato.eleCapitolo & "' and rcNumero = '" & ElementoSelezionato.eleRequisito & "' and norUnicei = '" & Replace(norUnicei, "'", "''") & "' and norEn = '" & Replace(norèn, "'", "''") & "' and norIso = '" & Replace(norIso, "'", "''") & "' and norNumero = '" & Replace(norNumero, "'", "''") & "' and norRevisione = '" & Replace(norRevisione, "'", "''") & "'"
                dvNormeSelezioneCollegate = New DataView(dsModulo.Tables("NormeParagrafi_RequisitiCompilativi"), strFindNormeCollegate, "norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo", DataViewRowState.CurrentRows)
            Else
                Dim strFindNormeCollegate As String = "sezNumero = '" & ElementoSelezionato.eleSezione & "' and cvNumero = '" & ElementoSelezionato.eleCapitolo & "' and rvNumero = '" & ElementoSelezionato.eleRequisito & "' and norUnicei = '" & Replace(norUnicei, "'", "''") & "' and norEn = '" & Replace(norèn, "'", "''") & "' and norIso = '" & Replace(norIso, "'", "''") & "' and norNumero = '" & Replace(norNumero, "'", "''") & "' and norRevisione = '" & Replace(norRevisione, "'", "''") & "'"
                dvNormeSelezioneCollegate = New DataView(dsModulo.Tables("NormeParagrafi_RequisitiValutativi"), strFindNormeCollegate, "norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo", DataViewRowState.CurrentRows)
            End If
            Dim i As Integer
            Dim j As Integer
            ' For each linked paragraph row, looks up the matching NormeParagrafi rows, so a
            ' paragraph linked twice has its text appended twice.
            For i = 0 To dvNormeSelezioneCollegate.Count - 1
                Dim strFindParagrafi As String = "norUnicei = '" & Replace(norUnicei, "'", "''") & "' and norEn = '" & Replace(norèn, "'", "''") & "' and norIso = '" & Replace(norIso, "'", "''") & "' and norNumero = '" & Replace(norNumero, "'", "''") & "' and norRevisione = '" & Replace(norRevisione, "'", "''") & "' and npParagrafo = '" & dvNormeSelezioneCollegate.Item(i)("npParagrafo").ToString & "'"
                Dim dvParagrafi As New DataView(dsModulo.Tables("NormeParagrafi"), strFindParagrafi, "norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo", DataViewRowState.CurrentRows)
                For j = 0 To dvParagrafi.Count - 1
                    npParagrafo = ""
                    npScopo = ""
                    npParagrafo = dvParagrafi.Item(j)("npParagrafo").ToString
                    npScopo = dvParagrafi.Item(j)("npScopo").ToString
                    ' Paragraph "0" is printed as "Scopo:" and only when its text is non-empty;
                    ' any other non-empty paragraph, for example "4.2" with text "x", adds
                    ' "Paragrafo 4.2:", then "x", then a blank line, even when the text is empty.
                    If npParagrafo = "0" Then
                        If npScopo <> "" Then stringaColl += "Scopo:" & Environment.NewLine & npScopo & Environment.NewLine & Environment.NewLine
                    ElseIf npParagrafo <> "" Then
                        stringaColl += "Paragrafo " & npParagrafo & ":" & Environment.NewLine & npScopo & Environment.NewLine & Environment.NewLine
                    End If
                Next
            Next
            ' The leading newline leaves an empty first line before the text; formatting must
            ' follow setting Text, because it applies to the text present at the time.
            rtbNormeDettaglio.Text = "" & Environment.NewLine & stringaColl
            ImpostazioniRTBNormeDettaglio()
        Catch ex As Exception
            ' On any failure the text built up to that point is still shown and formatted, so a
            ' partial detail is displayed instead of none.
            rtbNormeDettaglio.Text = "" & Environment.NewLine & stringaColl
            ImpostazioniRTBNormeDettaglio()
        End Try
    End Sub
    ''' <summary>
    ''' Selection formatting applies to selected text, so everything is selected, tab stops and
    ''' indents in pixels are set, and the selection is then collapsed to the start.
    ''' </summary>
    Private Sub ImpostazioniRTBNormeDettaglio()
        Try
            Me.rtbNormeDettaglio.AcceptsTab = True
            Me.rtbNormeDettaglio.SelectAll()
            Me.rtbNormeDettaglio.SelectionTabs = New Integer() {1, 10, 20, 100, 200}
            Me.rtbNormeDettaglio.SelectionIndent = 10
            Me.rtbNormeDettaglio.SelectionRightIndent = 10
            ' Collapsing the selection to position 0 leaves the caret at the top with no text
            ' highlighted.
            Me.rtbNormeDettaglio.Select(0, 0)
        Catch ex As Exception
        End Try
    End Sub
#End Region

    'Visualizzazione: Paragrafo
#Region "Visualizzazione Paragrafo"
    ''' <summary>
    ''' Fills the summary before the grid and then makes tabs 4 and 8 of utcMain visible.
    ''' </summary>
    Private Sub MostraParagrafo()
        PopolaListViewParagrafoRiepilogo()
        PopolaDataGridParagrafo()
        ' Tab positions are fixed indexes into utcMain.Tabs; reordering the tabs changes which
        ' ones this shows.
        utcMain.Tabs.Item(4).Visible = True
        utcMain.Tabs.Item(8).Visible = True
    End Sub
    ''' <summary>
    ''' Filters the elements of the selected paragraph ordered by ecOrdine, publishes the view
    ''' through ClassMain, then overlays the saved values from dlSalvataggio into ecNoteUtente
    ''' before binding the grid.
    ''' </summary>
    Private Sub PopolaDataGridParagrafo()
        ' Only the compilative column names ccNumero and rcNumero are used here, together with the
        ' paragraph number.
        Dim strFindNormeCollegate As String = "sezNumero = '" & ElementoSelezionato.eleSezione & "' and ccNumero = '" & ElementoSelezionato.eleCapitolo & "' and rcNumero = '" & ElementoSelezionato.eleRequisito & "' and parNumero = '" & ElementoSelezionato.eleParagrafo & "'"
        Dim dvElementiCompilativi As New DataView(dsModulo.Tables("ElementiCompilativi"), strFindNormeCollegate, "ecOrdine", DataViewRowState.CurrentRows)
        ' ClassMain.dvElementiCompilativi is replaced on each call, so any code holding the
        ' previous view keeps the old paragraph's rows.
        ClassMain.dvElementiCompilativi = dvElementiCompilativi
        ' Clearing before Fill stops reloaded rows from piling up beside the previous ones in the
        ' saved table.
        dlSalvataggio.dsSalvataggio.ElementiCompilativi.Clear()
        dlSalvataggio.daElementiCompilativi.Fill(dlSalvataggio.dsSalvataggio.ElementiCompilativi)
        Dim i As Integer
        Dim rowE As XSalvataggio.ElementiCompilativiRow
        For i = 0 To ClassMain.dvElementiCompilativi.Count - 1
            ' Resetting first means a row with no saved entry shows an empty note instead of a
            ' value left from an earlier load; the write goes to the underlying
            ' ElementiCompilativi row.
            ClassMain.dvElementiCompilativi.Item(i)("ecNoteUtente") = ""
            rowE = dlSalvataggio.dsSalvataggio.ElementiCompilativi.FindByecCodice(ClassMain.dvElementiCompilativi.Item(i)("ecCodice").ToString)
            If Not rowE Is Nothing Then
                ' Saved rows are found by the ecCodice primary key, so each element gets at most
                ' one saved value.
                ClassMain.dvElementiCompilativi.Item(i)("ecNoteUtente") = rowE.ecValore
            End If
        Next
        ' Binding comes after the loop, so the grid shows the notes already filled in.
        Me.grdElementiCompilativi.DataSource = ClassMain.dvElementiCompilativi
    End Sub
    ''' <summary>
    ''' Same five-level path summary as the commi view, written to the paragraph view's own list.
    ''' </summary>
    Private Sub PopolaListViewParagrafoRiepilogo()
        lsvParagrafoRiepilogo.Clear()
        lsvParagrafoRiepilogo.Columns.Add("", lsvParagrafoRiepilogo.Width - 22, HorizontalAlignment.Left)
        Dim item As ListViewItem
        If DescrizioniElementoSelezionato.deseleSezione <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleSezione)
            item.ImageIndex = 0
            lsvParagrafoRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleCapitolo)
            item.ImageIndex = 1
            lsvParagrafoRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleRequisito)
            item.ImageIndex = 2
            lsvParagrafoRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deselePararagrafo)
            item.ImageIndex = 4
            lsvParagrafoRiepilogo.Items.Add(item)
        End If
        If DescrizioniElementoSelezionato.deseleComma <> "" Then
            item = New ListViewItem(DescrizioniElementoSelezionato.deseleComma)
            item.ImageIndex = 3
            lsvParagrafoRiepilogo.Items.Add(item)
        End If
    End Sub
#End Region

End Class
