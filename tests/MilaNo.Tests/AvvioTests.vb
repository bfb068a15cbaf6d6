''' <summary>Startup as ClassMain.main joins it: the licence check refuses, the module is found, the main window is built.</summary>
Public Class AvvioTests

    <Fact>
    Sub AvvioInDemoConModuloEFinestraPrincipale()
        ' The window is fetched once outside Esegui, and the lambda below reads it through the
        ' captured local.
        Dim f As frmMain = Finestra
        Esegui(Sub()
                   Assert.Equal("Versione Demo", AppRegistrazione.regUtenteLicenza)
                   Assert.Equal("Demo", AppRegistrazione.regModalita)
                   ' Two modules are expected, and the one taken as valid is version 2;
                   ' DocumentoVersione in the other test file relies on a version 1 module being
                   ' present too.
                   Assert.Equal(2, Moduli.Count)
                   Assert.Equal(2, ModuloValido.versione)
                   Assert.True(f.Visible)
                   ' Each listed key must resolve to a tool that carries that same key.
                   For Each k As String In {"mnuNuovo", "mnuApri", "mnuChiudi", "mnuImportaDati", "mnuEsci", "btnNuovo", "btnStampa", "btndoc01", "btndoc20"}
                       Assert.Equal(k, f.UltraToolbarsManagerMain.Tools(k).Key)
                   Next
                   Assert.Equal(9, f.utcMain.Tabs.Count)
                   ' Tab indexes start at zero, so 6 and 7 are the seventh and eighth of the nine
                   ' tabs.
                   Assert.Equal("analisi", f.utcMain.Tabs(6).Key)
                   Assert.Equal("fascicolo", f.utcMain.Tabs(7).Key)
                   Assert.Equal(6, f.utcAnalisiRischi.Tabs.Count)
                   Assert.Equal(6, f.utcFascicoloTecnico.Tabs.Count)
                   ' The documentation list of DirDoc shows its one entry.
                   Assert.True(f.UltraToolbarsManagerMain.Tools("btndoc01").SharedProps.Visible)
                   ' The first button is visible and the second is hidden, so the documentation
                   ' buttons are shown only as far as the list has entries.
                   Assert.False(f.UltraToolbarsManagerMain.Tools("btndoc02").SharedProps.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub SplashConLImmagineBgsAccantoAlProgramma()
        ' The splash reads bgs.bgs beside the program, so a 40x30 PNG is written there under that
        ' name, and Finally deletes it even when an assert fails.
        Dim percorso As String = System.IO.Path.Combine(Application.StartupPath, "bgs.bgs")
        Using b As New Bitmap(40, 30)
            b.Save(percorso, Imaging.ImageFormat.Png)
        End Using
        Try
            Esegui(Sub()
                       Using s As New FrmSplash
                           s.Show()
                           ' The size matches only if the background came from the file written
                           ' above.
                           Assert.Equal(New Size(40, 30), s.BackgroundImage.Size)
                       End Using
                   End Sub)
        Finally
            System.IO.File.Delete(percorso)
        End Try
    End Sub
End Class
