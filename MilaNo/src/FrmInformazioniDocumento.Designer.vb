Partial Class FrmInformazioniDocumento
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelAllegati As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents lsvInformazioniDocumento As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSfoglia As System.Windows.Forms.Button

    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents utcInformazioniDocumento As Infragistics.Win.UltraWinTabControl.UltraTabControl


    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmInformazioniDocumento))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelAllegati = New System.Windows.Forms.Panel
        Me.lsvInformazioniDocumento = New System.Windows.Forms.ListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSfoglia = New System.Windows.Forms.Button
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.lblFile = New System.Windows.Forms.Label
        Me.utcInformazioniDocumento = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelAllegati.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.utcInformazioniDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcInformazioniDocumento.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelAllegati)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelAllegati
        '
        Me.PanelAllegati.Controls.Add(Me.lsvInformazioniDocumento)
        Me.PanelAllegati.Controls.Add(Me.Panel1)
        Me.PanelAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAllegati.Location = New System.Drawing.Point(0, 0)
        Me.PanelAllegati.Name = "PanelAllegati"
        Me.PanelAllegati.Size = New System.Drawing.Size(588, 292)
        Me.PanelAllegati.TabIndex = 0
        '
        'lsvInformazioniDocumento
        '
        Me.lsvInformazioniDocumento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lsvInformazioniDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvInformazioniDocumento.FullRowSelect = True
        Me.lsvInformazioniDocumento.GridLines = True
        Me.lsvInformazioniDocumento.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvInformazioniDocumento.Location = New System.Drawing.Point(0, 64)
        Me.lsvInformazioniDocumento.MultiSelect = False
        Me.lsvInformazioniDocumento.Name = "lsvInformazioniDocumento"
        Me.lsvInformazioniDocumento.Size = New System.Drawing.Size(588, 228)
        Me.lsvInformazioniDocumento.TabIndex = 2
        Me.lsvInformazioniDocumento.View = System.Windows.Forms.View.Details
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSfoglia)
        Me.Panel1.Controls.Add(Me.txtFile)
        Me.Panel1.Controls.Add(Me.lblFile)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(588, 64)
        Me.Panel1.TabIndex = 0
        '
        'btnSfoglia
        '
        Me.btnSfoglia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSfoglia.Location = New System.Drawing.Point(502, 24)
        Me.btnSfoglia.Name = "btnSfoglia"
        Me.btnSfoglia.Size = New System.Drawing.Size(75, 24)
        Me.btnSfoglia.TabIndex = 1
        Me.btnSfoglia.Text = "Sfoglia..."
        '
        'txtFile
        '
        Me.txtFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFile.BackColor = System.Drawing.Color.White
        Me.txtFile.Location = New System.Drawing.Point(8, 24)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(478, 20)
        Me.txtFile.TabIndex = 0
        Me.txtFile.Text = ""
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(8, 8)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(264, 16)
        Me.lblFile.TabIndex = 14
        Me.lblFile.Text = "File pmn:"
        '
        'utcInformazioniDocumento
        '
        Me.utcInformazioniDocumento.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcInformazioniDocumento.Controls.Add(Me.UltraTabPageControl1)
        Me.utcInformazioniDocumento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcInformazioniDocumento.Location = New System.Drawing.Point(0, 0)
        Me.utcInformazioniDocumento.Name = "utcInformazioniDocumento"
        Me.utcInformazioniDocumento.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcInformazioniDocumento.Size = New System.Drawing.Size(592, 318)
        Me.utcInformazioniDocumento.TabIndex = 14
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Informazioni Documento"
        Me.utcInformazioniDocumento.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 3
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(496, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Chiudi"
        '
        'FrmInformazioniDocumento
        '
        Me.AcceptButton = Me.btnAnnulla
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcInformazioniDocumento)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmInformazioniDocumento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMN"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelAllegati.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.utcInformazioniDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcInformazioniDocumento.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
