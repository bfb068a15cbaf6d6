Imports System.IO

''' <summary>The document jobs of the main window.</summary>
Public Class DocumentoTests

    <Fact>
    Sub NuovoDocumentoDalModulo()
        Dim f As frmMain = Finestra
        Dim doc As String = NuovoDocumento()
        Assert.True(File.Exists(doc))
        Esegui(Sub()
                   Assert.Equal(doc, AppStato.filesalvataggio)
                   Assert.True(f.ObjTree.Nodes.Count > 0)
                   Assert.True(f.UltraToolbarsManagerMain.Tools("mnuChiudi").SharedProps.Enabled)
               End Sub)
    End Sub
End Class
