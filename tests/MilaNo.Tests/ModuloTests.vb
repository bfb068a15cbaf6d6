Imports System.IO

''' <summary>The shipped module and the document data layer, as the open flow of the main window joins them.</summary>
Public Class ModuloTests

    <Fact>
    Sub ModuloCaricatoEDecifrato()
        ' Creating a document loads the module, so its tables can be read through dlModulo
        ' afterwards.
        NuovoDocumento()
        Esegui(Sub()
                   ' The loaded module file is the one ModuloValido points to.
                   Assert.Equal(ModuloValido.percorsomodulovalutativo, AppStato.filemodulovalutativo)
                   With dlModulo.dsModulo
                       Assert.Equal(2, .Sezioni.Count)
                       ' Reading comTesto and evTesto as plain Italian shows the module rows are
                       ' usable once loaded.
                       Assert.Equal("La macchina ha un manuale d'uso in italiano.", .Commi.FindBycomCodice("RV111_1").comTesto)
                       Dim ev = .ElementiValutativi.FindBycomCodiceevId("RV111_1", 1)
                       Assert.Equal("Il manuale d'uso c'è?", ev.evTesto)
                       Assert.Equal(2, ev.evRisultatoNo)
                       Assert.Equal(2, ev.evDestinazioneSi)
                   End With
               End Sub)
    End Sub

    <Fact>
    Sub DocumentoScriveERilegge()
        Dim doc As String = NuovoDocumento()
        Esegui(Sub()
                   With dlSalvataggio
                       ' Revisioni is cleared and refilled from the file, and each Update writes
                       ' the pending rows and brings back the id the database gave: 1, then 2.
                       .dsSalvataggio.Revisioni.Clear()
                       .daRevisioni.Fill(.dsSalvataggio.Revisioni)
                       Dim r1 = .dsSalvataggio.Revisioni.NewRevisioniRow
                       r1.revNumero = "1"
                       .dsSalvataggio.Revisioni.AddRevisioniRow(r1)
                       .daRevisioni.Update(.dsSalvataggio.Revisioni)
                       Assert.Equal(1, r1.revId)
                       ' After Update the row is Unchanged, so later Updates do not insert it a
                       ' second time.
                       Assert.Equal(DataRowState.Unchanged, r1.RowState)
                       Dim r2 = .dsSalvataggio.Revisioni.NewRevisioniRow
                       r2.revNumero = "2"
                       .dsSalvataggio.Revisioni.AddRevisioniRow(r2)
                       .daRevisioni.Update(.dsSalvataggio.Revisioni)
                       Assert.Equal(2, r2.revId)
                       r1.revNote = "Prima emissione"
                       r2.Delete()
                       ' This single Update carries both the edit to row 1 and the delete of row
                       ' 2, leaving one row in the file.
                       .daRevisioni.Update(.dsSalvataggio.Revisioni)
                   End With
               End Sub)
        ' Reopened through File > Apri: the new row takes id 3 from SELECT @@IDENTITY on the new connection (the table alone would give 2).
        Dim r As IAsyncResult = Clic("mnuApri")
        RispondiFile(doc)
        Fine(r)
        Esegui(Sub()
                   Assert.Equal(doc, AppStato.filesalvataggio)
                   With dlSalvataggio
                       .daRevisioni.Fill(.dsSalvataggio.Revisioni)
                       Assert.Equal(1, .dsSalvataggio.Revisioni.Count)
                       Assert.Equal("Prima emissione", .dsSalvataggio.Revisioni.FindByrevId(1).revNote)
                       Dim r3 = .dsSalvataggio.Revisioni.NewRevisioniRow
                       .dsSalvataggio.Revisioni.AddRevisioniRow(r3)
                       .daRevisioni.Update(.dsSalvataggio.Revisioni)
                       Assert.Equal(3, r3.revId)
                   End With
               End Sub)
    End Sub

    <Fact>
    Sub ModuliNonValidiScartati()
        Dim dir As String = Cartella()
        Dim origine As String = AppDefault.pathModuliValutativi
        ' Only modulo1 is whole: modulo2 lacks its .dss and rotto.dsm is not a database.
        File.Copy(Path.Combine(origine, "modulo1.dsm"), Path.Combine(dir, "modulo1.dsm"))
        File.Copy(Path.Combine(origine, "modulo1.dss"), Path.Combine(dir, "modulo1.dss"))
        File.Copy(Path.Combine(origine, "modulo2.dsm"), Path.Combine(dir, "modulo2.dsm"))
        File.WriteAllText(Path.Combine(dir, "rotto.dsm"), "non un modulo")
        File.WriteAllText(Path.Combine(dir, "rotto.dss"), "")
        Esegui(Sub()
                   Try
                       ' The folder and the module list are restored in Finally by reloading from
                       ' the shipped folder, so later tests see the original modules.
                       AppDefault.pathModuliValutativi = dir
                       AppErrore.numero = 0
                       Passo("CaricaModuliValutativi")
                       ' The broken modules are skipped without setting AppErrore.numero, and only
                       ' modulo1, version 1, is kept.
                       Assert.Equal(0, AppErrore.numero)
                       Assert.Equal(1, Moduli.Count)
                       Assert.Equal(1, ModuloValido.versione)
                   Finally
                       AppDefault.pathModuliValutativi = origine
                       Passo("CaricaModuliValutativi")
                   End Try
               End Sub)
    End Sub
End Class
