<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArchivioFtAllegati
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents utcArchivioAllegatiFt As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnAggiungi As System.Windows.Forms.Button
    Friend WithEvents grdArchivioAllegatiFt As Infragistics.Win.UltraWinGrid.UltraGrid
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents dsModulo As MilaNo.XModulo

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmArchivioFtAllegati))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Allegati", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alCollocazione")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alContenuto")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alDenominazione")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alId")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alIdentificativo")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alNumero")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alOrdine")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("comCodice")
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdArchivioAllegatiFt = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.dsModulo = New MilaNo.XModulo
        Me.utcArchivioAllegatiFt = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.btnAggiungi = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdArchivioAllegatiFt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcArchivioAllegatiFt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcArchivioAllegatiFt.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grdArchivioAllegatiFt)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'grdArchivioAllegatiFt
        '
        Me.grdArchivioAllegatiFt.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdArchivioAllegatiFt.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn1.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        UltraGridColumn1.Header.Caption = "Collocazione"
        UltraGridColumn1.Header.VisiblePosition = 4
        UltraGridColumn1.Width = 107
        UltraGridColumn2.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn2.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        UltraGridColumn2.Header.Caption = "Contenuto"
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Width = 116
        UltraGridColumn3.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn3.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        UltraGridColumn3.Header.Caption = "Denominazione"
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridColumn3.Width = 144
        UltraGridColumn4.Header.VisiblePosition = 6
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 46
        UltraGridColumn5.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn5.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        UltraGridColumn5.Header.Caption = "Identificativo"
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.Width = 114
        UltraGridColumn6.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn6.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        UltraGridColumn6.Header.Caption = "Numero"
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Width = 86
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Hidden = True
        UltraGridColumn7.Width = 42
        UltraGridColumn8.Header.VisiblePosition = 5
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.Width = 48
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        Me.grdArchivioAllegatiFt.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdArchivioAllegatiFt.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.grdArchivioAllegatiFt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.grdArchivioAllegatiFt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdArchivioAllegatiFt.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdArchivioAllegatiFt.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdArchivioAllegatiFt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdArchivioAllegatiFt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdArchivioAllegatiFt.Location = New System.Drawing.Point(0, 0)
        Me.grdArchivioAllegatiFt.Name = "grdArchivioAllegatiFt"
        Me.grdArchivioAllegatiFt.Size = New System.Drawing.Size(588, 292)
        Me.grdArchivioAllegatiFt.TabIndex = 13
        '
        'dsModulo
        '
        Me.dsModulo.DataSetName = "XModulo"
        Me.dsModulo.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'utcArchivioAllegatiFt
        '
        Me.utcArchivioAllegatiFt.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcArchivioAllegatiFt.Controls.Add(Me.UltraTabPageControl1)
        Me.utcArchivioAllegatiFt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcArchivioAllegatiFt.Location = New System.Drawing.Point(0, 0)
        Me.utcArchivioAllegatiFt.Name = "utcArchivioAllegatiFt"
        Me.utcArchivioAllegatiFt.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcArchivioAllegatiFt.Size = New System.Drawing.Size(592, 318)
        Me.utcArchivioAllegatiFt.TabIndex = 6
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Allegati"
        Me.utcArchivioAllegatiFt.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.btnChiudi)
        Me.PanelBottom.Controls.Add(Me.btnAggiungi)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 7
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
        'btnAggiungi
        '
        Me.btnAggiungi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungi.Location = New System.Drawing.Point(392, 12)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(88, 24)
        Me.btnAggiungi.TabIndex = 0
        Me.btnAggiungi.Text = "Aggiungi..."
        '
        'FrmArchivioFtAllegati
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcArchivioAllegatiFt)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmArchivioFtAllegati"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Archivio"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grdArchivioAllegatiFt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsModulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcArchivioAllegatiFt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcArchivioAllegatiFt.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
