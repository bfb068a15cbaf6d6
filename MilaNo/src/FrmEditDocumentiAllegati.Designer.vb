Partial Public Class FrmEditDocumentiAllegati
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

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

	Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents PanelImmagineBottom As System.Windows.Forms.Panel
	Friend WithEvents btnSfoglia As System.Windows.Forms.Button
	Friend WithEvents lblDidascalia As System.Windows.Forms.Label
	Friend WithEvents txtPercorso As System.Windows.Forms.TextBox
	Friend WithEvents lblPercorso As System.Windows.Forms.Label
	Friend WithEvents txtFile As System.Windows.Forms.TextBox
	Friend WithEvents lblFile As System.Windows.Forms.Label
	Friend WithEvents PanelBottom As System.Windows.Forms.Panel
	Friend WithEvents txtOrdine As System.Windows.Forms.TextBox
	Friend WithEvents lblOrdine As System.Windows.Forms.Label
	Friend WithEvents btnAnnulla As System.Windows.Forms.Button
	Friend WithEvents btnOk As System.Windows.Forms.Button
	Friend WithEvents utcEditDocumentiAllegati As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtDocumentoLink As System.Windows.Forms.TextBox
	Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
	Friend WithEvents txtNote As System.Windows.Forms.TextBox
	Friend WithEvents PanelDocumento As System.Windows.Forms.Panel
	'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
	'Può essere modificata in Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditDocumentiAllegati))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelDocumento = New System.Windows.Forms.Panel()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelImmagineBottom = New System.Windows.Forms.Panel()
        Me.txtDocumentoLink = New System.Windows.Forms.TextBox()
        Me.btnSfoglia = New System.Windows.Forms.Button()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.lblDidascalia = New System.Windows.Forms.Label()
        Me.txtPercorso = New System.Windows.Forms.TextBox()
        Me.lblPercorso = New System.Windows.Forms.Label()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.utcEditDocumentiAllegati = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.txtOrdine = New System.Windows.Forms.TextBox()
        Me.lblOrdine = New System.Windows.Forms.Label()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelDocumento.SuspendLayout()
        Me.PanelImmagineBottom.SuspendLayout()
        CType(Me.utcEditDocumentiAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditDocumentiAllegati.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelDocumento)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelDocumento
        '
        Me.PanelDocumento.Controls.Add(Me.txtNote)
        Me.PanelDocumento.Controls.Add(Me.Label1)
        Me.PanelDocumento.Controls.Add(Me.PanelImmagineBottom)
        Me.PanelDocumento.Controls.Add(Me.btnSfoglia)
        Me.PanelDocumento.Controls.Add(Me.txtDescrizione)
        Me.PanelDocumento.Controls.Add(Me.lblDidascalia)
        Me.PanelDocumento.Controls.Add(Me.txtPercorso)
        Me.PanelDocumento.Controls.Add(Me.lblPercorso)
        Me.PanelDocumento.Controls.Add(Me.txtFile)
        Me.PanelDocumento.Controls.Add(Me.lblFile)
        Me.PanelDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDocumento.Location = New System.Drawing.Point(0, 0)
        Me.PanelDocumento.Name = "PanelDocumento"
        Me.PanelDocumento.Size = New System.Drawing.Size(588, 292)
        Me.PanelDocumento.TabIndex = 0
        '
        'txtNote
        '
        Me.txtNote.AcceptsReturn = True
        Me.txtNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(296, 120)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(272, 104)
        Me.txtNote.TabIndex = 5
        Me.txtNote.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(296, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Note:"
        '
        'PanelImmagineBottom
        '
        Me.PanelImmagineBottom.Controls.Add(Me.txtDocumentoLink)
        Me.PanelImmagineBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelImmagineBottom.Location = New System.Drawing.Point(0, 236)
        Me.PanelImmagineBottom.Name = "PanelImmagineBottom"
        Me.PanelImmagineBottom.Size = New System.Drawing.Size(588, 56)
        Me.PanelImmagineBottom.TabIndex = 11
        '
        'txtDocumentoLink
        '
        Me.txtDocumentoLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDocumentoLink.Location = New System.Drawing.Point(0, 0)
        Me.txtDocumentoLink.Multiline = True
        Me.txtDocumentoLink.Name = "txtDocumentoLink"
        Me.txtDocumentoLink.ReadOnly = True
        Me.txtDocumentoLink.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDocumentoLink.Size = New System.Drawing.Size(588, 56)
        Me.txtDocumentoLink.TabIndex = 6
        Me.txtDocumentoLink.Text = ""
        '
        'btnSfoglia
        '
        Me.btnSfoglia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSfoglia.Location = New System.Drawing.Point(496, 24)
        Me.btnSfoglia.Name = "btnSfoglia"
        Me.btnSfoglia.Size = New System.Drawing.Size(75, 24)
        Me.btnSfoglia.TabIndex = 2
        Me.btnSfoglia.Text = "Sfoglia..."
        '
        'txtDescrizione
        '
        Me.txtDescrizione.AcceptsReturn = True
        Me.txtDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizione.Location = New System.Drawing.Point(16, 120)
        Me.txtDescrizione.Multiline = True
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescrizione.Size = New System.Drawing.Size(272, 104)
        Me.txtDescrizione.TabIndex = 4
        Me.txtDescrizione.Text = ""
        '
        'lblDidascalia
        '
        Me.lblDidascalia.Location = New System.Drawing.Point(16, 104)
        Me.lblDidascalia.Name = "lblDidascalia"
        Me.lblDidascalia.Size = New System.Drawing.Size(100, 16)
        Me.lblDidascalia.TabIndex = 8
        Me.lblDidascalia.Text = "Descrizione:"
        '
        'txtPercorso
        '
        Me.txtPercorso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPercorso.Location = New System.Drawing.Point(16, 72)
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(552, 20)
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
        Me.txtFile.Size = New System.Drawing.Size(464, 20)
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
        'utcEditDocumentiAllegati
        '
        Me.utcEditDocumentiAllegati.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditDocumentiAllegati.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditDocumentiAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditDocumentiAllegati.Location = New System.Drawing.Point(0, 0)
        Me.utcEditDocumentiAllegati.Name = "utcEditDocumentiAllegati"
        Me.utcEditDocumentiAllegati.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditDocumentiAllegati.Size = New System.Drawing.Size(592, 318)
        Me.utcEditDocumentiAllegati.TabIndex = 8
        UltraTab1.Key = "tabDocumentoAllegato"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Documento Allegato"
        Me.utcEditDocumentiAllegati.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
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
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 9
        '
        'txtOrdine
        '
        Me.txtOrdine.Location = New System.Drawing.Point(56, 16)
        Me.txtOrdine.Name = "txtOrdine"
        Me.txtOrdine.Size = New System.Drawing.Size(80, 20)
        Me.txtOrdine.TabIndex = 7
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
        Me.btnAnnulla.Location = New System.Drawing.Point(496, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 9
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(392, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 8
        Me.btnOk.Text = "Ok"
        '
        'FrmEditDocumentiAllegati
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcEditDocumentiAllegati)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmEditDocumentiAllegati"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelDocumento.ResumeLayout(False)
        Me.PanelImmagineBottom.ResumeLayout(False)
        CType(Me.utcEditDocumentiAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditDocumentiAllegati.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub

#End Region

End Class
