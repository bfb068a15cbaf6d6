Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars

Partial Class frmMain

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim UltraTab1 As UltraTab = New UltraTab()
		Dim UltraTab2 As UltraTab = New UltraTab()
		Dim UltraTab3 As UltraTab = New UltraTab()
		Dim UltraTab4 As UltraTab = New UltraTab()
		Dim UltraTab5 As UltraTab = New UltraTab()
		Dim UltraTab6 As UltraTab = New UltraTab()
		Dim UltraTab7 As UltraTab = New UltraTab()
		Dim UltraTab8 As UltraTab = New UltraTab()
		Dim UltraTab9 As UltraTab = New UltraTab()
		Dim UltraTab10 As UltraTab = New UltraTab()
		Dim UltraTab11 As UltraTab = New UltraTab()
		Dim UltraTab12 As UltraTab = New UltraTab()
		Dim UltraTab13 As UltraTab = New UltraTab()
		Dim UltraTab14 As UltraTab = New UltraTab()
		Dim UltraTab15 As UltraTab = New UltraTab()
		Dim UltraTab16 As UltraTab = New UltraTab()
		Dim UltraTab17 As UltraTab = New UltraTab()
		Dim UltraTab18 As UltraTab = New UltraTab()
		Dim UltraTab19 As UltraTab = New UltraTab()
		Dim UltraTab20 As UltraTab = New UltraTab()
		Dim UltraTab21 As UltraTab = New UltraTab()
		Dim PopupMenuTool1 As PopupMenuTool = New PopupMenuTool("popFile")
		Dim PopupMenuTool2 As PopupMenuTool = New PopupMenuTool("popDocumento")
		Dim PopupMenuTool3 As PopupMenuTool = New PopupMenuTool("popStrumenti")
		Dim PopupMenuTool4 As PopupMenuTool = New PopupMenuTool("popDocumentazione")
		Dim PopupMenuTool5 As PopupMenuTool = New PopupMenuTool("popAiuto")
		Dim ButtonTool1 As ButtonTool = New ButtonTool("mnuNuovo")
		Dim ButtonTool2 As ButtonTool = New ButtonTool("mnuApri")
		Dim ButtonTool3 As ButtonTool = New ButtonTool("mnuDocumentiRecenti")
		Dim ButtonTool4 As ButtonTool = New ButtonTool("mnuChiudi")
		Dim ButtonTool5 As ButtonTool = New ButtonTool("mnuStampa")
		Dim ButtonTool6 As ButtonTool = New ButtonTool("mnuEsci")
		Dim ButtonTool7 As ButtonTool = New ButtonTool("mnuIndicediValutazione")
		Dim ButtonTool8 As ButtonTool = New ButtonTool("mnuCopertina")
		Dim ButtonTool9 As ButtonTool = New ButtonTool("mnuIntestazione")
		Dim ButtonTool10 As ButtonTool = New ButtonTool("mnuTabellaRevisioni")
		Dim ButtonTool11 As ButtonTool = New ButtonTool("mnuQuadroNormativo")
		Dim ButtonTool12 As ButtonTool = New ButtonTool("mnuDocumentiAllegati")
		Dim ButtonTool13 As ButtonTool = New ButtonTool("mnuToDoList")
		Dim ButtonTool14 As ButtonTool = New ButtonTool("mnuNoteDocumento")
		Dim ButtonTool15 As ButtonTool = New ButtonTool("mnuCollegamentiFiles")
		Dim ButtonTool16 As ButtonTool = New ButtonTool("mnuInformazioniDocumento")
		Dim ButtonTool17 As ButtonTool = New ButtonTool("mnuProprietaDocumento")
		Dim ButtonTool18 As ButtonTool = New ButtonTool("mnuDistribuzioneDocumento")
		Dim ButtonTool19 As ButtonTool = New ButtonTool("mnuConvertiDocumento")
		Dim ButtonTool20 As ButtonTool = New ButtonTool("mnuImportaVersionePrecedente")
		Dim ButtonTool21 As ButtonTool = New ButtonTool("mnuImportaDati")
		Dim ButtonTool22 As ButtonTool = New ButtonTool("mnuPreferenze")
		Dim ButtonTool23 As ButtonTool = New ButtonTool("btndoc01")
		Dim ButtonTool24 As ButtonTool = New ButtonTool("btndoc02")
		Dim ButtonTool25 As ButtonTool = New ButtonTool("btndoc03")
		Dim ButtonTool26 As ButtonTool = New ButtonTool("btndoc04")
		Dim ButtonTool27 As ButtonTool = New ButtonTool("btndoc05")
		Dim ButtonTool28 As ButtonTool = New ButtonTool("btndoc06")
		Dim ButtonTool29 As ButtonTool = New ButtonTool("btndoc07")
		Dim ButtonTool30 As ButtonTool = New ButtonTool("btndoc08")
		Dim ButtonTool31 As ButtonTool = New ButtonTool("btndoc09")
		Dim ButtonTool32 As ButtonTool = New ButtonTool("btndoc10")
		Dim ButtonTool33 As ButtonTool = New ButtonTool("btndoc11")
		Dim ButtonTool34 As ButtonTool = New ButtonTool("btndoc12")
		Dim ButtonTool35 As ButtonTool = New ButtonTool("btndoc13")
		Dim ButtonTool36 As ButtonTool = New ButtonTool("btndoc14")
		Dim ButtonTool37 As ButtonTool = New ButtonTool("btndoc15")
		Dim ButtonTool38 As ButtonTool = New ButtonTool("btndoc16")
		Dim ButtonTool39 As ButtonTool = New ButtonTool("btndoc17")
		Dim ButtonTool40 As ButtonTool = New ButtonTool("btndoc18")
		Dim ButtonTool41 As ButtonTool = New ButtonTool("btndoc19")
		Dim ButtonTool42 As ButtonTool = New ButtonTool("btndoc20")
		Dim ButtonTool43 As ButtonTool = New ButtonTool("mnuAiuto")
		Dim ButtonTool44 As ButtonTool = New ButtonTool("mnuRegistrazione")
		Dim ButtonTool45 As ButtonTool = New ButtonTool("mnuSitoWebCalsafen")
		Dim ButtonTool46 As ButtonTool = New ButtonTool("mnuControllaAggiornamenti")
		Dim ButtonTool47 As ButtonTool = New ButtonTool("mnuInformazioniDsBranotixFast")
		Dim ButtonTool48 As ButtonTool = New ButtonTool("btnNuovo")
		Dim ButtonTool49 As ButtonTool = New ButtonTool("btnApri")
		Dim ButtonTool50 As ButtonTool = New ButtonTool("btnIndietro")
		Dim ButtonTool51 As ButtonTool = New ButtonTool("btnAvanti")
		Dim ButtonTool52 As ButtonTool = New ButtonTool("btnIndiceValutazione")
		Dim ButtonTool53 As ButtonTool = New ButtonTool("btnCopertina")
		Dim ButtonTool54 As ButtonTool = New ButtonTool("btnIntestazione")
		Dim ButtonTool55 As ButtonTool = New ButtonTool("btnTabellaRevisioni")
		Dim ButtonTool56 As ButtonTool = New ButtonTool("btnQuadroNormativo")
		Dim ButtonTool57 As ButtonTool = New ButtonTool("btnProgrammaEsterno")
		Dim ButtonTool58 As ButtonTool = New ButtonTool("btnCollegamentiFiles")
		Dim ButtonTool59 As ButtonTool = New ButtonTool("btnStampa")
		Dim UltraToolbar1 As UltraToolbar = New UltraToolbar("MenuPrincipale")
		Dim UltraToolbar2 As UltraToolbar = New UltraToolbar("BarraStandard")
		Me.ImageListElementi = New ImageList(Me.components)
		Me.ImageListStatoRisultato = New ImageList(Me.components)
		Me.ImageListToolBars = New ImageList(Me.components)
		Me.ImageListFunzioni = New ImageList(Me.components)
		Me.utcMain = New UltraTabControl()
		Me.UltraTabSharedControlsPage1 = New UltraTabSharedControlsPage()
		Me.UltraTabPageControl1 = New UltraTabPageControl()
		Me.lsvCapitoli = New ListView()
		Me.lsvCapitoliRiepilogo = New ListView()
		Me.UltraTabPageControl2 = New UltraTabPageControl()
		Me.lsvRequisiti = New ListView()
		Me.lsvRequisitiRiepilogo = New ListView()
		Me.UltraTabPageControl3 = New UltraTabPageControl()
		Me.lsvCommi = New ListView()
		Me.lsvCommiRiepilogo = New ListView()
		Me.UltraTabPageControl4 = New UltraTabPageControl()
		Me.lsvParagrafi = New ListView()
		Me.lsvParagrafiRiepilogo = New ListView()
		Me.UltraTabPageControl5 = New UltraTabPageControl()
		Me.grdElementiCompilativi = New UltraGrid()
		Me.tbParagrafo = New ToolBar()
		Me.tbbParagrafoSep1 = New ToolBarButton()
		Me.tbbParagrafoModifica = New ToolBarButton()
		Me.tbbParagrafoSep2 = New ToolBarButton()
		Me.tbbParagrafoSequenza = New ToolBarButton()
		Me.tbbParagrafoSep3 = New ToolBarButton()
		Me.lsvParagrafoRiepilogo = New ListView()
		Me.UltraTabPageControl6 = New UltraTabPageControl()
		Me.rtbComma = New RichTextBox()
		Me.lsvCommaRiepilogo = New ListView()
		Me.UltraTabPageControl7 = New UltraTabPageControl()
		Me.utcAnalisiRischi = New UltraTabControl()
		Me.UltraTabSharedControlsPage2 = New UltraTabSharedControlsPage()
		Me.UltraTabPageControl10 = New UltraTabPageControl()
		Me.lsvRiepilogoAr = New ListView()
		Me.tbarAnalisiRischiRiepilogo = New ToolBar()
		Me.tbbAnalisiRischiRiepilogoSep1 = New ToolBarButton()
		Me.tbbAnalisiRischiRiepilogoModifica = New ToolBarButton()
		Me.tbbAnalisiRischiRiepilogoSep2 = New ToolBarButton()
		Me.tbbAnalisiRischiRiepilogoValutazioneAssistita = New ToolBarButton()
		Me.UltraTabPageControl11 = New UltraTabPageControl()
		Me.grdValutazioneAr = New UltraGrid()
		Me.tbarAnalisiRischiValutazione = New ToolBar()
		Me.tbbAnalisiRischiValutazioneSep1 = New ToolBarButton()
		Me.tbbAnalisiRischiValutazioneNuovo = New ToolBarButton()
		Me.tbbAnalisiRischiValutazioneSep2 = New ToolBarButton()
		Me.tbbAnalisiRischiValutazioneModifica = New ToolBarButton()
		Me.tbbAnalisiRischiValutazioneSep3 = New ToolBarButton()
		Me.tbbAnalisiRischiValutazioneElimina = New ToolBarButton()
		Me.UltraTabPageControl12 = New UltraTabPageControl()
		Me.grdCommentiAr = New UltraGrid()
		Me.tbarAnalisiRischiCommenti = New ToolBar()
		Me.tbbAnalisiRischiCommentiSep1 = New ToolBarButton()
		Me.tbbAnalisiRischiCommentiVisualizza = New ToolBarButton()
		Me.UltraTabPageControl13 = New UltraTabPageControl()
		Me.grdImmaginiAr = New UltraGrid()
		Me.tbarAnalisiRischiImmagini = New ToolBar()
		Me.tbbAnalisiRischiImmaginiSep1 = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiNuovo = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiSep2 = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiModifica = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiSep3 = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiElimina = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiSep4 = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiAnteprima = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiSep5 = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiApriFile = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiSep6 = New ToolBarButton()
		Me.tbbAnalisiRischiImmaginiApriCartella = New ToolBarButton()
		Me.UltraTabPageControl14 = New UltraTabPageControl()
		Me.grdAiutiAr = New UltraGrid()
		Me.tbarAnalisiRischiAiuti = New ToolBar()
		Me.tbbAnalisiRischiAiutiSep1 = New ToolBarButton()
		Me.UltraTabPageControl15 = New UltraTabPageControl()
		Me.grdCriticitaAr = New UltraGrid()
		Me.lsvCriticitaAr = New ListView()
		Me.tbarAnalisiRischiCriticita = New ToolBar()
		Me.tbbAnalisiRischiCriticitaSep1 = New ToolBarButton()
		Me.tbbAnalisiRischiCriticitaNuovo = New ToolBarButton()
		Me.tbbAnalisiRischiCriticitaSep2 = New ToolBarButton()
		Me.tbbAnalisiRischiCriticitaModifica = New ToolBarButton()
		Me.tbbAnalisiRischiCriticitaSep3 = New ToolBarButton()
		Me.tbbAnalisiRischiCriticitaElimina = New ToolBarButton()
		Me.tbbAnalisiRischiCriticitaSep4 = New ToolBarButton()
		Me.tbbAnalisiRischiCriticitaTipologia = New ToolBarButton()
		Me.lsvAnalisiRischiRiepilogo = New ListView()
		Me.UltraTabPageControl8 = New UltraTabPageControl()
		Me.utcFascicoloTecnico = New UltraTabControl()
		Me.UltraTabSharedControlsPage3 = New UltraTabSharedControlsPage()
		Me.UltraTabPageControl16 = New UltraTabPageControl()
		Me.lsvRiepilogoFt = New ListView()
		Me.tbarFascicoloTecnicoRiepilogo = New ToolBar()
		Me.tbbFascicoloTecnicoRiepilogoSep1 = New ToolBarButton()
		Me.tbbFascicoloTecnicoRiepilogoModifica = New ToolBarButton()
		Me.tbbFascicoloTecnicoRiepilogoSep2 = New ToolBarButton()
		Me.UltraTabPageControl17 = New UltraTabPageControl()
		Me.grdValutazioneFt = New UltraGrid()
		Me.tbarFascicoloTecnicoValutazione = New ToolBar()
		Me.tbbFascicoloTecnicoValutazioneSep1 = New ToolBarButton()
		Me.tbbFascicoloTecnicoValutazioneNuovo = New ToolBarButton()
		Me.tbbFascicoloTecnicoValutazioneSep2 = New ToolBarButton()
		Me.tbbFascicoloTecnicoValutazioneModifica = New ToolBarButton()
		Me.tbbFascicoloTecnicoValutazioneSep3 = New ToolBarButton()
		Me.tbbFascicoloTecnicoValutazioneElimina = New ToolBarButton()
		Me.UltraTabPageControl18 = New UltraTabPageControl()
		Me.grdAllegatiFt = New UltraGrid()
		Me.tbarFascicoloTecnicoAllegati = New ToolBar()
		Me.tbbFascicoloTecnicoAllegatiSep1 = New ToolBarButton()
		Me.tbbFascicoloTecnicoAllegatiNuovo = New ToolBarButton()
		Me.tbbFascicoloTecnicoAllegatiSep2 = New ToolBarButton()
		Me.tbbFascicoloTecnicoAllegatiModifica = New ToolBarButton()
		Me.tbbFascicoloTecnicoAllegatiSep3 = New ToolBarButton()
		Me.tbbFascicoloTecnicoAllegatiElimina = New ToolBarButton()
		Me.tbbFascicoloTecnicoAllegatiSep4 = New ToolBarButton()
		Me.tbbFascicoloTecnicoAllegatiArchivio = New ToolBarButton()
		Me.UltraTabPageControl19 = New UltraTabPageControl()
		Me.grdImmaginiFt = New UltraGrid()
		Me.tbarFascicoloTecnicoImmagini = New ToolBar()
		Me.tbbFascicoloTecnicoImmaginiSep1 = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiNuovo = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiSep2 = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiModifica = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiSep3 = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiElimina = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiSep4 = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiAnteprima = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiSep5 = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiApriFile = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiSep6 = New ToolBarButton()
		Me.tbbFascicoloTecnicoImmaginiApriCartella = New ToolBarButton()
		Me.UltraTabPageControl20 = New UltraTabPageControl()
		Me.grdAiutiFt = New UltraGrid()
		Me.tbarFascicoloTecnicoAiuti = New ToolBar()
		Me.tbbFascicoloTecnicoAiutiSep1 = New ToolBarButton()
		Me.UltraTabPageControl21 = New UltraTabPageControl()
		Me.grdEsempiFt = New UltraGrid()
		Me.tbarFascicoloTecnicoEsempi = New ToolBar()
		Me.tbbFascicoloTecnicoEsempiSep1 = New ToolBarButton()
		Me.tbbFascicoloTecnicoEsempiCopiaRiga = New ToolBarButton()
		Me.lsvFascicoloTecnicoRiepilogo = New ListView()
		Me.UltraTabPageControl9 = New UltraTabPageControl()
		Me.lsvNorme = New ListView()
		Me.SplitNorme = New Splitter()
		Me.rtbNormeDettaglio = New RichTextBox()
		Me.tbarNorme = New ToolBar()
		Me.tbbNormeSep1 = New ToolBarButton()
		Me.tbbNormeCollegamentoNorme = New ToolBarButton()
		Me.tbbNormeSep2 = New ToolBarButton()
		Me.tbbNormeAggiungiaQuadroNormativo = New ToolBarButton()
		Me.lsvNormeRiepilogo = New ListView()
		Me.WindowDockingArea1 = New WindowDockingArea()
		Me.DockableWindow1 = New DockableWindow()
		Me.ObjTree = New TreeView()
		Me.UltraDockManagerMain = New UltraDockManager(Me.components)
		Me._frmMainAutoHideControl = New AutoHideControl()
		Me._frmMainUnpinnedTabAreaTop = New UnpinnedTabArea()
		Me._frmMainUnpinnedTabAreaBottom = New UnpinnedTabArea()
		Me._frmMainUnpinnedTabAreaLeft = New UnpinnedTabArea()
		Me._frmMainUnpinnedTabAreaRight = New UnpinnedTabArea()
		Me.UltraStatusBarMain = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
		Me.UltraToolbarsManagerMain = New UltraToolbarsManager(Me.components)
		Me._frmMain_Toolbars_Dock_Area_Top = New UltraToolbarsDockArea()
		Me._frmMain_Toolbars_Dock_Area_Bottom = New UltraToolbarsDockArea()
		Me._frmMain_Toolbars_Dock_Area_Left = New UltraToolbarsDockArea()
		Me._frmMain_Toolbars_Dock_Area_Right = New UltraToolbarsDockArea()
		CType(Me.utcMain, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utcAnalisiRischi, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utcFascicoloTecnico, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdElementiCompilativi, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdValutazioneAr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdCommentiAr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdImmaginiAr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdAiutiAr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdCriticitaAr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdValutazioneFt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdAllegatiFt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdImmaginiFt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdAiutiFt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdEsempiFt, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ImageListElementi
		'
		Me.ImageListElementi.Images.AddStrip(New Bitmap(96, 16))
		'
		'ImageListStatoRisultato
		'
		Me.ImageListStatoRisultato.Images.AddStrip(New Bitmap(160, 16))
		'
		'utcMain
		'
		Me.utcMain.Controls.Add(Me.UltraTabSharedControlsPage1)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl1)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl2)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl3)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl4)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl5)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl6)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl7)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl8)
		Me.utcMain.Controls.Add(Me.UltraTabPageControl9)
		Me.utcMain.Dock = DockStyle.Fill
		Me.utcMain.SharedControlsPage = Me.UltraTabSharedControlsPage1
		UltraTab1.Key = "capitoli"
		UltraTab1.TabPage = Me.UltraTabPageControl1
		UltraTab1.Text = "Capitoli"
		UltraTab2.Key = "requisiti"
		UltraTab2.TabPage = Me.UltraTabPageControl2
		UltraTab2.Text = "Requisiti"
		UltraTab3.Key = "commi"
		UltraTab3.TabPage = Me.UltraTabPageControl3
		UltraTab3.Text = "Commi"
		UltraTab4.Key = "paragrafi"
		UltraTab4.TabPage = Me.UltraTabPageControl4
		UltraTab4.Text = "Paragrafi"
		UltraTab5.Key = "paragrafo"
		UltraTab5.TabPage = Me.UltraTabPageControl5
		UltraTab5.Text = "Paragrafo"
		UltraTab6.Key = "comma"
		UltraTab6.TabPage = Me.UltraTabPageControl6
		UltraTab6.Text = "Comma"
		UltraTab7.Key = "analisi"
		UltraTab7.TabPage = Me.UltraTabPageControl7
		UltraTab7.Text = "Analisi dei rischi"
		UltraTab8.Key = "fascicolo"
		UltraTab8.TabPage = Me.UltraTabPageControl8
		UltraTab8.Text = "Fascicolo tecnico"
		UltraTab9.Key = "norme"
		UltraTab9.TabPage = Me.UltraTabPageControl9
		UltraTab9.Text = "Norme"
		Me.utcMain.Tabs.AddRange(New UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9})
		'
		'UltraTabSharedControlsPage1
		'
		Me.UltraTabSharedControlsPage1.Location = New Point(-10000, -10000)
		'
		'UltraTabPageControl1
		'
		Me.UltraTabPageControl1.Controls.Add(Me.lsvCapitoli)
		Me.UltraTabPageControl1.Controls.Add(Me.lsvCapitoliRiepilogo)
		'
		'lsvCapitoli
		'
		Me.lsvCapitoli.Dock = DockStyle.Fill
		Me.lsvCapitoli.FullRowSelect = True
		Me.lsvCapitoli.MultiSelect = False
		Me.lsvCapitoli.SmallImageList = Me.ImageListElementi
		Me.lsvCapitoli.View = View.Details
		'
		'lsvCapitoliRiepilogo
		'
		Me.lsvCapitoliRiepilogo.Dock = DockStyle.Top
		Me.lsvCapitoliRiepilogo.Size = New Size(600, 100)
		Me.lsvCapitoliRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvCapitoliRiepilogo.View = View.Details
		'
		'UltraTabPageControl2
		'
		Me.UltraTabPageControl2.Controls.Add(Me.lsvRequisiti)
		Me.UltraTabPageControl2.Controls.Add(Me.lsvRequisitiRiepilogo)
		'
		'lsvRequisiti
		'
		Me.lsvRequisiti.Dock = DockStyle.Fill
		Me.lsvRequisiti.FullRowSelect = True
		Me.lsvRequisiti.MultiSelect = False
		Me.lsvRequisiti.SmallImageList = Me.ImageListElementi
		Me.lsvRequisiti.View = View.Details
		'
		'lsvRequisitiRiepilogo
		'
		Me.lsvRequisitiRiepilogo.Dock = DockStyle.Top
		Me.lsvRequisitiRiepilogo.Size = New Size(600, 100)
		Me.lsvRequisitiRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvRequisitiRiepilogo.View = View.Details
		'
		'UltraTabPageControl3
		'
		Me.UltraTabPageControl3.Controls.Add(Me.lsvCommi)
		Me.UltraTabPageControl3.Controls.Add(Me.lsvCommiRiepilogo)
		'
		'lsvCommi
		'
		Me.lsvCommi.Dock = DockStyle.Fill
		Me.lsvCommi.FullRowSelect = True
		Me.lsvCommi.MultiSelect = False
		Me.lsvCommi.SmallImageList = Me.ImageListElementi
		Me.lsvCommi.View = View.Details
		'
		'lsvCommiRiepilogo
		'
		Me.lsvCommiRiepilogo.Dock = DockStyle.Top
		Me.lsvCommiRiepilogo.Size = New Size(600, 100)
		Me.lsvCommiRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvCommiRiepilogo.View = View.Details
		'
		'UltraTabPageControl4
		'
		Me.UltraTabPageControl4.Controls.Add(Me.lsvParagrafi)
		Me.UltraTabPageControl4.Controls.Add(Me.lsvParagrafiRiepilogo)
		'
		'lsvParagrafi
		'
		Me.lsvParagrafi.Dock = DockStyle.Fill
		Me.lsvParagrafi.FullRowSelect = True
		Me.lsvParagrafi.MultiSelect = False
		Me.lsvParagrafi.SmallImageList = Me.ImageListElementi
		Me.lsvParagrafi.View = View.Details
		'
		'lsvParagrafiRiepilogo
		'
		Me.lsvParagrafiRiepilogo.Dock = DockStyle.Top
		Me.lsvParagrafiRiepilogo.Size = New Size(600, 100)
		Me.lsvParagrafiRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvParagrafiRiepilogo.View = View.Details
		'
		'UltraTabPageControl5
		'
		Me.UltraTabPageControl5.Controls.Add(Me.grdElementiCompilativi)
		Me.UltraTabPageControl5.Controls.Add(Me.tbParagrafo)
		Me.UltraTabPageControl5.Controls.Add(Me.lsvParagrafoRiepilogo)
		'
		'grdElementiCompilativi
		'
		Me.grdElementiCompilativi.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdElementiCompilativi.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdElementiCompilativi.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdElementiCompilativi.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdElementiCompilativi.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdElementiCompilativi.Dock = DockStyle.Fill
		'
		'tbParagrafo
		'
		Me.tbParagrafo.Buttons.AddRange(New ToolBarButton() {Me.tbbParagrafoSep1, Me.tbbParagrafoModifica, Me.tbbParagrafoSep2, Me.tbbParagrafoSequenza, Me.tbbParagrafoSep3})
		Me.tbParagrafo.TextAlign = ToolBarTextAlign.Right
		Me.tbbParagrafoSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbParagrafoModifica.Tag = "btnModificaElementoCompilativo"
		Me.tbbParagrafoModifica.Text = " Modifica"
		Me.tbbParagrafoSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbParagrafoSequenza.Tag = "btnSequenzaElementoCompilativo"
		Me.tbbParagrafoSequenza.Text = " Sequenza"
		Me.tbbParagrafoSep3.Style = ToolBarButtonStyle.Separator
		'
		'lsvParagrafoRiepilogo
		'
		Me.lsvParagrafoRiepilogo.Dock = DockStyle.Top
		Me.lsvParagrafoRiepilogo.Size = New Size(600, 100)
		Me.lsvParagrafoRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvParagrafoRiepilogo.View = View.Details
		'
		'UltraTabPageControl6
		'
		Me.UltraTabPageControl6.Controls.Add(Me.rtbComma)
		Me.UltraTabPageControl6.Controls.Add(Me.lsvCommaRiepilogo)
		'
		'rtbComma
		'
		Me.rtbComma.Dock = DockStyle.Fill
		'
		'lsvCommaRiepilogo
		'
		Me.lsvCommaRiepilogo.Dock = DockStyle.Top
		Me.lsvCommaRiepilogo.Size = New Size(600, 100)
		Me.lsvCommaRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvCommaRiepilogo.View = View.Details
		'
		'UltraTabPageControl7
		'
		Me.UltraTabPageControl7.Controls.Add(Me.utcAnalisiRischi)
		Me.UltraTabPageControl7.Controls.Add(Me.lsvAnalisiRischiRiepilogo)
		'
		'utcAnalisiRischi
		'
		Me.utcAnalisiRischi.Controls.Add(Me.UltraTabSharedControlsPage2)
		Me.utcAnalisiRischi.Controls.Add(Me.UltraTabPageControl10)
		Me.utcAnalisiRischi.Controls.Add(Me.UltraTabPageControl11)
		Me.utcAnalisiRischi.Controls.Add(Me.UltraTabPageControl12)
		Me.utcAnalisiRischi.Controls.Add(Me.UltraTabPageControl13)
		Me.utcAnalisiRischi.Controls.Add(Me.UltraTabPageControl14)
		Me.utcAnalisiRischi.Controls.Add(Me.UltraTabPageControl15)
		Me.utcAnalisiRischi.Dock = DockStyle.Fill
		Me.utcAnalisiRischi.SharedControlsPage = Me.UltraTabSharedControlsPage2
		UltraTab10.Key = "riepilogo"
		UltraTab10.TabPage = Me.UltraTabPageControl10
		UltraTab10.Text = "Riepilogo"
		UltraTab11.Key = "valutazione"
		UltraTab11.TabPage = Me.UltraTabPageControl11
		UltraTab11.Text = "Valutazione"
		UltraTab12.Key = "commenti"
		UltraTab12.TabPage = Me.UltraTabPageControl12
		UltraTab12.Text = "Commenti"
		UltraTab13.Key = "immagini"
		UltraTab13.TabPage = Me.UltraTabPageControl13
		UltraTab13.Text = "Immagini"
		UltraTab14.Key = "aiuti"
		UltraTab14.TabPage = Me.UltraTabPageControl14
		UltraTab14.Text = "Aiuti"
		UltraTab15.Key = "criticita"
		UltraTab15.TabPage = Me.UltraTabPageControl15
		UltraTab15.Text = "Criticità"
		Me.utcAnalisiRischi.Tabs.AddRange(New UltraTab() {UltraTab10, UltraTab11, UltraTab12, UltraTab13, UltraTab14, UltraTab15})
		'
		'UltraTabSharedControlsPage2
		'
		Me.UltraTabSharedControlsPage2.Location = New Point(-10000, -10000)
		'
		'UltraTabPageControl10
		'
		Me.UltraTabPageControl10.Controls.Add(Me.lsvRiepilogoAr)
		Me.UltraTabPageControl10.Controls.Add(Me.tbarAnalisiRischiRiepilogo)
		'
		'lsvRiepilogoAr
		'
		Me.lsvRiepilogoAr.Dock = DockStyle.Fill
		Me.lsvRiepilogoAr.FullRowSelect = True
		Me.lsvRiepilogoAr.MultiSelect = False
		Me.lsvRiepilogoAr.SmallImageList = Me.ImageListStatoRisultato
		Me.lsvRiepilogoAr.View = View.Details
		'
		'tbarAnalisiRischiRiepilogo
		'
		Me.tbarAnalisiRischiRiepilogo.Buttons.AddRange(New ToolBarButton() {Me.tbbAnalisiRischiRiepilogoSep1, Me.tbbAnalisiRischiRiepilogoModifica, Me.tbbAnalisiRischiRiepilogoSep2, Me.tbbAnalisiRischiRiepilogoValutazioneAssistita})
		Me.tbarAnalisiRischiRiepilogo.TextAlign = ToolBarTextAlign.Right
		Me.tbbAnalisiRischiRiepilogoSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiRiepilogoModifica.Tag = "btnModificaArRiepilogo"
		Me.tbbAnalisiRischiRiepilogoModifica.Text = " Modifica"
		Me.tbbAnalisiRischiRiepilogoSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiRiepilogoValutazioneAssistita.Tag = "btnValutazioneAssistitaArRiepilogo"
		Me.tbbAnalisiRischiRiepilogoValutazioneAssistita.Text = " Valutazione assistita"
		'
		'UltraTabPageControl11
		'
		Me.UltraTabPageControl11.Controls.Add(Me.grdValutazioneAr)
		Me.UltraTabPageControl11.Controls.Add(Me.tbarAnalisiRischiValutazione)
		'
		'grdValutazioneAr
		'
		Me.grdValutazioneAr.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdValutazioneAr.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdValutazioneAr.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdValutazioneAr.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdValutazioneAr.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdValutazioneAr.Dock = DockStyle.Fill
		'
		'tbarAnalisiRischiValutazione
		'
		Me.tbarAnalisiRischiValutazione.Buttons.AddRange(New ToolBarButton() {Me.tbbAnalisiRischiValutazioneSep1, Me.tbbAnalisiRischiValutazioneNuovo, Me.tbbAnalisiRischiValutazioneSep2, Me.tbbAnalisiRischiValutazioneModifica, Me.tbbAnalisiRischiValutazioneSep3, Me.tbbAnalisiRischiValutazioneElimina})
		Me.tbarAnalisiRischiValutazione.TextAlign = ToolBarTextAlign.Right
		Me.tbbAnalisiRischiValutazioneSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiValutazioneNuovo.Tag = "btnNuovoArValutazione"
		Me.tbbAnalisiRischiValutazioneNuovo.Text = " Nuovo"
		Me.tbbAnalisiRischiValutazioneSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiValutazioneModifica.Tag = "btnModificaArValutazione"
		Me.tbbAnalisiRischiValutazioneModifica.Text = " Modifica"
		Me.tbbAnalisiRischiValutazioneSep3.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiValutazioneElimina.Tag = "btnEliminaArValutazione"
		Me.tbbAnalisiRischiValutazioneElimina.Text = " Elimina"
		'
		'UltraTabPageControl12
		'
		Me.UltraTabPageControl12.Controls.Add(Me.grdCommentiAr)
		Me.UltraTabPageControl12.Controls.Add(Me.tbarAnalisiRischiCommenti)
		'
		'grdCommentiAr
		'
		Me.grdCommentiAr.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdCommentiAr.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdCommentiAr.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdCommentiAr.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdCommentiAr.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdCommentiAr.Dock = DockStyle.Fill
		'
		'tbarAnalisiRischiCommenti
		'
		Me.tbarAnalisiRischiCommenti.Buttons.AddRange(New ToolBarButton() {Me.tbbAnalisiRischiCommentiSep1, Me.tbbAnalisiRischiCommentiVisualizza})
		Me.tbarAnalisiRischiCommenti.TextAlign = ToolBarTextAlign.Right
		Me.tbbAnalisiRischiCommentiSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiCommentiVisualizza.Tag = "btnVisualizzaArCommenti"
		Me.tbbAnalisiRischiCommentiVisualizza.Text = " Visualizza"
		'
		'UltraTabPageControl13
		'
		Me.UltraTabPageControl13.Controls.Add(Me.grdImmaginiAr)
		Me.UltraTabPageControl13.Controls.Add(Me.tbarAnalisiRischiImmagini)
		'
		'grdImmaginiAr
		'
		Me.grdImmaginiAr.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdImmaginiAr.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdImmaginiAr.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdImmaginiAr.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdImmaginiAr.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdImmaginiAr.Dock = DockStyle.Fill
		'
		'tbarAnalisiRischiImmagini
		'
		Me.tbarAnalisiRischiImmagini.Buttons.AddRange(New ToolBarButton() {Me.tbbAnalisiRischiImmaginiSep1, Me.tbbAnalisiRischiImmaginiNuovo, Me.tbbAnalisiRischiImmaginiSep2, Me.tbbAnalisiRischiImmaginiModifica, Me.tbbAnalisiRischiImmaginiSep3, Me.tbbAnalisiRischiImmaginiElimina, Me.tbbAnalisiRischiImmaginiSep4, Me.tbbAnalisiRischiImmaginiAnteprima, Me.tbbAnalisiRischiImmaginiSep5, Me.tbbAnalisiRischiImmaginiApriFile, Me.tbbAnalisiRischiImmaginiSep6, Me.tbbAnalisiRischiImmaginiApriCartella})
		Me.tbarAnalisiRischiImmagini.TextAlign = ToolBarTextAlign.Right
		Me.tbbAnalisiRischiImmaginiSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiImmaginiNuovo.Tag = "btnNuovoArImmagini"
		Me.tbbAnalisiRischiImmaginiNuovo.Text = " Nuovo"
		Me.tbbAnalisiRischiImmaginiSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiImmaginiModifica.Tag = "btnModificaArImmagini"
		Me.tbbAnalisiRischiImmaginiModifica.Text = " Modifica"
		Me.tbbAnalisiRischiImmaginiSep3.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiImmaginiElimina.Tag = "btnEliminaArImmagini"
		Me.tbbAnalisiRischiImmaginiElimina.Text = " Elimina"
		Me.tbbAnalisiRischiImmaginiSep4.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiImmaginiAnteprima.Tag = "btnAnteprimaArImmagini"
		Me.tbbAnalisiRischiImmaginiAnteprima.Text = " Anteprima"
		Me.tbbAnalisiRischiImmaginiSep5.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiImmaginiApriFile.Tag = "btnApriFileArImmagini"
		Me.tbbAnalisiRischiImmaginiApriFile.Text = " Apri file"
		Me.tbbAnalisiRischiImmaginiSep6.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiImmaginiApriCartella.Tag = "btnApriCartellaArImmagini"
		Me.tbbAnalisiRischiImmaginiApriCartella.Text = " Apri cartella"
		'
		'UltraTabPageControl14
		'
		Me.UltraTabPageControl14.Controls.Add(Me.grdAiutiAr)
		Me.UltraTabPageControl14.Controls.Add(Me.tbarAnalisiRischiAiuti)
		'
		'grdAiutiAr
		'
		Me.grdAiutiAr.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdAiutiAr.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdAiutiAr.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdAiutiAr.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdAiutiAr.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdAiutiAr.Dock = DockStyle.Fill
		'
		'tbarAnalisiRischiAiuti
		'
		Me.tbarAnalisiRischiAiuti.Buttons.AddRange(New ToolBarButton() {Me.tbbAnalisiRischiAiutiSep1})
		Me.tbarAnalisiRischiAiuti.TextAlign = ToolBarTextAlign.Right
		Me.tbbAnalisiRischiAiutiSep1.Style = ToolBarButtonStyle.Separator
		'
		'UltraTabPageControl15
		'
		Me.UltraTabPageControl15.Controls.Add(Me.grdCriticitaAr)
		Me.UltraTabPageControl15.Controls.Add(Me.lsvCriticitaAr)
		Me.UltraTabPageControl15.Controls.Add(Me.tbarAnalisiRischiCriticita)
		'
		'grdCriticitaAr
		'
		Me.grdCriticitaAr.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdCriticitaAr.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdCriticitaAr.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdCriticitaAr.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdCriticitaAr.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdCriticitaAr.Dock = DockStyle.Fill
		'
		'lsvCriticitaAr
		'
		Me.lsvCriticitaAr.Dock = DockStyle.Top
		Me.lsvCriticitaAr.Size = New Size(600, 44)
		Me.lsvCriticitaAr.View = View.Details
		'
		'tbarAnalisiRischiCriticita
		'
		Me.tbarAnalisiRischiCriticita.Buttons.AddRange(New ToolBarButton() {Me.tbbAnalisiRischiCriticitaSep1, Me.tbbAnalisiRischiCriticitaNuovo, Me.tbbAnalisiRischiCriticitaSep2, Me.tbbAnalisiRischiCriticitaModifica, Me.tbbAnalisiRischiCriticitaSep3, Me.tbbAnalisiRischiCriticitaElimina, Me.tbbAnalisiRischiCriticitaSep4, Me.tbbAnalisiRischiCriticitaTipologia})
		Me.tbarAnalisiRischiCriticita.TextAlign = ToolBarTextAlign.Right
		Me.tbbAnalisiRischiCriticitaSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiCriticitaNuovo.Tag = "btnNuovoArCriticita"
		Me.tbbAnalisiRischiCriticitaNuovo.Text = " Nuovo"
		Me.tbbAnalisiRischiCriticitaSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiCriticitaModifica.Tag = "btnModificaArCriticita"
		Me.tbbAnalisiRischiCriticitaModifica.Text = " Modifica"
		Me.tbbAnalisiRischiCriticitaSep3.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiCriticitaElimina.Tag = "btnEliminaArCriticita"
		Me.tbbAnalisiRischiCriticitaElimina.Text = " Elimina"
		Me.tbbAnalisiRischiCriticitaSep4.Style = ToolBarButtonStyle.Separator
		Me.tbbAnalisiRischiCriticitaTipologia.Tag = "btnTipologiaArCriticita"
		Me.tbbAnalisiRischiCriticitaTipologia.Text = " Tipologia"
		'
		'lsvAnalisiRischiRiepilogo
		'
		Me.lsvAnalisiRischiRiepilogo.Dock = DockStyle.Top
		Me.lsvAnalisiRischiRiepilogo.Size = New Size(600, 100)
		Me.lsvAnalisiRischiRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvAnalisiRischiRiepilogo.View = View.Details
		'
		'UltraTabPageControl8
		'
		Me.UltraTabPageControl8.Controls.Add(Me.utcFascicoloTecnico)
		Me.UltraTabPageControl8.Controls.Add(Me.lsvFascicoloTecnicoRiepilogo)
		'
		'utcFascicoloTecnico
		'
		Me.utcFascicoloTecnico.Controls.Add(Me.UltraTabSharedControlsPage3)
		Me.utcFascicoloTecnico.Controls.Add(Me.UltraTabPageControl16)
		Me.utcFascicoloTecnico.Controls.Add(Me.UltraTabPageControl17)
		Me.utcFascicoloTecnico.Controls.Add(Me.UltraTabPageControl18)
		Me.utcFascicoloTecnico.Controls.Add(Me.UltraTabPageControl19)
		Me.utcFascicoloTecnico.Controls.Add(Me.UltraTabPageControl20)
		Me.utcFascicoloTecnico.Controls.Add(Me.UltraTabPageControl21)
		Me.utcFascicoloTecnico.Dock = DockStyle.Fill
		Me.utcFascicoloTecnico.SharedControlsPage = Me.UltraTabSharedControlsPage3
		UltraTab16.Key = "riepilogo"
		UltraTab16.TabPage = Me.UltraTabPageControl16
		UltraTab16.Text = "Riepilogo"
		UltraTab17.Key = "valutazione"
		UltraTab17.TabPage = Me.UltraTabPageControl17
		UltraTab17.Text = "Valutazione"
		UltraTab18.Key = "allegati"
		UltraTab18.TabPage = Me.UltraTabPageControl18
		UltraTab18.Text = "Allegati"
		UltraTab19.Key = "immagini"
		UltraTab19.TabPage = Me.UltraTabPageControl19
		UltraTab19.Text = "Immagini"
		UltraTab20.Key = "aiuti"
		UltraTab20.TabPage = Me.UltraTabPageControl20
		UltraTab20.Text = "Aiuti"
		UltraTab21.Key = "esempi"
		UltraTab21.TabPage = Me.UltraTabPageControl21
		UltraTab21.Text = "Esempi"
		Me.utcFascicoloTecnico.Tabs.AddRange(New UltraTab() {UltraTab16, UltraTab17, UltraTab18, UltraTab19, UltraTab20, UltraTab21})
		'
		'UltraTabSharedControlsPage3
		'
		Me.UltraTabSharedControlsPage3.Location = New Point(-10000, -10000)
		'
		'UltraTabPageControl16
		'
		Me.UltraTabPageControl16.Controls.Add(Me.lsvRiepilogoFt)
		Me.UltraTabPageControl16.Controls.Add(Me.tbarFascicoloTecnicoRiepilogo)
		'
		'lsvRiepilogoFt
		'
		Me.lsvRiepilogoFt.Dock = DockStyle.Fill
		Me.lsvRiepilogoFt.FullRowSelect = True
		Me.lsvRiepilogoFt.MultiSelect = False
		Me.lsvRiepilogoFt.SmallImageList = Me.ImageListStatoRisultato
		Me.lsvRiepilogoFt.View = View.Details
		'
		'tbarFascicoloTecnicoRiepilogo
		'
		Me.tbarFascicoloTecnicoRiepilogo.Buttons.AddRange(New ToolBarButton() {Me.tbbFascicoloTecnicoRiepilogoSep1, Me.tbbFascicoloTecnicoRiepilogoModifica, Me.tbbFascicoloTecnicoRiepilogoSep2})
		Me.tbarFascicoloTecnicoRiepilogo.TextAlign = ToolBarTextAlign.Right
		Me.tbbFascicoloTecnicoRiepilogoSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoRiepilogoModifica.Tag = "btnModificaFtRiepilogo"
		Me.tbbFascicoloTecnicoRiepilogoModifica.Text = " Modifica"
		Me.tbbFascicoloTecnicoRiepilogoSep2.Style = ToolBarButtonStyle.Separator
		'
		'UltraTabPageControl17
		'
		Me.UltraTabPageControl17.Controls.Add(Me.grdValutazioneFt)
		Me.UltraTabPageControl17.Controls.Add(Me.tbarFascicoloTecnicoValutazione)
		'
		'grdValutazioneFt
		'
		Me.grdValutazioneFt.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdValutazioneFt.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdValutazioneFt.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdValutazioneFt.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdValutazioneFt.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdValutazioneFt.Dock = DockStyle.Fill
		'
		'tbarFascicoloTecnicoValutazione
		'
		Me.tbarFascicoloTecnicoValutazione.Buttons.AddRange(New ToolBarButton() {Me.tbbFascicoloTecnicoValutazioneSep1, Me.tbbFascicoloTecnicoValutazioneNuovo, Me.tbbFascicoloTecnicoValutazioneSep2, Me.tbbFascicoloTecnicoValutazioneModifica, Me.tbbFascicoloTecnicoValutazioneSep3, Me.tbbFascicoloTecnicoValutazioneElimina})
		Me.tbarFascicoloTecnicoValutazione.TextAlign = ToolBarTextAlign.Right
		Me.tbbFascicoloTecnicoValutazioneSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoValutazioneNuovo.Tag = "btnNuovoFtValutazione"
		Me.tbbFascicoloTecnicoValutazioneNuovo.Text = " Nuovo"
		Me.tbbFascicoloTecnicoValutazioneSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoValutazioneModifica.Tag = "btnModificaFtValutazione"
		Me.tbbFascicoloTecnicoValutazioneModifica.Text = " Modifica"
		Me.tbbFascicoloTecnicoValutazioneSep3.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoValutazioneElimina.Tag = "btnEliminaFtValutazione"
		Me.tbbFascicoloTecnicoValutazioneElimina.Text = " Elimina"
		'
		'UltraTabPageControl18
		'
		Me.UltraTabPageControl18.Controls.Add(Me.grdAllegatiFt)
		Me.UltraTabPageControl18.Controls.Add(Me.tbarFascicoloTecnicoAllegati)
		'
		'grdAllegatiFt
		'
		Me.grdAllegatiFt.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdAllegatiFt.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdAllegatiFt.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdAllegatiFt.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdAllegatiFt.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdAllegatiFt.Dock = DockStyle.Fill
		'
		'tbarFascicoloTecnicoAllegati
		'
		Me.tbarFascicoloTecnicoAllegati.Buttons.AddRange(New ToolBarButton() {Me.tbbFascicoloTecnicoAllegatiSep1, Me.tbbFascicoloTecnicoAllegatiNuovo, Me.tbbFascicoloTecnicoAllegatiSep2, Me.tbbFascicoloTecnicoAllegatiModifica, Me.tbbFascicoloTecnicoAllegatiSep3, Me.tbbFascicoloTecnicoAllegatiElimina, Me.tbbFascicoloTecnicoAllegatiSep4, Me.tbbFascicoloTecnicoAllegatiArchivio})
		Me.tbarFascicoloTecnicoAllegati.TextAlign = ToolBarTextAlign.Right
		Me.tbbFascicoloTecnicoAllegatiSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoAllegatiNuovo.Tag = "btnNuovoFtAllegati"
		Me.tbbFascicoloTecnicoAllegatiNuovo.Text = " Nuovo"
		Me.tbbFascicoloTecnicoAllegatiSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoAllegatiModifica.Tag = "btnModificaFtAllegati"
		Me.tbbFascicoloTecnicoAllegatiModifica.Text = " Modifica"
		Me.tbbFascicoloTecnicoAllegatiSep3.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoAllegatiElimina.Tag = "btnEliminaFtAllegati"
		Me.tbbFascicoloTecnicoAllegatiElimina.Text = " Elimina"
		Me.tbbFascicoloTecnicoAllegatiSep4.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoAllegatiArchivio.Tag = "btnArchivioFtAllegati"
		Me.tbbFascicoloTecnicoAllegatiArchivio.Text = " Archivio"
		'
		'UltraTabPageControl19
		'
		Me.UltraTabPageControl19.Controls.Add(Me.grdImmaginiFt)
		Me.UltraTabPageControl19.Controls.Add(Me.tbarFascicoloTecnicoImmagini)
		'
		'grdImmaginiFt
		'
		Me.grdImmaginiFt.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdImmaginiFt.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdImmaginiFt.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdImmaginiFt.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdImmaginiFt.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdImmaginiFt.Dock = DockStyle.Fill
		'
		'tbarFascicoloTecnicoImmagini
		'
		Me.tbarFascicoloTecnicoImmagini.Buttons.AddRange(New ToolBarButton() {Me.tbbFascicoloTecnicoImmaginiSep1, Me.tbbFascicoloTecnicoImmaginiNuovo, Me.tbbFascicoloTecnicoImmaginiSep2, Me.tbbFascicoloTecnicoImmaginiModifica, Me.tbbFascicoloTecnicoImmaginiSep3, Me.tbbFascicoloTecnicoImmaginiElimina, Me.tbbFascicoloTecnicoImmaginiSep4, Me.tbbFascicoloTecnicoImmaginiAnteprima, Me.tbbFascicoloTecnicoImmaginiSep5, Me.tbbFascicoloTecnicoImmaginiApriFile, Me.tbbFascicoloTecnicoImmaginiSep6, Me.tbbFascicoloTecnicoImmaginiApriCartella})
		Me.tbarFascicoloTecnicoImmagini.TextAlign = ToolBarTextAlign.Right
		Me.tbbFascicoloTecnicoImmaginiSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoImmaginiNuovo.Tag = "btnNuovoFtImmagini"
		Me.tbbFascicoloTecnicoImmaginiNuovo.Text = " Nuovo"
		Me.tbbFascicoloTecnicoImmaginiSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoImmaginiModifica.Tag = "btnModificaFtImmagini"
		Me.tbbFascicoloTecnicoImmaginiModifica.Text = " Modifica"
		Me.tbbFascicoloTecnicoImmaginiSep3.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoImmaginiElimina.Tag = "btnEliminaFtImmagini"
		Me.tbbFascicoloTecnicoImmaginiElimina.Text = " Elimina"
		Me.tbbFascicoloTecnicoImmaginiSep4.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoImmaginiAnteprima.Tag = "btnAnteprimaFtImmagini"
		Me.tbbFascicoloTecnicoImmaginiAnteprima.Text = " Anteprima"
		Me.tbbFascicoloTecnicoImmaginiSep5.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoImmaginiApriFile.Tag = "btnApriFileFtImmagini"
		Me.tbbFascicoloTecnicoImmaginiApriFile.Text = " Apri file"
		Me.tbbFascicoloTecnicoImmaginiSep6.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoImmaginiApriCartella.Tag = "btnApriCartellaFtImmagini"
		Me.tbbFascicoloTecnicoImmaginiApriCartella.Text = " Apri cartella"
		'
		'UltraTabPageControl20
		'
		Me.UltraTabPageControl20.Controls.Add(Me.grdAiutiFt)
		Me.UltraTabPageControl20.Controls.Add(Me.tbarFascicoloTecnicoAiuti)
		'
		'grdAiutiFt
		'
		Me.grdAiutiFt.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdAiutiFt.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdAiutiFt.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdAiutiFt.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdAiutiFt.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdAiutiFt.Dock = DockStyle.Fill
		'
		'tbarFascicoloTecnicoAiuti
		'
		Me.tbarFascicoloTecnicoAiuti.Buttons.AddRange(New ToolBarButton() {Me.tbbFascicoloTecnicoAiutiSep1})
		Me.tbarFascicoloTecnicoAiuti.TextAlign = ToolBarTextAlign.Right
		Me.tbbFascicoloTecnicoAiutiSep1.Style = ToolBarButtonStyle.Separator
		'
		'UltraTabPageControl21
		'
		Me.UltraTabPageControl21.Controls.Add(Me.grdEsempiFt)
		Me.UltraTabPageControl21.Controls.Add(Me.tbarFascicoloTecnicoEsempi)
		'
		'grdEsempiFt
		'
		Me.grdEsempiFt.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
		Me.grdEsempiFt.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
		Me.grdEsempiFt.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
		Me.grdEsempiFt.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
		Me.grdEsempiFt.DisplayLayout.Override.SelectTypeRow = SelectType.[Single]
		Me.grdEsempiFt.Dock = DockStyle.Fill
		'
		'tbarFascicoloTecnicoEsempi
		'
		Me.tbarFascicoloTecnicoEsempi.Buttons.AddRange(New ToolBarButton() {Me.tbbFascicoloTecnicoEsempiSep1, Me.tbbFascicoloTecnicoEsempiCopiaRiga})
		Me.tbarFascicoloTecnicoEsempi.TextAlign = ToolBarTextAlign.Right
		Me.tbbFascicoloTecnicoEsempiSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbFascicoloTecnicoEsempiCopiaRiga.Tag = "btnCopiaFtEsempi"
		Me.tbbFascicoloTecnicoEsempiCopiaRiga.Text = " Copia riga"
		'
		'lsvFascicoloTecnicoRiepilogo
		'
		Me.lsvFascicoloTecnicoRiepilogo.Dock = DockStyle.Top
		Me.lsvFascicoloTecnicoRiepilogo.Size = New Size(600, 100)
		Me.lsvFascicoloTecnicoRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvFascicoloTecnicoRiepilogo.View = View.Details
		'
		'UltraTabPageControl9
		'
		Me.UltraTabPageControl9.Controls.Add(Me.lsvNorme)
		Me.UltraTabPageControl9.Controls.Add(Me.SplitNorme)
		Me.UltraTabPageControl9.Controls.Add(Me.rtbNormeDettaglio)
		Me.UltraTabPageControl9.Controls.Add(Me.tbarNorme)
		Me.UltraTabPageControl9.Controls.Add(Me.lsvNormeRiepilogo)
		'
		'lsvNorme
		'
		Me.lsvNorme.Dock = DockStyle.Fill
		Me.lsvNorme.FullRowSelect = True
		Me.lsvNorme.MultiSelect = False
		Me.lsvNorme.SmallImageList = Me.ImageListElementi
		Me.lsvNorme.View = View.Details
		'
		'SplitNorme
		'
		Me.SplitNorme.Dock = DockStyle.Bottom
		'
		'rtbNormeDettaglio
		'
		Me.rtbNormeDettaglio.Dock = DockStyle.Bottom
		Me.rtbNormeDettaglio.Size = New Size(600, 120)
		'
		'tbarNorme
		'
		Me.tbarNorme.Buttons.AddRange(New ToolBarButton() {Me.tbbNormeSep1, Me.tbbNormeCollegamentoNorme, Me.tbbNormeSep2, Me.tbbNormeAggiungiaQuadroNormativo})
		Me.tbarNorme.TextAlign = ToolBarTextAlign.Right
		Me.tbbNormeSep1.Style = ToolBarButtonStyle.Separator
		Me.tbbNormeCollegamentoNorme.Tag = "btnCollegamentoNormeNorme"
		Me.tbbNormeCollegamentoNorme.Text = " Collegamento norme"
		Me.tbbNormeSep2.Style = ToolBarButtonStyle.Separator
		Me.tbbNormeAggiungiaQuadroNormativo.Tag = "btnAggiungiaQuadroNormativoNorme"
		Me.tbbNormeAggiungiaQuadroNormativo.Text = " Aggiungi al quadro normativo"
		'
		'lsvNormeRiepilogo
		'
		Me.lsvNormeRiepilogo.Dock = DockStyle.Top
		Me.lsvNormeRiepilogo.Size = New Size(600, 100)
		Me.lsvNormeRiepilogo.SmallImageList = Me.ImageListElementi
		Me.lsvNormeRiepilogo.View = View.Details
		'
		'WindowDockingArea1
		'
		Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
		Me.WindowDockingArea1.Dock = DockStyle.Left
		Me.WindowDockingArea1.Size = New Size(220, 550)
		'
		'DockableWindow1
		'
		Me.DockableWindow1.Controls.Add(Me.ObjTree)
		Me.DockableWindow1.Dock = DockStyle.Fill
		'
		'ObjTree
		'
		Me.ObjTree.Dock = DockStyle.Fill
		Me.ObjTree.HideSelection = False
		Me.ObjTree.ImageList = Me.ImageListElementi
		'
		'UltraDockManagerMain
		'
		Me.UltraDockManagerMain.HostControl = Me.WindowDockingArea1
		'
		'_frmMainAutoHideControl
		'
		Me._frmMainAutoHideControl.Size = New Size(0, 0)
		'
		'_frmMainUnpinnedTabAreaTop
		'
		Me._frmMainUnpinnedTabAreaTop.Size = New Size(0, 0)
		'
		'_frmMainUnpinnedTabAreaBottom
		'
		Me._frmMainUnpinnedTabAreaBottom.Size = New Size(0, 0)
		'
		'_frmMainUnpinnedTabAreaLeft
		'
		Me._frmMainUnpinnedTabAreaLeft.Size = New Size(0, 0)
		'
		'_frmMainUnpinnedTabAreaRight
		'
		Me._frmMainUnpinnedTabAreaRight.Size = New Size(0, 0)
		'
		'UltraStatusBarMain
		'
		Me.UltraStatusBarMain.Dock = DockStyle.Bottom
		Me.UltraStatusBarMain.Size = New Size(800, 23)
		'
		'frmMain
		'
		Me.ClientSize = New Size(800, 600)
		Me.Controls.Add(Me.utcMain)
		Me.Controls.Add(Me.WindowDockingArea1)
		Me.Controls.Add(Me.UltraStatusBarMain)
		Me.Controls.Add(Me._frmMainAutoHideControl)
		Me.Controls.Add(Me._frmMainUnpinnedTabAreaTop)
		Me.Controls.Add(Me._frmMainUnpinnedTabAreaBottom)
		Me.Controls.Add(Me._frmMainUnpinnedTabAreaLeft)
		Me.Controls.Add(Me._frmMainUnpinnedTabAreaRight)
		Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
		Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Bottom)
		Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Right)
		'
		'UltraToolbarsManagerMain
		'
		PopupMenuTool1.SharedProps.Caption = "File"
		PopupMenuTool2.SharedProps.Caption = "Documento"
		PopupMenuTool3.SharedProps.Caption = "Strumenti"
		PopupMenuTool4.SharedProps.Caption = "Documentazione"
		PopupMenuTool5.SharedProps.Caption = "Aiuto"
		ButtonTool1.SharedProps.Caption = "Nuovo"
		ButtonTool2.SharedProps.Caption = "Apri..."
		ButtonTool3.SharedProps.Caption = "Documenti recenti"
		ButtonTool4.SharedProps.Caption = "Chiudi"
		ButtonTool5.SharedProps.Caption = "Stampa..."
		ButtonTool6.SharedProps.Caption = "Esci"
		ButtonTool7.SharedProps.Caption = "Indice di valutazione"
		ButtonTool8.SharedProps.Caption = "Copertina"
		ButtonTool9.SharedProps.Caption = "Intestazione"
		ButtonTool10.SharedProps.Caption = "Tabella revisioni"
		ButtonTool11.SharedProps.Caption = "Quadro normativo"
		ButtonTool12.SharedProps.Caption = "Documenti allegati"
		ButtonTool13.SharedProps.Caption = "Cose da fare"
		ButtonTool14.SharedProps.Caption = "Note"
		ButtonTool15.SharedProps.Caption = "Collegamenti a file"
		ButtonTool16.SharedProps.Caption = "Informazioni documento"
		ButtonTool17.SharedProps.Caption = "Proprietà documento"
		ButtonTool18.SharedProps.Caption = "Distribuzione documento"
		ButtonTool19.SharedProps.Caption = "Converti documento"
		ButtonTool20.SharedProps.Caption = "Importa versione precedente"
		ButtonTool21.SharedProps.Caption = "Importa dati"
		ButtonTool22.SharedProps.Caption = "Preferenze"
		ButtonTool23.SharedProps.Caption = "Documento 1"
		ButtonTool24.SharedProps.Caption = "Documento 2"
		ButtonTool25.SharedProps.Caption = "Documento 3"
		ButtonTool26.SharedProps.Caption = "Documento 4"
		ButtonTool27.SharedProps.Caption = "Documento 5"
		ButtonTool28.SharedProps.Caption = "Documento 6"
		ButtonTool29.SharedProps.Caption = "Documento 7"
		ButtonTool30.SharedProps.Caption = "Documento 8"
		ButtonTool31.SharedProps.Caption = "Documento 9"
		ButtonTool32.SharedProps.Caption = "Documento 10"
		ButtonTool33.SharedProps.Caption = "Documento 11"
		ButtonTool34.SharedProps.Caption = "Documento 12"
		ButtonTool35.SharedProps.Caption = "Documento 13"
		ButtonTool36.SharedProps.Caption = "Documento 14"
		ButtonTool37.SharedProps.Caption = "Documento 15"
		ButtonTool38.SharedProps.Caption = "Documento 16"
		ButtonTool39.SharedProps.Caption = "Documento 17"
		ButtonTool40.SharedProps.Caption = "Documento 18"
		ButtonTool41.SharedProps.Caption = "Documento 19"
		ButtonTool42.SharedProps.Caption = "Documento 20"
		ButtonTool43.SharedProps.Caption = "Guida"
		ButtonTool44.SharedProps.Caption = "Registrazione"
		ButtonTool45.SharedProps.Caption = "Sito web"
		ButtonTool46.SharedProps.Caption = "Controlla aggiornamenti"
		ButtonTool47.SharedProps.Caption = "Informazioni sul programma"
		ButtonTool48.SharedProps.Caption = "Nuovo"
		ButtonTool49.SharedProps.Caption = "Apri"
		ButtonTool50.SharedProps.Caption = "Indietro"
		ButtonTool51.SharedProps.Caption = "Avanti"
		ButtonTool52.SharedProps.Caption = "Indice di valutazione"
		ButtonTool53.SharedProps.Caption = "Copertina"
		ButtonTool54.SharedProps.Caption = "Intestazione"
		ButtonTool55.SharedProps.Caption = "Tabella revisioni"
		ButtonTool56.SharedProps.Caption = "Quadro normativo"
		ButtonTool57.SharedProps.Caption = "Programma esterno"
		ButtonTool58.SharedProps.Caption = "Collegamenti"
		ButtonTool59.SharedProps.Caption = "Stampa"
		Me.UltraToolbarsManagerMain.Tools.AddRange(New ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59})
		PopupMenuTool1.Tools.AddTool("mnuNuovo")
		PopupMenuTool1.Tools.AddTool("mnuApri")
		PopupMenuTool1.Tools.AddTool("mnuDocumentiRecenti")
		PopupMenuTool1.Tools.AddTool("mnuChiudi")
		PopupMenuTool1.Tools.AddTool("mnuStampa")
		PopupMenuTool1.Tools.AddTool("mnuEsci")
		PopupMenuTool2.Tools.AddTool("mnuIndicediValutazione")
		PopupMenuTool2.Tools.AddTool("mnuCopertina")
		PopupMenuTool2.Tools.AddTool("mnuIntestazione")
		PopupMenuTool2.Tools.AddTool("mnuTabellaRevisioni")
		PopupMenuTool2.Tools.AddTool("mnuQuadroNormativo")
		PopupMenuTool2.Tools.AddTool("mnuDocumentiAllegati")
		PopupMenuTool2.Tools.AddTool("mnuToDoList")
		PopupMenuTool2.Tools.AddTool("mnuNoteDocumento")
		PopupMenuTool2.Tools.AddTool("mnuCollegamentiFiles")
		PopupMenuTool2.Tools.AddTool("mnuInformazioniDocumento")
		PopupMenuTool2.Tools.AddTool("mnuProprietaDocumento")
		PopupMenuTool3.Tools.AddTool("mnuDistribuzioneDocumento")
		PopupMenuTool3.Tools.AddTool("mnuConvertiDocumento")
		PopupMenuTool3.Tools.AddTool("mnuImportaVersionePrecedente")
		PopupMenuTool3.Tools.AddTool("mnuImportaDati")
		PopupMenuTool3.Tools.AddTool("mnuPreferenze")
		PopupMenuTool4.Tools.AddTool("btndoc01")
		PopupMenuTool4.Tools.AddTool("btndoc02")
		PopupMenuTool4.Tools.AddTool("btndoc03")
		PopupMenuTool4.Tools.AddTool("btndoc04")
		PopupMenuTool4.Tools.AddTool("btndoc05")
		PopupMenuTool4.Tools.AddTool("btndoc06")
		PopupMenuTool4.Tools.AddTool("btndoc07")
		PopupMenuTool4.Tools.AddTool("btndoc08")
		PopupMenuTool4.Tools.AddTool("btndoc09")
		PopupMenuTool4.Tools.AddTool("btndoc10")
		PopupMenuTool4.Tools.AddTool("btndoc11")
		PopupMenuTool4.Tools.AddTool("btndoc12")
		PopupMenuTool4.Tools.AddTool("btndoc13")
		PopupMenuTool4.Tools.AddTool("btndoc14")
		PopupMenuTool4.Tools.AddTool("btndoc15")
		PopupMenuTool4.Tools.AddTool("btndoc16")
		PopupMenuTool4.Tools.AddTool("btndoc17")
		PopupMenuTool4.Tools.AddTool("btndoc18")
		PopupMenuTool4.Tools.AddTool("btndoc19")
		PopupMenuTool4.Tools.AddTool("btndoc20")
		PopupMenuTool5.Tools.AddTool("mnuAiuto")
		PopupMenuTool5.Tools.AddTool("mnuRegistrazione")
		PopupMenuTool5.Tools.AddTool("mnuSitoWebCalsafen")
		PopupMenuTool5.Tools.AddTool("mnuControllaAggiornamenti")
		PopupMenuTool5.Tools.AddTool("mnuInformazioniDsBranotixFast")
		UltraToolbar1.IsMainMenuBar = True
		UltraToolbar1.Tools.AddTool("popFile")
		UltraToolbar1.Tools.AddTool("popDocumento")
		UltraToolbar1.Tools.AddTool("popStrumenti")
		UltraToolbar1.Tools.AddTool("popDocumentazione")
		UltraToolbar1.Tools.AddTool("popAiuto")
		UltraToolbar2.Tools.AddTool("btnNuovo")
		UltraToolbar2.Tools.AddTool("btnApri")
		UltraToolbar2.Tools.AddTool("btnIndietro")
		UltraToolbar2.Tools.AddTool("btnAvanti")
		UltraToolbar2.Tools.AddTool("btnIndiceValutazione")
		UltraToolbar2.Tools.AddTool("btnCopertina")
		UltraToolbar2.Tools.AddTool("btnIntestazione")
		UltraToolbar2.Tools.AddTool("btnTabellaRevisioni")
		UltraToolbar2.Tools.AddTool("btnQuadroNormativo")
		UltraToolbar2.Tools.AddTool("btnProgrammaEsterno")
		UltraToolbar2.Tools.AddTool("btnCollegamentiFiles")
		UltraToolbar2.Tools.AddTool("btnStampa")
		Me.UltraToolbarsManagerMain.Toolbars.AddRange(New UltraToolbar() {UltraToolbar1, UltraToolbar2})
		Me.UltraToolbarsManagerMain.DockWithinContainer = Me
		CType(Me.utcMain, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utcAnalisiRischi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utcFascicoloTecnico, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdElementiCompilativi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdValutazioneAr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdCommentiAr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdImmaginiAr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdAiutiAr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdCriticitaAr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdValutazioneFt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdAllegatiFt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdImmaginiFt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdAiutiFt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdEsempiFt, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
