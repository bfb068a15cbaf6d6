Public Class FrmEditToDo

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    ''' <summary>
    ''' Set to False on the first GotFocus of utcEditToDO, so the caret is placed in
    ''' txtDataInserimento only once for each form instance.
    ''' </summary>
    Dim flagprimofocus As Boolean = True
#Region "load form"
    Private Sub FrmEditToDo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Size is set before position because PosizioneFormOriz and PosizioneFormVert take the
        ' final width and height.
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 600)

        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)
        CaricaDati()

    End Sub

    Private Sub utcEditToDO_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditToDO.GotFocus
        Try
            If flagprimofocus Then
                flagprimofocus = False
                ' Focus moves to the insertion date box with the caret at the start and nothing
                ' selected.
                txtDataInserimento.Focus()
                txtDataInserimento.SelectionStart = 0
                txtDataInserimento.SelectionLength = 0
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "bottoni"

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If ControllaDati() = 1 Then SalvaDati()

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()

    End Sub
#End Region
#Region "procedure caricamento dati"
    ''' <summary>
    ''' An id of 0, or below zero other than -1, matches neither branch, so the boxes and title stay
    ''' as the designer set them. For a positive id that is not found in the table, the boxes stay
    ''' as designed, but the title still becomes Modifica.
    ''' </summary>
    Private Sub CaricaDati()
        'Utente Nuovo
        If AppStato.tdlId = -1 Then
            txtOrdine.Text = getMaxOrdine.ToString
            txtAssegnatoA.Text = ""
            txtDataCompletamento.Text = ""
            txtDataInserimento.Text = ""
            txtDescrizione.Text = ""
            txtInseritoDa.Text = ""
            txtNote.Text = ""
            txtStato.Text = ""
            txtTipologia.Text = ""
            Me.Text = "Nuovo"
        End If
        'Utente esistente
        If AppStato.tdlId > 0 Then
            Dim ttdl As XSalvataggio.ToDoRow = dlSalvataggio.dsSalvataggio.ToDo.FindBytdlId(AppStato.tdlId)
            If ttdl IsNot Nothing Then

                txtOrdine.Text = ttdl.tdlOrdine.ToString
                txtAssegnatoA.Text = ttdl.tdlAssegnatoA
                txtDataInserimento.Text = ttdl.tdlDataInserimento
                txtDataCompletamento.Text = ttdl.tdlDataCompletamento
                txtDescrizione.Text = ttdl.tdlDescrizione
                txtInseritoDa.Text = ttdl.tdlInseritoDa
                txtNote.Text = ttdl.tdlNote
                txtStato.Text = ttdl.tdlStato
                txtTipologia.Text = ttdl.tdlTipologia

            End If
            Me.Text = "Modifica"
        End If

    End Sub
    ''' <summary>
    ''' Suggests the order for a new record: the largest tdlOrdine in the table plus
    ''' AppPreferenze.incrOrdine. With orders 10, 30 and 20 and an increment of 10, it returns 40.
    ''' An empty table gives just the increment. Any conversion failure, such as a null order, gives
    ''' 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim tmnt As Integer = 0
        Try
            Dim iConta As Integer
            For iConta = 0 To dlSalvataggio.dsSalvataggio.ToDo.Rows.Count - 1 Step 1
                If CInt(dlSalvataggio.dsSalvataggio.ToDo.Item(iConta)("tdlOrdine")) > tmnt Then
                    tmnt = CInt(dlSalvataggio.dsSalvataggio.ToDo.Item(iConta)("tdlOrdine"))
                End If
            Next
            tmnt += AppPreferenze.incrOrdine
        Catch ex As Exception
            tmnt = 0
        End Try

        Return tmnt
    End Function
    ''' <summary>
    ''' Returns 1 when the order box holds a number and 0 otherwise. On success it rewrites the box
    ''' with the value truncated toward zero, parsed with the current culture, so 12.7 becomes 12
    ''' and -3.9 becomes -3. SalvaDati's Integer.Parse then sees an integer string.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim tRet As Integer = 0

        Try
            If Not ClassMain.isNumeric(txtOrdine.Text) Then
                MessageBox.Show("Valore non valido per il campo Ordine", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            End If
            txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString
            tRet = 1

        Catch ex As Exception
            tRet = 0

        End Try
        Return tRet

    End Function
    ''' <summary>
    ''' Any exception, including an Integer.Parse overflow or a failed database update, is shown as
    ''' a message. The form then stays open, because Me.Close is skipped.
    ''' </summary>
    Private Sub SalvaDati()
        Try
            If AppStato.tdlId = -1 Then
                Dim newttdl As XSalvataggio.ToDoRow = dlSalvataggio.dsSalvataggio.ToDo.NewToDoRow

                newttdl.tdlOrdine = Integer.Parse(txtOrdine.Text)
                newttdl.tdlAssegnatoA = txtAssegnatoA.Text
                newttdl.tdlDataCompletamento = txtDataCompletamento.Text
                newttdl.tdlDataInserimento = txtDataInserimento.Text
                newttdl.tdlDescrizione = txtDescrizione.Text
                newttdl.tdlInseritoDa = txtInseritoDa.Text
                newttdl.tdlNote = txtNote.Text
                newttdl.tdlStato = txtStato.Text
                newttdl.tdlTipologia = txtTipologia.Text
                newttdl.tdlSupA = ""
                newttdl.tdlSupB = ""
                newttdl.tdlSupC = ""
                newttdl.tdlSupD = ""
                newttdl.tdlSupE = ""

                dlSalvataggio.dsSalvataggio.ToDo.AddToDoRow(newttdl)
                ' If the database update fails, the added row is removed from the table so it does
                ' not remain there unsaved, and the error is rethrown to the outer handler.
                Try
                    dlSalvataggio.daToDo.Update(dlSalvataggio.dsSalvataggio.ToDo)
                Catch
                    dlSalvataggio.dsSalvataggio.ToDo.Rows.Remove(newttdl)
                    Throw
                End Try
                ' AcceptChanges marks the saved rows as unchanged. The new id is then read from
                ' the row as it stands after Update. When that id is positive, the block below
                ' also runs on the same row and finds no differences to write.
                dlSalvataggio.dsSalvataggio.ToDo.AcceptChanges()
                AppStato.tdlId = newttdl.tdlId
            End If
            '###############################################
            '###### Utente Esistente
            If AppStato.tdlId > 0 Then
                Dim ttdl As XSalvataggio.ToDoRow = dlSalvataggio.dsSalvataggio.ToDo.FindBytdlId(AppStato.tdlId)
                If ttdl IsNot Nothing Then

                    ' Each field is assigned only when the box differs from the stored value, so
                    ' unchanged columns are left as they are.
                    If Integer.Parse(txtOrdine.Text) <> ttdl.tdlOrdine Then
                        ttdl.tdlOrdine = Integer.Parse(txtOrdine.Text) 'ok
                    End If
                    If txtAssegnatoA.Text <> ttdl.tdlAssegnatoA Then
                        ttdl.tdlAssegnatoA = txtAssegnatoA.Text 'ok
                    End If
                    If txtDataCompletamento.Text <> ttdl.tdlDataCompletamento Then
                        ttdl.tdlDataCompletamento = txtDataCompletamento.Text 'ok
                    End If
                    If txtDataInserimento.Text <> ttdl.tdlDataInserimento Then
                        ttdl.tdlDataInserimento = txtDataInserimento.Text 'ok
                    End If
                    If txtDescrizione.Text <> ttdl.tdlDescrizione Then
                        ttdl.tdlDescrizione = txtDescrizione.Text 'ok
                    End If
                    If txtInseritoDa.Text <> ttdl.tdlInseritoDa Then
                        ttdl.tdlInseritoDa = txtInseritoDa.Text 'ok
                    End If
                    If txtNote.Text <> ttdl.tdlNote Then
                        ttdl.tdlNote = txtNote.Text 'ok
                    End If
                    If txtStato.Text <> ttdl.tdlStato Then
                        ttdl.tdlStato = txtStato.Text 'ok
                    End If
                    If txtTipologia.Text <> ttdl.tdlTipologia Then
                        ttdl.tdlTipologia = txtTipologia.Text 'ok
                    End If

                    ' Null spare columns are set to empty strings, the same values a new row
                    ' receives.
                    If ttdl.IstdlSupANull Then
                        ttdl.tdlSupA = ""
                    End If
                    If ttdl.IstdlSupBNull Then
                        ttdl.tdlSupB = ""
                    End If
                    If ttdl.IstdlSupCNull Then
                        ttdl.tdlSupC = ""
                    End If
                    If ttdl.IstdlSupDNull Then
                        ttdl.tdlSupD = ""
                    End If
                    If ttdl.IstdlSupENull Then
                        ttdl.tdlSupE = ""
                    End If

                End If
                ' Runs even when the row was not found, in which case only other pending changes
                ' in the table are sent.
                dlSalvataggio.daToDo.Update(dlSalvataggio.dsSalvataggio.ToDo)
                dlSalvataggio.dsSalvataggio.ToDo.AcceptChanges()

            End If
            '###############################################

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
#End Region

End Class
