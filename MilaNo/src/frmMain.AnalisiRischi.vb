Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Variabili component "
#End Region
    'Commenti di testo delle valutazioni di ogni elemento
#Region " Analisi dei rischi - Commenti "
    Private Sub CaricaCommentiAr()
        Try
            ' Clear before Fill so rows of the previously selected element do not stay mixed with
            ' the new ones. If Fill fails, the error is shown and the table stays empty.
            dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Clear()
            dlSalvataggio.daArValutazioneAssistitaComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daArValutazioneAssistitaComCodice.Fill(dlSalvataggio.dsSalvataggio.ArValutazioneAssistita)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, appPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MostraCommentiAr()
        Me.grdCommentiAr.DataSource = dlSalvataggio.dsSalvataggio.ArValutazioneAssistita

    End Sub

    Private Sub tbarAnalisiRischiCommenti_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarAnalisiRischiCommenti.ButtonClick
        ' Buttons are told apart by Tag. A tag not listed here is ignored.
        Select Case e.Button.Tag
            Case "btnVisualizzaArCommenti"
                VisualizzaCommentiAr()
        End Select


    End Sub

    Private Sub VisualizzaCommentiAr()
        Try

            ' The grid and the table are both checked. Either being empty ends the method
            ' silently.
            If Me.grdCommentiAr.Rows.Count < 1 Then Exit Sub

            If dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.Count < 1 Then Exit Sub

            'Apro la form impostando la visualizzazione del/dei commento/i selezionato/i
            Dim myForm As New FrmShowArCommento
            myForm.ShowDialog()
            myForm.Dispose()



        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdCommentiAr_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdCommentiAr.DoubleClickRow
        VisualizzaCommentiAr()
    End Sub

#End Region
    'Immagini di ogni elemento
