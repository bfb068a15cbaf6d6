' Handles the main form's images grid, its aids and examples grids, the main tab switch and the
' display of whatever element is selected in the tree. The image routines read a file name and
' path from the active row of grdImmaginiFt and compose a full path with
' ClassMain.ComponiLinkReale. They then either launch that file or open its folder.
' ControllerVisualizzazione reads the shared ClassMain.ElementoSelezionato and, by element type
' and subtype, filters a table of dsModulo into ClassMain.dvVisualizzazione for the matching list
' routine. It reloads the standards into ClassMain.dvNorme only when the requirement differs from
' the cached nor* key, then selects the tree node whose Tag matches the element. The started and
' finished flags on ElementoSelezionato bracket each display run, and the tab handler loads a
' summary before showing it.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Imports System.Sql


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region "Routines"

    ''' <summary>
    ''' Launches the file behind the active image row and returns quietly when the grid is empty, no
    ''' row is active, or the composed path is empty. When showFileImmaginiTipo is 1, LanciaFile
    ''' gets only the path; any other value also passes showFileImmaginiProgramma as its third
    ''' argument. Any exception is shown in a message box instead of propagating to the caller.
    ''' </summary>
    Private Sub ApriFileFtImmagini()
        Try

            ' The row count is checked before ActiveRow is read, so an empty grid ends here
            ' without touching any cell.
            If grdImmaginiFt.Rows.Count < 1 Then Exit Sub

            Dim nomefile As String
            Dim percorso As String
            Dim nomeCodiceFiscale As String
            Dim strFilePerCartella As String

            If Not (grdImmaginiFt.ActiveRow Is Nothing) Then

                nomefile = grdImmaginiFt.ActiveRow.Cells("ftiFile").Value.ToString
                percorso = grdImmaginiFt.ActiveRow.Cells("ftiPercorso").Value.ToString
                ' The directory setting from DatiFileSalvataggioVF is the third input to
                ' ComponiLinkReale, together with the row's ftiFile and ftiPercorso cells.
                nomeCodiceFiscale = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio

                strFilePerCartella = ClassMain.ComponiLinkReale(nomefile, percorso, nomeCodiceFiscale)
                ' An empty composed path skips the launch; here Return and the Exit Sub further
                ' down both simply end the routine.
                If Not strFilePerCartella = "" Then
                    If ClassMain.AppPreferenze.showFileImmaginiTipo = 1 Then
                        ClassMain.LanciaFile(strFilePerCartella)
                    Else
                        ClassMain.LanciaFile(strFilePerCartella, , ClassMain.AppPreferenze.showFileImmaginiProgramma)
                    End If
                    Return
                End If

            Else
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same path as ApriFileFtImmagini from the same three inputs, but opens its folder
    ''' instead of the file, so any change to how the path is composed has to be made in both
    ''' routines.
    ''' </summary>
    Private Sub ApriCartellaFtImmagini()
        Try

            If grdImmaginiFt.Rows.Count < 1 Then Exit Sub

            Dim nomefile As String
            Dim percorso As String
            Dim nomeCodiceFiscale As String
            Dim strFilePerCartella As String

            If Not (grdImmaginiFt.ActiveRow Is Nothing) Then

                nomefile = grdImmaginiFt.ActiveRow.Cells("ftiFile").Value.ToString
                percorso = grdImmaginiFt.ActiveRow.Cells("ftiPercorso").Value.ToString
                nomeCodiceFiscale = DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio

                strFilePerCartella = ClassMain.ComponiLinkReale(nomefile, percorso, nomeCodiceFiscale)
                If Not strFilePerCartella = "" Then
                    ' ScorporaFilePercorso is called with 2, and whatever part of the composed
                    ' path it returns is the location handed to LanciaCartella.
                    ClassMain.LanciaCartella(ClassMain.ScorporaFilePercorso(strFilePerCartella, 2))
                    Return
                End If

            Else
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Activates and selects the image row whose ftiId matches the argument; an id of zero or less
    ''' returns at once. Every row is checked, with no early exit, so if two rows share the id the
    ''' later one ends up active. Exceptions are swallowed: a cell value that CInt cannot convert
    ''' ends the scan silently.
    ''' </summary>
    Private Sub SelezionaRigaImmaginiFt(ByVal ftiId As Integer)
        Try

            If grdImmaginiFt.Rows.Count < 1 Then Exit Sub
            If ftiId < 0 Then Exit Sub
            If ftiId = 0 Then Exit Sub

            If ftiId > 0 Then
                Dim rwImmaginiFt As UltraGridRow

                For i As Integer = 0 To grdImmaginiFt.Rows.Count - 1

                    rwImmaginiFt = grdImmaginiFt.Rows(i)

                    ' Only rows of band 0, the top-level rows, are compared with the id.
                    If rwImmaginiFt.Band.Index = 0 Then
                        If CInt(rwImmaginiFt.Cells("ftiId").Value) = ftiId Then

                            grdImmaginiFt.ActiveRow = rwImmaginiFt
                            rwImmaginiFt.Selected = True

                        End If
                    End If
                Next
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Errors are swallowed, so when no row is active, ActiveRow is Nothing and the call simply
    ''' does nothing.
    ''' </summary>
    Private Sub autoSizeRigaImmaginiFt()
        Try
            grdImmaginiFt.ActiveRow.PerformAutoSize()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each activated row is also marked selected, keeping the highlight on the row that the image
    ''' routines read from ActiveRow.
    ''' </summary>
    Private Sub grdImmaginiFt_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles grdImmaginiFt.AfterRowActivate

        grdImmaginiFt.ActiveRow.Selected = True
    End Sub

    ''' <summary>
    ''' A double-click opens the row for editing through ModificaFtImmagini rather than launching
    ''' the file.
    ''' </summary>
    Private Sub grdImmaginiFt_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) _
    Handles grdImmaginiFt.DoubleClickRow
        ModificaFtImmagini()
    End Sub

    ''' <summary>
    ''' Binds grdAiutiFt to the AiutiCompilativi rows of ClassMain.dlModulo.dsModulo whose comCodice
    ''' equals the selected comma, sorted by acId. For example, eleComma "3" gives the filter
    ''' comCodice = '3'. Only current rows are included, so deleted rows stay hidden.
    ''' </summary>
    Private Sub MostraAiutiFt()
        Try
            Dim strSql As String
            Dim dvAiuti As DataView

            ' The filter is a DataView expression built from the current clause code in quotes. A
            ' code containing a single quote makes the expression invalid; the Catch then clears
            ' the grid and shows the error.
            strSql = "comCodice = " & "'" & ClassMain.ElementoSelezionato.eleComma & "'"

            dvAiuti = New DataView(ClassMain.dlModulo.dsModulo.Tables("AiutiCompilativi"), strSql, "acId", DataViewRowState.CurrentRows)

            grdAiutiFt.DataSource = dvAiuti

        Catch ex As Exception
            grdAiutiFt.DataSource = Nothing
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like MostraAiutiFt on the Esempi table, sorted by esOrdine and then esId so examples
    ''' with equal order keep id order. Unlike the aids, an error is swallowed and grdEsempiFt keeps
    ''' its previous data source.
    ''' </summary>
    Private Sub MostraEsempiFt()
        Try
            Dim strSql As String
            Dim dvEsempi As DataView

            strSql = "comCodice = " & "'" & ClassMain.ElementoSelezionato.eleComma & "'"

            dvEsempi = New DataView(ClassMain.dlModulo.dsModulo.Tables("Esempi"), strSql, "esOrdine, esId", DataViewRowState.CurrentRows)

            grdEsempiFt.DataSource = dvEsempi

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the three descriptions of the active example to the clipboard through
    ''' ClassMain.SetCD, tagged with the marker in stringaAppoggio as cliTipo. Each occurrence of
    ''' the marker inside a text gets a space before it, so "a#DSVF3Fb" becomes "a #DSVF3Fb". A
    ''' False result from SetCD shows a warning; exceptions inside the Try are swallowed.
    ''' </summary>
    Private Sub CopiaEsempioFt()
        Dim stringaAppoggio As String = "#DSVF3F"
        ' The count of visible rows is checked outside the Try, so a grid whose rows are all
        ' filtered out returns here before anything is built.
        If grdEsempiFt.Rows.VisibleRowCount < 1 Then Exit Sub
        Dim cliEsempio As ClassMain.StrClipboard
        Try
            If Not (grdEsempiFt.ActiveRow Is Nothing) Then
                cliEsempio.cliTipo = stringaAppoggio
                cliEsempio.cliTesto01 = Replace(grdEsempiFt.ActiveRow.Cells("esDescrizioneA").Value.ToString, stringaAppoggio, " " & stringaAppoggio)
                cliEsempio.cliTesto02 = Replace(grdEsempiFt.ActiveRow.Cells("esDescrizioneB").Value.ToString, stringaAppoggio, " " & stringaAppoggio)
                cliEsempio.cliTesto03 = Replace(grdEsempiFt.ActiveRow.Cells("esDescrizioneC").Value.ToString, stringaAppoggio, " " & stringaAppoggio)
                Dim go As Boolean = ClassMain.SetCD(cliEsempio)
                If Not go Then MsgBox("Impossibile copiare negli appunti.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the Tag of the clicked toolbar button; only btnCopiaFtEsempi has an action,
    ''' and any other tag does nothing.
    ''' </summary>
    Private Sub tbarFascicoloTecnicoEsempi_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
    Handles tbarFascicoloTecnicoEsempi.ButtonClick

        Select Case e.Button.Tag
            Case "btnCopiaFtEsempi"
                CopiaEsempioFt()
        End Select
    End Sub

    Private Sub grdEsempiFt_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles grdEsempiFt.AfterRowActivate

        ' Keeps the activated example row selected, as the image grid does.
        grdEsempiFt.ActiveRow.Selected = True
    End Sub

    ''' <summary>
    ''' When the main tab becomes "fascicolo" or "analisi", the matching summary is loaded before it
    ''' is shown, and the inner "riepilogo" tab is selected. Other tab keys, or a change with no
    ''' tab, do nothing.
    ''' </summary>
    Private Sub utcMain_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) _
    Handles utcMain.SelectedTabChanged
        If e.Tab Is Nothing = False Then
            If e.Tab.Key = "fascicolo" Then
                CaricaRiepilogoFt()
                MostraRiepilogoFt()
                utcFascicoloTecnico.Tabs("riepilogo").Selected = True
            End If
            If e.Tab.Key = "analisi" Then
                CaricaRiepilogoAr()
                MostraRiepilogoAr()
                utcAnalisiRischi.Tabs("riepilogo").Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the element in ClassMain.ElementoSelezionato. Sections list their chapters, chapters
    ''' their requirements, REC requirements their paragraphs and REV requirements their commi.
    ''' Commi and paragraphs are shown directly. For requirements, commi and paragraphs the
    ''' requirement's standards are also refreshed, and the run ends by selecting the matching tree
    ''' node.
    ''' </summary>
    Private Sub ControllerVisualizzazione()

        Try

            ' In the demo version, an element not allowed there moves the tree selection to the
            ' first root node; when IsVersioneDemoConMessaggio returns True the run stops before
            ' any display.
            If IsVersioneDemo() = True Then
                If Not IsElementoValidoinVersioneDemo() Then
                    ObjTree.SelectedNode = ObjTree.Nodes(0)
                    If IsVersioneDemoConMessaggio() Then Exit Sub
                End If
            End If

            ' End terminates the whole application at once when the registration check fails, so
            ' nothing after this line runs.
            If Not VerificaControlliRegistrazioneDuranteUsoConMessaggio() Then End

            ' These two flags mark a display run in progress. They are swapped back at the end,
            ' and also when an exception occurs.
            ClassMain.ElementoSelezionato.eleVisualizzazioneGestioneAvviata = 1
            ClassMain.ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 0

            ' The main tab control is reset and the descriptions rebuilt before any list is
            ' filled, so each run starts from a cleared display.
            ResetUtcMain()

            CostruisciDescrizioniElemento()

            ' SEC sections read CapitoliCompilativi ordered by ccOrdine, and SEV sections read
            ' CapitoliValutativi ordered by cvOrdine. Any other subtype leaves dvVisualizzazione
            ' unchanged and calls no list routine.
            If ClassMain.ElementoSelezionato.eleTipo = "SEZIONE" Then

                If ClassMain.ElementoSelezionato.eleTipoSezione = "SEC" Then
                    Dim dvCapitoliCompilativi As DataView
                    Dim strSql As String

                    strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'"

                    dvCapitoliCompilativi = New DataView(dsModulo.Tables("CapitoliCompilativi"), _
                                                         strSql, _
                                                         "ccOrdine", _
                                                         DataViewRowState.CurrentRows)

                    ' The filtered view goes into the shared ClassMain.dvVisualizzazione rather
                    ' than being passed as an argument, so it is assigned before the list routine
                    ' is called.
                    ClassMain.dvVisualizzazione = dvCapitoliCompilativi
                    MostraListViewCapitoli()
                End If

                If ClassMain.ElementoSelezionato.eleTipoSezione = "SEV" Then
                    Dim dvCapitoliValutativi As DataView
                    Dim strSql As String

                    strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'"

                    dvCapitoliValutativi = New DataView(dsModulo.Tables("CapitoliValutativi"), _
                                                        strSql, _
                                                        "cvOrdine", _
                                                        DataViewRowState.CurrentRows)

                    ClassMain.dvVisualizzazione = dvCapitoliValutativi
                    MostraListViewCapitoli()
                End If
            End If

            ' Chapters filter requirements by section and chapter. The chapter column is ccNumero
            ' for compilative tables and cvNumero for evaluative ones; for example, section "2"
            ' and chapter "1" give "sezNumero = '2' and ccNumero = '1'".
            If ClassMain.ElementoSelezionato.eleTipo = "CAPITOLO" Then

                If ClassMain.ElementoSelezionato.eleTipoCapitolo = "CAC" Then
                    Dim dvRequisitiCompilativi As DataView
                    Dim strSql As String

                    strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'" & _
                             " and " & _
                             "ccNumero = " & "'" & ClassMain.ElementoSelezionato.eleCapitolo & "'"

                    dvRequisitiCompilativi = New DataView(dsModulo.Tables("RequisitiCompilativi"), _
                                                          strSql, _
                                                          "rcOrdine", _
                                                          DataViewRowState.CurrentRows)

                    ClassMain.dvVisualizzazione = dvRequisitiCompilativi
                    MostraListViewRequisiti()
                End If

                If ClassMain.ElementoSelezionato.eleTipoCapitolo = "CAV" Then
                    Dim dvRequisitiValutativi As DataView
                    Dim strSql As String

                    strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'" & _
                             " and " & _
                             "cvNumero = " & "'" & ClassMain.ElementoSelezionato.eleCapitolo & "'"

                    dvRequisitiValutativi = New DataView(dsModulo.Tables("RequisitiValutativi"), _
                                                         strSql, _
                                                         "rvOrdine", _
                                                         DataViewRowState.CurrentRows)
                    ClassMain.dvVisualizzazione = dvRequisitiValutativi
                    MostraListViewRequisiti()
                End If
            End If

            ' REC requirements list rows of Paragrafi and REV requirements list rows of Commi,
            ' each filtered on section, chapter and requirement with the column prefix of its
            ' branch.
            If ClassMain.ElementoSelezionato.eleTipo = "REQUISITO" Then

                If ClassMain.ElementoSelezionato.eleTipoRequisito = "REC" Then
                    Dim dvParagrafi As DataView
                    Dim strSql As String

                    strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'" & _
                             " and " & _
                             "ccNumero = " & "'" & ClassMain.ElementoSelezionato.eleCapitolo & "'" & _
                             " and " & _
                             "rcNumero = " & "'" & ClassMain.ElementoSelezionato.eleRequisito & "'"

                    dvParagrafi = New DataView(dsModulo.Tables("Paragrafi"), _
                                               strSql, _
                                               "parOrdine", _
                                               DataViewRowState.CurrentRows)
                    ClassMain.dvVisualizzazione = dvParagrafi
                    MostraListViewParagrafi()
                End If

                If ClassMain.ElementoSelezionato.eleTipoRequisito = "REV" Then
                    Dim dvCommi As DataView
                    Dim strSql As String

                    strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'" & _
                             " and " & _
                             "cvNumero = " & "'" & ClassMain.ElementoSelezionato.eleCapitolo & "'" & _
                             " and " & _
                             "rvNumero = " & "'" & ClassMain.ElementoSelezionato.eleRequisito & "'"

                    dvCommi = New DataView(dsModulo.Tables("Commi"), _
                                           strSql, _
                                           "comOrdine", _
                                           DataViewRowState.CurrentRows)
                    ClassMain.dvVisualizzazione = dvCommi
                    MostraListViewCommi()
                End If
            End If

            ' Commi and paragraphs build no view here; MostraComma and MostraParagrafo display the
            ' element itself.
            If ClassMain.ElementoSelezionato.eleTipo = "COMMA" Then
                MostraComma()
            End If

            If ClassMain.ElementoSelezionato.eleTipo = "PARAGRAFO" Then
                MostraParagrafo()
            End If

            ' A comma or paragraph shares its parent requirement's standards, so moving between
            ' commi of the same requirement matches all six cached fields and skips the reload,
            ' leaving rtbNormeDettaglio unchanged.
            If ClassMain.ElementoSelezionato.eleTipo = "REQUISITO" Or _
            ClassMain.ElementoSelezionato.eleTipo = "COMMA" Or _
            ClassMain.ElementoSelezionato.eleTipo = "PARAGRAFO" Then

                'Verificare se ci sono nuove norme

                If Not (ClassMain.ElementoSelezionato.eleTipoSezione = ClassMain.ElementoSelezionato.norTipoSezione And _
                        ClassMain.ElementoSelezionato.eleSezione = ClassMain.ElementoSelezionato.norSezione And _
                        ClassMain.ElementoSelezionato.eleTipoCapitolo = ClassMain.ElementoSelezionato.norTipoCapitolo And _
                        ClassMain.ElementoSelezionato.eleCapitolo = ClassMain.ElementoSelezionato.norCapitolo And _
                        ClassMain.ElementoSelezionato.eleTipoRequisito = ClassMain.ElementoSelezionato.norTipoRequisito And _
                        ClassMain.ElementoSelezionato.eleRequisito = ClassMain.ElementoSelezionato.norRequisito) Then

                    ' The detail text is cleared only when the standards are reloaded.
                    rtbNormeDettaglio.Text = ""

                    ' Any section subtype other than SEC, not just SEV, takes the evaluative
                    ' branch. The clause npParagrafo = '0' keeps only the rows whose npParagrafo
                    ' value is '0'.
                    If ClassMain.ElementoSelezionato.eleTipoSezione = "SEC" Then
                        Dim dvNorme As DataView
                        Dim strSql As String

                        strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'" & _
                                 " and " & _
                                 "ccNumero = " & "'" & ClassMain.ElementoSelezionato.eleCapitolo & "'" & _
                                 " and " & _
                                 "rcNumero = " & "'" & ClassMain.ElementoSelezionato.eleRequisito & "'" & _
                                 " and " & _
                                 "npParagrafo = " & "'0'"

                        ' Standards are sorted by norUnicei, then norEn, norIso, number, revision
                        ' and paragraph.
                        dvNorme = New DataView(dsModulo.Tables("NormeParagrafi_RequisitiCompilativi"), _
                                               strSql, _
                                               "norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo", _
                                               DataViewRowState.CurrentRows)

                        ClassMain.dvNorme = dvNorme
                        MostraNorme()
                    Else
                        'valutativi
                        Dim dvNorme As DataView
                        Dim strSql As String

                        strSql = "sezNumero = " & "'" & ClassMain.ElementoSelezionato.eleSezione & "'" & _
                                 " and " & _
                                 "cvNumero = " & "'" & ClassMain.ElementoSelezionato.eleCapitolo & "'" & _
                                 " and " & _
                                 "rvNumero = " & "'" & ClassMain.ElementoSelezionato.eleRequisito & "'" & _
                                 " and " & _
                                 "npParagrafo = " & "'0'"

                        dvNorme = New DataView(dsModulo.Tables("NormeParagrafi_RequisitiValutativi"), _
                                               strSql, _
                                               "norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo", _
                                               DataViewRowState.CurrentRows)

                        ClassMain.dvNorme = dvNorme
                        MostraNorme()
                    End If

                    ' The nor* fields are the cache key for the standards shown. They are updated
                    ' after the query, so an exception while loading leaves this requirement to be
                    ' loaded again.
                    ClassMain.ElementoSelezionato.norTipoSezione = ClassMain.ElementoSelezionato.eleTipoSezione
                    ClassMain.ElementoSelezionato.norSezione = ClassMain.ElementoSelezionato.eleSezione
                    ClassMain.ElementoSelezionato.norTipoCapitolo = ClassMain.ElementoSelezionato.eleTipoCapitolo
                    ClassMain.ElementoSelezionato.norCapitolo = ClassMain.ElementoSelezionato.eleCapitolo
                    ClassMain.ElementoSelezionato.norTipoRequisito = ClassMain.ElementoSelezionato.eleTipoRequisito
                    ClassMain.ElementoSelezionato.norRequisito = ClassMain.ElementoSelezionato.eleRequisito

                End If

            End If

            '########################### Scatta l'autoselezione del nodo ################################
            Dim elementoCercato As String

            ' The key repeats the node Tag format: the element's own type and code come first,
            ' then each ancestor's type and code. For example, chapter CAC 1 in section SEC 2
            ' gives "CAC,1,SEC,2"; commi and paragraphs end with the requirement's pair.
            If ClassMain.ElementoSelezionato.eleTipo = "SEZIONE" Then
                elementoCercato = ClassMain.ElementoSelezionato.eleTipoSezione & "," & ClassMain.ElementoSelezionato.eleSezione
            End If

            If ClassMain.ElementoSelezionato.eleTipo = "CAPITOLO" Then
                elementoCercato = ClassMain.ElementoSelezionato.eleTipoCapitolo & "," & _
                                  ClassMain.ElementoSelezionato.eleCapitolo & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoSezione & "," & _
                                  ClassMain.ElementoSelezionato.eleSezione
            End If

            If ClassMain.ElementoSelezionato.eleTipo = "REQUISITO" Then
                elementoCercato = ClassMain.ElementoSelezionato.eleTipoRequisito & "," & _
                                  ClassMain.ElementoSelezionato.eleRequisito & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoSezione & "," & _
                                  ClassMain.ElementoSelezionato.eleSezione & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoCapitolo & "," & _
                                  ClassMain.ElementoSelezionato.eleCapitolo
            End If

            If ClassMain.ElementoSelezionato.eleTipo = "COMMA" Then
                elementoCercato = ClassMain.ElementoSelezionato.eleTipoComma & "," & _
                                  ClassMain.ElementoSelezionato.eleComma & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoSezione & "," & _
                                  ClassMain.ElementoSelezionato.eleSezione & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoCapitolo & "," & _
                                  ClassMain.ElementoSelezionato.eleCapitolo & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoRequisito & "," & _
                                  ClassMain.ElementoSelezionato.eleRequisito
            End If

            If ClassMain.ElementoSelezionato.eleTipo = "PARAGRAFO" Then
                elementoCercato = ClassMain.ElementoSelezionato.eleTipoParagrafo & "," & _
                                  ClassMain.ElementoSelezionato.eleParagrafo & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoSezione & "," & _
                                  ClassMain.ElementoSelezionato.eleSezione & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoCapitolo & "," & _
                                  ClassMain.ElementoSelezionato.eleCapitolo & "," & _
                                  ClassMain.ElementoSelezionato.eleTipoRequisito & "," & _
                                  ClassMain.ElementoSelezionato.eleRequisito
            End If

            ' The search covers four levels: roots, their children, grandchildren and
            ' great-grandchildren; nodes nested any deeper are never compared.
            Dim ios, ip, j, k As Integer
            Dim trovato As Boolean

            trovato = False

            Dim nodoS As New TreeNode
            Dim nodoC As New TreeNode
            Dim nodoD As New TreeNode
            Dim nodoTrovato As New TreeNode

            ' The trovato checks at the top of each loop stop every level once a match is found,
            ' so the first match in depth-first order wins. A node whose Tag is Nothing makes
            ' Tag.ToString throw, which ends the run through the Catch.
            For ios = 0 To ObjTree.Nodes.Count - 1
                If trovato = True Then
                    Exit For
                End If
                nodoS = ObjTree.Nodes(ios)
                If ObjTree.Nodes(ios).Tag.ToString = elementoCercato Then
                    trovato = True
                    nodoTrovato = ObjTree.Nodes(ios)
                End If
                For ip = 0 To nodoS.Nodes.Count - 1
                    If trovato = True Then
                        Exit For
                    End If
                    nodoC = nodoS.Nodes(ip)
                    If nodoS.Nodes(ip).Tag.ToString = elementoCercato Then
                        trovato = True
                        nodoTrovato = nodoS.Nodes(ip)
                    End If
                    For j = 0 To nodoC.Nodes.Count - 1
                        If trovato = True Then
                            Exit For
                        End If
                        nodoD = nodoC.Nodes(j)
                        If nodoC.Nodes(j).Tag.ToString = elementoCercato Then
                            trovato = True
                            nodoTrovato = nodoC.Nodes(j)
                        End If
                        For k = 0 To nodoD.Nodes.Count - 1
                            If trovato = True Then
                                Exit For
                            End If
                            If nodoD.Nodes(k).Tag.ToString = elementoCercato Then
                                trovato = True
                                nodoTrovato = nodoD.Nodes(k)
                            End If
                        Next
                    Next
                Next
            Next

            ' When no node matches, the tree keeps its current selection.
            If trovato = True Then
                ObjTree.SelectedNode = nodoTrovato
                nodoTrovato.EnsureVisible()
            End If

            ' The flags are swapped back only after the tree node has been selected, so they still
            ' read as in progress during the node search.
            ClassMain.ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1
            ClassMain.ElementoSelezionato.eleVisualizzazioneGestioneAvviata = 0

        Catch ex As Exception
            ' Both flags are swapped back here, as at the normal end of the run.
            ClassMain.ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1
            ClassMain.ElementoSelezionato.eleVisualizzazioneGestioneAvviata = 0
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

End Class
