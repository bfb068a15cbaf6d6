''' <summary>
''' A form that shows program and licence information in one list view and the installed modules in
''' another. On load it fills the information list first, then the modules list, reading values from
''' the global objects AppPreImpostazioni, AppRegistrazione, AppPersonalizzazioni, Moduli and
''' ModuloValido. Each filling method catches its own exceptions, so a failure partway through one
''' list leaves the rows added so far and still lets the other list fill. The cancel button only
''' closes the form.
''' </summary>
Public Class FrmInformazioniDSVeF

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub FrmInformazioniDSVeF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The order sets which list fills first; since each method has its own Try, this outer
            ' Try does not decide whether the second method runs.
            Me.MostraInformazioniDSVeF()
            Me.MostraInformazioniModuliValutativi()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MostraInformazioniModuliValutativi()
        'data:15.02.07
        Try
            ' ListView.Clear removes the columns as well as the items, so both columns are added
            ' again here and reloading does not duplicate them.
            Me.lsvModuliInstallati.Clear()

            ' There are two columns with empty headers: the identifier string (width 200) and the
            ' module path (width 360).
            Me.lsvModuliInstallati.Columns.Add("", 200, HorizontalAlignment.Left)

            Me.lsvModuliInstallati.Columns.Add("", 360, HorizontalAlignment.Left)

            ' The ModuloValido row and a blank separator row appear only when Moduli has entries;
            ' with Moduli empty, the list has its columns but no rows.
            If Moduli.Count <> 0 Then
                Dim linea As String
                Dim lvI As System.Windows.Forms.ListViewItem
                ' The identifier joins the fields with fixed prefixes: software "abc", versione 2,
                ' schema 3, lingua "IT", sottoversione 1 and data "x" give "ABC-V2-S3-LIT-SV1-Dx".
                linea = ModuloValido.software.ToUpper + "-V" + ModuloValido.versione.ToString + "-S" + ModuloValido.schema.ToString + "-L" + ModuloValido.lingua + "-SV" + CStr(ModuloValido.sottoversione) + "-D" + ModuloValido.data

                lvI = New System.Windows.Forms.ListViewItem(linea, 0)
                lvI.SubItems.Add(ModuloValido.percorsomodulovalutativo)
                Me.lsvModuliInstallati.Items.Add(lvI)

                Dim lvIempty As System.Windows.Forms.ListViewItem
                lvIempty = New System.Windows.Forms.ListViewItem("", 0)
                lvIempty.SubItems.Add("")
                Me.lsvModuliInstallati.Items.Add(lvIempty)
            End If

            ' Each Moduli entry gets one row, in collection order, in the same format as the
            ' ModuloValido row.
            For i As Integer = 0 To Moduli.Count - 1
                Dim STRmod As New StrModuliValutativi
                ' If an item is not a StrModuliValutativi, CType throws and the catch ends the
                ' loop, so only the rows before that item are shown.
                STRmod = CType(Moduli.Item(i), StrModuliValutativi)

                Dim linea As String
                Dim lvI As System.Windows.Forms.ListViewItem
                linea = STRmod.software.ToUpper + "-V" + STRmod.versione.ToString + "-S" + STRmod.schema.ToString + "-L" + STRmod.lingua + "-SV" + CStr(STRmod.sottoversione) + "-D" + STRmod.data

                lvI = New System.Windows.Forms.ListViewItem(linea, 0)
                lvI.SubItems.Add(STRmod.percorsomodulovalutativo)
                Me.lsvModuliInstallati.Items.Add(lvI)
            Next

        Catch ex As Exception
        End Try
    End Sub

    Private Sub MostraInformazioniDSVeF()
        'data:20.03.06
        Try
            ' Clear also drops the columns here, so both are recreated on each call.
            Me.lsvInformazioniDSVF.Clear()

            Me.lsvInformazioniDSVF.Columns.Add("", 150, HorizontalAlignment.Left)

            Me.lsvInformazioniDSVF.Columns.Add("", 400, HorizontalAlignment.Left)

            Dim swN As System.Windows.Forms.ListViewItem
            ' The match against "VF" is case-sensitive. Any other name is shown uppercased in
            ' parentheses, and perDea is appended in both cases.
            If AppPreImpostazioni.nomeSoftware = "VF" Then
                swN = New System.Windows.Forms.ListViewItem("Software", 0)

                swN.SubItems.Add("PMN" + " " + "Edizione Standard" + AppPersonalizzazioni.perDea)

            Else
                swN = New System.Windows.Forms.ListViewItem("Software", 0)

                swN.SubItems.Add("PMN" + " (" + AppPreImpostazioni.nomeSoftware.ToUpper + ")" + AppPersonalizzazioni.perDea)
            End If
            Me.lsvInformazioniDSVF.Items.Add(swN)

            Dim lingua As System.Windows.Forms.ListViewItem
            ' The language is compared case-insensitively: "IT" shows the Italian name, and any
            ' other code is shown as stored.
            If AppPreImpostazioni.linguaApplicazione.ToUpper = "IT" Then
                lingua = New System.Windows.Forms.ListViewItem("Lingua", 0)
                lingua.SubItems.Add("Italiano")
            Else
                lingua = New System.Windows.Forms.ListViewItem("Lingua", 0)
                lingua.SubItems.Add(AppPreImpostazioni.linguaApplicazione.ToString)
            End If
            Me.lsvInformazioniDSVF.Items.Add(lingua)

            'ora la versione dello schema non può essere + dello schema utilizzato dal mdv e dalla sua versione
            Dim schema As System.Windows.Forms.ListViewItem
            schema = New System.Windows.Forms.ListViewItem("Schema", 0)
            ' Shows two schema versions separated by " - ", the evaluative-modules version first
            ' and the save-modules version second.
            schema.SubItems.Add(AppPreImpostazioni.versioneSchemaModuliValutativi.ToString + " - " + AppPreImpostazioni.versioneSchemaModuliSalvataggio.ToString)
            Me.lsvInformazioniDSVF.Items.Add(schema)

            Dim strVersioneFX As String = ""

            ' Only "F", in either case, gives the full-version label. Every other value, including
            ' an empty one, gives the base label.
            Select Case UCase(AppRegistrazione.regTipologia)
                Case "F"
                    strVersioneFX = " (Versione Completa)"
                Case Else
                    strVersioneFX = " (Versione Base)"
            End Select


            Dim subversione As System.Windows.Forms.ListViewItem
            subversione = New System.Windows.Forms.ListViewItem("Versione", 0)

            subversione.SubItems.Add(AppPreImpostazioni.versioneMaggioreSoftware + "_" + Application.ProductVersion.ToString + strVersioneFX)
            Me.lsvInformazioniDSVF.Items.Add(subversione)

            Dim licenza As System.Windows.Forms.ListViewItem
            licenza = New System.Windows.Forms.ListViewItem("Licenza", 0)
            licenza.SubItems.Add(AppRegistrazione.regUtenteLicenza)
            Me.lsvInformazioniDSVF.Items.Add(licenza)

            ' A blank row separates the version and licence rows from the producer block.
            Dim lvIempty As System.Windows.Forms.ListViewItem
            lvIempty = New System.Windows.Forms.ListViewItem("", 0)
            lvIempty.SubItems.Add("")
            Me.lsvInformazioniDSVF.Items.Add(lvIempty)

            Dim autori As System.Windows.Forms.ListViewItem
            ' The producer row is followed by rows with an empty first column, so each contact
            ' line reads as a continuation of this entry.
            autori = New System.Windows.Forms.ListViewItem("Produttore", 0)
            autori.SubItems.Add("Esempio Software SpA")
            Me.lsvInformazioniDSVF.Items.Add(autori)

            Dim university1 As System.Windows.Forms.ListViewItem
            university1 = New System.Windows.Forms.ListViewItem("", 0)
            university1.SubItems.Add("Via Esempio, 1")
            Me.lsvInformazioniDSVF.Items.Add(university1)

            Dim university2 As System.Windows.Forms.ListViewItem
            university2 = New System.Windows.Forms.ListViewItem("", 0)
            university2.SubItems.Add("00000 Citta (Provincia)")
            Me.lsvInformazioniDSVF.Items.Add(university2)

            Dim university3 As System.Windows.Forms.ListViewItem
            university3 = New System.Windows.Forms.ListViewItem("", 0)
            university3.SubItems.Add("Tel. 000-0000000 Fax. 000-0000001")
            Me.lsvInformazioniDSVF.Items.Add(university3)

            Dim university4 As System.Windows.Forms.ListViewItem
            university4 = New System.Windows.Forms.ListViewItem("", 0)
            university4.SubItems.Add("Sito Web www.esempio.example")
            Me.lsvInformazioniDSVF.Items.Add(university4)

            Dim university5 As System.Windows.Forms.ListViewItem
            university5 = New System.Windows.Forms.ListViewItem("", 0)
            university5.SubItems.Add("Email info@esempio.example")
            ' This contact row is the last one added, so the list ends here.
            Me.lsvInformazioniDSVF.Items.Add(university5)

        Catch ex As Exception
        End Try
    End Sub

End Class
