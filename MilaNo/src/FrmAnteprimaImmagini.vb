''' <summary>
''' Shows a preview of the image selected in ClassMain.eleAnteprimaImmagine. On load it sizes and
''' places the form, then writes the image's resolved path (or a not-found message) into
''' txtAnteprimaLink and loads the file into pbxAnteprima. Each step resolves the path on its own
''' through ClassMain.ComponiLinkReale, treating an empty result as a missing file. Closing the form
''' disposes the image.
''' </summary>
Public Class FrmAnteprimaImmagini

#Region "Sub e Functions"

    Private Sub FrmAnteprimaImmagini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' *** DIMENSIONA LA FORM IN MODO OTTIMALE
        Width = ClassMain.ResizeFormOrizDaPreferenze(Width, MinimumSize.Width, MaximumSize.Width, 300)
        Height = ClassMain.ResizeFormVertDaPreferenze(Height, MinimumSize.Height, MaximumSize.Height, 300)
        Left = ClassMain.PosizioneFormOriz(Left, Width)
        Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

        ' *** MOSTRA IL LINK PER RAGGIUGERE L'IMMAGINE VERA DENTRO IL TXT ANTEPRIMALINK
        MostraLinkImmagineReale()

        ' *** MOSTRA I DATI DELL'IMMAGINE SELEZIONATA
        AnteprimaImmagine()

    End Sub

    Private Sub FrmAnteprimaImmagini_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' *** RILASCIA L'IMMAGINE E IL FILE SU DISCO
        If pbxAnteprima.Image IsNot Nothing Then
            ' Image.FromFile keeps the file on disk locked until the image is disposed, so the
            ' file is released here.
            pbxAnteprima.Image.Dispose()
            pbxAnteprima.Image = Nothing
        End If

    End Sub

    Private Sub AnteprimaImmagine()

        Dim appstrPercorsoReale As String

        ' Any error while loading, such as a file that is not an image, is swallowed; the picture
        ' box stays empty while the link text still shows the path.
        Try

            appstrPercorsoReale = ClassMain.ComponiLinkReale(ClassMain.eleAnteprimaImmagine.aiFile, _
                                                             ClassMain.eleAnteprimaImmagine.aiPercorso, _
                                                             ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
            If appstrPercorsoReale <> "" Then
                pbxAnteprima.Image = System.Drawing.Image.FromFile(appstrPercorsoReale)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub MostraLinkImmagineReale()

        Dim appstrPercorsoReale As String

        ' *** SE MANCA IL NOME DEL FILE NON PUO ESISTERE
        If ClassMain.eleAnteprimaImmagine.aiFile = "" Then
            ' With no file name, the path is not resolved and the text box is left blank.
            txtAnteprimaLink.Text = ""
            Exit Sub
        End If

        ' *** RECUPERA IL PERCORSO REALE X VEDERE SE ESISTE
        appstrPercorsoReale = ClassMain.ComponiLinkReale(ClassMain.eleAnteprimaImmagine.aiFile, _
                                                         ClassMain.eleAnteprimaImmagine.aiPercorso, _
                                                         ClassMain.DatiFileSalvataggioVF.percorsodirectorydsmodulosalvataggio)
        If appstrPercorsoReale = "" Then
            txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & "File Immagine non trovato"
        Else
            txtAnteprimaLink.Text = "Percorso Immagine:" & Environment.NewLine & appstrPercorsoReale
        End If

    End Sub

#End Region

#Region "Menu ToolBar"

#End Region

End Class
