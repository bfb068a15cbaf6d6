Partial Class FrmShowArCommento
    Inherits System.Windows.Forms.Form

    Friend WithEvents utcEditValutazioneAr As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtNonConformita As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtConformita As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtNonApplicabilita As System.Windows.Forms.TextBox
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnCopiaTutto As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmShowArCommento))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNonConformita = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtConformita = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNonApplicabilita = New System.Windows.Forms.TextBox()
        Me.utcEditValutazioneAr = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.btnCopiaTutto = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.utcEditValutazioneAr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditValutazioneAr.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtNonConformita)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'txtNonConformita
        '
        Me.txtNonConformita.AcceptsReturn = True
        Me.txtNonConformita.BackColor = System.Drawing.SystemColors.Window
        Me.txtNonConformita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNonConformita.Location = New System.Drawing.Point(0, 0)
        Me.txtNonConformita.Multiline = True
        Me.txtNonConformita.Name = "txtNonConformita"
        Me.txtNonConformita.ReadOnly = True
        Me.txtNonConformita.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNonConformita.Size = New System.Drawing.Size(588, 292)
        Me.txtNonConformita.TabIndex = 0
        Me.txtNonConformita.Text = ""
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtConformita)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(588, 292)
        '
        'txtConformita
        '
        Me.txtConformita.AcceptsReturn = True
        Me.txtConformita.BackColor = System.Drawing.SystemColors.Window
        Me.txtConformita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConformita.Location = New System.Drawing.Point(0, 0)
        Me.txtConformita.Multiline = True
        Me.txtConformita.Name = "txtConformita"
        Me.txtConformita.ReadOnly = True
        Me.txtConformita.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtConformita.Size = New System.Drawing.Size(588, 292)
        Me.txtConformita.TabIndex = 0
        Me.txtConformita.Text = ""
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtNonApplicabilita)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(588, 292)
        '
        'txtNonApplicabilita
        '
        Me.txtNonApplicabilita.AcceptsReturn = True
        Me.txtNonApplicabilita.BackColor = System.Drawing.SystemColors.Window
        Me.txtNonApplicabilita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNonApplicabilita.Location = New System.Drawing.Point(0, 0)
        Me.txtNonApplicabilita.Multiline = True
        Me.txtNonApplicabilita.Name = "txtNonApplicabilita"
        Me.txtNonApplicabilita.ReadOnly = True
        Me.txtNonApplicabilita.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNonApplicabilita.Size = New System.Drawing.Size(588, 292)
        Me.txtNonApplicabilita.TabIndex = 0
        Me.txtNonApplicabilita.Text = ""
        '
        'utcEditValutazioneAr
        '
        Me.utcEditValutazioneAr.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditValutazioneAr.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditValutazioneAr.Controls.Add(Me.UltraTabPageControl2)
        Me.utcEditValutazioneAr.Controls.Add(Me.UltraTabPageControl3)
        Me.utcEditValutazioneAr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditValutazioneAr.Location = New System.Drawing.Point(0, 0)
        Me.utcEditValutazioneAr.Name = "utcEditValutazioneAr"
        Me.utcEditValutazioneAr.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditValutazioneAr.Size = New System.Drawing.Size(592, 318)
        Me.utcEditValutazioneAr.TabIndex = 6
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Natura delle non conformità"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Elementi validi per la conformità"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Motivi di non applicabilità"
        Me.utcEditValutazioneAr.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnCopiaTutto)
        Me.PanelBottom.Controls.Add(Me.btnChiudi)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 7
        '
        'btnCopiaTutto
        '
        Me.btnCopiaTutto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopiaTutto.Location = New System.Drawing.Point(392, 12)
        Me.btnCopiaTutto.Name = "btnCopiaTutto"
        Me.btnCopiaTutto.Size = New System.Drawing.Size(88, 24)
        Me.btnCopiaTutto.TabIndex = 0
        Me.btnCopiaTutto.Text = "Copia Tutto"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(496, 12)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(88, 24)
        Me.btnChiudi.TabIndex = 1
        Me.btnChiudi.Text = "Chiudi"
        '
        'FrmShowArCommento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcEditValutazioneAr)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmShowArCommento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMN"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.utcEditValutazioneAr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditValutazioneAr.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
