Partial Class FrmEditArCriticita
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Friend WithEvents cboProbabilitaOut As Infragistics.Win.UltraWinGrid.UltraCombo

    Friend WithEvents cboFrequenzaOut As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents out_lbl1_1415 As System.Windows.Forms.Label
    Friend WithEvents out_lbl1_1113 As System.Windows.Forms.Label
    Friend WithEvents out_lbl1_810 As System.Windows.Forms.Label
    Friend WithEvents out_lbl1_57 As System.Windows.Forms.Label
    Friend WithEvents out_lbl1_34 As System.Windows.Forms.Label
    Friend WithEvents out_lbl2_1415 As System.Windows.Forms.Label
    Friend WithEvents out_lbl2_1113 As System.Windows.Forms.Label
    Friend WithEvents out_lbl2_810 As System.Windows.Forms.Label
    Friend WithEvents out_lbl2_57 As System.Windows.Forms.Label
    Friend WithEvents out_lbl2_34 As System.Windows.Forms.Label
    Friend WithEvents out_lbl3_1415 As System.Windows.Forms.Label
    Friend WithEvents out_lbl3_1113 As System.Windows.Forms.Label
    Friend WithEvents out_lbl3_810 As System.Windows.Forms.Label
    Friend WithEvents out_lbl3_57 As System.Windows.Forms.Label
    Friend WithEvents out_lbl3_34 As System.Windows.Forms.Label
    Friend WithEvents out_lbl4_1415 As System.Windows.Forms.Label
    Friend WithEvents out_lbl4_1113 As System.Windows.Forms.Label
    Friend WithEvents out_lbl4_810 As System.Windows.Forms.Label
    Friend WithEvents out_lbl4_57 As System.Windows.Forms.Label
    Friend WithEvents out_lbl4_34 As System.Windows.Forms.Label
    Friend WithEvents cboFasiDiVita As System.Windows.Forms.ComboBox
    Friend WithEvents lblFasiDiVita As System.Windows.Forms.Label
    Friend WithEvents PanelClasseIn As System.Windows.Forms.Panel
    Friend WithEvents PanelClasseOut As System.Windows.Forms.Panel
    Friend WithEvents cboPerNo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtLocazionePericolo As System.Windows.Forms.TextBox
    Friend WithEvents lsvPersoneEsposte As System.Windows.Forms.ListView
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnPEMeno As System.Windows.Forms.Button
    Friend WithEvents btnPEPiu As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents btnSILPL As System.Windows.Forms.Button
    Friend WithEvents chkMisuraInsufficiente As System.Windows.Forms.CheckBox
    Friend WithEvents chkMisuraSufficiente As System.Windows.Forms.CheckBox
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents grbFrequenza As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cboPericolo As System.Windows.Forms.ComboBox
#End Region

End Class
