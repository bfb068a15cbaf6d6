Imports System.IO
Imports System.Reflection

''' <summary>Toolbar buttons, edit dialogs and message boxes answered as a user does, for the framework and section tests.</summary>
Friend Module QuadroAiuti

    ''' <summary>Clicks the button of that Tag on the toolbar; the step may open a modal window.</summary>
    Friend Function PremiTasto(barra As ToolBar, tag As String) As IAsyncResult
        Return Avvia(Sub() GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(barra, {New ToolBarButtonClickEventArgs(barra.Buttons.Cast(Of ToolBarButton)().First(Function(b) CStr(b.Tag) = tag))}))
    End Function

    ''' <summary>Closes the document and opens it again through the menu.</summary>
    Friend Sub RiapriDoc(doc As String)
        Fine(Clic("mnuChiudi"))
        Dim r As IAsyncResult = Clic("mnuApri")
        RispondiFile(doc)
        Fine(r)
    End Sub

    ''' <summary>The values of that column of the grid's rows.</summary>
    Friend Function ValoriColonna(g As Infragistics.Win.UltraWinGrid.UltraGrid, nome As String) As String()
        Return Esegui(Function() g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Select(Function(r) CStr(r.Cells(nome).Value)).ToArray())
    End Function

    ''' <summary>Waits for the dialog T, writes the named fields (name, text, ...) and clicks the named button.</summary>
    Friend Function Compila(Of T As Form)(pulsante As String, ParamArray campi() As String) As IAsyncResult
        Dim f As T = Attendi(Of T)()
        Return Avvia(Sub()
                         For i As Integer = 0 To campi.Length - 1 Step 2
                             f.Controls.Find(campi(i), True)(0).Text = campi(i + 1)
                         Next
                         DirectCast(f.Controls.Find(pulsante, True)(0), Button).PerformClick()
                     End Sub)
    End Function

    ''' <summary>Presses a toolbar button that opens the edit dialog T, fills it and confirms it.</summary>
    Friend Sub Voce(Of T As Form)(barra As ToolBar, tag As String, ParamArray campi() As String)
        Dim p = PremiTasto(barra, tag)
        Fine(Compila(Of T)("btnOk", campi))
        Fine(p)
    End Sub

    ''' <summary>As Rispondi, by the button's text ("OK", "Yes", "No"): Mono's message box buttons here carry no DialogResult.</summary>
    Friend Function Risposta(pulsante As String) As String
        Dim tipo As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        Dim campo = Function(f As Form, n As String) tipo.GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        For i As Integer = 1 To 400
            Dim testo As String = Esegui(Function()
                                             Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) tipo.IsInstanceOfType(x) AndAlso x.Visible)
                                             If f Is Nothing Then Return Nothing
                                             DirectCast(campo(f, "buttons"), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = pulsante).PerformClick()
                                             Return CStr(campo(f, "msgbox_text"))
                                         End Function)
            If testo IsNot Nothing Then Return testo
            Threading.Thread.Sleep(50)
        Next
        Throw New TimeoutException("Nessun messaggio")
    End Function

    ''' <summary>Makes row i of the grid the active one, as a click on it does.</summary>
    Friend Sub Riga(g As Infragistics.Win.UltraWinGrid.UltraGrid, i As Integer)
        Esegui(Sub() g.ActiveRow = g.Rows(i))
    End Sub

End Module

