Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class FrmDistribuzioneDocumento
#Region "Codice generato da Progettazione Windows Form "
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()
	End Sub

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	Friend WithEvents PanelBottom As System.Windows.Forms.Panel
	Friend WithEvents btnFine As System.Windows.Forms.Button
	Friend WithEvents btnIndietro As System.Windows.Forms.Button
	Friend WithEvents btnAvanti As System.Windows.Forms.Button
	Friend WithEvents btnAnnulla As System.Windows.Forms.Button
	Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents PanelUno As System.Windows.Forms.Panel
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents PanelDue As System.Windows.Forms.Panel
	Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents lblRiepilogo As System.Windows.Forms.Label
	Friend WithEvents txtLog As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents utcDistribuzioneDocumento As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Friend WithEvents PanelQuattro As System.Windows.Forms.Panel
	Friend WithEvents btnAnnullaOperazione As System.Windows.Forms.Button
	Friend WithEvents btnAvviaOperazione As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelTre As System.Windows.Forms.Panel
	Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents ProgressBarOperazione As System.Windows.Forms.ProgressBar
	Friend WithEvents txtFile As System.Windows.Forms.TextBox
	Friend WithEvents lblFile As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents chkRimuoviPercorsiOriginali As System.Windows.Forms.CheckBox
	Friend WithEvents btnSfogliaFile As System.Windows.Forms.Button
	Friend WithEvents btnSfogliaCartella As System.Windows.Forms.Button
	Friend WithEvents txtCartella As System.Windows.Forms.TextBox

	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata in Progettazione Windows Form. 
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Tab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmDistribuzioneDocumento))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelUno = New System.Windows.Forms.Panel
        Me.btnSfogliaFile = New System.Windows.Forms.Button
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.lblFile = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelDue = New System.Windows.Forms.Panel
        Me.btnSfogliaCartella = New System.Windows.Forms.Button
        Me.txtCartella = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelTre = New System.Windows.Forms.Panel
        Me.chkRimuoviPercorsiOriginali = New System.Windows.Forms.CheckBox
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
        Me.utcDistribuzioneDocumento = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelUno.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.PanelDue.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.PanelTre.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.PanelQuattro.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.utcDistribuzioneDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcDistribuzioneDocumento.SuspendLayout()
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
        Me.PanelUno.Controls.Add(Me.btnSfogliaFile)
        Me.PanelUno.Controls.Add(Me.txtFile)
        Me.PanelUno.Controls.Add(Me.lblFile)
        Me.PanelUno.Controls.Add(Me.TextBox1)
        Me.PanelUno.Controls.Add(Me.Label1)
        Me.PanelUno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUno.Location = New System.Drawing.Point(0, 0)
        Me.PanelUno.Name = "PanelUno"
        Me.PanelUno.Size = New System.Drawing.Size(588, 292)
        Me.PanelUno.TabIndex = 0
        '
        'btnSfogliaFile
        '
        Me.btnSfogliaFile.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnSfogliaFile.Location = New System.Drawing.Point(496, 88)
        Me.btnSfogliaFile.Name = "btnSfogliaFile"
        Me.btnSfogliaFile.Size = New System.Drawing.Size(75, 24)
        Me.btnSfogliaFile.TabIndex = 2
        Me.btnSfogliaFile.Text = "Sfoglia..."
        '
        'txtFile
        '
        Me.txtFile.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.txtFile.Location = New System.Drawing.Point(8, 88)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(472, 20)
        Me.txtFile.TabIndex = 1
        Me.txtFile.Text = ""
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(8, 72)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(144, 16)
        Me.lblFile.TabIndex = 14
        Me.lblFile.Text = "File da distribuire:"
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
        Me.TextBox1.Text = "La funzione di Distribuzione del documento consente di raccogliere in una cartell" & _
            "a il documento selezionato e tutti i files collegati." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "I fil" & _
            "es collegati vengono copiati in una cartella chiamata come il nome del file senza" & _
            " l'estensione e con l'aggiunta della dicitura _ds (cartella documenti)."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(568, 32)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Selezionare il file da distribuire"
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
        Me.PanelDue.Controls.Add(Me.btnSfogliaCartella)
        Me.PanelDue.Controls.Add(Me.txtCartella)
        Me.PanelDue.Controls.Add(Me.Label6)
        Me.PanelDue.Controls.Add(Me.TextBox2)
        Me.PanelDue.Controls.Add(Me.Label2)
        Me.PanelDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDue.Location = New System.Drawing.Point(0, 0)
        Me.PanelDue.Name = "PanelDue"
        Me.PanelDue.Size = New System.Drawing.Size(588, 292)
        Me.PanelDue.TabIndex = 0
        '
        'btnSfogliaCartella
        '
        Me.btnSfogliaCartella.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnSfogliaCartella.Location = New System.Drawing.Point(496, 88)
        Me.btnSfogliaCartella.Name = "btnSfogliaCartella"
        Me.btnSfogliaCartella.Size = New System.Drawing.Size(75, 24)
        Me.btnSfogliaCartella.TabIndex = 2
        Me.btnSfogliaCartella.Text = "Sfoglia..."
        '
        'txtCartella
        '
        Me.txtCartella.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCartella.Location = New System.Drawing.Point(8, 88)
        Me.txtCartella.Name = "txtCartella"
        Me.txtCartella.Size = New System.Drawing.Size(472, 20)
        Me.txtCartella.TabIndex = 1
        Me.txtCartella.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Cartella destinazione:"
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
        Me.TextBox2.Text = "Selezionare la cartella di destinazione." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si consiglia di selezionare una cartel" & _
            "la di destinazione che non contenga altri files o cartelle."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(568, 32)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Selezionare la cartella per la distribuzione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.PanelTre.Controls.Add(Me.chkRimuoviPercorsiOriginali)
        Me.PanelTre.Controls.Add(Me.TextBox3)
        Me.PanelTre.Controls.Add(Me.Label3)
        Me.PanelTre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTre.Location = New System.Drawing.Point(0, 0)
        Me.PanelTre.Name = "PanelTre"
        Me.PanelTre.Size = New System.Drawing.Size(588, 292)
        Me.PanelTre.TabIndex = 1
        '
        'chkRimuoviPercorsiOriginali
        '
        Me.chkRimuoviPercorsiOriginali.Location = New System.Drawing.Point(16, 80)
        Me.chkRimuoviPercorsiOriginali.Name = "chkRimuoviPercorsiOriginali"
        Me.chkRimuoviPercorsiOriginali.Size = New System.Drawing.Size(360, 16)
        Me.chkRimuoviPercorsiOriginali.TabIndex = 1
        Me.chkRimuoviPercorsiOriginali.Text = "Rimuovi percorsi originali dai files collegati"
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
        Me.TextBox3.Text = "Selezionare se si desidera rimuovere i collegamenti ai percorsi originali dei fil" & _
            "es." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se il documento deve essere utilizzato s" & _
            "u un computer diverso da quello in cui è stato creato si consiglia di rimuovere i" & _
            " percorsi per evitare che vengano utilizzati files già presenti nel computer."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(568, 32)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Opzioni Distribuzione Documento"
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
        Me.Label5.Size = New System.Drawing.Size(136, 23)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Distribuzione Documento:"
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
        Me.Label4.Text = "Riepilogo / Distribuzione Documento"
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
        Me.PanelBottom.TabIndex = 5
        '
        'btnFine
        '
        Me.btnFine.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnFine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFine.Location = New System.Drawing.Point(488, 16)
        Me.btnFine.Name = "btnFine"
        Me.btnFine.Size = New System.Drawing.Size(88, 24)
        Me.btnFine.TabIndex = 4
        Me.btnFine.Text = "Fine"
        '
        'btnIndietro
        '
        Me.btnIndietro.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnIndietro.Location = New System.Drawing.Point(280, 16)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(88, 24)
        Me.btnIndietro.TabIndex = 2
        Me.btnIndietro.Text = "Indietro"
        '
        'btnAvanti
        '
        Me.btnAvanti.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAvanti.Location = New System.Drawing.Point(384, 16)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(88, 24)
        Me.btnAvanti.TabIndex = 3
        Me.btnAvanti.Text = "Avanti"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(176, 16)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Annulla"
        '
        'utcDistribuzioneDocumento
        '
        Me.utcDistribuzioneDocumento.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcDistribuzioneDocumento.Controls.Add(Me.UltraTabPageControl1)
        Me.utcDistribuzioneDocumento.Controls.Add(Me.UltraTabPageControl2)
        Me.utcDistribuzioneDocumento.Controls.Add(Me.UltraTabPageControl4)
        Me.utcDistribuzioneDocumento.Controls.Add(Me.UltraTabPageControl3)
        Me.utcDistribuzioneDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcDistribuzioneDocumento.Location = New System.Drawing.Point(0, 0)
        Me.utcDistribuzioneDocumento.Name = "utcDistribuzioneDocumento"
        Me.utcDistribuzioneDocumento.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcDistribuzioneDocumento.Size = New System.Drawing.Size(592, 318)
        Me.utcDistribuzioneDocumento.TabIndex = 4
        Tab1.Key = "uno"
        Tab1.TabPage = Me.UltraTabPageControl1
        Tab1.Text = "Distribuzione Documento"
        Tab2.Key = "due"
        Tab2.TabPage = Me.UltraTabPageControl2
        Tab2.Text = "Distribuzione Documento"
        Tab3.Key = "tre"
        Tab3.TabPage = Me.UltraTabPageControl3
        Tab3.Text = "Distribuzione Documento"
        Tab4.Key = "quattro"
        Tab4.TabPage = Me.UltraTabPageControl4
        Tab4.Text = "Distribuzione Documento"
        Me.utcDistribuzioneDocumento.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2, Tab3, Tab4})
        Me.utcDistribuzioneDocumento.TabStop = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'FrmDistribuzioneDocumento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcDistribuzioneDocumento)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDistribuzioneDocumento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Distribuzione Documento"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelUno.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.PanelDue.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.PanelTre.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.PanelQuattro.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.utcDistribuzioneDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcDistribuzioneDocumento.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
