Imports System.IO

''' <summary>The technical file jobs of the "fascicolo" tab, on a comma of the shipped module.</summary>
Public Class FascicoloTecnicoTests

    <Fact>
    Sub RiepilogoModificatoERiletto()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "fascicolo", "riepilogo")
        ' The action fills the edit form with state 1 and result 4, then confirms with Ok.
        Dialogo(Of FrmEditFtRiepilogo)(f.tbarFascicoloTecnicoRiepilogo, "btnModificaFtRiepilogo",
            Sub(d)
                d.cboStato.Value = 1
                d.cboRisultato.Value = 4
                d.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "fascicolo", "riepilogo")
        Esegui(Sub()
                   Dim r = dlSalvataggio.dsSalvataggio.FtRiepilogo.FindBycomCodice("RV111_1")
                   ' After Riapri, the FtRiepilogo row of RV111_1 keeps both values, and the
                   ' summary list shows state 1 as Valutato.
                   Assert.Equal({1, 4}, {r.ftrStato, r.ftrRisultato})
                   Assert.Contains("Stato: Valutato", f.lsvRiepilogoFt.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
               End Sub)
    End Sub

    <Fact>
    Sub ValutazioniNuovaModificataEliminata()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "fascicolo", "valutazione")
        ' Two evaluations are added and then only the second gets a comment, so after reopening
        ' the first has an empty comment.
        For Each testo As String In {"primo", "secondo"}
            Dialogo(Of FrmEditFtValutazione)(f.tbarFascicoloTecnicoValutazione, "btnNuovoFtValutazione",
                Sub(d)
                    d.txtConformita.Text = testo
                    d.btnOk.PerformClick()
                End Sub)
        Next
        Esegui(Sub() f.grdValutazioneFt.ActiveRow = f.grdValutazioneFt.Rows(1))
        Dialogo(Of FrmEditFtValutazione)(f.tbarFascicoloTecnicoValutazione, "btnModificaFtValutazione",
            Sub(m)
                m.txtCommento.Text = "Visto"
                m.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "fascicolo", "valutazione")
        Assert.Equal({"primo", "secondo"}, Colonna(f.grdValutazioneFt, "ftvEC"))
        Assert.Equal({"", "Visto"}, Colonna(f.grdValutazioneFt, "ftvCO"))
        Esegui(Sub() f.grdValutazioneFt.ActiveRow = f.grdValutazioneFt.Rows(0))
        ' Row 0 is deleted after confirmation, and after reopening the one evaluation left, the
        ' second one added, has order 20.
        Conferma(Premi(f.tbarFascicoloTecnicoValutazione, "btnEliminaFtValutazione"))
        Riapri(doc)
        ApriComma("RV111_1", "fascicolo", "valutazione")
        Assert.Equal({"20"}, Colonna(f.grdValutazioneFt, "ftvOrdine"))
    End Sub

    <Fact>
    Sub EsempioCopiatoEIncollatoInUnaValutazione()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        ApriComma("RV111_1", "fascicolo", "esempi")
        ' The example in row 0 is copied, and Incolla tutto in the new evaluation later pastes its
        ' three texts.
        Esegui(Sub() f.grdEsempiFt.ActiveRow = f.grdEsempiFt.Rows(0))
        Fine(Premi(f.tbarFascicoloTecnicoEsempi, "btnCopiaFtEsempi"))
        ApriComma("RV111_1", "fascicolo", "valutazione")
        Dim r As IAsyncResult = Premi(f.tbarFascicoloTecnicoValutazione, "btnNuovoFtValutazione")
        Dim d As FrmEditFtValutazione = Attendi(Of FrmEditFtValutazione)()
        ' Incolla tutto asks for confirmation, so it runs through Avvia and the Yes is given
        ' before Fine.
        Dim s As IAsyncResult = Avvia(Sub() d.btnIncollaTutto.PerformClick())
        Rispondi(DialogResult.Yes)
        Fine(s)
        Esegui(Sub()
                   Assert.Equal({"Il manuale è allegato.", "Copia nel quadro elettrico.", "Nessuna osservazione."}, {d.txtConformita.Text, d.txtSicurezza.Text, d.txtCommento.Text})
                   d.txtCommento.Text = "Visto"
               End Sub)
        ' The evaluation's own copy; the dialog stays open.
        Esegui(Sub() d.btnCopiaTutto.PerformClick())
        Esegui(Sub()
                   ' Copia tutto stores the edited comment, not the example's, in cliTesto03.
                   Assert.Equal("Visto", ClassMain.GetCD().cliTesto03)
                   d.btnOk.PerformClick()
               End Sub)
        Fine(r)
        ' One row results, and its ftvEC holds the pasted conformity text.
        Assert.Equal({"Il manuale è allegato."}, Colonna(f.grdValutazioneFt, "ftvEC"))
    End Sub

    <Fact>
    Sub AllegatiNuovoDallArchivioModificatoEliminato()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        ApriComma("RV111_1", "fascicolo", "allegati")
        Dialogo(Of FrmEditFtAllegati)(f.tbarFascicoloTecnicoAllegati, "btnNuovoFtAllegati",
            Sub(d)
                d.txtNumero.Text = "7"
                d.txtDenominazione.Text = "Schema elettrico"
                d.btnOk.PerformClick()
            End Sub)
        ' The archive dialog has one row, and Aggiungi opens an edit form prefilled with its
        ' denomination while the archive click stays pending in r.
        Dim r As IAsyncResult = Premi(f.tbarFascicoloTecnicoAllegati, "btnArchivioFtAllegati")
        Dim a As FrmArchivioFtAllegati = Attendi(Of FrmArchivioFtAllegati)()
        Esegui(Sub()
                   Assert.Equal(1, a.grdArchivioAllegatiFt.Rows.Count)
                   a.grdArchivioAllegatiFt.ActiveRow = a.grdArchivioAllegatiFt.Rows(0)
                   a.btnAggiungi.PerformClick()
               End Sub)
        Dim e As FrmEditFtAllegati = Attendi(Of FrmEditFtAllegati)()
        Esegui(Sub()
                   Assert.Equal("Manuale d'uso", e.txtDenominazione.Text)
                   e.txtIdentificativo.Text = "MAN-02"
                   e.btnOk.PerformClick()
               End Sub)
        Fine(r)
        ' After the archive add, the active row of the grid is the one whose ftaId AppStato holds.
        Esegui(Sub() Assert.Equal(AppStato.ftaId, CInt(f.grdAllegatiFt.ActiveRow.Cells("ftaId").Value)))
        ' The modify acts on that active row, which is why only the archive entry gets the Armadio
        ' location below.
        Dialogo(Of FrmEditFtAllegati)(f.tbarFascicoloTecnicoAllegati, "btnModificaFtAllegati",
            Sub(d)
                d.txtCollocazione.Text = "Armadio"
                d.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "fascicolo", "allegati")
        Assert.Equal({"Schema elettrico", "Manuale d'uso"}, Colonna(f.grdAllegatiFt, "ftaDenominazione"))
        Assert.Equal({"", "Armadio"}, Colonna(f.grdAllegatiFt, "ftaCollocazione"))
        Esegui(Sub() f.grdAllegatiFt.ActiveRow = f.grdAllegatiFt.Rows(0))
        ' Row 0 is Schema elettrico, so after the delete only Manuale d'uso remains.
        Conferma(Premi(f.tbarFascicoloTecnicoAllegati, "btnEliminaFtAllegati"))
        Riapri(doc)
        ApriComma("RV111_1", "fascicolo", "allegati")
        Assert.Equal({"Manuale d'uso"}, Colonna(f.grdAllegatiFt, "ftaDenominazione"))
    End Sub

    <Fact>
    Sub ImmaginiNuovaModificataApertaEliminata()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        Dim foto As String = Immagine(Path.GetDirectoryName(doc))
        ApriComma("RV111_1", "fascicolo", "immagini")
        Dim r As IAsyncResult = Premi(f.tbarFascicoloTecnicoImmagini, "btnNuovoFtImmagini")
        Dim d As FrmEditFtImmagini = Attendi(Of FrmEditFtImmagini)()
        ' Sfoglia opens a file dialog, so it runs through Avvia and RispondiFile answers it with
        ' the picture path.
        Dim s As IAsyncResult = Avvia(Sub() d.btnSfoglia.PerformClick())
        RispondiFile(foto)
        Fine(s)
        Esegui(Sub() d.btnOk.PerformClick())
        Fine(r)
        Dialogo(Of FrmEditFtImmagini)(f.tbarFascicoloTecnicoImmagini, "btnModificaFtImmagini",
            Sub(m)
                m.txtDidascalia.Text = "Targa"
                m.btnOk.PerformClick()
            End Sub)
        Riapri(doc)
        ApriComma("RV111_1", "fascicolo", "immagini")
        ' The image is stored by file name only, so ftiFile holds foto.png and not the full path.
        Assert.Equal({"foto.png"}, Colonna(f.grdImmaginiFt, "ftiFile"))
        Assert.Equal({"Targa"}, Colonna(f.grdImmaginiFt, "ftiDidascalia"))
        ImmagineApertaEliminata("fascicolo", f.tbarFascicoloTecnicoImmagini, "Ft", f.grdImmaginiFt, "ftiFile", foto, doc)
    End Sub

    <Fact>
    Sub AiutiDelComma()
        Dim f As frmMain = Finestra
        NuovoDocumento()
        ApriComma("RV111_1", "fascicolo", "aiuti")
        ' RV111_1 has one help entry, whose acTitolo is Come compilare.
        Assert.Equal({"Come compilare"}, Colonna(f.grdAiutiFt, "acTitolo"))
    End Sub
End Class
