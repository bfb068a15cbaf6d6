Option Strict Off
Option Explicit On
Public Class FrmTabellaRevisioni

    '=== ESCI DAL MODULO
    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    '=== CARICA MODULO
    Private Sub FrmTabellaRevisioni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)
        ' Position is computed after the size because it uses the new Width and Height.
        Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        '=== SETTA FONT
        Dim fontPreferenze As Font
        fontPreferenze = ClassMain.CreaFontdaPreferenze

        '=== IMPOSTA IL FONT ALLE GRIGLIE
        Me.grdTabellaRevisioni.Font = fontPreferenze

        '=== CARICA I DATI NELLE GRIGLIE
        MostraTabellaRevisioni()

    End Sub

    '=== MOSTRA TABELLA REVISIONI IN GRIGLIA
    Private Sub MostraTabellaRevisioni()

        '=== ASSEGNA I DATI
        grdTabellaRevisioni.DataSource = ClassMain.dlSalvataggio.dsSalvataggio.Revisioni

    End Sub

    '=== GESTISCE I PULSANTI
    Private Sub tbarTabellaRevisioni_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarTabellaRevisioni.ButtonClick
        ' These strings must match the Tag values set on the toolbar buttons; renaming a Tag
        ' silently disables its button.
        Select Case e.Button.Tag
            Case "btnNuovoTabellaRevisioni"
                NuovoRevisione()
            Case "btnModificaTabellaRevisioni"
                ModificaRevisione()
            Case "btnEliminaTabellaRevisioni"
                EliminaRevisione()
        End Select
    End Sub

    '=== AGGIUNGE UNA NUOVA REVISIONE
    Private Sub NuovoRevisione()
        Try
            ' -1 marks a new revision for the edit form. The row is selected afterwards only if
            ' AppStato.revId holds a positive id when the dialog closes.
            ClassMain.AppStato.revId = -1
            Dim frmEditTabellaRevisioni As FrmEditTabellaRevisioni
            frmEditTabellaRevisioni = New FrmEditTabellaRevisioni
            frmEditTabellaRevisioni.ShowDialog()
            frmEditTabellaRevisioni.Dispose()
            SelezionaRigaTabellaRevisioni(ClassMain.AppStato.revId)
            autoSizeRigaTabellaRevisioni()
        Catch ex As Exception
        End Try
    End Sub

    '=== MODIFICA LA REVISIONE
    Private Sub ModificaRevisione()
        Try
            If Me.grdTabellaRevisioni.Rows.Count < 1 Then Exit Sub
            If Not Me.grdTabellaRevisioni.ActiveRow Is Nothing Then
                ClassMain.AppStato.revId = CInt(Me.grdTabellaRevisioni.ActiveRow.Cells("revId").Value)
            Else
                Exit Sub
            End If

            Dim frmEditTabellaRevisioni As FrmEditTabellaRevisioni
            frmEditTabellaRevisioni = New FrmEditTabellaRevisioni
            frmEditTabellaRevisioni.ShowDialog()
            frmEditTabellaRevisioni.Dispose()
            autoSizeRigaTabellaRevisioni()
        Catch ex As Exception
        End Try
    End Sub

    '=== ELIMINA UNA REVISIONE
    Private Sub EliminaRevisione()
        Dim rowRev As System.Data.DataRow = Nothing
        Try
            If Me.grdTabellaRevisioni.Rows.Count < 1 Then Exit Sub
            If Not Me.grdTabellaRevisioni.ActiveRow Is Nothing Then
                ClassMain.AppStato.revId = CInt(Me.grdTabellaRevisioni.ActiveRow.Cells("revId").Value)
            Else
                Exit Sub
            End If

            Dim message As String
            Dim res As DialogResult

            ' VISUALIZZO LA FINESTRA DI CONFERMA DELL'ELIMINAZIONE
            Dim buttons As MessageBoxButtons = MessageBoxButtons.YesNo ' DESIDERO DUE PULSANTI PER LA SCELTA: YES-NO
            message = "Eliminare l'elemento selezionato?"
            ' Button2 makes No the default, so pressing Enter does not delete.
            res = MessageBox.Show(Me, message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, buttons, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' ELIMINO IL RECORD SELEZIONATO
            If res = DialogResult.Yes Then
                ' FindByrevId returns Nothing when no row has this id, so Delete then throws and
                ' the catch below shows the error. Update sends the deletion to the database
                ' before AcceptChanges; if Update throws, AcceptChanges is skipped and the row
                ' is put back in the table.
                rowRev = ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.FindByrevId(ClassMain.AppStato.revId)
                rowRev.Delete()
                ClassMain.dlSalvataggio.daRevisioni.Update(ClassMain.dlSalvataggio.dsSalvataggio.Revisioni)
                ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.AcceptChanges()
                ' 0 means "all elements" for SelezionaRigaTabellaRevisioni, so no row is
                ' reselected.
                ClassMain.AppStato.revId = 0
            End If
        Catch ex As Exception
            If rowRev IsNot Nothing AndAlso rowRev.RowState = System.Data.DataRowState.Deleted Then rowRev.RejectChanges()
            MessageBox.Show(ex.ToString(), ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    '=== SELEZIONA LA RIGA NELLA TABELLA REVISIONI
    Private Sub SelezionaRigaTabellaRevisioni(ByVal revId As Integer)
        Try
            If Me.grdTabellaRevisioni.Rows.Count < 1 Then Exit Sub
            ' Only a positive id triggers the search; -1 (new) and 0 (all) leave the selection as
            ' it is.
            If revId < 0 Then '= Nuovo elemento
            ElseIf revId = 0 Then '= Tutti gli elementi
            ElseIf revId > 0 Then '= Elemento specifico
                '=== CERCA LA RIGA CORRISPONDENTE
                Dim i As Integer
                Dim uRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                For i = 0 To Me.grdTabellaRevisioni.Rows.Count - 1
                    uRow = Me.grdTabellaRevisioni.Rows(i)
                    ' The grid shows a single band, so every top-level row belongs to band 0.
                    If uRow.Band.Index = 0 Then
                        If CInt(uRow.Cells("revId").Value) = revId Then
                            Me.grdTabellaRevisioni.ActiveRow = uRow
                            uRow.Selected = True
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    '=== AUTOSIZE DELLA RIGA
    Private Sub autoSizeRigaTabellaRevisioni()
        Try
            ' ActiveRow can be Nothing, for example after a new revision that was not selected;
            ' the exception is ignored.
            Me.grdTabellaRevisioni.ActiveRow.PerformAutoSize()
        Catch ex As Exception
        End Try
    End Sub

    '=== SELEZIONA LA RIGA
    Private Sub grdTabellaRevisioni_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTabellaRevisioni.AfterRowActivate
        ' Activating a row by keyboard or code also selects it, keeping the highlight on the row
        ' that Modifica and Elimina act on.
        Me.grdTabellaRevisioni.ActiveRow.Selected = True
    End Sub

    '=== MODIFICA RIGA SELEZIONATA CON DOPPIO CLICK SOPRA
    Private Sub grdTabellaRevisioni_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdTabellaRevisioni.DoubleClickRow
        ModificaRevisione()
    End Sub
End Class
