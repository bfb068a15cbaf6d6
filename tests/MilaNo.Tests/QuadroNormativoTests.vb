Imports System.IO
Imports System.Reflection

''' <summary>Toolbar buttons, edit dialogs and message boxes answered as a user does, for the framework and section tests.</summary>
Friend Module QuadroAiuti

    ''' <summary>Waits for the dialog T, writes the named fields (name, text, ...) and clicks the named button.</summary>
    Friend Function Compila(Of T As Form)(pulsante As String, ParamArray campi() As String) As IAsyncResult
        Dim f As T = Attendi(Of T)()
        Return Avvia(Sub()
                         ' campi holds name and value pairs. Even indexes are control names and
                         ' odd ones are values, so ("txtRiferimento", "UNI 1", "txtTitolo",
                         ' "Prima") writes two fields. An odd count makes campi(i + 1) run past
                         ' the end on the last name.
                         For i As Integer = 0 To campi.Length - 1 Step 2
                             ' Find with True also searches nested containers such as panels and
                             ' tabs. (0) takes the first match and throws if no control has that
                             ' name.
                             f.Controls.Find(campi(i), True)(0).Text = campi(i + 1)
                         Next
                         ' The button is clicked only after every field is written, so the dialog
                         ' sees the new values when it handles the click.
                         DirectCast(f.Controls.Find(pulsante, True)(0), Button).PerformClick()
                     End Sub)
    End Function

    ''' <summary>Presses a toolbar button that opens the edit dialog T, fills it and confirms it.</summary>
    Friend Sub Voce(Of T As Form)(barra As ToolBar, tag As String, ParamArray campi() As String)
        ' The toolbar press is kept open while its dialog is filled and confirmed. Only after that
        ' is it waited for with Fine.
        Dim p = Premi(barra, tag)
        ' Voce always confirms with btnOk, so it fits only dialogs that have a control of that
        ' name.
        Fine(Compila(Of T)("btnOk", campi))
        Fine(p)
    End Sub

    ''' <summary>Makes row i of the grid the active one, as a click on it does.</summary>
    Friend Sub Riga(g As Infragistics.Win.UltraWinGrid.UltraGrid, i As Integer)
        Esegui(Sub() g.ActiveRow = g.Rows(i))
    End Sub

End Module

