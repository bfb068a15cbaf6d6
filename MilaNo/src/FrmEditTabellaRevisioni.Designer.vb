Partial Class FrmEditTabellaRevisioni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents utcEditQuadroNormativo As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelAllegati As System.Windows.Forms.Panel
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents txtOrdine As System.Windows.Forms.TextBox
    Friend WithEvents lblOrdine As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtPreparato As System.Windows.Forms.TextBox
    Friend WithEvents txtVerificato As System.Windows.Forms.TextBox
    Friend WithEvents txtApprovato As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditTabellaRevisioni))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelAllegati = New System.Windows.Forms.Panel
        Me.txtApprovato = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtVerificato = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPreparato = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtData = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNumero = New System.Windows.Forms.TextBox
        Me.lblNumero = New System.Windows.Forms.Label
        Me.utcEditQuadroNormativo = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.txtOrdine = New System.Windows.Forms.TextBox
        Me.lblOrdine = New System.Windows.Forms.Label
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelAllegati.SuspendLayout()
        CType(Me.utcEditQuadroNormativo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditQuadroNormativo.SuspendLayout()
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
        Me.PanelAllegati.Controls.Add(Me.txtApprovato)
        Me.PanelAllegati.Controls.Add(Me.Label5)
        Me.PanelAllegati.Controls.Add(Me.txtVerificato)
        Me.PanelAllegati.Controls.Add(Me.Label4)
        Me.PanelAllegati.Controls.Add(Me.txtPreparato)
        Me.PanelAllegati.Controls.Add(Me.Label3)
        Me.PanelAllegati.Controls.Add(Me.txtNote)
        Me.PanelAllegati.Controls.Add(Me.Label2)
        Me.PanelAllegati.Controls.Add(Me.txtData)
        Me.PanelAllegati.Controls.Add(Me.Label1)
        Me.PanelAllegati.Controls.Add(Me.txtNumero)
        Me.PanelAllegati.Controls.Add(Me.lblNumero)
        Me.PanelAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAllegati.Location = New System.Drawing.Point(0, 0)
        Me.PanelAllegati.Name = "PanelAllegati"
        Me.PanelAllegati.Size = New System.Drawing.Size(588, 292)
        Me.PanelAllegati.TabIndex = 0
        '
        'txtApprovato
        '
        Me.txtApprovato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApprovato.Location = New System.Drawing.Point(18, 256)
        Me.txtApprovato.Name = "txtApprovato"
        Me.txtApprovato.Size = New System.Drawing.Size(552, 20)
        Me.txtApprovato.TabIndex = 6
        Me.txtApprovato.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(18, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Approvato:"
        '
        'txtVerificato
        '
        Me.txtVerificato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVerificato.Location = New System.Drawing.Point(16, 208)
        Me.txtVerificato.Name = "txtVerificato"
        Me.txtVerificato.Size = New System.Drawing.Size(552, 20)
        Me.txtVerificato.TabIndex = 5
        Me.txtVerificato.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Verificato:"
        '
        'txtPreparato
        '
        Me.txtPreparato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPreparato.Location = New System.Drawing.Point(16, 160)
        Me.txtPreparato.Name = "txtPreparato"
        Me.txtPreparato.Size = New System.Drawing.Size(552, 20)
        Me.txtPreparato.TabIndex = 4
        Me.txtPreparato.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Preparato:"
        '
        'txtNote
        '
        Me.txtNote.AcceptsReturn = True
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(16, 80)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(552, 48)
        Me.txtNote.TabIndex = 3
        Me.txtNote.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Note:"
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(304, 32)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(264, 20)
        Me.txtData.TabIndex = 2
        Me.txtData.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(304, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Data:"
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(16, 32)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(264, 20)
        Me.txtNumero.TabIndex = 1
        Me.txtNumero.Text = ""
        '
        'lblNumero
        '
        Me.lblNumero.Location = New System.Drawing.Point(16, 16)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(104, 16)
        Me.lblNumero.TabIndex = 0
        Me.lblNumero.Text = "Revisione Numero:"
        '
        'utcEditQuadroNormativo
        '
        Me.utcEditQuadroNormativo.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditQuadroNormativo.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditQuadroNormativo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditQuadroNormativo.Location = New System.Drawing.Point(0, 0)
        Me.utcEditQuadroNormativo.Name = "utcEditQuadroNormativo"
        Me.utcEditQuadroNormativo.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditQuadroNormativo.Size = New System.Drawing.Size(592, 318)
        Me.utcEditQuadroNormativo.TabIndex = 8
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Revisione"
        Me.utcEditQuadroNormativo.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        'FrmEditTabellaRevisioni
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcEditQuadroNormativo)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmEditTabellaRevisioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelAllegati.ResumeLayout(False)
        CType(Me.utcEditQuadroNormativo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditQuadroNormativo.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
