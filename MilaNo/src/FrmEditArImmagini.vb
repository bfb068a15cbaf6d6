' Edits one record of the ArImmagini table. On load, the fields are filled from the row whose id
' is ClassMain.AppStato.ariId, or with defaults when that id is -1. On OK the order field is
' checked, and then the row is inserted or updated through the shared data adapter. Any edit to
' the file or path text rebuilds the resolved-path labels through ClassMain.ComponiLinkReale. The
' preview picture is loaded from disk when its tab is shown, and released when the image tab is
' shown again or the form closes.
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmEditArImmagini

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

	End Sub

#Region "dichiarazione var"

	''' <summary>
	''' Stays True until the tab control first gets focus. Focus then moves once to txtFile with the
	''' cursor at the start, and later focus events are ignored.
	''' </summary>
	Private flagprimofocus As Boolean = True
#End Region

	Private Sub FrmEditArImmagini_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		ResetAnteprimaImmagine()
	End Sub

	Private Sub FrmEditArImmagini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Dim fontdidascalia As System.Drawing.Font

		' Size is computed before position because PosizioneFormOriz and PosizioneFormVert are
		' given the new Width and Height.
		Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
		Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
		Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
		Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

		fontdidascalia = ClassMain.CreaFontdaPreferenze
		txtDidascalia.Font = fontdidascalia


		' Setting an empty text to an empty string raises no TextChanged, so for a new record the
		' labels are filled only by this explicit call.
		CaricaDati()
		MostraLinkImmagineReale()

	End Sub

	Private Sub txtFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged
		MostraLinkImmagineReale()
	End Sub

	Private Sub txtPercorso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPercorso.TextChanged
		MostraLinkImmagineReale()
	End Sub

	Private Sub utcEditImmaginiAr_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcEditImmaginiAr.SelectedTabChanged
		' Only the two tab keys below act; any other tab leaves the preview as it is.
		If e.Tab Is Nothing Then Exit Sub
		If e.Tab.Key = "tabImmagine" Then
			ResetAnteprimaImmagine()
		End If
		If e.Tab.Key = "tabAnteprima" Then
			AnteprimaImmagine()
		End If
	End Sub

	Private Sub utcEditImmaginiAr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditImmaginiAr.GotFocus
		Try
			If flagprimofocus = True Then
				flagprimofocus = False
				txtFile.Focus()
				txtFile.SelectionStart = 0
				txtFile.SelectionLength = 0
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
		' Saving happens only when ControllaDati returns 1; it returns 0 for invalid input or on
		' any error.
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
			' Both assignments raise TextChanged, so the path labels are rebuilt twice, once per
			' field.
			txtFile.Text = ClassMain.ScorporaFilePercorso(fileimmagine, 0)
			txtPercorso.Text = ClassMain.ScorporaFilePercorso(fileimmagine, 2)
		End If


	End Sub

