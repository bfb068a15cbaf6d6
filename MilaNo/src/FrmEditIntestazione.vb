''' <summary>
''' Edits the single header record of the save dataset, found by the code in
''' ClassMain.AppStato.intestazione, together with the image file and folder attached to it. On load
''' the form sizes and places itself, fills its text boxes from that record (or blanks them when no
''' code is set) and shows the resolved image path. Editing the file or folder refreshes that path
''' text, and switching tabs loads or releases a preview of the image. OK runs ControllaDati, then
''' SalvaDati, which inserts or updates the row through the data adapter and closes the form only if
''' that succeeds.
''' </summary>
Public Class FrmEditIntestazione

    ''' <summary>
    ''' True until the tab control first gets focus, so the caret is moved to txtSocieta only once
    ''' and later focus returns keep the user's position.
    ''' </summary>
    Dim flagprimofocus As Boolean = True

    Private Sub FrmEditIntestazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '=== controllo dimensioni e posizione form
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        '=== carica dati
        CaricaDati()

        '=== prima visualizzazione
        MostraLinkImmagineReale()

    End Sub

    ''' <summary>
    ''' Raised while CaricaDati fills the box and on every edit. Load still calls
    ''' MostraLinkImmagineReale itself, because assigning "" to an already empty box raises no
    ''' TextChanged.
    ''' </summary>
    Private Sub txtFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged
        MostraLinkImmagineReale()
    End Sub

    ''' <summary>
    ''' The folder is part of the resolved path, so it triggers the same refresh as the file name.
    ''' </summary>
    Private Sub txtPercorso_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercorso.TextChanged
        MostraLinkImmagineReale()
    End Sub

    Private Sub utcEditCopertina_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcEditCopertina.SelectedTabChanged

        If Not (e.Tab Is Nothing) Then

            ' Leaving the preview disposes the image, so Image.FromFile stops holding the file
            ' open while the user edits the name or folder.
            If e.Tab.Key = "tabDatiIntestazione" Then

                '=== gestione parte anteprima
                ResetAnteprimaImmagine()

            End If

            ' The image is read from disk again on every visit, so it reflects the current file
            ' and folder text.
            If e.Tab.Key = "tabAnteprima" Then

                '=== gestione parte anteprima
                AnteprimaImmagine()

            End If

        End If

    End Sub

    Private Sub utcEditCopertina_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditCopertina.GotFocus

        Try

            ' Cleared before focusing, so even if Focus throws, the redirect is not tried again.
            If flagprimofocus = True Then

                flagprimofocus = False
                txtSocieta.Focus()
                txtSocieta.SelectionStart = 0
                txtSocieta.SelectionLength = 0

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim ris As Integer

        '=== controlla se ok
        ris = ControllaDati()
        ' Any result other than 1 leaves the form open with nothing saved.
        If ris <> 1 Then
            Exit Sub
        End If

        '=== salva record
        SalvaDati()

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click

        Dim strimmagine As String = ""

        '=== apre scelta file
        strimmagine = ApriFileImmagine()
        ' Empty means the dialog was cancelled or failed, so the current values stay.
        If strimmagine = "" Then
            Return
        End If

        '=== carica il file
        txtFile.Text = ClassMain.ScorporaFilePercorso(strimmagine, 0)
        txtPercorso.Text = ClassMain.ScorporaFilePercorso(strimmagine, 2)

    End Sub

    Private Sub AnteprimaImmagine()

        Try

            '=== carica immagine
            Dim strcp_immagine_reale As String = ClassMain.ComponiLinkReale(txtFile.Text, txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
            If Not strcp_immagine_reale = "" Then
                ' Image.FromFile keeps the file locked until the image is disposed, which is why
                ' ResetAnteprimaImmagine disposes it.
                pbxAnteprima.Image = System.Drawing.Image.FromFile(strcp_immagine_reale)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ResetAnteprimaImmagine()

        Try

            '=== libera l'immagine lockata dalla picturebox
            If Not pbxAnteprima.Image Is Nothing Then
                ' The image is detached from the PictureBox before Dispose, so the control never
                ' paints a disposed image.
                Dim imgPrecedente As System.Drawing.Image = pbxAnteprima.Image
                pbxAnteprima.Image = Nothing
                imgPrecedente.Dispose()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub MostraLinkImmagineReale()

        '=== nessun file immagine
        If txtFile.Text = "" Then
            ' With no file name both boxes are cleared instead of showing the not-found message.
            txtImmagineLink.Text = ""
            txtAnteprimaLink.Text = ""
            Return
        End If

        '=== cerca il percorso immagine reale
        Dim strcp_immagine_reale As String = ClassMain.ComponiLinkReale(txtFile.Text, txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
        ' Both link boxes always get identical text.
        If strcp_immagine_reale = "" Then
            '=== immagine non trovata
            txtImmagineLink.Text = "Percorso Immagine:" & Environment.NewLine & "File Immagine non trovato"
            txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & "File Immagine non trovato"
        Else
            '=== immagine trovata
            txtImmagineLink.Text = "Percorso Immagine:" & Environment.NewLine & strcp_immagine_reale
            txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & strcp_immagine_reale
        End If

    End Sub

    Private Function ApriFileImmagine() As String

        Dim ris As String = ""

        Try

            Using dlgFile As New OpenFileDialog
            dlgFile.Title = "Seleziona immagine..."
            dlgFile.Filter = "Files jpg (*.jpg)|*.jpg|Tutti i files (*.*)|*.*"
            dlgFile.FilterIndex = 0
            dlgFile.RestoreDirectory = True
            dlgFile.CheckFileExists = True
            dlgFile.CheckPathExists = True

            ' Only OK returns a path. Cancel leaves ris as "".
            If dlgFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ris = dlgFile.FileName
            End If
            End Using

        Catch ex As Exception
            ' A dialog failure returns "", which the caller treats like a cancel.
            ris = ""
        End Try

        Return ris

    End Function

    Private Sub CaricaDati()

        '=== azzera campi se codice vuoto
        If ClassMain.AppStato.intestazione = "" Then
            ' An empty code means no header row is known yet, so every field starts blank.
            txtSocieta.Text = ""
            txtDocumentoNumero.Text = ""
            txtData.Text = ""
            txtRevisioneNumero.Text = ""
            txtFile.Text = ""
            txtPercorso.Text = ""
        End If

        '=== carica i dati se codice non vuoto
        If ClassMain.AppStato.intestazione <> "" Then
            Dim rwr As XSalvataggio.IntestazioniRow
            ' Typed lookup by the key column intCodice. If no row is found, the boxes keep their
            ' current contents.
            rwr = ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni.FindByintCodice(ClassMain.AppStato.intestazione)
            If Not (rwr Is Nothing) Then
                txtSocieta.Text = rwr.intAzienda
                txtDocumentoNumero.Text = rwr.intDocumentoNumero
                txtData.Text = rwr.intData
                txtRevisioneNumero.Text = rwr.intRevisioneNumero
                txtFile.Text = rwr.intFile
                txtPercorso.Text = rwr.intPercorso
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns 1 when the data may be saved and 0 otherwise. btnOk_Click only checks for 1.
    ''' </summary>
    Private Function ControllaDati() As Integer

        Dim ris As Integer = 0

        Try

            '=== ok dati
            ris = 1

        Catch ex As Exception
            ris = 0
        End Try

        Return ris

    End Function

    Private Sub SalvaDati()

        Try


            ' Insert branch, taken only when no header code is set yet.
            If ClassMain.AppStato.intestazione = "" Then

                '=== nuovo record
                Dim rwrnew As XSalvataggio.IntestazioniRow
                rwrnew = ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni.NewIntestazioniRow
                rwrnew.intAzienda = txtSocieta.Text
                rwrnew.intDocumentoNumero = txtDocumentoNumero.Text
                rwrnew.intData = txtData.Text
                rwrnew.intRevisioneNumero = txtRevisioneNumero.Text
                rwrnew.intFile = txtFile.Text
                rwrnew.intPercorso = txtPercorso.Text
                ' The key is the fixed text "intestazione", the same value written to AppStato
                ' below, so this path can only ever create that one row.
                rwrnew.intCodice = "intestazione"
                ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni.AddIntestazioniRow(rwrnew)

                '=== update db
                Try
                    ClassMain.dlSalvataggio.daIntestazioni.Update(ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni)
                Catch
                    ' RejectChanges on a row that is still Added removes it from the table, so a
                    ' failed insert leaves no orphan row. The rethrow reaches the outer catch.
                    rwrnew.RejectChanges()
                    Throw
                End Try
                ' Marks the written rows Unchanged so a later Update does not send them again.
                ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni.AcceptChanges()

                '=== scrive codice intestazione nello stato
                ClassMain.AppStato.intestazione = "intestazione"

            End If

            ' Also runs right after an insert, because AppStato was just set. That pass finds the
            ' new row, sees no differences and has nothing to send.
            If ClassMain.AppStato.intestazione <> "" Then

                '=== record esistente
                Dim rwrup As XSalvataggio.IntestazioniRow
                rwrup = ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni.FindByintCodice(ClassMain.AppStato.intestazione)
                ' Fields are assigned only when they differ, so an untouched row is not marked
                ' Modified and Update has nothing to write.
                If rwrup Is Nothing = False Then

                    '=== salva database solo se cambia valore
                    If txtSocieta.Text <> rwrup.intAzienda Then rwrup.intAzienda = txtSocieta.Text
                    If txtDocumentoNumero.Text <> rwrup.intDocumentoNumero Then rwrup.intDocumentoNumero = txtDocumentoNumero.Text
                    If txtData.Text <> rwrup.intData Then rwrup.intData = txtData.Text
                    If txtRevisioneNumero.Text <> rwrup.intRevisioneNumero Then rwrup.intRevisioneNumero = txtRevisioneNumero.Text
                    If txtFile.Text <> rwrup.intFile Then rwrup.intFile = txtFile.Text
                    If txtPercorso.Text <> rwrup.intPercorso Then rwrup.intPercorso = txtPercorso.Text

                End If

                '=== update db
                ClassMain.dlSalvataggio.daIntestazioni.Update(ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni)
                ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni.AcceptChanges()

            End If

            ' Reached only when every step succeeded. On an exception the form stays open with the
            ' user's input intact.
            Me.Close()

        Catch ex As System.Exception
            ' Shows the full exception text, stack included, with the application's display name
            ' as the caption.
            System.Windows.Forms.MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try

    End Sub

End Class