#Region " Analisi dei rischi - Immagini "
    Private Sub CaricaImmaginiAr()
        Try
            dlSalvataggio.dsSalvataggio.ArImmagini.Clear()
            dlSalvataggio.daArImmaginiComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daArImmaginiComCodice.Fill(dlSalvataggio.dsSalvataggio.ArImmagini)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, appPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MostraImmaginiAr()

        Me.grdImmaginiAr.DataSource = dlSalvataggio.dsSalvataggio.ArImmagini

    End Sub

    Private Sub tbarAnalisiRischiImmagini_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarAnalisiRischiImmagini.ButtonClick
        Select Case e.Button.Tag
            Case "btnNuovoArImmagini"
                NuovoArImmagini()
            Case "btnModificaArImmagini"
                ModificaArImmagini()
            Case "btnEliminaArImmagini"
                EliminaArImmagini()
            Case "btnAnteprimaArImmagini"
                AnteprimaArImmagini()
            Case "btnApriFileArImmagini"
                ApriFileArImmagini()
            Case "btnApriCartellaArImmagini"
                ApriCartellaArImmagini()
        End Select
    End Sub

    ''' <summary>
    ''' appStato.ariId is how the edit form learns the mode: -1 means a new image, a row id means
    ''' editing that row. The form may replace -1 with the id of the inserted row, which is then
    ''' selected.
    ''' </summary>
    Private Sub NuovoArImmagini()
        Try

            'Aggiungo l'immagine ad un elemento
            appStato.ariId = -1

            'Apro la form impostando l'aggiunta di una immagine/più immagini all'elemento selezionato
            Dim myForm As New FrmEditArImmagini
            myForm.ShowDialog()
            myForm.Dispose()

            'Riposiziono/seleziono sulla riga che è stata inserita
            SelezionaRigaImmaginiAr(appStato.ariId)

            'Riordino la altezza della riga selezionata
            autoSizeRigaImmaginiAr()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A double click on a row and the edit button both come here. Without an active row nothing
    ''' opens.
    ''' </summary>
    Private Sub ModificaArImmagini()
        Try

            'Modifico l'immagine di un elemento
            If Me.grdImmaginiAr.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiAr.ActiveRow Is Nothing Then
                appStato.ariId = CInt(Me.grdImmaginiAr.ActiveRow.Cells("ariId").Value)
            Else
                Exit Sub
            End If

            'Apro la form impostando la modifica dell'immagine selezionata
            Dim myForm As New FrmEditArImmagini
            myForm.ShowDialog()
            myForm.Dispose()

            'Riordino la altezza della riga selezionata
            autoSizeRigaImmaginiAr()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EliminaArImmagini()
        Dim rowAri As System.Data.DataRow = Nothing
        Try

            'Elimino l'immagine di un elemento
            If Me.grdImmaginiAr.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiAr.ActiveRow Is Nothing Then
                appStato.ariId = CInt(Me.grdImmaginiAr.ActiveRow.Cells("ariId").Value)
            Else
                Exit Sub
            End If

            'Chiedo la conferma per l'eliminazione/rimozione
            Dim bottoni As MessageBoxButtons = MessageBoxButtons.YesNo
            ' Button2 (No) is the default, so pressing Enter does not delete.
            Dim res As DialogResult = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", appPreImpostazioni.nomeApplicazioneVisualizzazione, bottoni, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If res = DialogResult.Yes Then

                'Elimino l'immagine di un elemento
                rowAri = dlSalvataggio.dsSalvataggio.ArImmagini.FindByariId(appStato.ariId)
                rowAri.Delete()
                ' Update must run before AcceptChanges, so the adapter still sees the row as
                ' Deleted and sends the delete to the database.
                dlSalvataggio.daArImmagini.Update(dlSalvataggio.dsSalvataggio.ArImmagini)
                dlSalvataggio.dsSalvataggio.ArImmagini.AcceptChanges()
                ' 0 is neither the add marker (-1) nor a real row id, so no stale id is left in
                ' appStato after the row is gone.
                appStato.ariId = 0

            End If

        Catch ex As Exception
            If rowAri IsNot Nothing AndAlso rowAri.RowState = System.Data.DataRowState.Deleted Then rowAri.RejectChanges()
            MessageBox.Show(ex.ToString, appPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub AnteprimaArImmagini()
        Try

            'Anteprima immagine di un elemento
            If Me.grdImmaginiAr.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiAr.ActiveRow Is Nothing Then
                ' The preview form gets its input only through eleAnteprimaImmagine, so these
                ' fields must be set before ShowDialog.
                eleAnteprimaImmagine.aiFile = Me.grdImmaginiAr.ActiveRow.Cells("ariFile").Value.ToString
                eleAnteprimaImmagine.aiPercorso = Me.grdImmaginiAr.ActiveRow.Cells("ariPercorso").Value.ToString
                eleAnteprimaImmagine.aiPercorsoDs = datiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
            Else
                Exit Sub
            End If

            'Apro la form impostando la visualizzazione dell'immagine selezionata
            Dim myForm As New FrmAnteprimaImmagini
            myForm.ShowDialog()
            myForm.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ApriFileArImmagini()
        Try

            'Apri immagine di un elemento
            If Me.grdImmaginiAr.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiAr.ActiveRow Is Nothing Then
                Dim aiFile As String = Me.grdImmaginiAr.ActiveRow.Cells("ariFile").Value.ToString
                Dim aiPercorso As String = Me.grdImmaginiAr.ActiveRow.Cells("ariPercorso").Value.ToString
                Dim aiPercorsoDs As String = datiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
                ' The real path is built from the file name, its stored path and the save folder
                ' of the dataset module. An empty result means nothing is opened.
                Dim linkReale As String = ComponiLinkReale(aiFile, aiPercorso, aiPercorsoDs)
                If Not linkReale = "" Then
                    ' Type 1 passes an empty program name. Any other type passes the program
                    ' chosen in the preferences.
                    If appPreferenze.showFileImmaginiTipo = 1 Then
                        LanciaFile(linkReale, "", "")
                    Else
                        LanciaFile(linkReale, "", appPreferenze.showFileImmaginiProgramma)
                    End If
                    Exit Sub
                End If
            Else
                Exit Sub
            End If


        Catch ex As Exception
        End Try

    End Sub

    Private Sub ApriCartellaArImmagini()
        Try

            'Apri cartella immagine di un elemento
            If Me.grdImmaginiAr.Rows.Count < 1 Then Exit Sub
            If Not Me.grdImmaginiAr.ActiveRow Is Nothing Then
                Dim aiFile As String = Me.grdImmaginiAr.ActiveRow.Cells("ariFile").Value.ToString
                Dim aiPercorso As String = Me.grdImmaginiAr.ActiveRow.Cells("ariPercorso").Value.ToString
                Dim aiPercorsoDs As String = datiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio
                Dim linkReale As String = ComponiLinkReale(aiFile, aiPercorso, aiPercorsoDs)
                ' With an empty link the folder is not opened and no message is given.
                If Not linkReale = "" Then
                    LanciaCartella(ScorporaFilePercorso(linkReale, 2))
                    Exit Sub
                End If
            Else
                Exit Sub
            End If


        Catch ex As Exception
        End Try

    End Sub

    Private Sub SelezionaRigaImmaginiAr(ByVal ariId As Integer)
        Try

            If Me.grdImmaginiAr.Rows.Count < 1 Then Exit Sub

            ' Only positive ids are searched. -1 (the add marker, if the dialog left it unchanged)
            ' and 0 (after a delete) leave the current selection as it is.
            If ariId > 0 Then

                'Riposiziono/seleziono sulla riga che corrisponde al ariId passato
                For i As Integer = 0 To Me.grdImmaginiAr.Rows.Count - 1
                    Dim myRigaG As UltraGridRow = Me.grdImmaginiAr.Rows(i)
                    If myRigaG.Band.Index = 0 Then
                        If CInt(myRigaG.Cells("ariId").Value) = ariId Then
                            Me.grdImmaginiAr.ActiveRow = myRigaG
                            myRigaG.Selected = True
                        End If
                    End If

                Next

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub autoSizeRigaImmaginiAr()
        'Posiziono si una riga di una tabella e ridimensiono l'altezza in base al conteneto

        Try

            ' When there is no active row the call throws and the exception is swallowed, so
            ' nothing is resized.
            Me.grdImmaginiAr.ActiveRow.PerformAutoSize()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub grdImmaginiAr_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdImmaginiAr.AfterRowActivate

        'Forzo il selezionamento della riga attiva, cosicché sia visibile sempre la riga focalizzata, anche se il controllo non è visibile
        Me.grdImmaginiAr.ActiveRow.Selected = True

    End Sub

    Private Sub grdImmaginiAr_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdImmaginiAr.DoubleClickRow
        ModificaArImmagini()
    End Sub

#End Region
    'Aiuti valutativi di ogni elemento, rimuovibili
#Region " Analisi dei rischi - Aiuti  "
    Private Sub MostraAiutiAr()
        Try

            ' Only aids of the current element are shown, sorted by avId. CurrentRows hides rows
            ' already deleted from the module table, so removed aids disappear from the grid.
            Dim filter As String = "comCodice = '" & ElementoSelezionato.eleComma & "'"
            Dim avView As New DataView(dlModulo.dsModulo.Tables("AiutiValutativi"), filter, "avId", DataViewRowState.CurrentRows)

            Me.grdAiutiAr.DataSource = avView

        Catch ex As Exception
        End Try

    End Sub
#End Region
    'Requisiti del fascicolo tecnico di ogni elemento, criticità
#Region " Analisi dei rischi - Criticità del rischio - Griglia interna "

    Private Sub grdCriticitaAr_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdCriticitaAr.InitializeRow
        Try

            ' The match is exact and case-sensitive. Only GIALLO and ARANCIO colour the cell, and
            ' any other value keeps the default background. A failure on one cell is swallowed and
            ' leaves the rest of the row uncoloured.
            If e.Row.Cells("arcClasseClColoreIn").Value.ToString = "GIALLO" Then
                e.Row.Cells("arcClasseClIn").Appearance.BackColor = Color.Yellow
            End If
            If e.Row.Cells("arcClasseClColoreIn").Value.ToString = "ARANCIO" Then
                ' Orange is built from RGB, 255, 128, 0.
                e.Row.Cells("arcClasseClIn").Appearance.BackColor = Color.FromArgb(255, 128, 0)
            End If

            If e.Row.Cells("arcClasseClColoreOut").Value.ToString = "GIALLO" Then
                e.Row.Cells("arcClasseClOut").Appearance.BackColor = Color.Yellow
            End If
            If e.Row.Cells("arcClasseClColoreOut").Value.ToString = "ARANCIO" Then
                e.Row.Cells("arcClasseClOut").Appearance.BackColor = Color.FromArgb(255, 128, 0)
            End If

        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' The type is loaded before the rows, so MostraCriticitaAr finds it. Both queries use the same
    ''' element code.
    ''' </summary>
    Private Sub CaricaCriticitaAr()
        Try

            'Carico la tipologia
            dlSalvataggio.dsSalvataggio.ArCriticitaTipologia.Clear()
            dlSalvataggio.daArCriticitaTipologiaComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daArCriticitaTipologiaComCodice.Fill(dlSalvataggio.dsSalvataggio.ArCriticitaTipologia)

            'Carico le elementi associate la comma
            dlSalvataggio.dsSalvataggio.ArCriticita.Clear()
            dlSalvataggio.daArCriticitaComCodice.SelectCommand.Parameters("comCodice").Value = ElementoSelezionato.eleComma
            dlSalvataggio.daArCriticitaComCodice.Fill(dlSalvataggio.dsSalvataggio.ArCriticita)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, appPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub MostraCriticitaAr()

        'Carico la table Tipologia
        Dim rigaTipologia As XSalvataggio.ArCriticitaTipologiaRow
        Dim textTipologia As String
        Dim tipo As Integer
        Dim indiceGlobale As Integer = 0

        '*** Carico la riga della tabella della tipologia
        Me.lsvCriticitaAr.Clear()
        Me.lsvCriticitaAr.Columns.Add("", Me.lsvCriticitaAr.Width - 22, HorizontalAlignment.Left)

        ' FindBycomCodice implies at most one type row per element. With no row, tipo stays 0 and
        ' the Case Else shows only the "Tipologia: " label.
        rigaTipologia = dlSalvataggio.dsSalvataggio.ArCriticitaTipologia.FindBycomCodice(ElementoSelezionato.eleComma)
        tipo = 0
        If Not rigaTipologia Is Nothing Then
            tipo = rigaTipologia.actTipo
        End If

        '*** Assegno il testo della tipologia
        textTipologia = "Tipologia: "
        ' Only 1, 2 and 3 get a description. Any other stored value is shown like a missing row.
        Select Case tipo
            Case 1
                textTipologia = textTipologia + "Determinazione pre-rischio"
                Dim myItem As ListViewItem = New ListViewItem(textTipologia)
                Me.lsvCriticitaAr.Items.Add(myItem)
            Case 2
                textTipologia = textTipologia + "Determinazione rischio intermedio"
                Dim myItem As ListViewItem = New ListViewItem(textTipologia)
                Me.lsvCriticitaAr.Items.Add(myItem)
            Case 3
                textTipologia = textTipologia + "Seguito alla determinazione di rischio"
                Dim myItem As ListViewItem = New ListViewItem(textTipologia)
                Me.lsvCriticitaAr.Items.Add(myItem)
            Case Else
                Dim myItem As ListViewItem = New ListViewItem(textTipologia)
                Me.lsvCriticitaAr.Items.Add(myItem)
        End Select
        'Mostro le elementi associate la comma
        Me.grdCriticitaAr.DataSource = dlSalvataggio.dsSalvataggio.ArCriticita
    End Sub

    Private Sub tbarAnalisiRischiCriticita_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarAnalisiRischiCriticita.ButtonClick
        Select Case e.Button.Tag
            Case "btnNuovoArCriticita"
                NuovoArCriticita()
            Case "btnModificaArCriticita"
                ModificaArCriticita()
            Case "btnEliminaArCriticita"
                EliminaArCriticita()
            Case "btnTipologiaArCriticita"
                TipologiaCriticitaAr()
        End Select
    End Sub

    ''' <summary>
    ''' Same convention as the images: -1 asks the edit form for a new criterion row, and a positive
    ''' arcId after the dialog is selected.
    ''' </summary>
    Private Sub NuovoArCriticita()
        Try
            'Aggiungo una riga criterio al ltipologia selezionata
            appStato.arcId = -1

            'Apro la form impostando l'aggiunta di una riga criterio
            Dim myForm As New FrmEditArCriticita
            myForm.ShowDialog()
            myForm.Dispose()

            'Riposiziono/seleziono sulla riga che è stata inserita
            SelezionaRigaCriticitaAr(appStato.arcId)

            'Riordino la altezza della riga selezionata
            autoSizeRigaCriticitaAr()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ModificaArCriticita()
        Try

            'Modifico una riga criterio al ltipologia selezionata
            If Me.grdCriticitaAr.Rows.Count < 1 Then Exit Sub
            If Not Me.grdCriticitaAr.ActiveRow Is Nothing Then
                appStato.arcId = CInt(Me.grdCriticitaAr.ActiveRow.Cells("arcId").Value)
            Else
                Exit Sub
            End If

            'Apro la form impostando la modifica della riga criterio selezionata
            Dim myForm As New FrmEditArCriticita
            myForm.ShowDialog()
            myForm.Dispose()

            'Riordino la altezza della riga selezionata
            autoSizeRigaCriticitaAr()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EliminaArCriticita()
        Dim rowArc As System.Data.DataRow = Nothing
        Try

            'Elimino una riga criterio al ltipologia selezionata
            If Me.grdCriticitaAr.Rows.Count < 1 Then Exit Sub
            If Not Me.grdCriticitaAr.ActiveRow Is Nothing Then
                appStato.arcId = CInt(Me.grdCriticitaAr.ActiveRow.Cells("arcId").Value)
            Else
                Exit Sub
            End If

            'Chiedo la conferma per l'eliminazione/rimozione
            Dim bottoni As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim res As DialogResult = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", appPreImpostazioni.nomeApplicazioneVisualizzazione, bottoni, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)


            If res = DialogResult.Yes Then

                'Elimino la riga criterio selezionata
                rowArc = dlSalvataggio.dsSalvataggio.ArCriticita.FindByarcId(appStato.arcId)
                rowArc.Delete()
                ' Update before AcceptChanges, otherwise the deletion never reaches the database.
                dlSalvataggio.daArCriticita.Update(dlSalvataggio.dsSalvataggio.ArCriticita)
                dlSalvataggio.dsSalvataggio.ArCriticita.AcceptChanges()
                ' 0 clears the id, so SelezionaRigaCriticitaAr and the next edit do not reuse the
                ' deleted row.
                appStato.arcId = 0

            End If

        Catch ex As Exception
            If rowArc IsNot Nothing AndAlso rowArc.RowState = System.Data.DataRowState.Deleted Then rowArc.RejectChanges()
            MessageBox.Show(ex.ToString, appPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub TipologiaCriticitaAr()
        Try

            'Apro la form impostando la visualizzazione della tipologia selezionata
            Dim myForm As New FrmEditArCriticitaTipologia
            ' The type dialog is expected to update ArCriticitaTipologia in memory.
            ' MostraCriticitaAr only redraws from that table and does not reload it from the
            ' database.
            myForm.ShowDialog()
            myForm.Dispose()

            'Aggiorno la visuale della criticità
            MostraCriticitaAr()

        Catch ex As Exception
        End Try
    End Sub


    Private Sub SelezionaRigaCriticitaAr(ByVal arcId As Integer)
        Try

            If Me.grdCriticitaAr.Rows.Count < 1 Then Exit Sub

            ' -1 and 0 are not row ids and select nothing.
            If arcId > 0 Then

                'Riposiziono/seleziono sulla riga che corrisponde al arcId passato
                For i As Integer = 0 To Me.grdCriticitaAr.Rows.Count - 1
                    Dim myRigaG As UltraGridRow = Me.grdCriticitaAr.Rows(i)
                    If myRigaG.Band.Index = 0 Then
                        If CInt(myRigaG.Cells("arcId").Value) = arcId Then
                            Me.grdCriticitaAr.ActiveRow = myRigaG
                            myRigaG.Selected = True
                        End If
                    End If

                Next

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub autoSizeRigaCriticitaAr()
        'Posiziono si una riga di una tabella e ridimensiono l'altezza in base al conteneto

        Try

            Me.grdCriticitaAr.ActiveRow.PerformAutoSize()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub grdCriticitaAr_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCriticitaAr.AfterRowActivate

        'Forzo il selezionamento della riga attiva, cosicché sia visibile sempre la riga focalizzata, anche se il controllo non è visibile
        Me.grdCriticitaAr.ActiveRow.Selected = True

    End Sub

    Private Sub grdCriticitaAr_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdCriticitaAr.DoubleClickRow
        ModificaArCriticita()
    End Sub
    ''' <summary>
    ''' A double click on the type list opens the same type dialog as the toolbar button.
    ''' </summary>
    Private Sub lsvCriticitaAr_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvCriticitaAr.DoubleClick
        TipologiaCriticitaAr()
    End Sub

