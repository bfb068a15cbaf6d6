' Shows the selected comma's summary panels on the main form and runs the risk-analysis tab set
' that belongs to it. MostraComma fills the description list views and the comma text from
' ClassMain.ElementoSelezionato and ClassMain.DescrizioniElementoSelezionato, then sets which tabs
' are visible from the comma's type. When the risk-analysis tab changes, a Carica routine refills
' a table in ClassMain.dlSalvataggio.dsSalvataggio and the matching Mostra routine then reads that
' table, so the loader has to run first. The evaluation grid's new, edit and delete actions pass
' the row id to the edit dialog and back through ClassMain.AppStato.arvId.
#Region " Imports "

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Comma"

    ''' <summary>
    ''' Rebuilds every summary panel for the current selection. Tabs 5 to 8 are first made visible
    ''' by index, and then the "fascicolo" and "analisi" tabs are set by key, so the key-based
    ''' setting is the one that stays. The selected comma code must exist in Commi, because comTipo
    ''' is read straight from the result of FindBycomCodice.
    ''' </summary>
    Private Sub MostraComma()

        PopolaListViewCommaRiepilogo()
        PopolaRTBComma()
        'carica pannello fascicolo tecnico
        PopolaListViewFascicoloTecnicoRiepilogo()
        'carica pannello analisi dei rischi
        PopolaListViewAnalisiRischiRiepilogo()

        utcMain.Tabs(5).Visible = True
        utcMain.Tabs(6).Visible = True
        utcMain.Tabs(7).Visible = True
        utcMain.Tabs(8).Visible = True

        ' A comTipo of "N" hides the technical file and risk analysis tabs. Any other value,
        ' including an empty one, shows them.
        Select Case ClassMain.dlModulo.dsModulo.Commi.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma).comTipo
            Case "N"
                utcMain.Tabs("fascicolo").Visible = False
                utcMain.Tabs("analisi").Visible = False
            Case Else
                utcMain.Tabs("fascicolo").Visible = True
                utcMain.Tabs("analisi").Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Clear removes columns as well as items, so the single column is added again each time with a
    ''' width 22 pixels less than the control. After that, one row is added for each non-empty level
    ''' in the order sezione, capitolo, requisito, paragrafo, comma. The image indexes are 0, 1, 2,
    ''' 4, 3, so the paragraph uses image 4 and the comma uses 3. For example, if only sezione and
    ''' comma are filled, two rows appear with images 0 and 3.
    ''' </summary>
    Private Sub PopolaListViewCommaRiepilogo()

        lsvCommaRiepilogo.Clear()
        lsvCommaRiepilogo.Columns.Add("", lsvCommaRiepilogo.Width - 22, HorizontalAlignment.Left)

        ' In Visual Basic a Nothing string compares equal to "", so a missing description is
        ' skipped the same way an empty one is.
        If ClassMain.DescrizioniElementoSelezionato.deseleSezione <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleSezione)
            l.ImageIndex = 0
            lsvCommaRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleCapitolo)
            l.ImageIndex = 1
            lsvCommaRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleRequisito)
            l.ImageIndex = 2
            lsvCommaRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deselePararagrafo)
            l.ImageIndex = 4
            lsvCommaRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deseleComma <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleComma)
            l.ImageIndex = 3
            lsvCommaRiepilogo.Items.Add(l)
        End If

    End Sub

    ''' <summary>
    ''' Looks up the comma text by filtering the Commi table on section, chapter, requirement and
    ''' comma code together, with each value placed inside single quotes. When no row matches, the
    ''' box stays empty and ImpostazioniRtbComma is not called.
    ''' </summary>
    Private Sub PopolaRTBComma()

        rtbComma.Text = ""
        Dim dvComma As DataView
        Dim strFiltro As String
        strFiltro = "sezNumero = '" & ClassMain.ElementoSelezionato.eleSezione & _
                                    "' and cvNumero = '" & ClassMain.ElementoSelezionato.eleCapitolo & _
                                    "' and rvNumero = '" & ClassMain.ElementoSelezionato.eleRequisito & _
                                    "' and comCodice = '" & ClassMain.ElementoSelezionato.eleComma & "'"
        ' Sorting on comOrdine means Item(0) is the matching row with the lowest comOrdine when
        ' more than one row matches.
        dvComma = New DataView(dsModulo.Tables("Commi"), strFiltro, "comOrdine", DataViewRowState.CurrentRows)
        If dvComma.Count <> 0 Then
            ' The leading NewLine leaves an empty first line above the text.
            rtbComma.Text = "" & System.Environment.NewLine & dvComma.Item(0)("comTesto").ToString
            ImpostazioniRtbComma()
        End If

    End Sub

    ''' <summary>
    ''' Formats the whole text. SelectAll makes the tab stops and the 20-pixel left and right
    ''' indents apply to every paragraph, and Select(0, 0) then collapses the selection to the start
    ''' so no text stays highlighted. Any exception is swallowed, which leaves the text unformatted.
    ''' </summary>
    Private Sub ImpostazioniRtbComma()

        Try
            ' With AcceptsTab set, the Tab key types a tab into the box instead of moving focus to
            ' the next control.
            rtbComma.AcceptsTab = True
            rtbComma.SelectAll()
            ' RichTextBox tab stops are given in pixels, so these are stops at 40, 60, 80, 100 and
            ' 200 pixels.
            rtbComma.SelectionTabs = New Integer() {40, 60, 80, 100, 200}
            rtbComma.SelectionIndent = 20
            rtbComma.SelectionRightIndent = 20
            rtbComma.Select(0, 0)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Sends the change to the routines for the tab's Key. Each data tab reloads its table for the
    ''' current comma before showing it, so its content is refreshed on every switch. "aiuti" only
    ''' shows and loads nothing. The Nothing check guards the case where no tab is selected, and a
    ''' key that matches none of the names does nothing.
    ''' </summary>
    Private Sub utcAnalisiRischi_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcAnalisiRischi.SelectedTabChanged

        If e.Tab Is Nothing = False Then
            'riepilogo
            If e.Tab.Key = "riepilogo" Then
                CaricaRiepilogoAr()
                MostraRiepilogoAr()
            End If

            'valutazione 
            If e.Tab.Key = "valutazione" Then
                CaricaValutazioneAr()
                MostraValutazioneAr()
            End If

            'commenti 
            If e.Tab.Key = "commenti" Then
                CaricaCommentiAr()
                MostraCommentiAr()
            End If
            'immagini
            If e.Tab.Key = "immagini" Then
                CaricaImmaginiAr()
                MostraImmaginiAr()
            End If
            'aiuti 
            If e.Tab.Key = "aiuti" Then
                MostraAiutiAr()
            End If
            'criticita 
            If e.Tab.Key = "criticita" Then
                CaricaCriticitaAr()
                MostraCriticitaAr()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills the risk-analysis summary header with the same rules as PopolaListViewCommaRiepilogo:
    ''' columns rebuilt, one row per non-empty level, and the same image order 0, 1, 2, 4, 3.
    ''' </summary>
    Private Sub PopolaListViewAnalisiRischiRiepilogo()

        lsvAnalisiRischiRiepilogo.Clear()
        lsvAnalisiRischiRiepilogo.Columns.Add("", lsvAnalisiRischiRiepilogo.Width - 22, HorizontalAlignment.Left)

        If ClassMain.DescrizioniElementoSelezionato.deseleSezione <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleSezione)
            l.ImageIndex = 0
            lsvAnalisiRischiRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deseleCapitolo <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleCapitolo)
            l.ImageIndex = 1
            lsvAnalisiRischiRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deseleRequisito <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleRequisito)
            l.ImageIndex = 2
            lsvAnalisiRischiRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deselePararagrafo <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deselePararagrafo)
            l.ImageIndex = 4
            lsvAnalisiRischiRiepilogo.Items.Add(l)
        End If
        If ClassMain.DescrizioniElementoSelezionato.deseleComma <> "" Then
            Dim l As New ListViewItem(ClassMain.DescrizioniElementoSelezionato.deseleComma)
            l.ImageIndex = 3
            lsvAnalisiRischiRiepilogo.Items.Add(l)
        End If

    End Sub

    'riepilogo
    Private Sub CaricaRiepilogoAr()

        ' Each table is cleared and then filled by an adapter whose comCodice parameter is the
        ' selected comma. That way FindBycomCodice in MostraRiepilogoAr only sees this comma's
        ' rows. Errors are swallowed. If the first fill throws, the second table is neither
        ' cleared nor refilled.
        Try
            'riepilogo
            ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.Clear()
            ClassMain.dlSalvataggio.daArRiepilogoComCodice.SelectCommand.Parameters("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArRiepilogoComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo)
            'valutazione assistita
            ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Clear()
            ClassMain.dlSalvataggio.daArValutazioneAssistitaComCodice.SelectCommand.Parameters("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArValutazioneAssistitaComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds a list of text rows. The top part comes from the user summary row (iAEri), and the
    ''' bottom part comes from the assisted-evaluation row (iAvaRow). The data is read from the
    ''' in-memory tables, so CaricaRiepilogoAr must have filled them for the same comma beforehand.
    ''' </summary>
    Private Sub MostraRiepilogoAr()

        Dim iAEri As XSalvataggio.ArRiepilogoRow
        Dim iAvaRow As XSalvataggio.ArValutazioneAssistitaRow
        Dim risultato As Integer
        Dim stato As Integer
        Dim noStampaCommentiAssistita As Integer = 0

        ' Clearing the list also drops its column, so the column is added again before any rows.
        lsvRiepilogoAr.Clear()
        lsvRiepilogoAr.Columns.Add("", lsvRiepilogoAr.Width - 22, HorizontalAlignment.Left)

        iAEri = ClassMain.dlSalvataggio.dsSalvataggio.ArRiepilogo.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
        iAvaRow = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)

        ' These defaults stand for "no assisted evaluation". Below, stato 0 shows as "Non
        ' Eseguita", and risultato 0 gives a bare "Risultato:" row at the top and no result row in
        ' the assisted part.
        stato = 0
        risultato = 0

        ' Stato and risultato are copied only when an assisted row exists for this comma.
        If iAvaRow Is Nothing = False Then
            stato = iAvaRow.araStato
            risultato = iAvaRow.araRisultato
        End If

        If iAEri Is Nothing = False Then
            Dim s As String
            s = "Stato: "
            'stato riepilogo
            Select Case iAEri.arrStato
                Case 1
                    s = s & "Valutato"
                    Dim l As New ListViewItem(s)
                    l.ImageIndex = 1
                    lsvRiepilogoAr.Items.Add(l)
                Case 2
                    s = s & "Da Completare"
                    Dim l2 As New ListViewItem(s)
                    l2.ImageIndex = 2
                    lsvRiepilogoAr.Items.Add(l2)
                Case Else
                    s = s & "Da Valutare"
                    Dim l3 As New ListViewItem(s)
                    l3.ImageIndex = 0
                    lsvRiepilogoAr.Items.Add(l3)
            End Select

            'carico valore utente se presente e attiva 
            If iAEri.arrForzatura = 1 Then
                Dim s2 As String
                s2 = "Risultato: "
                Select Case iAEri.arrRisultato
                    Case 1
                        s2 = s2 & "Non Applicabile"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 3
                        lsvRiepilogoAr.Items.Add(l)
                    Case 2
                        s2 = s2 & "Conforme"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 4
                        lsvRiepilogoAr.Items.Add(l)
                    Case 3
                        s2 = s2 & "Non Conforme"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 5
                        lsvRiepilogoAr.Items.Add(l)
                    Case 4
                        s2 = s2 & "Applicabile"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 4
                        lsvRiepilogoAr.Items.Add(l)
                    Case Else
                        Dim l As New ListViewItem("Risultato:")
                        l.ImageIndex = 6
                        lsvRiepilogoAr.Items.Add(l)
                End Select
            Else
                Dim s2 As String
                s2 = "Risultato: "
                Select Case risultato
                    Case 1
                        s2 = s2 & "Non Applicabile"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 3
                        lsvRiepilogoAr.Items.Add(l)
                    Case 2
                        s2 = s2 & "Conforme"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 4
                        lsvRiepilogoAr.Items.Add(l)
                    Case 3
                        s2 = s2 & "Non Conforme"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 5
                        lsvRiepilogoAr.Items.Add(l)
                    Case 4
                        s2 = s2 & "Applicabile"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 4
                        lsvRiepilogoAr.Items.Add(l)
                    Case Else
                        Dim l As New ListViewItem("Risultato:")
                        l.ImageIndex = 6
                        lsvRiepilogoAr.Items.Add(l)
                End Select
            End If
            'tipo valutazione 
            If iAEri.arrForzatura = 1 Then
                If noStampaCommentiAssistita = 0 Then
                    Dim l As New ListViewItem("Tipo Valutazione: Utente")
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                End If
            Else
                If noStampaCommentiAssistita = 0 Then
                    Dim l As New ListViewItem("Tipo Valutazione: Assistita")
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                End If
            End If
            'commenti esclusi 
            If iAEri.arrEsclusioneVA = 1 Then
                If noStampaCommentiAssistita = 0 Then
                    Dim l As New ListViewItem("Commenti Valutazione Assistita esclusi dalla stampa")
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                End If
            End If
        Else 'quando non ho inserito valori in tb
            'stato riepilogo
            Dim s As String
            ' With no summary row, the top part always shows "Da Valutare" with image 0, the
            ' assisted result and the type "Assistita", with no exclusion note.
            s = "Stato: "
            s = s & "Da Valutare"
            If noStampaCommentiAssistita = 0 Then
                Dim l As New ListViewItem(s)
                l.ImageIndex = 0
                lsvRiepilogoAr.Items.Add(l)
            End If
            If noStampaCommentiAssistita = 0 Then
                Dim s2 As String
                s2 = "Risultato: "
                Select Case risultato
                    Case 1
                        s2 = s2 & "Non Applicabile"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 3
                        lsvRiepilogoAr.Items.Add(l)
                    Case 2
                        s2 = s2 & "Conforme"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 4
                        lsvRiepilogoAr.Items.Add(l)
                    Case 3
                        s2 = s2 & "Non Conforme"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 5
                        lsvRiepilogoAr.Items.Add(l)
                    Case 4
                        s2 = s2 & "Applicabile"
                        Dim l As New ListViewItem(s2)
                        l.ImageIndex = 4
                        lsvRiepilogoAr.Items.Add(l)
                    Case Else
                        Dim l As New ListViewItem("Risultato:")
                        l.ImageIndex = 6
                        lsvRiepilogoAr.Items.Add(l)
                End Select
            End If

            If noStampaCommentiAssistita = 0 Then
                Dim l As New ListViewItem("Tipo Valutazione: Assistita")
                l.ImageIndex = 6
                lsvRiepilogoAr.Items.Add(l)
            End If

        End If

        ' An empty row with image 6 acts as a spacer between the user part and the assisted part.
        If noStampaCommentiAssistita = 0 Then
            Dim l As New ListViewItem("")
            l.ImageIndex = 6
            lsvRiepilogoAr.Items.Add(l)
        End If

        ' The header icon follows the assisted stato: 0 gives image 8, 1 gives 7 and 2 gives 9.
        ' Any other stato leaves the ListViewItem's default index of -1, so no image is shown.
        If noStampaCommentiAssistita = 0 Then
            Dim l As New ListViewItem("Valutazione Assistita")
            If stato = 0 Then
                l.ImageIndex = 8
            End If
            If stato = 1 Then
                l.ImageIndex = 7
            End If
            If stato = 2 Then
                l.ImageIndex = 9
            End If
            lsvRiepilogoAr.Items.Add(l)
        End If

        'stati in valutazione assistita
        If noStampaCommentiAssistita = 0 Then
            Dim s As String
            Dim s2 As String
            s = "Stato: "
            ' Stato 1 shows "Eseguita", 2 shows "Da Completare" and anything else shows "Non
            ' Eseguita", all with image 6.
            Select Case stato
                Case 1
                    s = s & "Eseguita"
                    Dim l As New ListViewItem(s)
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                Case 2
                    s = s & "Da Completare"
                    Dim l As New ListViewItem(s)
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                Case Else
                    s = s & "Non Eseguita"
                    Dim l As New ListViewItem(s)
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
            End Select

            ' This switch has no Case Else, so a risultato outside 1 to 4, including the default
            ' 0, adds no result row to the assisted part.
            s2 = "Risultato: "
            Select Case risultato
                Case 1
                    s2 = s2 & "Non Applicabile"
                    Dim l As New ListViewItem(s2)
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                Case 2
                    s2 = s2 & "Conforme"
                    Dim l As New ListViewItem(s2)
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                Case 3
                    s2 = s2 & "Non Conforme"
                    Dim l As New ListViewItem(s2)
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)
                Case 4
                    s2 = s2 & "Applicabile"
                    Dim l As New ListViewItem(s2)
                    l.ImageIndex = 6
                    lsvRiepilogoAr.Items.Add(l)

            End Select

        End If


    End Sub

    ''' <summary>
    ''' The button's Tag is matched against the button names. A tag that matches neither name does
    ''' nothing.
    ''' </summary>
    Private Sub tbarAnalisiRischiRiepilogo_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarAnalisiRischiRiepilogo.ButtonClick

        Select Case e.Button.Tag
            Case CType("btnModificaArRiepilogo", Object)
                ModificaArRiepilogo()
            Case CType("btnValutazioneAssistitaArRiepilogo", Object)
                ValutazioneAssistitaAr()
        End Select

    End Sub

    ''' <summary>
    ''' Opens the summary editor as a modal dialog and disposes it. The list is then redrawn from
    ''' the in-memory tables without calling CaricaRiepilogoAr, so it shows whatever those tables
    ''' hold after the dialog closes. Errors are swallowed.
    ''' </summary>
    Private Sub ModificaArRiepilogo()

        Try
            Dim n As New FrmEditArRiepilogo
            n.ShowDialog()
            n.Dispose()
            MostraRiepilogoAr()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The assisted evaluation opens only when the registration type is "F" and the file type code
    ''' is "M". In every other case a warning names the reason. After the dialog closes, the summary
    ''' is redrawn from the in-memory tables.
    ''' </summary>
    Private Sub ValutazioneAssistitaAr()
        Try

            If ClassMain.AppRegistrazione.regTipologia = "F" Then
                ClassMain.CaricaDatiTipologiaFile()
                Dim tipologia As String = ClassMain.RecuperaTipologiaFileCodice()
                If tipologia = "M" Then
                    Dim n As New FrmValutazioneAssistita
                    n.ShowDialog()
                    MostraRiepilogoAr()
                Else
                    MessageBox.Show("La Valutazione Assistita non è disponibile per questa tipologia di file", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                End If
            Else
                MessageBox.Show("La Valutazione Assistita è disponibile nella versione completa del prodotto", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            ' Any exception raised while checking or showing the dialog ends the action with no
            ' message.
            Dim risposta As Integer = 0

        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the summary list opens the same editor as the toolbar's edit button.
    ''' </summary>
    Private Sub lsvRiepilogoAr_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvRiepilogoAr.DoubleClick

        ModificaArRiepilogo()

    End Sub

    'valutazione
    Private Sub CaricaValutazioneAr()

        ' Clears ArValutazione and refills it with the selected comma's rows. Unlike the summary
        ' loader, a failure here is shown to the user with the full exception text.
        Try
            ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.Clear()
            ClassMain.dlSalvataggio.daArValutazioneComCodice.SelectCommand.Parameters("comCodice").Value = ClassMain.ElementoSelezionato.eleComma
            ClassMain.dlSalvataggio.daArValutazioneComCodice.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione)
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub MostraValutazioneAr()

        ' The grid is bound directly to the table, so rows that the dialogs add, change or delete
        ' in ArValutazione show up in the grid.
        grdValutazioneAr.DataSource = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione

    End Sub

    ''' <summary>
    ''' Matches the button Tag against the names for new, edit and delete. Any other tag is ignored.
    ''' </summary>
    Private Sub tbarAnalisiRischiValutazione_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarAnalisiRischiValutazione.ButtonClick

        Select Case e.Button.Tag
            Case CType("btnNuovoArValutazione", Object)
                NuovoArValutazione()
            Case CType("btnModificaArValutazione", Object)
                ModificaArValutazione()
            Case CType("btnEliminaArValutazione", Object)
                EliminaArValutazione()
        End Select

    End Sub

    Private Sub NuovoArValutazione()

        ' Setting arvId to -1 before the dialog opens marks the entry as new. After the dialog
        ' closes, the value left in arvId decides the selection: a positive id selects that row,
        ' and 0 or a negative value selects nothing. The active row is then auto-sized.
        Try
            ClassMain.AppStato.arvId = -1
            Dim n As New FrmEditArValutazione
            n.ShowDialog()
            n.Dispose()
            SelezionaRigaValutazioneAr(ClassMain.AppStato.arvId)
            autoSizeRigaValutazioneAr()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ModificaArValutazione()

        Try
            ' The dialog opens only when the grid has rows and one is active. The active row's
            ' arvId is passed to it through AppStato.
            If grdValutazioneAr.Rows.Count < 1 Then
                Return
            End If

            If Not (grdValutazioneAr.ActiveRow Is Nothing) Then
                ClassMain.AppStato.arvId = CInt(grdValutazioneAr.ActiveRow.Cells("arvId").Value)
            Else
                Return
            End If

            Dim n As New FrmEditArValutazione
            n.ShowDialog()
            n.Dispose()
            autoSizeRigaValutazioneAr()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub EliminaArValutazione()

        ' rowArv is declared outside the Try so the Catch can see whether the row was already
        ' marked as deleted.
        Dim rowArv As System.Data.DataRow = Nothing

        Try
            If grdValutazioneAr.Rows.Count < 1 Then
                Return
            End If

            If Not (grdValutazioneAr.ActiveRow Is Nothing) Then
                ClassMain.AppStato.arvId = CInt(grdValutazioneAr.ActiveRow.Cells("arvId").Value)
            Else
                Return
            End If

            Dim buttons As MessageBoxButtons = MessageBoxButtons.YesNo
            ' The default button is No (Button2), so pressing Enter does not delete.
            Dim result As DialogResult = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, buttons, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                'cancello
                rowArv = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.FindByarvId(ClassMain.AppStato.arvId)
                ' Delete only marks the row. Update then sends the delete to the database, and
                ' AcceptChanges removes the row from the table. arvId is reset to 0 afterwards.
                rowArv.Delete()
                ClassMain.dlSalvataggio.daArValutazione.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione)
                ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.AcceptChanges()
                ClassMain.AppStato.arvId = 0
            End If

        Catch ex As Exception
            ' If the database update fails after the row was marked, RejectChanges restores the
            ' row so the grid keeps showing it. If FindByarvId found nothing, rowArv stays Nothing
            ' and only the error is shown.
            If rowArv IsNot Nothing AndAlso rowArv.RowState = System.Data.DataRowState.Deleted Then rowArv.RejectChanges()
            MessageBox.Show(ex.ToString(), ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing when the grid is empty or arvId is 0 or negative. For a positive id it scans
    ''' every top-level row (band 0) and activates and selects each one whose arvId matches, so if
    ''' the id appears twice the last match ends up active.
    ''' </summary>
    Private Sub SelezionaRigaValutazioneAr(ByVal arvId As Integer)

        Try
            If grdValutazioneAr.Rows.Count < 1 Then
                Return
            End If

            If arvId < 0 Then
            End If

            If arvId = 0 Then
                'l'utente ha annullato quindi non seleziono nessuna riga
            End If

            If arvId > 0 Then
                'seleziono riga aggiornata o nuova
                Dim row As UltraGridRow
                Dim i As Integer
                For i = 0 To grdValutazioneAr.Rows.Count - 1
                    row = grdValutazioneAr.Rows(i)
                    If row.Band.Index = 0 AndAlso CInt(row.Cells("arvId").Value) = arvId Then
                        grdValutazioneAr.ActiveRow = row
                        row.Selected = True
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resizes the active row to fit its content. If no row is active the exception is swallowed.
    ''' </summary>
    Private Sub autoSizeRigaValutazioneAr()
        Try
            grdValutazioneAr.ActiveRow.PerformAutoSize()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selecting the row when it becomes active keeps the highlight in step with the active row,
    ''' including rows activated from code by SelezionaRigaValutazioneAr.
    ''' </summary>
    Private Sub grdValutazioneAr_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdValutazioneAr.AfterRowActivate
        grdValutazioneAr.ActiveRow.Selected = True
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the edit dialog for the active row.
    ''' </summary>
    Private Sub grdValutazioneAr_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdValutazioneAr.DoubleClickRow
        ModificaArValutazione()
    End Sub

#End Region

End Class
