<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDocumentiAllegati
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'È possibile la modifica tramite Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmDocumentiAllegati))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim DocumentiAllegati_Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DocumentiAllegati", -1)
        Dim dalDescrizione As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalDescrizione")
        Dim dalFile As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalFile")
        Dim dalId As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalId")
        Dim dalNote As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalNote")
        Dim dalOrdine As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalOrdine")
        Dim dalPercorso As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalPercorso")
        Dim dalSupA As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalSupA")
        Dim dalSupB As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalSupB")
        Dim dalSupC As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalSupC")
        Dim dalSupD As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalSupD")
        Dim dalSupE As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("dalSupE")
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelImmagini = New System.Windows.Forms.Panel
        Me.grdDocumentiAllegati = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbarDocumentiAllegati = New System.Windows.Forms.ToolBar
        Me.tbbDocumentiAllegatiSep1 = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiNuovo = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiSep2 = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiModifica = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiSep3 = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiElimina = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiSep4 = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiApriFile = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiSep5 = New System.Windows.Forms.ToolBarButton
        Me.tbbDocumentiAllegatiApriCartella = New System.Windows.Forms.ToolBarButton
        Me.ImageListFunzioni = New System.Windows.Forms.ImageList(Me.components)
        Me.dsSalvataggio = New MilaNo.XSalvataggio
        Me.utcDocumentiAllegati = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelImmagini.SuspendLayout()
        CType(Me.grdDocumentiAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsSalvataggio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcDocumentiAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcDocumentiAllegati.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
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
        Me.PanelImmagini.Controls.Add(Me.grdDocumentiAllegati)
        Me.PanelImmagini.Controls.Add(Me.tbarDocumentiAllegati)
        Me.PanelImmagini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelImmagini.Location = New System.Drawing.Point(0, 0)
        Me.PanelImmagini.Name = "PanelImmagini"
        Me.PanelImmagini.Size = New System.Drawing.Size(588, 292)
        Me.PanelImmagini.TabIndex = 0
        '
        'grdDocumentiAllegati
        '
        Me.grdDocumentiAllegati.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDocumentiAllegati.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        dalDescrizione.Header.Caption = "Descrizione"
        dalDescrizione.Header.VisiblePosition = 1
        dalDescrizione.Width = 179
        dalFile.Header.Caption = "File"
        dalFile.Header.VisiblePosition = 3
        dalFile.Width = 163
        dalId.Header.VisiblePosition = 4
        dalId.Hidden = True
        dalId.Width = 55
        dalNote.Header.VisiblePosition = 5
        dalNote.Hidden = True
        dalNote.Width = 122
        dalOrdine.Header.Caption = "Ordine"
        dalOrdine.Header.VisiblePosition = 0
        dalOrdine.Width = 73
        dalPercorso.Header.Caption = "Percorso"
        dalPercorso.Header.VisiblePosition = 2
        dalPercorso.Width = 152
        dalSupA.Header.VisiblePosition = 6
        dalSupA.Hidden = True
        dalSupA.Width = 90
        dalSupB.Header.VisiblePosition = 7
        dalSupB.Hidden = True
        dalSupB.Width = 78
        dalSupC.Header.VisiblePosition = 8
        dalSupC.Hidden = True
        dalSupC.Width = 69
        dalSupD.Header.VisiblePosition = 9
        dalSupD.Hidden = True
        dalSupD.Width = 62
        dalSupE.Header.VisiblePosition = 10
        dalSupE.Hidden = True
        dalSupE.Width = 56
        DocumentiAllegati_Band_0.Columns.AddRange(New Object() {dalDescrizione, dalFile, dalId, dalNote, dalOrdine, dalPercorso, dalSupA, dalSupB, dalSupC, dalSupD, dalSupE})
        Me.grdDocumentiAllegati.DisplayLayout.BandsSerializer.Add(DocumentiAllegati_Band_0)
        Me.grdDocumentiAllegati.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdDocumentiAllegati.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdDocumentiAllegati.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdDocumentiAllegati.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.grdDocumentiAllegati.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.grdDocumentiAllegati.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdDocumentiAllegati.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.grdDocumentiAllegati.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdDocumentiAllegati.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdDocumentiAllegati.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDocumentiAllegati.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDocumentiAllegati.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.grdDocumentiAllegati.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdDocumentiAllegati.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdDocumentiAllegati.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdDocumentiAllegati.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdDocumentiAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDocumentiAllegati.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDocumentiAllegati.Location = New System.Drawing.Point(0, 30)
        Me.grdDocumentiAllegati.Name = "grdDocumentiAllegati"
        Me.grdDocumentiAllegati.Size = New System.Drawing.Size(588, 262)
        Me.grdDocumentiAllegati.TabIndex = 13
        '
        'tbarDocumentiAllegati
        '
        Me.tbarDocumentiAllegati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tbarDocumentiAllegati.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbDocumentiAllegatiSep1, Me.tbbDocumentiAllegatiNuovo, Me.tbbDocumentiAllegatiSep2, Me.tbbDocumentiAllegatiModifica, Me.tbbDocumentiAllegatiSep3, Me.tbbDocumentiAllegatiElimina, Me.tbbDocumentiAllegatiSep4, Me.tbbDocumentiAllegatiApriFile, Me.tbbDocumentiAllegatiSep5, Me.tbbDocumentiAllegatiApriCartella})
        Me.tbarDocumentiAllegati.ButtonSize = New System.Drawing.Size(80, 16)
        Me.tbarDocumentiAllegati.DropDownArrows = True
        Me.tbarDocumentiAllegati.ImageList = Me.ImageListFunzioni
        Me.tbarDocumentiAllegati.Location = New System.Drawing.Point(0, 0)
        Me.tbarDocumentiAllegati.Name = "tbarDocumentiAllegati"
        Me.tbarDocumentiAllegati.ShowToolTips = True
        Me.tbarDocumentiAllegati.Size = New System.Drawing.Size(588, 30)
        Me.tbarDocumentiAllegati.TabIndex = 12
        Me.tbarDocumentiAllegati.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        '
        'tbbDocumentiAllegatiSep1
        '
        Me.tbbDocumentiAllegatiSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDocumentiAllegatiNuovo
        '
        Me.tbbDocumentiAllegatiNuovo.ImageIndex = 0
        Me.tbbDocumentiAllegatiNuovo.Tag = "btnNuovoDocumentoAllegato"
        Me.tbbDocumentiAllegatiNuovo.Text = " Nuovo"
        '
        'tbbDocumentiAllegatiSep2
        '
        Me.tbbDocumentiAllegatiSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDocumentiAllegatiModifica
        '
        Me.tbbDocumentiAllegatiModifica.ImageIndex = 1
        Me.tbbDocumentiAllegatiModifica.Tag = "btnModificaDocumentoAllegato"
        Me.tbbDocumentiAllegatiModifica.Text = " Modifica"
        '
        'tbbDocumentiAllegatiSep3
        '
        Me.tbbDocumentiAllegatiSep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDocumentiAllegatiElimina
        '
        Me.tbbDocumentiAllegatiElimina.ImageIndex = 2
        Me.tbbDocumentiAllegatiElimina.Tag = "btnEliminaDocumentoAllegato"
        Me.tbbDocumentiAllegatiElimina.Text = " Elimina"
        '
        'tbbDocumentiAllegatiSep4
        '
        Me.tbbDocumentiAllegatiSep4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDocumentiAllegatiApriFile
        '
        Me.tbbDocumentiAllegatiApriFile.ImageIndex = 7
        Me.tbbDocumentiAllegatiApriFile.Tag = "btnApriFileDocumentoAllegato"
        Me.tbbDocumentiAllegatiApriFile.Text = " Apri File"
        '
        'tbbDocumentiAllegatiSep5
        '
        Me.tbbDocumentiAllegatiSep5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDocumentiAllegatiApriCartella
        '
        Me.tbbDocumentiAllegatiApriCartella.ImageIndex = 8
        Me.tbbDocumentiAllegatiApriCartella.Tag = "btnApriCartellaDocumentoAllegato"
        Me.tbbDocumentiAllegatiApriCartella.Text = " Cartella"
        '
        'ImageListFunzioni
        '
        Me.ImageListFunzioni.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListFunzioni.ImageStream = CType(resources.GetObject("ImageListFunzioni.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFunzioni.TransparentColor = System.Drawing.Color.Transparent
        '
        'dsSalvataggio
        '
        Me.dsSalvataggio.DataSetName = "XSalvataggio"
        Me.dsSalvataggio.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'utcDocumentiAllegati
        '
        Me.utcDocumentiAllegati.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcDocumentiAllegati.Controls.Add(Me.UltraTabPageControl1)
        Me.utcDocumentiAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcDocumentiAllegati.Location = New System.Drawing.Point(0, 0)
        Me.utcDocumentiAllegati.Name = "utcDocumentiAllegati"
        Me.utcDocumentiAllegati.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcDocumentiAllegati.Size = New System.Drawing.Size(592, 318)
        Me.utcDocumentiAllegati.TabIndex = 16
        UltraTab1.Key = "tabDocumentiAllegati"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Documenti Allegati"
        Me.utcDocumentiAllegati.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        Me.PanelBottom.TabIndex = 17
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
        'FrmDocumentiAllegati
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcDocumentiAllegati)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDocumentiAllegati"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Documenti Allegati"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelImmagini.ResumeLayout(False)
        CType(Me.grdDocumentiAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsSalvataggio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcDocumentiAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcDocumentiAllegati.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tbbDocumentiAllegatiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiElimina As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageListFunzioni As System.Windows.Forms.ImageList
    Friend WithEvents dsSalvataggio As MilaNo.XSalvataggio
    Friend WithEvents utcDocumentiAllegati As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelImmagini As System.Windows.Forms.Panel
    Friend WithEvents grdDocumentiAllegati As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbarDocumentiAllegati As System.Windows.Forms.ToolBar
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents tbbDocumentiAllegatiSep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiApriFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiSep5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDocumentiAllegatiApriCartella As System.Windows.Forms.ToolBarButton
End Class
