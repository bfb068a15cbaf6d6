''' <summary>
''' Codes shared by the file-manager start and the preferences (ClassMain.3.vb, FrmPreferenze.3.vb).
''' </summary>
Public Class Costanti

    Public Enum Azioni
        noAzione = 0
        nuovoModuloSalvataggio = 1
    End Enum

    Public Enum CreaAuto
        noCreaCartellaDS = 0
        creaCartellaDS = 1
    End Enum

End Class

''' <summary>Part of a path that ScorporaFilePercorso returns (its tipoRitorno).</summary>
Public Enum PathComponent
    FileName = 0
    FileNameNoExtension = 1
    Directory = 2
    Extension = 3
End Enum
