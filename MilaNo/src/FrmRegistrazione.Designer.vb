<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistrazione
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents utcRegistrazione As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelAllegati As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtUtente As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStatoRegistrazione As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodice7 As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmRegistrazione))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelAllegati = New System.Windows.Forms.Panel
        Me.txtCodice8 = New System.Windows.Forms.TextBox
        Me.txtCodice7 = New System.Windows.Forms.TextBox
        Me.txtCodice6 = New System.Windows.Forms.TextBox
        Me.txtStatoRegistrazione = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCodice5 = New System.Windows.Forms.TextBox
        Me.txtCodice4 = New System.Windows.Forms.TextBox
        Me.txtCodice3 = New System.Windows.Forms.TextBox
        Me.txtCodice2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCodice1 = New System.Windows.Forms.TextBox
        Me.txtUtente = New System.Windows.Forms.TextBox
        Me.lblNumero = New System.Windows.Forms.Label
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.utcRegistrazione = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelAllegati.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.utcRegistrazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcRegistrazione.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelAllegati)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(598, 166)
        '
        'PanelAllegati
        '
        Me.PanelAllegati.Controls.Add(Me.txtCodice8)
        Me.PanelAllegati.Controls.Add(Me.txtCodice7)
        Me.PanelAllegati.Controls.Add(Me.txtCodice6)
        Me.PanelAllegati.Controls.Add(Me.txtStatoRegistrazione)
        Me.PanelAllegati.Controls.Add(Me.Label1)
        Me.PanelAllegati.Controls.Add(Me.txtCodice5)
        Me.PanelAllegati.Controls.Add(Me.txtCodice4)
        Me.PanelAllegati.Controls.Add(Me.txtCodice3)
        Me.PanelAllegati.Controls.Add(Me.txtCodice2)
        Me.PanelAllegati.Controls.Add(Me.Label4)
        Me.PanelAllegati.Controls.Add(Me.txtCodice1)
        Me.PanelAllegati.Controls.Add(Me.txtUtente)
        Me.PanelAllegati.Controls.Add(Me.lblNumero)
        Me.PanelAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAllegati.Location = New System.Drawing.Point(0, 0)
        Me.PanelAllegati.Name = "PanelAllegati"
        Me.PanelAllegati.Size = New System.Drawing.Size(598, 166)
        Me.PanelAllegati.TabIndex = 0
        '
        'txtCodice8
        '
        Me.txtCodice8.Location = New System.Drawing.Point(520, 80)
        Me.txtCodice8.MaxLength = 5
        Me.txtCodice8.Name = "txtCodice8"
        Me.txtCodice8.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice8.TabIndex = 9
        Me.txtCodice8.Text = ""
        '
        'txtCodice7
        '
        Me.txtCodice7.Location = New System.Drawing.Point(448, 80)
        Me.txtCodice7.MaxLength = 5
        Me.txtCodice7.Name = "txtCodice7"
        Me.txtCodice7.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice7.TabIndex = 8
        Me.txtCodice7.Text = ""
        '
        'txtCodice6
        '
        Me.txtCodice6.Location = New System.Drawing.Point(376, 80)
        Me.txtCodice6.MaxLength = 5
        Me.txtCodice6.Name = "txtCodice6"
        Me.txtCodice6.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice6.TabIndex = 7
        Me.txtCodice6.Text = ""
        '
        'txtStatoRegistrazione
        '
        Me.txtStatoRegistrazione.Location = New System.Drawing.Point(16, 128)
        Me.txtStatoRegistrazione.Name = "txtStatoRegistrazione"
        Me.txtStatoRegistrazione.ReadOnly = True
        Me.txtStatoRegistrazione.Size = New System.Drawing.Size(568, 20)
        Me.txtStatoRegistrazione.TabIndex = 10
        Me.txtStatoRegistrazione.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Stato Registrazione:"
        '
        'txtCodice5
        '
        Me.txtCodice5.Location = New System.Drawing.Point(304, 80)
        Me.txtCodice5.MaxLength = 5
        Me.txtCodice5.Name = "txtCodice5"
        Me.txtCodice5.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice5.TabIndex = 6
        Me.txtCodice5.Text = ""
        '
        'txtCodice4
        '
        Me.txtCodice4.Location = New System.Drawing.Point(232, 80)
        Me.txtCodice4.MaxLength = 5
        Me.txtCodice4.Name = "txtCodice4"
        Me.txtCodice4.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice4.TabIndex = 5
        Me.txtCodice4.Text = ""
        '
        'txtCodice3
        '
        Me.txtCodice3.Location = New System.Drawing.Point(160, 80)
        Me.txtCodice3.MaxLength = 5
        Me.txtCodice3.Name = "txtCodice3"
        Me.txtCodice3.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice3.TabIndex = 4
        Me.txtCodice3.Text = ""
        '
        'txtCodice2
        '
        Me.txtCodice2.Location = New System.Drawing.Point(88, 80)
        Me.txtCodice2.MaxLength = 5
        Me.txtCodice2.Name = "txtCodice2"
        Me.txtCodice2.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice2.TabIndex = 3
        Me.txtCodice2.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Codice:"
        '
        'txtCodice1
        '
        Me.txtCodice1.Location = New System.Drawing.Point(16, 80)
        Me.txtCodice1.MaxLength = 5
        Me.txtCodice1.Name = "txtCodice1"
        Me.txtCodice1.Size = New System.Drawing.Size(64, 20)
        Me.txtCodice1.TabIndex = 2
        Me.txtCodice1.Text = ""
        '
        'txtUtente
        '
        Me.txtUtente.Location = New System.Drawing.Point(16, 32)
        Me.txtUtente.MaxLength = 36
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(568, 20)
        Me.txtUtente.TabIndex = 1
        Me.txtUtente.Text = ""
        '
        'lblNumero
        '
        Me.lblNumero.Location = New System.Drawing.Point(16, 16)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(104, 16)
        Me.lblNumero.TabIndex = 0
        Me.lblNumero.Text = "Utente:"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Controls.Add(Me.btnOk)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 192)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(602, 48)
        Me.PanelBottom.TabIndex = 13
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(496, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 11
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(392, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 10
        Me.btnOk.Text = "Ok"
        '
        'utcRegistrazione
        '
        Me.utcRegistrazione.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcRegistrazione.Controls.Add(Me.UltraTabPageControl1)
        Me.utcRegistrazione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcRegistrazione.Location = New System.Drawing.Point(0, 0)
        Me.utcRegistrazione.Name = "utcRegistrazione"
        Me.utcRegistrazione.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcRegistrazione.Size = New System.Drawing.Size(602, 192)
        Me.utcRegistrazione.TabIndex = 12
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Registrazione"
        Me.utcRegistrazione.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(598, 166)
        '
        'FrmRegistrazione
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(602, 240)
        Me.Controls.Add(Me.utcRegistrazione)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRegistrazione"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMN"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelAllegati.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.utcRegistrazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcRegistrazione.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
