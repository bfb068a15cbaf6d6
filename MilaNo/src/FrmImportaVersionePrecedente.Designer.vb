<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportaVersionePrecedente
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnFine As System.Windows.Forms.Button
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents utcImportazioneVersionePrecedente As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelUno As System.Windows.Forms.Panel
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelDue As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnSfogliaFileSalvataggio As System.Windows.Forms.Button
    Friend WithEvents PanelQuattro As System.Windows.Forms.Panel
    Friend WithEvents txtFileSalvataggio As System.Windows.Forms.TextBox
    Friend WithEvents btnAnnullaOperazione As System.Windows.Forms.Button
    Friend WithEvents rdbSezioneUnoDaFascicolo As System.Windows.Forms.RadioButton
    Friend WithEvents btnAvviaOperazione As System.Windows.Forms.Button
    Friend WithEvents rdbSezioneUnoDaAnalsi As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarOperazione As System.Windows.Forms.ProgressBar
    Friend WithEvents lblRiepilogo As System.Windows.Forms.Label
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelTre As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnSfogliaFileAnalisi As System.Windows.Forms.Button
    Friend WithEvents txtFileAnalisi As System.Windows.Forms.TextBox
    Friend WithEvents btnSfogliaFileFascicolo As System.Windows.Forms.Button
    Friend WithEvents txtFileFascicolo As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmImportaVersionePrecedente))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelUno = New System.Windows.Forms.Panel
        Me.btnSfogliaFileAnalisi = New System.Windows.Forms.Button
        Me.txtFileAnalisi = New System.Windows.Forms.TextBox
        Me.lblFile = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelDue = New System.Windows.Forms.Panel
        Me.btnSfogliaFileFascicolo = New System.Windows.Forms.Button
        Me.txtFileFascicolo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSfogliaFileSalvataggio = New System.Windows.Forms.Button
        Me.txtFileSalvataggio = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelTre = New System.Windows.Forms.Panel
        Me.rdbSezioneUnoDaAnalsi = New System.Windows.Forms.RadioButton
        Me.rdbSezioneUnoDaFascicolo = New System.Windows.Forms.RadioButton
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelQuattro = New System.Windows.Forms.Panel
        Me.btnAnnullaOperazione = New System.Windows.Forms.Button
        Me.btnAvviaOperazione = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.ProgressBarOperazione = New System.Windows.Forms.ProgressBar
        Me.lblRiepilogo = New System.Windows.Forms.Label
        Me.txtLog = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnFine = New System.Windows.Forms.Button
        Me.btnIndietro = New System.Windows.Forms.Button
        Me.btnAvanti = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.utcImportazioneVersionePrecedente = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelUno.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.PanelDue.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.PanelTre.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.PanelQuattro.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.utcImportazioneVersionePrecedente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcImportazioneVersionePrecedente.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelUno)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelUno
        '
        Me.PanelUno.Controls.Add(Me.btnSfogliaFileAnalisi)
        Me.PanelUno.Controls.Add(Me.txtFileAnalisi)
        Me.PanelUno.Controls.Add(Me.lblFile)
        Me.PanelUno.Controls.Add(Me.TextBox1)
        Me.PanelUno.Controls.Add(Me.Label1)
        Me.PanelUno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUno.Location = New System.Drawing.Point(0, 0)
        Me.PanelUno.Name = "PanelUno"
        Me.PanelUno.Size = New System.Drawing.Size(588, 292)
        Me.PanelUno.TabIndex = 0
        '
        'btnSfogliaFileAnalisi
        '
        Me.btnSfogliaFileAnalisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSfogliaFileAnalisi.Location = New System.Drawing.Point(496, 88)
        Me.btnSfogliaFileAnalisi.Name = "btnSfogliaFileAnalisi"
        Me.btnSfogliaFileAnalisi.Size = New System.Drawing.Size(75, 24)
        Me.btnSfogliaFileAnalisi.TabIndex = 2
        Me.btnSfogliaFileAnalisi.Text = "Sfoglia..."
        '
        'txtFileAnalisi
        '
        Me.txtFileAnalisi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileAnalisi.Location = New System.Drawing.Point(8, 88)
        Me.txtFileAnalisi.Name = "txtFileAnalisi"
        Me.txtFileAnalisi.Size = New System.Drawing.Size(472, 20)
        Me.txtFileAnalisi.TabIndex = 1
        Me.txtFileAnalisi.Text = ""
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(8, 72)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(144, 16)
        Me.lblFile.TabIndex = 14
        Me.lblFile.Text = "File Analisi dei Rischi:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(8, 144)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(568, 128)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "Per importare i dati delle analisi dei rischi create con la versione precedente " & _
            "del software Branotix 2.0 è necessario generare il file arx tramite l'utility di Es" & _
            "portazione Analisi dei rischi." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L'utility Esportazione Analisi de" & _
            "i rischi per funzionare correttamente deve essere eseguita in un pc in cui è ins" & _
            "tallata la versione di Branotix 2.0."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(568, 32)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Selezionare il file dell'Analisi dei Rischi da importare"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.PanelDue)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(588, 292)
        '
        'PanelDue
        '
        Me.PanelDue.Controls.Add(Me.btnSfogliaFileFascicolo)
        Me.PanelDue.Controls.Add(Me.txtFileFascicolo)
        Me.PanelDue.Controls.Add(Me.Label6)
        Me.PanelDue.Controls.Add(Me.TextBox2)
        Me.PanelDue.Controls.Add(Me.Label2)
        Me.PanelDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDue.Location = New System.Drawing.Point(0, 0)
        Me.PanelDue.Name = "PanelDue"
        Me.PanelDue.Size = New System.Drawing.Size(588, 292)
        Me.PanelDue.TabIndex = 0
        '
        'btnSfogliaFileFascicolo
        '
        Me.btnSfogliaFileFascicolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSfogliaFileFascicolo.Location = New System.Drawing.Point(496, 88)
        Me.btnSfogliaFileFascicolo.Name = "btnSfogliaFileFascicolo"
        Me.btnSfogliaFileFascicolo.Size = New System.Drawing.Size(75, 24)
        Me.btnSfogliaFileFascicolo.TabIndex = 2
        Me.btnSfogliaFileFascicolo.Text = "Sfoglia..."
        '
        'txtFileFascicolo
        '
        Me.txtFileFascicolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileFascicolo.Location = New System.Drawing.Point(8, 88)
        Me.txtFileFascicolo.Name = "txtFileFascicolo"
        Me.txtFileFascicolo.Size = New System.Drawing.Size(472, 20)
        Me.txtFileFascicolo.TabIndex = 1
        Me.txtFileFascicolo.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "File Fascicolo Tecnico:"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(8, 144)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(568, 128)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = "Per importare i dati dei fascicoli tecnici create con la versione precedente del " & _
            "software Fast 2.0 è necessario generare il file ftx tramite l'utility di Esportaz" & _
            "ione Fascicolo Tecnico." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L'utility Esportazione Fascicolo Tecni" & _
            "co per funzionare correttamente deve essere eseguita in un pc in cui è installata" & _
            " la versione di Fast 2.0."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(568, 32)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Selezionare il file del Fascicolo Tecnico da importare"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(588, 292)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSfogliaFileSalvataggio)
        Me.Panel1.Controls.Add(Me.txtFileSalvataggio)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(588, 292)
        Me.Panel1.TabIndex = 1
        '
        'btnSfogliaFileSalvataggio
        '
        Me.btnSfogliaFileSalvataggio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSfogliaFileSalvataggio.Location = New System.Drawing.Point(496, 88)
        Me.btnSfogliaFileSalvataggio.Name = "btnSfogliaFileSalvataggio"
        Me.btnSfogliaFileSalvataggio.Size = New System.Drawing.Size(75, 24)
        Me.btnSfogliaFileSalvataggio.TabIndex = 2
        Me.btnSfogliaFileSalvataggio.Text = "Sfoglia..."
        '
        'txtFileSalvataggio
        '
        Me.txtFileSalvataggio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileSalvataggio.Location = New System.Drawing.Point(8, 88)
        Me.txtFileSalvataggio.Name = "txtFileSalvataggio"
        Me.txtFileSalvataggio.Size = New System.Drawing.Size(472, 20)
        Me.txtFileSalvataggio.TabIndex = 1
        Me.txtFileSalvataggio.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "File da salvare:"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.Location = New System.Drawing.Point(8, 144)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Size = New System.Drawing.Size(568, 128)
        Me.TextBox5.TabIndex = 3
        Me.TextBox5.Text = "Selezionare il file di destinazione in cui verranno importate le informazione dai " & _
            "files dell'Analisi dei Rischi e del Fascicolo Tecnico selezionati."
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(568, 32)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Selezionare il file da salvare"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.PanelTre)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(588, 292)
        '
        'PanelTre
        '
        Me.PanelTre.Controls.Add(Me.rdbSezioneUnoDaAnalsi)
        Me.PanelTre.Controls.Add(Me.rdbSezioneUnoDaFascicolo)
        Me.PanelTre.Controls.Add(Me.TextBox3)
        Me.PanelTre.Controls.Add(Me.Label3)
        Me.PanelTre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTre.Location = New System.Drawing.Point(0, 0)
        Me.PanelTre.Name = "PanelTre"
        Me.PanelTre.Size = New System.Drawing.Size(588, 292)
        Me.PanelTre.TabIndex = 1
        '
        'rdbSezioneUnoDaAnalsi
        '
        Me.rdbSezioneUnoDaAnalsi.Location = New System.Drawing.Point(16, 64)
        Me.rdbSezioneUnoDaAnalsi.Name = "rdbSezioneUnoDaAnalsi"
        Me.rdbSezioneUnoDaAnalsi.Size = New System.Drawing.Size(440, 24)
        Me.rdbSezioneUnoDaAnalsi.TabIndex = 10
        Me.rdbSezioneUnoDaAnalsi.Text = "Importa i dati della Sezione 1 dall'Analisi dei rischi"
        '
        'rdbSezioneUnoDaFascicolo
        '
        Me.rdbSezioneUnoDaFascicolo.Location = New System.Drawing.Point(16, 96)
        Me.rdbSezioneUnoDaFascicolo.Name = "rdbSezioneUnoDaFascicolo"
        Me.rdbSezioneUnoDaFascicolo.Size = New System.Drawing.Size(440, 24)
        Me.rdbSezioneUnoDaFascicolo.TabIndex = 9
        Me.rdbSezioneUnoDaFascicolo.Text = "Importa i dati della Sezione 1 dal Fascicolo Tecnico"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(8, 144)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox3.Size = New System.Drawing.Size(568, 128)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "Specificare se i dati della Sezione 1 devono essere caricati dal file dell'Analisi" & _
            " dei Rischi o dal Fascicolo Tecnico."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(568, 32)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Opzioni Importazione Versione Precedente"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.PanelQuattro)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(588, 292)
        '
        'PanelQuattro
        '
        Me.PanelQuattro.Controls.Add(Me.btnAnnullaOperazione)
        Me.PanelQuattro.Controls.Add(Me.btnAvviaOperazione)
        Me.PanelQuattro.Controls.Add(Me.Label5)
        Me.PanelQuattro.Controls.Add(Me.ProgressBarOperazione)
        Me.PanelQuattro.Controls.Add(Me.lblRiepilogo)
        Me.PanelQuattro.Controls.Add(Me.txtLog)
        Me.PanelQuattro.Controls.Add(Me.Label4)
        Me.PanelQuattro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelQuattro.Location = New System.Drawing.Point(0, 0)
        Me.PanelQuattro.Name = "PanelQuattro"
        Me.PanelQuattro.Size = New System.Drawing.Size(588, 292)
        Me.PanelQuattro.TabIndex = 2
        '
        'btnAnnullaOperazione
        '
        Me.btnAnnullaOperazione.Location = New System.Drawing.Point(496, 160)
        Me.btnAnnullaOperazione.Name = "btnAnnullaOperazione"
        Me.btnAnnullaOperazione.TabIndex = 2
        Me.btnAnnullaOperazione.Text = "Annulla"
        '
        'btnAvviaOperazione
        '
        Me.btnAvviaOperazione.Location = New System.Drawing.Point(400, 160)
        Me.btnAvviaOperazione.Name = "btnAvviaOperazione"
        Me.btnAvviaOperazione.TabIndex = 1
        Me.btnAvviaOperazione.Text = "Avvia"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 23)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Importazione Versione Precedente:"
        '
        'ProgressBarOperazione
        '
        Me.ProgressBarOperazione.Location = New System.Drawing.Point(8, 160)
        Me.ProgressBarOperazione.Name = "ProgressBarOperazione"
        Me.ProgressBarOperazione.Size = New System.Drawing.Size(376, 23)
        Me.ProgressBarOperazione.TabIndex = 12
        '
        'lblRiepilogo
        '
        Me.lblRiepilogo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRiepilogo.Location = New System.Drawing.Point(8, 48)
        Me.lblRiepilogo.Name = "lblRiepilogo"
        Me.lblRiepilogo.Size = New System.Drawing.Size(568, 80)
        Me.lblRiepilogo.TabIndex = 11
        Me.lblRiepilogo.Text = "Riepilogo"
        '
        'txtLog
        '
        Me.txtLog.BackColor = System.Drawing.Color.White
        Me.txtLog.Location = New System.Drawing.Point(8, 192)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(568, 80)
        Me.txtLog.TabIndex = 10
        Me.txtLog.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(568, 32)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Riepilogo / Importazione Versione Precedente"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnFine)
        Me.PanelBottom.Controls.Add(Me.btnIndietro)
        Me.PanelBottom.Controls.Add(Me.btnAvanti)
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 7
        '
        'btnFine
        '
        Me.btnFine.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFine.Location = New System.Drawing.Point(488, 16)
        Me.btnFine.Name = "btnFine"
        Me.btnFine.Size = New System.Drawing.Size(88, 24)
        Me.btnFine.TabIndex = 4
        Me.btnFine.Text = "Fine"
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIndietro.Location = New System.Drawing.Point(280, 16)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(88, 24)
        Me.btnIndietro.TabIndex = 2
        Me.btnIndietro.Text = "Indietro"
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAvanti.Location = New System.Drawing.Point(384, 16)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(88, 24)
        Me.btnAvanti.TabIndex = 3
        Me.btnAvanti.Text = "Avanti"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(176, 16)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Annulla"
        '
        'utcImportazioneVersionePrecedente
        '
        Me.utcImportazioneVersionePrecedente.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcImportazioneVersionePrecedente.Controls.Add(Me.UltraTabPageControl1)
        Me.utcImportazioneVersionePrecedente.Controls.Add(Me.UltraTabPageControl2)
        Me.utcImportazioneVersionePrecedente.Controls.Add(Me.UltraTabPageControl4)
        Me.utcImportazioneVersionePrecedente.Controls.Add(Me.UltraTabPageControl3)
        Me.utcImportazioneVersionePrecedente.Controls.Add(Me.UltraTabPageControl5)
        Me.utcImportazioneVersionePrecedente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcImportazioneVersionePrecedente.Location = New System.Drawing.Point(0, 0)
        Me.utcImportazioneVersionePrecedente.Name = "utcImportazioneVersionePrecedente"
        Me.utcImportazioneVersionePrecedente.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcImportazioneVersionePrecedente.Size = New System.Drawing.Size(592, 318)
        Me.utcImportazioneVersionePrecedente.TabIndex = 6
        UltraTab1.Key = "uno"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Importazione Versione Precedente"
        UltraTab2.Key = "due"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Importazione Versione Precedente"
        UltraTab3.Key = "tre"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Importazione Versione Precedente"
        UltraTab4.Key = "quattro"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Importazione Versione Precedente"
        UltraTab5.Key = "cinque"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Importazione Versione Precedente"
        Me.utcImportazioneVersionePrecedente.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.utcImportazioneVersionePrecedente.TabStop = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'FrmImportaVersionePrecedente
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcImportazioneVersionePrecedente)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImportaVersionePrecedente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importazione Versione Precedente"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelUno.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.PanelDue.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.PanelTre.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.PanelQuattro.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.utcImportazioneVersionePrecedente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcImportazioneVersionePrecedente.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
