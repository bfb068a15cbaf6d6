<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTabellaRevisioni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ImageListFunzioni As System.Windows.Forms.ImageList
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelImmagini As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents dsSalvataggio As MilaNo.XSalvataggio
    Friend WithEvents tbbTabellaRevisioniSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbTabellaRevisioniNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbTabellaRevisioniSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbTabellaRevisioniModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbTabellaRevisioniSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbTabellaRevisioniElimina As System.Windows.Forms.ToolBarButton
    Friend WithEvents utcTabellaRevisioni As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents grdTabellaRevisioni As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbarTabellaRevisioni As System.Windows.Forms.ToolBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmTabellaRevisioni))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Revisioni", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revApprovato")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revData")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revId")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revNote")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revNumero")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revOrdine")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revPreparato")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("revVerificato")
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelImmagini = New System.Windows.Forms.Panel()
        Me.grdTabellaRevisioni = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tbarTabellaRevisioni = New System.Windows.Forms.ToolBar()
        Me.tbbTabellaRevisioniSep1 = New System.Windows.Forms.ToolBarButton()
        Me.tbbTabellaRevisioniNuovo = New System.Windows.Forms.ToolBarButton()
        Me.tbbTabellaRevisioniSep2 = New System.Windows.Forms.ToolBarButton()
        Me.tbbTabellaRevisioniModifica = New System.Windows.Forms.ToolBarButton()
        Me.tbbTabellaRevisioniSep3 = New System.Windows.Forms.ToolBarButton()
        Me.tbbTabellaRevisioniElimina = New System.Windows.Forms.ToolBarButton()
        Me.ImageListFunzioni = New System.Windows.Forms.ImageList(Me.components)
        Me.utcTabellaRevisioni = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.dsSalvataggio = New MilaNo.XSalvataggio()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelImmagini.SuspendLayout()
        CType(Me.grdTabellaRevisioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcTabellaRevisioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcTabellaRevisioni.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.dsSalvataggio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelImmagini)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelImmagini
        '
        Me.PanelImmagini.Controls.Add(Me.grdTabellaRevisioni)
        Me.PanelImmagini.Controls.Add(Me.tbarTabellaRevisioni)
        Me.PanelImmagini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelImmagini.Location = New System.Drawing.Point(0, 0)
        Me.PanelImmagini.Name = "PanelImmagini"
        Me.PanelImmagini.Size = New System.Drawing.Size(588, 292)
        Me.PanelImmagini.TabIndex = 0
        '
        'grdTabellaRevisioni
        '
        Me.grdTabellaRevisioni.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdTabellaRevisioni.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn1.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn1.Header.Caption = "Approvato"
        UltraGridColumn1.Header.VisiblePosition = 6
        UltraGridColumn1.Width = 88
        UltraGridColumn2.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn2.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn2.Header.Caption = "Data"
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 84
        UltraGridColumn3.Header.VisiblePosition = 7
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.Width = 46
        UltraGridColumn4.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn4.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn4.Header.Caption = "Note"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 85
        UltraGridColumn5.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn5.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn5.Header.Caption = "Rev. Numero"
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn5.Width = 116
        UltraGridColumn6.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn6.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn6.Header.Caption = "Ordine"
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Width = 24
        UltraGridColumn7.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn7.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn7.Header.Caption = "Preparato"
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.Width = 85
        UltraGridColumn8.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn8.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn8.Header.Caption = "Verificato"
        UltraGridColumn8.Header.VisiblePosition = 5
        UltraGridColumn8.Width = 85
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        Me.grdTabellaRevisioni.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdTabellaRevisioni.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdTabellaRevisioni.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdTabellaRevisioni.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdTabellaRevisioni.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTabellaRevisioni.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTabellaRevisioni.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdTabellaRevisioni.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.grdTabellaRevisioni.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdTabellaRevisioni.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdTabellaRevisioni.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdTabellaRevisioni.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdTabellaRevisioni.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.grdTabellaRevisioni.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.grdTabellaRevisioni.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdTabellaRevisioni.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdTabellaRevisioni.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdTabellaRevisioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTabellaRevisioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTabellaRevisioni.Location = New System.Drawing.Point(0, 30)
        Me.grdTabellaRevisioni.Name = "grdTabellaRevisioni"
        Me.grdTabellaRevisioni.Size = New System.Drawing.Size(588, 262)
        Me.grdTabellaRevisioni.TabIndex = 13
        '
        'tbarTabellaRevisioni
        '
        Me.tbarTabellaRevisioni.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tbarTabellaRevisioni.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbTabellaRevisioniSep1, Me.tbbTabellaRevisioniNuovo, Me.tbbTabellaRevisioniSep2, Me.tbbTabellaRevisioniModifica, Me.tbbTabellaRevisioniSep3, Me.tbbTabellaRevisioniElimina})
        Me.tbarTabellaRevisioni.ButtonSize = New System.Drawing.Size(80, 16)
        Me.tbarTabellaRevisioni.DropDownArrows = True
        Me.tbarTabellaRevisioni.ImageList = Me.ImageListFunzioni
        Me.tbarTabellaRevisioni.Location = New System.Drawing.Point(0, 0)
        Me.tbarTabellaRevisioni.Name = "tbarTabellaRevisioni"
        Me.tbarTabellaRevisioni.ShowToolTips = True
        Me.tbarTabellaRevisioni.Size = New System.Drawing.Size(588, 30)
        Me.tbarTabellaRevisioni.TabIndex = 12
        Me.tbarTabellaRevisioni.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbbTabellaRevisioniSep1
        '
        Me.tbbTabellaRevisioniSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbTabellaRevisioniNuovo
        '
        Me.tbbTabellaRevisioniNuovo.ImageIndex = 0
        Me.tbbTabellaRevisioniNuovo.Tag = "btnNuovoTabellaRevisioni"
        Me.tbbTabellaRevisioniNuovo.Text = " Nuovo"
        '
        'tbbTabellaRevisioniSep2
        '
        Me.tbbTabellaRevisioniSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbTabellaRevisioniModifica
        '
        Me.tbbTabellaRevisioniModifica.ImageIndex = 1
        Me.tbbTabellaRevisioniModifica.Tag = "btnModificaTabellaRevisioni"
        Me.tbbTabellaRevisioniModifica.Text = " Modifica"
        '
        'tbbTabellaRevisioniSep3
        '
        Me.tbbTabellaRevisioniSep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbTabellaRevisioniElimina
        '
        Me.tbbTabellaRevisioniElimina.ImageIndex = 2
        Me.tbbTabellaRevisioniElimina.Tag = "btnEliminaTabellaRevisioni"
        Me.tbbTabellaRevisioniElimina.Text = " Elimina"
        '
        'ImageListFunzioni
        '
        Me.ImageListFunzioni.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListFunzioni.ImageStream = CType(resources.GetObject("ImageListFunzioni.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFunzioni.TransparentColor = System.Drawing.Color.Transparent
        '
        'utcTabellaRevisioni
        '
        Me.utcTabellaRevisioni.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcTabellaRevisioni.Controls.Add(Me.UltraTabPageControl1)
        Me.utcTabellaRevisioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcTabellaRevisioni.Location = New System.Drawing.Point(0, 0)
        Me.utcTabellaRevisioni.Name = "utcTabellaRevisioni"
        Me.utcTabellaRevisioni.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcTabellaRevisioni.Size = New System.Drawing.Size(592, 318)
        Me.utcTabellaRevisioni.TabIndex = 14
        UltraTab1.Key = "tabRevisioni"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Revisioni"
        Me.utcTabellaRevisioni.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 15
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
        'dsSalvataggio
        '
        Me.dsSalvataggio.DataSetName = "XSalvataggio"
        Me.dsSalvataggio.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'FrmTabellaRevisioni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcTabellaRevisioni)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTabellaRevisioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tabella Revisioni"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelImmagini.ResumeLayout(False)
        CType(Me.grdTabellaRevisioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcTabellaRevisioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcTabellaRevisioni.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.dsSalvataggio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
