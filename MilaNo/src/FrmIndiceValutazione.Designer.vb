Option Strict Off
Option Explicit On
Partial Class FrmIndiceValutazione
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Override8 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Override9 As Infragistics.Win.UltraWinTree.Override
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmIndiceValutazione))
        Override9 = New Infragistics.Win.UltraWinTree.Override
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.trvAnalisideiRischi = New Infragistics.Win.UltraWinTree.UltraTree
        Me.ImageListStatoRisultato = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.trvFascicoloTecnico = New Infragistics.Win.UltraWinTree.UltraTree
        Me.utcIndiceValutazione = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnComprimi = New System.Windows.Forms.Button
        Me.btnEspandi = New System.Windows.Forms.Button
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.btnVai = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.trvAnalisideiRischi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.trvFascicoloTecnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcIndiceValutazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcIndiceValutazione.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.trvAnalisideiRischi)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'trvAnalisideiRischi
        '
        Me.trvAnalisideiRischi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvAnalisideiRischi.ImageList = Me.ImageListStatoRisultato
        Me.trvAnalisideiRischi.Indent = 40
        Me.trvAnalisideiRischi.Location = New System.Drawing.Point(0, 0)
        Me.trvAnalisideiRischi.Name = "trvAnalisideiRischi"
        Override8.NodeSpacingAfter = 2
        Override8.NodeSpacingBefore = 2
        Me.trvAnalisideiRischi.Override = Override8
        Me.trvAnalisideiRischi.Size = New System.Drawing.Size(588, 292)
        Me.trvAnalisideiRischi.TabIndex = 0
        '
        'ImageListStatoRisultato
        '
        Me.ImageListStatoRisultato.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListStatoRisultato.ImageStream = CType(resources.GetObject("ImageListStatoRisultato.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListStatoRisultato.TransparentColor = System.Drawing.Color.Transparent
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.trvFascicoloTecnico)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(588, 292)
        '
        'trvFascicoloTecnico
        '
        Me.trvFascicoloTecnico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvFascicoloTecnico.ImageList = Me.ImageListStatoRisultato
        Me.trvFascicoloTecnico.Indent = 40
        Me.trvFascicoloTecnico.Location = New System.Drawing.Point(0, 0)
        Me.trvFascicoloTecnico.Name = "trvFascicoloTecnico"
        Override9.NodeSpacingAfter = 2
        Override9.NodeSpacingBefore = 2
        Me.trvFascicoloTecnico.Override = Override9
        Me.trvFascicoloTecnico.Size = New System.Drawing.Size(588, 292)
        Me.trvFascicoloTecnico.TabIndex = 15
        '
        'utcIndiceValutazione
        '
        Me.utcIndiceValutazione.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcIndiceValutazione.Controls.Add(Me.UltraTabPageControl1)
        Me.utcIndiceValutazione.Controls.Add(Me.UltraTabPageControl2)
        Me.utcIndiceValutazione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcIndiceValutazione.Location = New System.Drawing.Point(0, 0)
        Me.utcIndiceValutazione.Name = "utcIndiceValutazione"
        Me.utcIndiceValutazione.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcIndiceValutazione.Size = New System.Drawing.Size(592, 318)
        Me.utcIndiceValutazione.TabIndex = 8
        UltraTab1.Key = "tabAnalisideiRischi"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Analisi dei Rischi"
        UltraTab2.Key = "tabFascicoloTecnico"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Fascicolo Tecnico"
        Me.utcIndiceValutazione.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnComprimi)
        Me.PanelBottom.Controls.Add(Me.btnEspandi)
        Me.PanelBottom.Controls.Add(Me.btnChiudi)
        Me.PanelBottom.Controls.Add(Me.btnVai)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 9
        '
        'btnComprimi
        '
        Me.btnComprimi.Location = New System.Drawing.Point(112, 12)
        Me.btnComprimi.Name = "btnComprimi"
        Me.btnComprimi.Size = New System.Drawing.Size(88, 24)
        Me.btnComprimi.TabIndex = 3
        Me.btnComprimi.Text = "Comprimi"
        '
        'btnEspandi
        '
        Me.btnEspandi.Location = New System.Drawing.Point(8, 12)
        Me.btnEspandi.Name = "btnEspandi"
        Me.btnEspandi.Size = New System.Drawing.Size(88, 24)
        Me.btnEspandi.TabIndex = 2
        Me.btnEspandi.Text = "Espandi"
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
        'btnVai
        '
        Me.btnVai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVai.Location = New System.Drawing.Point(392, 12)
        Me.btnVai.Name = "btnVai"
        Me.btnVai.Size = New System.Drawing.Size(88, 24)
        Me.btnVai.TabIndex = 0
        Me.btnVai.Text = "Vai a..."
        '
        'FrmIndiceValutazione
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcIndiceValutazione)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmIndiceValutazione"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Indice di Valutazione"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.trvAnalisideiRischi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.trvFascicoloTecnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcIndiceValutazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcIndiceValutazione.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents utcIndiceValutazione As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnVai As System.Windows.Forms.Button
	Friend WithEvents PanelBottom As System.Windows.Forms.Panel
	Friend WithEvents ImageListStatoRisultato As System.Windows.Forms.ImageList
	Friend WithEvents trvAnalisideiRischi As Infragistics.Win.UltraWinTree.UltraTree
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents trvFascicoloTecnico As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents btnComprimi As System.Windows.Forms.Button
    Friend WithEvents btnEspandi As System.Windows.Forms.Button
#End Region 
End Class
