Imports Infragistics.Win
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDock
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The DWM fields are assigned before InitializeComponent, so they already hold their values
    ''' while the designer code runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' 0 and 1 match the Desktop Window Manager's DWM_EC_DISABLECOMPOSITION and
        ' DWM_EC_ENABLECOMPOSITION actions for DwmEnableComposition.
        DWM_EC_DISABLECOMPOSITION = 0L
        DWM_EC_ENABLECOMPOSITION = 1L

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose; on the finalizer path, disposing is
        ' False and other managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run on both paths, so it stays outside the If.
        MyBase.Dispose(disposing)
    End Sub

#End Region
End Class
