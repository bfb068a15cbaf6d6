<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditTipologiaFile
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents utcEditTipologiaFile As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents cboTipologia As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelRiepilogo As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form. 
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditTipologiaFile))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelRiepilogo = New System.Windows.Forms.Panel
        Me.cboTipologia = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.utcEditTipologiaFile = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelRiepilogo.SuspendLayout()
        CType(Me.utcEditTipologiaFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditTipologiaFile.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelRiepilogo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(222, 76)
        '
        'PanelRiepilogo
        '
        Me.PanelRiepilogo.Controls.Add(Me.cboTipologia)
        Me.PanelRiepilogo.Controls.Add(Me.Label1)
        Me.PanelRiepilogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRiepilogo.Location = New System.Drawing.Point(0, 0)
        Me.PanelRiepilogo.Name = "PanelRiepilogo"
        Me.PanelRiepilogo.Size = New System.Drawing.Size(222, 76)
        Me.PanelRiepilogo.TabIndex = 0
        '
        'cboTipologia
        '
        Me.cboTipologia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipologia.Location = New System.Drawing.Point(16, 32)
        Me.cboTipologia.Name = "cboTipologia"
        Me.cboTipologia.Size = New System.Drawing.Size(192, 21)
        Me.cboTipologia.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Tipologia File:"
        '
        'utcEditTipologiaFile
        '
        Me.utcEditTipologiaFile.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditTipologiaFile.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditTipologiaFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditTipologiaFile.Location = New System.Drawing.Point(0, 0)
        Me.utcEditTipologiaFile.Name = "utcEditTipologiaFile"
        Me.utcEditTipologiaFile.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditTipologiaFile.Size = New System.Drawing.Size(226, 102)
        Me.utcEditTipologiaFile.TabIndex = 8
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Tipologia File"
        Me.utcEditTipologiaFile.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(222, 76)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Controls.Add(Me.btnOk)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 102)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(226, 48)
        Me.PanelBottom.TabIndex = 9
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(120, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(16, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        '
        'FrmEditTipologiaFile
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(226, 150)
        Me.Controls.Add(Me.utcEditTipologiaFile)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditTipologiaFile"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMN"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelRiepilogo.ResumeLayout(False)
        CType(Me.utcEditTipologiaFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditTipologiaFile.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
