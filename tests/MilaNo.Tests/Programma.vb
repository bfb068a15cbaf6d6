Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as ClassMain.main joins it, once for all the tests, on one thread with a message loop,
''' and lets a test run steps there, answer the dialogs and message boxes they open, and click tools.
''' </summary>
Friend Module Programma
    Private host As Form
    Private finestraMain As frmMain

    ''' <summary>The main window after main's loading steps, with no document open.</summary>
    Friend ReadOnly Property Finestra As frmMain
        Get
            If host Is Nothing Then Parti()
            Return finestraMain
        End Get
    End Property

    Private Sub Parti()
        Dim pronto As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                host = New Form
                                Dim h = host.Handle
                                pronto.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        pronto.WaitOne()
        Esegui(Sub()
                   ' main's steps, splash aside
                   Passo("Inizializzazione")
                   Passo("SetDefault")
                   CaricaPersonalizzazioni()
                   ImpostazioniRegistrazioneSoftware()
                   AppErrore.numero = 0
                   Passo("CaricaModuliValutativi")
                   AppPreferenze.showTooltip = 0
                   finestraMain = New frmMain
                   refMainForm = finestraMain
                   CreaTabellaCodificaXML()
                   CaricaDocumentazione()
                   AssegnaDefaultFontColore()
                   ImpostaPreferenzaFormMain()
                   finestraMain.Show()
               End Sub)
    End Sub

    ''' <summary>Calls one of ClassMain's private steps.</summary>
    Friend Sub Passo(nome As String)
        GetType(ClassMain).GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub

    ''' <summary>Runs a step on the program's thread and waits for it.</summary>
    Friend Sub Esegui(a As Action)
        Esegui(Function()
                   a()
                   Return True
               End Function)
    End Sub

    ''' <summary>As Esegui, with the step's result.</summary>
    Friend Function Esegui(Of T)(f As Func(Of T)) As T
        If host Is Nothing Then Parti()
        Dim r As IAsyncResult = host.BeginInvoke(f)
        Attesa(r)
        Return DirectCast(host.EndInvoke(r), T)
    End Function

    ' A step still waiting after a minute fails, naming the windows left open.
    Private Sub Attesa(r As IAsyncResult)
        If r.AsyncWaitHandle.WaitOne(60000) Then Return
        Dim tipo As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        Throw New TimeoutException("Finestre aperte: " & String.Join(" | ", Application.OpenForms.Cast(Of Form)().Select(Function(x) x.GetType().Name & " " & If(tipo.IsInstanceOfType(x), CStr(tipo.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(x)), x.Text))))
    End Sub

    ''' <summary>Starts a step that opens a modal window; Fine waits for its end.</summary>
    Friend Function Avvia(a As Action) As IAsyncResult
        If host Is Nothing Then Parti()
        Return host.BeginInvoke(a)
    End Function

    Friend Sub Fine(r As IAsyncResult)
        Attesa(r)
        host.EndInvoke(r)
    End Sub

    ''' <summary>Waits until a shown window of type T is open, and gives it back.</summary>
    Friend Function Attendi(Of T As Form)() As T
        For i As Integer = 1 To 400
            Dim f As T = Esegui(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible))
            If f IsNot Nothing Then Return f
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("Nessuna finestra " & GetType(T).Name)
    End Function

    ''' <summary>Answers the open message box with the button of that result and gives back its text.</summary>
    Friend Function Rispondi(Optional risposta As DialogResult = DialogResult.OK) As String
        Dim tipo As Type = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        For i As Integer = 1 To 400
            Dim testo As String = Esegui(Function()
                                             Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) tipo.IsInstanceOfType(x) AndAlso x.Visible)
                                             If f Is Nothing Then Return Nothing
                                             Dim pulsanti = DirectCast(tipo.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
                                             pulsanti.First(Function(b) b IsNot Nothing AndAlso (b.DialogResult = risposta OrElse b.Text.Replace("&", "") = risposta.ToString())).PerformClick()
                                             Return CStr(tipo.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                         End Function)
            If testo IsNot Nothing Then Return testo
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("Nessun messaggio")
    End Function

    ''' <summary>Answers the open file dialog with that path (Nothing cancels it).</summary>
    Friend Sub RispondiFile(percorso As String)
        Dim tipo As Type = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)
        Dim campo = Function(o As Object, t As Type, n As String) t.GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
        For i As Integer = 1 To 400
            Dim fatto As Boolean = Esegui(Function()
                                              Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) tipo.IsInstanceOfType(x) AndAlso x.Visible)
                                              If f Is Nothing Then Return False
                                              Dim dlg As Object = campo(f, tipo, "owner")
                                              If percorso Is Nothing Then
                                                  DirectCast(campo(dlg, GetType(FileDialog), "cancelButton"), Button).PerformClick()
                                              Else
                                                  DirectCast(campo(dlg, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = percorso
                                                  DirectCast(campo(dlg, GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                                              End If
                                              Return True
                                          End Function)
            If fatto Then Return
            Thread.Sleep(50)
        Next
        Throw New TimeoutException("Nessuna finestra di scelta file")
    End Sub

    ''' <summary>Makes a new document from the shipped module through File > Nuovo, as a user does, and gives its path.</summary>
    Friend Function NuovoDocumento(Optional nome As String = "prova.pmn") As String
        Dim percorso As String = Path.Combine(Cartella(), nome)
        Dim r As IAsyncResult = Clic("mnuNuovo")
        RispondiFile(percorso)
        Fine(r)
        Return percorso
    End Function

    ''' <summary>Clicks the main window's menu entry or toolbar button of that tool key, as a user does.</summary>
    Friend Function Clic(key As String) As IAsyncResult
        Return Avvia(Sub() Voci(finestraMain.Controls.OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)())).First(Function(v) v.Name = key).PerformClick())
    End Function

    Private Function Voci(elenco As IEnumerable(Of ToolStripItem)) As IEnumerable(Of ToolStripItem)
        Return elenco.Concat(elenco.OfType(Of ToolStripDropDownItem)().SelectMany(Function(d) Voci(d.DropDownItems.Cast(Of ToolStripItem)())))
    End Function

    ''' <summary>A new scratch folder for a test's files.</summary>
    Friend Function Cartella() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "milano-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Clicks that tab's header on the window, after the row's arrows where the header is out of sight, and checks
    ''' that its tab opens and that every control on its page lies inside what the window shows of the page.
    ''' </summary>
    Friend Sub Scheda(finestra As Form, schede As Infragistics.Win.UltraWinTabControl.UltraTabControl, indice As Integer)
        Dim t As Infragistics.Win.UltraWinTabControl.UltraTab = schede.Tabs(indice)
        Dim campo = Function(o As Object, n As String) DirectCast(o.GetType().GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o), Control)
        Dim intestazione As Control = campo(t, "Button")
        Dim striscia As Control = campo(schede, "strip")
        For i As Integer = 1 To schede.Tabs.Count
            Dim x As Integer = intestazione.PointToScreen(New Point(intestazione.Width \ 2, 0)).X
            Dim vista As Rectangle = striscia.RectangleToScreen(striscia.ClientRectangle)
            If x >= vista.Left AndAlso x < vista.Right Then Exit For
            Clicca(finestra, campo(schede, If(x < vista.Left, "indietro", "avanti")))
        Next
        Clicca(finestra, intestazione)
        Assert.True(t.Selected)
        Dim pagina As Rectangle = t.TabPage.RectangleToScreen(t.TabPage.ClientRectangle)
        Dim c As Control = t.TabPage
        Do While c.Parent IsNot Nothing
            c = c.Parent
            pagina.Intersect(c.RectangleToScreen(c.ClientRectangle))
        Loop
        Dim coda As New Queue(Of Control)(t.TabPage.Controls.Cast(Of Control)())
        Do While coda.Count > 0
            c = coda.Dequeue()
            If Not c.Visible Then Continue Do
            Assert.True(pagina.Contains(c.Parent.RectangleToScreen(c.Bounds)), t.Text & ": " & c.Name)
            For Each figlio As Control In c.Controls
                coda.Enqueue(figlio)
            Next
        Loop
    End Sub

    ''' <summary>Clicks the middle of the control on the window: what shows there must be that control.</summary>
    Friend Sub Clicca(finestra As Form, controllo As Control)
        Dim punto As Point = controllo.PointToScreen(New Point(controllo.Width \ 2, controllo.Height \ 2))
        Dim c As Control = finestra
        Assert.True(finestra.ClientRectangle.Contains(finestra.PointToClient(punto)))
        Do
            Dim figlio As Control = c.GetChildAtPoint(c.PointToClient(punto), GetChildAtPointSkip.Invisible)
            If figlio Is Nothing Then Exit Do
            c = figlio
        Loop
        Assert.Same(controllo, c)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module
