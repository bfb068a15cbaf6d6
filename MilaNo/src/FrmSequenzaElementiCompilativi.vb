''' <summary>
''' A form that walks the user through the fill-in elements of ClassMain.SequenzaElementiCompilativi
''' one entry at a time, letting them edit each element's value. On load it finds the starting index
''' from the currently selected element through a keyed lookup, then shows that entry. Showing an
''' entry sets the buttons, fills the summary list, takes the label, help and example from the
''' module dataset, and takes the current value from the saved dataset. Moving forward or back first
''' saves the text, then moves within the bounds, and the buttons allow a move only while the
''' neighbouring entry has the same section. Every loader and the save read posizioneSeq, so it is
''' the form's one piece of navigation state.
''' </summary>
Public Class FrmSequenzaElementiCompilativi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the entry on screen within ClassMain.SequenzaElementiCompilativi; it keeps -1 if
    ''' the lookup in ImpostaPosizioneSeq fails.
    ''' </summary>
    Private posizioneSeq As Integer = -1
    ''' <summary>
    ''' Read by the Closing handler: while True, the next close request is cancelled and the flag is
    ''' cleared.
    ''' </summary>
    Private flagannullachiusuraform As Boolean = False
    ''' <summary>
    ''' Lets only the first GotFocus of the tab control move focus into the edit box.
    ''' </summary>
    Private flagprimofocus As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FrmSequenzaElementiCompilativi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fonttxtcorrente As System.Drawing.Font

        ' Size is set before position because PosizioneFormOriz and PosizioneFormVert take the new
        ' Width and Height.
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        ' One font object from the preferences is shared by all three text boxes.
        fonttxtcorrente = ClassMain.CreaFontdaPreferenze()
        txtElementoCompilativo.Font = fonttxtcorrente
        txtAiuto.Font = fonttxtcorrente
        txtEsempio.Font = fonttxtcorrente

        ' Must run before VisualizzaPosizioneSequenza, since every loader indexes the sequence
        ' with posizioneSeq.
        ImpostaPosizioneSeq()

        VisualizzaPosizioneSequenza()
    End Sub

    ''' <summary>
    ''' A raised flag cancels one close request and is cleared. Any other close (Chiudi, the title bar)
    ''' saves the current entry first. Avanti and Indietro carry no dialog result, so they never close the form.
    ''' </summary>
    Private Sub FrmSequenzaElementiCompilativi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If flagannullachiusuraform Then
            e.Cancel = True
            flagannullachiusuraform = False
        Else
            SalvaElementoCompilativo()
        End If
    End Sub

    Private Sub utcEditElementiCompilativi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditElementiCompilativi.GotFocus
        Try
            ' On the first focus only, the caret goes to the start with nothing selected, so
            ' typing does not replace the loaded value; any exception here is ignored.
            If flagprimofocus Then
                flagprimofocus = False
                txtElementoCompilativo.Focus()
                txtElementoCompilativo.SelectionStart = 0
                txtElementoCompilativo.SelectionLength = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        GestioneAvanti()
    End Sub

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        GestioneIndietro()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' Clearing the flag means this close is not cancelled, so Closing saves the current entry.
        flagannullachiusuraform = False
        Me.Close()
    End Sub

    Private Sub ImpostaPosizioneSeq()
        Dim chiave As String

        Try
            ' The key has the form PAR,p,SEC,s,CAC,c,REC,r; for example paragraph 3, section 1,
            ' chapter 2 and requirement 5 give "PAR,3,SEC,1,CAC,2,REC,5", and the table maps it to
            ' an index in the sequence. Any exception is swallowed and posizioneSeq is left
            ' unchanged.
            chiave = "PAR," & ClassMain.ElementoSelezionato.eleParagrafo & "," & _
                "SEC," & ClassMain.ElementoSelezionato.eleSezione & "," & _
                "CAC," & ClassMain.ElementoSelezionato.eleCapitolo & "," & _
                "REC," & ClassMain.ElementoSelezionato.eleRequisito
            posizioneSeq = ClassMain.SequenzaElementiCompilativiHT.Item(chiave)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub VisualizzaPosizioneSequenza()
        Try
            ' The buttons, then the summary, then the content; an exception in any step silently
            ' skips the steps after it.
            AbilitazioneDisabilitazionePulsanti()
            PopolaListViewParagrafoRiepilogo()
            'carica elemento, aiuto ed esempio
            CaricaElementoCompilativo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CaricaElementoCompilativo()
        Dim elementocompilativo As XSalvataggio.ElementiCompilativiRow
        Dim elementocompilativomodulo As XModulo.ElementiCompilativiRow


        Dim wstrSeq As New ClassMain.StrSequenzaElementiCompilativi
        ' The entry at posizioneSeq replaces the instance created on the line above; its element
        ' code is the key into both datasets.
        wstrSeq = CType(ClassMain.SequenzaElementiCompilativi.Item(posizioneSeq), ClassMain.StrSequenzaElementiCompilativi)



        'carica elemento compilativo dal modulo
        elementocompilativomodulo = ClassMain.dlModulo.dsModulo.ElementiCompilativi.FindByecCodice(wstrSeq.eleElementoCompilativo)
        If Not elementocompilativomodulo Is Nothing Then
            ' Reset to 32767 first so a limit from the previous entry does not carry over. Only
            ' sizes from 1 to 32767 apply: ecDimensione 50 gives 50, while 0 or 40000 leave 32767.
            txtElementoCompilativo.MaxLength = 32767
            If elementocompilativomodulo.ecDimensione > 0 And elementocompilativomodulo.ecDimensione < 32768 Then
                txtElementoCompilativo.MaxLength = elementocompilativomodulo.ecDimensione
            End If

            utcEditElementiCompilativi.Tabs.Item(0).Text = "Modifica"
            ' The element's label ends up both on the first tab and on the label above the box.
            utcEditElementiCompilativi.Tabs.Item(0).Text = elementocompilativomodulo.ecEtichetta
            lblElementoCompilativo.Text = elementocompilativomodulo.ecEtichetta
            ' The help tab (index 1) and the example tab (index 2) are shown only when their text
            ' is not empty. When no module row matches, none of this runs, so they keep what the
            ' previous entry set.
            If elementocompilativomodulo.ecAiuto <> "" Then
                txtAiuto.Text = elementocompilativomodulo.ecAiuto.ToString()
                utcEditElementiCompilativi.Tabs.Item(1).Visible = True
            Else
                txtAiuto.Text = ""
                utcEditElementiCompilativi.Tabs.Item(1).Visible = False
            End If
            If elementocompilativomodulo.ecEsempio <> "" Then
                txtEsempio.Text = elementocompilativomodulo.ecEsempio.ToString
                utcEditElementiCompilativi.Tabs.Item(2).Visible = True
            Else
                txtEsempio.Text = ""
                utcEditElementiCompilativi.Tabs.Item(2).Visible = False
            End If
        End If
        'carica elemento compilativo dal salvataggio
        elementocompilativo = ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.FindByecCodice(wstrSeq.eleElementoCompilativo)
        If Not elementocompilativo Is Nothing Then
            txtElementoCompilativo.Text = elementocompilativo.ecValore.ToString
        Else
            txtElementoCompilativo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Writes the text to the module row's ecNoteUtente in memory, and to the saved table, creating
    ''' the row on first save. Only the saved table goes through the adapter. Any exception ends the
    ''' save and is reported to the user with a message.
    ''' </summary>
    Private Sub SalvaElementoCompilativo()
        Try
            Dim elementocompilativo As XSalvataggio.ElementiCompilativiRow
            Dim elementocompilativomodulo As XModulo.ElementiCompilativiRow

            Dim wstrSeq As New ClassMain.StrSequenzaElementiCompilativi
            ' Same lookup as CaricaElementoCompilativo, so the save goes to the entry that was
            ' loaded, as long as posizioneSeq has not moved in between.
            wstrSeq = CType(ClassMain.SequenzaElementiCompilativi.Item(posizioneSeq), ClassMain.StrSequenzaElementiCompilativi)

            elementocompilativomodulo = ClassMain.dlModulo.dsModulo.ElementiCompilativi.FindByecCodice(wstrSeq.eleElementoCompilativo)
            If Not elementocompilativomodulo Is Nothing Then
                ' The module copy is changed only in memory, since only the saved table is passed
                ' to an adapter below.
                elementocompilativomodulo.ecNoteUtente = txtElementoCompilativo.Text.ToString
            End If
            'leggi l'elemento compilativo da salvare e se non esiste crealo
            elementocompilativo = ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.FindByecCodice(wstrSeq.eleElementoCompilativo)
            If Not elementocompilativo Is Nothing Then
                elementocompilativo.ecValore = txtElementoCompilativo.Text.ToString
            Else
                elementocompilativo = ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.NewElementiCompilativiRow
                elementocompilativo.ecCodice = wstrSeq.eleElementoCompilativo
                elementocompilativo.ecValore = txtElementoCompilativo.Text.ToString
                ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.AddElementiCompilativiRow(elementocompilativo)
            End If
            ' Update writes the pending changes of the whole table, and AcceptChanges then marks
            ' the rows unchanged; it must come after Update, or there would be nothing to write.
            ClassMain.dlSalvataggio.daElementiCompilativi.Update(ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi)
            ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.AcceptChanges()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Impossibile salvare l'elemento compilativo: " & ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GestioneAvanti()
        Try
            ' Saving before the move keeps the typed text, which CaricaElementoCompilativo would
            ' otherwise overwrite. The index stops at Count - 1: with 10 entries, position 9 stays
            ' 9 and the same entry is shown again.
            SalvaElementoCompilativo()
            If posizioneSeq < ClassMain.SequenzaElementiCompilativi.Count - 1 Then
                posizioneSeq += 1
            End If
            VisualizzaPosizioneSequenza()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GestioneIndietro()

        Try
            SalvaElementoCompilativo()
            ' The index stops at 0, so going back from the first entry just saves and redisplays
            ' it.
            If posizioneSeq >= 1 Then
                posizioneSeq -= 1
            End If
            VisualizzaPosizioneSequenza()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PopolaListViewParagrafoRiepilogo()
        Dim lvi As System.Windows.Forms.ListViewItem
        ' Clear removes the columns as well as the items, so the single column is added again each
        ' time, its width taken from the list's current width.
        lsvParagrafoRiepilogo.Clear()
        lsvParagrafoRiepilogo.Columns.Add("", lsvParagrafoRiepilogo.Width - 22, HorizontalAlignment.Left)

        Dim wstrSeq As New ClassMain.StrSequenzaElementiCompilativi
        wstrSeq = CType(ClassMain.SequenzaElementiCompilativi.Item(posizioneSeq), ClassMain.StrSequenzaElementiCompilativi)

        ' Rows go in order: section, chapter, requirement, paragraph. Each row is added only if
        ' its description is non-empty, with image indices 0, 1, 2 and 4 choosing the icons.
        If wstrSeq.eleSezioneDes <> "" Then
            lvi = New System.Windows.Forms.ListViewItem(wstrSeq.eleSezioneDes)
            lvi.ImageIndex = 0
            lsvParagrafoRiepilogo.Items.Add(lvi)
        End If

        If wstrSeq.eleCapitoloDes <> "" Then
            lvi = New System.Windows.Forms.ListViewItem(wstrSeq.eleCapitoloDes)
            lvi.ImageIndex = 1
            lsvParagrafoRiepilogo.Items.Add(lvi)
        End If

        If wstrSeq.eleRequisitoDes <> "" Then
            lvi = New System.Windows.Forms.ListViewItem(wstrSeq.eleRequisitoDes)
            lvi.ImageIndex = 2
            lsvParagrafoRiepilogo.Items.Add(lvi)
        End If

        If wstrSeq.eleParagrafoDes <> "" Then
            lvi = New System.Windows.Forms.ListViewItem(wstrSeq.eleParagrafoDes)
            lvi.ImageIndex = 4
            lsvParagrafoRiepilogo.Items.Add(lvi)
        End If
    End Sub

    Private Sub AbilitazioneDisabilitazionePulsanti()
        Try
            'Tasto Indietro
            If posizioneSeq < 1 Then
                btnIndietro.Enabled = False
            Else
                Dim wstrCorrente As New ClassMain.StrSequenzaElementiCompilativi
                Dim wstrPrecedente As New ClassMain.StrSequenzaElementiCompilativi
                wstrCorrente = CType(ClassMain.SequenzaElementiCompilativi.Item(posizioneSeq), ClassMain.StrSequenzaElementiCompilativi)
                wstrPrecedente = CType(ClassMain.SequenzaElementiCompilativi.Item(posizioneSeq - 1), ClassMain.StrSequenzaElementiCompilativi)
                'Abilita il pulsante Indietro solo se la sezione corrente è uguale a quella precedente
                'La Sezione può contenere uno o più Paragrafi e quindi posso lasciare la possibilitò di cambiare sezione
                'solo su richiesta
                If wstrCorrente.eleSezione = wstrPrecedente.eleSezione Then
                    btnIndietro.Enabled = True
                Else
                    btnIndietro.Enabled = False
                End If

            End If
            'Tasto Avanti
            If posizioneSeq >= ClassMain.SequenzaElementiCompilativi.Count - 1 Then
                btnAvanti.Enabled = False
            Else
                Dim wstrCorrente As New ClassMain.StrSequenzaElementiCompilativi
                Dim wstrSuccessivo As New ClassMain.StrSequenzaElementiCompilativi
                wstrCorrente = CType(ClassMain.SequenzaElementiCompilativi.Item(posizioneSeq), ClassMain.StrSequenzaElementiCompilativi)
                wstrSuccessivo = CType(ClassMain.SequenzaElementiCompilativi.Item(posizioneSeq + 1), ClassMain.StrSequenzaElementiCompilativi)
                'Abilita il pulsante Avanti solo se la sezione successiva è uguale a quella corrente
                'La Sezione può contenere uno o più Paragrafi e quindi posso lasciare la possibilitò di cambiare sezione
                'solo su richiesta
                If wstrCorrente.eleSezione = wstrSuccessivo.eleSezione Then
                    btnAvanti.Enabled = True
                Else
                    btnAvanti.Enabled = False
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
