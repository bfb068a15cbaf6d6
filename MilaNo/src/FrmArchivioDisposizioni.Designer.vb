<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmArchivioDisposizioni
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
    Friend WithEvents dsModulo As MilaNo.XModulo
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnAggiungi As System.Windows.Forms.Button
    Friend WithEvents utcArchivioDisposizioni As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents grdArchivioDisposizioni As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImageListFunzioni As System.Windows.Forms.ImageList
    Friend WithEvents tbarArchivio As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Norme", -1)
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norAnno")
        Dim UltraGridColumn111 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norCorrispondenza")
        Dim UltraGridColumn112 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norDescrizione")
        Dim UltraGridColumn113 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norEn")
        Dim UltraGridColumn114 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norIso")
        Dim UltraGridColumn115 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norNumero")
        Dim UltraGridColumn116 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norRevisione")
        Dim UltraGridColumn117 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norTipoNorma")
        Dim UltraGridColumn118 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norTitolo")
        Dim UltraGridColumn119 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norUnicei")
        Dim UltraGridColumn120 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NormeNormeParagrafi")
        Dim UltraGridColumn121 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norRiferimentoCompleto", 0)
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("NormeNormeParagrafi", 0)
        Dim UltraGridColumn128 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norEn")
        Dim UltraGridColumn129 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norIso")
        Dim UltraGridColumn130 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norNumero")
        Dim UltraGridColumn131 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norRevisione")
        Dim UltraGridColumn132 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norUnicei")
        Dim UltraGridColumn133 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("npScopo")
        Dim UltraGridColumn134 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("npParagrafo")
        Dim UltraGridColumn135 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NormeParagrafiNormeParagrafi_RequisitiValutativi")
        Dim UltraGridColumn136 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NormeParagrafiNormeParagrafi_RequisitiCompilativi")
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("NormeParagrafiNormeParagrafi_RequisitiValutativi", 1)
        Dim UltraGridColumn144 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("cvNumero")
        Dim UltraGridColumn145 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norEn")
        Dim UltraGridColumn146 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norIso")
        Dim UltraGridColumn147 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norNumero")
        Dim UltraGridColumn148 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norRevisione")
        Dim UltraGridColumn149 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norUnicei")
        Dim UltraGridColumn150 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("npParagrafo")
        Dim UltraGridColumn151 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rvNumero")
        Dim UltraGridColumn152 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sezNumero")
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("NormeParagrafiNormeParagrafi_RequisitiCompilativi", 1)
        Dim UltraGridColumn160 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ccNumero")
        Dim UltraGridColumn161 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norEn")
        Dim UltraGridColumn162 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norIso")
        Dim UltraGridColumn163 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norNumero")
        Dim UltraGridColumn164 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norRevisione")
        Dim UltraGridColumn165 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("norUnicei")
        Dim UltraGridColumn166 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("npParagrafo")
        Dim UltraGridColumn167 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rcNumero")
        Dim UltraGridColumn168 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sezNumero")
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmArchivioDisposizioni))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grdArchivioDisposizioni = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tbarArchivio = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.ImageListFunzioni = New System.Windows.Forms.ImageList(Me.components)
        Me.dsModulo = New MilaNo.XModulo()
        Me.utcArchivioDisposizioni = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnAggiungi = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdArchivioDisposizioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsModulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcArchivioDisposizioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcArchivioDisposizioni.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grdArchivioDisposizioni)
        Me.UltraTabPageControl1.Controls.Add(Me.tbarArchivio)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'grdArchivioDisposizioni
        '
        Me.grdArchivioDisposizioni.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdArchivioDisposizioni.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn104.Header.VisiblePosition = 3
        UltraGridColumn104.Hidden = True
        UltraGridColumn104.Width = 55
        UltraGridColumn111.Header.VisiblePosition = 4
        UltraGridColumn111.Hidden = True
        UltraGridColumn111.Width = 70
        UltraGridColumn112.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn112.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn112.Header.Caption = "Descrizione"
        UltraGridColumn112.Header.VisiblePosition = 5
        UltraGridColumn112.Hidden = True
        UltraGridColumn112.Width = 319
        UltraGridColumn113.Header.VisiblePosition = 6
        UltraGridColumn113.Hidden = True
        UltraGridColumn113.Width = 70
        UltraGridColumn114.Header.VisiblePosition = 7
        UltraGridColumn114.Hidden = True
        UltraGridColumn114.Width = 84
        UltraGridColumn115.Header.VisiblePosition = 8
        UltraGridColumn115.Hidden = True
        UltraGridColumn115.Width = 96
        UltraGridColumn116.Header.VisiblePosition = 9
        UltraGridColumn116.Hidden = True
        UltraGridColumn116.Width = 113
        UltraGridColumn117.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn117.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn117.Header.Caption = "Tipo"
        UltraGridColumn117.Header.VisiblePosition = 10
        UltraGridColumn117.Hidden = True
        UltraGridColumn117.Width = 228
        UltraGridColumn118.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn118.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn118.Header.Caption = "Titolo"
        UltraGridColumn118.Header.VisiblePosition = 1
        UltraGridColumn118.Width = 314
        UltraGridColumn119.Header.Caption = "norUniCei"
        UltraGridColumn119.Header.VisiblePosition = 2
        UltraGridColumn119.Hidden = True
        UltraGridColumn119.Width = 195
        UltraGridColumn120.Header.VisiblePosition = 11
        UltraGridColumn121.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        UltraGridColumn121.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn121.Header.Caption = "Riferimento"
        UltraGridColumn121.Header.VisiblePosition = 0
        UltraGridColumn121.Width = 272
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn104, UltraGridColumn111, UltraGridColumn112, UltraGridColumn113, UltraGridColumn114, UltraGridColumn115, UltraGridColumn116, UltraGridColumn117, UltraGridColumn118, UltraGridColumn119, UltraGridColumn120, UltraGridColumn121})
        UltraGridColumn128.Header.VisiblePosition = 0
        UltraGridColumn129.Header.VisiblePosition = 1
        UltraGridColumn130.Header.VisiblePosition = 2
        UltraGridColumn131.Header.VisiblePosition = 3
        UltraGridColumn132.Header.VisiblePosition = 4
        UltraGridColumn133.Header.VisiblePosition = 5
        UltraGridColumn134.Header.VisiblePosition = 6
        UltraGridColumn135.Header.VisiblePosition = 7
        UltraGridColumn136.Header.VisiblePosition = 8
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn128, UltraGridColumn129, UltraGridColumn130, UltraGridColumn131, UltraGridColumn132, UltraGridColumn133, UltraGridColumn134, UltraGridColumn135, UltraGridColumn136})
        UltraGridColumn144.Header.VisiblePosition = 0
        UltraGridColumn145.Header.VisiblePosition = 1
        UltraGridColumn146.Header.VisiblePosition = 2
        UltraGridColumn147.Header.VisiblePosition = 3
        UltraGridColumn148.Header.VisiblePosition = 4
        UltraGridColumn149.Header.VisiblePosition = 5
        UltraGridColumn150.Header.VisiblePosition = 6
        UltraGridColumn151.Header.VisiblePosition = 7
        UltraGridColumn152.Header.VisiblePosition = 8
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn144, UltraGridColumn145, UltraGridColumn146, UltraGridColumn147, UltraGridColumn148, UltraGridColumn149, UltraGridColumn150, UltraGridColumn151, UltraGridColumn152})
        UltraGridColumn160.Header.VisiblePosition = 0
        UltraGridColumn161.Header.VisiblePosition = 1
        UltraGridColumn162.Header.VisiblePosition = 2
        UltraGridColumn163.Header.VisiblePosition = 3
        UltraGridColumn164.Header.VisiblePosition = 4
        UltraGridColumn165.Header.VisiblePosition = 5
        UltraGridColumn166.Header.VisiblePosition = 6
        UltraGridColumn167.Header.VisiblePosition = 7
        UltraGridColumn168.Header.VisiblePosition = 8
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn160, UltraGridColumn161, UltraGridColumn162, UltraGridColumn163, UltraGridColumn164, UltraGridColumn165, UltraGridColumn166, UltraGridColumn167, UltraGridColumn168})
        Me.grdArchivioDisposizioni.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdArchivioDisposizioni.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grdArchivioDisposizioni.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.grdArchivioDisposizioni.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.grdArchivioDisposizioni.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdArchivioDisposizioni.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdArchivioDisposizioni.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdArchivioDisposizioni.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdArchivioDisposizioni.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdArchivioDisposizioni.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdArchivioDisposizioni.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.grdArchivioDisposizioni.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdArchivioDisposizioni.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdArchivioDisposizioni.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdArchivioDisposizioni.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdArchivioDisposizioni.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdArchivioDisposizioni.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.grdArchivioDisposizioni.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdArchivioDisposizioni.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdArchivioDisposizioni.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdArchivioDisposizioni.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdArchivioDisposizioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdArchivioDisposizioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdArchivioDisposizioni.Location = New System.Drawing.Point(0, 30)
        Me.grdArchivioDisposizioni.Name = "grdArchivioDisposizioni"
        Me.grdArchivioDisposizioni.Size = New System.Drawing.Size(588, 262)
        Me.grdArchivioDisposizioni.TabIndex = 14
        '
        'tbarArchivio
        '
        Me.tbarArchivio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tbarArchivio.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4})
        Me.tbarArchivio.ButtonSize = New System.Drawing.Size(80, 16)
        Me.tbarArchivio.DropDownArrows = True
        Me.tbarArchivio.ImageList = Me.ImageListFunzioni
        Me.tbarArchivio.Location = New System.Drawing.Point(0, 0)
        Me.tbarArchivio.Name = "tbarArchivio"
        Me.tbarArchivio.ShowToolTips = True
        Me.tbarArchivio.Size = New System.Drawing.Size(588, 30)
        Me.tbarArchivio.TabIndex = 13
        Me.tbarArchivio.TabStop = True
        Me.tbarArchivio.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 0
        Me.ToolBarButton2.Tag = "btnFiltro"
        Me.ToolBarButton2.Text = " Filtro"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 1
        Me.ToolBarButton4.Tag = "btnAnteprima"
        Me.ToolBarButton4.Text = " Anteprima"
        '
        'ImageListFunzioni
        '
        Me.ImageListFunzioni.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListFunzioni.ImageStream = CType(resources.GetObject("ImageListFunzioni.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFunzioni.TransparentColor = System.Drawing.Color.Transparent
        '
        'dsModulo
        '
        Me.dsModulo.DataSetName = "XModulo"
        Me.dsModulo.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'utcArchivioDisposizioni
        '
        Me.utcArchivioDisposizioni.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcArchivioDisposizioni.Controls.Add(Me.UltraTabPageControl1)
        Me.utcArchivioDisposizioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcArchivioDisposizioni.Location = New System.Drawing.Point(0, 0)
        Me.utcArchivioDisposizioni.Name = "utcArchivioDisposizioni"
        Me.utcArchivioDisposizioni.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcArchivioDisposizioni.Size = New System.Drawing.Size(592, 318)
        Me.utcArchivioDisposizioni.TabIndex = 12
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Disposizioni di legge"
        Me.utcArchivioDisposizioni.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        Me.PanelBottom.TabIndex = 13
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
        'FrmArchivioDisposizioni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcArchivioDisposizioni)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmArchivioDisposizioni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Archivio"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grdArchivioDisposizioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsModulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcArchivioDisposizioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcArchivioDisposizioni.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
