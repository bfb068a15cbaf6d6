Partial Class FrmEditFtRiepilogo
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents PanelRiepilogo As System.Windows.Forms.Panel
    Friend WithEvents cboStato As Infragistics.Win.UltraWinGrid.UltraCombo
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ImageListStatoRisultato As System.Windows.Forms.ImageList
    Friend WithEvents lblRisultato As System.Windows.Forms.Label
    Friend WithEvents dsStatoRisultato As MilaNo.XLookUp
    Friend WithEvents cboRisultato As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents utcEditFtRiepilogo As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents lblStato As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditFtRiepilogo))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Risultato", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("risCodice")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("risDescrizione")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Stato", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("staCodice")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("staDescrizione")
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelRiepilogo = New System.Windows.Forms.Panel
        Me.cboRisultato = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.dsStatoRisultato = New MilaNo.XLookUp
        Me.ImageListStatoRisultato = New System.Windows.Forms.ImageList(Me.components)
        Me.lblRisultato = New System.Windows.Forms.Label
        Me.lblStato = New System.Windows.Forms.Label
        Me.cboStato = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.utcEditFtRiepilogo = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelRiepilogo.SuspendLayout()
        CType(Me.cboRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsStatoRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcEditFtRiepilogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditFtRiepilogo.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelRiepilogo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(300, 79)
        '
        'PanelRiepilogo
        '
        Me.PanelRiepilogo.Controls.Add(Me.cboRisultato)
        Me.PanelRiepilogo.Controls.Add(Me.lblRisultato)
        Me.PanelRiepilogo.Controls.Add(Me.lblStato)
        Me.PanelRiepilogo.Controls.Add(Me.cboStato)
        Me.PanelRiepilogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRiepilogo.Location = New System.Drawing.Point(0, 0)
        Me.PanelRiepilogo.Name = "PanelRiepilogo"
        Me.PanelRiepilogo.Size = New System.Drawing.Size(300, 79)
        Me.PanelRiepilogo.TabIndex = 0
        '
        'cboRisultato
        '
        Me.cboRisultato.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboRisultato.DataMember = "Risultato"
        Me.cboRisultato.DataSource = Me.dsStatoRisultato
        Me.cboRisultato.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 42
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn5.Width = 109
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5})
        Me.cboRisultato.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboRisultato.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboRisultato.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboRisultato.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboRisultato.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboRisultato.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboRisultato.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboRisultato.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboRisultato.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboRisultato.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboRisultato.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboRisultato.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboRisultato.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboRisultato.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboRisultato.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboRisultato.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboRisultato.DisplayMember = "risDescrizione"
        Me.cboRisultato.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboRisultato.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboRisultato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRisultato.ImageList = Me.ImageListStatoRisultato
        Me.cboRisultato.Location = New System.Drawing.Point(160, 32)
        Me.cboRisultato.Name = "cboRisultato"
        Me.cboRisultato.Size = New System.Drawing.Size(128, 22)
        Me.cboRisultato.TabIndex = 4
        Me.cboRisultato.ValueMember = "risCodice"
        '
        'dsStatoRisultato
        '
        Me.dsStatoRisultato.DataSetName = "XLookUp"
        Me.dsStatoRisultato.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'ImageListStatoRisultato
        '
        Me.ImageListStatoRisultato.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListStatoRisultato.ImageStream = CType(resources.GetObject("ImageListStatoRisultato.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListStatoRisultato.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblRisultato
        '
        Me.lblRisultato.Location = New System.Drawing.Point(160, 16)
        Me.lblRisultato.Name = "lblRisultato"
        Me.lblRisultato.Size = New System.Drawing.Size(100, 16)
        Me.lblRisultato.TabIndex = 3
        Me.lblRisultato.Text = "Risultato:"
        '
        'lblStato
        '
        Me.lblStato.Location = New System.Drawing.Point(16, 16)
        Me.lblStato.Name = "lblStato"
        Me.lblStato.Size = New System.Drawing.Size(100, 16)
        Me.lblStato.TabIndex = 1
        Me.lblStato.Text = "Stato:"
        '
        'cboStato
        '
        Me.cboStato.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboStato.DataMember = "Stato"
        Me.cboStato.DataSource = Me.dsStatoRisultato
        Me.cboStato.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 109
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.cboStato.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboStato.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboStato.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboStato.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboStato.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboStato.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboStato.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboStato.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboStato.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboStato.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboStato.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboStato.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboStato.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboStato.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboStato.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboStato.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboStato.DisplayMember = "staDescrizione"
        Me.cboStato.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Default
        Me.cboStato.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboStato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStato.ImageList = Me.ImageListStatoRisultato
        Me.cboStato.Location = New System.Drawing.Point(16, 32)
        Me.cboStato.Name = "cboStato"
        Me.cboStato.Size = New System.Drawing.Size(128, 22)
        Me.cboStato.TabIndex = 0
        Me.cboStato.ValueMember = "staCodice"
        '
        'utcEditFtRiepilogo
        '
        Me.utcEditFtRiepilogo.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditFtRiepilogo.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditFtRiepilogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditFtRiepilogo.Location = New System.Drawing.Point(0, 0)
        Me.utcEditFtRiepilogo.Name = "utcEditFtRiepilogo"
        Me.utcEditFtRiepilogo.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditFtRiepilogo.Size = New System.Drawing.Size(304, 105)
        Me.utcEditFtRiepilogo.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Riepilogo"
        Me.utcEditFtRiepilogo.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(300, 79)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Controls.Add(Me.btnOk)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 105)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(304, 48)
        Me.PanelBottom.TabIndex = 3
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(208, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(104, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        '
        'FrmEditFtRiepilogo
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(304, 153)
        Me.Controls.Add(Me.utcEditFtRiepilogo)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(310, 182)
        Me.Name = "FrmEditFtRiepilogo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica Risultato Comma"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelRiepilogo.ResumeLayout(False)
        CType(Me.cboRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsStatoRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcEditFtRiepilogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditFtRiepilogo.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
