Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

End Class
