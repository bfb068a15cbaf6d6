''' <summary>
''' Shows the current licence state and, from the Demo state, lets the user enter a licence holder
''' name and an eight-part serial to register the program. On load, VisualizzaDatiRegistrazione
''' reads the shared ClassMain.AppRegistrazione values. For any mode other than "Demo" it fills in
''' the holder and locks the entry controls. Pressing OK runs EseguiRegistrazione, which joins the
''' eight code boxes, checks them with ClassMain.VerificaSerialeCorretto and stores user and serial
''' through ClassMain.SetHKCULMKey. The per-box TextChanged and GotFocus handlers move focus forward
''' and preselect text so the code groups can be typed in one go.
''' </summary>
Public Class FrmRegistrazione


#Region "Routine di inizializzazione"

    ''' <summary>
    ''' The form's whole initial state comes from VisualizzaDatiRegistrazione.
    ''' </summary>
    Private Sub FrmRegistrazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            VisualizzaDatiRegistrazione()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub VisualizzaDatiRegistrazione()
        Try
            ' Demo mode returns here after showing the bare mode text, leaving the user and code
            ' fields and the OK button untouched so a licence can be entered.
            If ClassMain.AppRegistrazione.regModalita = "Demo" Then
                txtStatoRegistrazione.Text = ClassMain.AppRegistrazione.regModalita
                Return
            End If

            Dim ostr As String = ""
            ' UCase makes "f" and "F" equivalent. For example, regTipologia "f" shows the mode
            ' followed by " (Versione Completa)", and every other value gets " (Versione Base)".
            Select Case UCase(ClassMain.AppRegistrazione.regTipologia)
                Case "F"
                    ostr = " (Versione Completa)"
                Case Else
                    ostr = " (Versione Base)"
            End Select

            txtStatoRegistrazione.Text = ClassMain.AppRegistrazione.regModalita & ostr


            '   Impostare le caratteristiche della sezione registrazione
            txtUtente.Text = ClassMain.AppRegistrazione.regUtenteLicenza
            ' Outside Demo mode the form only displays data: code boxes disabled, OK hidden and
            ' user name read-only, so btnOk_Click cannot be triggered to register again.
            txtCodice1.Enabled = False
            txtCodice2.Enabled = False
            txtCodice3.Enabled = False
            txtCodice4.Enabled = False
            txtCodice5.Enabled = False
            txtCodice6.Enabled = False
            txtCodice7.Enabled = False
            txtCodice8.Enabled = False
            btnOk.Visible = False
            txtUtente.ReadOnly = True

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Routine per le operazioni di registrazione"

    ''' <summary>
    ''' Nothing is written unless the serial check passes, and the form closes only on success.
    ''' </summary>
    Private Sub EseguiRegistrazione()
        Try
            Dim strUtente, strSerial As String
            strUtente = Me.txtUtente.Text
            ' Groups are joined with no separator, so with five characters in each box the serial
            ' passed on is 40 characters long.
            strSerial = txtCodice1.Text & txtCodice2.Text & txtCodice3.Text & txtCodice4.Text & txtCodice5.Text & txtCodice6.Text & txtCodice7.Text & txtCodice8.Text
            Dim b As Boolean
            ' A False result leaves the registry untouched and keeps the form open so the user can
            ' correct the entries.
            b = ClassMain.VerificaSerialeCorretto(strUtente, strSerial)
            If b Then
                ' The message below says the registered mode applies at the next start, because
                ' ClassMain.AppRegistrazione is not updated here.
                ClassMain.SetHKCULMKey("RegUser", strUtente)
                ClassMain.SetHKCULMKey("RegSerial", strSerial)

                MessageBox.Show("Registrazione completata con successo. Il software funzionerà in modalità registrata al prossimo avvio.", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Me.Close()
            Else
                MessageBox.Show("I dati di registrazione non sono validi per questa versione del software.", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            ' Exceptions from the check or the registry writes end up here with a single generic
            ' message, and the form stays open.
            MessageBox.Show("Si è verificato un errore nel tentativo di effettuare la operazioni di registrazione.", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "Gestione degli eventi"

#Region "Gestione degli eventi per i pulsanti di comando"

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Registration runs only from this button, which stays reachable just in Demo mode.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            EseguiRegistrazione()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Gestione mirata degli eventi per i testbox"

    ''' <summary>
    ''' Reaching five characters moves focus to the next group; the &gt;= test also advances when
    ''' longer text is pasted in.
    ''' </summary>
    Private Sub txtCodice1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice1.TextChanged
        If txtCodice1.Text.Length >= 5 Then
            txtCodice2.Focus()
        End If
    End Sub

    Private Sub txtCodice2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice2.TextChanged
        If txtCodice2.Text.Length >= 5 Then
            txtCodice3.Focus()
        End If
    End Sub

    Private Sub txtCodice3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice3.TextChanged
        If txtCodice3.Text.Length >= 5 Then
            txtCodice4.Focus()
        End If
    End Sub

    Private Sub txtCodice4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice4.TextChanged
        If txtCodice4.Text.Length >= 5 Then
            txtCodice5.Focus()
        End If
    End Sub

    Private Sub txtCodice5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice5.TextChanged
        If txtCodice5.Text.Length >= 5 Then
            txtCodice6.Focus()
        End If
    End Sub

    Private Sub txtCodice6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice6.TextChanged
        If txtCodice6.Text.Length >= 5 Then
            txtCodice7.Focus()
        End If
    End Sub

    Private Sub txtCodice7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice7.TextChanged
        If txtCodice7.Text.Length >= 5 Then
            txtCodice8.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The last group has no next box, so no focus change is made here.
    ''' </summary>
    Private Sub txtCodice8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice8.TextChanged

    End Sub

    ''' <summary>
    ''' Selecting all on focus means typing replaces the whole group, which helps when the
    ''' auto-advance lands on a box that already has text.
    ''' </summary>
    Private Sub txtCodice1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice1.GotFocus
        txtCodice1.SelectAll()
    End Sub

    Private Sub txtCodice2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice2.GotFocus
        txtCodice2.SelectAll()
    End Sub

    Private Sub txtCodice3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice3.GotFocus
        txtCodice3.SelectAll()
    End Sub

    Private Sub txtCodice4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice4.GotFocus
        txtCodice4.SelectAll()
    End Sub

    Private Sub txtCodice5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice5.GotFocus
        txtCodice5.SelectAll()
    End Sub

    Private Sub txtCodice6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice6.GotFocus
        txtCodice6.SelectAll()
    End Sub

    Private Sub txtCodice7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice7.GotFocus
        txtCodice7.SelectAll()
    End Sub

    Private Sub txtCodice8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodice8.GotFocus
        txtCodice8.SelectAll()
    End Sub

#End Region

#Region "Gestione generale di eventi"

    ''' <summary>
    ''' Only the first time the container gets focus is focus handed to the user name, with the
    ''' caret at the start and nothing selected; later focus events do nothing.
    ''' </summary>
    Private Sub utcRegistrazione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcRegistrazione.GotFocus
        Try
            If flagprimofocus Then
                flagprimofocus = False
                txtUtente.Focus()
                txtUtente.SelectionStart = 0
                txtUtente.SelectionLength = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#Region "Dichiarazione variabili globali"

    ''' <summary>
    ''' Starts True and is cleared once by utcRegistrazione_GotFocus; nothing sets it back.
    ''' </summary>
    Dim flagprimofocus As Boolean = True

#End Region


End Class
