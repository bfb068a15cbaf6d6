<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDocumentiRecenti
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
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelAllegati As System.Windows.Forms.Panel
    Friend WithEvents lsvFiles As System.Windows.Forms.ListView
    Friend WithEvents utcDocumentiRecenti As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnApriFile As System.Windows.Forms.Button

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Codice.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmDocumentiRecenti))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelAllegati = New System.Windows.Forms.Panel()
        Me.lsvFiles = New System.Windows.Forms.ListView()
        Me.utcDocumentiRecenti = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.btnApriFile = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelAllegati.SuspendLayout()
        CType(Me.utcDocumentiRecenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcDocumentiRecenti.SuspendLayout()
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
        Me.PanelAllegati.Controls.Add(Me.lsvFiles)
        Me.PanelAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAllegati.Location = New System.Drawing.Point(0, 0)
        Me.PanelAllegati.Name = "PanelAllegati"
        Me.PanelAllegati.Size = New System.Drawing.Size(588, 292)
        Me.PanelAllegati.TabIndex = 0
        '
        'lsvFiles
        '
        Me.lsvFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvFiles.FullRowSelect = True
        Me.lsvFiles.HideSelection = False
        Me.lsvFiles.Location = New System.Drawing.Point(0, 0)
        Me.lsvFiles.Name = "lsvFiles"
        Me.lsvFiles.Size = New System.Drawing.Size(588, 292)
        Me.lsvFiles.TabIndex = 0
        Me.lsvFiles.View = System.Windows.Forms.View.Details
        '
        'utcDocumentiRecenti
        '
        Me.utcDocumentiRecenti.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcDocumentiRecenti.Controls.Add(Me.UltraTabPageControl1)
        Me.utcDocumentiRecenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcDocumentiRecenti.Location = New System.Drawing.Point(0, 0)
        Me.utcDocumentiRecenti.Name = "utcDocumentiRecenti"
        Me.utcDocumentiRecenti.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcDocumentiRecenti.Size = New System.Drawing.Size(592, 318)
        Me.utcDocumentiRecenti.TabIndex = 18
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Documenti Recenti"
        Me.utcDocumentiRecenti.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnApriFile)
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 17
        '
        'btnApriFile
        '
        Me.btnApriFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApriFile.Location = New System.Drawing.Point(392, 12)
        Me.btnApriFile.Name = "btnApriFile"
        Me.btnApriFile.Size = New System.Drawing.Size(88, 24)
        Me.btnApriFile.TabIndex = 4
        Me.btnApriFile.Text = "Apri"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(496, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Text = "Chiudi"
        '
        'FrmDocumentiRecenti
        '
        Me.AcceptButton = Me.btnApriFile
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcDocumentiRecenti)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmDocumentiRecenti"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMN"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelAllegati.ResumeLayout(False)
        CType(Me.utcDocumentiRecenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcDocumentiRecenti.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
