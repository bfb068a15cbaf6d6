' Lets the user create or edit a single ArValutazione row: its order number and three texts for
' non-conformity, conformity and non-applicability. ClassMain.AppStato.arvId selects the mode. A
' value of -1 opens a blank new record and any positive value loads that row, and CaricaDati and
' SalvaDati both branch on it. On Ok, ControllaDati must return 1 before SalvaDati writes the row
' through the data adapter and closes the form. Copia/Incolla Tutto move all three texts at once
' through a clipboard structure tagged with tipoCopiaIncolla, and that tag also decides whether
' the Incolla Tutto button is enabled.
Partial Public Class FrmEditArValutazione

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

#Region " Variabili "
    ''' <summary>
    ''' Checked by the Closing handler, which cancels a single close request while the flag is True.
    ''' </summary>
    Private flagannullachiusuraform As Boolean = False
    ''' <summary>
    ''' Makes the tab's GotFocus handler move the caret to txtNonConformita only once per form
    ''' instance.
    ''' </summary>
    Private flagprimofocus As Boolean = True
    ''' <summary>
    ''' Tag written into cliTipo so pasting accepts only clipboard data copied by this form;
    ''' occurrences of it inside the texts are escaped on copy and restored on paste.
    ''' </summary>
    Private tipoCopiaIncolla As String = "#DSVF3A"
#End Region
    ''' <summary>
    ''' Size and position come first, then the shared font, then the data, and finally the Incolla
    ''' Tutto button state, which depends on the current clipboard rather than on the record.
    ''' </summary>
    Private Sub FrmEditArValutazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Ridimensiona Larghezza Form
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        'Ridimensiona Profondità Form
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)
        'Posiziona Form
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        'CostruttoreFont per tutte le caselle di testo
        Dim nuovoFont As Font = ClassMain.CreaFontdaPreferenze()
        txtConformita.Font = nuovoFont
        txtNonApplicabilita.Font = nuovoFont
        txtNonConformita.Font = nuovoFont

        CaricaDati()

        'Abilita il pulsante Incolla Tutto solo se gli Appunti sono del tipo Selezione
        GestoreCopiaIncollaTutto()
    End Sub

    Private Sub FrmEditArValutazione_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Annulla evento Closing Form
        If flagannullachiusuraform Then
            ' Cancel one close, then clear the flag so Annulla, Esc or the save can close the
            ' form afterwards.
            e.Cancel = True
            flagannullachiusuraform = False
        End If
    End Sub

    Private Sub utcEditValutazioneAr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditValutazioneAr.GotFocus
        Try
            'Eseguibile solo al primo accesso sulla TAB: Posizionamento iniziale sul txtNonConformita
            If flagprimofocus Then
                flagprimofocus = False
                ' Caret goes to the start of the field with nothing selected, so the first
                ' keystroke does not overwrite loaded text.
                Me.txtNonConformita.Focus()
                Me.txtNonConformita.SelectionStart = 0
                Me.txtNonConformita.SelectionLength = 0
            End If
        Catch expt As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The row is saved only when validation returns 1; otherwise the form stays open with the
    ''' error already shown.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim rit As Integer

        'Avvia Controllo Dati
        rit = ControllaDati()
        ' Avvia Salavataggio Dati
        If rit = 1 Then SalvaDati()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
