''' <summary>
''' Shows a text preview of one standard whose key values are read from ClassMain.eleAnteprimaNorme.
''' On load the form sizes and places itself from the preferences, sets the font, and then builds
''' the preview. The preview starts with a heading made from the key parts and the revision. It adds
''' labelled sections from the matching "Norme" row and the scope from the paragraph "0" rows of
''' "NormeParagrafi". ImpostazioniRTBNormeDettaglio formats the text only after it has been filled
''' in. The Closing handler can cancel a single close through flagannullachiusuraform.
''' </summary>
Public Class FrmAnteprimaNorme

    ''' <summary>
    ''' Read by the Closing handler. When True, the next close is cancelled and the flag is cleared,
    ''' so only one close attempt is blocked.
    ''' </summary>
    Private flagannullachiusuraform As Boolean = False

#Region "Form"

    Private Sub FrmAnteprimaNorme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any error in sizing, font or preview is swallowed, so the form still opens, possibly
        ' with its designer size or with no text.
        Try
            'setta la dimensione della form in base alle preferenze
            Me.Width = ClassMain.ResizeFormOrizDaPreferenze(Me.Width, Me.MinimumSize.Width, Me.MaximumSize.Width, 200)
            Me.Height = ClassMain.ResizeFormVertDaPreferenze(Me.Height, Me.MinimumSize.Height, Me.MaximumSize.Height, 200)

            'setta la posizione della form in base alle preferenze
            Me.Left = ClassMain.PosizioneFormOriz(Me.Left, Me.Width)
            Me.Top = ClassMain.PosizioneFormVert(Me.Top, Me.Height)

            'setta il font di rtbNormeDettaglio
            Dim fontcorrente As System.Drawing.Font=ClassMain.CreaFontdaPreferenze()
            ' The font is set before the preview fills the box, so the text appears in the
            ' preferred font.
            rtbNormeDettaglio.Font = fontcorrente

            'visualizza l'anteprima
            VisualizzaAnteprimaNorma()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmAnteprimaNorme_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If flagannullachiusuraform = True Then
            'annulla la chiusura della form ed il reset del flag
            e.Cancel = True
            flagannullachiusuraform = False
        End If
    End Sub

#End Region

