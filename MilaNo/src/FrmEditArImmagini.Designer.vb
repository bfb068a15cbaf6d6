Partial Public Class FrmEditArImmagini
	Inherits System.Windows.Forms.Form

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	'Può essere modificata in Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents PanelImmagini As System.Windows.Forms.Panel
	Friend WithEvents PanelImmagineBottom As System.Windows.Forms.Panel
	Friend WithEvents txtImmagineLink As System.Windows.Forms.TextBox
	Friend WithEvents btnSfoglia As System.Windows.Forms.Button
	Friend WithEvents txtDidascalia As System.Windows.Forms.TextBox
	Friend WithEvents lblDidascalia As System.Windows.Forms.Label
	Friend WithEvents txtPercorso As System.Windows.Forms.TextBox
	Friend WithEvents lblPercorso As System.Windows.Forms.Label
	Friend WithEvents txtFile As System.Windows.Forms.TextBox
	Friend WithEvents lblFile As System.Windows.Forms.Label
	Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents pbxAnteprima As Infragistics.Win.UltraWinEditors.UltraPictureBox
	Friend WithEvents PanelAnteprimaBottom As System.Windows.Forms.Panel
	Friend WithEvents txtAnteprimaLink As System.Windows.Forms.TextBox
	Friend WithEvents PanelBottom As System.Windows.Forms.Panel
	Friend WithEvents txtOrdine As System.Windows.Forms.TextBox
	Friend WithEvents lblOrdine As System.Windows.Forms.Label
	Friend WithEvents btnAnnulla As System.Windows.Forms.Button
	Friend WithEvents btnOk As System.Windows.Forms.Button
	Friend WithEvents utcEditImmaginiAr As Infragistics.Win.UltraWinTabControl.UltraTabControl
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditArImmagini))
		Dim tabImmagine As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim tabAnteprima As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.PanelImmagini = New System.Windows.Forms.Panel
		Me.PanelImmagineBottom = New System.Windows.Forms.Panel
		Me.txtImmagineLink = New System.Windows.Forms.TextBox
		Me.btnSfoglia = New System.Windows.Forms.Button
		Me.txtDidascalia = New System.Windows.Forms.TextBox
		Me.lblDidascalia = New System.Windows.Forms.Label
		Me.txtPercorso = New System.Windows.Forms.TextBox
		Me.lblPercorso = New System.Windows.Forms.Label
		Me.txtFile = New System.Windows.Forms.TextBox
		Me.lblFile = New System.Windows.Forms.Label
		Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.pbxAnteprima = New Infragistics.Win.UltraWinEditors.UltraPictureBox
		Me.PanelAnteprimaBottom = New System.Windows.Forms.Panel
		Me.txtAnteprimaLink = New System.Windows.Forms.TextBox
		Me.utcEditImmaginiAr = New Infragistics.Win.UltraWinTabControl.UltraTabControl
		Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Me.PanelBottom = New System.Windows.Forms.Panel
		Me.txtOrdine = New System.Windows.Forms.TextBox
		Me.lblOrdine = New System.Windows.Forms.Label
		Me.btnAnnulla = New System.Windows.Forms.Button
		Me.btnOk = New System.Windows.Forms.Button
		Me.UltraTabPageControl1.SuspendLayout()
		Me.PanelImmagini.SuspendLayout()
		Me.PanelImmagineBottom.SuspendLayout()
		Me.UltraTabPageControl2.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.PanelAnteprimaBottom.SuspendLayout()
		CType(Me.utcEditImmaginiAr, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.utcEditImmaginiAr.SuspendLayout()
		Me.PanelBottom.SuspendLayout()
		Me.SuspendLayout()
		'
		'UltraTabPageControl1
		'
		Me.UltraTabPageControl1.Controls.Add(Me.PanelImmagini)
		Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
		Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
		Me.UltraTabPageControl1.Size = New System.Drawing.Size(388, 292)
		'
		'PanelImmagini
		'
		Me.PanelImmagini.Controls.Add(Me.PanelImmagineBottom)
		Me.PanelImmagini.Controls.Add(Me.btnSfoglia)
		Me.PanelImmagini.Controls.Add(Me.txtDidascalia)
		Me.PanelImmagini.Controls.Add(Me.lblDidascalia)
		Me.PanelImmagini.Controls.Add(Me.txtPercorso)
		Me.PanelImmagini.Controls.Add(Me.lblPercorso)
		Me.PanelImmagini.Controls.Add(Me.txtFile)
		Me.PanelImmagini.Controls.Add(Me.lblFile)
		Me.PanelImmagini.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanelImmagini.Location = New System.Drawing.Point(0, 0)
		Me.PanelImmagini.Name = "PanelImmagini"
		Me.PanelImmagini.Size = New System.Drawing.Size(388, 292)
		Me.PanelImmagini.TabIndex = 0
		'
		'PanelImmagineBottom
		'
		Me.PanelImmagineBottom.Controls.Add(Me.txtImmagineLink)
		Me.PanelImmagineBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelImmagineBottom.Location = New System.Drawing.Point(0, 236)
		Me.PanelImmagineBottom.Name = "PanelImmagineBottom"
		Me.PanelImmagineBottom.Size = New System.Drawing.Size(388, 56)
		Me.PanelImmagineBottom.TabIndex = 11
		'
		'txtImmagineLink
		'
		Me.txtImmagineLink.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtImmagineLink.Location = New System.Drawing.Point(0, 0)
		Me.txtImmagineLink.Multiline = True
		Me.txtImmagineLink.Name = "txtImmagineLink"
		Me.txtImmagineLink.ReadOnly = True
		Me.txtImmagineLink.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtImmagineLink.Size = New System.Drawing.Size(388, 56)
		Me.txtImmagineLink.TabIndex = 5
		Me.txtImmagineLink.Text = ""
		'
		'btnSfoglia
		'
		Me.btnSfoglia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnSfoglia.Location = New System.Drawing.Point(296, 24)
		Me.btnSfoglia.Name = "btnSfoglia"
		Me.btnSfoglia.Size = New System.Drawing.Size(75, 24)
		Me.btnSfoglia.TabIndex = 2
		Me.btnSfoglia.Text = "Sfoglia..."
		'
		'txtDidascalia
		'
		Me.txtDidascalia.AcceptsReturn = True
		Me.txtDidascalia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
						Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtDidascalia.Location = New System.Drawing.Point(16, 120)
		Me.txtDidascalia.Multiline = True
		Me.txtDidascalia.Name = "txtDidascalia"
		Me.txtDidascalia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtDidascalia.Size = New System.Drawing.Size(352, 104)
		Me.txtDidascalia.TabIndex = 4
		Me.txtDidascalia.Text = ""
		'
		'lblDidascalia
		'
		Me.lblDidascalia.Location = New System.Drawing.Point(16, 104)
		Me.lblDidascalia.Name = "lblDidascalia"
		Me.lblDidascalia.Size = New System.Drawing.Size(100, 16)
		Me.lblDidascalia.TabIndex = 8
		Me.lblDidascalia.Text = "Didascalia:"
		'
		'txtPercorso
		'
		Me.txtPercorso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtPercorso.Location = New System.Drawing.Point(16, 72)
		Me.txtPercorso.Name = "txtPercorso"
		Me.txtPercorso.Size = New System.Drawing.Size(352, 20)
		Me.txtPercorso.TabIndex = 3
		Me.txtPercorso.Text = ""
		'
		'lblPercorso
		'
		Me.lblPercorso.Location = New System.Drawing.Point(16, 56)
		Me.lblPercorso.Name = "lblPercorso"
		Me.lblPercorso.Size = New System.Drawing.Size(100, 16)
		Me.lblPercorso.TabIndex = 2
		Me.lblPercorso.Text = "Percorso:"
		'
		'txtFile
		'
		Me.txtFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtFile.Location = New System.Drawing.Point(16, 24)
		Me.txtFile.Name = "txtFile"
		Me.txtFile.Size = New System.Drawing.Size(264, 20)
		Me.txtFile.TabIndex = 1
		Me.txtFile.Text = ""
		'
		'lblFile
		'
		Me.lblFile.Location = New System.Drawing.Point(16, 8)
		Me.lblFile.Name = "lblFile"
		Me.lblFile.Size = New System.Drawing.Size(100, 16)
		Me.lblFile.TabIndex = 0
		Me.lblFile.Text = "File:"
		'
		'UltraTabPageControl2
		'
		Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
		Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
		Me.UltraTabPageControl2.Size = New System.Drawing.Size(388, 292)
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.pbxAnteprima)
		Me.Panel1.Controls.Add(Me.PanelAnteprimaBottom)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(388, 292)
		Me.Panel1.TabIndex = 0
		'
		'pbxAnteprima
		'
		Me.pbxAnteprima.BorderShadowColor = System.Drawing.Color.Empty
		Me.pbxAnteprima.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.pbxAnteprima.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pbxAnteprima.Location = New System.Drawing.Point(0, 0)
		Me.pbxAnteprima.Name = "pbxAnteprima"
		Me.pbxAnteprima.Size = New System.Drawing.Size(388, 236)
		Me.pbxAnteprima.TabIndex = 1
		'
		'PanelAnteprimaBottom
		'
		Me.PanelAnteprimaBottom.Controls.Add(Me.txtAnteprimaLink)
		Me.PanelAnteprimaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelAnteprimaBottom.Location = New System.Drawing.Point(0, 236)
		Me.PanelAnteprimaBottom.Name = "PanelAnteprimaBottom"
		Me.PanelAnteprimaBottom.Size = New System.Drawing.Size(388, 56)
		Me.PanelAnteprimaBottom.TabIndex = 0
		'
		'txtAnteprimaLink
		'
		Me.txtAnteprimaLink.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtAnteprimaLink.Location = New System.Drawing.Point(0, 0)
		Me.txtAnteprimaLink.Multiline = True
		Me.txtAnteprimaLink.Name = "txtAnteprimaLink"
		Me.txtAnteprimaLink.ReadOnly = True
		Me.txtAnteprimaLink.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtAnteprimaLink.Size = New System.Drawing.Size(388, 56)
		Me.txtAnteprimaLink.TabIndex = 1
		Me.txtAnteprimaLink.Text = ""
		'
		'utcEditImmaginiAr
		'
		Me.utcEditImmaginiAr.Controls.Add(Me.UltraTabSharedControlsPage1)
		Me.utcEditImmaginiAr.Controls.Add(Me.UltraTabPageControl1)
		Me.utcEditImmaginiAr.Controls.Add(Me.UltraTabPageControl2)
		Me.utcEditImmaginiAr.Dock = System.Windows.Forms.DockStyle.Fill
		Me.utcEditImmaginiAr.Location = New System.Drawing.Point(0, 0)
		Me.utcEditImmaginiAr.Name = "utcEditImmaginiAr"
		Me.utcEditImmaginiAr.SharedControlsPage = Me.UltraTabSharedControlsPage1
		Me.utcEditImmaginiAr.Size = New System.Drawing.Size(392, 318)
		Me.utcEditImmaginiAr.TabIndex = 8
		tabImmagine.Key = "tabImmagine"
		tabImmagine.TabPage = Me.UltraTabPageControl1
		tabImmagine.Text = "Immagine"
		tabAnteprima.Key = "tabAnteprima"
		tabAnteprima.TabPage = Me.UltraTabPageControl2
		tabAnteprima.Text = "Anteprima"
		Me.utcEditImmaginiAr.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {tabImmagine, tabAnteprima})
		'
		'UltraTabSharedControlsPage1
		'
		Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
		Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(388, 292)
		'
		'PanelBottom
		'
		Me.PanelBottom.Controls.Add(Me.txtOrdine)
		Me.PanelBottom.Controls.Add(Me.lblOrdine)
		Me.PanelBottom.Controls.Add(Me.btnAnnulla)
		Me.PanelBottom.Controls.Add(Me.btnOk)
		Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
		Me.PanelBottom.Name = "PanelBottom"
		Me.PanelBottom.Size = New System.Drawing.Size(392, 48)
		Me.PanelBottom.TabIndex = 9
		'
		'txtOrdine
		'
		Me.txtOrdine.Location = New System.Drawing.Point(56, 16)
		Me.txtOrdine.Name = "txtOrdine"
		Me.txtOrdine.Size = New System.Drawing.Size(80, 20)
		Me.txtOrdine.TabIndex = 6
		Me.txtOrdine.Text = ""
		'
		'lblOrdine
		'
		Me.lblOrdine.Location = New System.Drawing.Point(8, 16)
		Me.lblOrdine.Name = "lblOrdine"
		Me.lblOrdine.Size = New System.Drawing.Size(48, 16)
		Me.lblOrdine.TabIndex = 2
		Me.lblOrdine.Text = "Ordine:"
		'
		'btnAnnulla
		'
		Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnAnnulla.Location = New System.Drawing.Point(296, 12)
		Me.btnAnnulla.Name = "btnAnnulla"
		Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
		Me.btnAnnulla.TabIndex = 8
		Me.btnAnnulla.Text = "Annulla"
		'
		'btnOk
		'
		Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOk.Location = New System.Drawing.Point(192, 12)
		Me.btnOk.Name = "btnOk"
		Me.btnOk.Size = New System.Drawing.Size(88, 24)
		Me.btnOk.TabIndex = 7
		Me.btnOk.Text = "Ok"
		'
		'FrmEditArImmagini
		'
		Me.AcceptButton = Me.btnOk
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.CancelButton = Me.btnAnnulla
		Me.ClientSize = New System.Drawing.Size(392, 366)
		Me.Controls.Add(Me.utcEditImmaginiAr)
		Me.Controls.Add(Me.PanelBottom)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(400, 400)
		Me.Name = "FrmEditArImmagini"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Modifica"
		Me.UltraTabPageControl1.ResumeLayout(False)
		Me.PanelImmagini.ResumeLayout(False)
		Me.PanelImmagineBottom.ResumeLayout(False)
		Me.UltraTabPageControl2.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.PanelAnteprimaBottom.ResumeLayout(False)
		CType(Me.utcEditImmaginiAr, System.ComponentModel.ISupportInitialize).EndInit()
		Me.utcEditImmaginiAr.ResumeLayout(False)
		Me.PanelBottom.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
