' Edits one evaluation row of the FtValutazione table, either a new one or an existing one,
' depending on whether AppStato.ftvId is -1 or positive. Load sizes the form, fills the fields
' through CaricaDati and sets whether pasting is available. Ok runs ControllaDati and then
' SalvaDati, which writes through the data adapter and closes the form. A clipboard "copy all" and
' "paste all" pair moves the three text fields between forms under a type marker, and
' GestoreCopiaIncollaTutto keeps the paste button in step with what the clipboard holds.
Option Strict Off
Option Explicit On

Imports RegSw
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Public Class FrmEditFtValutazione

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Dichiarazioni "

    Private flagannullachiusuraform As Boolean = False
    ''' <summary>
    ''' Makes the first focus on the tab control jump to txtConformita only once, so later focus
    ''' changes are left alone.
    ''' </summary>
    Private flagprimofocus As Boolean = True
    ''' <summary>
    ''' Type tag written into the clipboard record and checked on paste, so only data copied by this
    ''' form can be pasted here.
    ''' </summary>
    Private tipoCopiaIncolla As String = "#DSVF3F"

#End Region

    Private Sub FrmEditFtValutazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)

        Me.Left = PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = PosizioneFormVert(Me.Top, Me.Height)

        ' txtOrdine keeps its designer font; only the three free-text fields get the font from
        ' preferences.
        Dim f As Font = CreaFontdaPreferenze()
        txtConformita.Font = f
        txtCommento.Font = f
        txtSicurezza.Font = f
        CaricaDati()
        ' Called after CaricaDati so the paste button's state matches the clipboard content as it
        ' is when the form opens.
        GestoreCopiaIncollaTutto()
    End Sub

    Private Sub FrmEditFtValutazione_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' controllo se annullare chiusura form
        If flagannullachiusuraform Then
            ' The flag cancels one close and is reset at once, so Annulla, Ok or the window
            ' button still close normally. Copia Tutto and Incolla Tutto carry no dialog result.
            e.Cancel = True
            flagannullachiusuraform = False
        End If
    End Sub

    Private Sub utcEditValutazioneFt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditValutazioneFt.GotFocus
        Try
            If flagprimofocus Then
                flagprimofocus = False
                ' Puts the caret at the start of the field with nothing selected, rather than at
                ' the end of loaded text.
                txtConformita.Focus()
                txtConformita.SelectionStart = 0
                txtConformita.SelectionLength = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' When ControllaDati returns 0 nothing is saved and the form stays open for correction.
        If ControllaDati() = 1 Then
            SalvaDati()
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub CaricaDati()
        Dim rw As XSalvataggio.FtValutazioneRow

        ' An ftvId of 0 or below -1 matches neither branch, so the fields and title keep their
        ' designer values.
        If AppStato.ftvId = -1 Then
            ' inserimento nuovo record
            ' carico i dati di default
            txtOrdine.Text = getMaxOrdine.ToString
            txtConformita.Text = ""
            txtSicurezza.Text = ""
            txtCommento.Text = ""
            Me.Text = "Nuovo"
        End If

        If AppStato.ftvId > 0 Then
            ' caricamento del record
            rw = dlSalvataggio.dsSalvataggio.FtValutazione.FindByftvId(AppStato.ftvId)
            ' When the id is not found in the table, the fields stay empty but the title still
            ' reads "Modifica".
            If Not IsNothing(rw) Then
                txtOrdine.Text = rw.ftvOrdine.ToString
                txtConformita.Text = rw.ftvEC
                txtSicurezza.Text = rw.ftvMA
                txtCommento.Text = rw.ftvCO
            End If
            Me.Text = "Modifica"
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next order value as the highest ftvOrdine over every row in the table plus the
    ''' preference step; for example, with values 10, 30 and 20 and a step of 10 it returns 40. An
    ''' empty table gives just the step, and any failed conversion gives 0.
    ''' </summary>
    Private Function getMaxOrdine() As Integer
        Dim res As Integer = 0
        Try
            Dim max As Integer = dlSalvataggio.dsSalvataggio.FtValutazione.Rows.Count - 1
            Dim i As Integer
            For i = 0 To max
                If CInt(dlSalvataggio.dsSalvataggio.FtValutazione.Item(i)("ftvOrdine")) > res Then
                    res = CInt(dlSalvataggio.dsSalvataggio.FtValutazione.Item(i)("ftvOrdine"))
                End If
            Next
            res = res + AppPreferenze.incrOrdine
        Catch ex As Exception
            res = 0
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Returns 1 only when the order text is numeric. It rewrites the text as its integer part, so
    ''' "7.9" becomes "7" and "-3.5" becomes "-3". A value too large for Integer passes here, then
    ''' fails in Integer.Parse during SalvaDati, which shows the error.
    ''' </summary>
    Private Function ControllaDati() As Integer
        Dim res As Integer = 0
        Try
            ' controllo se il campo ordine è valorizzato
            If Not isNumeric(txtOrdine.Text) Then
                MessageBox.Show("Valore non valido per il campo Ordine", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Function
            Else
                txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString
            End If
            res = 1
        Catch ex As Exception
            res = 0
        End Try
        Return res
    End Function

    Private Sub SalvaDati()
        Try
            If AppStato.ftvId = -1 Then
                Dim rw As XSalvataggio.FtValutazioneRow
                ' inserimento nuovo record
                rw = dlSalvataggio.dsSalvataggio.FtValutazione.NewFtValutazioneRow()
                rw.ftvOrdine = Integer.Parse(txtOrdine.Text)
                rw.ftvEC = txtConformita.Text
                rw.ftvMA = txtSicurezza.Text
                rw.ftvCO = txtCommento.Text
                ' A new row is tied to the currently selected element's comCodice; an edited row
                ' keeps the one it already has.
                rw.comCodice = ElementoSelezionato.eleComma
                dlSalvataggio.dsSalvataggio.FtValutazione.AddFtValutazioneRow(rw)
                Try
                    dlSalvataggio.daFtValutazione.Update(dlSalvataggio.dsSalvataggio.FtValutazione)
                Catch
                    ' an added row that was not saved is taken out of the table again
                    rw.RejectChanges()
                    Throw
                End Try
                dlSalvataggio.dsSalvataggio.FtValutazione.AcceptChanges()
                'aggiorno il dataset di stato della maschera
                AppStato.ftvId = rw.ftvId
            End If

            If AppStato.ftvId > 0 Then
                ' modifica del record
                Dim rw As XSalvataggio.FtValutazioneRow = dlSalvataggio.dsSalvataggio.FtValutazione.FindByftvId(AppStato.ftvId)
                If Not IsNothing(rw) Then
                    ' Each column is assigned only when the field text differs from the stored
                    ' value.
                    If Not Integer.Parse(txtOrdine.Text) = rw.ftvOrdine Then
                        rw.ftvOrdine = Integer.Parse(txtOrdine.Text)
                    End If
                    If Not (txtConformita.Text = rw.ftvEC) Then
                        rw.ftvEC = txtConformita.Text
                    End If
                    If Not (txtSicurezza.Text = rw.ftvMA) Then
                        rw.ftvMA = txtSicurezza.Text
                    End If
                    If Not (txtCommento.Text = rw.ftvCO) Then
                        rw.ftvCO = txtCommento.Text
                    End If
                End If
                dlSalvataggio.daFtValutazione.Update(dlSalvataggio.dsSalvataggio.FtValutazione)
                dlSalvataggio.dsSalvataggio.FtValutazione.AcceptChanges()
            End If

            ' The form closes only after a save that raised no error. On failure the message shows
            ' and the user's edits stay on screen.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#Region "Copia e Incolla TUTTO"

    Private Sub btnCopiaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiaTutto.Click
        CopiaTutto()
    End Sub

    Private Sub btnIncollaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncollaTutto.Click
        IncollaTutto()
    End Sub

    ''' <summary>
    ''' Any occurrence of the marker inside a field gets a leading space, and IncollaTutto strips it
    ''' again; for example, "A#DSVF3F" travels as "A #DSVF3F" and comes back unchanged.
    ''' </summary>
    Private Sub CopiaTutto()
        Dim cli As StrClipboard
        Try
            cli.cliTipo = tipoCopiaIncolla
            cli.cliTesto01 = Replace(txtConformita.Text, tipoCopiaIncolla, " " + tipoCopiaIncolla)
            cli.cliTesto02 = Replace(txtSicurezza.Text, tipoCopiaIncolla, " " + tipoCopiaIncolla)
            cli.cliTesto03 = Replace(txtCommento.Text, tipoCopiaIncolla, " " + tipoCopiaIncolla)
            Dim esito As Boolean = SetCD(cli)
            If Not esito Then MsgBox("Impossibile copiare negli appunti.", MsgBoxStyle.Exclamation)
            ' Refreshes the paste button so it is enabled right after a successful copy.
            esito = GestoreCopiaIncollaTutto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub IncollaTutto()
        Try
            ' Checks the clipboard again at click time, because its content may have changed since
            ' the button was last enabled.
            If GestoreCopiaIncollaTutto() Then
                Dim cli As StrClipboard = GetCD()
                If cli.cliTipo = tipoCopiaIncolla Then
                    Dim b As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.YesNo
                    Dim dlg As System.Windows.Forms.DialogResult
                    ' "No" is the default button, so pressing Enter does not overwrite the fields.
                    dlg = MessageBox.Show(Me, "Attenzione, questa operazione sostituirà tutti i dati inseriti in precedenza, procedere con l'operazione?", AppPreImpostazioni.nomeApplicazioneVisualizzazione, b, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If dlg = System.Windows.Forms.DialogResult.Yes Then
                        txtConformita.Text = Replace(cli.cliTesto01, " " + tipoCopiaIncolla, tipoCopiaIncolla)
                        txtSicurezza.Text = Replace(cli.cliTesto02, " " + tipoCopiaIncolla, tipoCopiaIncolla)
                        txtCommento.Text = Replace(cli.cliTesto03, " " + tipoCopiaIncolla, tipoCopiaIncolla)
                    End If
                End If
            Else
                MessageBox.Show("Non è possibile completare l'operazione", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns whether the clipboard holds data of this form's type, and enables or disables the
    ''' paste button to match. Any error counts as false and leaves the button as it was.
    ''' </summary>
    Private Function GestoreCopiaIncollaTutto() As Boolean
        Dim res As Boolean = False
        Try
            If CheckTipoCD(tipoCopiaIncolla) Then
                btnIncollaTutto.Enabled = True
                res = True
            Else
                btnIncollaTutto.Enabled = False
                res = False
            End If
        Catch ex As Exception
            res = False
        End Try
        Return res
    End Function

#End Region

End Class
