Imports System.IO

''' <summary>The document's own sections: cover, header, revisions, attached documents, to-do list, notes, information, properties, compilable elements.</summary>
Public Class SezioniDocumentoTests

    Private Shared Function Campo(f As Form, nome As String) As String
        ' Find searches nested containers and takes the first match. The read goes through Esegui,
        ' like every other control access here.
        Return Esegui(Function() f.Controls.Find(nome, True)(0).Text)
    End Function

    ''' <summary>Opens the dialog T from the main window's tool, checks and closes it with Annulla.</summary>
    Private Shared Sub Rileggi(Of T As Form)(tool As String, ParamArray attesi() As String)
        Dim r = Clic(tool)
        Dim f = Attendi(Of T)()
        ' attesi holds name and expected-value pairs, each compared with the control's current
        ' Text.
        For i As Integer = 0 To attesi.Length - 1 Step 2
            Assert.Equal(attesi(i + 1), Campo(f, attesi(i)))
        Next
        ' Annulla closes without saving, so reading a dialog never changes the document.
        Esegui(Sub() DirectCast(f.Controls.Find("btnAnnulla", True)(0), Button).PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub CopertinaEIntestazioneConImmagineRilette()
        Dim doc As String = NuovoDocumento()
        ' FotoProva writes an 8x8 PNG named foto.png in Cartella(), replacing any earlier one.
        Dim foto As String = FotoProva()
        Dim r = Clic("mnuCopertina")
        Dim c = Attendi(Of FrmEditCopertina)()
        ' The Sfoglia click is started with Avvia so that RispondiFile can answer its file dialog
        ' while the click is still running. Fine then waits for it.
        Dim s = Avvia(Sub() c.btnSfoglia.PerformClick())
        RispondiFile(foto)
        Fine(s)
        ' Compila finds the same cover dialog that is still open and writes the text fields after
        ' the picture has been chosen.
        Fine(Compila(Of FrmEditCopertina)("btnOk", "txtTitolo", "Fascicolo", "txtSocieta", "Rossi"))
        Fine(r)
        r = Clic("mnuIntestazione")
        Dim h = Attendi(Of FrmEditIntestazione)()
        s = Avvia(Sub() h.btnSfoglia.PerformClick())
        RispondiFile(foto)
        Fine(s)
        Fine(Compila(Of FrmEditIntestazione)("btnOk", "txtSocieta", "Rossi", "txtDocumentoNumero", "7", "txtData", "01/02/2026", "txtRevisioneNumero", "2"))
        Fine(r)
        Riapri(doc)
        ' The picture was chosen by full path, but after reopening txtFile shows only "foto.png".
        Rileggi(Of FrmEditCopertina)("mnuCopertina", "txtTitolo", "Fascicolo", "txtSocieta", "Rossi", "txtFile", "foto.png")
        Rileggi(Of FrmEditIntestazione)("mnuIntestazione", "txtSocieta", "Rossi", "txtDocumentoNumero", "7", "txtData", "01/02/2026", "txtRevisioneNumero", "2", "txtFile", "foto.png")
    End Sub

    <Fact>
    Sub RevisioniNuovaModificaEliminaRilette()
        Dim doc As String = NuovoDocumento()
        Dim r = Clic("mnuTabellaRevisioni")
        Dim t = Attendi(Of FrmTabellaRevisioni)()
        ' The first revision is later edited to "Emessa" and the second is deleted, so one note is
        ' read back.
        Voce(Of FrmEditTabellaRevisioni)(t.tbarTabellaRevisioni, "btnNuovoTabellaRevisioni", "txtNumero", "0", "txtNote", "Prima")
        Voce(Of FrmEditTabellaRevisioni)(t.tbarTabellaRevisioni, "btnNuovoTabellaRevisioni", "txtNumero", "1")
        Riga(t.grdTabellaRevisioni, 0)
        Voce(Of FrmEditTabellaRevisioni)(t.tbarTabellaRevisioni, "btnModificaTabellaRevisioni", "txtNote", "Emessa")
        Riga(t.grdTabellaRevisioni, 1)
        Dim p = Premi(t.tbarTabellaRevisioni, "btnEliminaTabellaRevisioni")
        Rispondi(DialogResult.Yes)
        Fine(p)
        Esegui(Sub() t.btnChiudi.PerformClick())
        Fine(r)
        Riapri(doc)
        r = Clic("mnuTabellaRevisioni")
        t = Attendi(Of FrmTabellaRevisioni)()
        Assert.Equal({"Emessa"}, Colonna(t.grdTabellaRevisioni, "revNote"))
        Esegui(Sub() t.btnChiudi.PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub DocumentiAllegatiNuovoModificaEliminaApriFileECartella()
        Dim doc As String = NuovoDocumento()
        Dim allegato As String = FotoProva()
        Dim r = Clic("mnuDocumentiAllegati")
        Dim a = Attendi(Of FrmDocumentiAllegati)()
        ' Both attachments use the same file and differ only in their description.
        For Each d In {"Schema", "Foto"}
            Dim p = Premi(a.tbarDocumentiAllegati, "btnNuovoDocumentoAllegato")
            Dim e = Attendi(Of FrmEditDocumentiAllegati)()
            Dim s = Avvia(Sub() e.btnSfoglia.PerformClick())
            RispondiFile(allegato)
            Fine(s)
            Fine(Compila(Of FrmEditDocumentiAllegati)("btnOk", "txtDescrizione", d))
            Fine(p)
        Next
        Riga(a.grdDocumentiAllegati, 0)
        Voce(Of FrmEditDocumentiAllegati)(a.tbarDocumentiAllegati, "btnModificaDocumentoAllegato", "txtNote", "Vista")
        ' Open file and open folder act on the active row 0. Only their completion is waited for,
        ' with nothing asserted about the result.
        Fine(Premi(a.tbarDocumentiAllegati, "btnApriFileDocumentoAllegato"))
        Fine(Premi(a.tbarDocumentiAllegati, "btnApriCartellaDocumentoAllegato"))
        Riga(a.grdDocumentiAllegati, 1)
        Dim q = Premi(a.tbarDocumentiAllegati, "btnEliminaDocumentoAllegato")
        Rispondi(DialogResult.Yes)
        Fine(q)
        Esegui(Sub() a.btnChiudi.PerformClick())
        Fine(r)
        Riapri(doc)
        r = Clic("mnuDocumentiAllegati")
        a = Attendi(Of FrmDocumentiAllegati)()
        Assert.Equal({"Vista"}, Colonna(a.grdDocumentiAllegati, "dalNote"))
        ' The attachment row keeps only the file name, not its folder.
        Assert.Equal({"foto.png"}, Colonna(a.grdDocumentiAllegati, "dalFile"))
        Esegui(Sub() a.btnChiudi.PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub ToDoNuovoModificaEliminaRilettoESvuotato()
        Dim doc As String = NuovoDocumento()
        Dim r = Clic("mnuToDoList")
        Dim t = Attendi(Of FrmToDo)()
        Voce(Of FrmEditToDo)(t.tbarToDo, "btnNuovoToDo", "txtDescrizione", "Foto")
        Voce(Of FrmEditToDo)(t.tbarToDo, "btnNuovoToDo", "txtDescrizione", "Targa")
        Riga(t.grdToDo, 0)
        ' txtStato is written through Text, as Compila does with any control, so it need not be a
        ' plain text box.
        Voce(Of FrmEditToDo)(t.tbarToDo, "btnModificaToDo", "txtStato", "Fatto")
        Riga(t.grdToDo, 1)
        Dim p = Premi(t.tbarToDo, "btnEliminaToDo")
        Rispondi(DialogResult.Yes)
        Fine(p)
        Esegui(Sub() t.btnChiudi.PerformClick())
        Fine(r)
        Riapri(doc)
        r = Clic("mnuToDoList")
        t = Attendi(Of FrmToDo)()
        Assert.Equal({"Fatto"}, Colonna(t.grdToDo, "tdlStato"))
        ' Svuota empties the list after Yes, and the empty list is checked after another
        ' reopening.
        p = Premi(t.tbarToDo, "btnSvuotaToDo")
        Rispondi(DialogResult.Yes)
        Fine(p)
        Esegui(Sub() t.btnChiudi.PerformClick())
        Fine(r)
        Riapri(doc)
        r = Clic("mnuToDoList")
        t = Attendi(Of FrmToDo)()
        Assert.Empty(Colonna(t.grdToDo, "tdlStato"))
        Esegui(Sub() t.btnChiudi.PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub NoteETipologiaFileRilette()
        Dim doc As String = NuovoDocumento()
        Dim r = Clic("mnuNoteDocumento")
        ' No toolbar press is involved here: Compila waits for the notes dialog that the menu
        ' opens and confirms it.
        Fine(Compila(Of FrmNoteDocumento)("btnOk", "txtNoteDocumento", "Da rivedere"))
        Fine(r)
        r = Clic("mnuProprietaDocumento")
        Dim p = Attendi(Of FrmProprietaDocumento)()
        ' btnModificaTipologia opens a nested dialog, so its click runs through Avvia while
        ' Compila fills and confirms that dialog.
        Dim m = Avvia(Sub() p.btnModificaTipologia.PerformClick())
        Fine(Compila(Of FrmEditTipologiaFile)("btnOk", "cboTipologia", "Gruppo"))
        Fine(m)
        Esegui(Sub()
                   Assert.True(p.Visible)
                   p.btnAnnulla.PerformClick()
               End Sub)
        Fine(r)
        Riapri(doc)
        Rileggi(Of FrmNoteDocumento)("mnuNoteDocumento", "txtNoteDocumento", "Da rivedere")
        r = Clic("mnuProprietaDocumento")
        p = Attendi(Of FrmProprietaDocumento)()
        ' The text of every subitem of every item is joined with bars, so "Gruppo" may appear in
        ' any column.
        Assert.Contains("Gruppo", Esegui(Function() String.Join("|", p.lsvProprietaDocumento.Items.Cast(Of ListViewItem)().SelectMany(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)()).Select(Function(i) i.Text))))
        Esegui(Sub() p.btnAnnulla.PerformClick())
        Fine(r)
    End Sub

    ''' <summary>The information on a chosen file: a document of this module is compatible, any other file is of unknown type.</summary>
    <Fact>
    Sub InformazioniECompatibilitaDiUnFile()
        Dim doc As String = NuovoDocumento()
        Dim altro As String = FotoProva()
        Dim r = Clic("mnuInformazioniDocumento")
        Dim f = Attendi(Of FrmInformazioniDocumento)()
        ' righe is a lambda, so each call reads the list again as "text=first subitem" pairs.
        Dim righe = Function() Esegui(Function() String.Join("|", f.lsvInformazioniDocumento.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(1).Text)))
        ' Both files are chosen in turn. The rows left reflect the last one, the picture.
        For Each file In {doc, altro}
            Dim s = Avvia(Sub() f.btnSfoglia.PerformClick())
            RispondiFile(file)
            Fine(s)
        Next
        ' Equal compares the whole string, so an unknown file lists exactly one row.
        Assert.Equal("Tipo File=Sconosciuto", righe())
        ' Choosing the document again replaces the rows with its type, compatibility and version.
        Dim d = Avvia(Sub() f.btnSfoglia.PerformClick())
        RispondiFile(doc)
        Fine(d)
        Dim testo As String = righe()
        Assert.Contains("Tipo File=Documento PMN", testo)
        Assert.Contains("Compatibilità Software=Si", testo)
        Assert.Contains("Versione=" & ModuloValido.versione, testo)
        Esegui(Sub() f.btnAnnulla.PerformClick())
        Fine(r)
    End Sub

    <Fact>
    Sub ElementiCompilativiModificaESequenzaRiletti()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ' paragrafo is a lambda because the tree must be searched again after Riapri rebuilds it.
        Dim paragrafo = Sub() Esegui(Sub() f.ObjTree.SelectedNode = Nodi(f.ObjTree.Nodes).First(Function(n) CStr(n.Tag).StartsWith("PAR,2,")))
        paragrafo()
        Riga(f.grdElementiCompilativi, 0)
        Voce(Of FrmEditElementiCompilativi)(f.tbParagrafo, "btnModificaElementoCompilativo", "txtElementoCompilativo", "Pressa P10")
        Dim p = Premi(f.tbParagrafo, "btnSequenzaElementoCompilativo")
        Dim s = Attendi(Of FrmSequenzaElementiCompilativi)()
        Assert.Equal("Pressa P10", Campo(s, "txtElementoCompilativo"))
        Esegui(Sub() s.btnAvanti.PerformClick())
        Esegui(Sub() s.txtElementoCompilativo.Text = "2020")
        Esegui(Sub() s.btnIndietro.PerformClick())
        Esegui(Sub() s.btnChiudi.PerformClick())
        Fine(p)
        Riapri(doc)
        paragrafo()
        Assert.Equal({"Pressa P10", "2020"}, Colonna(f.grdElementiCompilativi, "ecNoteUtente"))
    End Sub

    Private Shared Function FotoProva() As String
        Dim p As String = Path.Combine(Cartella(), "foto.png")
        ' Using disposes the bitmap after Save, which overwrites any earlier file of the same
        ' name.
        Using b As New Bitmap(8, 8)
            b.Save(p, Imaging.ImageFormat.Png)
        End Using
        Return p
    End Function

    Private Shared Function Nodi(elenco As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' The walk is depth-first, each node before its children, and is read lazily while First
        ' enumerates.
        Return elenco.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(Nodi(n.Nodes)))
    End Function
End Class
