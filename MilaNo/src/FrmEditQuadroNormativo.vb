''' <summary>
''' Edits one row of the shared Norme table in a dialog, and picks its mode from
''' ClassMain.AppStato.norId: -1 opens a blank new norm, -2 opens a new norm prefilled from
''' ClassMain.eleArchivioNorme, and a positive value opens the existing row with that id. On load
''' the form is sized and placed from the preferences, and then CaricaDati fills the text boxes. OK
''' runs ControllaDati, then the duplicate-reference check, then SalvaDati, which writes through
''' daNorme and closes the form only when the write succeeds. After an insert, the new row's id is
''' stored back in AppStato.norId.
''' </summary>
Public Class FrmEditQuadroNormativo

#Region " Codice generato da Progettazione Windows Form "

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

		'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

	End Sub

#End Region

    ''' <summary>
    ''' Stays True until the first GotFocus of the tab control, so the caret is moved into
    ''' txtRiferimento only once and later focus changes are left alone.
    ''' </summary>
    Private flagprimofocus As Boolean = True

    Private Sub FrmEditQuadroNormativo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Width = ClassMain.ResizeFormOrizDaPreferenze(Width, MinimumSize.Width, MaximumSize.Width, 300)
        Height = ClassMain.ResizeFormVertDaPreferenze(Height, MinimumSize.Height, MaximumSize.Height, 600)
        Left = ClassMain.PosizioneFormOriz(Left, Width)
        Top = ClassMain.PosizioneFormVert(Top, Height)

        CaricaDati()

    End Sub

    Private Sub utcEditQuadroNormativo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditQuadroNormativo.GotFocus
        Try
            If flagprimofocus = True Then
                flagprimofocus = False
                ' posiziona il focus sulla prima casella di testo
                txtRiferimento.Focus()
                ' A start and length of 0 put the caret at the beginning with nothing selected,
                ' even when the box was prefilled from the archive.
                txtRiferimento.SelectionStart = 0
                txtRiferimento.SelectionLength = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Only a return of 1 goes on; on 0 the validation has already shown its message and the
        ' dialog stays open with the user's edits.
        If ControllaDati() = 1 Then
            ' Controllo per norma duplicata
            ' La azione DHClick prima inserita si trasforma in un problema
            ' Se la norma è doppia la azione DHClick inserisce doppio documento
            If getIsNormaDuplicata(txtRiferimento.Text, ClassMain.AppStato.norId) = True Then
                ' Utente decide se procedere con la modifica
                Dim msgStyle As MessageBoxButtons = MessageBoxButtons.YesNo
                ' Button2 (No) is the default, so pressing Enter does not save a duplicate.
                If MessageBox.Show(Me, "La norma è già presente nel quadro normativo, procedere con l'operazione?", _
                            ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, msgStyle, _
                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    SalvaDati()
                Else
                    Exit Sub
                End If
            Else
                SalvaDati()
            End If
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Close()
    End Sub

    Private Sub CaricaDati()
        Dim d As XSalvataggio.NormeRow
        ' The three Ifs are exclusive by value; a norId of 0 or below -2 loads nothing and leaves
        ' the title unchanged.
        If ClassMain.AppStato.norId = -1 Then
            ' opera su nuova norma
            txtOrdine.Text = getMaxOrdine.ToString
            txtRiferimento.Text = ""
            txtTitolo.Text = ""
            txtTipo.Text = ""
            Text = "Nuovo"
        End If
        If ClassMain.AppStato.norId = -2 Then
            ' opera su nuova norma di salvataggio
            txtOrdine.Text = getMaxOrdine.ToString
            txtRiferimento.Text = ClassMain.eleArchivioNorme.anRiferimento
            txtTitolo.Text = ClassMain.eleArchivioNorme.anTitolo
            txtTipo.Text = ClassMain.eleArchivioNorme.anTipo
            Text = "Nuovo"
        End If
        If ClassMain.AppStato.norId > 0 Then
            ' opera su norma esistente
            d = ClassMain.dlSalvataggio.dsSalvataggio.Norme.FindBynorId(ClassMain.AppStato.norId)
            ' If no row has this id, the boxes keep their designer values, but the title still
            ' becomes Modifica.
            If Not (d Is Nothing) Then
                txtOrdine.Text = d.norOrdine.ToString
                txtRiferimento.Text = d.norRiferimento
                txtTitolo.Text = d.norTitolo
                txtTipo.Text = d.norTipo
            End If
            Text = "Modifica"
        End If
    End Sub

    ''' <summary>
    ''' Returns the highest norOrdine plus the preference increment: orders 10, 30 and 20 with
    ''' incrOrdine 10 give 40. An empty table gives just the increment, and any error gives 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim ris As Integer = 0
        Dim quanti As Integer
        Dim i As Integer
        Try
            quanti = ClassMain.dlSalvataggio.dsSalvataggio.Norme.Rows.Count - 1
            For i = 0 To quanti
                If CInt(ClassMain.dlSalvataggio.dsSalvataggio.Norme.Item(i)("norOrdine")) > ris Then
                    ris = CInt(ClassMain.dlSalvataggio.dsSalvataggio.Norme.Item(i)("norOrdine"))
                End If
            Next
            ris = ris + ClassMain.AppPreferenze.incrOrdine
        Catch ex As Exception
            ris = 0
        End Try
        Return ris
    End Function

    Private Function ControllaDati() As Integer
        ' la funzione restituisce 1 se tutte le validazioni sono superate, 0 altrimenti
        Dim ris As Integer = 0
        Try
            If Not ClassMain.isNumeric(txtOrdine.Text) Then
                MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            End If
            ' Any fraction is dropped and written back, so 12.9 becomes 12 and SalvaDati can read
            ' the box with Integer.Parse.
            txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString
            ris = 1
        Catch ex As Exception
            ris = 0
        End Try
        Return ris
    End Function

    Private Sub SalvaDati()
        Try
            ' On insert the row is added first and then sent through daNorme. If Update throws,
            ' the row is removed again so the table keeps no unsaved row, and the rethrow reaches
            ' the outer handler.
            If ClassMain.AppStato.norId = -1 Or ClassMain.AppStato.norId = -2 Then
                ' aggiunge nuova riga
                Dim d As XSalvataggio.NormeRow = ClassMain.dlSalvataggio.dsSalvataggio.Norme.NewNormeRow

                d.norOrdine = Integer.Parse(txtOrdine.Text)
                d.norRiferimento = txtRiferimento.Text
                d.norTitolo = txtTitolo.Text
                d.norTipo = txtTipo.Text

                ClassMain.dlSalvataggio.dsSalvataggio.Norme.AddNormeRow(d)

                Try
                    ClassMain.dlSalvataggio.daNorme.Update(ClassMain.dlSalvataggio.dsSalvataggio.Norme)
                Catch
                    ClassMain.dlSalvataggio.dsSalvataggio.Norme.Rows.Remove(d)
                    Throw
                End Try
                ' AcceptChanges runs only after a successful Update and marks the rows unchanged,
                ' so the next Update does not send them again.
                ClassMain.dlSalvataggio.dsSalvataggio.Norme.AcceptChanges()
                ' When the new id is positive, the edit block below also runs on this same row.
                ' Every field already matches, so it only issues one more Update.
                ClassMain.AppStato.norId = d.norId
            End If
            If ClassMain.AppStato.norId > 0 Then
                Dim d As XSalvataggio.NormeRow = ClassMain.dlSalvataggio.dsSalvataggio.Norme.FindBynorId(ClassMain.AppStato.norId)
                If Not (d Is Nothing) Then
                    ' Each column is assigned only when its text differs, so unchanged columns are
                    ' not touched.
                    If Integer.Parse(txtOrdine.Text) <> d.norOrdine Then
                        d.norOrdine = Integer.Parse(txtOrdine.Text)
                    End If
                    If txtRiferimento.Text <> d.norRiferimento Then
                        d.norRiferimento = txtRiferimento.Text
                    End If
                    If txtTitolo.Text <> d.norTitolo Then
                        d.norTitolo = txtTitolo.Text
                    End If
                    If txtTipo.Text <> d.norTipo Then
                        d.norTipo = txtTipo.Text
                    End If
                End If
                ' If this Update throws, AcceptChanges and Close are skipped and the outer handler
                ' shows the full exception text.
                ClassMain.dlSalvataggio.daNorme.Update(ClassMain.dlSalvataggio.dsSalvataggio.Norme)
                ClassMain.dlSalvataggio.dsSalvataggio.Norme.AcceptChanges()
            End If
            Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Compares norRiferimento with the typed text as whole strings on every row except the one
    ''' whose norId equals id. For a new norm the id is -1 or -2, so every row is compared. Any
    ''' exception gives False, and the save then goes ahead without the warning.
    ''' </summary>
    Private Function getIsNormaDuplicata(ByVal riferimento As String, ByVal id As Integer) As Boolean
        ' Controlla che non venga inserita la stessa norma più volte.
        ' Il riferimento tipico è una citazione di norma e può comprendere il tipo e la versione, se non ci sono 
        ' quelli non ci sono. Ha un testo libero.
        ' Non deve essere uguale ad un altro riferimento.
        ' Ritorna true se norma già presente con id diverso, altrimenti false
        Dim ris As Boolean = False
        Dim quanti As Integer
        Dim i As Integer
        Try
            quanti = ClassMain.dlSalvataggio.dsSalvataggio.Norme.Rows.Count - 1
            For i = 0 To quanti
                If CInt(ClassMain.dlSalvataggio.dsSalvataggio.Norme.Item(i)("norId")) <> id Then
                    If CStr(ClassMain.dlSalvataggio.dsSalvataggio.Norme.Item(i)("norRiferimento")) = riferimento Then
                        ris = True
                    End If
                End If
            Next
        Catch ex As Exception
            ris = False
        End Try
        Return ris
    End Function

End Class
