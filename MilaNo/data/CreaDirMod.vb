Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' Crea DirMod dai sorgenti di questa cartella: il modulo valutativo di prova (modulo2.dsm, versione 2, e
''' modulo1.dsm, versione 1, con lo stesso contenuto), ciascuno con il suo documento vuoto .dss.
''' Uso: CreaDirMod &lt;cartella dei sorgenti&gt; &lt;cartella DirMod&gt;
''' </summary>
Module CreaDirMod

    ' La chiave e le colonne che ClassMain.DecryptaModuloValutativo decodifica all'apertura del modulo.
    Private Const Chiave As String = "dsvf" & "20" & "00" & "9"
    ''' <summary>
    ''' Each entry is a table name followed by the columns Codifica encodes. The entry is split on
    ''' single spaces, so the first token must be the table name and no name may contain a space.
    ''' </summary>
    Private ReadOnly Codificate() As String = {
        "Sezioni sezTitolo sezDescrizione sezTipo sezNoteUtente",
        "CapitoliCompilativi ccTitolo ccDescrizione ccNoteUtente",
        "RequisitiCompilativi rcTitolo rcDescrizione rcTesto rcNoteUtente",
        "Paragrafi parTitolo parDescrizione parTesto parAiuto parEsempio parNoteUtente",
        "ElementiCompilativi ecEtichetta ecDescrizione ecTipo ecAiuto ecEsempio ecNoteUtente",
        "CapitoliValutativi cvTitolo cvDescrizione cvNoteUtente",
        "RequisitiValutativi rvTitolo rvDescrizione rvTesto rvNoteUtente",
        "Commi comTitolo comDescrizione comTesto comTipo comCheckSum comNoteUtente",
        "ElementiValutativi evTipo evTitolo evDescrizione evTesto evCommentoSi evCommentoNo evNoteUtente",
        "ElementiMultipli emTitolo emDescrizione emRisultati emNoteUtente",
        "RisposteMultiple rmTitolo rmDescrizione rmNoteUtente",
        "AiutiCompilativi acTitolo acTipo acDescrizioneA acDescrizioneB acDescrizioneC",
        "AiutiValutativi avTitolo avTipo avDescrizioneA avDescrizioneB avDescrizioneC",
        "Allegati alNumero alDenominazione alIdentificativo alCollocazione alContenuto",
        "Esempi esTitolo esTipo esDescrizioneA esDescrizioneB esDescrizioneC",
        "Norme norTitolo norDescrizione norCorrispondenza norTipoNorma norAnno",
        "NormeParagrafi npScopo"}

    ''' <summary>
    ''' args(0) is the sources folder and args(1) the DirMod folder. With fewer than two arguments,
    ''' args(1) throws before anything is written. Reaching the end returns 0, and any exception
    ''' stops the run instead.
    ''' </summary>
    Function Main(ByVal args() As String) As Integer
        Dim dirMod As String = args(1)
        Directory.CreateDirectory(dirMod)
        Dim modulo As String = Path.Combine(dirMod, "modulo2.dsm")
        Dim vuoto As String = Path.Combine(dirMod, "modulo2.dss")

        ' The scripts run in this order on one connection, schema first, so the data scripts find
        ' their tables. Codifica runs last so that it encodes the rows those scripts inserted.
        Using cnn As SqliteConnection = Crea(modulo)
            For Each sorgente As String In New String() {"schema-modulo.sql", "modulo.sql", "stampe.sql"}
                Esegui(cnn, File.ReadAllText(Path.Combine(args(0), sorgente)))
            Next
            Codifica(cnn)
        End Using
        ' The empty document gets only its schema, with no data rows.
        Using cnn As SqliteConnection = Crea(vuoto)
            Esegui(cnn, File.ReadAllText(Path.Combine(args(0), "schema-documento.sql")))
        End Using

        ' La versione 1 serve alla conversione dei documenti più vecchi.
        File.Copy(modulo, Path.Combine(dirMod, "modulo1.dsm"), True)
        ' The copies are taken after the Using blocks above have closed both connections. True
        ' overwrites files left by an earlier run.
        File.Copy(vuoto, Path.Combine(dirMod, "modulo1.dss"), True)
        ' The version-1 copy already carries the encoding applied to modulo2.dsm. dmVersione and
        ' comVersione are not in Codificate, so they can be set as plain values here.
        Using cnn As New SqliteConnection("Data Source=" & Path.Combine(dirMod, "modulo1.dsm"))
            cnn.Open()
            Esegui(cnn, "UPDATE DatiModulo SET dmVersione = 1")
            ' Un comma cambiato dalla versione 1 alla 2: la conversione lo elenca da rivalutare.
            Esegui(cnn, "UPDATE Commi SET comVersione = 0 WHERE comCodice = 'RV121_1'")
        End Using
        Return 0
    End Function

    ''' <summary>
    ''' Deleting first makes every run start from an empty database. The caller gets an open
    ''' connection and must dispose it, as the Using blocks in Main do.
    ''' </summary>
    Private Function Crea(ByVal percorso As String) As SqliteConnection
        If File.Exists(percorso) Then File.Delete(percorso)
        Crea = New SqliteConnection("Data Source=" & percorso)
        Crea.Open()
    End Function

    ''' <summary>
    ''' The row count from ExecuteNonQuery is ignored, so an UPDATE that matches no rows passes
    ''' silently.
    ''' </summary>
    Private Sub Esegui(ByVal cnn As SqliteConnection, ByVal sql As String)
        Using cmd As New SqliteCommand(sql, cnn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Codifica i testi con ClassMain.EncryptDecrypt (un NULL diventa "") e somma evId ai
    ''' quattro numeri di ElementiValutativi, come DecryptNumerico si aspetta.</summary>
    Private Sub Codifica(ByVal cnn As SqliteConnection)
        For Each voce As String In Codificate
            Dim colonne() As String = voce.Split(" "c)
            ' All rows are collected before any UPDATE, so the reader is closed before its table
            ' is rewritten.
            Dim righe As New List(Of Object())
            ' rowid comes first so that valori(0) names the row and valori(i) lines up with
            ' colonne(i). For the Norme entry the query is SELECT rowid, norTitolo,
            ' norDescrizione, norCorrispondenza, norTipoNorma, norAnno FROM Norme, which fills all
            ' six slots of valori.
            Using cmd As New SqliteCommand("SELECT rowid, " & String.Join(", ", colonne, 1, colonne.Length - 1) & " FROM " & colonne(0), cnn)
                Using dr As SqliteDataReader = cmd.ExecuteReader()
                    While dr.Read()
                        Dim valori(colonne.Length - 1) As Object
                        dr.GetValues(valori)
                        righe.Add(valori)
                    End While
                End Using
            End Using
            For Each valori As Object() In righe
                Using cmd As New SqliteCommand("", cnn)
                    Dim sets As New List(Of String)
                    For i As Integer = 1 To colonne.Length - 1
                        sets.Add(colonne(i) & " = @p" & i)
                        ' The encoded text goes in as a parameter, so characters in it cannot
                        ' break the SQL. Only the table and column names are concatenated into the
                        ' statement.
                        cmd.Parameters.AddWithValue("@p" & i, MilaNo.ClassMain.EncryptDecrypt(If(IsDBNull(valori(i)), "", CStr(valori(i))), Chiave))
                    Next
                    cmd.CommandText = "UPDATE " & colonne(0) & " SET " & String.Join(", ", sets) & " WHERE rowid = @id"
                    cmd.Parameters.AddWithValue("@id", valori(0))
                    cmd.ExecuteNonQuery()
                End Using
            Next
        Next
        ' This adds evId once per run over the already populated table, so running it twice would
        ' add evId twice. For example, a row with evId 7 and evRisultatoSi 3 is stored with 10.
        Esegui(cnn, "UPDATE ElementiValutativi SET evRisultatoSi = evRisultatoSi + evId, evRisultatoNo = evRisultatoNo + evId, " &
               "evDestinazioneSi = evDestinazioneSi + evId, evDestinazioneNo = evDestinazioneNo + evId")
    End Sub

End Module
