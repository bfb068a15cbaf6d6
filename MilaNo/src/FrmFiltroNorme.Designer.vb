Partial Class FrmFiltroNorme

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents utcFiltroNorme As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelAllegati As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnMostraTutto As System.Windows.Forms.Button
    Friend WithEvents btnMostraFiltro As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents txtFiltro As System.Windows.Forms.TextBox

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmFiltroNorme))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelAllegati = New System.Windows.Forms.Panel
        Me.txtFiltro = New System.Windows.Forms.TextBox
        Me.utcFiltroNorme = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnMostraTutto = New System.Windows.Forms.Button
        Me.btnMostraFiltro = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelAllegati.SuspendLayout()
        CType(Me.utcFiltroNorme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcFiltroNorme.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelAllegati)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(310, 38)
        '
        'PanelAllegati
        '
        Me.PanelAllegati.Controls.Add(Me.txtFiltro)
        Me.PanelAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAllegati.Location = New System.Drawing.Point(0, 0)
        Me.PanelAllegati.Name = "PanelAllegati"
        Me.PanelAllegati.Size = New System.Drawing.Size(310, 38)
        Me.PanelAllegati.TabIndex = 0
        '
        'txtFiltro
        '
        Me.txtFiltro.Location = New System.Drawing.Point(8, 8)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(296, 20)
        Me.txtFiltro.TabIndex = 0
        Me.txtFiltro.Text = ""
        '
        'utcFiltroNorme
        '
        Me.utcFiltroNorme.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcFiltroNorme.Controls.Add(Me.UltraTabPageControl1)
        Me.utcFiltroNorme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcFiltroNorme.Location = New System.Drawing.Point(0, 0)
        Me.utcFiltroNorme.Name = "utcFiltroNorme"
        Me.utcFiltroNorme.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcFiltroNorme.Size = New System.Drawing.Size(314, 64)
        Me.utcFiltroNorme.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Filtro"
        Me.utcFiltroNorme.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(310, 38)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnMostraTutto)
        Me.PanelBottom.Controls.Add(Me.btnMostraFiltro)
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 64)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(314, 48)
        Me.PanelBottom.TabIndex = 1
        '
        'btnMostraTutto
        '
        Me.btnMostraTutto.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnMostraTutto.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMostraTutto.Location = New System.Drawing.Point(10, 12)
        Me.btnMostraTutto.Name = "btnMostraTutto"
        Me.btnMostraTutto.Size = New System.Drawing.Size(88, 24)
        Me.btnMostraTutto.TabIndex = 3
        Me.btnMostraTutto.Text = "Mostra Tutto"
        '
        'btnMostraFiltro
        '
        Me.btnMostraFiltro.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnMostraFiltro.Location = New System.Drawing.Point(114, 12)
        Me.btnMostraFiltro.Name = "btnMostraFiltro"
        Me.btnMostraFiltro.Size = New System.Drawing.Size(88, 24)
        Me.btnMostraFiltro.TabIndex = 4
        Me.btnMostraFiltro.Text = "Mostra Filtro"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(218, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Text = "Chiudi"
        '
        'FrmFiltroNorme
        '
        Me.AcceptButton = Me.btnMostraFiltro
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(314, 112)
        Me.Controls.Add(Me.utcFiltroNorme)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFiltroNorme"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMN"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelAllegati.ResumeLayout(False)
        CType(Me.utcFiltroNorme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcFiltroNorme.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