#Region "Bottoni presenti su form"

    ''' <summary>
    ''' Close raises Closing, so this button is also subject to the flagannullachiusuraform veto.
    ''' </summary>
    Private Sub btnChiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Try

            '-------------------------------------------------------------
            ' Chiudi
            '-------------------------------------------------------------

            Close()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Ultracontrol container"

    ''' <summary>
    ''' Each time the tab control gets focus, the first tab is selected and focus moves on to the
    ''' text box, so the control never keeps the focus itself.
    ''' </summary>
    Private Sub utcAnteprimaNorme_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles utcAnteprimaNorme.GotFocus

        '------------------------------------------------------------
        'Procedura di attivazione del tab contenente l'anteprima
        '------------------------------------------------------------
        utcAnteprimaNorme.Tabs(0).Selected = True
        rtbNormeDettaglio.Focus()

    End Sub

#End Region

#Region "Funzioni e Metodi"


    Private Sub VisualizzaAnteprimaNorma()

        ' Cleared first so that no text from an earlier preview stays behind.
        rtbNormeDettaglio.Text = ""
        Dim unicei_s As String = ""
        Dim en_s As String = ""
        Dim iso_s As String = ""
        Dim numero_s As String = ""
        Dim revisione_s As String = ""
        Dim titolo_s As String = ""
        Dim descrizione_s As String = ""
        Dim corrispondenza_s As String = ""
        Dim tiponorma_s As String = ""
        Dim anno_s As String = ""
        Dim paragrafo_s As String = ""
        Dim scopo_s As String = ""
        Dim campotesto As String=""

        Try

            'recupera l'inizio del testo
            unicei_s = CType(ClassMain.eleAnteprimaNorme.anUnicei, String)
            en_s = CType(ClassMain.eleAnteprimaNorme.anEn, String)
            iso_s = CType(ClassMain.eleAnteprimaNorme.anIso, String)
            numero_s = CType(ClassMain.eleAnteprimaNorme.anNumero, String)
            revisione_s = CType(ClassMain.eleAnteprimaNorme.anRevisione, String)
            ' The heading is followed by a blank line, as is every section added below.
            campotesto = campotesto & CreaTitoloNorma(unicei_s, en_s, iso_s, numero_s) & System.Environment.NewLine & _
                         System.Environment.NewLine

            'se revisione non vuoto va a capo
            If revisione_s<>"" Then
                campotesto = campotesto & "Revisione:" & System.Environment.NewLine & revisione_s & _
                             System.Environment.NewLine & System.Environment.NewLine
            End If


            'crea il filtro sul dataset 
            Dim filtroselect As String
            ' Single quotes are doubled so a value such as A'B becomes 'A''B' inside the RowFilter
            ' expression. All five key columns, revision included, must match.
            filtroselect = "norUnicei = '" & Replace(unicei_s, "'", "''") & "' and norEn = '" & Replace(en_s, "'", "''") & "' and norIso = '" & _
                            Replace(iso_s, "'", "''") & "' and norNumero = '" & Replace(numero_s, "'", "''") & "' and norRevisione = '" & Replace(revisione_s, "'", "''") & "'"

            'crea lista delle norme ed imposta il filtro
            Dim dvnorme As New DataView(ClassMain.dlModulo.dsModulo.Tables("Norme"), filtroselect, _
                "norUnicei, norEn, norIso, norNumero, norRevisione", System.Data.DataViewRowState.CurrentRows)

            'aggiorna dati norma
            titolo_s = dvnorme.Item(0).Item("norTitolo").ToString
            descrizione_s = dvnorme.Item(0).Item("norDescrizione").ToString
            corrispondenza_s = dvnorme.Item(0).Item("norCorrispondenza").ToString
            tiponorma_s = dvnorme.Item(0).Item("norTipoNorma").ToString
            anno_s = dvnorme.Item(0).Item("norAnno").ToString

            If titolo_s <> "" Then
                campotesto = campotesto & "Titolo:" & System.Environment.NewLine & _
                            titolo_s & System.Environment.NewLine & System.Environment.NewLine
            End If
            If descrizione_s <> "" Then
                campotesto = campotesto & "Descrizione:" & System.Environment.NewLine & _
                            descrizione_s & System.Environment.NewLine & System.Environment.NewLine
            End If
            If corrispondenza_s <> "" Then
                campotesto = campotesto & "Corrispondenza:" & System.Environment.NewLine & _
                            corrispondenza_s & System.Environment.NewLine & System.Environment.NewLine
            End If
            ' The type is shown only when it is neither "U" nor "L", ignoring case. For example,
            ' "u" is hidden and "X" is shown.
            If tiponorma_s <> "" AndAlso (UCase(tiponorma_s) <> "U" And _
                UCase(tiponorma_s) <> "L") Then
                campotesto = campotesto & "Tipo:" & System.Environment.NewLine & _
                            tiponorma_s & System.Environment.NewLine & System.Environment.NewLine
            End If
            If anno_s <> "" Then
                campotesto = campotesto & "Anno:" & System.Environment.NewLine & _
                            anno_s & System.Environment.NewLine & System.Environment.NewLine
            End If

            'crea il filtro sul dataset
            filtroselect = "norUnicei = '" & Replace(unicei_s, "'", "''") & "' and norEn = '" & Replace(en_s, "'", "''") & "' and norIso = '" & _
                Replace(iso_s, "'", "''") & "' and norNumero = '" & Replace(numero_s, "'", "''") & "' and norRevisione = '" & Replace(revisione_s, "'", "''") & "'"

            'crea lista dei paragrafi ed imposta il filtro
            Dim dvnormeparagrafi As New DataView(ClassMain.dlModulo.dsModulo.Tables("NormeParagrafi"), filtroselect, _
                "norUnicei, norEn, norIso, norNumero, norRevisione, npParagrafo", System.Data.DataViewRowState.CurrentRows)

            'recupera paragrafo, scopo
            For x As Integer = 0 To dvnormeparagrafi.Count - 1
                ' Only rows whose paragraph text is exactly "0" contribute. Each such row with a
                ' non-empty scope adds its own Scopo section, in the view's sort order.
                paragrafo_s = ""
                scopo_s = ""
                paragrafo_s = dvnormeparagrafi.Item(x).Item("npParagrafo").ToString
                scopo_s = dvnormeparagrafi.Item(x).Item("npScopo").ToString
                If paragrafo_s = "0" Then
                    If scopo_s <> "" Then
                        campotesto = campotesto & "Scopo:" & System.Environment.NewLine & _
                            scopo_s & System.Environment.NewLine & System.Environment.NewLine
                    End If
                End If
            Next

            ' The leading newline leaves a blank line above the heading. Formatting is applied
            ' afterwards because it works on the current selection of existing text.
            rtbNormeDettaglio.Text = "" & System.Environment.NewLine & campotesto
            ImpostazioniRTBNormeDettaglio()

        Catch ex As Exception
            ' On any failure the partial text built so far is still shown and formatted.
            rtbNormeDettaglio.Text = "" & System.Environment.NewLine & campotesto
            ImpostazioniRTBNormeDettaglio()
        End Try

    End Sub

    ''' <summary>
    ''' Joins the non-empty parts, each followed by a space, so the result keeps a trailing space.
    ''' For example, "UNI", "EN", "", "1234" gives "UNI EN 1234 ". The catch falls back to the
    ''' number alone.
    ''' </summary>
    Private Function CreaTitoloNorma(ByVal unicei As String, ByVal en As String, ByVal iso As String, _
                                     ByVal numero As String) As String

        Dim titolonorma As String = ""
        Try
            If unicei <> "" Then titolonorma = titolonorma & unicei & " "
            If en <> "" Then titolonorma = titolonorma & en & " "
            If iso <> "" Then titolonorma = titolonorma & iso & " "
            If numero <> "" Then titolonorma = titolonorma & numero & " "
        Catch ex As Exception
            titolonorma = numero
        End Try
        Return titolonorma

    End Function

    Private Sub ImpostazioniRTBNormeDettaglio()

        Try
            rtbNormeDettaglio.AcceptsTab = True
            ' Selecting all makes the tab stops and indents below apply to the whole text rather
            ' than to the caret position only.
            rtbNormeDettaglio.SelectAll()
            rtbNormeDettaglio.SelectionTabs = New Integer() {1, 10, 20, 100, 200}
            rtbNormeDettaglio.SelectionIndent = 10
            rtbNormeDettaglio.SelectionRightIndent = 10
            ' Collapses the selection to the start, so the text is not left highlighted and the
            ' caret sits at the top.
            rtbNormeDettaglio.Select(0, 0)
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
