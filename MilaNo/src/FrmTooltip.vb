' A tips dialog that opens the help file or the tutorial from the application folder, or shows a
' warning when the file is absent. On close it clears the shared AppStato.istanzaFrmTooltip
' reference. If the "don't show" box is checked, it also writes "0" under ShowTooltip through
' SetHKCUKey.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO

Public Class FrmTooltip

#Region "Codice Automatico"
    Private Sub btnVF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVF.Click
        Try

            Me.Close()

        Catch ex As Exception


        End Try

    End Sub

    Private Sub FrmTooltip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmTooltip_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            ' The reference is cleared before the registry write, so it is reset even if
            ' SetHKCUKey throws.
            AppStato.istanzaFrmTooltip = Nothing
            ' Only a checked box writes a value, so closing with it unchecked leaves any earlier
            ' setting as it was.
            If chkNonMostrareSuggerimenti.Checked = True Then
                Dim Url As String = "ShowTooltip"
                SetHKCUKey(Url, "0")
            End If

        Catch ex As Exception


        End Try

    End Sub

    Private Sub btnGuida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuida.Click
        Try
            MostraAiuto()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub MostraAiuto()
        Try
            ' The full path joins the application folder and file name with a backslash; when the
            ' file is missing the user sees a warning instead of a launch error.
            If File.Exists(AppDefault.pathApp + "\" + AppPreImpostazioni.fileGuidaInLinea) Then
                System.Diagnostics.Process.Start(AppDefault.pathApp + "\" + AppPreImpostazioni.fileGuidaInLinea)
            Else
                MessageBox.Show("Aiuto non disponibile", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub btnTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTutorial.Click
        Try
            If File.Exists(AppDefault.pathApp + "\" + AppPreImpostazioni.fileTutorial) Then
                Dim CompleteFileName As New ProcessStartInfo
                CompleteFileName.FileName = AppDefault.pathApp + "\" + AppPreImpostazioni.fileTutorial
                CompleteFileName.Arguments = ""
                ' Shell execution opens the file with its associated program, so the tutorial need
                ' not be an executable.
                CompleteFileName.UseShellExecute = True
                ' The working directory comes from the same full path, passed through
                ' ScorporaFilePercorso.
                CompleteFileName.WorkingDirectory = ScorporaFilePercorso(AppDefault.pathApp + "\" + AppPreImpostazioni.fileTutorial, 2)

                System.Diagnostics.Process.Start(CompleteFileName)
            Else
                MessageBox.Show("Tutorial non disponibile", AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