#End Region

#Region " Uscita e scelta e selezione uscita dall'analisi dei rischi"
    ''' <summary>
    ''' Tab keys are compared exactly. Unknown keys and a Nothing tab do nothing.
    ''' </summary>
    Private Sub utcFascicoloTecnico_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcFascicoloTecnico.SelectedTabChanged
        'Visualizzo i dati passati
        If Not e.Tab Is Nothing Then

            'Richiamo la costruzione della parte di codice che è commune sulle schede
            If e.Tab.Key = "riepilogo" Then
                'Riepilogo del fascicolo tecnico
                CaricaRiepilogoFt()
                MostraRiepilogoFt()
            End If
            If e.Tab.Key = "valutazione" Then
                'Richiamo la costruzione della parte di codice che è commune sulle schede
                CaricaValutazioneFt()
                MostraValutazioneFt()
            End If
            If e.Tab.Key = "allegati" Then
                'Richiamo la costruzione della parte di codice che è commune sulle schede
                CaricaAllegatiFt()
                MostraAllegatiFt()
            End If
            If e.Tab.Key = "immagini" Then
                'Richiamo la costruzione della parte di codice che è commune sulle schede
                CaricaImmaginiFt()
                MostraImmaginiFt()
            End If
            ' "aiuti" and "esempi" only redraw and load nothing first, unlike the other tabs.
            If e.Tab.Key = "aiuti" Then
                'Richiamo la costruzione della parte di codice che è commune sulle schede
                MostraAiutiFt()
            End If
            If e.Tab.Key = "esempi" Then
                'Richiamo la costruzione della parte di codice che è commune sulle schede
                MostraEsempiFt()
            End If

        End If

    End Sub

#End Region


End Class
