' The form edits one attached-document record. On load it sizes and places itself from the
' preferences, fills the text boxes from the DocumentiAllegati table, or with defaults for a new
' record, and shows the resolved document path. ClassMain.AppStato.dalId chooses the mode: -1
' means a new record, and a positive value means editing the row with that id. Ok checks the
' Ordine box, then adds or updates the row, writes the table to the database through
' daDocumentiAllegati, accepts the changes and closes the form. Any change to the file name or the
' folder refreshes the path label.
Option Strict On
Option Explicit On 

Public Class FrmEditDocumentiAllegati

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

		'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

	End Sub

#Region " Form Globals "

	''' <summary>
	''' Starts True so that only the first GotFocus of utcEditDocumentiAllegati moves the focus to
	''' txtFile; the handler clears it, so later focus events leave the focus alone.
	''' </summary>
	Private flagprimofocus As Boolean = True


#End Region

#Region " Form Routines "

    ''' <summary>
    ''' Size comes before position, and CaricaDati comes before MostraLinkDocumentoReale, so that
    ''' the label reflects the loaded file and folder.
    ''' </summary>
    Private Sub FrmEditDocumentiAllegati_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, _
                                                        Me.MinimumSize.Width, _
                                                        Me.MaximumSize.Width, _
                                                        300)

        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, _
                                                         Me.MinimumSize.Height, _
                                                         Me.MaximumSize.Height, _
                                                         300)

        ' The position helpers take the width and height just computed, so they must run after the
        ' resize.
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)

        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        'carica i dati nel form
        Me.CaricaDati()

        'mostra percorso reale documento
        Me.MostraLinkDocumentoReale()

    End Sub

    ''' <summary>
    ''' Any exception raised while moving the focus is swallowed, so the form still opens.
    ''' </summary>
    Private Sub utcEditDocumentiAllegati_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditDocumentiAllegati.GotFocus
        Try
            If Me.flagprimofocus = True Then
                Me.flagprimofocus = False
                Me.txtFile.Focus()
                ' Puts the caret at the start with nothing selected, so the loaded file name is
                ' not highlighted.
                Me.txtFile.SelectionStart = 0
                Me.txtFile.SelectionLength = 0
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This also fires when CaricaDati or btnSfoglia set the text, which keeps the label in step
    ''' with every way the box can change.
    ''' </summary>
    Private Sub txtFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged
        'controlla nome file e percorso
        Me.MostraLinkDocumentoReale()
    End Sub

    Private Sub txtPercorso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPercorso.TextChanged
        'controlla nome file e percorso
        Me.MostraLinkDocumentoReale()
    End Sub

    ''' <summary>
    ''' SalvaDati runs only when ControllaDati returns 1. On 0 the error message has already been
    ''' shown and the form stays open for correction.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        'controlla i valori e salva
        If Me.ControllaDati = 1 Then
            Me.SalvaDati()
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click
        Dim FilePathOut As String = ""


        ' ApriFileDocumento returns an empty string on cancel or error, and in that case both
        ' boxes keep their current values.
        FilePathOut = Me.ApriFileDocumento
        If FilePathOut <> "" Then
            ' The chosen full path is split by ClassMain.ScorporaFilePercorso into the value for
            ' txtFile (selector 0) and the value for txtPercorso (selector 2).
            Me.txtFile.Text = ClassMain.ScorporaFilePercorso(FilePathOut, 0)
            Me.txtPercorso.Text = ClassMain.ScorporaFilePercorso(FilePathOut, 2)
        End If
    End Sub

    ''' <summary>
    ''' With no file name the label is cleared. Otherwise ClassMain.ComponiLinkReale combines file,
    ''' folder and the save module's directory, and an empty result is reported as not found.
    ''' </summary>
    Private Sub MostraLinkDocumentoReale()
        Dim FilePath As String


        If Me.txtFile.Text = "" Then
            Me.txtDocumentoLink.Text = ""
            Exit Sub
        End If

        FilePath = ClassMain.ComponiLinkReale(Me.txtFile.Text, _
                                              Me.txtPercorso.Text, _
                                              ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
        If FilePath = "" Then
            Me.txtDocumentoLink.Text = "Percorso Documento:" & Environment.NewLine & "File Documento non trovato"
        Else
            Me.txtDocumentoLink.Text = "Percorso Documento:" & Environment.NewLine & FilePath
        End If

    End Sub

    ''' <summary>
    ''' Shows a file dialog that accepts only existing paths and files. It returns the full selected
    ''' path, or an empty string when the user cancels or an exception occurs.
    ''' </summary>
    Private Function ApriFileDocumento() As String
        Dim FilePath As String = ""

        Try
            'apri dialogo di scelta file
            Dim DlgOpen As New System.Windows.Forms.OpenFileDialog()

            DlgOpen.Title = "Seleziona documento..."
            DlgOpen.Filter = "Tutti i files (*.*)|*.*"
            DlgOpen.FilterIndex = 0
            DlgOpen.RestoreDirectory = True

            'riferimento all'impostazione della prorietà CheckFileExists
            '("FileDialog.CheckFileExists" mostra un messaggio di avviso
            'se l'utente digita un nome di file che non è esistente).
            DlgOpen.CheckFileExists = True

            'proprietà CheckPathExists. In caso contrario,
            'se l'utente digita un percorso che non è esistente, CheckPathExists
            '(che è impostata su true per impostazione predefinita), visualizzerà
            'un messaggio di avviso.
            DlgOpen.CheckPathExists = True

            If DlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FilePath = DlgOpen.FileName
            End If
            DlgOpen.Dispose()

        Catch ex As Exception
            FilePath = ""
        End Try

        'esce
        Return FilePath
    End Function

    ''' <summary>
    ''' Values of dalId other than -1 or a positive number leave the controls and the title as
    ''' designed. In edit mode, if no row has that id, the boxes stay unfilled but the title still
    ''' becomes "Modifica".
    ''' </summary>
    Private Sub CaricaDati()
        If ClassMain.AppStato.dalId = -1 Then
            'compila i controlli
            Me.txtOrdine.Text = Me.getMaxOrdine.ToString
            Me.txtFile.Text = ""
            Me.txtPercorso.Text = ""
            Me.txtDescrizione.Text = ""
            Me.txtNote.Text = ""
            Me.Text = "Nuovo"
        End If
        If ClassMain.AppStato.dalId > 0 Then
            'cerca il record
            Dim drel As XSalvataggio.DocumentiAllegatiRow = ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.FindBydalId(ClassMain.AppStato.dalId)
            If Not drel Is Nothing Then
                'compila i controlli
                Me.txtOrdine.Text = drel.dalOrdine.ToString
                Me.txtFile.Text = drel.dalFile
                Me.txtPercorso.Text = drel.dalPercorso
                Me.txtDescrizione.Text = drel.dalDescrizione
                Me.txtNote.Text = drel.dalNote
            End If
            Me.Text = "Modifica"
        End If
    End Sub

    ''' <summary>
    ''' Scans every row for the largest dalOrdine and adds AppPreferenze.incrOrdine. For example,
    ''' orders 10, 30 and 20 with incrOrdine 10 give 40. An empty table gives just incrOrdine, and
    ''' any failure gives 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        ' Starting at 0 means negative orders never become the maximum.
        Dim ipos As Integer = 0
        Dim i As Integer
        Dim ipos2 As Integer

        Try
            'valore massimo
            For i = 0 To ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.Rows.Count - 1
                ipos2 = CInt(ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.Item(i).Item("dalOrdine"))
                If ipos2 > ipos Then ipos = ipos2
            Next i
            'incrementa il valore
            ipos += ClassMain.AppPreferenze.incrOrdine

        Catch ex As Exception
            ipos = 0
        End Try

        Return ipos

    End Function

    ''' <summary>
    ''' Returns 1 when the Ordine text is numeric, else 0. A valid value is truncated toward zero
    ''' and written back, so "12.7" becomes "12" and "-3.9" becomes "-3". This lets Integer.Parse in
    ''' SalvaDati read the box.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim IRes As Integer = 0
        Dim DixVal As Decimal

        Try
            If ClassMain.isNumeric(Me.txtOrdine.Text) = False Then
                MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Try
            End If
            DixVal = Decimal.Parse(Me.txtOrdine.Text)
            DixVal = Decimal.Truncate(DixVal)
            Me.txtOrdine.Text = DixVal.ToString
            IRes = 1
        Catch ex As Exception
            IRes = 0
        End Try

        Return IRes
    End Function

    ''' <summary>
    ''' A new row is added and written first. Its id is then stored in dalId, so the edit branch
    ''' below also runs for it and finds nothing different to copy.
    ''' </summary>
    Private Sub SalvaDati()
        Try
            'controlla se nuovo record
            If ClassMain.AppStato.dalId = -1 Then
                Dim drw As XSalvataggio.DocumentiAllegatiRow = ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.NewDocumentiAllegatiRow
                drw.dalOrdine = Integer.Parse(Me.txtOrdine.Text)
                drw.dalFile = Me.txtFile.Text
                drw.dalPercorso = Me.txtPercorso.Text
                drw.dalDescrizione = Me.txtDescrizione.Text
                drw.dalNote = Me.txtNote.Text
                drw.dalSupA = ""
                drw.dalSupB = ""
                drw.dalSupC = ""
                drw.dalSupD = ""
                drw.dalSupE = ""
                ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.AddDocumentiAllegatiRow(drw)
                'modifica il db
                Try
                    ' If the database write fails, the new row is removed from the table so it
                    ' does not stay as a pending addition. The exception is then rethrown to the
                    ' outer handler.
                    ClassMain.dlSalvataggio.daDocumentiAllegati.Update(ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati)
                Catch
                    ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.Rows.Remove(drw)
                    Throw
                End Try
                'aggiorna i dati contenuti nella collezione
                ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.AcceptChanges()

                'modificato
                ClassMain.AppStato.dalId = drw.dalId
            End If
            If ClassMain.AppStato.dalId > 0 Then
                'cerca il record
                Dim drel As XSalvataggio.DocumentiAllegatiRow = ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.FindBydalId(ClassMain.AppStato.dalId)
                If Not drel Is Nothing Then
                    ' Each column is assigned only when the box differs from the stored value.
                    If Integer.Parse(Me.txtOrdine.Text) <> drel.dalOrdine Then drel.dalOrdine = Integer.Parse(Me.txtOrdine.Text)
                    If Me.txtFile.Text <> drel.dalFile Then drel.dalFile = Me.txtFile.Text
                    If Me.txtPercorso.Text <> drel.dalPercorso Then drel.dalPercorso = Me.txtPercorso.Text
                    If Me.txtDescrizione.Text <> drel.dalDescrizione Then drel.dalDescrizione = Me.txtDescrizione.Text
                    If Me.txtNote.Text <> drel.dalNote Then drel.dalNote = Me.txtNote.Text
                    ' Null extra columns are set to the same empty strings that new rows receive.
                    If drel.IsdalSupANull Then drel.dalSupA = ""
                    If drel.IsdalSupBNull Then drel.dalSupB = ""
                    If drel.IsdalSupCNull Then drel.dalSupC = ""
                    If drel.IsdalSupDNull Then drel.dalSupD = ""
                    If drel.IsdalSupENull Then drel.dalSupE = ""
                End If
                'modifica il db
                ClassMain.dlSalvataggio.daDocumentiAllegati.Update(ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati)
                'aggiorna i dati contenuti nella collezione
                ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.AcceptChanges()
            End If

            'chiusura automatica del form
            Me.Close()

        Catch ex As Exception
            ' Shows the full exception text. Me.Close is skipped, so the form stays open with the
            ' user's input intact.
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


#End Region
End Class
