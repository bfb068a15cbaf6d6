Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

''' <summary>
''' Shows the recent-document list in a ListView and records the one the user picks. On load the
''' form sizes and places itself, has ClassMain read the list, and fills the rows through
''' MostraFiles, which also fills htFiles. The open button and a double-click share the same logic:
''' the selected row's full path is written to ClassMain.AppStato.drDocumentoRecente and the form
''' closes. Cancel closes the form without writing a path.
''' </summary>
Public Class FrmDocumentiRecenti
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Maps each ListView row index (Integer) to that row's full path. MostraFiles fills it, and
    ''' the open handlers read it.
    ''' </summary>
    Private htFiles As New Hashtable

    Private Sub FrmDocumentiRecenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Width = ClassMain.ResizeFormOrizDaPreferenze(Width, MinimumSize.Width, MaximumSize.Width, 300)
        Height = ClassMain.ResizeFormVertDaPreferenze(Height, MinimumSize.Height, MaximumSize.Height, 600)

        ' Position is computed after the size, because both calls take the Width and Height just
        ' set.
        Left = ClassMain.PosizioneFormOriz(Left, Width)
        Top = ClassMain.PosizioneFormVert(Top, Height)

        ' The list must be loaded before MostraFiles reads it.
        ClassMain.LeggiDocumentiRecentiRegistro()
        MostraFiles()
    End Sub

    Private Sub btnApriFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriFile.Click
        Try

            ' In demo mode the handler exits here, so the form stays open and drDocumentoRecente
            ' is not set.
            If ClassMain.IsVersioneDemoConMessaggio() Then Exit Sub



            ' Only the first selected index is used. With no selection nothing is set and the form
            ' stays open.
            If Not lsvFiles.SelectedIndices Is Nothing Then
                If lsvFiles.SelectedIndices.Count > 0 Then
                    Dim ix As Integer = lsvFiles.SelectedIndices.Item(0)
                    ' The htFiles key is the row index in the ListView, so the selected row maps
                    ' straight to its full path.
                    ClassMain.AppStato.drDocumentoRecente = htFiles(ix).ToString
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' On any failure no path is handed to the application.
            ClassMain.AppStato.drDocumentoRecente = ""
        End Try
    End Sub

    ''' <summary>
    ''' Cancel leaves drDocumentoRecente unchanged.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the open-button logic, including the demo check and the reset on failure.
    ''' </summary>
    Private Sub lsvFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvFiles.DoubleClick
        Try

            If ClassMain.IsVersioneDemoConMessaggio() Then Exit Sub

            If Not lsvFiles.SelectedIndices Is Nothing Then
                If lsvFiles.SelectedIndices.Count > 0 Then
                    Dim ix As Integer = lsvFiles.SelectedIndices.Item(0)
                    ClassMain.AppStato.drDocumentoRecente = htFiles(ix).ToString
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ClassMain.AppStato.drDocumentoRecente = ""
        End Try
    End Sub


    Private Sub MostraFiles()
        Try
            ' Clear removes the columns as well as the items, so the columns are added again
            ' below.
            lsvFiles.Clear()
            ' Columns take 20/40/40 percent of dx; a width of 588 gives dx 566 and widths 113,
            ' 226, 226.
            Dim dx As Integer = lsvFiles.Width - 22

            lsvFiles.Columns.Add("File", CInt(dx / 100 * 20), HorizontalAlignment.Left)
            lsvFiles.Columns.Add("Percorso", CInt(dx / 100 * 40), HorizontalAlignment.Left)
            lsvFiles.Columns.Add("Percorso Completo", CInt(dx / 100 * 40), HorizontalAlignment.Left)

            Dim i As Integer
            For i = 0 To ClassMain.ListaDocumentiRecenti.Count - 1

                ' Walk the list from its end, so the last entry shows first.
                Dim j As Integer = ClassMain.ListaDocumentiRecenti.Count - 1 - i
                Dim LVI As ListViewItem
                Dim s As ClassMain.StrDocumentiRecenti
                s = CType(ClassMain.ListaDocumentiRecenti(j), ClassMain.StrDocumentiRecenti)

                LVI = New ListViewItem(s.drFile)
                LVI.SubItems.Add(s.drPercorso)
                LVI.SubItems.Add(s.drPercorsoCompleto)

                ' The key i matches the row index because rows are added in loop order; with 3
                ' entries, row 0 holds list entry 2.
                htFiles.Add(i, s.drPercorsoCompleto)

                lsvFiles.Items.Add(LVI)

            Next

        Catch ex As Exception
        End Try
    End Sub

End Class
