''' <summary>
''' Shows a read-only summary of a chosen .pmn save file, telling whether this installation can open
''' it and whether it is up to date. The browse button gets a path from a file dialog, reads the
''' file's header record from its Jet database, and fills the two-column list view. The header is
''' compared with AppPreImpostazioni, ModuloValido and the Moduli collection. A file that can't be
''' read shows up the same as one of unknown type, because the loader hands back blank defaults
''' instead of raising errors.
''' </summary>
Public Class FrmInformazioniDocumento
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The text box and the list change only when the dialog returns a path. Cancelling, or a
    ''' failed dialog, returns an empty string and leaves the previous file's details on screen.
    ''' </summary>
    Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click
        Dim Filevf4 As String = ""
        Filevf4 = ApriFileVf4()
        If Filevf4 <> "" Then
            txtFile.Text = Filevf4
            MostraInformazioni(Filevf4)
        End If
    End Sub
    ''' <summary>
    ''' Fills the list in this order: file type, software, language, schema, version, a
    ''' compatibility verdict, a blank spacer row, then an upgrade note. Any exception stops filling
    ''' without a message and leaves the rows added so far.
    ''' </summary>
    Private Sub MostraInformazioni(ByVal filevf4 As String)
        Try
            Dim uni As ClassMain.StrModuliSalvataggio
            uni = CaricaDatiModuloSalvataggio(filevf4)

            ' Clear removes the columns as well as the items, so the two columns are added again
            ' below on each call.
            lsvInformazioniDocumento.Clear()

            Dim linea As New ListViewItem
            'Tipo di file
            If uni.tipo <> "MODULOSALVATAGGIO" Then
                ' A file whose header has no MODULOSALVATAGGIO type gets a single "Sconosciuto"
                ' row and nothing more. This includes unreadable files, since the loader returns
                ' an empty tipo for them.
                lsvInformazioniDocumento.Columns.Add("", 150, HorizontalAlignment.Left)
                lsvInformazioniDocumento.Columns.Add("", 420, HorizontalAlignment.Left)
                linea = New ListViewItem("Tipo File", 0)
                linea.SubItems.Add("Sconosciuto")
                lsvInformazioniDocumento.Items.Add(linea)
                Exit Sub
            Else
                lsvInformazioniDocumento.Columns.Add("", 150, HorizontalAlignment.Left)
                lsvInformazioniDocumento.Columns.Add("", 420, HorizontalAlignment.Left)

                linea = New ListViewItem("Tipo File", 0)
                linea.SubItems.Add("Documento PMN")
                lsvInformazioniDocumento.Items.Add(linea)
            End If
            'Software
            Dim nome_applicazione As String

            ' The software code is matched without regard to case only for display. Any code other
            ' than VF is shown in uppercase inside brackets.
            If uni.software.ToUpper = "VF" Then
                nome_applicazione = "PMN Edizione Standard"
                linea = New ListViewItem("Software", 0)
                linea.SubItems.Add(nome_applicazione)
                lsvInformazioniDocumento.Items.Add(linea)
            Else
                linea = New ListViewItem("Software", 0)
                linea.SubItems.Add("PMN (" + uni.software.ToUpper() + ")")
                lsvInformazioniDocumento.Items.Add(linea)
            End If
            'Lingua
            Dim s_lingua As String
            If uni.lingua.ToUpper = "IT" Then
                s_lingua = "Italiano"
                linea = New ListViewItem("Lingua", 0)
                linea.SubItems.Add(s_lingua)
                lsvInformazioniDocumento.Items.Add(linea)
            Else
                linea = New ListViewItem("Lingua", 0)
                linea.SubItems.Add(uni.lingua.ToString())
                lsvInformazioniDocumento.Items.Add(linea)
            End If

            Dim linea_sc As New ListViewItem("Schema", 0)
            linea_sc.SubItems.Add(uni.schema.ToString())
            lsvInformazioniDocumento.Items.Add(linea_sc)

            Dim linea_vs As New ListViewItem("Versione", 0)
            linea_vs.SubItems.Add(uni.versione.ToString())
            lsvInformazioniDocumento.Items.Add(linea_vs)

            ' The checks run in sequence and only the first failure's message is kept. Each later
            ' block is skipped once the message is set, so the checks act as an early-exit chain.
            Dim messaggio_compatibilita_software As String = ""
            If messaggio_compatibilita_software = "" Then
                ' Here software and type are compared exactly with the application's values, with
                ' case counting. A file showing "vf" above can still fail this check.
                If uni.software <> AppPreImpostazioni.nomeSoftware Or uni.tipo <> AppPreImpostazioni.nomeModuloSalvataggio Then
                    messaggio_compatibilita_software = "Il file non può essere aperto con questa versione"
                End If
            End If
            If messaggio_compatibilita_software = "" Then
                If uni.lingua <> AppPreImpostazioni.linguaApplicazione Then
                    messaggio_compatibilita_software = "Il file non può essere aperto con questa versione"
                End If
            End If
            If messaggio_compatibilita_software = "" Then
                ' Only a schema newer than the one the application supports blocks opening. For
                ' example, a file with schema 3 fails when the supported schema is 2, while schema
                ' 1 passes and is treated further down as needing an update.
                If uni.schema > AppPreImpostazioni.versioneSchemaModuliSalvataggio Then
                    messaggio_compatibilita_software = "Il file non può essere aperto con questa versione"
                End If
            End If
            If messaggio_compatibilita_software = "" Then
                ' A document version above ModuloValido.versione means the evaluation engine is
                ' too old.
                If uni.versione > ModuloValido.versione Then
                    messaggio_compatibilita_software = "Richiede una versione aggiornata del motore di valutazione"
                End If
            End If
            If messaggio_compatibilita_software = "" Then
                Dim indice As Integer = 0
                ' Even a version that isn't too new must match an evaluation module that is
                ' actually loaded in Moduli, or it is rejected with the same engine message.
                indice = VerificaDisponibilitaModuloValutativoCorrispondente(uni.versione)
                If indice = 0 Then
                    messaggio_compatibilita_software = "Richiede una versione aggiornata del motore di valutazione"
                End If
            End If
            If messaggio_compatibilita_software = "" Then
                'Compatibile
                Dim linea_compatibile_1 As New ListViewItem("Compatibilità Software", 0)
                linea_compatibile_1.SubItems.Add("Si")
                lsvInformazioniDocumento.Items.Add(linea_compatibile_1)
                Dim linea_compatibile As New ListViewItem("", 0)
                linea_compatibile.SubItems.Add("Il file è compatibile con la versione corrente")
                lsvInformazioniDocumento.Items.Add(linea_compatibile)
            Else
                Dim linea_compatibile_1 As New ListViewItem("Compatibilità Software", 0)
                linea_compatibile_1.SubItems.Add("No")
                lsvInformazioniDocumento.Items.Add(linea_compatibile_1)
                Dim linea_compatibile As New ListViewItem("", 0)
                linea_compatibile.SubItems.Add(messaggio_compatibilita_software)
                lsvInformazioniDocumento.Items.Add(linea_compatibile)
            End If


            ' The blank row separates the compatibility verdict from the upgrade note. It is added
            ' whatever the verdict.
            Dim linea_spazio As New ListViewItem("", 0)
            linea_spazio.SubItems.Add("")
            lsvInformazioniDocumento.Items.Add(linea_spazio)

            ' The upgrade note appears only for compatible files, so a rejected file ends at the
            ' spacer row.
            If messaggio_compatibilita_software = "" Then
                'Deve essere aggiornato il file.
                If ModuloValido.schema > uni.schema Then
                    Dim linea_aggiornamento_1 As New ListViewItem("Aggiornabilità", 0)
                    linea_aggiornamento_1.SubItems.Add("La versione dello schema del documento deve essere aggiornata")
                    lsvInformazioniDocumento.Items.Add(linea_aggiornamento_1)
                Else
                    ' Reaching this line means the file's schema is at least ModuloValido.schema.
                    ' A file matching both schema and version is current. For example, schema 2
                    ' and version 4 against a valid module at schema 2 and version 5 falls to the
                    ' "not latest" message.
                    If ModuloValido.schema = uni.schema And ModuloValido.versione = uni.versione Then
                        'ok
                        Dim linea_aggiornamento_1 As New ListViewItem("Aggiornabilità", 0)
                        linea_aggiornamento_1.SubItems.Add("Il documento è stato creato con l'ultima versione del motore di valutazione")
                        lsvInformazioniDocumento.Items.Add(linea_aggiornamento_1)
                    Else
                        Dim linea_aggiornamento_1 As New ListViewItem("Aggiornabilità", 0)
                        linea_aggiornamento_1.SubItems.Add("Il documento non è stato creato con l'ultima versione del motore di valutazione")
                        lsvInformazioniDocumento.Items.Add(linea_aggiornamento_1)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the header record of a save file. Every field starts blank or zero and is reset to
    ''' those values on any error, so callers get either a full record or the defaults, never an
    ''' exception.
    ''' </summary>
    Private Function CaricaDatiModuloSalvataggio(ByVal filesalvataggio As String) As ClassMain.StrModuliSalvataggio
        'Restituisce le caratteristiche del file
        CaricaDatiModuloSalvataggio.lingua = ""
        CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = ""
        CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ""
        CaricaDatiModuloSalvataggio.schema = 0
        CaricaDatiModuloSalvataggio.software = ""
        CaricaDatiModuloSalvataggio.tipo = ""
        CaricaDatiModuloSalvataggio.versione = 0
        Try
            ' An empty path or a missing file skips the database entirely and returns the
            ' defaults.
            If filesalvataggio <> "" And System.IO.File.Exists(filesalvataggio) = True Then
                Dim cnn As System.Data.OleDb.OleDbConnection
                ' The file is opened as a Jet database through ImpostaCnnDB. Share Deny Write
                ' stops other processes from writing to it while the header is read.
                cnn = New System.Data.OleDb.OleDbConnection(ImpostaCnnDB("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & filesalvataggio & ";Jet OLEDB:Database Password=;Mode=Share Deny Write;"))
                Dim lettore As System.Data.OleDb.OleDbDataReader = Nothing
                Dim blocco As System.Data.OleDb.OleDbCommand
                blocco = New OleDb.OleDbCommand
                blocco.Connection = cnn
                blocco.CommandType = CommandType.Text
                ' Only rows whose dmtipo is MODULOSALVATAGGIO are read. A file without such a row
                ' returns the defaults, and MostraInformazioni then reports it as an unknown type.
                blocco.CommandText = "select * from DatiModulo where dmtipo = 'MODULOSALVATAGGIO'"
                Try
                    blocco.Connection.Open()
                    lettore = blocco.ExecuteReader()
                    ' If several matching rows exist, each one overwrites the fields and the last
                    ' row read wins.
                    While lettore.Read()
                        CaricaDatiModuloSalvataggio.lingua = lettore("dmLingua").ToString()
                        CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = filesalvataggio
                        ' DirectCast needs dmSchema and dmVersione to already be boxed Integers.
                        ' Any other stored type, or a null, throws and sends control to the reset
                        ' below.
                        CaricaDatiModuloSalvataggio.schema = DirectCast(lettore("dmSchema"), Integer)
                        CaricaDatiModuloSalvataggio.software = lettore("dmSoftware").ToString()
                        CaricaDatiModuloSalvataggio.tipo = lettore("dmTipo").ToString()
                        CaricaDatiModuloSalvataggio.versione = DirectCast(lettore("dmVersione"), Integer)
                        ' The companion directory path is built only when both parts from
                        ' ScorporaFilePercorso are non-empty. It is part 2, a backslash, part 1
                        ' and the suffix "_ds". Otherwise it stays empty.
                        If ScorporaFilePercorso(filesalvataggio, 1) <> "" And ScorporaFilePercorso(filesalvataggio, 2) <> "" Then
                            CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ScorporaFilePercorso(filesalvataggio, 2) & "\" & ScorporaFilePercorso(filesalvataggio, 1) & "_ds"
                        End If
                    End While
                Catch ex As Exception
                    ' A failed open, query or cast discards any fields already copied, so a
                    ' half-read record is never returned.
                    CaricaDatiModuloSalvataggio.lingua = ""
                    CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = ""
                    CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ""
                    CaricaDatiModuloSalvataggio.schema = 0
                    CaricaDatiModuloSalvataggio.software = ""
                    CaricaDatiModuloSalvataggio.tipo = ""
                    CaricaDatiModuloSalvataggio.versione = 0
                Finally
                    ' The reader is closed before the connection, and the connection is closed
                    ' only if it actually opened. Both run on success and on failure.
                    If Not IsNothing(lettore) Then
                        lettore.Close()
                    End If
                    If blocco.Connection.State = ConnectionState.Open Then
                        blocco.Connection.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            CaricaDatiModuloSalvataggio.lingua = ""
            CaricaDatiModuloSalvataggio.percorsomodulosalvataggio = ""
            CaricaDatiModuloSalvataggio.percorsodirectorydsmodulosalvataggio = ""
            CaricaDatiModuloSalvataggio.schema = 0
            CaricaDatiModuloSalvataggio.software = ""
            CaricaDatiModuloSalvataggio.tipo = ""
            CaricaDatiModuloSalvataggio.versione = 0
        End Try
    End Function
    ''' <summary>
    ''' Returns 1 when at least one entry in Moduli has exactly the requested version, otherwise 0.
    ''' An empty collection, or an item that can't be cast to StrModuliValutativi, also gives 0.
    ''' </summary>
    Private Function VerificaDisponibilitaModuloValutativoCorrispondente(ByVal versione As Integer) As Integer
        VerificaDisponibilitaModuloValutativoCorrispondente = 0
        Try
            If Moduli.Count <> 0 Then
                For i As Integer = 0 To Moduli.Count - 1
                    Dim moduli_file As New StrModuliValutativi
                    moduli_file = CType(Moduli.Item(i), StrModuliValutativi)
                    ' The loop does not stop at the first match, so duplicate versions still give
                    ' 1.
                    If moduli_file.versione = versione Then
                        'ok
                        VerificaDisponibilitaModuloValutativoCorrispondente = 1
                    End If
                Next
            End If
        Catch ex As Exception
            VerificaDisponibilitaModuloValutativoCorrispondente = 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the full path of the chosen file, or an empty string on cancel or error. The browse
    ''' handler relies on that empty string to do nothing.
    ''' </summary>
    Private Function ApriFileVf4() As String
        ApriFileVf4 = ""
        Try
            Dim ApriFileDialog As OpenFileDialog
            ApriFileDialog = New OpenFileDialog
            With ApriFileDialog
                .Title = "Seleziona file pmn..."
                .Filter = "Files pmn (*.pmn)|*.pmn|" & "Tutti i files (*.*)|*.*"
                .FilterIndex = 0
                .RestoreDirectory = True
                ' With these checks the dialog itself refuses paths that don't exist, so a
                ' returned name pointed to a real file when it was picked.
                .CheckFileExists = True
                .CheckPathExists = True
            End With
            If ApriFileDialog.ShowDialog = DialogResult.OK Then
                ApriFileVf4 = ApriFileDialog.FileName
            End If
            ApriFileDialog.Dispose()
        Catch ex As Exception
            ApriFileVf4 = ""
        End Try
    End Function

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Closing the form is the only action, and it discards the details shown.
        Me.Close()
    End Sub
End Class
