' Part of the main form that dispatches toolbar and menu clicks, clears and rebuilds the state
' kept for the selected element, drives the grid of compilation elements with its edit and
' sequence dialogs, and records entries in the element index. The handlers share form-level state:
' ElementoSelezionato holds the selected element's hierarchy, DescrizioniElementoSelezionato
' receives the descriptions looked up for it, AppStato carries values into and out of modal
' dialogs, and IndiceElementi with IndiceElementiHT hold each indexed element both as a list entry
' and as a code-to-index entry. Description lookup depends on DescrizioniElementi already being
' filled, and it starts by clearing the previous descriptions.
Imports RegSw.RegManager
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid
Imports MilaNo.ClassMainCronologiaComando
Imports Infragistics.Win

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the lookup key for each level of the selected element and copies the matching
    ''' descriptions from DescrizioniElementi. A key is the element's own type and code, followed by
    ''' the type and code of each ancestor from the section down, all comma-separated. For example,
    ''' with section type S and code 1 and chapter type C and code 2, the section key is "S,1" and
    ''' the chapter key is "C,2,S,1". Levels deeper than eleTipo are not looked up, so they keep the
    ''' empty values set by the reset.
    ''' </summary>
    Private Sub CostruisciDescrizioniElemento()
        Try
            ' Clearing first means a lookup that fails part-way leaves the deeper descriptions
            ' empty rather than showing values from the previously selected element.
            ResetDescrizioniElementoSelezionato()
            Dim codificaSezione As String = ""
            Dim codificaCapitolo As String = ""
            Dim codificaRequisito As String = ""
            Dim codificaComma As String = ""
            Dim codificaParagrafo As String = ""

            ' Each eleTipo value is tested in its own If, and at most one can match. An
            ' unrecognised or empty type matches none, which leaves every description empty.
            If ElementoSelezionato.eleTipo = "SEZIONE" Then
                codificaSezione = ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                DescrizioniElementoSelezionato.deseleSezione = DescrizioniElementi(codificaSezione)
            End If

            If ElementoSelezionato.eleTipo = "CAPITOLO" Then
                codificaSezione = ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                ' The chapter key places the section pair after the chapter's own pair, so the
                ' same chapter code under two different sections gives two different keys.
                codificaCapitolo = ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                DescrizioniElementoSelezionato.deseleSezione = DescrizioniElementi(codificaSezione)
                DescrizioniElementoSelezionato.deseleCapitolo = DescrizioniElementi(codificaCapitolo)
            End If

            If ElementoSelezionato.eleTipo = "REQUISITO" Then
                codificaSezione = ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                codificaCapitolo = ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                codificaRequisito = ElementoSelezionato.eleTipoRequisito & "," & ElementoSelezionato.eleRequisito & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione & "," & ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo
                DescrizioniElementoSelezionato.deseleSezione = DescrizioniElementi(codificaSezione)
                DescrizioniElementoSelezionato.deseleCapitolo = DescrizioniElementi(codificaCapitolo)
                DescrizioniElementoSelezionato.deseleRequisito = DescrizioniElementi(codificaRequisito)
            End If

            If ElementoSelezionato.eleTipo = "COMMA" Then
                codificaSezione = ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                codificaCapitolo = ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                codificaRequisito = ElementoSelezionato.eleTipoRequisito & "," & ElementoSelezionato.eleRequisito & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione & "," & ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo
                ' Comma keys and paragraph keys share the same ancestor chain of section, chapter
                ' and requirement. Only the element's own type and code distinguish the two.
                codificaComma = ElementoSelezionato.eleTipoComma & "," & ElementoSelezionato.eleComma & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione & "," & ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo & "," & ElementoSelezionato.eleTipoRequisito & "," & ElementoSelezionato.eleRequisito
                DescrizioniElementoSelezionato.deseleSezione = DescrizioniElementi(codificaSezione)
                DescrizioniElementoSelezionato.deseleCapitolo = DescrizioniElementi(codificaCapitolo)
                DescrizioniElementoSelezionato.deseleRequisito = DescrizioniElementi(codificaRequisito)
                DescrizioniElementoSelezionato.deseleComma = DescrizioniElementi(codificaComma)
                DescrizioniElementoSelezionato.deselePararagrafo = ""
            End If

            If ElementoSelezionato.eleTipo = "PARAGRAFO" Then
                codificaSezione = ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                codificaCapitolo = ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione
                codificaRequisito = ElementoSelezionato.eleTipoRequisito & "," & ElementoSelezionato.eleRequisito & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione & "," & ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo
                codificaParagrafo = ElementoSelezionato.eleTipoParagrafo & "," & ElementoSelezionato.eleParagrafo & "," & ElementoSelezionato.eleTipoSezione & "," & ElementoSelezionato.eleSezione & "," & ElementoSelezionato.eleTipoCapitolo & "," & ElementoSelezionato.eleCapitolo & "," & ElementoSelezionato.eleTipoRequisito & "," & ElementoSelezionato.eleRequisito
                DescrizioniElementoSelezionato.deseleSezione = DescrizioniElementi(codificaSezione)
                DescrizioniElementoSelezionato.deseleCapitolo = DescrizioniElementi(codificaCapitolo)
                DescrizioniElementoSelezionato.deseleRequisito = DescrizioniElementi(codificaRequisito)
                DescrizioniElementoSelezionato.deselePararagrafo = DescrizioniElementi(codificaParagrafo)
                ' The paragraph case blanks the comma description, and the comma case above blanks
                ' the paragraph description, so only one of the two is ever filled.
                DescrizioniElementoSelezionato.deseleComma = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides every tab of utcMain. With no tabs the loop does not run.
    ''' </summary>
    Private Sub ResetUtcMain()
        Dim conta As Integer
        For conta = 0 To utcMain.Tabs.Count - 1
            utcMain.Tabs(conta).Visible = False
        Next

    End Sub

    ''' <summary>
    ''' Returns the selected element to an empty state. The two eleVisualizzazioneGestione flags are
    ''' not both cleared: one is set to 0 and the other to 1.
    ''' </summary>
    Private Sub ResetElementoSelezionato()
        With ElementoSelezionato

            .eleCapitolo = ""
            .eleComma = ""
            .eleParagrafo = ""
            .eleRequisito = ""
            .eleSezione = ""
            .eleTipo = ""

            .eleTipoCapitolo = ""
            .eleTipoComma = ""
            .eleTipoParagrafo = ""
            .eleTipoRequisito = ""
            .eleTipoSezione = ""

            .eleVisualizzazioneGestioneAvviata = 0

            .eleVisualizzazioneGestioneTerminata = 1

            ' The nor fields are cleared together with the ele fields, so no section, chapter or
            ' requirement from the previous selection remains in them.
            .norCapitolo = ""
            .norRequisito = ""
            .norSezione = ""

            .norTipoCapitolo = ""
            .norTipoRequisito = ""
            .norTipoSezione = ""

        End With

    End Sub

    Private Sub ResetDescrizioniElementoSelezionato()
        DescrizioniElementoSelezionato.deseleCapitolo = ""
        DescrizioniElementoSelezionato.deseleComma = ""
        DescrizioniElementoSelezionato.deselePararagrafo = ""
        DescrizioniElementoSelezionato.deseleRequisito = ""
        DescrizioniElementoSelezionato.deseleSezione = ""
    End Sub

    ''' <summary>
    ''' Empties the whole description table. CostruisciDescrizioniElemento finds nothing until the
    ''' table is filled again.
    ''' </summary>
    Private Sub ResetDescrizioniElementi()
        DescrizioniElementi.Clear()
    End Sub

    ''' <summary>
    ''' Every tool key is compared in its own If rather than an ElseIf chain, so the menu and button
    ''' keys that map to the same action each reach it independently.
    ''' </summary>
    Private Sub UltraToolbarsManagerMain_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManagerMain.ToolClick
        ' The tooltip form is closed before any action runs, including actions that a demo check
        ' then stops.
        ChiudiFormTooltipSeVisualizzata()

        If e.Tool.Key = "mnuNuovo" Then NuovoFileSalvataggio()
        If e.Tool.Key = "mnuApri" Then ApriFileSalvataggio()
        If e.Tool.Key = "mnuChiudi" Then ResetStatoInterfacciaNessunFileAperto()
        If e.Tool.Key = "mnuDocumentiRecenti" Then
            ' Exit Sub here leaves the whole handler, so in the demo version the gated actions do
            ' nothing beyond what IsVersioneDemoConMessaggio itself does.
            If IsVersioneDemoConMessaggio() Then Exit Sub
            MostraDocumentiRecenti()
        End If
        If e.Tool.Key = "mnuPreferenze" Then MostraPreferenze()
        If e.Tool.Key = "mnuStampa" Then
            If IsVersioneDemoConMessaggio() Then Exit Sub
            If AppPersonalizzazioni.PerSta <> "" Then MessageBox.Show("prova")
            MostraStampa()
        End If
        If e.Tool.Key = "mnuDistribuzioneDocumento" Then
            If IsVersioneDemoConMessaggio() Then Exit Sub
            MostraDistibuzioneDocumento()
        End If
        If e.Tool.Key = "mnuConvertiDocumento" Then
            If IsVersioneDemoConMessaggio() Then Exit Sub
            MostraConvertiDocumento()
        End If
        If e.Tool.Key = "mnuImportaVersionePrecedente" Then
            If IsVersioneDemoConMessaggio() Then Exit Sub
            MostraImportaVersionePrecedente()
        End If
        If e.Tool.Key = "mnuIndicediValutazione" Then MostraIndicediValutazione()
        If e.Tool.Key = "mnuCopertina" Then MostraCopertina()
        If e.Tool.Key = "mnuIntestazione" Then MostraIntestazione()
        If e.Tool.Key = "mnuTabellaRevisioni" Then MostraTabellaRevisioni()
        If e.Tool.Key = "mnuQuadroNormativo" Then MostraQuadroNormativo()
        If e.Tool.Key = "mnuEsci" Then Application.Exit()
        If e.Tool.Key = "mnuDocumentiAllegati" Then MostraDocumentiAllegati()
        If e.Tool.Key = "mnuToDoList" Then MostraToDoList()
        If e.Tool.Key = "mnuNoteDocumento" Then MostraNoteDocumento()
        If e.Tool.Key = "mnuInformazioniDocumento" Then MostraInformazioniDocumento()
        If e.Tool.Key = "mnuProprietaDocumento" Then MostraProprietaDocumento()
        If e.Tool.Key = "mnuCollegamentiFiles" Then MostraCollegamentiFiles()
        If e.Tool.Key = "mnuAiuto" Then MostraAiuto()
        If e.Tool.Key = "mnuRegistrazione" Then MostraRegistrazione()
        If e.Tool.Key = "mnuSitoWebCalsafen" Then MostraSitoWebCalsafen()
        If e.Tool.Key = "mnuControllaAggiornamenti" Then ControllaAggiornamenti()
        If e.Tool.Key = "mnuInformazioniDsBranotixFast" Then MostraInformazioniDsBranotixFast()

        If e.Tool.Key = "btnNuovo" Then NuovoFileSalvataggio()
        If e.Tool.Key = "btnApri" Then ApriFileSalvataggio()
        If e.Tool.Key = "btnIndietro" Then MovimentoIndietro()
        If e.Tool.Key = "btnAvanti" Then MovimentoAvanti()
        If e.Tool.Key = "btnIndiceValutazione" Then MostraIndicediValutazione()
        If e.Tool.Key = "btnCopertina" Then MostraCopertina()
        If e.Tool.Key = "btnIntestazione" Then MostraIntestazione()
        If e.Tool.Key = "btnTabellaRevisioni" Then MostraTabellaRevisioni()
        If e.Tool.Key = "btnQuadroNormativo" Then MostraQuadroNormativo()
        If e.Tool.Key = "btnProgrammaEsterno" Then EsecuzioneProgrammaEsterno()
        If e.Tool.Key = "btnCollegamentiFiles" Then MostraCollegamentiFiles()
        If e.Tool.Key = "btnStampa" Then
            If IsVersioneDemoConMessaggio() Then Exit Sub
            MostraStampa()
        End If

        ' Document buttons carry their number in the key. The two characters after the
        ' six-character prefix are parsed, so "btndoc03" opens documentation 3. A key with this
        ' prefix needs at least two digits at that position, because Integer.Parse here is outside
        ' any Try.
        If e.Tool.Key.StartsWith("btndoc") Then Visualizzadocumentazione(Integer.Parse(e.Tool.Key.Substring(6, 2)))

    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the active grid row. Nothing happens when the grid is empty or has
    ''' no active row. Any exception is swallowed.
    ''' </summary>
    Private Sub ModificaElementoCompilativo()
        Try
            If grdElementiCompilativi.Rows.Count < 1 Then Exit Sub

            If Not grdElementiCompilativi.ActiveRow Is Nothing Then
                ' The row's ecCodice is stored in AppStato before the modal dialog is created, so
                ' the value is already in place while the dialog runs.
                AppStato.ecCodice = CType(grdElementiCompilativi.ActiveRow.Cells("ecCodice").Value, String)
            Else
                Exit Sub
            End If

            Dim FrmElemCompilativo As New FrmEditElementiCompilativi
            FrmElemCompilativo.ShowDialog()
            FrmElemCompilativo.Dispose()

            ' Only the active row is re-measured after editing, because this path always works on
            ' a single row.
            autoSizeRigaElementiCompilativi()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the edit path, no active row is needed here. After the dialog closes, every row is
    ''' re-measured rather than only the active one.
    ''' </summary>
    Private Sub SequenzaElementoCompilativo()
        Try
            If grdElementiCompilativi.Rows.Count < 1 Then Exit Sub

            Dim FrmElemCompilativo As New FrmSequenzaElementiCompilativi
            FrmElemCompilativo.ShowDialog()
            FrmElemCompilativo.Dispose()

            autoSizeRigheElementiCompilativi()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tbParagrafo_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbParagrafo.ButtonClick
        ' The legacy toolbar is dispatched on the button's Tag, not its text. A Tag that matches
        ' neither case is ignored.
        Select Case e.Button.Tag
            Case "btnModificaElementoCompilativo"
                ModificaElementoCompilativo()
            Case "btnSequenzaElementoCompilativo"
                SequenzaElementoCompilativo()
        End Select
    End Sub

    Private Sub grdElementiCompilativi_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdElementiCompilativi.AfterRowActivate
        ' Keeps selection in step with activation, so the active row is also the selected one.
        grdElementiCompilativi.ActiveRow.Selected = True
    End Sub

    Private Sub grdElementiCompilativi_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdElementiCompilativi.DoubleClickRow
        ModificaElementoCompilativo()
    End Sub

    Private Sub autoSizeRigaElementiCompilativi()
        Try
            ' Throws when there is no active row. The empty Catch turns that case into a no-op.
            grdElementiCompilativi.ActiveRow.PerformAutoSize()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks only the top-level Rows collection. If one row fails to resize, the remaining rows are
    ''' skipped.
    ''' </summary>
    Private Sub autoSizeRigheElementiCompilativi()
        Try
            For i As Integer = 0 To grdElementiCompilativi.Rows.Count - 1
                grdElementiCompilativi.Rows(i).PerformAutoSize()
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recalculates the evaluation index before showing it, then navigates to whichever element the
    ''' dialog left in AppStato.
    ''' </summary>
    Private Sub MostraIndicediValutazione()
        ElaboraIndiceValutazione()
        ' Cleared before the dialog opens, so a value left from an earlier use cannot trigger
        ' navigation when the user closes without choosing.
        AppStato.elementoSelezionatoIndicediValutazione = ""

        Dim FrmIndicediValutazione As New FrmIndiceValutazione
        FrmIndicediValutazione.ShowDialog()
        FrmIndicediValutazione.Dispose()

        If Not AppStato.elementoSelezionatoIndicediValutazione = "" Then
            EffettuaMovimento(AppStato.elementoSelezionatoIndicediValutazione)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Registers one element in both index structures. The values passed in are copied into a new
    ''' StrIndiceElementi, and the status and result fields start at -1.
    ''' </summary>
    Private Sub AggiungiIndiceElementi(ByVal tipoElemento As String,
                                       ByVal codificaElemento As String,
                                       ByVal descrizioneElemento As String,
                                       ByVal indiceElemento As Integer,
                                       ByVal codificaElementoPadre As String,
                                       ByVal stampabile As Boolean,
                                       ByVal tipoComma As String,
                                       ByVal codiceComma As String,
                                       ByVal stampaTipo As String,
                                       ByVal stampaNumero As String,
                                       ByVal stampaTitolo As String,
                                       ByVal stampaDescrizione As String)

        ' The code-to-index entry is added first. If that Add throws, the list entry below is
        ' never appended.
        IndiceElementiHT.Add(codificaElemento, indiceElemento)

        Dim datiElemento As New ClassMain.StrIndiceElementi

        datiElemento.tipoElemento = tipoElemento
        datiElemento.codificaElemento = codificaElemento
        datiElemento.descrizioneElemento = descrizioneElemento
        datiElemento.indiceElemento = indiceElemento
        datiElemento.codificaElementoPadre = codificaElementoPadre
        datiElemento.stampabile = stampabile
        datiElemento.tipoComma = tipoComma
        datiElemento.codiceComma = codiceComma

        ' Every status and result field starts at -1 instead of the default 0.
        datiElemento.arrStato = -1
        datiElemento.arrRisultato = -1
        datiElemento.arrForzatura = -1
        datiElemento.arrEsclusioneVA = -1

        datiElemento.araStato = -1
        datiElemento.araRisultato = -1

        datiElemento.ftrStato = -1
        datiElemento.ftrRisultato = -1

        datiElemento.reqArStato = -1
        datiElemento.reqArRisultato = -1

        datiElemento.reqFtStato = -1
        datiElemento.reqFtRisultato = -1

        'stampa
        datiElemento.stampaTipo = stampaTipo
        ' The stampa values are stored exactly as received, with no formatting or check at this
        ' point.
        datiElemento.stampaNumero = stampaNumero
        datiElemento.stampaTitolo = stampaTitolo
        datiElemento.stampaDescrizione = stampaDescrizione

        ' The list gets its entry only after all fields are set, so entries always carry complete
        ' data.
        IndiceElementi.Add(datiElemento)
    End Sub


End Class
