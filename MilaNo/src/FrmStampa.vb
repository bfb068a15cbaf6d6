' Declares a Windows Forms form built around an Infragistics tab control with several tab pages,
' panels, buttons, text boxes, labels, radio buttons, check boxes and a progress bar. Every
' control is held in a WithEvents field, so other partial declarations can attach handlers with
' Handles clauses. The constructor runs InitializeComponent before anything else. The control
' fields have no initializer, so each stays Nothing until something assigns it. Dispose releases
' the components container only when disposing is True, and always passes the call on to the base
' form.
Partial Public Class FrmStampa
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only on the explicit Dispose path. When disposing is False
        ' the call comes from finalization, and other managed objects may already have been
        ' finalized, so they are left alone.
        If disposing Then
            ' components has no initializer here, so it stays Nothing unless assigned. This check
            ' keeps Dispose from being called on Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base Form still releases its own resources even when
        ' components was never created.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents utcStampa As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelUno As System.Windows.Forms.Panel
    Friend WithEvents PanelDue As System.Windows.Forms.Panel
    Friend WithEvents PanelTre As System.Windows.Forms.Panel
    Friend WithEvents btnFine As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblControlloFiles As System.Windows.Forms.Label
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lblRiepilogo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAvviaStampa As System.Windows.Forms.Button
    Friend WithEvents btnAnnullaStampa As System.Windows.Forms.Button
    Friend WithEvents btnSfogliaFileStampa As System.Windows.Forms.Button
    Friend WithEvents rdbTD As System.Windows.Forms.RadioButton
    Friend WithEvents rdbFT As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAC As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAR As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBarStampa As System.Windows.Forms.ProgressBar
    Friend WithEvents PanelCinque As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelQuattro As System.Windows.Forms.Panel
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rdbFontTimes As System.Windows.Forms.RadioButton
    Friend WithEvents rdbFontArial As System.Windows.Forms.RadioButton
    Friend WithEvents chkApriFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkApriCartella As System.Windows.Forms.CheckBox
    Friend WithEvents rdbVR As System.Windows.Forms.RadioButton


#Region "Variabili Globali"

        ''' <summary>
        ''' A Dim field inside a class is Private, so this state is shared only by the methods of
        ''' FrmStampa's partial declarations.
        ''' </summary>
        Dim statoStampa As ClassMain.StrStampa
        Dim flagannullachiusuraform As Boolean = False

        ''' <summary>
        ''' sb has no initializer and stays Nothing until assigned, so any method appending to it
        ''' must run after that assignment.
        ''' </summary>
        Dim sb As System.Text.StringBuilder
        Dim eleSezioneCorrente As ClassMain.StrIndiceElementi
        Dim eleCapitoloCorrente As ClassMain.StrIndiceElementi
        Dim eleRequisitoCorrente As ClassMain.StrIndiceElementi
        Dim eleParagrafoCorrente As ClassMain.StrIndiceElementi
        Dim eleCommaCorrente As ClassMain.StrIndiceElementi

#End Region


End Class
