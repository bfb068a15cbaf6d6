Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.Common

Public Class FrmToDo

#Region "Codice Automatico"


    ''' <summary>
    ''' Sizes and positions the window from the ClassMain preference helpers and applies the
    ''' preference font to the grid before binding its data.
    ''' </summary>
    Private Sub FrmToDo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
        Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)

        Me.Left = ClassMain.PosizioneFormOriz(Left, Width)
        Me.Top = ClassMain.PosizioneFormVert(Top, Height)

        Dim fontGriglia As Font
        fontGriglia = ClassMain.CreaFontdaPreferenze()
        grdToDo.Font = fontGriglia

        MostraToDoList()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub grdToDo_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdToDo.AfterRowActivate
        ' Keeps selection in step with activation, so the activated row also shows as selected.
        grdToDo.ActiveRow.Selected = True
    End Sub

#End Region

#Region "grdToDo"
    Private Sub MostraToDoList()
        ' Binding the table itself means the deletions made in EliminaToDo and SvuotaToDo show in
        ' the grid without rebinding.
        grdToDo.DataSource = ClassMain.dlSalvataggio.dsSalvataggio.ToDo

    End Sub
#End Region

#Region "tbarToDo"
    Private Sub tbarToDo_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbarToDo.ButtonClick
        ' Dispatches on the button's Tag string, and a tag not listed here does nothing.
        Select Case e.Button.Tag
            Case "btnNuovoToDo"
                NuovoToDo()
            Case "btnModificaToDo"
                ModificaToDo()
            Case "btnEliminaToDo"
                EliminaToDo()
            Case "btnSvuotaToDo"
                SvuotaToDo()
        End Select
    End Sub
#End Region

#Region "grdToDo"

    Private Sub NuovoToDo()
        Try
            ClassMain.AppStato.tdlId = -1
            Dim frmEdit As New MilaNo.FrmEditToDo
            frmEdit.ShowDialog()
            frmEdit.Dispose()
            ' After the dialog closes, tdlId holds whatever the edit form left there, and only a
            ' positive value selects a row.
            SelezionaRigaTodo(ClassMain.AppStato.tdlId)
            autoSizeRigaToDo()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ModificaToDo()
        Try
            ' With an empty grid or no active row, the editor is not opened.
            If grdToDo.Rows.Count < 1 Then
                Exit Sub
            End If
            If grdToDo.ActiveRow IsNot Nothing Then
                ClassMain.AppStato.tdlId = grdToDo.ActiveRow.Cells("tdlId").Value
            Else
                Exit Sub
            End If
            Dim frmEdit As New MilaNo.FrmEditToDo
            frmEdit.ShowDialog()
            frmEdit.Dispose()
            autoSizeRigaToDo()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub EliminaToDo()
        Dim rowTdl As System.Data.DataRow = Nothing
        Try
            If grdToDo.Rows.Count < 1 Then
                Exit Sub
            End If
            If grdToDo.ActiveRow IsNot Nothing Then
                ClassMain.AppStato.tdlId = grdToDo.ActiveRow.Cells("tdlId").Value
            Else
                Exit Sub
            End If
            Dim buttons As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim result As DialogResult

            result = MessageBox.Show(Me, "Eliminare l'elemento selezionato?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                buttons, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                ' FindBytdlId looks the row up by tdlId, and Delete only marks it, so Update must
                ' follow to reach the database before AcceptChanges removes it for good.
                rowTdl = ClassMain.dlSalvataggio.dsSalvataggio.ToDo.FindBytdlId(ClassMain.AppStato.tdlId)
                rowTdl.Delete()
                ClassMain.dlSalvataggio.daToDo.Update(ClassMain.dlSalvataggio.dsSalvataggio.ToDo)
                ClassMain.dlSalvataggio.dsSalvataggio.ToDo.AcceptChanges()
                ClassMain.AppStato.tdlId = 0
            Else
                Exit Sub
            End If

        Catch ex As Exception
            ' If Update failed after Delete, RejectChanges restores the row so the table and grid
            ' still match the database.
            If rowTdl IsNot Nothing AndAlso rowTdl.RowState = System.Data.DataRowState.Deleted Then rowTdl.RejectChanges()
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub SvuotaToDo()
        Try
            If grdToDo.Rows.Count < 1 Then
                Exit Sub
            End If

            Dim buttons As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim row As UltraGridRow
            Dim result As DialogResult

            result = MessageBox.Show(Me, "Svuotare la tabella?", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, _
                buttons, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                ' Always takes the first row, relying on each Delete removing that row from the
                ' bound grid. For example, three rows give three passes until the count reaches 0.
                While grdToDo.Rows.Count > 0
                    row = grdToDo.Rows(0)
                    ClassMain.AppStato.tdlId = row.Cells("tdlId").Value
                    ClassMain.dlSalvataggio.dsSalvataggio.ToDo.FindBytdlId(ClassMain.AppStato.tdlId).Delete()
                End While
                ' One Update call sends every pending delete, and AcceptChanges runs only if it
                ' succeeds.
                ClassMain.dlSalvataggio.daToDo.Update(ClassMain.dlSalvataggio.dsSalvataggio.ToDo)
                ClassMain.dlSalvataggio.dsSalvataggio.ToDo.AcceptChanges()
                ClassMain.AppStato.tdlId = 0
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Activates and selects the top-band row whose tdlId matches, and ids of zero or below leave
    ''' the selection as it was. The loop does not stop at the first match.
    ''' </summary>
    Private Sub SelezionaRigaTodo(ByVal tdlId As Integer)
        Try
            If grdToDo.Rows.Count < 1 Then
                Exit Sub
            End If
            If tdlId < 0 Then
            End If
            If tdlId = 0 Then
            End If
            If tdlId > 0 Then
                Dim n As Integer
                Dim rowToSelect As UltraGridRow
                For n = 0 To grdToDo.Rows.Count - 1
                    rowToSelect = grdToDo.Rows(n)
                    If rowToSelect.Band.Index = 0 Then
                        If CInt(rowToSelect.Cells("tdlId").Value) = tdlId Then
                            grdToDo.ActiveRow = rowToSelect
                            rowToSelect.Selected = True
                        End If
                    End If
                Next
            End If


        Catch ex As Exception
        End Try
    End Sub

    Private Sub autoSizeRigaToDo()
        Try
            ' Fits the edited row's height to its content, and with no active row the resulting
            ' exception is caught here.
            grdToDo.ActiveRow.PerformAutoSize()
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' A double click on a row edits it, the same as the toolbar's edit button.
    ''' </summary>
    Private Sub grdToDo_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles grdToDo.DoubleClickRow
        ModificaToDo()
    End Sub

End Class
