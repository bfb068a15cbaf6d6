' Switches the main form between its "no file open" and "file open" states, launches an external
' program set in the preferences, and fills the drill-down list views for chapters, requirements
' and paragraphs. Each list view is built from the shared dvVisualizzazione DataView, and the
' selected element's type codes pick which column set to read. Its double-click handler maps the
' clicked item back to the DataView row with the same index, records that row's number in
' ElementoSelezionato and calls ControllerVisualizzazione to open the next level. The summary list
' views repeat the non-empty descriptions held in DescrizioniElementoSelezionato.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports System.IO
Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the form to the state with no document loaded. It clears the tree, hides every tab,
    ''' blanks the stored file paths and replaces the shared collections and views with new empty
    ''' ones. It sets the same 25 toolbar tools that StatoInterfacciaFileAperto sets, each to the
    ''' opposite value, so a tool added to one method must be added to the other.
    ''' </summary>
    Private Sub ResetStatoInterfacciaNessunFileAperto()
        Dim ii As Integer
        Me.Text = AppPersonalizzazioni.perTia & " Progettazione Macchine a Norma"
        Me.ObjTree.Nodes.Clear()
        ' Every tab is hidden here, and only the Mostra* methods make tabs visible again. Nothing
        ' shows in utcMain until one of them runs.
        For ii = 0 To Me.utcMain.Tabs.Count - 1
            Me.utcMain.Tabs(ii).Visible = False
        Next
        ' StatoInterfacciaFileAperto later reads filesalvataggio for the status bar and the title.
        ' The caller must set it to the new path after this reset and before calling that method.
        AppStato.filemodulovalutativo = ""
        AppStato.filesalvataggio = ""
        ResetElementoSelezionato()
        ResetDescrizioniElementoSelezionato()
        ' New empty instances replace the old ones, so no descriptions, index entries or view rows
        ' from the previous document survive into the next one.
        DescrizioniElementi = New Hashtable
        dvVisualizzazione = New DataView
        dvNorme = New DataView
        IndiceElementiHT = New Hashtable
        IndiceElementi = New ArrayList()
        IndiceElementiHT = New Hashtable
        SequenzaElementiCompilativiHT = New Hashtable
        SequenzaElementiCompilativi = New ArrayList
        ' Tools that need a loaded document are disabled here. Distribution, conversion and
        ' importing a previous version are instead enabled, and they stay usable only while no
        ' file is open.
        Me.UltraToolbarsManagerMain.Tools("mnuIndicediValutazione").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuCopertina").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuIntestazione").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuTabellaRevisioni").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuQuadroNormativo").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuDocumentiAllegati").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnIndietro").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnAvanti").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnIndiceValutazione").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnCopertina").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnIntestazione").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnTabellaRevisioni").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnQuadroNormativo").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuChiudi").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuStampa").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuProprietaDocumento").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuImportaDati").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuDistribuzioneDocumento").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuConvertiDocumento").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuImportaVersionePrecedente").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuCollegamentiFiles").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuToDoList").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuNoteDocumento").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnCollegamentiFiles").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("btnStampa").SharedProps.Enabled = False
        ' Mirrors the status bar text set by StatoInterfacciaFileAperto, which shows the saved
        ' file path.
        Me.UltraStatusBarMain.Text = ""
    End Sub

    ''' <summary>
    ''' Enables the document tools and disables the three no-file tools, the inverse of
    ''' ResetStatoInterfacciaNessunFileAperto. VisualizzazioneOneTimeOggettiMain runs first, before
    ''' any toolbar change. It expects AppStato.filesalvataggio to already hold the opened file's
    ''' path.
    ''' </summary>
    Private Sub StatoInterfacciaFileAperto()
        VisualizzazioneOneTimeOggettiMain()
        Me.UltraToolbarsManagerMain.Tools("mnuIndicediValutazione").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuCopertina").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuIntestazione").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuTabellaRevisioni").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuQuadroNormativo").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuDocumentiAllegati").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnIndietro").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnAvanti").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnIndiceValutazione").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnCopertina").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnIntestazione").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnTabellaRevisioni").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnQuadroNormativo").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuChiudi").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuStampa").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuProprietaDocumento").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuImportaDati").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuDistribuzioneDocumento").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuConvertiDocumento").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuImportaVersionePrecedente").SharedProps.Enabled = False
        Me.UltraToolbarsManagerMain.Tools("mnuCollegamentiFiles").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuToDoList").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("mnuNoteDocumento").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnCollegamentiFiles").SharedProps.Enabled = True
        Me.UltraToolbarsManagerMain.Tools("btnStampa").SharedProps.Enabled = True
        Me.UltraStatusBarMain.Text = AppStato.filesalvataggio
        ' Same title suffix as the reset state, with the file name from GetNomeFile and a
        ' separator put in front of it.
        Me.Text = GetNomeFile(AppStato.filesalvataggio) & " - " & AppPersonalizzazioni.perTia & " Progettazione Macchine a Norma"
        ' Gives keyboard focus to the tree so the user can navigate the document straight away.
        Me.ObjTree.Focus()
    End Sub

    ''' <summary>
    ''' Has three outcomes, each reported with a warning box: the feature flag is not 1, the stored
    ''' path does not name an existing file, or starting the process throws.
    ''' </summary>
    Private Sub EsecuzioneProgrammaEsterno()
        Try
            If AppPreferenze.abilitaProgrammaEsterno = 1 Then
                ' The stored path is checked as it stands.
                ' File.Exists returns False instead of throwing for an empty or invalid path, so
                ' such values reach the "not configured" warning.
                If File.Exists(AppPreferenze.abilitaProgrammaEsternoApp) = True Then
                    ' The stored arguments string is passed as it is, with no quoting added.
                    Dim programmaEsterno As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo()
                    programmaEsterno.FileName = AppPreferenze.abilitaProgrammaEsternoApp
                    programmaEsterno.Arguments = AppPreferenze.abilitaProgrammaEsternoPar
                    ' With UseShellExecute the path is opened by the Windows shell rather than
                    ' started directly as an executable.
                    programmaEsterno.UseShellExecute = True
                    ' The working directory is derived from the program path by
                    ' ScorporaFilePercorso, so the launched program starts in a location taken
                    ' from its own path.
                    programmaEsterno.WorkingDirectory = ScorporaFilePercorso(AppPreferenze.abilitaProgrammaEsternoApp, 2)
                    System.Diagnostics.Process.Start(programmaEsterno)
                Else
                    MessageBox.Show("Il Programma Esterno non è configurato correttamente nelle preferenze del software", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Il Programma Esterno non è stato abilitato nelle preferenze del software", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show("Il Programma Esterno non è configurato correttamente nelle preferenze del software, si è verificato un errore nell'esecuzione", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the summary list before the chapter list, then reveals tab 0, which the reset left
    ''' hidden.
    ''' </summary>
    Private Sub MostraListViewCapitoli()
        PopolaListViewCapitoliRiepilogo()
        PopolaListViewCapitoli()
        Me.utcMain.Tabs(0).Visible = True
    End Sub

    ''' <summary>
    ''' Fills lsvCapitoli with one item for each row of dvVisualizzazione, in row order. The
    ''' double-click handler depends on this, because an item's Index equals the row it came from.
    ''' With a width of 500 the columns are 100 and 380, since 20 pixels are left unused.
    ''' </summary>
    Private Sub PopolaListViewCapitoli()
        Dim ii As Integer
        Dim lviCapitoliSEC As ListViewItem
        Dim lviCapitoliSEV As ListViewItem
        ' Clear removes columns as well as items, which is why both columns are added again on
        ' every call.
        lsvCapitoli.Clear()
        lsvCapitoli.Columns.Add("", 100, HorizontalAlignment.Left)
        lsvCapitoli.Columns.Add("", Me.lsvCapitoli.Width - 100 - 20, HorizontalAlignment.Left)
        For ii = 0 To dvVisualizzazione.Count - 1
            ' SEC rows are read from the cc* columns and SEV rows from the cv* columns. For any
            ' other section type no items are added and the list has columns only.
            If ElementoSelezionato.eleTipoSezione = "SEC" Then
                ' The constructor's second argument is an image index. It is overwritten by the
                ' ImageIndex assignment on the next line but one.
                lviCapitoliSEC = New ListViewItem(" Capitolo " & dvVisualizzazione(ii)("ccNumero").ToString, ii)
                lviCapitoliSEC.SubItems.Add(dvVisualizzazione(ii)("ccTitolo").ToString)
                lviCapitoliSEC.ImageIndex = 1
                lsvCapitoli.Items.Add(lviCapitoliSEC)
            End If
            If ElementoSelezionato.eleTipoSezione = "SEV" Then
                lviCapitoliSEV = New ListViewItem(" Capitolo " & dvVisualizzazione(ii)("cvNumero").ToString, ii)
                lviCapitoliSEV.SubItems.Add(dvVisualizzazione(ii)("cvTitolo").ToString)
                lviCapitoliSEV.ImageIndex = 1
                lsvCapitoli.Items.Add(lviCapitoliSEV)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Acts only when eleVisualizzazioneGestioneTerminata is 1. Double-clicks at other times are
    ''' ignored.
    ''' </summary>
    Private Sub lsvCapitoli_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvCapitoli.DoubleClick
        Try
            If ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1 Then
                ' With nothing selected, Item(0) throws and the empty Catch discards it, so the
                ' double-click does nothing. The index is used directly as a dvVisualizzazione row
                ' number.
                Dim ValoreSelezionato As Integer = Me.lsvCapitoli.SelectedItems.Item(0).Index
                ' The chapter type follows from the section type: SEC gives CAC and SEV gives CAV.
                ' PopolaListViewRequisiti later relies on this code to choose its columns. All
                ' fields are set before ControllerVisualizzazione runs, because that call reads
                ' them.
                If ElementoSelezionato.eleTipoSezione = "SEC" Then
                    ElementoSelezionato.eleTipoCapitolo = "CAC"
                    ElementoSelezionato.eleCapitolo = dvVisualizzazione(ValoreSelezionato)("ccNumero").ToString
                    ElementoSelezionato.eleTipo = "CAPITOLO"
                    ControllerVisualizzazione()
                End If
                If ElementoSelezionato.eleTipoSezione = "SEV" Then
                    ElementoSelezionato.eleTipoCapitolo = "CAV"
                    ElementoSelezionato.eleCapitolo = dvVisualizzazione(ValoreSelezionato)("cvNumero").ToString
                    ElementoSelezionato.eleTipo = "CAPITOLO"
                    ControllerVisualizzazione()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the path to the current element: section, chapter, requirement, paragraph, then comma,
    ''' each only if its description is not empty. The images are 0, 1, 2, 4 and 3, so paragraphs
    ''' use 4 and commas use 3, the same icons the detail lists use.
    ''' </summary>
    Private Sub PopolaListViewCapitoliRiepilogo()
        lsvCapitoliRiepilogo.Clear()
        ' A single column fills the control width less 22 pixels. A width of 300 gives a 278-pixel
        ' column.
        lsvCapitoliRiepilogo.Columns.Add("", Me.lsvCapitoliRiepilogo.Width - 22, HorizontalAlignment.Left)
        If DescrizioniElementoSelezionato.deseleSezione <> "" Then
            Dim lviSezione As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleSezione)
            lviSezione.ImageIndex = 0
            lsvCapitoliRiepilogo.Items.Add(lviSezione)
        End If
        If DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            Dim lviCapitolo As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleCapitolo)
            lviCapitolo.ImageIndex = 1
            lsvCapitoliRiepilogo.Items.Add(lviCapitolo)
        End If
        If DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            Dim lviRequisito As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleRequisito)
            lviRequisito.ImageIndex = 2
            lsvCapitoliRiepilogo.Items.Add(lviRequisito)
        End If
        If DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            Dim lviParagrafo As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deselePararagrafo)
            lviParagrafo.ImageIndex = 4
            lsvCapitoliRiepilogo.Items.Add(lviParagrafo)
        End If
        If DescrizioniElementoSelezionato.deseleComma <> "" Then
            Dim lviComma As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleComma)
            lviComma.ImageIndex = 3
            lsvCapitoliRiepilogo.Items.Add(lviComma)
        End If
    End Sub

    ''' <summary>
    ''' Same order as for chapters: summary, then detail list, then tab 1 is revealed.
    ''' </summary>
    Private Sub MostraListViewRequisiti()
        PopolaListViewRequisitiRiepilogo()
        PopolaListViewRequisiti()
        Me.utcMain.Tabs(1).Visible = True
    End Sub

    ''' <summary>
    ''' Works like PopolaListViewCapitoli but branches on the chapter type. CAC reads the rc*
    ''' columns and CAV reads the rv* columns. The first column is 130 wide, so a 500-wide list
    ''' gives 130 and 350.
    ''' </summary>
    Private Sub PopolaListViewRequisiti()
        Dim ii As Integer
        Dim lviRequisitiCAC As ListViewItem
        Dim lviRequisitiCAV As ListViewItem
        lsvRequisiti.Clear()
        lsvRequisiti.Columns.Add("", 130, HorizontalAlignment.Left)
        lsvRequisiti.Columns.Add("", Me.lsvRequisiti.Width - 130 - 20, HorizontalAlignment.Left)
        For ii = 0 To dvVisualizzazione.Count - 1
            If ElementoSelezionato.eleTipoCapitolo = "CAC" Then
                lviRequisitiCAC = New ListViewItem(" Requisito " & dvVisualizzazione(ii)("rcNumero").ToString, ii)
                lviRequisitiCAC.SubItems.Add(dvVisualizzazione(ii)("rcTitolo").ToString)
                lviRequisitiCAC.ImageIndex = 2
                lsvRequisiti.Items.Add(lviRequisitiCAC)
            End If
            If ElementoSelezionato.eleTipoCapitolo = "CAV" Then
                lviRequisitiCAV = New ListViewItem(" Requisito " & dvVisualizzazione(ii)("rvNumero").ToString, ii)
                lviRequisitiCAV.SubItems.Add(dvVisualizzazione(ii)("rvTitolo").ToString)
                lviRequisitiCAV.ImageIndex = 2
                lsvRequisiti.Items.Add(lviRequisitiCAV)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the requirement type from the chapter type: CAC gives REC and CAV gives REV. It also
    ''' stores the number from the row whose index matches the clicked item, then hands control to
    ''' ControllerVisualizzazione.
    ''' </summary>
    Private Sub lsvRequisiti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvRequisiti.DoubleClick
        Try
            If ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1 Then
                Dim ValoreSelezionato As Integer = Me.lsvRequisiti.SelectedItems.Item(0).Index
                If ElementoSelezionato.eleTipoCapitolo = "CAC" Then
                    ElementoSelezionato.eleTipoRequisito = "REC"
                    ElementoSelezionato.eleRequisito = dvVisualizzazione(ValoreSelezionato)("rcNumero").ToString
                    ElementoSelezionato.eleTipo = "REQUISITO"
                    ControllerVisualizzazione()
                End If
                If ElementoSelezionato.eleTipoCapitolo = "CAV" Then
                    ElementoSelezionato.eleTipoRequisito = "REV"
                    ElementoSelezionato.eleRequisito = dvVisualizzazione(ValoreSelezionato)("rvNumero").ToString
                    ElementoSelezionato.eleTipo = "REQUISITO"
                    ControllerVisualizzazione()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same breadcrumb as PopolaListViewCapitoliRiepilogo, written into the requirements tab's
    ''' summary list.
    ''' </summary>
    Private Sub PopolaListViewRequisitiRiepilogo()
        lsvRequisitiRiepilogo.Clear()
        lsvRequisitiRiepilogo.Columns.Add("", Me.lsvRequisitiRiepilogo.Width - 22, HorizontalAlignment.Left)
        If DescrizioniElementoSelezionato.deseleSezione <> "" Then
            Dim lviSezione As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleSezione)
            lviSezione.ImageIndex = 0
            lsvRequisitiRiepilogo.Items.Add(lviSezione)
        End If
        If DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            Dim lviCapitolo As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleCapitolo)
            lviCapitolo.ImageIndex = 1
            lsvRequisitiRiepilogo.Items.Add(lviCapitolo)
        End If
        If DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            Dim lviRequisito As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleRequisito)
            lviRequisito.ImageIndex = 2
            lsvRequisitiRiepilogo.Items.Add(lviRequisito)
        End If
        If DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            Dim lviParagrafo As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deselePararagrafo)
            lviParagrafo.ImageIndex = 4
            lsvRequisitiRiepilogo.Items.Add(lviParagrafo)
        End If
        If DescrizioniElementoSelezionato.deseleComma <> "" Then
            Dim lviComma As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleComma)
            lviComma.ImageIndex = 3
            lsvRequisitiRiepilogo.Items.Add(lviComma)
        End If
    End Sub

    ''' <summary>
    ''' Reveals tabs 3 and 8. MostraListViewCommi also shows tab 8, so that tab is shared by both
    ''' views.
    ''' </summary>
    Private Sub MostraListViewParagrafi()
        PopolaListViewParagrafiRiepilogo()
        PopolaListViewParagrafi()
        Me.utcMain.Tabs(3).Visible = True
        Me.utcMain.Tabs(8).Visible = True
    End Sub

    ''' <summary>
    ''' Rows are added only when the requirement type is REC and are read from the par* columns. For
    ''' REV the list keeps its two columns but stays empty.
    ''' </summary>
    Private Sub PopolaListViewParagrafi()
        Dim ii As Integer
        Dim lviParagrafi As ListViewItem
        lsvParagrafi.Clear()
        lsvParagrafi.Columns.Add("", 100, HorizontalAlignment.Left)
        lsvParagrafi.Columns.Add("", Me.lsvParagrafi.Width - 100 - 20, HorizontalAlignment.Left)
        For ii = 0 To dvVisualizzazione.Count - 1
            If ElementoSelezionato.eleTipoRequisito = "REC" Then
                lviParagrafi = New ListViewItem(" Paragrafo " & dvVisualizzazione(ii)("parNumero").ToString, ii)
                lviParagrafi.SubItems.Add(dvVisualizzazione(ii)("parTitolo").ToString)
                lviParagrafi.ImageIndex = 4
                lsvParagrafi.Items.Add(lviParagrafi)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reacts only for REC requirements, matching PopolaListViewParagrafi, which adds no items
    ''' otherwise. It sets the paragraph type to PAR and the paragraph number before calling
    ''' ControllerVisualizzazione.
    ''' </summary>
    Private Sub lsvParagrafi_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvParagrafi.DoubleClick
        Try
            If ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1 Then
                Dim ValoreSelezionato As Integer = Me.lsvParagrafi.SelectedItems.Item(0).Index
                If ElementoSelezionato.eleTipoRequisito = "REC" Then
                    ElementoSelezionato.eleTipoParagrafo = "PAR"
                    ElementoSelezionato.eleParagrafo = dvVisualizzazione(ValoreSelezionato)("parNumero").ToString
                    ElementoSelezionato.eleTipo = "PARAGRAFO"
                    ControllerVisualizzazione()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same breadcrumb as the other summary lists, written into the paragraphs tab.
    ''' </summary>
    Private Sub PopolaListViewParagrafiRiepilogo()
        lsvParagrafiRiepilogo.Clear()
        lsvParagrafiRiepilogo.Columns.Add("", Me.lsvParagrafiRiepilogo.Width - 22, HorizontalAlignment.Left)
        If DescrizioniElementoSelezionato.deseleSezione <> "" Then
            Dim lviSezione As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleSezione)
            lviSezione.ImageIndex = 0
            lsvParagrafiRiepilogo.Items.Add(lviSezione)
        End If
        If DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            Dim lviCapitolo As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleCapitolo)
            lviCapitolo.ImageIndex = 1
            lsvParagrafiRiepilogo.Items.Add(lviCapitolo)
        End If
        If DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            Dim lviRequisito As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleRequisito)
            lviRequisito.ImageIndex = 2
            lsvParagrafiRiepilogo.Items.Add(lviRequisito)
        End If
        If DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            Dim lviParagrafo As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deselePararagrafo)
            lviParagrafo.ImageIndex = 4
            lsvParagrafiRiepilogo.Items.Add(lviParagrafo)
        End If
        If DescrizioniElementoSelezionato.deseleComma <> "" Then
            Dim lviComma As ListViewItem = New ListViewItem(DescrizioniElementoSelezionato.deseleComma)
            lviComma.ImageIndex = 3
            lsvParagrafiRiepilogo.Items.Add(lviComma)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same order as the other Mostra* methods: summary first, then the comma list,
    ''' then it reveals tabs 2 and 8.
    ''' </summary>
    Private Sub MostraListViewCommi()
        PopolaListViewCommiRiepilogo()
        PopolaListViewCommi()
        Me.utcMain.Tabs(2).Visible = True
        Me.utcMain.Tabs(8).Visible = True
    End Sub

End Class
