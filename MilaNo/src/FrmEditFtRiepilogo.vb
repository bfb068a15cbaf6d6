''' <summary>
''' Lets the user edit the state and result of the summary record keyed by the selected element's
''' eleComma code. On load, PopolaComboStatoRisultato fills two in-memory lookup tables with fixed
''' codes and binds cboStato and cboRisultato to them. SelezionaComboStatoRisultato then reads the
''' matching FtRiepilogo row from the shared ClassMain.dlSalvataggio dataset to preselect both
''' combos, falling back to code 0. OK runs SalvaDati, which edits that row or adds a new one, sends
''' the table through daFtRiepilogo, accepts the changes and closes the form. Annulla closes without
''' touching the dataset.
''' </summary>
Public Class FrmEditFtRiepilogo
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts True so that only the first GotFocus of utcEditFtRiepilogo moves focus to cboStato;
    ''' after that, focus is left where it lands.
    ''' </summary>
    Dim flagprimofocus As Boolean = True


#Region " Codice generato da Progettazione Windows Form "


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


#End Region

    Private Sub FrmEditFtRiepilogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup rows must exist and be bound before values are selected, so that each code
        ' set on a combo has a row to show.
        Me.PopolaComboStatoRisultato()
        Me.SelezionaComboStatoRisultato()
    End Sub

    Private Sub utcEditFtRiepilogo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditFtRiepilogo.GotFocus
        Try
            If Me.flagprimofocus Then
                Me.flagprimofocus = False
                Me.cboStato.Focus()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.SalvaDati()
    End Sub

    ''' <summary>
    ''' Copies the stored codes into the combos. ftrStato 1 or 2 is kept and any other value becomes
    ''' 0, so a stored 7 shows "Da Valutare". ftrRisultato 1 to 4 is kept and anything else becomes
    ''' 0.
    ''' </summary>
    Private Sub SelezionaComboStatoRisultato()
        'verifica lo stato comma dell'elemento e del programma corrente
        Dim drFtRiep As XSalvataggio.FtRiepilogoRow = ClassMain.dlSalvataggio.dsSalvataggio.FtRiepilogo.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
        If Not drFtRiep Is Nothing Then
            Select Case drFtRiep.ftrStato
                Case 1
                    Me.cboStato.Value = 1
                Case 2
                    Me.cboStato.Value = 2
                Case Else
                    Me.cboStato.Value = 0
            End Select
            Select Case drFtRiep.ftrRisultato
                Case 1
                    Me.cboRisultato.Value = 1
                Case 2
                    Me.cboRisultato.Value = 2
                Case 3
                    Me.cboRisultato.Value = 3
                Case 4
                    Me.cboRisultato.Value = 4
                Case Else
                    Me.cboRisultato.Value = 0
            End Select
        Else
            ' No row is saved yet for this comma code, so both combos start at code 0.
            Me.cboStato.Value = 0
            Me.cboRisultato.Value = 0
        End If
    End Sub

    Private Sub PopolaComboStatoRisultato()
        ' indice stays 0, so every block below runs and each adds exactly one row.
        Dim indice As Integer = 0
        If indice = 0 Then
            Dim Nuova As XLookUp.StatoRow = Me.dsStatoRisultato.Stato.NewStatoRow()
            Nuova.staCodice = 0
            Nuova.staDescrizione = "Da Valutare"
            Me.dsStatoRisultato.Stato.AddStatoRow(Nuova)
        End If
        If indice = 0 Then
            Dim Nuova As XLookUp.StatoRow = Me.dsStatoRisultato.Stato.NewStatoRow()
            Nuova.staCodice = 1
            Nuova.staDescrizione = "Valutato"
            Me.dsStatoRisultato.Stato.AddStatoRow(Nuova)
        End If
        If indice = 0 Then
            Dim Nuova As XLookUp.StatoRow = Me.dsStatoRisultato.Stato.NewStatoRow()
            Nuova.staCodice = 2
            Nuova.staDescrizione = "Da Completare"
            Me.dsStatoRisultato.Stato.AddStatoRow(Nuova)
        End If
        ' The Risultato lookup gets only codes 0, 1 and 4, with a single space as the description
        ' for 0.
        If indice = 0 Then
            Dim Nuova As XLookUp.RisultatoRow = Me.dsStatoRisultato.Risultato.NewRisultatoRow()
            Nuova.risCodice = 0
            Nuova.risDescrizione = " "
            Me.dsStatoRisultato.Risultato.AddRisultatoRow(Nuova)
        End If
        If indice = 0 Then
            Dim Nuova As XLookUp.RisultatoRow = Me.dsStatoRisultato.Risultato.NewRisultatoRow()
            Nuova.risCodice = 1
            Nuova.risDescrizione = "Non Applicabile"
            Me.dsStatoRisultato.Risultato.AddRisultatoRow(Nuova)
        End If
        If indice = 0 Then
            Dim Nuova As XLookUp.RisultatoRow = Me.dsStatoRisultato.Risultato.NewRisultatoRow()
            Nuova.risCodice = 4
            Nuova.risDescrizione = "Applicabile"
            Me.dsStatoRisultato.Risultato.AddRisultatoRow(Nuova)
        End If

        'lega la combo Stato
        Me.cboStato.DataSource = Me.dsStatoRisultato
        Me.cboStato.DataMember = "Stato"
        Me.cboStato.ValueMember = "staCodice"
        Me.cboStato.DisplayMember = "staDescrizione"
        'lega la combo Risultato
        Me.cboRisultato.DataSource = Me.dsStatoRisultato
        Me.cboRisultato.DataMember = "Risultato"
        Me.cboRisultato.ValueMember = "risCodice"
        Me.cboRisultato.DisplayMember = "risDescrizione"
    End Sub

    ''' <summary>
    ''' Chooses an image index from the state code, compared as a string; a row with a code outside
    ''' 0 to 2 gets no image.
    ''' </summary>
    Private Sub cboStato_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles cboStato.InitializeRow
        'Riga da valutare
        If CStr(e.Row.Cells("staCodice").Value) = "0" Then
            e.Row.Appearance.Image = 0
        End If
        'Riga valutata
        If CStr(e.Row.Cells("staCodice").Value) = "1" Then
            e.Row.Appearance.Image = 1
        End If
        'Riga da completare
        If CStr(e.Row.Cells("staCodice").Value) = "2" Then
            e.Row.Appearance.Image = 2
        End If
    End Sub

    ''' <summary>
    ''' Codes 2 and 4 both use image index 4, and the code 0 row gets no image.
    ''' </summary>
    Private Sub cboRisultato_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles cboRisultato.InitializeRow
        'Riga non applicabile
        If CStr(e.Row.Cells("risCodice").Value) = "1" Then
            e.Row.Appearance.Image = 3
        End If
        'Riga da completare
        If CStr(e.Row.Cells("risCodice").Value) = "2" Then
            e.Row.Appearance.Image = 4

        End If
        'Riga non valutata
        If CStr(e.Row.Cells("risCodice").Value) = "3" Then
            e.Row.Appearance.Image = 5
        End If
        If CStr(e.Row.Cells("risCodice").Value) = "4" Then
            e.Row.Appearance.Image = 4
        End If
    End Sub


    ''' <summary>
    ''' rigaSalvata tracks whichever row was edited or added, so the Catch block can undo it if the
    ''' save fails.
    ''' </summary>
    Private Sub SalvaDati()
        Dim rigaSalvata As XSalvataggio.FtRiepilogoRow = Nothing
        Try
            'verifica lo stato comma dell'elemento e del programma corrente
            Dim drFtRiep As XSalvataggio.FtRiepilogoRow = ClassMain.dlSalvataggio.dsSalvataggio.FtRiepilogo.FindBycomCodice(ClassMain.ElementoSelezionato.eleComma)
            rigaSalvata = drFtRiep
            If Not drFtRiep Is Nothing Then
                ' Writes each field only when the combo value differs from the stored one.
                If Not CInt(Me.cboStato.Value) = drFtRiep.ftrStato Then
                    drFtRiep.ftrStato = CInt(Me.cboStato.Value)
                End If
                If Not CInt(Me.cboRisultato.Value) = drFtRiep.ftrRisultato Then
                    drFtRiep.ftrRisultato = CInt(Me.cboRisultato.Value)
                End If
            End If

            ' No row exists for this comma code, so a new one is created with the key and both
            ' chosen codes.
            If drFtRiep Is Nothing Then
                Dim nuovo As XSalvataggio.FtRiepilogoRow = ClassMain.dlSalvataggio.dsSalvataggio.FtRiepilogo.NewFtRiepilogoRow()
                nuovo.comCodice = ClassMain.ElementoSelezionato.eleComma
                nuovo.ftrStato = CInt(Me.cboStato.Value)
                nuovo.ftrRisultato = CInt(Me.cboRisultato.Value)
                ClassMain.dlSalvataggio.dsSalvataggio.FtRiepilogo.AddFtRiepilogoRow(nuovo)
                rigaSalvata = nuovo
            End If

            ' Update sends every pending change in the FtRiepilogo table to the data source.
            ' AcceptChanges then marks the rows unchanged so the same changes are not sent again.
            ClassMain.dlSalvataggio.daFtRiepilogo.Update(ClassMain.dlSalvataggio.dsSalvataggio.FtRiepilogo)
            ClassMain.dlSalvataggio.dsSalvataggio.FtRiepilogo.AcceptChanges()
            Me.Close()
        Catch ex As Exception
            ' RejectChanges restores an edited row's original values or removes a newly added row.
            ' The form then stays open and shows the full exception text.
            If Not rigaSalvata Is Nothing Then rigaSalvata.RejectChanges()
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


End Class
