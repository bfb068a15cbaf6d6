Partial Class FrmPreferenze
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Private lFont As System.Drawing.Font
    Private lColorAR As System.Drawing.Color
    Private lColorFT As System.Drawing.Color
    Private leModificheRichiedonoIlReboot As Boolean = False
    Private lpathModuliValutativi As String = ""
    Private lpathDocumentazione As String = ""

    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents utcPreferenze As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelVisualizzazione As System.Windows.Forms.Panel
    Friend WithEvents PanelBackup As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelGenerale As System.Windows.Forms.Panel
    Friend WithEvents PanelStampa As System.Windows.Forms.Panel
    Friend WithEvents PanelAnalisiRischi As System.Windows.Forms.Panel
    Friend WithEvents PanelFascicoloTecnico As System.Windows.Forms.Panel
    Friend WithEvents chkShowTooltip As System.Windows.Forms.CheckBox
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelNorme As System.Windows.Forms.Panel
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents txtFont As System.Windows.Forms.TextBox
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents btnSfogliaFont As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelPercorsi As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PanelImmagini As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkDisabilitaAeroGlass As System.Windows.Forms.CheckBox
    Friend WithEvents chkProgrammaEsterno As System.Windows.Forms.CheckBox
    Friend WithEvents txtApplicazioneProgrammaEsterno As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblApplicazioneProgrammaEsterno As System.Windows.Forms.Label
    Friend WithEvents btnSfogliaApplicazioneProgrammaEsterno As System.Windows.Forms.Button
    Friend WithEvents txtParametriProgrammaEsterno As System.Windows.Forms.TextBox
    Friend WithEvents lblParametriProgrammaEsterno As System.Windows.Forms.Label
    Friend WithEvents btnEliminaElencoDocumentiRecenti As System.Windows.Forms.Button
    Friend WithEvents txtProgrammaSelezionatoImmagini As System.Windows.Forms.TextBox
    Friend WithEvents btnSfogliaProgrammaSelezionatoImmagini As System.Windows.Forms.Button
    Friend WithEvents rbtProgrammaPredefinitoImmagini As System.Windows.Forms.RadioButton
    Friend WithEvents rbtProgrammaSelezionatoImmagini As System.Windows.Forms.RadioButton
    Friend WithEvents chkCreaCartellaDS As System.Windows.Forms.CheckBox
    Friend WithEvents chkMostraAvvertimentoVersione As System.Windows.Forms.CheckBox
    Friend WithEvents btnRimuoviAssociazioneVF4 As System.Windows.Forms.Button
    Friend WithEvents btnCreaAssociazioneVF4 As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnFontDefault As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents lblApplicazione As System.Windows.Forms.Label
    Friend WithEvents lblParametri As System.Windows.Forms.Label
    Friend WithEvents btnSfogliaColoreAr As System.Windows.Forms.Button
    Friend WithEvents btnSfogliaColoreFt As System.Windows.Forms.Button
    Friend WithEvents btnArColoreEDefault As System.Windows.Forms.Button
    Friend WithEvents lblPercorsoBackup As System.Windows.Forms.Label
    Friend WithEvents btnFtColoreEDefault As System.Windows.Forms.Button
    Friend WithEvents btnColoreAr As System.Windows.Forms.Button
    Friend WithEvents btnColoreFt As System.Windows.Forms.Button
    Friend WithEvents txtPercorsoModuliValutativi As System.Windows.Forms.TextBox
    Friend WithEvents txtIncremento As System.Windows.Forms.TextBox
    Friend WithEvents chkRidimensionaFinestre As System.Windows.Forms.CheckBox
    Friend WithEvents chkEseguiBackupUnaVoltaAlGiorno As System.Windows.Forms.CheckBox
    Friend WithEvents txtPercorsoBackup As System.Windows.Forms.TextBox
    Friend WithEvents chkEseguiBackup As System.Windows.Forms.CheckBox
    Friend WithEvents btnSfogliaPercorsoModuliValutativi As System.Windows.Forms.Button
    Friend WithEvents btnDefaultPercorsoBackup As System.Windows.Forms.Button
    Friend WithEvents btnSfogliaPercorsoBackup As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkVisualizzaFileStampa As System.Windows.Forms.CheckBox
    Friend WithEvents rbtProgrammaPredefinito As System.Windows.Forms.RadioButton
    Friend WithEvents rbtProgrammaSelezionato As System.Windows.Forms.RadioButton
    Friend WithEvents btnDefaultPercorsoModuliValutativi As System.Windows.Forms.Button
    Friend WithEvents txtProgrammaSelezionato As System.Windows.Forms.TextBox
    Friend WithEvents btnSfogliaProgrammaSelezionato As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtPercorsoDocumentazione As System.Windows.Forms.TextBox
    Friend WithEvents btnSfogliaApplicazioneNorme As System.Windows.Forms.Button
    Friend WithEvents chkCollegamentoNorme As System.Windows.Forms.CheckBox
    Friend WithEvents btnSfogliaPercorsoDocumentazione As System.Windows.Forms.Button
    Friend WithEvents btnDefaultPercorsoDocumentazione As System.Windows.Forms.Button
    Friend WithEvents txtParametriNorme As System.Windows.Forms.TextBox
    Friend WithEvents txtApplicazioneNorme As System.Windows.Forms.TextBox
    Friend WithEvents rbtARNessunaAzione As System.Windows.Forms.RadioButton
    Friend WithEvents rbtARRichiediUtente As System.Windows.Forms.RadioButton
    Friend WithEvents rbtARStatoValutato As System.Windows.Forms.RadioButton
End Class