''' <summary>The regulatory framework of the document: its three lists, the module's archives, the norms tab of the main window.</summary>
Public Class QuadroNormativoTests

    <Fact>
    Sub NormeDirettiveDisposizioniNuovaDoppioneModificaEliminaERilettura()
        ' The path is kept so Riapri can reload this same document at the end.
        Dim doc As String = NuovoDocumento()
        ' The menu action r is waited for only after the window is closed with btnChiudi.
        Dim r = Clic("mnuQuadroNormativo")
        Dim q = Attendi(Of FrmQuadroNormativo)()
        Voce(Of FrmEditQuadroNormativo)(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo", "txtRiferimento", "UNI 1", "txtTitolo", "Prima")
        ' The same reference again asks first; No leaves the dialog open, Yes saves it.
        Dim p = Premi(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo")
        Dim c = Compila(Of FrmEditQuadroNormativo)("btnOk", "txtRiferimento", "UNI 1")
        Assert.Contains("già presente", Rispondi(DialogResult.No))
        Fine(c)
        ' With the distinct reference "UNI 2", no question is raised, btnOk saves, and the outer
        ' press p can end.
        Fine(Compila(Of FrmEditQuadroNormativo)("btnOk", "txtRiferimento", "UNI 2"))
        Fine(p)
        ' Row 0 is renamed to "Cambiata" and row 1 is deleted, so one norm is left for the checks
        ' after reopening.
        Riga(q.grdQuadroNormativo, 0)
        Voce(Of FrmEditQuadroNormativo)(q.tbarQuadroNormativo, "btnModificaQuadroNormativo", "txtTitolo", "Cambiata")
        Riga(q.grdQuadroNormativo, 1)
        p = Premi(q.tbarQuadroNormativo, "btnEliminaQuadroNormativo")
        Rispondi(DialogResult.Yes)
        Fine(p)
        ' Directives and provisions go through the same sequence on their own toolbars and grids:
        ' add two, edit the first, delete the second.
        Voce(Of FrmEditQuadroDirettive)(q.tbarQuadroDirettive, "btnNuovoQuadroDirettive", "txtRiferimento", "2006/42/CE")
        Voce(Of FrmEditQuadroDirettive)(q.tbarQuadroDirettive, "btnNuovoQuadroDirettive", "txtRiferimento", "2014/35/UE")
        Riga(q.grdQuadroDirettive, 0)
        Voce(Of FrmEditQuadroDirettive)(q.tbarQuadroDirettive, "btnModificaQuadroDirettive", "txtTitolo", "Macchine")
        Riga(q.grdQuadroDirettive, 1)
        p = Premi(q.tbarQuadroDirettive, "btnEliminaQuadroDirettive")
        Rispondi(DialogResult.Yes)
        Fine(p)
        Voce(Of FrmEditQuadroDisposizioni)(q.tbarQuadroDisposizioni, "btnNuovoQuadroDisposizioni", "txtRiferimento", "D.Lgs. 81/2008")
        Voce(Of FrmEditQuadroDisposizioni)(q.tbarQuadroDisposizioni, "btnNuovoQuadroDisposizioni", "txtRiferimento", "D.Lgs. 17/2010")
        Riga(q.grdQuadroDisposizioni, 0)
        Voce(Of FrmEditQuadroDisposizioni)(q.tbarQuadroDisposizioni, "btnModificaQuadroDisposizioni", "txtTitolo", "Sicurezza")
        Riga(q.grdQuadroDisposizioni, 1)
        p = Premi(q.tbarQuadroDisposizioni, "btnEliminaQuadroDisposizioni")
        Rispondi(DialogResult.Yes)
        Fine(p)
        Esegui(Sub() q.btnChiudi.PerformClick())
        Fine(r)
        ' The checks run after reopening, so they read what was saved to the file, not what the
        ' grids held in memory.
        Riapri(doc)
        r = Clic("mnuQuadroNormativo")
        q = Attendi(Of FrmQuadroNormativo)()
        ' Each Colonna result is compared as a whole array, so exactly one row must remain in each
        ' grid.
        Assert.Equal({"Cambiata"}, Colonna(q.grdQuadroNormativo, "norTitolo"))
        Assert.Equal({"10"}, Colonna(q.grdQuadroNormativo, "norOrdine"))
        Assert.Equal({"Macchine"}, Colonna(q.grdQuadroDirettive, "dirTitolo"))
        Assert.Equal({"Sicurezza"}, Colonna(q.grdQuadroDisposizioni, "disTitolo"))
        Esegui(Sub() q.btnChiudi.PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub ArchiviDelModuloConFiltroEAnteprimaOltreIlControlloDemo()
        NuovoDocumento()
        Dim r = Clic("mnuQuadroNormativo")
        Dim q = Attendi(Of FrmQuadroNormativo)()
        ' In demo mode the archive button only shows a message containing "Versione Demo".
        Dim p = Premi(q.tbarQuadroNormativo, "btnArchivioQuadroNormativo")
        Assert.Contains("Versione Demo", Rispondi())
        Fine(p)
        ' The registration mode is global. The Finally block sets "Demo" again even if an
        ' assertion fails, so later tests start in demo mode.
        AppRegistrazione.regModalita = "Registrato"
        Try
            p = Premi(q.tbarQuadroNormativo, "btnArchivioQuadroNormativo")
            Dim a = Attendi(Of FrmArchivioNorme)()
            ' Only the harmonised norm is in the norms' archive; the filter hides it, Mostra tutto shows it again.
            Assert.Equal({"UNI EN ISO 12100 Rev. (2010)"}, Colonna(a.grdArchivioNorme, "norRiferimentoCompleto"))
            ' f stays open across both Compila calls, because the empty filter leaves the filter
            ' dialog showing.
            Dim f = Premi(a.tbarArchivio, "btnFiltro")
            ' An empty filter keeps the dialog open for the next try.
            Fine(Compila(Of FrmFiltroNorme)("btnMostraFiltro", "txtFiltro", ""))
            Fine(Compila(Of FrmFiltroNorme)("btnMostraFiltro", "txtFiltro", "9999"))
            Fine(f)
            Assert.Equal(0, Esegui(Function() a.grdArchivioNorme.Rows.VisibleRowCount))
            f = Premi(a.tbarArchivio, "btnFiltro")
            ' No fields are passed, so the ParamArray is empty and only btnMostraTutto is clicked.
            Fine(Compila(Of FrmFiltroNorme)("btnMostraTutto"))
            Fine(f)
            f = Premi(a.tbarArchivio, "btnAnteprima")
            Dim v = Attendi(Of FrmAnteprimaNorme)()
            Assert.Contains("12100", Esegui(Function() v.rtbNormeDettaglio.Text))
            ' As tall as the main window less 200, as the preferences ask.
            Assert.Equal(Esegui(Function() Finestra.Height - 200), Esegui(Function() v.Height))
            Esegui(Sub() v.btnChiudi.PerformClick())
            Fine(f)
            Esegui(Sub() a.btnAggiungi.PerformClick())
            Fine(Compila(Of FrmEditQuadroNormativo)("btnOk"))
            Fine(p)
            ' The directive and provision archives each hold one row, and adding it works the same
            ' way.
            p = Premi(q.tbarQuadroDirettive, "btnArchivioQuadroDirettive")
            Dim d = Attendi(Of FrmArchivioDirettive)()
            Assert.Equal(1, Esegui(Function() d.grdArchivioDirettive.Rows.Count))
            Esegui(Sub() d.btnAggiungi.PerformClick())
            Fine(Compila(Of FrmEditQuadroDirettive)("btnOk"))
            Fine(p)
            p = Premi(q.tbarQuadroDisposizioni, "btnArchivioQuadroDisposizioni")
            Dim s = Attendi(Of FrmArchivioDisposizioni)()
            Assert.Equal(1, Esegui(Function() s.grdArchivioDisposizioni.Rows.Count))
            Esegui(Sub() s.btnAggiungi.PerformClick())
            Fine(Compila(Of FrmEditQuadroDisposizioni)("btnOk"))
            Fine(p)
            Assert.Equal({"UNI EN ISO 12100 Rev. (2010)"}, Colonna(q.grdQuadroNormativo, "norRiferimento"))
            Assert.Equal({"2006/42/CE"}, Colonna(q.grdQuadroDirettive, "dirRiferimento"))
            Assert.Equal({"D.Lgs. 81/2008"}, Colonna(q.grdQuadroDisposizioni, "disRiferimento"))
        Finally
            AppRegistrazione.regModalita = "Demo"
            Esegui(Sub() q.btnChiudi.PerformClick())
            Fine(r)
        End Try
    End Sub

    <Fact>
    Sub NormaDelRequisitoAggiuntaDallaFinestraPrincipale()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        Esegui(Sub()
                   ' Nodi flattens the whole tree, and the first node whose Tag starts with
                   ' "REV,1.1.1," becomes the selected requirement.
                   f.ObjTree.SelectedNode = Nodi(f.ObjTree.Nodes).First(Function(n) CStr(n.Tag).StartsWith("REV,1.1.1,"))
                   ' The first norm listed for that requirement is selected before the add button
                   ' is pressed.
                   f.lsvNorme.Items(0).Selected = True
               End Sub)
        Voce(Of FrmEditQuadroNormativo)(f.tbarNorme, "btnAggiungiaQuadroNormativoNorme")
        ' The dialog is confirmed with no fields written, so the saved reference comes from the
        ' selected item, read back from the first Norme row of the save dataset.
        Assert.Equal("2006/42/CE", Esegui(Function() dlSalvataggio.dsSalvataggio.Norme(0).norRiferimento))
    End Sub

    Private Function Nodi(elenco As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' The tree is walked depth-first, each node before its children. A with child B and
        ' sibling C gives A, B, C. Evaluation is lazy, so the tree is read while First enumerates,
        ' inside Esegui.
        Return elenco.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(Nodi(n.Nodes)))
    End Function

    <Fact>
    Sub CollegamentoNormeAvvisaSenzaPreferenzeOAvviaIlProgramma()
        Dim f As frmMain = Finestra
        Dim app As String = Path.Combine(Cartella(), "norme.exe")
        Try
            ' With the link disabled, the button answers with "non è stato abilitato".
            AppPreferenze.abilitaNorme = 0
            Dim p = Premi(f.tbarNorme, "btnCollegamentoNormeNorme")
            Assert.Contains("non è stato abilitato", Rispondi())
            Fine(p)
            AppPreferenze.abilitaNorme = 1
            ' The link is enabled but Script has not yet created the program, so the message says
            ' "non è configurato".
            AppPreferenze.abilitaNormeApp = app
            p = Premi(f.tbarNorme, "btnCollegamentoNormeNorme")
            Assert.Contains("non è configurato", Rispondi())
            Fine(p)
            Script(app)
            ' The parameters contain a quoted part so the test can check how arguments with spaces
            ' are passed.
            AppPreferenze.abilitaNormePar = "-n ""a b"""
            Fine(Premi(f.tbarNorme, "btnCollegamentoNormeNorme"))
            ' The expected record is the arguments without the quotes around "a b", a bar, then
            ' the folder of app.
            Assert.Equal("-n a b|" & Path.GetDirectoryName(app), Eseguito(app))
        Finally
            ' Both preferences are reset even if an assertion fails.
            AppPreferenze.abilitaNormePar = ""
            AppPreferenze.abilitaNorme = 0
        End Try
    End Sub

    <Fact>
    Sub OrdineDelNuovoElementoDopoIlMassimo()
        ' A new entry is numbered after the highest order by the preferences' increment.
        NuovoDocumento()
        Dim r = Clic("mnuQuadroNormativo")
        Dim q = Attendi(Of FrmQuadroNormativo)()
        ' The first entry's order is set explicitly to 35.
        Voce(Of FrmEditQuadroNormativo)(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo", "txtOrdine", "35", "txtRiferimento", "A")
        Dim p = Premi(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo")
        Dim e = Attendi(Of FrmEditQuadroNormativo)()
        ' The next entry's proposed order is the highest order plus the increment, for example 45
        ' when incrOrdine is 10.
        Assert.Equal(CStr(35 + AppPreferenze.incrOrdine), Esegui(Function() e.txtOrdine.Text))
        ' Annulla discards the second entry so nothing more is saved, and the press p can end.
        Esegui(Sub() e.btnAnnulla.PerformClick())
        Fine(p)
        Esegui(Sub() q.btnChiudi.PerformClick())
        Fine(r)
    End Sub
End Class
