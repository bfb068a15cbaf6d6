<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditIntestazione
    Inherits System.Windows.Forms.Form

    'System.Windows.Forms.Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components) Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents utcEditCopertina As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelImmagini As System.Windows.Forms.Panel
    Friend WithEvents txtDocumentoNumero As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumentoNumero As System.Windows.Forms.Label
    Friend WithEvents PanelImmagineBottom As System.Windows.Forms.Panel
    Friend WithEvents txtImmagineLink As System.Windows.Forms.TextBox
    Friend WithEvents btnSfoglia As System.Windows.Forms.Button
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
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
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents txtRevisioneNumero As System.Windows.Forms.TextBox
    Friend WithEvents lblRevisioneNumero As System.Windows.Forms.Label
    Friend WithEvents txtSocieta As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditIntestazione))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelImmagini = New System.Windows.Forms.Panel
        Me.txtRevisioneNumero = New System.Windows.Forms.TextBox
        Me.lblRevisioneNumero = New System.Windows.Forms.Label
        Me.txtData = New System.Windows.Forms.TextBox
        Me.lblData = New System.Windows.Forms.Label
        Me.txtDocumentoNumero = New System.Windows.Forms.TextBox
        Me.lblDocumentoNumero = New System.Windows.Forms.Label
        Me.txtSocieta = New System.Windows.Forms.TextBox
        Me.PanelImmagineBottom = New System.Windows.Forms.Panel
        Me.txtImmagineLink = New System.Windows.Forms.TextBox
        Me.btnSfoglia = New System.Windows.Forms.Button
        Me.lblTitolo = New System.Windows.Forms.Label
        Me.txtPercorso = New System.Windows.Forms.TextBox
        Me.lblPercorso = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.lblFile = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbxAnteprima = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.PanelAnteprimaBottom = New System.Windows.Forms.Panel
        Me.txtAnteprimaLink = New System.Windows.Forms.TextBox
        Me.utcEditCopertina = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelImmagini.SuspendLayout()
        Me.PanelImmagineBottom.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelAnteprimaBottom.SuspendLayout()
        CType(Me.utcEditCopertina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditCopertina.SuspendLayout()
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
        Me.PanelImmagini.Controls.Add(Me.txtRevisioneNumero)
        Me.PanelImmagini.Controls.Add(Me.lblRevisioneNumero)
        Me.PanelImmagini.Controls.Add(Me.txtData)
        Me.PanelImmagini.Controls.Add(Me.lblData)
        Me.PanelImmagini.Controls.Add(Me.txtDocumentoNumero)
        Me.PanelImmagini.Controls.Add(Me.lblDocumentoNumero)
        Me.PanelImmagini.Controls.Add(Me.txtSocieta)
        Me.PanelImmagini.Controls.Add(Me.PanelImmagineBottom)
        Me.PanelImmagini.Controls.Add(Me.btnSfoglia)
        Me.PanelImmagini.Controls.Add(Me.lblTitolo)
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
        'txtRevisioneNumero
        '
        Me.txtRevisioneNumero.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRevisioneNumero.Location = New System.Drawing.Point(256, 200)
        Me.txtRevisioneNumero.Name = "txtRevisioneNumero"
        Me.txtRevisioneNumero.Size = New System.Drawing.Size(112, 20)
        Me.txtRevisioneNumero.TabIndex = 7
        Me.txtRevisioneNumero.Text = ""
        '
        'lblRevisioneNumero
        '
        Me.lblRevisioneNumero.Location = New System.Drawing.Point(256, 184)
        Me.lblRevisioneNumero.Name = "lblRevisioneNumero"
        Me.lblRevisioneNumero.Size = New System.Drawing.Size(112, 16)
        Me.lblRevisioneNumero.TabIndex = 17
        Me.lblRevisioneNumero.Text = "Revisione Numero:"
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(136, 200)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(112, 20)
        Me.txtData.TabIndex = 6
        Me.txtData.Text = ""
        '
        'lblData
        '
        Me.lblData.Location = New System.Drawing.Point(136, 184)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(112, 16)
        Me.lblData.TabIndex = 15
        Me.lblData.Text = "Data:"
        '
        'txtDocumentoNumero
        '
        Me.txtDocumentoNumero.Location = New System.Drawing.Point(16, 200)
        Me.txtDocumentoNumero.Name = "txtDocumentoNumero"
        Me.txtDocumentoNumero.Size = New System.Drawing.Size(112, 20)
        Me.txtDocumentoNumero.TabIndex = 5
        Me.txtDocumentoNumero.Text = ""
        '
        'lblDocumentoNumero
        '
        Me.lblDocumentoNumero.Location = New System.Drawing.Point(16, 184)
        Me.lblDocumentoNumero.Name = "lblDocumentoNumero"
        Me.lblDocumentoNumero.Size = New System.Drawing.Size(112, 16)
        Me.lblDocumentoNumero.TabIndex = 13
        Me.lblDocumentoNumero.Text = "Documento Numero:"
        '
        'txtSocieta
        '
        Me.txtSocieta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSocieta.Location = New System.Drawing.Point(16, 32)
        Me.txtSocieta.Name = "txtSocieta"
        Me.txtSocieta.Size = New System.Drawing.Size(352, 20)
        Me.txtSocieta.TabIndex = 1
        Me.txtSocieta.Text = ""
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
        Me.txtImmagineLink.TabIndex = 8
        Me.txtImmagineLink.Text = ""
        '
        'btnSfoglia
        '
        Me.btnSfoglia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSfoglia.Location = New System.Drawing.Point(296, 96)
        Me.btnSfoglia.Name = "btnSfoglia"
        Me.btnSfoglia.Size = New System.Drawing.Size(75, 24)
        Me.btnSfoglia.TabIndex = 3
        Me.btnSfoglia.Text = "Sfoglia..."
        '
        'lblTitolo
        '
        Me.lblTitolo.Location = New System.Drawing.Point(16, 16)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(100, 16)
        Me.lblTitolo.TabIndex = 8
        Me.lblTitolo.Text = "Società:"
        '
        'txtPercorso
        '
        Me.txtPercorso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPercorso.Location = New System.Drawing.Point(16, 144)
        Me.txtPercorso.Name = "txtPercorso"
        Me.txtPercorso.Size = New System.Drawing.Size(352, 20)
        Me.txtPercorso.TabIndex = 4
        Me.txtPercorso.Text = ""
        '
        'lblPercorso
        '
        Me.lblPercorso.Location = New System.Drawing.Point(16, 128)
        Me.lblPercorso.Name = "lblPercorso"
        Me.lblPercorso.Size = New System.Drawing.Size(192, 16)
        Me.lblPercorso.TabIndex = 2
        Me.lblPercorso.Text = "Percorso Immagine Logo Società:"
        '
        'txtFile
        '
        Me.txtFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFile.Location = New System.Drawing.Point(16, 96)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(264, 20)
        Me.txtFile.TabIndex = 2
        Me.txtFile.Text = ""
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(16, 80)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(176, 16)
        Me.lblFile.TabIndex = 0
        Me.lblFile.Text = "File Immagine Logo Società:"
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
        'utcEditCopertina
        '
        Me.utcEditCopertina.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditCopertina.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditCopertina.Controls.Add(Me.UltraTabPageControl2)
        Me.utcEditCopertina.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditCopertina.Location = New System.Drawing.Point(0, 0)
        Me.utcEditCopertina.Name = "utcEditCopertina"
        Me.utcEditCopertina.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditCopertina.Size = New System.Drawing.Size(392, 318)
        Me.utcEditCopertina.TabIndex = 10
        UltraTab1.Key = "tabDatiIntestazione"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Dati Intestazione"
        UltraTab2.Key = "tabAnteprima"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Anteprima Immagine"
        Me.utcEditCopertina.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(388, 292)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Controls.Add(Me.btnOk)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(392, 48)
        Me.PanelBottom.TabIndex = 11
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(296, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 10
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(192, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 9
        Me.btnOk.Text = "Ok"
        '
        'FrmEditIntestazione
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(392, 366)
        Me.Controls.Add(Me.utcEditCopertina)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 400)
        Me.Name = "FrmEditIntestazione"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Intestazione"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelImmagini.ResumeLayout(False)
        Me.PanelImmagineBottom.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelAnteprimaBottom.ResumeLayout(False)
        CType(Me.utcEditCopertina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditCopertina.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
