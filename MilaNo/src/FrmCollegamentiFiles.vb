' A dialog that lists the files tracked in ClassMain.ListaFiles, with their status, type,
' description, name and real path. The user can pick one to go to, or rerun the full check. On
' load it sizes and positions itself from preferences, runs ControlloFiles(False), then fills the
' list view. The rows are added in the same order as ListaFiles. The selected row index is
' therefore used directly as an index into ListaFiles. Going to a file stores that file's element
' code and type in ClassMain.AppStato and closes the form.
Option Strict On

Imports System.ComponentModel

Public Class FrmCollegamentiFiles

    Private Sub FrmCollegamentiFiles_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Width and Height are set before Left and Top because the position helpers take the new
        ' size.
        Width = ClassMain.ResizeFormOrizDaPreferenze(Width, MinimumSize.Width, MaximumSize.Width, 300)
        Height = ClassMain.ResizeFormVertDaPreferenze(Height, MinimumSize.Height, MaximumSize.Height, 600)
        Left = ClassMain.PosizioneFormOriz(Left, Width)
        Top = ClassMain.PosizioneFormVert(Top, Height)


        ' ListaFiles must be filled by this check before MostraFiles reads it.
        ClassMain.ControlloFiles(False)
        MostraFiles()


    End Sub

    Private Sub MostraFiles()
        Try
            ' Clear removes columns as well as items, so the columns are rebuilt on every refresh
            ' instead of piling up.
            lsvFiles.Clear()
            ' Column widths are percentages (10, 20, 20, 20, 30) of this reduced width. For
            ' example, a width of 522 gives 500, so the columns are 50, 100, 100, 100 and 150
            ' pixels.
            Dim pixelx_01 As Integer = lsvFiles.Width - 22

            'Stato, Tipo, Descrizione, File, Percorso

            lsvFiles.Columns.Add("Stato", CInt(CDbl(pixelx_01) / 100.0 * CDbl(10)), HorizontalAlignment.Left)
            lsvFiles.Columns.Add("Tipo", CInt(CDbl(pixelx_01) / 100.0 * CDbl(20)), HorizontalAlignment.Left)
            lsvFiles.Columns.Add("Descrizione", CInt(CDbl(pixelx_01) / 100.0 * CDbl(20)), HorizontalAlignment.Left)
            lsvFiles.Columns.Add("File", CInt(CDbl(pixelx_01) / 100.0 * CDbl(20)), HorizontalAlignment.Left)
            lsvFiles.Columns.Add("Percorso", CInt(CDbl(pixelx_01) / 100.0 * CDbl(30)), HorizontalAlignment.Left)

            Dim strcontrollofiles As ClassMain.StrControlloFiles
            For i As Integer = 0 To CInt(ClassMain.ListaFiles.Count - 1)
                strcontrollofiles = CType(ClassMain.ListaFiles.Item(i), ClassMain.StrControlloFiles)

                ' The subitems are added in the same order as the column headers.
                Dim liStatoFile As New ListViewItem(strcontrollofiles.cfCompatibilita, 0)
                liStatoFile.SubItems.Add(strcontrollofiles.cfTidoDescrizione)
                liStatoFile.SubItems.Add(strcontrollofiles.cfDescrizioneElemento)
                liStatoFile.SubItems.Add(strcontrollofiles.cfFile)
                liStatoFile.SubItems.Add(strcontrollofiles.cfPercorsoReale)

                ' Files that do not exist are highlighted in pink.
                If strcontrollofiles.cfEsiste = False Then liStatoFile.BackColor = Color.LightPink

                lsvFiles.Items.Add(liStatoFile)


            Next


        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnVaiA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVaiA.Click
        Try

            ' In the demo version this exits before any selection is read.
            If ClassMain.IsVersioneDemoConMessaggio() Then Exit Sub

            If Not lsvFiles.SelectedIndices Is Nothing Then
                If lsvFiles.SelectedIndices.Count > 0 Then
                    ' Only the first selected row is used.
                    Dim indice As Integer = lsvFiles.SelectedIndices(0)
                    Dim strcontrollofiles As ClassMain.StrControlloFiles = CType(ClassMain.ListaFiles.Item(indice), ClassMain.StrControlloFiles)

                    ' AppStato is written only here. Closing through Annulla or without a
                    ' selection leaves the earlier values unchanged.
                    ClassMain.AppStato.elementoSelezionatoCollegamentiFiles = strcontrollofiles.cfCodificaElemento
                    ClassMain.AppStato.tipoSelezionatoCollegamentiFiles = strcontrollofiles.cfTipo

                    Me.Close()
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnCompatibilitaFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompatibilitaFiles.Click

        ' The dialog stays open whether the user answers Yes or No.
        Dim risp As DialogResult = MessageBox.Show(Me, "Questa operazione potrebbe richiedere qualche minuto per essere completata, procedere con l'operazione?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If risp = DialogResult.Yes Then

            Dim oldCursor As Cursor = Cursor
            Try
                Cursor = Cursors.WaitCursor
                ' The full check is run with True, and the list is rebuilt from its results.
                ClassMain.ControlloFiles(True)
                MostraFiles()
                ' The cursor is restored before the result message is shown. The Catch block
                ' restores it too, so a failure never leaves the wait cursor showing.
                Cursor = oldCursor
                If ClassMain.esitoControlloFiles Then
                    MessageBox.Show(Me, "Operazione completata con successo", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione)
                Else
                    MessageBox.Show(Me, "Sono stati rilevati degli errori durante l'operazione", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione)
                End If
            Catch ex As Exception
                Cursor = oldCursor
                MessageBox.Show(Me, "Si è verificato un errore durante l'operazione", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione)
            End Try
        End If

    End Sub



End Class
