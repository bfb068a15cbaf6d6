' Part of ClassMain, shared helpers for the data layer and the save-module files. DataAdapter
' RowUpdated handlers write each newly inserted row's database-generated key back into its
' DataRow. Error-state and progress-bar helpers drive the shared AppErrore and
' pbarOperazioneShared. A set of string builders produce the values that ImpostaCnnDB uses to
' decide whether to put a password into the Jet connection string. The rest creates or opens
' save-module files, either through dialogs or from command-line arguments that
' VerificaParametriDaFileManager must parse into parFileManager before
' NuovoModuloSalvataggioDaFileManager runs.
Imports System.Data.OleDb
Imports System.IO


Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared

Imports MilaNo.FrmAcore
Imports RegSw.Functions

Partial Public Class ClassMain

#Region "Metodi dei DataAdapter"

    ''' <summary>
    ''' Runs after the adapter sends each row; only for an insert that succeeded (Status Continue)
    ''' the value returned by the shared cmdGetIdentity command is written into the ftvId key
    ''' column, so the DataRow holds the key the database assigned. Updates, deletes and rows with
    ''' errors or skipped rows are left untouched.
    ''' </summary>
    Private Shared Sub daFtValutazione_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("ftvId") = cmdGetIdentity.ExecuteScalar
            ' Writing the key marks the row Modified again; AcceptChanges returns it to Unchanged
            ' so a later Update does not send the same row back to the database as an update.
            e.Row.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same insert-only key write-back as daFtValutazione_OnRowUpdate, for the ftaId column.
    ''' </summary>
    Private Shared Sub daFtAllegati_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("ftaId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, filling ftiId after a successful insert.
    ''' </summary>
    Private Shared Sub daFtImmagini_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("ftiId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, filling arvId after a successful insert.
    ''' </summary>
    Private Shared Sub daArValutazione_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("arvId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    Private Shared Sub daArImmagini_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("ariId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for dmId; rows whose update failed keep their pending state because the Status
    ''' check excludes them.
    ''' </summary>
    Private Shared Sub daDatiModulo_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("dmId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, filling norId after a successful insert.
    ''' </summary>
    Private Shared Sub daNorme_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("norId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    Private Shared Sub daRevisioni_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("revId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub


    ''' <summary>
    ''' Same pattern, filling dirId after a successful insert.
    ''' </summary>
    Private Shared Sub daDirettive_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("dirId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    Private Shared Sub daDisposizioni_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("disId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    Private Shared Sub daArCriticita_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("arcId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, filling dalId after a successful insert.
    ''' </summary>
    Private Shared Sub daDocumentiAllegati_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("dalId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, filling tdlId after a successful insert.
    ''' </summary>
    Private Shared Sub daToDo_OnRowUpdate( _
    ByVal sender As Object, _
    ByVal e As OleDbRowUpdatedEventArgs)

        If (e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert) Then
            'recupero il codice della riga appena inserita
            e.Row("tdlId") = cmdGetIdentity.ExecuteScalar
            e.Row.AcceptChanges()
        End If

    End Sub


#End Region

#Region "Metodi di gestione degli errori"

    ''' <summary>
    ''' Puts the shared AppErrore back to its no-error state: number 0 and an empty description.
    ''' </summary>
    Friend Shared Sub ResetErrore()

        AppErrore.numero = 0
        AppErrore.descrizione = ""

    End Sub

#End Region

#Region "Metodi di utilità generale"

    ''' <summary>
    ''' Advances the shared progress bar by ClassMain.incrementoPB while it is below 100; for
    ''' example a value of 90 with an increment of 10 becomes 100, and every later call takes the
    ''' Else branch and keeps it at 100. Any exception from setting the value is swallowed, so
    ''' progress updates never interrupt the caller's operation.
    ''' </summary>
    Friend Shared Sub IncrementoProgressBar()

        Try
            If pbarOperazioneShared.Value < 100 Then
                pbarOperazioneShared.Value = pbarOperazioneShared.Value + ClassMain.incrementoPB
                ' DoEvents lets the bar repaint during long synchronous work, but it also
                ' processes any other pending UI messages, including user input, in the middle of
                ' the operation.
                Application.DoEvents()
            Else
                pbarOperazioneShared.Value = 100
                Application.DoEvents()
            End If

        Catch ex As System.Exception

        End Try

    End Sub

    ''' <summary>
    ''' Forces the progress bar to 100 regardless of its current value; exceptions are swallowed as
    ''' in IncrementoProgressBar.
    ''' </summary>
    Friend Shared Sub CompletaProgressBar()

        Try
            pbarOperazioneShared.Value = 100
            Application.DoEvents()
        Catch ex As System.Exception

        End Try

    End Sub

#End Region


#Region "Metodi di gestione password per i DB"

    ''' <summary>
    ''' Returns a four-character string whose characters come from codes, each computed as the
    ''' difference of two local constants. Any exception yields an empty string.
    ''' </summary>
    Friend Shared Function DdSec(ByVal stepper As Integer) As String

        Dim PasS As String = ""
        Try

            Dim tT, sT, uT, vT, xT, zT, yT, wT, kT, pT, bT, aT As Integer
            Dim b2T, a2T, v2T, v3T, w2T As Integer
            Dim uS, vS, xS, yS, zS, [aS], bS As Integer

            yT = 109
            pT = 69
            zT = 144
            sT = 140
            bT = 99
            tT = 170
            uT = 171
            vT = 196
            aT = 201
            xT = 197
            kT = 221
            wT = 220
            b2T = 184
            a2T = 251
            v2T = 266
            v3T = 269
            w2T = 275

            uS = 98 + stepper
            vS = 104 + stepper
            xS = 120 + stepper
            yS = 101 + stepper
            zS = 105 + stepper
            [aS] = 111 + stepper
            bS = 117 + stepper

            ' Only the constants used in this expression determine the result.
            PasS = PasS & Chr(tT - 60) & Chr(uT - 70) & Chr(wT - 120) & Chr(sT - 40)

        Catch ex As System.Exception
            PasS = ""
        End Try

        Return PasS

    End Function

    ''' <summary>
    ''' Built the same way as DdSec from a different set of constants; ImpostaCnnDB passes its
    ''' result to GetHKLMKey.
    ''' </summary>
    Friend Shared Function DbSec(ByVal stepper As Integer) As String

        Dim PasS As String = ""
        Try

            Dim tT, sT, uT, vT, xT, zT, yT, wT, kT, pT, bT, aT As Integer
            Dim b2T, a2T, v2T, v3T, w2T As Integer
            Dim uS, vS, xS, yS, zS, [aS], bS As Integer

            yT = 109
            pT = 69
            zT = 144
            sT = 140
            bT = 162
            tT = 170
            uT = 171
            vT = 196
            aT = 205
            xT = 197
            kT = 221
            wT = 220
            b2T = 184
            a2T = 251
            v2T = 248
            v3T = 269
            w2T = 275

            uS = 98 + stepper
            vS = 104 + stepper
            xS = 120 + stepper
            yS = 101 + stepper
            zS = 105 + stepper
            [aS] = 111 + stepper
            bS = 117 + stepper

            ' Four characters, each code being a local constant minus a fixed offset.
            PasS = PasS & Chr(wT - 120) & Chr(v2T - 150) & Chr(aT - 90) & Chr(bT - 50)


        Catch ex As System.Exception
            PasS = ""
        End Try

        Return PasS

    End Function

    ''' <summary>
    ''' Builds the longer string that ImpostaCnnDB inserts as the database password: fourteen
    ''' characters computed as constant-minus-offset codes, followed by the literal suffix "/4". On
    ''' any exception it returns an empty string.
    ''' </summary>
    Friend Shared Function CnSec(ByVal stepper As Integer) As String

        Dim PasS As String = ""
        Try

            Dim sT, uT, vT, yT, wT, kT, pT, bT, aT As Integer
            Dim b2T, a2T, y2T, v2T, w2T As Integer
            Dim uS, vS, xS, zS, yS, [aS], bS As Integer

            sT = 156
            bT = 99
            vT = 165
            uT = 171
            wT = 196
            aT = 201
            yT = 197
            kT = 207
            pT = 236
            b2T = 184
            a2T = 258
            y2T = 266
            v2T = 269
            w2T = 275

            uS = 98 + stepper
            vS = 104 + stepper
            xS = 120 + stepper
            zS = 101 + stepper
            yS = 105 + stepper
            [aS] = 111 + stepper
            bS = 117 + stepper

            PasS = PasS & Chr(a2T - 140) & Chr(vT - 60) & Chr(kT - 110) & Chr(v2T - 160) & Chr(yT - 100) & Chr(y2T - 150) & Chr(pT - 120) & Chr(uT - 70) & Chr(aT - 90) & Chr(wT - 80) & Chr(sT - 40) & Chr(w2T - 170) & Chr(bT - 50) & Chr(b2T - 130) & "/4"

        Catch ex As System.Exception
            PasS = ""
        End Try

        Return PasS

    End Function

    ''' <summary>
    ''' Returns the connection string to use for the database. Unless GetHKLMKey(DbSec(2009))
    ''' returns exactly "1", the empty password clause is replaced by one carrying CnSec(2009); when
    ''' the value is "1" the string is returned unchanged.
    ''' </summary>
    Friend Shared Function ImpostaCnnDB(ByVal cnn As String) As String

        Dim cnnNuova As String = cnn
        Try
            ' Replace matches only the exact text ";Jet OLEDB:Database Password=;" with both
            ' semicolons, so a connection string that lacks this clause, already has a password,
            ' or ends the clause without a trailing semicolon comes back unchanged.
            If (GetHKLMKey(DbSec(2009)) <> "1") Then
                'in questo caso utilizzo la password per aprire il db
                cnnNuova = cnn.Replace(";Jet OLEDB:Database Password=;", ";Jet OLEDB:Database Password=" & CnSec(2009) & ";")
            End If
        Catch ex As Exception
            ' On any failure the caller gets the original string.
            cnnNuova = cnn
        End Try

        Return cnnNuova

    End Function


#End Region

#Region "Metodi per gestire i moduli di salvataggio"

    ''' <summary>
    ''' Asks the user for a new file name, copies the empty save-module template there, creates its
    ''' DataSet folder and inserts the module data. Returns the chosen path, or an empty string when
    ''' the dialog is cancelled, the copy does not produce the file, or an exception occurs.
    ''' </summary>
    Friend Shared Function NuovoModuloSalvataggio() As String

        Dim fileSalvataggio As String = ""
        Try

            Dim frmNewFile As New SaveFileDialog
            frmNewFile.Title = "Nuovo file..."
            frmNewFile.Filter = "Files PMN (*.pmn)|*.pmn|Tutti i files (*.*)|*.*"
            frmNewFile.FilterIndex = 0
            frmNewFile.RestoreDirectory = True
            frmNewFile.CheckFileExists = False
            frmNewFile.CheckPathExists = True
            frmNewFile.OverwritePrompt = True
            frmNewFile.ValidateNames = True

            If frmNewFile.ShowDialog() = DialogResult.OK Then

                fileSalvataggio = frmNewFile.FileName
                'copio il modulo salvataggio vuoto con il nome prescelto

                System.IO.File.Copy(ClassMain.ModuloValido.percorsomodulosalvataggiovuoto, fileSalvataggio, True)
                ' The path is treated as valid only if the copied file is actually present;
                ' otherwise the folder and data steps are skipped and an empty string is returned.
                If Not System.IO.File.Exists(fileSalvataggio) Then
                    fileSalvataggio = ""
                Else
                    'creo anche la cartella DataSet relativa al nuovo modulo salvataggio
                    ClassMain.CreaCartellaDS(fileSalvataggio)
                    InserisciDatiModuloSalvataggio(fileSalvataggio)
                End If

            End If
            frmNewFile.Dispose()

        Catch ex As System.Exception
            fileSalvataggio = ""
        End Try

        Return fileSalvataggio

    End Function

    ''' <summary>
    ''' Non-interactive counterpart of NuovoModuloSalvataggio: it runs only when
    ''' parFileManager.pfmAzione equals 1 and takes the target path from pfmPercorsoCompleto, which
    ''' VerificaParametriDaFileManager fills from the command line. Returns the path, or an empty
    ''' string otherwise or on failure.
    ''' </summary>
    Friend Shared Function NuovoModuloSalvataggioDaFileManager() As String
        Dim fileSalvataggio As String = ""

        Try

            If ClassMain.parFileManager.pfmAzione = 1 Then

                fileSalvataggio = ClassMain.parFileManager.pfmPercorsoCompleto
                System.IO.File.Copy(ClassMain.ModuloValido.percorsomodulosalvataggiovuoto, fileSalvataggio, True)
                If Not System.IO.File.Exists(fileSalvataggio) Then
                    fileSalvataggio = ""
                Else
                    'creo anche la cartella DataSet relativa al nuovo modulo salvataggio
                    ClassMain.CreaCartellaDS(fileSalvataggio)
                    InserisciDatiModuloSalvataggio(fileSalvataggio)
                End If

            End If


        Catch ex As Exception
            fileSalvataggio = ""
        End Try

        Return fileSalvataggio

    End Function

    ''' <summary>
    ''' Parses exactly three command-line arguments in order: -c followed by the full path of a file
    ''' that must not exist yet, -t followed by a type G, C or M (case-insensitive through UCase),
    ''' and -d followed by a description. Each check runs only if the previous ones passed. For
    ''' example "-cnew.pmn" "-tg" "-dTest" gives path "new.pmn", type "G", description "Test" and
    ''' action nuovoModuloSalvataggio.
    ''' </summary>
    Friend Shared Sub VerificaParametriDaFileManager(ByVal args() As String)

        Dim parametri As Boolean = True
        Try

            If parametri Then
                If args.Length <> 3 Then
                    parametri = False
                End If
            End If

            If parametri Then
                If args(0).StartsWith("-c") And args(0).Length > 2 Then
                    parFileManager.pfmPercorsoCompleto = args(0).Substring(2, args(0).Length - 2)
                    ' An existing target file rejects the whole set, so the file-manager path
                    ' never overwrites a file.
                    If System.IO.File.Exists(parFileManager.pfmPercorsoCompleto) Then
                        parametri = False
                        parFileManager.pfmPercorsoCompleto = ""
                    End If
                Else
                    parametri = False
                End If
            End If

            If parametri Then
                If args(1).StartsWith("-t") And args(1).Length > 2 Then
                    parFileManager.pfmTipologia = UCase(args(1).Substring(2, args(1).Length - 2))
                    Dim ipot As Boolean = False
                    If parFileManager.pfmTipologia = "G" Then ipot = True
                    If parFileManager.pfmTipologia = "C" Then ipot = True
                    If parFileManager.pfmTipologia = "M" Then ipot = True
                    If Not ipot Then
                        parametri = False
                    End If
                Else
                    parametri = False
                End If
            End If

            If parametri Then
                ' The length test here is > 1 rather than > 2, so a bare "-d" is accepted and
                ' gives an empty description.
                If args(2).StartsWith("-d") And args(2).Length > 1 Then
                    parFileManager.pfmDescrizione = args(2).Substring(2, args(2).Length - 2)
                Else
                    parametri = False
                End If
            End If

            If parametri Then
                parFileManager.pfmAzione = Costanti.Azioni.nuovoModuloSalvataggio
            Else
                parFileManager.pfmAzione = Costanti.Azioni.noAzione
                parFileManager.pfmPercorsoCompleto = ""
                parFileManager.pfmTipologia = ""
                parFileManager.pfmDescrizione = ""

            End If


        Catch ex As Exception
            ' A missing args array or any other exception leaves the same cleared state as a
            ' rejection.
            parFileManager.pfmAzione = Costanti.Azioni.noAzione
            parFileManager.pfmPercorsoCompleto = ""
            parFileManager.pfmTipologia = ""
            parFileManager.pfmDescrizione = ""

        End Try

    End Sub

    ''' <summary>
    ''' Creates the "_ds" folder beside a save-module file, only when the preference equals
    ''' Costanti.CreaAuto.creaCartellaDS, the path is non-empty and the file exists. The folder path
    ''' joins ScorporaFilePercorso part 2, a backslash, and part 1 followed by "_ds". Returns True
    ''' only if this call created the folder; a folder that already exists, a skipped case or an
    ''' exception all return False.
    ''' </summary>
    Friend Shared Function CreaCartellaDS(ByVal fileSalvataggio As String) As Boolean
        Dim opca As Boolean = False

        Try

            If ClassMain.AppPreferenze.creaCartellaDS = Costanti.CreaAuto.creaCartellaDS Then
                If fileSalvataggio <> "" Then
                    If System.IO.File.Exists(fileSalvataggio) Then
                        Dim opDirectoryDS As String = ScorporaFilePercorso(fileSalvataggio, 2) & "\" & ScorporaFilePercorso(fileSalvataggio, 1) & "_ds"
                        If Not System.IO.Directory.Exists(opDirectoryDS) Then
                            'creo la cartella DS relativa al file di salvataggio aperto
                            System.IO.Directory.CreateDirectory(opDirectoryDS)
                            If Not System.IO.Directory.Exists(opDirectoryDS) Then
                                opca = False
                            Else
                                opca = True
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            opca = False
        End Try

        Return opca
    End Function

    ''' <summary>
    ''' Shows an open dialog that accepts only existing files and returns the chosen path, or an
    ''' empty string when cancelled or on an exception.
    ''' </summary>
    Friend Shared Function ApriModuloSalvataggio() As String

        Dim fileSalvataggio As String = ""

        Try

            Dim frmNewFile As New OpenFileDialog
            frmNewFile.Title = "Apri file..."
            frmNewFile.Filter = "Files PMN (*.pmn)|*.pmn|Tutti i files (*.*)|*.*"
            frmNewFile.FilterIndex = 0
            frmNewFile.RestoreDirectory = True
            frmNewFile.CheckFileExists = True
            frmNewFile.CheckPathExists = True

            If frmNewFile.ShowDialog() = DialogResult.OK Then

                fileSalvataggio = frmNewFile.FileName

            End If
            frmNewFile.Dispose()



        Catch ex As System.Exception
            fileSalvataggio = ""
        End Try

        Return fileSalvataggio

    End Function

    ''' <summary>
    ''' Clears the shared file-to-open name and every field of infofiledaaprire to empty strings and
    ''' zero numbers.
    ''' </summary>
    Friend Shared Sub ResetFileDaAprire()
        filedaaprire = ""
        infofiledaaprire.lingua = ""
        infofiledaaprire.percorsomodulosalvataggio = ""
        infofiledaaprire.percorsodirectorydsmodulosalvataggio = ""
        infofiledaaprire.schema = 0
        infofiledaaprire.software = ""
        infofiledaaprire.tipo = ""
        infofiledaaprire.versione = 0
    End Sub

    ''' <summary>
    ''' Clears every field of infomodulovalutativodaaprire to empty strings and zero numbers,
    ''' including sottoversione.
    ''' </summary>
    Friend Shared Sub ResetInfoModuloValutativoDaAprire()
        infomodulovalutativodaaprire.data = ""
        infomodulovalutativodaaprire.lingua = ""
        infomodulovalutativodaaprire.note = ""
        infomodulovalutativodaaprire.percorsomodulosalvataggiovuoto = ""
        infomodulovalutativodaaprire.percorsomodulovalutativo = ""
        infomodulovalutativodaaprire.schema = 0
        infomodulovalutativodaaprire.software = ""
        infomodulovalutativodaaprire.tipo = ""
        infomodulovalutativodaaprire.versione = 0
        infomodulovalutativodaaprire.sottoversione = 0
    End Sub

#End Region


End Class
