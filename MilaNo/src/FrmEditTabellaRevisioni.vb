''' <summary>
''' Creates or edits one row of the Revisioni table in the shared dataset, choosing the mode from
''' ClassMain.AppStato.revId: -1 means a new row and a positive value is the id of the row to edit.
''' On load the form sizes and places itself, then CaricaDati fills the text boxes, proposing the
''' next order value for a new row. OK runs ControllaDati and, only when it returns 1, SalvaDati.
''' SalvaDati copies the boxes into the row, sends the table through daRevisioni.Update, accepts the
''' changes and closes the form.
''' </summary>
Public Class FrmEditTabellaRevisioni
    Inherits System.Windows.Forms.Form

#Region " Costruttori e Distruttori "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub
#End Region

#Region " Variabili "

    ''' <summary>
    ''' Starts True and is cleared on the first GotFocus of utcEditQuadroNormativo, so the focus is
    ''' moved to txtNumero only once.
    ''' </summary>
    Private flagprimofocus As Boolean = True

#End Region

#Region " Eventi "

    Private Sub FrmEditTabellaRevisioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'dimensionamento e posizionamento del form
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(MyBase.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(MyBase.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 600)
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        'caricamento dati
        CaricaDati()
    End Sub

    Private Sub utcEditQuadroNormativo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcEditQuadroNormativo.GotFocus
        Try
            ' The first time the control gets focus, it passes the focus to txtNumero with the
            ' caret at the start and nothing selected; any exception here is ignored.
            If flagprimofocus Then
                flagprimofocus = False
                txtNumero.Focus()
                txtNumero.SelectionStart = 0
                txtNumero.SelectionLength = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    'evento click del btnOk
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' When ControllaDati returns 0, nothing is saved and the dialog stays open for correction.
        If ControllaDati() = 1 Then
            SalvaDati()
        End If
    End Sub

    'evento click del btnAnnulla
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

#End Region

#Region " Procedure Private "

    'caricamento dei dati di dettaglio
    Private Sub CaricaDati()

        ' A revId of 0, or below 0 other than -1, matches neither branch, so the boxes and the
        ' title keep their designer values.
        If ClassMain.AppStato.revId = -1 Then 'nuovo
            ' With a highest existing revOrdine of 30 and incrOrdine of 10, the box shows 40.
            txtOrdine.Text = getMaxOrdine().ToString
            txtNumero.Text = ""
            txtData.Text = ""
            txtNote.Text = ""
            txtPreparato.Text = ""
            txtVerificato.Text = ""
            txtApprovato.Text = ""

            Me.Text = "Nuovo"

        End If

        If ClassMain.AppStato.revId > 0 Then 'modifica
            Dim RevisioniRow As XSalvataggio.RevisioniRow
            RevisioniRow = ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.FindByrevId(ClassMain.AppStato.revId)
            ' If no row has this id, the boxes stay as designed but the title still reads
            ' "Modifica".
            If Not RevisioniRow Is Nothing Then
                txtOrdine.Text = RevisioniRow.revOrdine.ToString
                txtNumero.Text = RevisioniRow.revNumero
                txtData.Text = RevisioniRow.revData
                txtNote.Text = RevisioniRow.revNote
                txtPreparato.Text = RevisioniRow.revPreparato
                txtVerificato.Text = RevisioniRow.revVerificato
                txtApprovato.Text = RevisioniRow.revApprovato
            End If
            Me.Text = "Modifica"
        End If
    End Sub

    'funzione di ritorno del nuovo ordine
    Private Function getMaxOrdine() As Integer
        ' Starts at 0, so an empty table, or one whose order values are all 0 or negative, yields
        ' just incrOrdine.
        Dim maxOrdine As Integer = 0
        Try
            Dim numrighe As Integer = ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.Rows.Count - 1
            Dim i As Integer
            For i = 0 To numrighe
                If CInt(ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.Item(i)("revOrdine")) > maxOrdine Then
                    maxOrdine = CInt(ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.Item(i)("revOrdine"))
                End If
            Next

            maxOrdine += ClassMain.AppPreferenze.incrOrdine
        Catch ex As Exception
            ' Any failure, such as a DBNull revOrdine that CInt cannot convert, gives 0 without
            ' adding incrOrdine.
            maxOrdine = 0
        End Try

        Return maxOrdine
    End Function

    '0 = problemi
    '1 = ok
    Private Function ControllaDati() As Integer
        Dim ris As Integer = 0
        Try
            If ClassMain.isNumeric(txtOrdine.Text) = False Then
                MessageBox.Show("Valore non valido per il campo Ordine", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            Else
                ' Truncation turns "12.7" into "12", so the Integer.Parse calls in SalvaDati get a
                ' whole number; a value outside the Integer range still fails there and is shown
                ' by its handler.
                txtOrdine.Text = Decimal.Truncate(Decimal.Parse(txtOrdine.Text)).ToString()
            End If

            ris = 1
        Catch ex As Exception
            ' If Decimal.Parse rejects text that isNumeric accepted, validation fails silently,
            ' with no message.
            ris = 0
        End Try
        Return ris
    End Function

    'salvataggio dei dati
    Private Sub SalvaDati()
        Try
            If ClassMain.AppStato.revId = -1 Then 'nuovo
                Dim revRow As XSalvataggio.RevisioniRow
                revRow = ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.NewRevisioniRow
                revRow.revOrdine = Integer.Parse(txtOrdine.Text)
                revRow.revNumero = txtNumero.Text
                revRow.revData = txtData.Text
                revRow.revNote = txtNote.Text
                revRow.revPreparato = txtPreparato.Text
                revRow.revVerificato = txtVerificato.Text
                revRow.revApprovato = txtApprovato.Text
                ' The row is added to the table before Update. If Update throws, the row is
                ' removed from the table again, and the dialog stays open with the error.
                ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.AddRevisioniRow(revRow)
                Try
                    ClassMain.dlSalvataggio.daRevisioni.Update(ClassMain.dlSalvataggio.dsSalvataggio.Revisioni)
                Catch
                    ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.Rows.Remove(revRow)
                    Throw
                End Try
                ' Marks the table's rows as unchanged so that the next Update does not send them
                ' again.
                ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.AcceptChanges()

                ' If the new id is positive, the modify branch below also runs in this same call
                ' on the row just added and calls Update once more.
                ClassMain.AppStato.revId = revRow.revId
            End If

            If ClassMain.AppStato.revId > 0 Then 'modifica
                Dim revRow As XSalvataggio.RevisioniRow
                revRow = ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.FindByrevId(ClassMain.AppStato.revId)
                If Not revRow Is Nothing Then
                    ' Each field is assigned only when its text differs from the stored value; the
                    ' others are left untouched.
                    If Not Integer.Parse(txtOrdine.Text) = revRow.revOrdine Then
                        revRow.revOrdine = Integer.Parse(txtOrdine.Text)
                    End If

                    If Not txtNumero.Text = revRow.revNumero Then
                        revRow.revNumero = txtNumero.Text
                    End If
                    If Not txtData.Text = revRow.revData Then
                        revRow.revData = txtData.Text
                    End If
                    If Not txtNote.Text = revRow.revNote Then
                        revRow.revNote = txtNote.Text
                    End If
                    If Not txtPreparato.Text = revRow.revPreparato Then
                        revRow.revPreparato = txtPreparato.Text
                    End If
                    If Not txtVerificato.Text = revRow.revVerificato Then
                        revRow.revVerificato = txtVerificato.Text
                    End If
                    If Not txtApprovato.Text = revRow.revApprovato Then
                        revRow.revApprovato = txtApprovato.Text
                    End If
                End If

                ' Runs even when no row was found, and sends every pending change in the Revisioni
                ' table, not only this row's.
                ClassMain.dlSalvataggio.daRevisioni.Update(ClassMain.dlSalvataggio.dsSalvataggio.Revisioni)
                ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.AcceptChanges()
            End If

            ' Reached only when nothing threw; on any failure the catch below shows the full
            ' exception text and the dialog stays open.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
