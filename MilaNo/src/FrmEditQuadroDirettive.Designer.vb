<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditQuadroDirettive
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents txtOrdine As System.Windows.Forms.TextBox
    Friend WithEvents lblOrdine As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents utcEditQuadroDirettive As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelAllegati As System.Windows.Forms.Panel
    Friend WithEvents txtTitolo As System.Windows.Forms.TextBox
    Friend WithEvents lblDenominazione As System.Windows.Forms.Label
    Friend WithEvents txtRiferimento As System.Windows.Forms.TextBox
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditQuadroDirettive))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelAllegati = New System.Windows.Forms.Panel
        Me.txtTitolo = New System.Windows.Forms.TextBox
        Me.lblDenominazione = New System.Windows.Forms.Label
        Me.txtRiferimento = New System.Windows.Forms.TextBox
        Me.lblNumero = New System.Windows.Forms.Label
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.txtOrdine = New System.Windows.Forms.TextBox
        Me.lblOrdine = New System.Windows.Forms.Label
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.utcEditQuadroDirettive = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelAllegati.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.utcEditQuadroDirettive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditQuadroDirettive.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelAllegati)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 192)
        '
        'PanelAllegati
        '
        Me.PanelAllegati.Controls.Add(Me.txtTitolo)
        Me.PanelAllegati.Controls.Add(Me.lblDenominazione)
        Me.PanelAllegati.Controls.Add(Me.txtRiferimento)
        Me.PanelAllegati.Controls.Add(Me.lblNumero)
        Me.PanelAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAllegati.Location = New System.Drawing.Point(0, 0)
        Me.PanelAllegati.Name = "PanelAllegati"
        Me.PanelAllegati.Size = New System.Drawing.Size(588, 192)
        Me.PanelAllegati.TabIndex = 0
        '
        'txtTitolo
        '
        Me.txtTitolo.AcceptsReturn = True
        Me.txtTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitolo.Location = New System.Drawing.Point(16, 120)
        Me.txtTitolo.Multiline = True
        Me.txtTitolo.Name = "txtTitolo"
        Me.txtTitolo.Size = New System.Drawing.Size(552, 64)
        Me.txtTitolo.TabIndex = 2
        Me.txtTitolo.Text = ""
        '
        'lblDenominazione
        '
        Me.lblDenominazione.Location = New System.Drawing.Point(16, 104)
        Me.lblDenominazione.Name = "lblDenominazione"
        Me.lblDenominazione.Size = New System.Drawing.Size(100, 16)
        Me.lblDenominazione.TabIndex = 2
        Me.lblDenominazione.Text = "Titolo:"
        '
        'txtRiferimento
        '
        Me.txtRiferimento.AcceptsReturn = True
        Me.txtRiferimento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRiferimento.Location = New System.Drawing.Point(16, 40)
        Me.txtRiferimento.Multiline = True
        Me.txtRiferimento.Name = "txtRiferimento"
        Me.txtRiferimento.Size = New System.Drawing.Size(552, 48)
        Me.txtRiferimento.TabIndex = 1
        Me.txtRiferimento.Text = ""
        '
        'lblNumero
        '
        Me.lblNumero.Location = New System.Drawing.Point(16, 24)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(100, 16)
        Me.lblNumero.TabIndex = 0
        Me.lblNumero.Text = "Riferimento:"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.txtOrdine)
        Me.PanelBottom.Controls.Add(Me.lblOrdine)
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Controls.Add(Me.btnOk)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 218)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 9
        '
        'txtOrdine
        '
        Me.txtOrdine.Location = New System.Drawing.Point(56, 16)
        Me.txtOrdine.Name = "txtOrdine"
        Me.txtOrdine.Size = New System.Drawing.Size(80, 20)
        Me.txtOrdine.TabIndex = 4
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
        Me.btnAnnulla.TabIndex = 6
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(392, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "Ok"
        '
        'utcEditQuadroDirettive
        '
        Me.utcEditQuadroDirettive.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditQuadroDirettive.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditQuadroDirettive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditQuadroDirettive.Location = New System.Drawing.Point(0, 0)
        Me.utcEditQuadroDirettive.Name = "utcEditQuadroDirettive"
        Me.utcEditQuadroDirettive.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditQuadroDirettive.Size = New System.Drawing.Size(592, 218)
        Me.utcEditQuadroDirettive.TabIndex = 8
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Direttiva Comunitarie"
        Me.utcEditQuadroDirettive.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 192)
        '
        'FrmEditQuadroDirettive
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 266)
        Me.Controls.Add(Me.utcEditQuadroDirettive)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 300)
        Me.Name = "FrmEditQuadroDirettive"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelAllegati.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.utcEditQuadroDirettive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditQuadroDirettive.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
