''' <summary>
''' Edits the value of one element, picked by ClassMain.AppStato.ecCodice. On load the form takes
''' its size, position and font from preferences. It reads the label, maximum length, help and
''' example from the module dataset, and it fills the text box from the save dataset. Ok writes the
''' text to both datasets, sends the save table through its data adapter and closes. Cancel closes
''' without writing anything.
''' </summary>
Public Class FrmEditElementiCompilativi

    ''' <summary>
    ''' Starts True so the caret placement in the tab control's focus handler runs only once for
    ''' each form instance.
    ''' </summary>
    Private flagprimofocus As Boolean = True

    Private Sub FrmEditElementiCompilativi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim drEC As XModulo.ElementiCompilativiRow
        Dim drSalvataggio As XSalvataggio.ElementiCompilativiRow
        Dim Font As Drawing.Font

        'Setta larghezza form da preferenze
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        'Setta Altezza From da preferenze
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        'Disposizione Form 
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        '--
        Font = ClassMain.CreaFontdaPreferenze 'carica il Font
        Me.txtElementoCompilativo.Font = Font
        Me.txtAiuto.Font = Font
        Me.txtEsempio.Font = Font
        '--


        drEC = ClassMain.dlModulo.dsModulo.ElementiCompilativi.FindByecCodice(ClassMain.AppStato.ecCodice)
        ' When the module has no row for the code, Ok is disabled, so nothing can be saved, but
        ' any saved value is still shown below.
        If Not drEC Is Nothing Then
            Me.txtElementoCompilativo.MaxLength = Short.MaxValue
            ' The length defaults to 32767. A size from 1 to 32767 replaces it: ecDimensione 50
            ' gives MaxLength 50, while 0 or 40000 keeps 32767.
            If drEC.ecDimensione > 0 And drEC.ecDimensione < 32768 Then Me.txtElementoCompilativo.MaxLength = CInt(drEC.ecDimensione)
            ' This caption is overwritten at once by the element's label on the next line.
            Me.utcEditElementiCompilativi.Tabs(0).Text() = "Modifica"
            Me.utcEditElementiCompilativi.Tabs(0).Text() = drEC.ecEtichetta
            ' The help tab, and the example tab below, are shown only when their text is not
            ' empty.
            If drEC.ecAiuto <> "" Then
                Me.txtAiuto.Text = drEC.ecAiuto.ToString
                Me.utcEditElementiCompilativi.Tabs(1).Visible = True
            Else
                Me.txtAiuto.Text = ""
                Me.utcEditElementiCompilativi.Tabs(1).Visible = False
            End If
            If drEC.ecEsempio <> "" Then
                Me.txtEsempio.Text = drEC.ecEsempio.ToString
                Me.utcEditElementiCompilativi.Tabs(2).Visible = True
            Else
                Me.txtEsempio.Text = ""
                Me.utcEditElementiCompilativi.Tabs(2).Visible = False
            End If
        Else
            Me.btnOk.Enabled = False

        End If


        ' The save row is looked up on its own, apart from the module row. With no saved row the
        ' box starts empty.
        drSalvataggio = ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.FindByecCodice(ClassMain.AppStato.ecCodice)
        If Not drSalvataggio Is Nothing Then
            Me.txtElementoCompilativo.Text = drSalvataggio.ecValore.ToString
        Else
            Me.txtElementoCompilativo.Text = ""
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.SalvaElementoCompilativo()
    End Sub

    Private Sub utcEditElementiCompilativi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditElementiCompilativi.GotFocus

        Try
            ' The flag is cleared before focus moves, so later GotFocus events leave the caret
            ' alone. Any exception here is ignored.
            If Me.flagprimofocus = True Then
                Me.flagprimofocus = False
                Me.txtElementoCompilativo.Focus()
                Me.txtElementoCompilativo.SelectionStart = 0
                Me.txtElementoCompilativo.SelectionLength = 0
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SalvaElementoCompilativo()
        Try
            Dim drModulo As XModulo.ElementiCompilativiRow
            Dim drSalvataggio As XSalvataggio.ElementiCompilativiRow
            Dim drSalvataggioNew As XSalvataggio.ElementiCompilativiRow

            ' The same text goes into the module row's ecNoteUtente when that row exists.
            drModulo = ClassMain.dlModulo.dsModulo.ElementiCompilativi.FindByecCodice(ClassMain.AppStato.ecCodice)
            If Not drModulo Is Nothing Then
                drModulo.ecNoteUtente = Me.txtElementoCompilativo.Text.ToString
            End If


            drSalvataggio = ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.FindByecCodice(ClassMain.AppStato.ecCodice)
            If Not drSalvataggio Is Nothing Then
                drSalvataggio.ecValore = Me.txtElementoCompilativo.Text.ToString
            Else
                drSalvataggioNew = ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.NewElementiCompilativiRow()
                drSalvataggioNew.ecCodice = ClassMain.AppStato.ecCodice
                drSalvataggioNew.ecValore = Me.txtElementoCompilativo.Text.ToString
                ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.AddElementiCompilativiRow(drSalvataggioNew)
            End If
            ' Update writes the pending change through the adapter. AcceptChanges then marks the
            ' rows as unchanged.
            ClassMain.dlSalvataggio.daElementiCompilativi.Update(ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi)
            ClassMain.dlSalvataggio.dsSalvataggio.ElementiCompilativi.AcceptChanges()
            Me.Close()
        Catch ex As Exception
            ' If any step fails, the error is shown and the form stays open. Rows edited before
            ' the failure keep their pending changes.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
