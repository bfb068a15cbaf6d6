#Region " Imports "

Option Strict On
Option Explicit On

Imports System.Resources
Imports System.Drawing.Printing
Imports System.Net.Mime.MediaTypeNames

Imports PMNLib.ModuloPrincipale
Imports PMNLib.BusinessLogic
Imports PMNLib.Utility

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.Misc

Imports RegSw.Helpers

#End Region

#Region " frmMain "

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region " Costanti "

    ''' <summary>
    ''' ReadOnly instance fields, not Const: they can be assigned only here or in a constructor, and
    ''' they cannot be used where a constant expression is required, such as a Case label or an
    ''' attribute argument.
    ''' </summary>
    Public ReadOnly DWM_EC_DISABLECOMPOSITION As Long
    ''' <summary>
    ''' Neither field has an initializer, so each holds 0 unless a constructor of this class assigns
    ''' it, and that is the value DwmEnableComposition receives when one of them is passed.
    ''' </summary>
    Public ReadOnly DWM_EC_ENABLECOMPOSITION As Long

#End Region

#Region " Funzioni Dll Api "

    ''' <summary>
    ''' Declare binds to dwmapi.dll when the function is first called, not when the form loads, so a
    ''' missing library shows up as an exception at that call rather than at startup.
    ''' </summary>
    Private Declare Function DwmIsCompositionEnabledNative Lib "dwmapi" Alias "DwmIsCompositionEnabled" (ByRef pfEnabled As Integer) As Integer

    ''' <summary>
    ''' Wraps the native call so that callers work in Long. The native parameter is a 4-byte
    ''' Integer, and with Option Strict On a Long variable cannot be passed ByRef where an Integer
    ''' is expected, so the flag goes through a local. The return is the HRESULT from dwmapi, 0 on
    ''' success, and pfEnabled is nonzero when composition is on. The flag is worth reading only
    ''' after a 0 result.
    ''' </summary>
    Private Function DwmIsCompositionEnabled(ByRef pfEnabled As Long) As Long
        ' Starting at 0 means that a call which fails without writing the flag reports composition
        ' as off rather than leaving a stale value.
        Dim enabled As Integer = 0
        Dim result As Integer = DwmIsCompositionEnabledNative(enabled)
        ' Integer to Long is a widening conversion, so it is implicit under Option Strict and
        ' loses nothing.
        pfEnabled = enabled
        Return result
    End Function

    ''' <summary>
    ''' A composition change made through this call applies to the whole desktop session, not only
    ''' to this window.
    ''' </summary>
    Private Declare Function DwmEnableCompositionNative Lib "dwmapi" Alias "DwmEnableComposition" (ByVal uCompositionAction As Integer) As Integer

    ''' <summary>
    ''' CInt narrows the Long to the Integer that the native function takes. A value outside the
    ''' Integer range throws OverflowException here, before dwmapi is reached, so no truncated
    ''' action code is ever sent.
    ''' </summary>
    Private Function DwmEnableComposition(ByVal uCompositionAction As Long) As Long
        ' The HRESULT comes back widened to Long; 0 means the change was accepted.
        Return DwmEnableCompositionNative(CInt(uCompositionAction))
    End Function

#End Region

    ''' <summary>
    ''' Handles clauses can only name WithEvents fields; assigning a new object to one of these
    ''' fields moves its handlers to the new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents tbbFascicoloTecnicoEsempiCopiaRiga As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' The four UltraToolbarsDockArea fields, one per form edge, host the toolbars of
    ''' UltraToolbarsManagerMain; removing one leaves toolbars docked to that edge with nowhere to
    ''' appear.
    ''' </summary>
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' An UltraTabControl shows one UltraTabPageControl per tab, and controls on a page are hidden
    ''' whenever another tab is selected. The numbered page fields below belong to utcMain,
    ''' utcAnalisiRischi or utcFascicoloTecnico according to which control holds them, not according
    ''' to the number in their names.
    ''' </summary>
    Friend WithEvents utcMain As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' A ListView reports its selection through SelectedItems and SelectedIndices, which are empty
    ''' when nothing is selected. Code that reads the first selected item must check the count
    ''' first, or it throws.
    ''' </summary>
    Friend WithEvents lsvCapitoli As System.Windows.Forms.ListView
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Buttons and list items refer to images in an ImageList by index, so inserting or reordering
    ''' images changes which icon each one shows.
    ''' </summary>
    Friend WithEvents ImageListElementi As System.Windows.Forms.ImageList
    Friend WithEvents lsvRequisiti As System.Windows.Forms.ListView
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' A DockableWindow holds the content of one pane of UltraDockManagerMain. The pane, not this
    ''' window, is what docks, floats or is unpinned, so moving the content means moving the pane.
    ''' </summary>
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The manager owns the toolbars and tools drawn in the four dock areas and raises ToolClick
    ''' for any of its tools, with the tool identified by its Key. A key changed in the manager no
    ''' longer matches any handler that compares keys.
    ''' </summary>
    Friend WithEvents UltraToolbarsManagerMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbbParagrafoSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbParagrafoSequenza As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiApriCartella As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiSep6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lsvParagrafi As System.Windows.Forms.ListView
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' All images of one ImageList share its ImageSize and ColorDepth, and an image of another size
    ''' is scaled to ImageSize when it is added.
    ''' </summary>
    Friend WithEvents ImageListFunzioni As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A System.Windows.Forms.ToolBar raises a single ButtonClick event for all of its buttons,
    ''' with e.Button naming the one pressed. A handler tells buttons apart by comparing e.Button
    ''' with tbb fields such as the ones declared here.
    ''' </summary>
    Friend WithEvents tbarFascicoloTecnicoRiepilogo As System.Windows.Forms.ToolBar
    Friend WithEvents lsvCommi As System.Windows.Forms.ListView
    Friend WithEvents tbbFascicoloTecnicoImmaginiApriFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiSep5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiApriCartella As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiSep6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiApriFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiSep5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNormeAggiungiaQuadroNormativo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNormeSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbbNormeCollegamentoNorme As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbNormeSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarNorme As System.Windows.Forms.ToolBar
    Friend WithEvents tbbAnalisiRischiCommentiVisualizza As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbarFascicoloTecnicoValutazione As System.Windows.Forms.ToolBar
    Friend WithEvents tbarFascicoloTecnicoAllegati As System.Windows.Forms.ToolBar
    Friend WithEvents tbarFascicoloTecnicoImmagini As System.Windows.Forms.ToolBar
    Friend WithEvents tbarFascicoloTecnicoAiuti As System.Windows.Forms.ToolBar
    Friend WithEvents lsvNormeRiepilogo As System.Windows.Forms.ListView
    ''' <summary>
    ''' Panels of an UltraStatusBar are reached through its Panels collection by key or index, so a
    ''' panel renamed or removed in the designer breaks every lookup that uses the old key.
    ''' </summary>
    Friend WithEvents UltraStatusBarMain As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    ''' <summary>
    ''' An UltraGrid shows the rows of its DataSource and DataMember and raises InitializeRow for
    ''' each row it creates or refreshes. Per-row appearance set in that event is applied again
    ''' whenever the row is rebuilt.
    ''' </summary>
    Friend WithEvents grdCriticitaAr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lsvCriticitaAr As System.Windows.Forms.ListView
    Friend WithEvents tbbAnalisiRischiCriticitaTipologia As System.Windows.Forms.ToolBarButton
    Friend WithEvents lsvNorme As System.Windows.Forms.ListView
    Friend WithEvents tbbAnalisiRischiCriticitaSep4 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Setting Enabled to False on a ToolBarButton greys it out and stops ButtonClick for that
    ''' button only; the other buttons of the same ToolBar keep working.
    ''' </summary>
    Friend WithEvents tbbAnalisiRischiCriticitaElimina As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiCriticitaSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiCriticitaModifica As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A Splitter resizes the control docked just before it in the docking order, so changing the
    ''' z-order or Dock value of its neighbours changes which panel it drags.
    ''' </summary>
    Friend WithEvents SplitNorme As System.Windows.Forms.Splitter
    Friend WithEvents lsvCapitoliRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents lsvRequisitiRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents lsvCommiRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents lsvParagrafiRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents dsModulo As MilaNo.XModulo
    Friend WithEvents lsvParagrafoRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents tbarFascicoloTecnicoEsempi As System.Windows.Forms.ToolBar
    Friend WithEvents tbParagrafo As System.Windows.Forms.ToolBar
    Friend WithEvents lsvFascicoloTecnicoRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lsvRiepilogoFt As System.Windows.Forms.ListView
    Friend WithEvents tbbParagrafoModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents lsvAnalisiRischiRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents tbbFascicoloTecnicoValutazioneSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoValutazioneNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoValutazioneSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiCriticitaSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoValutazioneModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoValutazioneSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoValutazioneElimina As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbParagrafoSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiElimina As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiSep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoAllegatiArchivio As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbParagrafoSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoEsempiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents grdElementiCompilativi As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbbFascicoloTecnicoImmaginiSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiElimina As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A RichTextBox keeps formatted content in Rtf and the same content without formatting in
    ''' Text. Assigning Text replaces the content and drops all formatting, while assigning Rtf
    ''' requires valid RTF or it throws ArgumentException.
    ''' </summary>
    Friend WithEvents rtbNormeDettaglio As System.Windows.Forms.RichTextBox
    Friend WithEvents tbbFascicoloTecnicoAiutiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lsvCommaRiepilogo As System.Windows.Forms.ListView
    Friend WithEvents tbbFascicoloTecnicoRiepilogoSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoRiepilogoModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoRiepilogoSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents grdValutazioneFt As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbbAnalisiRischiCriticitaNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents grdAllegatiFt As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grdImmaginiFt As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grdAiutiFt As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grdEsempiFt As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbbFascicoloTecnicoImmaginiSep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbFascicoloTecnicoImmaginiAnteprima As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiRiepilogoSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiRiepilogoModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiRiepilogoSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiValutazioneSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiValutazioneNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiValutazioneSep2 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Controls on a shared controls page appear on every tab of their tab control, not on a single
    ''' tab.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbbAnalisiRischiValutazioneModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbbAnalisiRischiValutazioneSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiValutazioneElimina As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents rtbComma As System.Windows.Forms.RichTextBox
    Friend WithEvents tbbAnalisiRischiImmaginiElimina As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiSep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiImmaginiAnteprima As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiAiutiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents utcAnalisiRischi As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lsvRiepilogoAr As System.Windows.Forms.ListView
    Friend WithEvents tbarAnalisiRischiRiepilogo As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' TreeView nodes are reached through Nodes, by key or index, or by walking Parent links.
    ''' SelectedNode is Nothing until a node is selected, so code reading it must handle that case.
    ''' </summary>
    Friend WithEvents ObjTree As System.Windows.Forms.TreeView
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grdValutazioneAr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbarAnalisiRischiValutazione As System.Windows.Forms.ToolBar
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grdImmaginiAr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbarAnalisiRischiImmagini As System.Windows.Forms.ToolBar
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grdAiutiAr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbarAnalisiRischiAiuti As System.Windows.Forms.ToolBar
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbbAnalisiRischiCriticitaSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents grdCommentiAr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbarAnalisiRischiCommenti As System.Windows.Forms.ToolBar
    Friend WithEvents tbarAnalisiRischiCriticita As System.Windows.Forms.ToolBar
    Friend WithEvents tbbAnalisiRischiCommentiSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbAnalisiRischiRiepilogoValutazioneAssistita As System.Windows.Forms.ToolBarButton
    Friend WithEvents dsSalvataggio As XSalvataggio
    ''' <summary>
    ''' A ToolBar takes images from a single ImageList, so every button of one toolbar draws from
    ''' the same list, by its own ImageIndex.
    ''' </summary>
    Friend WithEvents ImageListToolBars As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The AutoHideControl shows an unpinned pane as a flyout when its tab is hovered or clicked.
    ''' </summary>
    Friend WithEvents _frmMainAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    ''' <summary>
    ''' The UnpinnedTabArea fields, one per form edge, hold the tabs of panes unpinned from
    ''' UltraDockManagerMain.
    ''' </summary>
    Friend WithEvents _frmMainUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ImageListStatoRisultato As System.Windows.Forms.ImageList
    Friend WithEvents _frmMainUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents utcFascicoloTecnico As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents _frmMainUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' UltraDockManagerMain arranges the dockable panes. WindowDockingArea1 holds the panes docked
    ''' to one edge, and the unpinned tab areas and the AutoHideControl show the panes that the user
    ''' has unpinned.
    ''' </summary>
    Friend WithEvents UltraDockManagerMain As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmMainUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea

    ''' <summary>
    ''' Disposing this container disposes every component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class

#End Region
