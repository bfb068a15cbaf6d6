' Dialog that asks for a number and one of five categories, then writes the number followed by the
' category's two-letter code into the shared ClassMain.AppStato.personaEsposta and closes. Load
' fills the category combo. OK runs ControllaDati and calls SalvaDati only when it returns 1.
' Cancel closes without touching the shared state. The load, OK and focus handlers swallow
' exceptions, so a failure leaves the form open with no message.
#Region " Option "
Option Strict On
Option Explicit On
#End Region

#Region " Imports "
Imports System
#End Region

Public Class FrmEditPersoneEsposte

    ''' <summary>
    ''' Stays True until the tab control first gets focus, so the cursor is moved to txtNumero only
    ''' once.
    ''' </summary>
    Private flagprimofocus As Boolean = True

#Region " Costruttori e Distruttori di classe "

    Public Sub New()
        MyBase.New()
        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

#End Region

    Private Sub FrmEditPersoneEsposte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PopolaComboPersoneEsposte()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Dim operazione As Integer = 0
            operazione = ControllaDati()
            If operazione = 1 Then
                Call SalvaDati()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On the first focus only, this moves focus to txtNumero with the caret at position 0 and
    ''' nothing selected.
    ''' </summary>
    Private Sub utcEditPersoneEsposte_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditPersoneEsposte.GotFocus
        Try
            If flagprimofocus = True Then
                flagprimofocus = False
                txtNumero.Focus()
                txtNumero.SelectionStart = 0
                txtNumero.SelectionLength = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' These item texts must match the Case labels in SalvaDati exactly. If one is renamed here but
    ''' not there, SalvaDati sets nothing but still closes the form.
    ''' </summary>
    Private Sub PopolaComboPersoneEsposte()
        Try
            cboTipologia.Items.Clear()
            cboTipologia.Items.Add("OG - Operatore Generico")
            cboTipologia.Items.Add("OC - Operatore Conduttore")
            cboTipologia.Items.Add("OE - Operatore Elettrico")
            cboTipologia.Items.Add("OM - Operatore Meccanico")
            cboTipologia.Items.Add("TS - Tecnico Specializzato")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 only when both fields are non-empty, as counted by contatoreok. Each empty field
    ''' shows its own error box, so two boxes can appear in a row. Any exception yields 0.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim res As Integer = 0
        Dim contatoreok As Integer = 0
        Try
            If (txtNumero.Text = "") Then
                MessageBox.Show("Valore non valido per il campo Numero", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                 MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                contatoreok += 1
            End If
            If (cboTipologia.Text = "") Then
                MessageBox.Show("Valore non valido per il campo Tipologia", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                 MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                contatoreok += 1
            End If
            If contatoreok = 2 Then
                res = 1
            End If
        Catch exc As Exception
            res = 0
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Builds the value as the number plus the selected item's code, e.g. "12" with "OE - Operatore
    ''' Elettrico" gives "12OE". Text that matches no case leaves personaEsposta unchanged, yet the
    ''' form still closes.
    ''' </summary>
    Private Sub SalvaDati()
        Try
            Select Case cboTipologia.Text
                Case "OG - Operatore Generico"
                    ClassMain.AppStato.personaEsposta = txtNumero.Text & "OG"
                Case "OC - Operatore Conduttore"
                    ClassMain.AppStato.personaEsposta = txtNumero.Text & "OC"
                Case "OE - Operatore Elettrico"
                    ClassMain.AppStato.personaEsposta = txtNumero.Text & "OE"
                Case "OM - Operatore Meccanico"
                    ClassMain.AppStato.personaEsposta = txtNumero.Text & "OM"
                Case "TS - Tecnico Specializzato"
                    ClassMain.AppStato.personaEsposta = txtNumero.Text & "TS"
            End Select
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
