Option Strict Off
Option Explicit On
''' <summary>
''' Dialog that edits the norms filter and leaves its result in the shared ClassMain.AppStato fields
''' instead of returning a value.
''' </summary>
Public Class FrmFiltroNorme
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub FrmFiltroNorme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Pre-fills the box with the stored filter text so it can be edited; any exception is
            ' swallowed and the box keeps its designer text.
            txtFiltro.Text = ClassMain.AppStato.filtroArchivioTesto
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMostraTutto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMostraTutto.Click
        Try
            ' Clears the text and sets the action to "TUTTI" together, so the stored state means
            ' no filter.
            ClassMain.AppStato.filtroArchivioTesto = ""
            ClassMain.AppStato.filtroArchivioAzione = "TUTTI"
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMostraFiltro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMostraFiltro.Click
        Try
            ' With an empty box nothing happens: the form stays open and the stored text and
            ' action are kept.
            If txtFiltro.Text <> "" Then
                ClassMain.AppStato.filtroArchivioTesto = txtFiltro.Text
                ' "OK" is only ever stored alongside non-empty filter text.
                ClassMain.AppStato.filtroArchivioAzione = "OK"
                Me.Close()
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

    Private Sub utcFiltroNorme_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcFiltroNorme.GotFocus
        ' Only one tab exists; focus is passed on to the filter box.
        Me.utcFiltroNorme.Tabs(0).Selected = True
        Me.txtFiltro.Focus()
    End Sub
End Class
