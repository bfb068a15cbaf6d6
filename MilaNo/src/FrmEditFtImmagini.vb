''' <summary>
''' A dialog that creates or edits one row of the FtImmagini table in the shared dataset, chosen by
''' ClassMain.AppStato.ftiId: -1 means a new row and a positive value means an existing one. On load
''' it sizes and places itself from preferences, fills the fields through CaricaDati and shows the
''' resolved image path. Any edit to the file or path box recomputes that path. Opening the preview
''' tab loads the image from disk into the picture box; returning to the image tab or closing the
''' form disposes it. OK runs ControllaDati and then SalvaDati, which writes through the data
''' adapter and closes the form only when that succeeds.
''' </summary>
Public Class FrmEditFtImmagini

    ''' <summary>
    ''' Starts True so the tab control's first GotFocus moves the caret into txtFile, then is
    ''' cleared so later focus changes are left alone.
    ''' </summary>
    Private flagprimofocus As Boolean = True


    Private Sub FrmEditFtImmagini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Size is set before position because PosizioneFormOriz and PosizioneFormVert take the
        ' final Width and Height.
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)

        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        Dim fontx As Font
        ' The preference font is applied only to the caption box.
        fontx = ClassMain.CreaFontdaPreferenze()
        Me.txtDidascalia.Font = fontx

        ' CaricaDati runs first because the path shown next is built from txtFile and txtPercorso.
        ' The explicit call also covers fields whose text did not change, so TextChanged never
        ' fired.
        CaricaDati()

        MostraLinkImmagineReale()

    End Sub

    Private Sub FrmEditFtImmagini_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Image.FromFile keeps the file open until the image is disposed, so the preview is
        ' released when the form closes.
        ResetAnteprimaImmagine()

    End Sub

    Private Sub txtFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged

        MostraLinkImmagineReale()

    End Sub

    Private Sub txtPercorso_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercorso.TextChanged

        MostraLinkImmagineReale()

    End Sub

    Private Sub utcEditImmaginiFt_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcEditImmaginiFt.SelectedTabChanged

        ' Tab keys decide the action: the image tab frees the preview and the preview tab reloads
        ' it, so the picture always matches the current fields.
        If Not e.Tab Is Nothing Then

            If e.Tab.Key = "tabImmagine" Then
                ResetAnteprimaImmagine()
            End If

            If e.Tab.Key = "tabAnteprima" Then
                AnteprimaImmagine()
            End If

        End If

    End Sub

    Private Sub utcEditImmaginiFt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditImmaginiFt.GotFocus


        Try

            ' Clearing the flag first makes this block run once per form instance. Any error from
            ' focusing or selecting is swallowed by the empty Catch.
            If flagprimofocus = True Then
                flagprimofocus = False

                Me.txtFile.Focus()
                Me.txtFile.SelectionStart = 0
                Me.txtFile.SelectionLength = 0

            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' ControllaDati returns 1 only when the order value is valid. On 0 it has already shown a
        ' message and the form stays open.
        If ControllaDati() = 1 Then
            SalvaDati()
        End If

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        Me.Close()


    End Sub

    Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click

        Dim filex As String = ""

        filex = ApriFileImmagine()

        ' An empty result means the dialog was cancelled or failed, so the fields are left
        ' unchanged.
        If filex <> "" Then

            ' Setting both boxes raises two TextChanged events, each of which refreshes the
            ' resolved path.
            txtFile.Text = ClassMain.ScorporaFilePercorso(filex, 0)
            txtPercorso.Text = ClassMain.ScorporaFilePercorso(filex, 2)

        End If

    End Sub


    Private Sub AnteprimaImmagine()

        Try

            Dim strfilereale As String
            ' The link is built from file, path and the save data's base directory. An empty
            ' result is treated as "file not found".
            strfilereale = ClassMain.ComponiLinkReale(txtFile.Text, txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)

            ' The old image is released before loading a new one, so repeated previews do not
            ' leave files open.
            ResetAnteprimaImmagine()

            If strfilereale <> "" Then

                ' If loading throws, the empty Catch leaves the picture box blank.
                pbxAnteprima.Image = System.Drawing.Image.FromFile(strfilereale)

            End If

        Catch ex As Exception

        End Try


    End Sub


    Private Sub ResetAnteprimaImmagine()

        Try

            If Not pbxAnteprima.Image Is Nothing Then

                ' The image is detached before it is disposed, so the picture box never holds a
                ' disposed image.
                Dim img As System.Drawing.Image = pbxAnteprima.Image
                pbxAnteprima.Image = Nothing
                img.Dispose()

            End If

        Catch ex As Exception

        End Try


    End Sub


    Private Sub MostraLinkImmagineReale()

        ' With no file name, both labels are cleared and no path is resolved.
        If txtFile.Text = "" Then
            txtImmagineLink.Text = ""
            txtAnteprimaLink.Text = ""
            Exit Sub
        End If

        Dim strfilereale As String
        strfilereale = ClassMain.ComponiLinkReale(txtFile.Text, txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)

        If strfilereale = "" Then
            txtImmagineLink.Text = "Percorso Immagine:" & System.Environment.NewLine & "File Immagine non trovato"
            txtAnteprimaLink.Text = "Percorso Immagine:" & System.Environment.NewLine & "File Immagine non trovato"
        Else
            txtImmagineLink.Text = "Percorso Immagine:" & System.Environment.NewLine & strfilereale
            txtAnteprimaLink.Text = "Percorso Immagine:" & System.Environment.NewLine & strfilereale
        End If

    End Sub


    Private Function ApriFileImmagine() As String

        Dim FileImmagine As String = ""

        Try
            Dim MyFileDialog As New System.Windows.Forms.OpenFileDialog

            MyFileDialog.Title = "Seleziona immagine..."
            MyFileDialog.Filter = "Files jpg (*.jpg)|*.jpg|Tutti i files (*.*)|*.*"
            MyFileDialog.FilterIndex = 0
            MyFileDialog.RestoreDirectory = True
            MyFileDialog.CheckFileExists = True
            MyFileDialog.CheckPathExists = True
            ' FileName is taken only on OK; otherwise the empty string is returned.
            If MyFileDialog.ShowDialog() = DialogResult.OK Then
                FileImmagine = MyFileDialog.FileName
            End If
            MyFileDialog.Dispose()

        Catch ex As Exception
            FileImmagine = ""
        End Try

        Return FileImmagine

    End Function


    Private Sub CaricaDati()

        ' -1 marks a new item. Any other value that is not positive matches neither branch, which
        ' leaves the fields and title as designed.
        If ClassMain.AppStato.ftiId = -1 Then

            ' NUOVO FUORI TESTO

            txtOrdine.Text = getMaxOrdine().ToString

            txtFile.Text = ""
            txtPercorso.Text = ""
            txtDidascalia.Text = ""

            Me.Text = "Nuovo"

        End If


        If ClassMain.AppStato.ftiId > 0 Then

            ' FUORI TESTO ESISTENTE

            Dim rowFtImmagine As XSalvataggio.FtImmaginiRow

            rowFtImmagine = ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.FindByftiId(ClassMain.AppStato.ftiId)

            ' If no row has this id, the fields stay as they are, but the title is still set to
            ' "Modifica".
            If Not rowFtImmagine Is Nothing Then

                txtOrdine.Text = rowFtImmagine.ftiOrdine.ToString

                txtFile.Text = rowFtImmagine.ftiFile
                txtPercorso.Text = rowFtImmagine.ftiPercorso
                txtDidascalia.Text = rowFtImmagine.ftiDidascalia

            End If

            Me.Text = "Modifica"

        End If


    End Sub

    ''' <summary>
    ''' Scans every row for the largest ftiOrdine and adds the preference increment. For example,
    ''' orders 10, 20 and 30 with incrOrdine 10 give 40. An empty table gives just the increment.
    ''' Negative orders never beat the starting 0. Any failure, such as a value that cannot be cast,
    ''' returns 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim maxordine As Integer = 0
        Dim i As Integer
        Dim num As Integer
        Try

            num = ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.Rows.Count - 1

            For i = 0 To num
                If (CType(ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini(i)("ftiOrdine"), Integer) > (maxordine)) Then
                    maxordine = CType(ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini(i)("ftiOrdine"), Integer)
                End If
            Next

            maxordine = maxordine + ClassMain.AppPreferenze.incrOrdine

        Catch ex As Exception
            maxordine = 0
        End Try

        Return maxordine

    End Function


    ''' <summary>
    ''' Returns 1 or 0 instead of a Boolean; Exit Try skips the assignment, so ok stays 0.
    ''' </summary>
    Private Function ControllaDati() As Integer
        ' ARRIVO 0 termina la funzione su errore
        ' ARRIVO 1 dati corretti 

        Dim ok As Integer = 0
        Try

            If ClassMain.isNumeric(txtOrdine.Text) = False Then
                MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Try
            Else
                ' Truncates decimals so SalvaDati's Integer.Parse gets a whole number, e.g. "12.7"
                ' becomes "12". A value outside Integer range still makes Integer.Parse throw
                ' later, which SalvaDati catches and shows.
                txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString
            End If

            ok = 1

        Catch ex As Exception
            ok = 0
        End Try

        Return ok

    End Function


    Private Sub SalvaDati()

        Dim rowFtImmagine As XSalvataggio.FtImmaginiRow

        Try

            If ClassMain.AppStato.ftiId = -1 Then

                ' INSERISCI NUOVO

                rowFtImmagine = ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.NewFtImmaginiRow

                rowFtImmagine.ftiOrdine = Integer.Parse(txtOrdine.Text)
                rowFtImmagine.ftiFile = txtFile.Text
                rowFtImmagine.ftiPercorso = txtPercorso.Text
                rowFtImmagine.ftiDidascalia = txtDidascalia.Text

                ' The new row is linked to the currently selected element through comCodice.
                rowFtImmagine.comCodice = ClassMain.ElementoSelezionato.eleComma

                ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.AddFtImmaginiRow(rowFtImmagine)

                Try
                    ' If the adapter update fails, the row is removed so the table does not keep
                    ' an unsaved row. The rethrow reaches the outer Catch, which shows the error
                    ' and keeps the form open.
                    ClassMain.dlSalvataggio.daFtImmagini.Update(ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini)
                Catch
                    ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.Rows.Remove(rowFtImmagine)
                    Throw
                End Try
                ' Marks the saved row as unchanged so the next Update does not send it again.
                ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.AcceptChanges()

                ' Storing the new id also sends execution into the update block below. There the
                ' fields already match, so its Update has nothing new to send.
                ClassMain.AppStato.ftiId = rowFtImmagine.ftiId

            End If

            If ClassMain.AppStato.ftiId > 0 Then

                rowFtImmagine = ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.FindByftiId(ClassMain.AppStato.ftiId)

                If Not rowFtImmagine Is Nothing Then

                    'AGGIORNA

                    If Integer.Parse(txtOrdine.Text) <> rowFtImmagine.ftiOrdine Then
                        ' Only fields whose text differs from the row are assigned.
                        rowFtImmagine.ftiOrdine = Integer.Parse(txtOrdine.Text)
                    End If

                    If txtFile.Text <> rowFtImmagine.ftiFile Then
                        rowFtImmagine.ftiFile = txtFile.Text
                    End If

                    If txtPercorso.Text <> rowFtImmagine.ftiPercorso Then
                        rowFtImmagine.ftiPercorso = txtPercorso.Text
                    End If

                    If txtDidascalia.Text <> rowFtImmagine.ftiDidascalia Then
                        rowFtImmagine.ftiDidascalia = txtDidascalia.Text
                    End If

                End If

                ' Update sends every pending change in the FtImmagini table, not only this row.
                ClassMain.dlSalvataggio.daFtImmagini.Update(ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini)
                ClassMain.dlSalvataggio.dsSalvataggio.FtImmagini.AcceptChanges()

            End If

            ' Reached only when no exception occurred. On failure, the full exception text is
            ' shown and the dialog stays open for another try.
            Me.Close()

        Catch ex As Exception

            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub


End Class