#Region "prc"

	Private Sub AnteprimaImmagine()
		Try
			Dim percorsoImmagine As String
			' An empty result means the file was not resolved, and the current preview is then
			' left unchanged.
			percorsoImmagine = ClassMain.ComponiLinkReale(txtFile.Text, txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
			If percorsoImmagine <> "" Then
				' The old image is released before loading. If FromFile then fails on an
				' unreadable or non-image file, the error is swallowed and the box stays empty.
				ResetAnteprimaImmagine()
				' Image.FromFile keeps the file open while the image lives, which is why the image
				' is disposed on tab change and on close.
				Me.pbxAnteprima.Image = System.Drawing.Image.FromFile(percorsoImmagine)
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub ResetAnteprimaImmagine()
		Try
			If Not (Me.pbxAnteprima.Image Is Nothing) Then
				' The image is detached from the PictureBox before Dispose, so the control is
				' never left pointing at a disposed image.
				Dim immaginePrecedente As System.Drawing.Image = Me.pbxAnteprima.Image
				Me.pbxAnteprima.Image = Nothing
				immaginePrecedente.Dispose()
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub MostraLinkImmagineReale()
		' An empty file name clears both labels without calling ComponiLinkReale.
		If txtFile.Text = "" Then
			txtImmagineLink.Text = ""
			txtAnteprimaLink.Text = ""
			Exit Sub
		End If
		Dim percorsoImmagine As String
		percorsoImmagine = ClassMain.ComponiLinkReale(txtFile.Text, txtPercorso.Text, ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
		If percorsoImmagine = "" Then
			' Both tabs show the same text, so the two labels are always set together.
			txtImmagineLink.Text = "Percorso Immagine:" & Environment.NewLine & "File Immagine non trovato"
			txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & "File Immagine non trovato"
		Else
			txtImmagineLink.Text = "Percorso Immagine:" & Environment.NewLine & percorsoImmagine
			txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & percorsoImmagine
		End If
	End Sub

	Private Function ApriFileImmagine() As String
		Dim ffileimm As String = ""
		Try
			Using dialog As New OpenFileDialog
			dialog.Title = "Seleziona immagine..."
			dialog.Filter = "Files jpg (*.jpg)|*.jpg|Tutti i files (*.*)|*.*"
			dialog.FilterIndex = 0
			dialog.RestoreDirectory = True
			dialog.CheckFileExists = True
			dialog.CheckPathExists = True
			' On Cancel an empty string is returned, which btnSfoglia_Click treats as no
			' selection.
			If dialog.ShowDialog = DialogResult.OK Then
				ffileimm = dialog.FileName
			End If
			End Using
		Catch ex As Exception
			ffileimm = ""
		End Try

		Return ffileimm
	End Function


	Private Sub CaricaDati()
		Dim arimmaginiRow As XSalvataggio.ArImmaginiRow
		' -1 means a new record and a positive id means editing. An id of 0 or another negative
		' value leaves the fields and the title as designed.
		If ClassMain.AppStato.ariId = -1 Then
			txtOrdine.Text = getMaxOrdine().ToString()
			txtFile.Text = ""
			txtPercorso.Text = ""
			txtDidascalia.Text = ""
			Me.Text = "Nuovo"
		End If
		If ClassMain.AppStato.ariId > 0 Then
			' If no row has this id, the fields stay unchanged but the title still reads
			' "Modifica".
			arimmaginiRow = ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.FindByariId(ClassMain.AppStato.ariId)
			If Not arimmaginiRow Is Nothing Then
				txtOrdine.Text = arimmaginiRow.ariOrdine.ToString()
				txtFile.Text = arimmaginiRow.ariFile
				txtPercorso.Text = arimmaginiRow.ariPercorso
				txtDidascalia.Text = arimmaginiRow.ariDidascalia
			End If
			Me.Text = "Modifica"
		End If
	End Sub

	Private Function getMaxOrdine() As Integer
		Dim maxordine As Integer = 0
		Dim i As Integer
		Try
			' Every row in the table is scanned, whatever its comCodice. For example, orders 10,
			' 20 and 30 with incrOrdine 10 give 40, and an empty table gives incrOrdine.
			Dim numrows As Integer = ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.Rows.Count - 1
			For i = 0 To numrows
				If CInt(ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini(i)("AriOrdine")) > maxordine Then
					maxordine = CInt(ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini(i)("AriOrdine"))
				End If
			Next
			maxordine = maxordine + ClassMain.AppPreferenze.incrOrdine
		Catch ex As Exception
			' Any conversion error while scanning, such as a non-numeric AriOrdine, yields 0 with
			' no increment.
			maxordine = 0
		End Try
		Return maxordine
	End Function

	Private Function ControllaDati() As Integer
		Dim dsotato As Integer = 0
		Try
			If ClassMain.isNumeric(txtOrdine.Text) = False Then
				MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
				Exit Function
			Else
				' The fraction is dropped, so "12.7" becomes "12" and the Integer.Parse calls in
				' SalvaDati accept it. Parsing follows the current culture.
				txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString
			End If

			dsotato = 1
		Catch ex As Exception
			dsotato = 0
		End Try
		Return dsotato
	End Function


	Private Sub SalvaDati()
		Dim arimmaginiRow As XSalvataggio.ArImmaginiRow
		Try
			' After the insert, ariId holds the new row's id. The update block below then finds
			' the same row with identical values and changes nothing in it.
			If ClassMain.AppStato.ariId = -1 Then
				arimmaginiRow = ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.NewArImmaginiRow
				arimmaginiRow.ariOrdine = Integer.Parse(txtOrdine.Text)
				arimmaginiRow.ariFile = txtFile.Text
				arimmaginiRow.ariPercorso = txtPercorso.Text
				arimmaginiRow.ariDidascalia = txtDidascalia.Text
				arimmaginiRow.comCodice = ClassMain.ElementoSelezionato.eleComma
				ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.AddArImmaginiRow(arimmaginiRow)
				Try
					ClassMain.dlSalvataggio.daArImmagini.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini)
				Catch
					' On a failed Update the pending added row is removed, so a retry does not add
					' a second copy. The rethrow sends the error to the outer handler.
					If arimmaginiRow.RowState = System.Data.DataRowState.Added Then
						ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.RemoveArImmaginiRow(arimmaginiRow)
					End If
					Throw
				End Try
				ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.AcceptChanges()
				' Setting AppStato.ariId here makes any later save from this form take the update
				' path instead of inserting again.
				ClassMain.AppStato.ariId = arimmaginiRow.ariId
			End If
			If ClassMain.AppStato.ariId > 0 Then
				arimmaginiRow = ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.FindByariId(ClassMain.AppStato.ariId)
				If Not arimmaginiRow Is Nothing Then
					' Each field is assigned only when it differs, so unchanged values do not mark
					' the row as modified.
					If Not Integer.Parse(txtOrdine.Text) = arimmaginiRow.ariOrdine Then arimmaginiRow.ariOrdine = Integer.Parse(txtOrdine.Text)

					If Not txtFile.Text = arimmaginiRow.ariFile Then arimmaginiRow.ariFile = txtFile.Text

					If Not txtPercorso.Text = arimmaginiRow.ariPercorso Then arimmaginiRow.ariPercorso = txtPercorso.Text

					If Not txtDidascalia.Text = arimmaginiRow.ariDidascalia Then arimmaginiRow.ariDidascalia = txtDidascalia.Text


				End If

				ClassMain.dlSalvataggio.daArImmagini.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini)
				ClassMain.dlSalvataggio.dsSalvataggio.ArImmagini.AcceptChanges()

			End If

			' The form closes only when saving succeeded. On an exception the message is shown and
			' the form stays open for correction.
			Me.Close()

		Catch ex As Exception
			MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
		End Try
	End Sub


#End Region

End Class
