''' <summary>
''' Edits one note kept as the "NoteDocumento" row of the Variabili table in
''' ClassMain.dlSalvataggio.dsSalvataggio. On load the form is sized and placed, then the row's
''' value fills the text box. OK calls SalvaDati only when ControllaDati returns 1. SalvaDati
''' changes or adds the row, writes it back through daVariabili and closes the form. Cancel closes
''' without writing anything.
''' </summary>
Public Class FrmNoteDocumento

#Region " Codice generato da Progettazione Windows Form "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

#End Region

    Private Sub FrmNoteDocumento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 600)
        ' Position is computed after resizing so it uses the final Width and Height.
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)
        CaricaDati()
    End Sub

    ''' <summary>
    ''' Focus moves to the text box with the caret after the last character.
    ''' </summary>
    Private Sub utcEditNoteDocumento_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles utcEditNoteDocumento.GotFocus
        txtNoteDocumento.Focus()
        txtNoteDocumento.SelectionStart = txtNoteDocumento.Text.Length
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If ControllaDati() = 1 Then
            SalvaDati()
        End If
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub CaricaDati()
        Dim Riga As XSalvataggio.VariabiliRow

        Riga = ClassMain.dlSalvataggio.dsSalvataggio.Variabili.FindByvarVariabile("NoteDocumento")
        ' If no row exists the text box keeps its designer text.
        If Not Riga Is Nothing Then
            Me.txtNoteDocumento.Text = Riga.varValore.ToString
        End If
        Me.Text = "Modifica"
    End Sub

    Private Function ControllaDati() As Integer
        Dim Successo As Integer = 0

        Try
            Successo = 1
        Catch ex As Exception
            Successo = 0
        End Try

        Return Successo
    End Function

    Private Sub SalvaDati()
        Dim Riga As XSalvataggio.VariabiliRow

        Try
            Riga = ClassMain.dlSalvataggio.dsSalvataggio.Variabili.FindByvarVariabile("NoteDocumento")
            If Not Riga Is Nothing Then
                ' The value is assigned only when it differs, so an unchanged note leaves the row
                ' unmodified.
                If txtNoteDocumento.Text <> Riga.varValore Then
                    Riga.varValore = txtNoteDocumento.Text
                End If
            Else
                ' With no row yet, a new one is added under the same key.
                Dim NewVariabiliRow As XSalvataggio.VariabiliRow
                NewVariabiliRow = ClassMain.dlSalvataggio.dsSalvataggio.Variabili.NewVariabiliRow()
                NewVariabiliRow.varVariabile = "NoteDocumento"
                NewVariabiliRow.varValore = txtNoteDocumento.Text
                ClassMain.dlSalvataggio.dsSalvataggio.Variabili.AddVariabiliRow(NewVariabiliRow)
            End If
            ' Update writes the pending insert or change. AcceptChanges runs only after Update
            ' succeeds.
            ClassMain.dlSalvataggio.daVariabili.Update(ClassMain.dlSalvataggio.dsSalvataggio.Variabili)
            ClassMain.dlSalvataggio.dsSalvataggio.Variabili.AcceptChanges()
            Me.Close()
        Catch ex As Exception
            ' If Update fails, the form stays open and the change stays pending in the dataset.
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class
