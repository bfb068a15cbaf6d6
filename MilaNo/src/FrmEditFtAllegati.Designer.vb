<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditFtAllegati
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
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents txtOrdine As System.Windows.Forms.TextBox
    Friend WithEvents lblOrdine As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    'Può essere modificata tramite Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditFtAllegati))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelAllegati = New System.Windows.Forms.Panel()
        Me.txtContenuto = New System.Windows.Forms.TextBox()
        Me.lblContenuto = New System.Windows.Forms.Label()
        Me.txtCollocazione = New System.Windows.Forms.TextBox()
        Me.lblCollocazione = New System.Windows.Forms.Label()
        Me.txtDenominazione = New System.Windows.Forms.TextBox()
        Me.lblDenominazione = New System.Windows.Forms.Label()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtIdentificativo = New System.Windows.Forms.TextBox()
        Me.lblIdentificativo = New System.Windows.Forms.Label()
        Me.utcEditAllegatiFt = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.txtOrdine = New System.Windows.Forms.TextBox()
        Me.lblOrdine = New System.Windows.Forms.Label()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelAllegati.SuspendLayout()
        CType(Me.utcEditAllegatiFt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditAllegatiFt.SuspendLayout()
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
        Me.PanelAllegati.Controls.Add(Me.txtContenuto)
        Me.PanelAllegati.Controls.Add(Me.lblContenuto)
        Me.PanelAllegati.Controls.Add(Me.txtCollocazione)
        Me.PanelAllegati.Controls.Add(Me.lblCollocazione)
        Me.PanelAllegati.Controls.Add(Me.txtDenominazione)
        Me.PanelAllegati.Controls.Add(Me.lblDenominazione)
        Me.PanelAllegati.Controls.Add(Me.txtNumero)
        Me.PanelAllegati.Controls.Add(Me.lblNumero)
        Me.PanelAllegati.Controls.Add(Me.txtIdentificativo)
        Me.PanelAllegati.Controls.Add(Me.lblIdentificativo)
        Me.PanelAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAllegati.Location = New System.Drawing.Point(0, 0)
        Me.PanelAllegati.Name = "PanelAllegati"
        Me.PanelAllegati.Size = New System.Drawing.Size(588, 292)
        Me.PanelAllegati.TabIndex = 0
        '
        'txtContenuto
        '
        Me.txtContenuto.AcceptsReturn = True
        Me.txtContenuto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtContenuto.Location = New System.Drawing.Point(16, 184)
        Me.txtContenuto.Multiline = True
        Me.txtContenuto.Name = "txtContenuto"
        Me.txtContenuto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContenuto.Size = New System.Drawing.Size(552, 96)
        Me.txtContenuto.TabIndex = 5
        Me.txtContenuto.Text = ""
        '
        'lblContenuto
        '
        Me.lblContenuto.Location = New System.Drawing.Point(16, 168)
        Me.lblContenuto.Name = "lblContenuto"
        Me.lblContenuto.Size = New System.Drawing.Size(544, 16)
        Me.lblContenuto.TabIndex = 8
        Me.lblContenuto.Text = "Contenuto: (non inserito nella stampa)"
        '
        'txtCollocazione
        '
        Me.txtCollocazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCollocazione.Location = New System.Drawing.Point(16, 144)
        Me.txtCollocazione.Name = "txtCollocazione"
        Me.txtCollocazione.Size = New System.Drawing.Size(552, 20)
        Me.txtCollocazione.TabIndex = 4
        Me.txtCollocazione.Text = ""
        '
        'lblCollocazione
        '
        Me.lblCollocazione.Location = New System.Drawing.Point(16, 128)
        Me.lblCollocazione.Name = "lblCollocazione"
        Me.lblCollocazione.Size = New System.Drawing.Size(100, 16)
        Me.lblCollocazione.TabIndex = 4
        Me.lblCollocazione.Text = "Collocazione:"
        '
        'txtDenominazione
        '
        Me.txtDenominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDenominazione.Location = New System.Drawing.Point(16, 64)
        Me.txtDenominazione.Name = "txtDenominazione"
        Me.txtDenominazione.Size = New System.Drawing.Size(552, 20)
        Me.txtDenominazione.TabIndex = 2
        Me.txtDenominazione.Text = ""
        '
        'lblDenominazione
        '
        Me.lblDenominazione.Location = New System.Drawing.Point(16, 48)
        Me.lblDenominazione.Name = "lblDenominazione"
        Me.lblDenominazione.Size = New System.Drawing.Size(100, 16)
        Me.lblDenominazione.TabIndex = 2
        Me.lblDenominazione.Text = "Denominazione:"
        '
        'txtNumero
        '
        Me.txtNumero.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumero.Location = New System.Drawing.Point(16, 24)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(552, 20)
        Me.txtNumero.TabIndex = 1
        Me.txtNumero.Text = ""
        '
        'lblNumero
        '
        Me.lblNumero.Location = New System.Drawing.Point(16, 8)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(100, 16)
        Me.lblNumero.TabIndex = 0
        Me.lblNumero.Text = "Numero:"
        '
        'txtIdentificativo
        '
        Me.txtIdentificativo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdentificativo.Location = New System.Drawing.Point(16, 104)
        Me.txtIdentificativo.Name = "txtIdentificativo"
        Me.txtIdentificativo.Size = New System.Drawing.Size(552, 20)
        Me.txtIdentificativo.TabIndex = 3
        Me.txtIdentificativo.Text = ""
        '
        'lblIdentificativo
        '
        Me.lblIdentificativo.Location = New System.Drawing.Point(16, 88)
        Me.lblIdentificativo.Name = "lblIdentificativo"
        Me.lblIdentificativo.Size = New System.Drawing.Size(100, 16)
        Me.lblIdentificativo.TabIndex = 6
        Me.lblIdentificativo.Text = "Identificativo:"
        '
        'utcEditAllegatiFt
        '
        Me.utcEditAllegatiFt.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditAllegatiFt.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditAllegatiFt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditAllegatiFt.Location = New System.Drawing.Point(0, 0)
        Me.utcEditAllegatiFt.Name = "utcEditAllegatiFt"
        Me.utcEditAllegatiFt.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditAllegatiFt.Size = New System.Drawing.Size(592, 318)
        Me.utcEditAllegatiFt.TabIndex = 4
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Allegato"
        Me.utcEditAllegatiFt.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        Me.PanelBottom.TabIndex = 5
        '
        'txtOrdine
        '
        Me.txtOrdine.Location = New System.Drawing.Point(56, 16)
        Me.txtOrdine.Name = "txtOrdine"
        Me.txtOrdine.Size = New System.Drawing.Size(80, 20)
        Me.txtOrdine.TabIndex = 6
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
        Me.btnAnnulla.TabIndex = 8
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(392, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "Ok"
        '
        'FrmEditFtAllegati
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcEditAllegatiFt)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmEditFtAllegati"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelAllegati.ResumeLayout(False)
        CType(Me.utcEditAllegatiFt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditAllegatiFt.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents PanelAllegati As System.Windows.Forms.Panel
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents txtDenominazione As System.Windows.Forms.TextBox
    Friend WithEvents lblDenominazione As System.Windows.Forms.Label
    Friend WithEvents txtIdentificativo As System.Windows.Forms.TextBox
    Friend WithEvents lblIdentificativo As System.Windows.Forms.Label
    Friend WithEvents txtCollocazione As System.Windows.Forms.TextBox
    Friend WithEvents lblCollocazione As System.Windows.Forms.Label
    Friend WithEvents txtContenuto As System.Windows.Forms.TextBox
    Friend WithEvents lblContenuto As System.Windows.Forms.Label
    Friend WithEvents utcEditAllegatiFt As Infragistics.Win.UltraWinTabControl.UltraTabControl
End Class
