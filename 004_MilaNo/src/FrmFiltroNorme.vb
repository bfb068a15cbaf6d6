Option Strict Off
Option Explicit On
Public Class FrmFiltroNorme
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private flagannullachiusuraform As Boolean = False
    Private Sub FrmFiltroNorme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtFiltro.Text = ClassMain.AppStato.filtroArchivioTesto
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMostraTutto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMostraTutto.Click
        Try
            ClassMain.AppStato.filtroArchivioTesto = ""
            ClassMain.AppStato.filtroArchivioAzione = "TUTTI"
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMostraFiltro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMostraFiltro.Click
        Try
            If txtFiltro.Text <> "" Then
                ClassMain.AppStato.filtroArchivioTesto = txtFiltro.Text
                ClassMain.AppStato.filtroArchivioAzione = "OK"
                Me.Close()
            Else
                ' When shown with ShowDialog, this button's DialogResult closes the form after the
                ' handler; the flag makes Closing cancel that close, so an empty filter keeps the
                ' dialog open.
                flagannullachiusuraform = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Try
            ' Leaves the stored filter text and action unchanged.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FrmFiltroNorme_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If flagannullachiusuraform Then
            e.Cancel = True
            ' Reset so the next close, from Chiudi or Escape, goes through.
            flagannullachiusuraform = False
        End If
    End Sub

    Private Sub utcFiltroNorme_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcFiltroNorme.GotFocus
        ' Only one tab exists; focus is passed on to the filter box.
        Me.utcFiltroNorme.Tabs(0).Selected = True
        Me.txtFiltro.Focus()
    End Sub
End Class
