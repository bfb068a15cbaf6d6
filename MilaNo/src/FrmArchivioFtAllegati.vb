' Lists the attachments from the module dataset's "Allegati" table that belong to the selected
' element's eleComma code, ordered by alOrdine, so the user can pick one. Choosing a row, by
' button or double-click, copies its number, name and content into the shared eleArchivioAllegati
' record, sets AppStato.ftaId to -2 and closes the form. Load and the close button set ftaId to 0,
' so any other way out leaves it at 0.
Imports MilaNo.ClassMain

Public Class FrmArchivioFtAllegati
    Private dvArchivioAllegati As DataView

#Region " Windows Form Designer generated code "
    'Eventi

    Private Sub FrmArchivioFtAllegati_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
        Me.Height = ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)
        Me.Left = PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = PosizioneFormVert(Me.Top, Me.Height)
        Dim loFont As Font = CreaFontdaPreferenze()
        Me.grdArchivioAllegatiFt.Font = loFont
        ' Starting at 0 means only a completed pick in AggiungiAllegato leaves -2 behind.
        AppStato.ftaId = 0
        dvArchivioAllegati = New DataView
        MostraAllegati()
    End Sub

    Private Sub btnAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungi.Click
        AggiungiAllegato()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        AppStato.ftaId = 0
        Me.Close()
    End Sub
    Private Sub grdArchivioAllegatiFt_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdArchivioAllegatiFt.AfterRowActivate
        Me.grdArchivioAllegatiFt.ActiveRow.Selected = True
    End Sub

    Private Sub grdArchivioAllegatiFt_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdArchivioAllegatiFt.DoubleClickRow
        AggiungiAllegato()
    End Sub
#End Region

#Region "Metodi privati"
    Private Sub MostraAllegati()
        ' Any error, such as a missing "Allegati" table, is swallowed and leaves the grid unbound
        ' and empty.
        Try
            Dim dv As DataView
            ' Single quotes are doubled so the code stays one RowFilter literal, e.g. O'Neil
            ' becomes 'O''Neil'.
            Dim filter As String = "comCodice = '" & Replace(CStr(ClassMain.ElementoSelezionato.eleComma), "'", "''") & "'"
            ' CurrentRows hides deleted rows.
            dv = New DataView(ClassMain.dlModulo.dsModulo.Tables("Allegati"), filter, "alOrdine", DataViewRowState.CurrentRows)
            dvArchivioAllegati = dv
            Me.grdArchivioAllegatiFt.DataSource = dv
        Catch ex As Exception
        End Try

    End Sub
    Private Sub AggiungiAllegato()

        ' Clearing first means a cancelled or empty pick never carries values over from an earlier
        ' one.
        ResetEleArchivioAllegati()
        ' With no rows, the record stays cleared and ftaId is left unchanged.
        If (Me.grdArchivioAllegatiFt.Rows.Count < 1) Then
            Exit Sub
        End If

        If Not (Me.grdArchivioAllegatiFt.ActiveRow Is Nothing) Then
            eleArchivioAllegati.aaNumero = Me.grdArchivioAllegatiFt.ActiveRow.Cells("alNumero").Value.ToString
            eleArchivioAllegati.aaDenominazione = Me.grdArchivioAllegatiFt.ActiveRow.Cells("alDenominazione").Value.ToString()
            ' The grid has no identifier or location columns, so these stay empty.
            eleArchivioAllegati.aaIdentificativo = ""
            eleArchivioAllegati.aaCollocazione = ""
            eleArchivioAllegati.aaContenuto = Me.grdArchivioAllegatiFt.ActiveRow.Cells("alContenuto").Value.ToString

            AppStato.ftaId = -2
            Me.Close()
        End If
    End Sub

    Private Sub ResetEleArchivioAllegati()
        eleArchivioAllegati.aaCollocazione = ""
        eleArchivioAllegati.aaContenuto = ""
        eleArchivioAllegati.aaDenominazione = ""
        eleArchivioAllegati.aaIdentificativo = ""
        eleArchivioAllegati.aaNumero = ""
    End Sub
#End Region

End Class