''' <summary>The regulatory framework of the document: its three lists, the module's archives, the norms tab of the main window.</summary>
Public Class QuadroNormativoTests

    <Fact>
    Sub NormeDirettiveDisposizioniNuovaDoppioneModificaEliminaERilettura()
        Dim doc As String = NuovoDocumento()
        Dim r = Clic("mnuQuadroNormativo")
        Dim q = Attendi(Of FrmQuadroNormativo)()
        Voce(Of FrmEditQuadroNormativo)(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo", "txtRiferimento", "UNI 1", "txtTitolo", "Prima")
        ' The same reference again asks first; No leaves the dialog open, Yes saves it.
        Dim p = PremiTasto(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo")
        Dim c = Compila(Of FrmEditQuadroNormativo)("btnOk", "txtRiferimento", "UNI 1")
        Assert.Contains("già presente", Risposta("No"))
        Fine(c)
        Fine(Compila(Of FrmEditQuadroNormativo)("btnOk", "txtRiferimento", "UNI 2"))
        Fine(p)
        Riga(q.grdQuadroNormativo, 0)
        Voce(Of FrmEditQuadroNormativo)(q.tbarQuadroNormativo, "btnModificaQuadroNormativo", "txtTitolo", "Cambiata")
        Riga(q.grdQuadroNormativo, 1)
        p = PremiTasto(q.tbarQuadroNormativo, "btnEliminaQuadroNormativo")
        Risposta("Yes")
        Fine(p)
        Voce(Of FrmEditQuadroDirettive)(q.tbarQuadroDirettive, "btnNuovoQuadroDirettive", "txtRiferimento", "2006/42/CE")
        Voce(Of FrmEditQuadroDirettive)(q.tbarQuadroDirettive, "btnNuovoQuadroDirettive", "txtRiferimento", "2014/35/UE")
        Riga(q.grdQuadroDirettive, 0)
        Voce(Of FrmEditQuadroDirettive)(q.tbarQuadroDirettive, "btnModificaQuadroDirettive", "txtTitolo", "Macchine")
        Riga(q.grdQuadroDirettive, 1)
        p = PremiTasto(q.tbarQuadroDirettive, "btnEliminaQuadroDirettive")
        Risposta("Yes")
        Fine(p)
        Voce(Of FrmEditQuadroDisposizioni)(q.tbarQuadroDisposizioni, "btnNuovoQuadroDisposizioni", "txtRiferimento", "D.Lgs. 81/2008")
        Voce(Of FrmEditQuadroDisposizioni)(q.tbarQuadroDisposizioni, "btnNuovoQuadroDisposizioni", "txtRiferimento", "D.Lgs. 17/2010")
        Riga(q.grdQuadroDisposizioni, 0)
        Voce(Of FrmEditQuadroDisposizioni)(q.tbarQuadroDisposizioni, "btnModificaQuadroDisposizioni", "txtTitolo", "Sicurezza")
        Riga(q.grdQuadroDisposizioni, 1)
        p = PremiTasto(q.tbarQuadroDisposizioni, "btnEliminaQuadroDisposizioni")
        Risposta("Yes")
        Fine(p)
        Esegui(Sub() q.btnChiudi.PerformClick())
        Fine(r)
        RiapriDoc(doc)
        r = Clic("mnuQuadroNormativo")
        q = Attendi(Of FrmQuadroNormativo)()
        Assert.Equal({"Cambiata"}, ValoriColonna(q.grdQuadroNormativo, "norTitolo"))
        Assert.Equal({"10"}, ValoriColonna(q.grdQuadroNormativo, "norOrdine"))
        Assert.Equal({"Macchine"}, ValoriColonna(q.grdQuadroDirettive, "dirTitolo"))
        Assert.Equal({"Sicurezza"}, ValoriColonna(q.grdQuadroDisposizioni, "disTitolo"))
        Esegui(Sub() q.btnChiudi.PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub ArchiviDelModuloConFiltroEAnteprimaOltreIlControlloDemo()
        NuovoDocumento()
        Dim r = Clic("mnuQuadroNormativo")
        Dim q = Attendi(Of FrmQuadroNormativo)()
        Dim p = PremiTasto(q.tbarQuadroNormativo, "btnArchivioQuadroNormativo")
        Assert.Contains("Versione Demo", Risposta("OK"))
        Fine(p)
        AppRegistrazione.regModalita = "Registrato"
        Try
            p = PremiTasto(q.tbarQuadroNormativo, "btnArchivioQuadroNormativo")
            Dim a = Attendi(Of FrmArchivioNorme)()
            ' Only the harmonised norm is in the norms' archive; the filter hides it, Mostra tutto shows it again.
            Assert.Equal({"UNI EN ISO 12100 Rev. (2010)"}, ValoriColonna(a.grdArchivioNorme, "norRiferimentoCompleto"))
            Dim f = PremiTasto(a.tbarArchivio, "btnFiltro")
            Fine(Compila(Of FrmFiltroNorme)("btnMostraFiltro", "txtFiltro", "9999"))
            Fine(f)
            Assert.Equal(0, Esegui(Function() a.grdArchivioNorme.Rows.VisibleRowCount))
            f = PremiTasto(a.tbarArchivio, "btnFiltro")
            Fine(Compila(Of FrmFiltroNorme)("btnMostraTutto"))
            Fine(f)
            f = PremiTasto(a.tbarArchivio, "btnAnteprima")
            Dim v = Attendi(Of FrmAnteprimaNorme)()
            Assert.Contains("12100", Esegui(Function() v.rtbNormeDettaglio.Text))
            Esegui(Sub() v.btnChiudi.PerformClick())
            Fine(f)
            Esegui(Sub() a.btnAggiungi.PerformClick())
            Fine(Compila(Of FrmEditQuadroNormativo)("btnOk"))
            Fine(p)
            p = PremiTasto(q.tbarQuadroDirettive, "btnArchivioQuadroDirettive")
            Dim d = Attendi(Of FrmArchivioDirettive)()
            Assert.Equal(1, Esegui(Function() d.grdArchivioDirettive.Rows.Count))
            Esegui(Sub() d.btnAggiungi.PerformClick())
            Fine(Compila(Of FrmEditQuadroDirettive)("btnOk"))
            Fine(p)
            p = PremiTasto(q.tbarQuadroDisposizioni, "btnArchivioQuadroDisposizioni")
            Dim s = Attendi(Of FrmArchivioDisposizioni)()
            Assert.Equal(1, Esegui(Function() s.grdArchivioDisposizioni.Rows.Count))
            Esegui(Sub() s.btnAggiungi.PerformClick())
            Fine(Compila(Of FrmEditQuadroDisposizioni)("btnOk"))
            Fine(p)
            Assert.Equal({"UNI EN ISO 12100 Rev. (2010)"}, ValoriColonna(q.grdQuadroNormativo, "norRiferimento"))
            Assert.Equal({"2006/42/CE"}, ValoriColonna(q.grdQuadroDirettive, "dirRiferimento"))
            Assert.Equal({"D.Lgs. 81/2008"}, ValoriColonna(q.grdQuadroDisposizioni, "disRiferimento"))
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
                   f.ObjTree.SelectedNode = Nodi(f.ObjTree.Nodes).First(Function(n) CStr(n.Tag).StartsWith("REV,1.1.1,"))
                   f.lsvNorme.Items(0).Selected = True
               End Sub)
        Voce(Of FrmEditQuadroNormativo)(f.tbarNorme, "btnAggiungiaQuadroNormativoNorme")
        Assert.Equal("2006/42/CE", Esegui(Function() dlSalvataggio.dsSalvataggio.Norme(0).norRiferimento))
    End Sub

    Private Function Nodi(elenco As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return elenco.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(Nodi(n.Nodes)))
    End Function

    <Fact>
    Sub CollegamentoNormeAvvisaSenzaPreferenze()
        Dim f As frmMain = Finestra
        Dim app As String = Path.Combine(Cartella(), "norme.exe")
        Try
            AppPreferenze.abilitaNorme = 0
            Dim p = PremiTasto(f.tbarNorme, "btnCollegamentoNormeNorme")
            Assert.Contains("non è stato abilitato", Risposta("OK"))
            Fine(p)
            AppPreferenze.abilitaNorme = 1
            AppPreferenze.abilitaNormeApp = app
            p = PremiTasto(f.tbarNorme, "btnCollegamentoNormeNorme")
            Assert.Contains("non è configurato", Risposta("OK"))
            Fine(p)
        Finally
            AppPreferenze.abilitaNorme = 0
        End Try
    End Sub

    <Fact>
    Sub OrdineDelNuovoElementoDopoIlMassimo()
        ' A new entry is numbered after the highest order by the preferences' increment.
        NuovoDocumento()
        Dim r = Clic("mnuQuadroNormativo")
        Dim q = Attendi(Of FrmQuadroNormativo)()
        Voce(Of FrmEditQuadroNormativo)(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo", "txtOrdine", "35", "txtRiferimento", "A")
        Dim p = PremiTasto(q.tbarQuadroNormativo, "btnNuovoQuadroNormativo")
        Dim e = Attendi(Of FrmEditQuadroNormativo)()
        Assert.Equal(CStr(35 + AppPreferenze.incrOrdine), Esegui(Function() e.txtOrdine.Text))
        Esegui(Sub() e.btnAnnulla.PerformClick())
        Fine(p)
        Esegui(Sub() q.btnChiudi.PerformClick())
        Fine(r)
    End Sub
End Class
