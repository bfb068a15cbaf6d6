Imports System.IO
Imports System.Reflection

''' <summary>Selects a comma, a tab of the main window and clicks the buttons of its toolbars, as a user does.</summary>
Friend Module Commi
    ''' <summary>Selects the comma's node of the tree and the tab of that key ("analisi" or "fascicolo") and its sub-tab.</summary>
    Friend Sub ApriComma(codice As String, scheda As String, sottoScheda As String)
        Esegui(Sub()
                   Dim f As frmMain = Finestra
                   ' A node belongs to the comma when its Tag text starts with "COM," followed by
                   ' the code and a comma. The closing comma stops "RV111_1" from also matching a
                   ' Tag such as "COM,RV111_10,". First throws when no node matches, so a wrong
                   ' code fails here.
                   f.ObjTree.SelectedNode = Nodi(f.ObjTree.Nodes).First(Function(n) n.Tag.ToString().StartsWith("COM," & codice & ","))
                   f.utcMain.Tabs(scheda).Selected = True
                   ' Only the key "analisi" selects on utcAnalisiRischi; any other key,
                   ' "fascicolo" included, selects the sub-tab on utcFascicoloTecnico.
                   If scheda = "analisi" Then f.utcAnalisiRischi.Tabs(sottoScheda).Selected = True Else f.utcFascicoloTecnico.Tabs(sottoScheda).Selected = True
               End Sub)
    End Sub

    Private Function Nodi(elenco As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Flattens the tree depth-first, putting each node before its own children. For a root A
        ' with children B and C, where B has child D, the order is A, B, D, C, so a comma is found
        ' at any depth.
        Return elenco.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(Nodi(n.Nodes)))
    End Function

    ''' <summary>Clicks the button of that Tag on the toolbar, as a click does.</summary>
    Friend Function Premi(barra As ToolBar, tag As String) As IAsyncResult
        ' OnButtonClick is protected, so it is reached through reflection; calling it raises
        ' ButtonClick as a real click would, even when the toolbar is not on screen. The button is
        ' the first whose Tag equals the text, and First throws if none does. Going through Avvia
        ' gives back the IAsyncResult that Fine takes, so a window the click opens can be worked
        ' on in between.
        Return Avvia(Sub() GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(barra, {New ToolBarButtonClickEventArgs(barra.Buttons.Cast(Of ToolBarButton)().First(Function(b) CStr(b.Tag) = tag))}))
    End Function

    ''' <summary>Clicks the button; it opens a window of type T, on which the step runs; then the button's click ends.</summary>
    Friend Sub Dialogo(Of T As Form)(barra As ToolBar, tag As String, passo As Action(Of T))
        ' Premi comes before Attendi because the window exists only once the click has run. Fine
        ' comes last because the click ends only after the step has closed the window.
        Dim r As IAsyncResult = Premi(barra, tag)
        Dim d As T = Attendi(Of T)()
        Esegui(Sub() passo(d))
        Fine(r)
    End Sub

    ''' <summary>Answers Yes to the question that the started step asks, and waits for the step's end.</summary>
    Friend Sub Conferma(r As IAsyncResult)
        Rispondi(DialogResult.Yes)
        Fine(r)
    End Sub

    ''' <summary>Closes the document and opens it again through the menu.</summary>
    Friend Sub Riapri(doc As String)
        ' Closing and reopening makes the checks that follow read what was written to the file,
        ' not what the open document holds. RispondiFile answers the file dialog that mnuApri
        ' shows, using the document's path.
        Fine(Clic("mnuChiudi"))
        Dim r As IAsyncResult = Clic("mnuApri")
        RispondiFile(doc)
        Fine(r)
    End Sub

    ''' <summary>Gives the values of that column of the grid's rows.</summary>
    Friend Function Colonna(griglia As Infragistics.Win.UltraWinGrid.UltraGrid, nome As String) As String()
        ' Each cell value goes through CStr, so the array holds text in row order, ready to
        ' compare with string arrays; an empty grid gives an empty array.
        Return Esegui(Function() griglia.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Select(Function(r) CStr(r.Cells(nome).Value)).ToArray())
    End Function

    ''' <summary>On the comma's images of that tab ("analisi" or "fascicolo"), whose tools are named with the sigla (Ar or Ft): previews the first,
    ''' opens its file and folder, deletes it and finds it gone after the document is opened again.</summary>
    Friend Sub ImmagineApertaEliminata(scheda As String, barra As ToolBar, sigla As String, griglia As Infragistics.Win.UltraWinGrid.UltraGrid, colonnaFile As String, foto As String, doc As String)
        ' The preview, open and delete buttons used below act on the active row, so the first
        ' image is made active first.
        Esegui(Sub() griglia.ActiveRow = griglia.Rows(0))
        Dialogo(Of FrmAnteprimaImmagini)(barra, "btnAnteprima" & sigla & "Immagini",
            Sub(a)
                Assert.NotNull(a.pbxAnteprima.Image)
                a.btnChiudi.PerformClick()
            End Sub)
        ' The file opens with the viewer chosen in Preferences; the folder with what the system gives, caught as the program's own start.
        Dim viewer As String = Path.Combine(Path.GetDirectoryName(foto), "viewer.sh")
        Script(viewer)
        Esegui(Sub()
                   ' Type 2 with a program path makes the open-file button use that program. The
                   ' Finally below sets the type back to 1 even when the click fails, so later
                   ' tests open files as before.
                   AppPreferenze.showFileImmaginiTipo = 2
                   AppPreferenze.showFileImmaginiProgramma = viewer
               End Sub)
        Try
            Fine(Premi(barra, "btnApriFile" & sigla & "Immagini"))
        Finally
            Esegui(Sub() AppPreferenze.showFileImmaginiTipo = 1)
        End Try
        ' The viewer's recorded call must start with the photo's full path and the "|" separator,
        ' which shows the file itself was passed first, not its folder.
        Assert.StartsWith(foto & "|", Eseguito(viewer))
        ' Exactly one start is caught while the folder button runs, and the part before its first
        ' "|" is the photo's folder.
        Assert.Equal({Path.GetDirectoryName(foto)}, Avviati(Sub() Fine(Premi(barra, "btnApriCartella" & sigla & "Immagini"))).Select(Function(x) x.Split("|"c)(0)))
        Conferma(Premi(barra, "btnElimina" & sigla & "Immagini"))
        ' After the deletion the document is reopened and the comma's images tab is selected
        ' again, so the empty grid checked next reflects the file.
        Riapri(doc)
        ApriComma("RV111_1", scheda, "immagini")
        Assert.Empty(Colonna(griglia, colonnaFile))
    End Sub

    ''' <summary>Makes a small picture in the folder and gives its path.</summary>
    Friend Function Immagine(cartella As String) As String
        ' The picture is always named foto.png, so a file of that name is overwritten, and the
        ' image tests expect exactly that name in the grid.
        Dim p As String = Path.Combine(cartella, "foto.png")
        Using b As New Bitmap(8, 8)
            b.Save(p, Imaging.ImageFormat.Png)
        End Using
        Return p
    End Function
