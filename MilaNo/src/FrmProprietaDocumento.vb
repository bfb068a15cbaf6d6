''' <summary>
''' Shows the active saved document's properties in a two-column list: its file path, its documents
''' folder, language, schema, version, type description and whether schema and version match the
''' current evaluation engine. Load calls MostraProprieta. MostraProprieta asks ClassMain to load
''' the active file's type data, then rebuilds the list from scratch. Changing the type opens
''' FrmEditTipologiaFile modally and rebuilds the list once it closes, even if it fails. Closing
''' reads the flag field to decide whether to cancel a close.
''' </summary>
Public Class FrmProprietaDocumento

    ''' <summary>
    ''' A raised flag cancels one close; Closing resets it. btnModificaTipologia carries no dialog
    ''' result, so it never closes the dialog.
    ''' </summary>
    Dim flagannullachiusuraform As Boolean = False

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Clears the flag before closing, so Closing lets this close through instead of cancelling it.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Try
            flagannullachiusuraform = False
            Me.Close()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Clear removes columns as well as items, so both columns are added again before any rows. An
    ''' exception stops filling silently and keeps the rows added so far.
    ''' </summary>
    Private Sub MostraProprieta()
        Try
            ' carica i dati del file attivo
            ClassMain.CaricaDatiTipologiaFile()

            lsvProprietaDocumento.Clear()
            lsvProprietaDocumento.Columns.Add("", 150, HorizontalAlignment.Left)
            lsvProprietaDocumento.Columns.Add("", 420, HorizontalAlignment.Left)


            Dim arrTmp4 As New ListViewItem("File", 0)
            arrTmp4.SubItems.Add(ClassMain.DatiFileSalvataggioVF.percorsomodulosalvataggio)
            lsvProprietaDocumento.Items.Add(arrTmp4)

            Dim arrTmp5 As New ListViewItem("Cartella Documenti", 0)
            arrTmp5.SubItems.Add(ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
            lsvProprietaDocumento.Items.Add(arrTmp5)


            ' The language match ignores case: "it" or "It" shows "Italiano", and other codes show
            ' as stored. If lingua is Nothing, ToUpper throws and the list ends after the folder
            ' row.
            If ClassMain.DatiFileSalvataggioVF.lingua.ToUpper = "IT" Then
                Dim arrTmp30 As New ListViewItem("Lingua", 0)
                arrTmp30.SubItems.Add("Italiano")
                lsvProprietaDocumento.Items.Add(arrTmp30)
            Else
                Dim arrTmp30 As New ListViewItem("Lingua", 0)
                arrTmp30.SubItems.Add(ClassMain.DatiFileSalvataggioVF.lingua.ToString())
                lsvProprietaDocumento.Items.Add(arrTmp30)
            End If

            Dim arrTmp31 As New ListViewItem("Schema", 0)
            arrTmp31.SubItems.Add(ClassMain.DatiFileSalvataggioVF.schema.ToString())
            lsvProprietaDocumento.Items.Add(arrTmp31)

            Dim arrTmp25 As New ListViewItem("Versione", 0)
            arrTmp25.SubItems.Add(ClassMain.DatiFileSalvataggioVF.versione.ToString())
            lsvProprietaDocumento.Items.Add(arrTmp25)

            ' An empty row used as a visual separator.
            Dim arrTmp6 As New ListViewItem("", 0)
            arrTmp6.SubItems.Add("")
            lsvProprietaDocumento.Items.Add(arrTmp6)

            Dim arrTmp3 As New ListViewItem("Tipologia", 0)
            arrTmp3.SubItems.Add(ClassMain.RecuperaTipologiaFileDescrizione().ToString())
            lsvProprietaDocumento.Items.Add(arrTmp3)

            Dim arrTmp15 As New ListViewItem("", 0)
            arrTmp15.SubItems.Add("")
            lsvProprietaDocumento.Items.Add(arrTmp15)

            ' Schema and version must both match. A difference in either one, such as the same
            ' schema with an older version, gives the "not created with the latest version" text.
            If ClassMain.ModuloValido.schema = ClassMain.DatiFileSalvataggioVF.schema And ClassMain.ModuloValido.versione = ClassMain.DatiFileSalvataggioVF.versione Then
                Dim arrTmp35 As New ListViewItem("Aggiornabilità", 0)
                arrTmp35.SubItems.Add("Il documento è stato creato con l'ultima versione del motore di valutazione")
                lsvProprietaDocumento.Items.Add(arrTmp35)
            Else
                Dim arrTmp35 As New ListViewItem("Aggiornabilità", 0)
                arrTmp35.SubItems.Add("Il documento non è stato creato con l'ultima versione del motore di valutazione")
                lsvProprietaDocumento.Items.Add(arrTmp35)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub FrmProprietaDocumento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            'mostra le proprietà
            MostraProprieta()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the list after the modal editor closes, so the new type shows. MostraProprieta
    ''' swallows its own errors, so the catch only handles a failure of the editor and still
    ''' refreshes the list.
    ''' </summary>
    Private Sub btnModificaTipologia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificaTipologia.Click
        Try
            Using frmedittipologia As New FrmEditTipologiaFile
                frmedittipologia.ShowDialog()
            End Using
            'mostra le proprietà
            MostraProprieta()

        Catch ex As Exception
            MostraProprieta()
        End Try
    End Sub

    ''' <summary>
    ''' A set flag cancels exactly one close and is then cleared, so the next close attempt
    ''' succeeds.
    ''' </summary>
    Private Sub FrmProprietaDocumento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If flagannullachiusuraform = True Then
            e.Cancel = True
            flagannullachiusuraform = False
        End If
    End Sub
End Class