#Region " Routine Gestione Dati "
    Private Sub CaricaDati()
        Dim datariga As XSalvataggio.ArValutazioneRow

        'Carica Dati Nuovo Record
        If ClassMain.AppStato.arvId = -1 Then
            'Testata
            Me.txtOrdine.Text = getMaxOrdine.ToString
            Me.txtConformita.Text = ""
            Me.txtNonConformita.Text = ""
            Me.txtNonApplicabilita.Text = ""
            Me.Text = "Nuovo"
        End If

        'Carica Dati Record Esistente
        If ClassMain.AppStato.arvId > 0 Then
            'Testata
            ' Carica riga da modificare
            datariga = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.FindByarvId(ClassMain.AppStato.arvId)
            ' Carica Dati
            If Not datariga Is Nothing Then
                With datariga
                    ' Campi
                    Me.txtOrdine.Text = .arvOrdine.ToString
                    Me.txtConformita.Text = .arvCO
                    Me.txtNonConformita.Text = .arvNC
                    Me.txtNonApplicabilita.Text = .arvNA
                End With
            End If
            Me.Text = "Modifica"
        End If
    End Sub

    ''' <summary>
    ''' Scans every loaded row for the largest arvOrdine and adds the preference increment. For
    ''' example, orders 10, 30 and 20 with incrOrdine 10 give 40; an empty table gives just the
    ''' increment. Any conversion error, such as a null order cell, resets the result to 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim i As Integer
        Dim ris As Integer = 0
        Try
            For i = 0 To ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.Rows.Count - 1
                If CInt(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione(i)("ArvOrdine")) > ris Then
                    ris = CInt(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione(i)("ArvOrdine"))
                End If
            Next
            ris = ris + ClassMain.AppPreferenze.incrOrdine
        Catch expt As Exception
            ris = 0
        End Try
        Return ris
    End Function

    ''' <summary>
    ''' Returns 1 when the order text passes ClassMain.isNumeric and 0 otherwise, or on any
    ''' exception. On success the field is rewritten as a whole number, which is what SalvaDati
    ''' later parses with Integer.Parse.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim risp As Integer = 0

        Try

            'Controlla Tipologia Ordine
            If Not ClassMain.isNumeric(Me.txtOrdine.Text) Then
                MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Try
            Else
                ' Truncation goes toward zero: 12.9 becomes 12 and -3.5 becomes -3. A value beyond
                ' Integer range passes here but fails later in SalvaDati's Integer.Parse.
                Me.txtOrdine.Text = Decimal.Truncate(Decimal.Parse(Me.txtOrdine.Text)).ToString
            End If

            'Controllo OK
            risp = 1

        Catch expt As Exception
            risp = 0
        End Try

        Return risp

    End Function

    ''' <summary>
    ''' Inserts a new row or updates the existing one, pushes the table through
    ''' daArValutazione.Update, then AcceptChanges. The form closes only if no step throws.
    ''' </summary>
    Private Sub SalvaDati()
        Dim rigaentita As XSalvataggio.ArValutazioneRow
        Dim rigaentita2 As XSalvataggio.ArValutazioneRow

        Try
            'Aggiunge Nuovo Record
            If ClassMain.AppStato.arvId = -1 Then

                'Aggiunge Nuovo Record
                rigaentita = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.NewArValutazioneRow()

                With rigaentita
                    ' Carica Dati  
                    'Testata
                    .arvOrdine = Integer.Parse(Me.txtOrdine.Text)
                    .arvCO = Me.txtConformita.Text
                    .arvNC = Me.txtNonConformita.Text
                    .arvNA = Me.txtNonApplicabilita.Text
                    'Master Elemento 
                    .comCodice = ClassMain.ElementoSelezionato.eleComma
                End With
                ' Aggiorna Data Set
                ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.AddArValutazioneRow(rigaentita)
                ' Aggiorna Data Layer
                ClassMain.dlSalvataggio.daArValutazione.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione)
                ' Applica Modifiche
                ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.AcceptChanges()
                ' Modifica Stato Applicazione
                ClassMain.AppStato.arvId = rigaentita.arvId
            End If

            'Aggiorna Record
            If ClassMain.AppStato.arvId > 0 Then
                ' Carica riga da modificare
                rigaentita2 = ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.FindByarvId(ClassMain.AppStato.arvId)
                ' Carica Dati
                If Not rigaentita2 Is Nothing Then
                    With rigaentita2
                        '.arvOrdine
                        If Integer.Parse(Me.txtOrdine.Text) <> .arvOrdine Then
                            .arvOrdine = Integer.Parse(Me.txtOrdine.Text)
                        End If

                        '.arvCO
                        If Me.txtConformita.Text <> .arvCO Then
                            .arvCO = Me.txtConformita.Text
                        End If

                        '.arvNC
                        If Me.txtNonConformita.Text <> .arvNC Then
                            .arvNC = Me.txtNonConformita.Text
                        End If

                        '.arvNA
                        If Me.txtNonApplicabilita.Text <> .arvNA Then
                            .arvNA = Me.txtNonApplicabilita.Text
                        End If
                    End With
                End If
                ' Aggiorna Il data Layer e il DatSet
                ClassMain.dlSalvataggio.daArValutazione.Update(ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione)
                ' Applica Modifiche al Dataset
                ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.AcceptChanges()
            End If
            'Chiude la Maschera
            Me.Close()

        Catch expt As Exception
            ' Rolls back a half-finished insert only while the state is still -1 and the row is in
            ' the table as Added. A row that failed before AddArValutazioneRow is Detached and is
            ' skipped. The form stays open, so the user can correct the data and retry.
            If ClassMain.AppStato.arvId = -1 AndAlso rigaentita IsNot Nothing AndAlso rigaentita.RowState = System.Data.DataRowState.Added Then ClassMain.dlSalvataggio.dsSalvataggio.ArValutazione.Rows.Remove(rigaentita)
            MessageBox.Show(expt.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#End Region
#Region " Gestione Copia/Incolla "
    ''' <summary>
    ''' Copia Tutto and Incolla Tutto carry no dialog result, so the dialog stays open.
    ''' </summary>
    Private Sub btnCopiaTutto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopiaTutto.Click
        ' Copia tutto negli Appunti
        CopiaTutto()
    End Sub
    Private Sub btnIncollaTutto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIncollaTutto.Click
        ' Incolla tutto dagli Appunti
        IncollaTutto()
    End Sub

    ''' <summary>
    ''' Prefixes every occurrence of the tag in each text with a space before storing it. A text
    ''' containing the tag therefore carries " "+tag instead, so the tag appears bare only in
    ''' cliTipo. After copying, the Incolla Tutto button is refreshed against the new clipboard
    ''' contents.
    ''' </summary>
    Private Sub CopiaTutto()
        Dim risp As Boolean

        Try
            ' Inizializzazione Appunti 
            Dim cliBuffer As New ClassMain.StrClipboard

            ' Compilazione Appunti
            ' Disabilita delimitatore
            cliBuffer.cliTipo = tipoCopiaIncolla

            cliBuffer.cliTesto01 = Replace(Me.txtNonConformita.Text, tipoCopiaIncolla, " " & tipoCopiaIncolla)
            cliBuffer.cliTesto02 = Replace(Me.txtConformita.Text, tipoCopiaIncolla, " " & tipoCopiaIncolla)
            cliBuffer.cliTesto03 = Replace(Me.txtNonApplicabilita.Text, tipoCopiaIncolla, " " & tipoCopiaIncolla)

            ' SetCD's Boolean result reports failure; the user sees a warning, but the method
            ' carries on.
            risp = ClassMain.SetCD(cliBuffer)
            If Not risp Then MsgBox("Impossibile copiare negli appunti.", MsgBoxStyle.Exclamation)

            'Abilita il pulsante Incolla Tutto solo se gli Appunti sono del tipo Selezione
            risp = GestoreCopiaIncollaTutto()

        Catch expt As Exception
        End Try
    End Sub

    Private Sub IncollaTutto()
        Dim risposta As Windows.Forms.DialogResult

        Try
            ' This call both checks the clipboard tag and re-syncs the button, so a clipboard
            ' changed by another program since load is caught here.
            If GestoreCopiaIncollaTutto() Then
                ' Inizializzazione Appunti
                Dim cliBuffer As ClassMain.StrClipboard
                cliBuffer = ClassMain.GetCD
                ' Controllo tipologia clipboard
                If cliBuffer.cliTipo = tipoCopiaIncolla Then
                    Dim tipoprompt As MessageBoxButtons = MessageBoxButtons.YesNo
                    ' No is the default button, so pressing Enter keeps the current texts.
                    risposta = MessageBox.Show(Me, "Attenzione, questa operazione sostituirà tutti i dati inseriti in precedenza, procedere con l'operazione?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, tipoprompt, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If risposta = Windows.Forms.DialogResult.Yes Then

                        ' Caricamento dati
                        ' Abilita delimitatore 
                        Me.txtNonConformita.Text = Replace(cliBuffer.cliTesto01, " " & tipoCopiaIncolla, tipoCopiaIncolla)
                        Me.txtConformita.Text = Replace(cliBuffer.cliTesto02, " " & tipoCopiaIncolla, tipoCopiaIncolla)
                        Me.txtNonApplicabilita.Text = Replace(cliBuffer.cliTesto03, " " & tipoCopiaIncolla, tipoCopiaIncolla)

                    End If
                    Exit Sub
                End If
            Else
                MessageBox.Show("Non è possibile completare l'operazione", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If

        Catch expt As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enables Incolla Tutto exactly when ClassMain.CheckTipoCD accepts the tag, and returns that
    ''' same answer so callers can gate pasting on it. Any exception disables nothing and reports
    ''' False.
    ''' </summary>
    Private Function GestoreCopiaIncollaTutto() As Boolean
        Dim ris As Boolean = False

        Try
            ' Abilita pulsante se gli appunti sono di tipo copia incolla tutto
            If ClassMain.CheckTipoCD(tipoCopiaIncolla) Then
                Me.btnIncollaTutto.Enabled = True
                ris = True
            Else
                Me.btnIncollaTutto.Enabled = False
                ris = False
            End If

        Catch expt As Exception
            ris = False
        End Try
        Return ris
    End Function


#End Region

End Class
