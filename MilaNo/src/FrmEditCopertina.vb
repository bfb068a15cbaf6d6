' Edits a single cover record (title, image file, image folder and company) kept in the Copertine
' table of the save dataset. On load the form sizes itself from preferences and fills the text
' boxes from the row whose code is in ClassMain.AppStato.copertina. Any change to the file or
' folder box recomputes the resolved image path shown on both tabs, and the preview tab loads that
' image on demand. OK writes the boxes back through the daCopertine adapter and closes the form.
Imports MilaNo.XSalvataggio

Public Class FrmEditCopertina

    ''' <summary>
    ''' True until the tab control first gets focus, so the caret is moved to the title box once and
    ''' later focus changes are left alone.
    ''' </summary>
    Private flagprimofocus As Boolean = True


    ''' <summary>
    ''' CaricaDati sets the text boxes, but TextChanged does not fire when a box stays empty, so
    ''' MostraLinkImmagineReale is also called directly to make sure the path boxes are filled.
    ''' </summary>
    Private Sub FrmEditCopertina_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '---------------------------------
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        ' Position is computed after the size because the placement helpers take the new width and
        ' height.
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)
        '---------------------------------

        CaricaDati()
        MostraLinkImmagineReale()

    End Sub

    Private Sub txtFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged
        MostraLinkImmagineReale()
    End Sub

    Private Sub txtPercorso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPercorso.TextChanged
        MostraLinkImmagineReale()
    End Sub

    ''' <summary>
    ''' Selecting the data tab disposes the preview image, which also frees the file that
    ''' Image.FromFile keeps locked; selecting the preview tab loads it again.
    ''' </summary>
    Private Sub utcEditCopertina_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcEditCopertina.SelectedTabChanged
        If Not e.Tab Is Nothing Then
            If e.Tab.Key = "tabDatiCopertina" Then
                ResetAnteprimaImmagine()
            End If
            If e.Tab.Key = "tabAnteprima" Then
                AnteprimaImmagine()
            End If
        End If
    End Sub

    Private Sub utcEditCopertina_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditCopertina.GotFocus
        Try
            ' Setting SelectionLength to 0 leaves the caret at the start of the title instead of
            ' having the text selected.
            If flagprimofocus = True Then
                flagprimofocus = False
                txtTitolo.Focus()
                txtTitolo.SelectionStart = 0
                txtTitolo.SelectionLength = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Nothing is saved unless ControllaDati returns 1, and the form stays open if it does not.
        If ControllaDati() = 1 Then
            SalvaDati()
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click
        Dim fileimmagine As String = ""
        fileimmagine = ApriFileImmagine()
        If fileimmagine <> "" Then
            ' The file box gets part 0 and the folder box part 2 of the chosen path. Each
            ' assignment raises TextChanged, so the resolved link is refreshed twice.
            txtFile.Text = ClassMain.ScorporaFilePercorso(fileimmagine, 0)
            txtPercorso.Text = ClassMain.ScorporaFilePercorso(fileimmagine, 2)
        End If
    End Sub

    Private Sub AnteprimaImmagine()
        Try
            ' An empty result means the image could not be resolved, so the preview stays blank.
            ' Load errors are swallowed for the same effect.
            Dim immaginedascaricare As String = ClassMain.ComponiLinkReale(Me.txtFile.Text, Me.txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
            If immaginedascaricare <> "" Then
                ' The previous image is disposed before the new one is loaded, so switching tabs
                ' repeatedly does not pile up open image handles.
                ResetAnteprimaImmagine()
                pbxAnteprima.Image = System.Drawing.Image.FromFile(immaginedascaricare)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ResetAnteprimaImmagine()
        Try
            If Not pbxAnteprima.Image Is Nothing Then
                ' The box is cleared before the image is disposed, so the PictureBox never paints
                ' a disposed image.
                Dim immaginecorrente As System.Drawing.Image = pbxAnteprima.Image
                pbxAnteprima.Image = Nothing
                immaginecorrente.Dispose()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MostraLinkImmagineReale()
        ' With no file name there is nothing to resolve, and both path boxes are cleared.
        If Me.txtFile.Text = "" Then
            txtImmagineLink.Text = ""
            txtAnteprimaLink.Text = ""
            Exit Sub
        End If
        Dim immaginedascaricare As String = ClassMain.ComponiLinkReale(Me.txtFile.Text, Me.txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
        ' The same message goes to both tabs, so either tab shows whether the file was found.
        If immaginedascaricare = "" Then
            txtImmagineLink.Text = "Percorso Immagine:" & Environment.NewLine & "File Immagine non trovato"
            txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & "File Immagine non trovato"
        Else
            txtImmagineLink.Text = "Percorso Immagine:" & Environment.NewLine & immaginedascaricare
            txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & immaginedascaricare
        End If
    End Sub

    Private Function ApriFileImmagine() As String
        Dim filepercorso As String = ""
        Try
            Using [of] As New OpenFileDialog
            [of].Title = "Seleziona immagine..."
            [of].Filter = "Files jpg (*.jpg)|*.jpg|Tutti i files (*.*)|*.*"
            [of].FilterIndex = 0
            [of].RestoreDirectory = True
            [of].CheckFileExists = True
            [of].CheckPathExists = True
            If [of].ShowDialog = Windows.Forms.DialogResult.OK Then
                filepercorso = [of].FileName
            End If
            End Using
        Catch ex As Exception
            ' Any dialog failure gives an empty string, which btnSfoglia_Click treats the same as
            ' a cancel.
            filepercorso = ""
        End Try
        Return filepercorso
    End Function

    Private Sub CaricaDati()
        If ClassMain.AppStato.copertina = "" Then
            txtTitolo.Text = ""
            txtFile.Text = ""
            txtPercorso.Text = ""
            txtSocieta.Text = ""
        End If
        ' If no row has the stored code, the boxes keep whatever they held before.
        If ClassMain.AppStato.copertina <> "" Then
            Dim dr As CopertineRow
            dr = ClassMain.dlSalvataggio.dsSalvataggio.Copertine.FindBycopCodice(ClassMain.AppStato.copertina)
            If Not dr Is Nothing Then
                txtTitolo.Text = dr.copTitolo
                txtFile.Text = dr.copFile
                txtPercorso.Text = dr.copPercorso
                txtSocieta.Text = dr.copAzienda
            End If
        End If
    End Sub

    ''' <summary>
    ''' The value 1 allows saving and 0 blocks it.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim retvalue As Integer = 0
        Try
            retvalue = 1
        Catch ex As Exception
            retvalue = 0
        End Try
        Return retvalue
    End Function

    Private Sub SalvaDati()
        Try


            Dim drMod As CopertineRow

            ' With no current cover, the row with code "copertina" is reused if it exists,
            ' otherwise a new one is created. Only a Detached (new) row is added to the table
            ' before the adapter writes it.
            If ClassMain.AppStato.copertina = "" Then
                drMod = ClassMain.dlSalvataggio.dsSalvataggio.Copertine.FindBycopCodice("copertina")
                If drMod Is Nothing Then drMod = ClassMain.dlSalvataggio.dsSalvataggio.Copertine.NewCopertineRow
                drMod.copTitolo = txtTitolo.Text
                drMod.copFile = txtFile.Text
                drMod.copPercorso = txtPercorso.Text
                drMod.copAzienda = txtSocieta.Text
                drMod.copCodice = "copertina"
                If drMod.RowState = System.Data.DataRowState.Detached Then ClassMain.dlSalvataggio.dsSalvataggio.Copertine.AddCopertineRow(drMod)
                ClassMain.dlSalvataggio.daCopertine.Update(ClassMain.dlSalvataggio.dsSalvataggio.Copertine)
                ClassMain.dlSalvataggio.dsSalvataggio.Copertine.AcceptChanges()
                ' Setting the code here makes the block below run too. It finds the just-saved row
                ' unchanged, so its Update writes nothing more.
                ClassMain.AppStato.copertina = "copertina"
            End If

            If ClassMain.AppStato.copertina <> "" Then
                drMod = ClassMain.dlSalvataggio.dsSalvataggio.Copertine.FindBycopCodice(ClassMain.AppStato.copertina)
                If Not drMod Is Nothing Then
                    ' Fields are assigned only when they differ, so an untouched row stays
                    ' Unchanged and Update sends no command for it.
                    If txtTitolo.Text <> drMod.copTitolo Then drMod.copTitolo = txtTitolo.Text
                    If txtFile.Text <> drMod.copFile Then drMod.copFile = txtFile.Text
                    If txtPercorso.Text <> drMod.copPercorso Then drMod.copPercorso = txtPercorso.Text
                    If txtSocieta.Text <> drMod.copAzienda Then drMod.copAzienda = txtSocieta.Text
                End If
                ClassMain.dlSalvataggio.daCopertine.Update(ClassMain.dlSalvataggio.dsSalvataggio.Copertine)
                ClassMain.dlSalvataggio.dsSalvataggio.Copertine.AcceptChanges()
            End If

            ' The form closes only after both writes succeed. On an error the full exception is
            ' shown and the form stays open with the user's input.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


End Class
