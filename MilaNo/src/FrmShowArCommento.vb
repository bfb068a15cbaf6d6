' Shows the assisted-evaluation texts (conformity, non-conformity, non-applicability) for the
' selected comma and lets the user copy all three to the clipboard. On load, the form is sized,
' positioned and given a font from preferences, and then the row is looked up. CopiaTutto packs
' the three texts into one StrClipboard record tagged with tipoCopiaIncolla.
Imports System.ComponentModel
Imports MilaNo.ClassMain
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

Public Class FrmShowArCommento

#Region "Dichiarazioni"
    ''' <summary>
    ''' When True, the next Closing is cancelled and the flag is reset, so only one close attempt is
    ''' blocked.
    ''' </summary>
    Private flagannullachiusuraform As Boolean = False
    ''' <summary>
    ''' Serves both as the clipboard record type and as the marker that is escaped inside the copied
    ''' texts.
    ''' </summary>
    Private tipoCopiaIncolla As String = "#DSVF3A"
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Form"
    Private Sub FrmShowArCommento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim appFont As System.Drawing.Font

        Me.Width = ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 300)
        Me.Height = ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 300)

        Me.Left = PosizioneFormOriz(Me.Left, Me.Width)
        Me.Top = PosizioneFormVert(Me.Top, Me.Height)

        appFont = CreaFontdaPreferenze()

        With Me.txtConformita
            .Font = appFont
        End With

        With Me.txtNonApplicabilita
            .Font = appFont
        End With

        With Me.txtNonConformita
            .Font = appFont
        End With
        ' Runs after the fonts are set, so the loaded text appears in the preference font.
        CaricaDati()
    End Sub

    Private Sub FrmShowArCommento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If flagannullachiusuraform = True Then
            e.Cancel = True
            flagannullachiusuraform = False
        End If
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub CaricaDati()
        Dim rowArValutazioneAssistita As XSalvataggio.ArValutazioneAssistitaRow

        ' The lookup returns Nothing when no row has this key; in that case the text boxes keep
        ' their designer contents.
        rowArValutazioneAssistita = dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.FindBycomCodice(ElementoSelezionato.eleComma)

        If Not rowArValutazioneAssistita Is Nothing Then
            With txtConformita
                .Text = rowArValutazioneAssistita.araCO
            End With

            With txtNonConformita
                .Text = rowArValutazioneAssistita.araNC
            End With

            With txtNonApplicabilita
                .Text = rowArValutazioneAssistita.araNA
            End With
        End If
    End Sub

    Private Sub btnCopiaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiaTutto.Click
        ' Copia Tutto carries no dialog result, so the window stays open after copying.
        Me.CopiaTutto()
    End Sub

    Private Sub CopiaTutto()
        Dim Dato As ClassMain.StrClipboard
        Dim retb As Boolean

        Try
            Dato.cliTipo = tipoCopiaIncolla

            ' Inserts a space before every occurrence of the marker, so "a#DSVF3Ab" becomes "a
            ' #DSVF3Ab". The slot order is fixed: non-conformity in 01, conformity in 02,
            ' non-applicability in 03.
            Dato.cliTesto01 = Replace(Me.txtNonConformita.Text, Me.tipoCopiaIncolla, " " + Me.tipoCopiaIncolla)
            Dato.cliTesto02 = Replace(Me.txtConformita.Text, Me.tipoCopiaIncolla, " " + Me.tipoCopiaIncolla)
            Dato.cliTesto03 = Replace(Me.txtNonApplicabilita.Text, Me.tipoCopiaIncolla, " " + Me.tipoCopiaIncolla)

            ' A False result shows a warning, but any exception is swallowed without a message.
            retb = ClassMain.SetCD(Dato)
            If Not retb Then MsgBox("Impossibile copiare negli appunti.", MsgBoxStyle.Exclamation)
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
