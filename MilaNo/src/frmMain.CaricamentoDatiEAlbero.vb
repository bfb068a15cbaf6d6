' Loads the stored tables of dlSalvataggio into dsSalvataggio, opens the application's web pages
' and help file, and keeps ObjTree and the shared selection state in ClassMain in step with the
' dsModulo tables. FillObjTree walks Sezioni and, depending on sezTipo, follows one of two chains:
' the compilativi chain (chapters, requirements, paragraphs) or the valutativi chain (chapters,
' requirements, commi). It gives each node a comma-separated tag holding its own prefix and
' number, followed by those of its ancestors. ObjTree_AfterSelect splits that tag back by position
' into ClassMain.ElementoSelezionato and then calls ControllerVisualizzazione, so the tag layout
' built in FillObjTree and the indices read in the handler must change together. Each loader
' clears its table before filling it and reports failures in a message box, while the web and help
' launchers discard any exception.
Imports System.IO
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinStatusBar
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#Region " Membri dati "

#End Region

#Region " Routine relative agli oggetti FrmMain "

#Region " Codice guida generato da Progettazione Windows Form--- NON modificare "

#End Region

#End Region

#End Region


    ''' <summary>
    ''' Both selection fields are emptied before the dialog opens, so afterwards they hold values
    ''' only if FrmCollegamentiFiles set them. Closing the dialog without a choice leaves
    ''' tipoSelezionatoCollegamentiFiles empty and no move is made.
    ''' </summary>
    Private Sub MostraCollegamentiFiles()

        ClassMain.AppStato.elementoSelezionatoCollegamentiFiles = ""
        ClassMain.AppStato.tipoSelezionatoCollegamentiFiles = ""

        Dim frmCollLinkFiles As New FrmCollegamentiFiles
        frmCollLinkFiles.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here once the modal loop returns.
        frmCollLinkFiles.Dispose()
        ' Only the type field is tested; the element value is passed on as it stands.
        If ClassMain.AppStato.tipoSelezionatoCollegamentiFiles <> "" Then
            EffettuaMovimentoCollegamentiFiles(ClassMain.AppStato.elementoSelezionatoCollegamentiFiles, ClassMain.AppStato.tipoSelezionatoCollegamentiFiles)
        End If
    End Sub

    ''' <summary>
    ''' Carica le informazioni indicate nella tabella Copertine nel DataSet di salvataggio
    ''' </summary>
    Private Sub CaricaDatiCopertine()
        ' Clear runs before Fill so the table ends up holding only the stored rows. If Fill
        ' throws, a message is shown and the table stays empty, because Clear has already run.
        Try
            'Caricamento Dati da Tabella Copertine
            ClassMain.dlSalvataggio.dsSalvataggio.Copertine.Clear()
            ClassMain.dlSalvataggio.daCopertine.Fill(ClassMain.dlSalvataggio.dsSalvataggio.Copertine)
        Catch ex As Exception
            ' Every loader shows this same text with nomeApplicazioneVisualizzazione as the
            ' caption, so only ex.Message tells which table failed.
            MessageBox.Show("Errore nel caricamento dei dati: " & ex.Message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Carica le informazioni indicate nella tabella Intestazioni nel DataSet di salvataggio
    ''' </summary>
    Private Sub CaricaDatiIntestazioni()
        ' Follows the same clear-then-fill order as CaricaDatiCopertine. The exception is reported
        ' and not rethrown, so the caller carries on with an empty Intestazioni table.
        Try
            'Caricamento Dati da Tabella Intestazioni
            ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni.Clear()
            ClassMain.dlSalvataggio.daIntestazioni.Fill(ClassMain.dlSalvataggio.dsSalvataggio.Intestazioni)
        Catch ex As Exception
            MessageBox.Show("Errore nel caricamento dei dati: " & ex.Message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Carica le informazioni indicate nella tabella Revisioni nel DataSet di salvataggio
    ''' </summary>
    Private Sub CaricaDatiTabellaRevisioni()
        ' An error here is shown and swallowed, so callers cannot tell a failed load from an empty
        ' Revisioni table.
        Try
            'Caricamento Dati da Tabella Revisioni
            ClassMain.dlSalvataggio.dsSalvataggio.Revisioni.Clear()
            ClassMain.dlSalvataggio.daRevisioni.Fill(ClassMain.dlSalvataggio.dsSalvataggio.Revisioni)
        Catch ex As Exception
            MessageBox.Show("Errore nel caricamento dei dati: " & ex.Message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Carica le informazioni indicate nella tabelle del quadro normativo sul DataSet di salvataggio
    ''' </summary>
    Private Sub CaricaDatiQuadroNormativo()
        Try
            ' One Try covers all three tables. All three are cleared first, so a failed Fill
            ' never leaves earlier rows beside newly loaded ones.
            ClassMain.dlSalvataggio.dsSalvataggio.Norme.Clear()
            ClassMain.dlSalvataggio.dsSalvataggio.Direttive.Clear()
            ClassMain.dlSalvataggio.dsSalvataggio.Disposizioni.Clear()

            ' The Fills run in order and the first exception ends the Try. If the Norme Fill
            ' throws, Direttive and Disposizioni stay empty. If the Direttive Fill throws, Norme
            ' keeps its newly loaded rows and Disposizioni stays empty.
            ClassMain.dlSalvataggio.daNorme.Fill(ClassMain.dlSalvataggio.dsSalvataggio.Norme)

            ClassMain.dlSalvataggio.daDirettive.Fill(ClassMain.dlSalvataggio.dsSalvataggio.Direttive)

            ClassMain.dlSalvataggio.daDisposizioni.Fill(ClassMain.dlSalvataggio.dsSalvataggio.Disposizioni)
        Catch ex As Exception
            MessageBox.Show("Errore nel caricamento dei dati: " & ex.Message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Carica le informazioni indicate nella tabella DocumentiAllegati nel DataSet di salvataggio
    ''' </summary>
    Private Sub CaricaDatiDocumentiAllegati()
        Try
            ' Clearing first means a repeated call replaces the attached-document rows instead of
            ' adding to them.
            ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati.Clear()
            ClassMain.dlSalvataggio.daDocumentiAllegati.Fill(ClassMain.dlSalvataggio.dsSalvataggio.DocumentiAllegati)
        Catch ex As Exception
            MessageBox.Show("Errore nel caricamento dei dati: " & ex.Message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub CaricaDatiToDoList()
        Try
            ClassMain.dlSalvataggio.dsSalvataggio.ToDo.Clear()
            ClassMain.dlSalvataggio.daToDo.Fill(ClassMain.dlSalvataggio.dsSalvataggio.ToDo)
        Catch ex As Exception
            MessageBox.Show("Errore nel caricamento dei dati: " & ex.Message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub CaricaDatiNoteDocumento()
        Try
            ' The table loaded here is Variabili, through daVariabili.
            ClassMain.dlSalvataggio.dsSalvataggio.Variabili.Clear()
            ClassMain.dlSalvataggio.daVariabili.Fill(ClassMain.dlSalvataggio.dsSalvataggio.Variabili)
        Catch ex As Exception
            MessageBox.Show("Errore nel caricamento dei dati: " & ex.Message, ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Visualizza il sito web dell'applicazione
    ''' </summary>
    Private Sub MostraSitoWebCalsafen()
        Try
            ' Process.Start with an address hands it to the shell, which opens it with the
            ' registered handler. Any failure, such as no handler being available, is discarded
            ' and the user sees nothing.
            System.Diagnostics.Process.Start(ClassMain.AppPreImpostazioni.indirizzoSitoWebCyleLix)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Carica la pagina Aggiornamento del sito web
    ''' </summary>
    Private Sub ControllaAggiornamenti()
        Try
            ' As in MostraSitoWebCalsafen, the updates page is opened through the shell and any
            ' exception is ignored.
            System.Diagnostics.Process.Start(ClassMain.AppPreImpostazioni.indirizzoSitoWebCylelixAggiornamenti)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Visualizza l'aiuto on-line dell'applicazione
    ''' </summary>
    Private Sub MostraAiuto()
        Try
            ' The file is checked first so a missing guide shows a warning instead of an exception
            ' that the Catch would swallow.
            If File.Exists(ClassMain.AppDefault.pathApp & "\" & ClassMain.AppPreImpostazioni.fileGuidaInLinea) Then
                ' Process.Start on a document path opens it with the program associated with its
                ' extension. A failure after the existence check is still discarded by the Catch.
                System.Diagnostics.Process.Start(ClassMain.AppDefault.pathApp & "\" & ClassMain.AppPreImpostazioni.fileGuidaInLinea)
            Else
                MessageBox.Show("Aiuto non disponibile", ClassMain.AppPreImpostazioni.nomeApplicazioneVisualizzazione, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Copies the position of the selected node into ClassMain.ElementoSelezionato and then has
    ''' ControllerVisualizzazione refresh the view. Nothing happens unless
    ''' eleVisualizzazioneGestioneTerminata is 1. The same gate applies to the AfterSelect events
    ''' that can be raised while FillObjTree sets SelectedNode.
    ''' </summary>
    Private Sub ObjTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles ObjTree.AfterSelect
        Dim vettoreTag() As String
        Dim oggettoSelezionato As String
        Dim tipoOggettoSelezionato As String

        'Gestione del TreeView
        If ClassMain.ElementoSelezionato.eleVisualizzazioneGestioneTerminata = 1 Then
            ' AfterSelect can arrive with no selected node; the empty Then branch makes that case
            ' do nothing.
            If ObjTree.SelectedNode Is Nothing Then
            Else
                oggettoSelezionato = ObjTree.SelectedNode.Tag.ToString
                tipoOggettoSelezionato = oggettoSelezionato
                ' Tags have the layout built in FillObjTree. Index 0 selects the case, index 1 is
                ' the element's own number, and indices from 2 onward are the ancestor pairs,
                ' section first. A comma inside any number or code would shift every later
                ' position.
                vettoreTag = tipoOggettoSelezionato.Split(","c)

                ' Only the fields for the selected level and its ancestors are written, so deeper
                ' fields keep what an earlier selection left there. An unknown prefix leaves every
                ' field unchanged, but ControllerVisualizzazione still runs.
                Select Case vettoreTag(0)
                    ' SEC and SEV differ only in eleTipoSezione, which stores the prefix itself.
                    Case "SEC"
                        ClassMain.ElementoSelezionato.eleTipo = "SEZIONE"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(1)
                    Case "SEV"
                        ClassMain.ElementoSelezionato.eleTipo = "SEZIONE"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(1)
                    ' Example: tag "CAC,2,SEC,3" gives chapter 2 from index 1, and section type
                    ' SEC and section 3 from indices 2 and 3.
                    Case "CAC"
                        ClassMain.ElementoSelezionato.eleTipo = "CAPITOLO"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(2)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(3)
                        ClassMain.ElementoSelezionato.eleTipoCapitolo = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleCapitolo = vettoreTag(1)
                    Case "CAV"
                        ClassMain.ElementoSelezionato.eleTipo = "CAPITOLO"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(2)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(3)
                        ClassMain.ElementoSelezionato.eleTipoCapitolo = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleCapitolo = vettoreTag(1)
                    ' Example: tag "REC,5,SEC,3,CAC,2" gives requirement 5, section SEC 3 from
                    ' indices 2 and 3, and chapter CAC 2 from indices 4 and 5.
                    Case "REC"
                        ClassMain.ElementoSelezionato.eleTipo = "REQUISITO"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(2)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(3)
                        ClassMain.ElementoSelezionato.eleTipoCapitolo = vettoreTag(4)
                        ClassMain.ElementoSelezionato.eleCapitolo = vettoreTag(5)
                        ClassMain.ElementoSelezionato.eleTipoRequisito = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleRequisito = vettoreTag(1)
                    Case "REV"
                        ClassMain.ElementoSelezionato.eleTipo = "REQUISITO"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(2)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(3)
                        ClassMain.ElementoSelezionato.eleTipoCapitolo = vettoreTag(4)
                        ClassMain.ElementoSelezionato.eleCapitolo = vettoreTag(5)
                        ClassMain.ElementoSelezionato.eleTipoRequisito = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleRequisito = vettoreTag(1)
                    ' Example: tag "PAR,7,SEC,3,CAC,2,REC,5" gives paragraph 7 in requirement REC
                    ' 5 of chapter CAC 2 in section SEC 3.
                    Case "PAR"
                        ClassMain.ElementoSelezionato.eleTipo = "PARAGRAFO"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(2)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(3)
                        ClassMain.ElementoSelezionato.eleTipoCapitolo = vettoreTag(4)
                        ClassMain.ElementoSelezionato.eleCapitolo = vettoreTag(5)
                        ClassMain.ElementoSelezionato.eleTipoRequisito = vettoreTag(6)
                        ClassMain.ElementoSelezionato.eleRequisito = vettoreTag(7)
                        ClassMain.ElementoSelezionato.eleTipoParagrafo = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleParagrafo = vettoreTag(1)
                    ' For a comma, index 1 holds comCodice rather than comNumero, so eleComma
                    ' receives the code.
                    Case "COM"
                        ClassMain.ElementoSelezionato.eleTipo = "COMMA"
                        ClassMain.ElementoSelezionato.eleTipoSezione = vettoreTag(2)
                        ClassMain.ElementoSelezionato.eleSezione = vettoreTag(3)
                        ClassMain.ElementoSelezionato.eleTipoCapitolo = vettoreTag(4)
                        ClassMain.ElementoSelezionato.eleCapitolo = vettoreTag(5)
                        ClassMain.ElementoSelezionato.eleTipoRequisito = vettoreTag(6)
                        ClassMain.ElementoSelezionato.eleRequisito = vettoreTag(7)
                        ClassMain.ElementoSelezionato.eleTipoComma = vettoreTag(0)
                        ClassMain.ElementoSelezionato.eleComma = vettoreTag(1)
                End Select

                ControllerVisualizzazione()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds ObjTree from the current dsModulo views and registers each element through
    ''' DescrizioniElementi and AggiungiIndiceElementi in depth-first order. When execSelezione is
    ''' True, the node whose tag matches the one selected before the rebuild is selected again and
    ''' scrolled into view.
    ''' </summary>
    Private Sub FillObjTree(ByVal execSelezione As Boolean)
        Dim i As Integer
        ' Running position passed to AggiungiIndiceElementi. It starts at -1 and is increased
        ' before each call, so positions follow tree order: section 0, its first chapter 1, that
        ' chapter's first requirement 2, and so on across all sections.
        Dim isele As Integer = -1

        ' This stays empty when no reselection is wanted. Every tag built below starts with a
        ' prefix, so none can equal the empty string and no node is reselected.
        Dim oggettoSelezionato As String = ""

        If execSelezione = True AndAlso Not ObjTree.SelectedNode Is Nothing Then
            oggettoSelezionato = ObjTree.SelectedNode.Tag.ToString
        End If

        'Caricamento iniziale dell'oggetto TreeView

        ObjTree.BeginUpdate()

        ' BeginUpdate, just above, suspends redraw until EndUpdate at the end, so clearing and
        ' adding many nodes repaints once.
        ObjTree.Nodes.Clear()

        Dim rowSezione As DataRow
        Dim rowCapitoloC As DataRow
        Dim rowCapitoloV As DataRow
        Dim rowRequisitoC As DataRow
        Dim rowRequisitoV As DataRow
        Dim rowParagrafo As DataRow
        Dim rowComma As DataRow

        ' These hold the tag pieces of the current ancestors, which child tags reuse.
        Dim supportoTagSezione As String = ""
        Dim supportoTagCapitoloC As String = ""
        ' The valutativi branch also writes its CAV and REV pieces into supportoTagCapitoloC and
        ' supportoTagRequisitoC.
        Dim supportoTagRequisitoC As String = ""
        Dim supportoTagCapitoloV As String = ""
        Dim supportoTagRequisitoV As String = ""

        ' Rows are read through DefaultView, so the view's sort and filter decide which sections
        ' appear and in what order.
        For i = 0 To dsModulo.Tables("Sezioni").DefaultView.Count - 1

            rowSezione = dsModulo.Tables("Sezioni").DefaultView(i).Row

            ' Rows marked Deleted are skipped so that deletions not yet saved do not show in the
            ' tree.
            If Not rowSezione.RowState = DataRowState.Deleted Then

                Dim objNodeSezione As New TreeNode()

                objNodeSezione.ImageIndex = 0
                objNodeSezione.SelectedImageIndex = 0

                objNodeSezione.Text = "Sezione " & rowSezione("sezNumero").ToString & " " & rowSezione("sezTitolo").ToString

                ' CChar keeps the first character of sezTipo. Any value that does not start with C
                ' is built as a valutativa section (SEV).
                If CChar(rowSezione("sezTipo")) = "C"c Then
                    objNodeSezione.Tag = "SEC" & "," & rowSezione("sezNumero").ToString
                    supportoTagSezione = "SEC" & "," & rowSezione("sezNumero").ToString
                Else
                    objNodeSezione.Tag = "SEV" & "," & rowSezione("sezNumero").ToString
                    supportoTagSezione = "SEV" & "," & rowSezione("sezNumero").ToString
                End If

                ClassMain.DescrizioniElementi.Add(objNodeSezione.Tag, objNodeSezione.Text)

                isele = isele + 1
                ' Sections pass an empty parent string and their own sezStampabile value, and
                ' leave the comma-only arguments empty.
                If CChar(rowSezione("sezTipo")) = "C"c Then
                    AggiungiIndiceElementi("SEC", objNodeSezione.Tag.ToString, (objNodeSezione.Text), isele, "", rowSezione("sezStampabile"), "", "", "Sezione", rowSezione("sezNumero").ToString, rowSezione("sezTitolo").ToString, "")
                Else
                    AggiungiIndiceElementi("SEV", objNodeSezione.Tag.ToString, (objNodeSezione.Text), isele, "", rowSezione("sezStampabile"), "", "", "Sezione", rowSezione("sezNumero").ToString, rowSezione("sezTitolo").ToString, "")
                End If

                ObjTree.Nodes.Add(objNodeSezione)

                ' Matching on the full tag, ancestor parts included, finds the same element again
                ' even if its title has changed.
                If objNodeSezione.Tag.ToString = oggettoSelezionato Then
                    ObjTree.SelectedNode = objNodeSezione
                    ObjTree.Nodes(objNodeSezione.Index).EnsureVisible()
                End If

                ' The progress bar advances once for each section, chapter and requirement.
                ' Paragraphs and commi do not advance it.
                ClassMain.IncrementoProgressBar()

                If CChar(rowSezione("sezTipo")) = "C"c Then

                    Dim j As Integer
                    Dim k As Integer
                    Dim w As Integer

                    ' Every chapter row is scanned for each section. Children are linked only by
                    ' equal numbers compared as strings, so the work grows with the number of
                    ' sections times the number of chapters.
                    For j = 0 To dsModulo.Tables("CapitoliCompilativi").DefaultView.Count - 1

                        rowCapitoloC = dsModulo.Tables("CapitoliCompilativi").DefaultView(j).Row

                        If Not rowCapitoloC.RowState = DataRowState.Deleted Then

                            If CStr(rowCapitoloC("sezNumero")) = CStr(rowSezione("sezNumero")) Then

                                Dim objNodeCapitolo As New TreeNode()

                                objNodeCapitolo.ImageIndex = 1
                                objNodeCapitolo.SelectedImageIndex = 1

                                objNodeCapitolo.Text = "Capitolo " & rowCapitoloC("ccNumero").ToString & " " & rowCapitoloC("ccTitolo").ToString

                                ' Example: chapter 2 of section 3 gets the tag "CAC,2,SEC,3",
                                ' which ObjTree_AfterSelect reads back by position.
                                objNodeCapitolo.Tag = "CAC" & "," & rowCapitoloC("ccNumero").ToString & "," & supportoTagSezione

                                ' Only this chapter's own pair is kept here. Requirement and
                                ' paragraph tags append it after the section pair.
                                supportoTagCapitoloC = "CAC" & "," & rowCapitoloC("ccNumero").ToString

                                ClassMain.DescrizioniElementi.Add(objNodeCapitolo.Tag, objNodeCapitolo.Text)

                                isele = isele + 1
                                AggiungiIndiceElementi("CAC", objNodeCapitolo.Tag.ToString, (objNodeCapitolo.Text), isele, supportoTagSezione, rowCapitoloC("ccStampabile"), "", "", "Capitolo", rowCapitoloC("ccNumero").ToString, rowCapitoloC("ccTitolo").ToString, "")

                                ObjTree.Nodes(objNodeSezione.Index).Nodes.Add(objNodeCapitolo)

                                If objNodeCapitolo.Tag.ToString = oggettoSelezionato Then
                                    ObjTree.SelectedNode = objNodeCapitolo
                                    ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).EnsureVisible()
                                End If

                                ClassMain.IncrementoProgressBar()

                                For k = 0 To dsModulo.Tables("RequisitiCompilativi").DefaultView.Count - 1

                                    rowRequisitoC = dsModulo.Tables("RequisitiCompilativi").DefaultView(k).Row

                                    If Not rowRequisitoC.RowState = DataRowState.Deleted Then

                                        ' Requirements are matched on ccNumero alone. A
                                        ' requirement therefore appears under every displayed
                                        ' chapter, in any compilativa section, whose ccNumero
                                        ' equals its own.
                                        If CStr(rowRequisitoC("ccNumero")) = CStr(rowCapitoloC("ccNumero")) Then

                                            Dim objNodeRequisito As New TreeNode()

                                            objNodeRequisito.ImageIndex = 2
                                            objNodeRequisito.SelectedImageIndex = 2

                                            objNodeRequisito.Text = "Requisito " & rowRequisitoC("rcNumero").ToString & " " & rowRequisitoC("rcTitolo").ToString

                                            ' Example: requirement 5 of chapter 2 in section 3
                                            ' gets the tag "REC,5,SEC,3,CAC,2".
                                            objNodeRequisito.Tag = "REC" & "," & rowRequisitoC("rcNumero").ToString & "," & supportoTagSezione & "," & supportoTagCapitoloC

                                            supportoTagRequisitoC = "REC" & "," & rowRequisitoC("rcNumero").ToString

                                            ClassMain.DescrizioniElementi.Add(objNodeRequisito.Tag, objNodeRequisito.Text)

                                            isele = isele + 1
                                            ' Unlike the node tag, the parent string lists the
                                            ' chapter pair before the section pair. Requirements,
                                            ' paragraphs and commi always pass True, where
                                            ' sections and chapters pass their Stampabile column.
                                            AggiungiIndiceElementi("REC", objNodeRequisito.Tag.ToString, (objNodeRequisito.Text), isele, supportoTagCapitoloC & "," & supportoTagSezione, True, "", "", "Requisito", rowRequisitoC("rcNumero").ToString, rowRequisitoC("rcTitolo").ToString, "")

                                            ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes.Add(objNodeRequisito)

                                            If objNodeRequisito.Tag.ToString = oggettoSelezionato Then
                                                ObjTree.SelectedNode = objNodeRequisito
                                                ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes(objNodeRequisito.Index).EnsureVisible()
                                            End If

                                            ClassMain.IncrementoProgressBar()

                                            For w = 0 To dsModulo.Tables("Paragrafi").DefaultView.Count - 1

                                                rowParagrafo = dsModulo.Tables("Paragrafi").DefaultView(w).Row

                                                If Not rowParagrafo.RowState = DataRowState.Deleted Then

                                                    ' Paragraphs are matched on rcNumero alone, in the
                                                    ' same way that requirements are matched on
                                                    ' ccNumero.
                                                    If CStr(rowParagrafo("rcNumero")) = CStr(rowRequisitoC("rcNumero")) Then
                                                        Dim objNodeParagrafo As New TreeNode()

                                                        objNodeParagrafo.ImageIndex = 4
                                                        objNodeParagrafo.SelectedImageIndex = 4

                                                        objNodeParagrafo.Text = "Paragrafo " & rowParagrafo("parNumero").ToString & " " & rowParagrafo("parTitolo").ToString

                                                        ' Example: paragraph 7 under requirement 5 of
                                                        ' chapter 2 in section 3 gets the tag
                                                        ' "PAR,7,SEC,3,CAC,2,REC,5".
                                                        objNodeParagrafo.Tag = "PAR" & "," & rowParagrafo("parNumero").ToString & "," & supportoTagSezione & "," & supportoTagCapitoloC & "," & supportoTagRequisitoC

                                                        ClassMain.DescrizioniElementi.Add(objNodeParagrafo.Tag, objNodeParagrafo.Text)

                                                        isele = isele + 1
                                                        ' Here the parent string is ordered requirement,
                                                        ' section, chapter.
                                                        AggiungiIndiceElementi("PAR", objNodeParagrafo.Tag.ToString, (objNodeParagrafo.Text), isele, supportoTagRequisitoC & "," & supportoTagSezione & "," & supportoTagCapitoloC, True, "", "", "Paragrafo", rowParagrafo("parNumero").ToString, rowParagrafo("parTitolo").ToString, "")
                                                        ' Only paragraphs are added to the compilativi
                                                        ' sequence. Its numbers come from the paragraph
                                                        ' row's own sezNumero, ccNumero and rcNumero
                                                        ' columns, not from the parent rows of the enclosing
                                                        ' loops.
                                                        AggiungiSequenzaElementiCompilativi(objNodeParagrafo.Tag.ToString, rowParagrafo("sezNumero").ToString, rowParagrafo("ccNumero").ToString, rowParagrafo("rcNumero").ToString, rowParagrafo("parNumero").ToString, objNodeParagrafo.Text)

                                                        ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes(objNodeRequisito.Index).Nodes.Add(objNodeParagrafo)

                                                        If objNodeParagrafo.Tag.ToString = oggettoSelezionato Then
                                                            ObjTree.SelectedNode = objNodeParagrafo
                                                            ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes(objNodeRequisito.Index).Nodes(objNodeParagrafo.Index).EnsureVisible()
                                                        End If
                                                    End If

                                                End If

                                            Next

                                        End If

                                    End If

                                Next

                            End If

                        End If

                    Next

                Else
                    ' For a valutativa section the bar advances a second time here, before its
                    ' chapters are built.
                    ClassMain.IncrementoProgressBar()
                    Dim j As Integer
                    Dim k As Integer
                    Dim w As Integer

                    For j = 0 To dsModulo.Tables("CapitoliValutativi").DefaultView.Count - 1

                        rowCapitoloV = dsModulo.Tables("CapitoliValutativi").DefaultView(j).Row

                        If Not rowCapitoloV.RowState = DataRowState.Deleted Then

                            If CStr(rowCapitoloV("sezNumero")) = CStr(rowSezione("sezNumero")) Then

                                Dim objNodeCapitolo As New TreeNode()

                                objNodeCapitolo.ImageIndex = 1
                                objNodeCapitolo.SelectedImageIndex = 1

                                objNodeCapitolo.Text = "Capitolo " & rowCapitoloV("cvNumero").ToString & " " & rowCapitoloV("cvTitolo").ToString

                                objNodeCapitolo.Tag = "CAV" & "," & rowCapitoloV("cvNumero").ToString & "," & supportoTagSezione

                                ' The CAV pair goes into the same variable the compilativi branch
                                ' uses, so the requirement and comma tags below pick it up.
                                supportoTagCapitoloC = "CAV" & "," & rowCapitoloV("cvNumero").ToString

                                ClassMain.DescrizioniElementi.Add(objNodeCapitolo.Tag, objNodeCapitolo.Text)

                                isele = isele + 1
                                AggiungiIndiceElementi("CAV", objNodeCapitolo.Tag.ToString, (objNodeCapitolo.Text), isele, supportoTagSezione, rowCapitoloV("cvStampabile"), "", "", "Capitolo", rowCapitoloV("cvNumero").ToString, rowCapitoloV("cvTitolo").ToString, "")

                                ObjTree.Nodes(objNodeSezione.Index).Nodes.Add(objNodeCapitolo)

                                If objNodeCapitolo.Tag.ToString = oggettoSelezionato Then
                                    ObjTree.SelectedNode = objNodeCapitolo
                                    ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).EnsureVisible()
                                End If

                                ClassMain.IncrementoProgressBar()

                                ' For each displayed chapter, every valutativi requirement row is
                                ' scanned.
                                For k = 0 To dsModulo.Tables("RequisitiValutativi").DefaultView.Count - 1

                                    rowRequisitoV = dsModulo.Tables("RequisitiValutativi").DefaultView(k).Row

                                    If Not rowRequisitoV.RowState = DataRowState.Deleted Then

                                        ' Requirements here are matched on cvNumero alone, across
                                        ' all valutativa sections.
                                        If CStr(rowRequisitoV("cvNumero")) = CStr(rowCapitoloV("cvNumero")) Then

                                            Dim objNodeRequisito As New TreeNode()

                                            objNodeRequisito.ImageIndex = 2
                                            objNodeRequisito.SelectedImageIndex = 2

                                            objNodeRequisito.Text = "Requisito " & rowRequisitoV("rvNumero").ToString & " " & rowRequisitoV("rvTitolo").ToString

                                            ' Example: requirement 9 of chapter 4 in section 1
                                            ' gets the tag "REV,9,SEV,1,CAV,4".
                                            objNodeRequisito.Tag = "REV" & "," & rowRequisitoV("rvNumero").ToString & "," & supportoTagSezione & "," & supportoTagCapitoloC

                                            supportoTagRequisitoC = "REV" & "," & rowRequisitoV("rvNumero").ToString

                                            ClassMain.DescrizioniElementi.Add(objNodeRequisito.Tag, objNodeRequisito.Text)

                                            isele = isele + 1
                                            ' The parent string lists the chapter pair before the
                                            ' section pair, as in the compilativi branch.
                                            AggiungiIndiceElementi("REV", objNodeRequisito.Tag.ToString, (objNodeRequisito.Text), isele, supportoTagCapitoloC & "," & supportoTagSezione, True, "", "", "Requisito", rowRequisitoV("rvNumero").ToString, rowRequisitoV("rvTitolo").ToString, "")

                                            ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes.Add(objNodeRequisito)

                                            If objNodeRequisito.Tag.ToString = oggettoSelezionato Then
                                                ObjTree.SelectedNode = objNodeRequisito
                                                ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes(objNodeRequisito.Index).EnsureVisible()
                                            End If

                                            ClassMain.IncrementoProgressBar()

                                            ' Commi take the place that paragraphs hold in the
                                            ' compilativi chain.
                                            For w = 0 To dsModulo.Tables("Commi").DefaultView.Count - 1

                                                rowComma = dsModulo.Tables("Commi").DefaultView(w).Row

                                                If Not rowComma.RowState = DataRowState.Deleted Then

                                                    ' Commi are matched on rvNumero alone.
                                                    If CStr(rowComma("rvNumero")) = CStr(rowRequisitoV("rvNumero")) Then

                                                        Dim objNodeComma As New TreeNode()

                                                        objNodeComma.ImageIndex = 3
                                                        objNodeComma.SelectedImageIndex = 3

                                                        objNodeComma.Text = "Comma " & rowComma("comNumero").ToString & " " & rowComma("comTitolo").ToString

                                                        ' The tag carries comCodice as the comma's number
                                                        ' while the node text shows comNumero.
                                                        ' ObjTree_AfterSelect therefore puts the code, not
                                                        ' the number, into eleComma.
                                                        objNodeComma.Tag = "COM" & "," & rowComma("comCodice").ToString & "," & supportoTagSezione & "," & supportoTagCapitoloC & "," & supportoTagRequisitoC

                                                        ClassMain.DescrizioniElementi.Add(objNodeComma.Tag, objNodeComma.Text)

                                                        isele = isele + 1
                                                        ' Only commi fill the type, code and text arguments,
                                                        ' taking them from comTipo, comCodice and comTesto.
                                                        AggiungiIndiceElementi("COM", objNodeComma.Tag.ToString, (objNodeComma.Text), isele, supportoTagRequisitoC & "," & supportoTagSezione & "," & supportoTagCapitoloC, True, rowComma("comTipo").ToString, rowComma("comCodice").ToString, "Comma", rowComma("comNumero").ToString, rowComma("comTitolo").ToString, rowComma("comTesto").ToString)

                                                        ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes(objNodeRequisito.Index).Nodes.Add(objNodeComma)

                                                        If objNodeComma.Tag.ToString = oggettoSelezionato Then
                                                            ObjTree.SelectedNode = objNodeComma
                                                            ObjTree.Nodes(objNodeSezione.Index).Nodes(objNodeCapitolo.Index).Nodes(objNodeRequisito.Index).Nodes(objNodeComma.Index).EnsureVisible()
                                                        End If

                                                    End If

                                                End If

                                            Next

                                        End If

                                    End If

                                Next

                            End If

                        End If

                    Next
                End If
            End If

        Next

        ' Expanding the reselected node shows its children. When nothing was matched, no node is
        ' expanded.
        If Not ObjTree.SelectedNode Is Nothing Then
            ObjTree.SelectedNode.Expand()
        End If

        ObjTree.EndUpdate()

        ' Focus returns to the tree so that the restored selection is highlighted.
        ObjTree.Focus()

    End Sub


    ''' <summary>
    ''' Runs the lsvNorme selection handler once, as if the list selection had changed, passing an
    ''' empty EventArgs. Any exception it throws is discarded.
    ''' </summary>
    Private Sub PreloadOggetti()
        Try
            Dim argomentoVuoto As New System.EventArgs
            lsvNorme_SelectedIndexChanged(Me.lsvNorme, argomentoVuoto)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Visualizzazione one-time di molti degli oggetti dell'MDI Form
    ''' </summary>
    ''' <remarks>
    ''' Queste visualizzazioni devono essere effettutate da qua in quanto l'effettuazione
    ''' delle normali visualizzazioni se effettuate successivamente genera il problema della rovinosa
    ''' disposizione delle suddette in quanto potrebbero essere visualizzate ad informazioni e collegamenti
    ''' effettuati.
    ''' </remarks>
    Private Sub VisualizzazioneOneTimeOggettiMain()
        'Stato visualizzazione di alcune videate
        ClassMain.refMainForm.UltraDockManagerMain.Visible = True
        ' Visibility is set through ClassMain.refMainForm rather than Me, so the controls shown
        ' belong to the form that reference points to.
        ClassMain.refMainForm.ObjTree.Visible = True
        ClassMain.refMainForm.utcMain.Visible = True

    End Sub

End Class