End Module

''' <summary>The risk analysis jobs of the "analisi" tab, on a comma of the shipped module.</summary>
Public Class AnalisiRischiTests

    <Fact>
    Sub RiepilogoModificatoERiletto()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "analisi", "riepilogo")
        Dialogo(Of FrmEditArRiepilogo)(f.tbarAnalisiRischiRiepilogo, "btnModificaArRiepilogo",
            Sub(d)
                ' State 2, result 3 and both boxes checked come back from the file as {2, 3, 1,
                ' 1}, each checked box stored as 1.
                d.cboStato.Value = 2
                d.chkForzaRisultato.Checked = True
                d.cboRisultato.Value = 3
                d.chkEscludiCommentiValutazioneAssistita.Checked = True
                d.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "riepilogo")
        Esegui(Sub()
                   Dim r = dlSalvataggio.dsSalvataggio.ArRiepilogo.FindBycomCodice("RV111_1")
                   Assert.Equal({2, 3, 1, 1}, {r.arrStato, r.arrRisultato, r.arrForzatura, r.arrEsclusioneVA})
                   ' State 2 is what the first line of the summary list shows, as "Stato: Da
                   ' Completare".
                   Assert.Equal("Stato: Da Completare", f.lsvRiepilogoAr.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Sub ValutazioneNuovaModificataEliminata()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "analisi", "valutazione")
        ' Two evaluations are added in this order, so Rows(1) below is the one with "secondo".
        ' Only that row gets "na", which is why the column reads back as {"", "na"}.
        For Each testo As String In {"primo", "secondo"}
            Dialogo(Of FrmEditArValutazione)(f.tbarAnalisiRischiValutazione, "btnNuovoArValutazione",
                Sub(d)
                    d.txtNonConformita.Text = testo
                    d.txtConformita.Text = "c " & testo
                    d.btnOk.PerformClick()
                End Sub)
        Next
        Esegui(Sub() f.grdValutazioneAr.ActiveRow = f.grdValutazioneAr.Rows(1))
        Dialogo(Of FrmEditArValutazione)(f.tbarAnalisiRischiValutazione, "btnModificaArValutazione",
            Sub(m)
                m.txtNonApplicabilita.Text = "na"
                m.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "valutazione")
        Assert.Equal({"primo", "secondo"}, Colonna(f.grdValutazioneAr, "arvNC"))
        Assert.Equal({"c primo", "c secondo"}, Colonna(f.grdValutazioneAr, "arvCO"))
        Assert.Equal({"", "na"}, Colonna(f.grdValutazioneAr, "arvNA"))
        ' Row 0 is "primo"; once it is deleted and the file reopened, only the modified row with
        ' "na" is left.
        Esegui(Sub() f.grdValutazioneAr.ActiveRow = f.grdValutazioneAr.Rows(0))
        Conferma(Premi(f.tbarAnalisiRischiValutazione, "btnEliminaArValutazione"))
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "valutazione")
        Assert.Equal({"na"}, Colonna(f.grdValutazioneAr, "arvNA"))
    End Sub

    <Fact>
    Sub ValutazioneCopiataEIncollata()
        Dim f As frmMain = Finestra
        ' The document path is not kept, because the dialog is cancelled at the end and nothing
        ' has to be read back.
        NuovoDocumento()
        ApriComma("RV111_1", "analisi", "valutazione")
        Dim r As IAsyncResult = Premi(f.tbarAnalisiRischiValutazione, "btnNuovoArValutazione")
        Dim d As FrmEditArValutazione = Attendi(Of FrmEditArValutazione)()
        ' A text holding the clipboard's own tag comes back as it was.
        Dim testi() As String = {"riga 1" & vbCrLf & "#DSVF3A riga 2", "c", ""}
        Esegui(Sub()
                   d.txtNonConformita.Text = testi(0)
                   d.txtConformita.Text = testi(1)
               End Sub)
        ' Copy and paste are separate steps, and the boxes are cleared between them, so the values
        ' seen afterwards can only come from the paste.
        Esegui(Sub() d.btnCopiaTutto.PerformClick())
        Esegui(Sub()
                   d.txtNonConformita.Text = ""
                   d.txtConformita.Text = ""
               End Sub)
        ' The paste asks a question, so it is started with Avvia and answered Yes before Fine
        ' waits for it.
        Dim s As IAsyncResult = Avvia(Sub() d.btnIncollaTutto.PerformClick())
        Rispondi(DialogResult.Yes)
        Fine(s)
        Esegui(Sub()
                   ' All three boxes must match, the empty third one included, so an empty part
                   ' also survives the copy and paste.
                   Assert.Equal(testi, {d.txtNonConformita.Text, d.txtConformita.Text, d.txtNonApplicabilita.Text})
                   ' Cancelling closes the dialog, which lets Fine(r) below see the New click end
                   ' without saving.
                   d.btnAnnulla.PerformClick()
               End Sub)
        Fine(r)
    End Sub

    <Fact>
    Sub ValutazioneAssistitaAvantiIndietro()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "analisi", "riepilogo")
        ' Yes leads to the question with multiple answers; back; yes again; two answers of the first group end it.
        ' Each click is a step of its own, as a user's, so the wizard must stay open between them.
        Dim r As IAsyncResult = Premi(f.tbarAnalisiRischiRiepilogo, "btnValutazioneAssistitaArRiepilogo")
        Dim d As FrmValutazioneAssistita = Attendi(Of FrmValutazioneAssistita)()
        Esegui(Sub() d.chkSi.Checked = True)
        Esegui(Sub() d.btnAvanti.PerformClick())
        ' After each step, both the wizard's visibility and the tab shown are checked, so a click
        ' that closed the wizard or stayed on the same question fails here.
        Esegui(Sub() Assert.True(d.Visible AndAlso d.utcValutazioneAssistita.Tabs("multipla").Visible))
        Esegui(Sub() d.btnIndietro.PerformClick())
        Esegui(Sub() Assert.True(d.Visible AndAlso d.utcValutazioneAssistita.Tabs("singola").Visible))
        Esegui(Sub() d.chkSi.Checked = True)
        Esegui(Sub() d.btnAvanti.PerformClick())
        Esegui(Sub()
                   ' Two rows of the multiple-answer grid are ticked; the next Avanti ends the
                   ' wizard, and Fine(r) then waits for that.
                   d.grdRisposteMultiple.Rows(0).Cells("varStato").Value = True
                   d.grdRisposteMultiple.Rows(1).Cells("varStato").Value = True
                   d.btnAvanti.PerformClick()
               End Sub)
        Fine(r)
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "riepilogo")
        Esegui(Sub()
                   Dim va = dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.FindBycomCodice("RV111_1")
                   ' State 1 and result 2 come back from the file, and result 2 appears in the
                   ' summary list as "Risultato: Conforme".
                   Assert.Equal({1, 2}, {va.araStato, va.araRisultato})
                   Assert.Contains("Il manuale è completo.", va.araCO)
                   Assert.Contains("Risultato: Conforme", f.lsvRiepilogoAr.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
               End Sub)
        ' Two rows are in each of these three tables, counted straight in the file.
        Assert.Equal({2L, 2L, 2L}, Conta("ArVAElementi", "ArVARisposte", "ArVASequenza"))
    End Sub

    <Fact>
    Sub ValutazioneAssistitaSalvataEAzzerata()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "analisi", "riepilogo")
        ' Saved halfway: incomplete, no result, the sequence dropped, the answers kept.
        Dim r As IAsyncResult = Premi(f.tbarAnalisiRischiRiepilogo, "btnValutazioneAssistitaArRiepilogo")
        Dim d As FrmValutazioneAssistita = Attendi(Of FrmValutazioneAssistita)()
        Esegui(Sub()
                   d.chkSi.Checked = True
                   d.btnAvanti.PerformClick()
               End Sub)
        Dim s As IAsyncResult = Avvia(Sub() d.btnSalva.PerformClick())
        ' Rispondi gives back the text of the question it answered, so the test can check which
        ' question the save asked.
        Assert.Contains("Confermare il salvataggio", Rispondi(DialogResult.Yes))
        Fine(s)
        Fine(r)
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "riepilogo")
        Esegui(Sub()
                   Dim va = dlSalvataggio.dsSalvataggio.ArValutazioneAssistita.FindBycomCodice("RV111_1")
                   Assert.Equal({2, 0}, {va.araStato, va.araRisultato})
               End Sub)
        ' {1, 0} means one ArVAElementi row and no ArVASequenza row in the file.
        Assert.Equal({1L, 0L}, Conta("ArVAElementi", "ArVASequenza"))
        ' Reset: every row of the comma's evaluation goes.
        r = Premi(f.tbarAnalisiRischiRiepilogo, "btnValutazioneAssistitaArRiepilogo")
        d = Attendi(Of FrmValutazioneAssistita)()
        s = Avvia(Sub() d.btnAzzera.PerformClick())
        Assert.Contains("azzeramento", Rispondi(DialogResult.Yes))
        Fine(s)
        Fine(r)
        ' The counts are taken right after the reset, without reopening, so the reset must have
        ' reached the file on its own.
        Assert.Equal({0L, 0L, 0L, 0L}, Conta("ArValutazioneAssistita", "ArVAElementi", "ArVARisposte", "ArVASequenza"))
    End Sub

    ''' <summary>Counts the rows of the document's tables, as they are in the file.</summary>
    Private Function Conta(ParamArray tabelle As String()) As Long()
        ' Reads the file through a separate SQLite connection, bypassing the program's DataSet.
        ' COUNT(*) comes back as a 64-bit integer, hence Long. ToArray runs every count before
        ' Using closes the connection; a lazy Select would run on a closed one. Table names go
        ' straight into the SQL, so only the tests' fixed names are passed.
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & AppStato.filesalvataggio)
            c.Open()
            Return tabelle.Select(Function(t) CLng(New Mono.Data.Sqlite.SqliteCommand("SELECT COUNT(*) FROM " & t, c).ExecuteScalar())).ToArray()
        End Using
    End Function

    <Fact>
    Sub CommentiDellaValutazioneAssistita()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        ApriComma("RV111_1", "analisi", "riepilogo")
        Dialogo(Of FrmValutazioneAssistita)(f.tbarAnalisiRischiRiepilogo, "btnValutazioneAssistitaArRiepilogo",
            Sub(d)
                ' Answering No and going on ends the wizard in one step, which Dialogo needs,
                ' since it waits for the click to end after the step.
                d.chkNo.Checked = True
                d.btnAvanti.PerformClick()
            End Sub)
        ApriComma("RV111_1", "analisi", "commenti")
        Dim r As IAsyncResult = Premi(f.tbarAnalisiRischiCommenti, "btnVisualizzaArCommenti")
        Dim v As FrmShowArCommento = Attendi(Of FrmShowArCommento)()
        Esegui(Sub() Assert.Contains("Il manuale manca.", v.txtNonConformita.Text))
        ' Copied as an evaluation text's three parts; the window stays open.
        Esegui(Sub() v.btnCopiaTutto.PerformClick())
        Esegui(Sub()
                   Assert.True(v.Visible)
                   ' Copying fills cliTesto01 of ClassMain.GetCD() with the non-conformity text
                   ' shown in the window.
                   Assert.Equal(ClassMain.GetCD().cliTesto01, v.txtNonConformita.Text)
                   v.btnChiudi.PerformClick()
               End Sub)
        Fine(r)
    End Sub

    <Fact>
    Sub ImmaginiNuovaModificataApertaEliminata()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ' The photo is made in the document's folder, so the folder checked later is the
        ' document's folder too.
        Dim foto As String = Immagine(Path.GetDirectoryName(doc))
        ApriComma("RV111_1", "analisi", "immagini")
        Dim r As IAsyncResult = Premi(f.tbarAnalisiRischiImmagini, "btnNuovoArImmagini")
        Dim d As FrmEditArImmagini = Attendi(Of FrmEditArImmagini)()
        ' Sfoglia shows a file dialog, so it is started with Avvia and answered by RispondiFile
        ' with the photo's path.
        Dim s As IAsyncResult = Avvia(Sub() d.btnSfoglia.PerformClick())
        RispondiFile(foto)
        Fine(s)
        Esegui(Sub()
                   d.txtDidascalia.Text = "Vista"
                   d.btnOk.PerformClick()
               End Sub)
        Fine(r)
        ' The new image's id kept in AppStato.ariId must equal the id of the grid's active row, so
        ' the grid ends on the image just added.
        Esegui(Sub() Assert.Equal(AppStato.ariId, CInt(f.grdImmaginiAr.ActiveRow.Cells("ariId").Value)))
        Dialogo(Of FrmEditArImmagini)(f.tbarAnalisiRischiImmagini, "btnModificaArImmagini",
            Sub(m)
                m.txtDidascalia.Text = "Vista frontale"
                m.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "immagini")
        Assert.Equal({"foto.png"}, Colonna(f.grdImmaginiAr, "ariFile"))
        Assert.Equal({"Vista frontale"}, Colonna(f.grdImmaginiAr, "ariDidascalia"))
        ' The rest of the path, from preview to deletion, is shared with the "fascicolo" images
        ' through ImmagineApertaEliminata.
        ImmagineApertaEliminata("analisi", f.tbarAnalisiRischiImmagini, "Ar", f.grdImmaginiAr, "ariFile", foto, doc)
    End Sub

    <Fact>
    Sub AiutiDelComma()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        ApriComma("RV111_1", "analisi", "aiuti")
        ' The shipped module holds one help entry for this comma, titled "Come valutare".
        Assert.Equal({"Come valutare"}, Colonna(f.grdAiutiAr, "avTitolo"))
    End Sub

    <Fact>
    Sub CriticitaConPersoneEsposteSilPlETipologia()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "analisi", "criticita")
        Dim r As IAsyncResult = Premi(f.tbarAnalisiRischiCriticita, "btnNuovoArCriticita")
        Dim d As FrmEditArCriticita = Attendi(Of FrmEditArCriticita)()
        ' Each tab's header and page lie inside the dialog, as its designer made them; Pericolo stays open.
        Esegui(Sub()
                   ' Every tab from 0 to 6 is visited once, with tab 1 last so the dialog is left
                   ' on it.
                   For Each i As Integer In {0, 2, 3, 4, 5, 6, 1}
                       Scheda(d, d.utcEditCriticitaeAr, i)
                   Next
               End Sub)
        ' Two persons are added: number 2 with the second type in the list, then number 1 with the
        ' fifth.
        For Each p As String In {"2", "1"}
            Dim pe As IAsyncResult = Avvia(Sub() d.btnPEPiu.PerformClick())
            Dim x As FrmEditPersoneEsposte = Attendi(Of FrmEditPersoneEsposte)()
            Esegui(Sub()
                       x.txtNumero.Text = p
                       x.cboTipologia.SelectedIndex = If(p = "2", 1, 4)
                       x.btnOk.PerformClick()
                   End Sub)
            Fine(pe)
        Next
        Esegui(Sub()
                   ' Removing the selected first entry leaves only the second, whose text is
                   ' "1TS".
                   d.lsvPersoneEsposte.Items(0).Selected = True
                   Clicca(d, d.btnPEMeno)
                   Assert.Equal({"1TS"}, d.lsvPersoneEsposte.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
                   d.txtPericolo.Text = "Schiacciamento"
                   ' Class 5 + 5 + 5 at severity 1 before the measures, 2 + 5 + 5 after.
                   d.cboGravitaIn.Value = 1 : d.cboFrequenzaIn.Value = 5 : d.cboProbabilitaIn.Value = 5 : d.cboEvitabilitaIn.Value = 5
                   d.cboGravitaOut.Value = 1 : d.cboFrequenzaOut.Value = 2 : d.cboProbabilitaOut.Value = 5 : d.cboEvitabilitaOut.Value = 5
                   ' Once the values are set, tab 2 must show btnSILPL.
                   Scheda(d, d.utcEditCriticitaeAr, 2)
                   Assert.True(d.btnSILPL.Visible)
               End Sub)
        Dim sp As IAsyncResult = Avvia(Sub() d.btnSILPL.PerformClick())
        Dim sil As FrmEditSilPl = Attendi(Of FrmEditSilPl)()
        Esegui(Sub()
                   ' With the values above, in_lbl1_1415 is bold and in_lbl1_1113 is not; the
                   ' window is then cancelled so nothing from it is kept.
                   Assert.True(sil.in_lbl1_1415.Font.Bold)
                   Assert.False(sil.in_lbl1_1113.Font.Bold)
                   sil.btnAnnulla.PerformClick()
               End Sub)
        Fine(sp)
        Esegui(Sub() d.btnOk.PerformClick())
        Fine(r)
        Dialogo(Of FrmEditArCriticitaTipologia)(f.tbarAnalisiRischiCriticita, "btnTipologiaArCriticita",
            Sub(t)
                t.cboTipologia.Value = 2
                t.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "criticita")
        Esegui(Sub()
                   Dim g = f.grdCriticitaAr.Rows(0)
                   ' The classes are the sums: 5 + 5 + 5 = 15 before the measures and 2 + 5 + 5 =
                   ' 12 after, shown as ARANCIO and GIALLO. The one person entry kept reads "1TS".
                   Assert.Equal({"Schiacciamento", "15", "12", "ARANCIO", "GIALLO", "1TS"}, {"arcPericolo", "arcClasseClIn", "arcClasseClOut", "arcClasseClColoreIn", "arcClasseClColoreOut", "arcPersoneEsposte"}.Select(Function(c) CStr(g.Cells(c).Value)).ToArray())
                   ' Colours are compared by ToArgb because Color equality also compares names, so
                   ' a named colour such as Color.Yellow would not equal the same ARGB value.
                   Assert.Equal(Color.FromArgb(255, 128, 0).ToArgb(), g.Cells("arcClasseClIn").Appearance.BackColor.ToArgb())
                   Assert.Equal(Color.Yellow.ToArgb(), g.Cells("arcClasseClOut").Appearance.BackColor.ToArgb())
                   ' Type 2 chosen in the tipologia dialog shows as "Tipologia: Determinazione
                   ' rischio intermedio".
                   Assert.Equal("Tipologia: Determinazione rischio intermedio", f.lsvCriticitaAr.Items(0).Text)
                   ' The row is made active for the modify button that follows.
                   f.grdCriticitaAr.ActiveRow = g
               End Sub)
        Dialogo(Of FrmEditArCriticita)(f.tbarAnalisiRischiCriticita, "btnModificaArCriticita",
            Sub(m)
                m.txtPericolo.Text = "Taglio"
                m.btnOk.PerformClick()
            End Sub)
        ' The changed hazard is checked without reopening, so the grid must show it at once.
        Assert.Equal({"Taglio"}, Colonna(f.grdCriticitaAr, "arcPericolo"))
        ' Deleting and then reopening must leave no hazard row for the comma.
        Conferma(Premi(f.tbarAnalisiRischiCriticita, "btnEliminaArCriticita"))
        Riapri(doc)
        ApriComma("RV111_1", "analisi", "criticita")
        Assert.Empty(Colonna(f.grdCriticitaAr, "arcPericolo"))
    End Sub
End Class
