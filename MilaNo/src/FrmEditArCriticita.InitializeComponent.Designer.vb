Partial Public Class FrmEditArCriticita
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Pericoli", -1)
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("perCodice")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("perDescrizione")
        UltraGridBand2 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Evitabilita", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eviCodice")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eviDescrizione")
        UltraGridBand3 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Gravita", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("graCodice")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("graDescrizione")
        UltraGridBand4 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Probabilita", -1)
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("proCodice")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("proDescrizione")
        UltraGridBand5 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Frequenza", -1)
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("freCodice")
        UltraGridColumn2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("freDescrizione")
        UltraGridBand6 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Evitabilita", -1)
        UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eviCodice")
        UltraGridColumn4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eviDescrizione")
        UltraGridBand7 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Gravita", -1)
        UltraGridColumn5 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("graCodice")
        UltraGridColumn6 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("graDescrizione")
        UltraGridBand8 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Probabilita", -1)
        UltraGridColumn7 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("proCodice")
        UltraGridColumn8 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("proDescrizione")
        UltraGridBand9 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Frequenza", -1)
        UltraGridColumn9 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("freCodice")
        UltraGridColumn10 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("freDescrizione")
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmEditArCriticita))
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelCicloDiVita = New System.Windows.Forms.Panel
        Me.txtHelp = New System.Windows.Forms.TextBox
        Me.lblFasiDiVita = New System.Windows.Forms.Label
        Me.cboFasiDiVita = New System.Windows.Forms.ComboBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelPericolo = New System.Windows.Forms.Panel
        Me.cboPericolo = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.btnPEPiu = New System.Windows.Forms.Button
        Me.btnPEMeno = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.lsvPersoneEsposte = New System.Windows.Forms.ListView
        Me.txtLocazionePericolo = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboPerNo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPericolo = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelRischioIn = New System.Windows.Forms.Panel
        Me.grbFrequenza = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.btnSILPL = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtClasseIn = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.PanelClasseIn = New System.Windows.Forms.Panel
        Me.in_lbl1_1415 = New System.Windows.Forms.Label
        Me.in_lbl1_1113 = New System.Windows.Forms.Label
        Me.in_lbl1_810 = New System.Windows.Forms.Label
        Me.in_lbl1_57 = New System.Windows.Forms.Label
        Me.in_lbl1_34 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.in_lbl2_1415 = New System.Windows.Forms.Label
        Me.in_lbl2_1113 = New System.Windows.Forms.Label
        Me.in_lbl2_810 = New System.Windows.Forms.Label
        Me.in_lbl2_57 = New System.Windows.Forms.Label
        Me.in_lbl2_34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.in_lbl3_1415 = New System.Windows.Forms.Label
        Me.in_lbl3_1113 = New System.Windows.Forms.Label
        Me.in_lbl3_810 = New System.Windows.Forms.Label
        Me.in_lbl3_57 = New System.Windows.Forms.Label
        Me.in_lbl3_34 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.in_lbl4_1415 = New System.Windows.Forms.Label
        Me.in_lbl4_1113 = New System.Windows.Forms.Label
        Me.in_lbl4_810 = New System.Windows.Forms.Label
        Me.in_lbl4_57 = New System.Windows.Forms.Label
        Me.in_lbl4_34 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboEvitabilitaIn = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboGravitaIn = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboProbabilitaIn = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblGravita = New System.Windows.Forms.Label
        Me.cboFrequenzaIn = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtMisureDiSicurezza = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PanelRischioOut = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.chkMisuraInsufficiente = New System.Windows.Forms.CheckBox
        Me.chkMisuraSufficiente = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtClasseOut = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.PanelClasseOut = New System.Windows.Forms.Panel
        Me.out_lbl1_1415 = New System.Windows.Forms.Label
        Me.out_lbl1_1113 = New System.Windows.Forms.Label
        Me.out_lbl1_810 = New System.Windows.Forms.Label
        Me.out_lbl1_57 = New System.Windows.Forms.Label
        Me.out_lbl1_34 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.out_lbl2_1415 = New System.Windows.Forms.Label
        Me.out_lbl2_1113 = New System.Windows.Forms.Label
        Me.out_lbl2_810 = New System.Windows.Forms.Label
        Me.out_lbl2_57 = New System.Windows.Forms.Label
        Me.out_lbl2_34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.out_lbl3_1415 = New System.Windows.Forms.Label
        Me.out_lbl3_1113 = New System.Windows.Forms.Label
        Me.out_lbl3_810 = New System.Windows.Forms.Label
        Me.out_lbl3_57 = New System.Windows.Forms.Label
        Me.out_lbl3_34 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.out_lbl4_1415 = New System.Windows.Forms.Label
        Me.out_lbl4_1113 = New System.Windows.Forms.Label
        Me.out_lbl4_810 = New System.Windows.Forms.Label
        Me.out_lbl4_57 = New System.Windows.Forms.Label
        Me.out_lbl4_34 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.cboEvitabilitaOut = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label59 = New System.Windows.Forms.Label
        Me.cboGravitaOut = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label60 = New System.Windows.Forms.Label
        Me.cboProbabilitaOut = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label62 = New System.Windows.Forms.Label
        Me.cboFrequenzaOut = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtCommenti = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtRischiResiduiCommento = New System.Windows.Forms.TextBox
        Me.utcEditCriticitaeAr = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.txtOrdine = New System.Windows.Forms.TextBox
        Me.lblOrdine = New System.Windows.Forms.Label
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.dsCriticita = New MilaNo.XLookUp
        Me.UltraTabPageControl6.SuspendLayout()
        Me.PanelCicloDiVita.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.PanelPericolo.SuspendLayout()
        CType(Me.cboPerNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.PanelRischioIn.SuspendLayout()
        Me.grbFrequenza.SuspendLayout()
        Me.PanelClasseIn.SuspendLayout()
        CType(Me.cboEvitabilitaIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGravitaIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProbabilitaIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFrequenzaIn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.PanelRischioOut.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelClasseOut.SuspendLayout()
        CType(Me.cboEvitabilitaOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGravitaOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProbabilitaOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFrequenzaOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.utcEditCriticitaeAr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEditCriticitaeAr.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.dsCriticita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.PanelCicloDiVita)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(588, 292)
        '
        'PanelCicloDiVita
        '
        Me.PanelCicloDiVita.Controls.Add(Me.txtHelp)
        Me.PanelCicloDiVita.Controls.Add(Me.lblFasiDiVita)
        Me.PanelCicloDiVita.Controls.Add(Me.cboFasiDiVita)
        Me.PanelCicloDiVita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCicloDiVita.Location = New System.Drawing.Point(0, 0)
        Me.PanelCicloDiVita.Name = "PanelCicloDiVita"
        Me.PanelCicloDiVita.Size = New System.Drawing.Size(588, 292)
        Me.PanelCicloDiVita.TabIndex = 0
        '
        'txtHelp
        '
        Me.txtHelp.BackColor = System.Drawing.Color.White
        Me.txtHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHelp.Location = New System.Drawing.Point(16, 72)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(560, 208)
        Me.txtHelp.TabIndex = 10
        Me.txtHelp.TabStop = False
        Me.txtHelp.Text = "CRITERI DELLA VALUTAZIONE DEI RISCHI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GENERALE" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Questo mo" & _
        "do di valutazione dei rischi quantifica i parametri qualitativi. E’ un metodo ibr" & _
        "ido a punteggio numerico su di una matrice. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si estende dall’identificazione dei perico" & _
        "lo, alla stima dei rischi e al calcolo dei rischi fino alle misure antinfortunist" & _
        "iche da implementare con la nuova verifica di calcolo del rischio rimasto e la de" & _
        "cisione di considerare la macchina adeguatamente sicura." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La valutazione dei rischi, utilizzando questo" & _
        " metodo, può essere svolta da un solo tecnico (team leader) nel lavoro di routine" & _
        " come primo approccio ma, come per tutte le valutazioni dei rischi, dovrebbe esse" & _
        "re revisionata e discussa dal gruppo di tecnici progettisti della macchina. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Determinato il g" & _
        "ruppo di lavoro, prima di incominciare ad utilizzare questo metodo, è necessario" & _
        " definire i limiti del macchinario come indicato dalla ISO 14121-1 cap.5." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DESCRIZIONE DELLO STRUMENTO O METODO" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La tabella deve essere utilizzata " & _
        "insieme alle seguenti informazioni guida:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Determinazione pre-rischio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La spunta di questa casella indica che è la pr" & _
        "ima valutazione dei rischi. Viene eseguita nella fase di concezione quando sono " & _
        "disponibili solo le specifiche e gli abbozzi della macchina. Nessun disegno detta" & _
        "gliato viene eseguito a questo stadio. Questo passaggio serve per valutare quali " & _
        "pericoli della macchina considerare nella fase successiva di progettazione,  ad e" & _
        "s. sistemi di trasmissione meccaniche o servo trasmissione, sigillatura ad aria c" & _
        "alda o ultra sonica, protezione rimuovibili o barriera fotoelettrica. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Determinazione rischio inter" & _
        "medio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La casella della determinazione rischio intermedio viene spuntata per tutte le va" & _
        "lutazioni intermedie dei rischi eseguite durante lo sviluppo del progetto della m" & _
        "acchina. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La progettazione della macchina si modifica durante il suo sviluppo e di conseg" & _
        "uenza le valutazioni dei rischi devono seguire le revisioni della progettazione p" & _
        "er tutto il percorso del progetto. Si trattano i nuovi pericoli che sorgono durant" & _
        "e questa fase. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seguito alla determinazione di rischi" & _
        "o" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Questa casella viene spuntata per la valutazione dei rischi nel controllo fina" & _
        "le. Il controllo finale  viene eseguito sulle misure antinfortunistiche implement" & _
        "ate." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nessun pericolo nuovo si dovrebbe presentare in questa fase; però, se un nuovo pe" & _
        "ricolo dovesse sorgere durante la valutazione del controllo finale, anche questo " & _
        "nuovo pericolo viene stimato e valutato durante questa fase. Se il nuovo pericolo" & _
        " richiede l’implementazione di una misura antinfortunistica, la valutazione dei r" & _
        "ischi di controllo finale  deve essere ripetuta per questo pericolo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Numero di riferimen" & _
        "to, No." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Un numero progressivo, viene assegnato automaticamente dal software ad ogni repo" & _
        "rt dell’analisi. La numerazione avanza di 10 in 10, in questo modo l’utente ha la" & _
        " possibilità di poter inserire dei report intermedi." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ciclo di vita" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Viene d" & _
        "escritta la fase di vita in cui viene analizzata la macchina (installazione, prod" & _
        "uzione, manutenzione , ecc.)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pericolo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In questo punto viene indica" & _
        "ta la natura del pericolo, come ad esempio meccanico, elettrico, rumore, radiazio" & _
        "ni o combinazione di pericoli tra loro, o il pericolo stesso ad esempio cesoiamen" & _
        "to, caduta, taglio, ecc. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Locazione del pericolo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Viene indicato il punto in cu" & _
        "i il pericolo o il rischio è presente sulla macchina o sulla linea." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Descrizione" & _
        " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Descrivere il pericolo e la causa della sua origine nella macchina. Per ese" & _
        "mpio, se il tipo di pericolo è un pericolo meccanico, e da origine ad uno schiacc" & _
        "iamento, nella colonna ""Pericolo"" andremo indicare ""schiacciamento"" specificando " & _
        "le parti considerate e quali elementi di macchina vengono coinvolti in questa azi" & _
        "one." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lo stesso pericolo potrebbe richiedere diverse stime dovute a diverse situazion" & _
        "i pericolose ed eventi pericolosi (ad esempio movimentazione della macchina, oppu" & _
        "re utilizzo in fase produttiva, ecc.)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P.e." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Numero di persone esposte al pericolo che potre" & _
        "bbero essere coinvolte da un eventuale rischio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OG (Operatore Generico)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OC (Operatore Costruttore)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OE " & _
        "(Operatore Elettrico)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OM (Operatore Meccanico)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TS " & _
        "(Tecnico Specializzato)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rischio IN/OUT" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grav" & _
        "ità, Se (Severity)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Se"" è la gravità di un possibile danno che risulta dal pericolo identificat" & _
        "o. La gravità viene indicata con:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 Reversibile, primo soccorso: comp" & _
        "rende graffi, lividi, ecc, che sono trattabili con il primo soccorso o simile." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 Reversibile, cure medic" & _
        "he: comprende  graffi, contusioni più gravi che richiedono l’intervento di un med" & _
        "ico o assistenza sanitaria professionista pronto soccorso. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 Permanente: comprende lesioni nor" & _
        "malmente irreversibili come perdita di dita. Sarà un po’ difficile continuare a la" & _
        "vorare anche dopo il rimarginarsi della lesione." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4 Lesione irreversibile come morte, perdita " & _
        "di un occhio o di un braccio. Sarà molto difficile continuare a lavorare dopo il " & _
        "rimarginarsi della lesione." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Frequenza, Fr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Fr"" è l’intervallo medio tra espo" & _
        "sizioni e la sua durata. La frequenza viene indicata con:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 L’intervallo tra e" & _
        "sposizioni supera l’anno;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 L’intervallo tra esposizioni supera le due settimane" & _
        " ma non supera l’anno;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4 L’intervallo tra esposizioni supera un giorno ma non supera le due settima" & _
        "ne;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 L’intervallo tra esposizioni  supera l’ora ma non supera un giorno. Quando la " & _
        "durata non supera 10 min, il valore può essere diminuito al livello precedente. " & _
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 L’intervallo tra esposizioni non supera l’ora. Questo valore non pu" & _
        "ò mai essere diminuito." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Probabilità, Pr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Pr"" è la " & _
        "probabilità che un evento pericoloso si verifichi. Considerare, ad es. comportame" & _
        "nto umano, affidabilità dei componenti, storia infortunistica e la natura dei com" & _
        "ponenti  o del sistema (ad es. una lama sempre affilata, un tubo in un ambiente è" & _
        " sempre caldo, l’elettricità è pericolosa per natura) per determinare il livello " & _
        "di probabilità. La probabilità viene indicata con:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 Irrilevante. Ad " & _
        "es. questo componente non si guasta mai quindi un evento pericoloso non si verifi" & _
        "cherà.  Nessuna possibilità di errori umani." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 Raramente. Ad es. è improbabile che q" & _
        "uesto tipo di componenti si guasti per innescare un evento pericoloso. Errori uma" & _
        "ni sono improbabili." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 Possibile. Ad es. questo tipo di componente potreb" & _
        "be guastarsi e innescare un evento pericoloso. Errori umani sono possibili." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4 Probabile. Ad es" & _
        ". è probabile che questo tipo di componente si guasterà innescando un evento peri" & _
        "coloso. Errori umani sono probabili." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 Molto alto. Ad es. questo tipo di componente no" & _
        "n è adatto a questa applicazione. Si guasterà innescando un evento pericoloso. Il" & _
        " comportamento umano è tale da rendere la possibilità di errori umani molto alta." & _
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prevenzione, Av (Avoidance)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Av"" è la possibilità " & _
        "di evitare  o limitare i danni. Per poter determinare il livello di prevenzione è" & _
        " necessario considerare, ad es. la macchina adoperata da  persone specializzate f" & _
        "ormate o meno, con quale velocità una situazione pericolosa può presentarsi e/o p" & _
        "rovocare danni e la consapevolezza del rischio grazie a informazione generale, os" & _
        "servazione diretta o tramite cartelli di avvertimento; ecc.. La possibilità di evi" & _
        "tare il rischio viene indicata con:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 Probabile. Ad es" & _
        ". è probabile che si eviti contatto con componenti in movimento dietro ad una pro" & _
        "tezione asservita nella maggior parte dei casi di un eventuale guasto del disposi" & _
        "tivo di asservimento e il movimento non si ferma, però la possibilità che ciò avv" & _
        "enga è molto bassa e quindi il grado di Evitabilità è molto alto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 Possibile. Ad es. è poss" & _
        "ibile evitare un pericolo di aggrovigliamento o afferramento se la velocità è bass" & _
        "a. Grado di Evitabilità medio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 Impossibile. Ad es. è impossibile evitare l’i" & _
        "nalazione di un gas nocivo se non ci sono cartelli di avvertimento. Grado di Evit" & _
        "abilità nullo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Classe, Cl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cl è la classe. Fr, Pr e Av sono i fa" & _
        "ttori costituenti che formano una probabilità del verificarsi del danno come desc" & _
        "ritta in ISO 14121-1:2007, 7.2.1. Ognuno di questi tre fattori dove essere stimat" & _
        "o individualmente e nella stima devono essere considerate le condizioni peggiori " & _
        "per ogni fattore. Cl è la soma di  Fr, Pr e Av, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cioè: Cl = Fr + Pr + Av." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Calcolo d" & _
        "ei rischi" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Il rischio viene calcolato utilizzando la matrice nel centro della parte superior" & _
        "e del modulo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quando la gravità ""Se"", incrocia la classe  ""Cl"" " & _
        "nell’area arancio, misure antinfortunistiche devono essere implementate per riduc" & _
        "ire i rischi." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quando la gravità ""Se"", incrocia la classe  ""Cl"" n" & _
        "ell’area gialla, si consiglia di implementare delle misure antinfortunistiche per" & _
        " ridurre i rischi ulteriormente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quando la gravità ""Se"", incrocia la classe  " & _
        """Cl""  nell’area restante, i rischi sono già adeguatamente ridotti." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Misure di sicurezza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Indica le misure antinf" & _
        "ortunistiche da implementare per ridurre i rischi. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Misure suff" & _
        "icienti " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Indica che il pericolo in questione è stato reso adeguatamente sicuro. Le misu" & _
        "re antinfortunistiche devono essere implementate e una nuova stima e valutazione " & _
        "dei rischi devono essere svolte con i parametri dei rischi modificati, prima di i" & _
        "ndicare che il pericolo è adeguatamente sicuro. Questo processo assicura l’effica" & _
        "cia delle misure antinfortunistiche. Bisogna anche assicurare che nessun nuovo pe" & _
        "ricolo sia stato generato con l’implementazione delle misure antinfortunistiche." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SILcl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In questa c" & _
        "asella viene determinato il SILCL richiesto dal processo di analisi dei rischi.  " & _
        "Il SILCL è il valore teorico con il quale è possibile eliminare il rischio valuta" & _
        "to. Questo valore, può determinare l’architettura di costruzione e l’eventuale sce" & _
        "lta dei componenti da inserire nel circuito delle sicurezze. Il valore indicato è" & _
        " quello a cui il progettista dovrà fare riferimento quando andrà a realizzare i si" & _
        "stemi di sicurezza applicando la norma EN 62061. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PLr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In questa c" & _
        "asella viene determinato il PLr richiesto dal processo di analisi dei rischi.  Il " & _
        "PLr  è il valore teorico con il quale è possibile eliminare il rischio valutato. " & _
        "Questo valore, può determinare l’architettura di costruzione e l’eventuale scelta" & _
        " dei componenti da inserire nel circuito delle sicurezze. Il valore indicato è que" & _
        "llo a cui il progettista dovrà fare riferimento quando andrà a realizzare i sistem" & _
        "i di sicurezza applicando la norma EN 13849-1 e 2. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comm" & _
        "enti" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In questo campo è possibile aggiungere commenti ai punti analizzati, come indica" & _
        "zione di documentazione allegata, note di calcolo, ecc.. Inserire il n° di riferim" & _
        "ento del pericolo nella colonna sinistra e descrivere il pericolo nella destra. S" & _
        "e vengono utilizzate delle foto, può essere indicato qui il loro riferimento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Commenti rischi residui " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In questo campo vengono descritte tutte le misu" & _
        "re aggiuntive per avvertire l’utente della presenza di particolari pericoli non e" & _
        "liminati completamente. Questo punto ha anche il compito di mettere al corrente c" & _
        "hi redige il manuale istruzioni delle soluzioni e procedure autorizzate dal proge" & _
        "ttista della macchina." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Discussione" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si è trovato che questo metodo è più utile s" & _
        "e viene eseguito dal gruppo di progettazione. Nel gruppo che utilizza questo meto" & _
        "do deve comprendere progettisti meccanici ed elettrici, tecnici sul campo e redat" & _
        "tori tecnici delle istruzioni sull’uso, con un responsabile (team leader)  pratic" & _
        "o di questo metodo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Il metodo, quando è stato utilizzato durante la progettazione, è riuscito a rispar" & _
        "miare tempo e ad assicurare che la sicurezza sia integrata con la progettazione, e" & _
        " non aggiunta in seguito, con il risultato di avere una sicurezza del macchinario" & _
        " adeguato."
        '
        'lblFasiDiVita
        '
        Me.lblFasiDiVita.Location = New System.Drawing.Point(16, 16)
        Me.lblFasiDiVita.Name = "lblFasiDiVita"
        Me.lblFasiDiVita.Size = New System.Drawing.Size(160, 16)
        Me.lblFasiDiVita.TabIndex = 9
        Me.lblFasiDiVita.Text = "Fasi di vita della macchina:"
        '
        'cboFasiDiVita
        '
        Me.cboFasiDiVita.Location = New System.Drawing.Point(16, 32)
        Me.cboFasiDiVita.MaxDropDownItems = 9
        Me.cboFasiDiVita.Name = "cboFasiDiVita"
        Me.cboFasiDiVita.Size = New System.Drawing.Size(560, 21)
        Me.cboFasiDiVita.Sorted = True
        Me.cboFasiDiVita.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.PanelPericolo)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(588, 292)
        '
        'PanelPericolo
        '
        Me.PanelPericolo.Controls.Add(Me.cboPericolo)
        Me.PanelPericolo.Controls.Add(Me.Label47)
        Me.PanelPericolo.Controls.Add(Me.Label31)
        Me.PanelPericolo.Controls.Add(Me.Label29)
        Me.PanelPericolo.Controls.Add(Me.Label27)
        Me.PanelPericolo.Controls.Add(Me.Label26)
        Me.PanelPericolo.Controls.Add(Me.Label25)
        Me.PanelPericolo.Controls.Add(Me.btnPEPiu)
        Me.PanelPericolo.Controls.Add(Me.btnPEMeno)
        Me.PanelPericolo.Controls.Add(Me.Label23)
        Me.PanelPericolo.Controls.Add(Me.lsvPersoneEsposte)
        Me.PanelPericolo.Controls.Add(Me.txtLocazionePericolo)
        Me.PanelPericolo.Controls.Add(Me.Label22)
        Me.PanelPericolo.Controls.Add(Me.Label21)
        Me.PanelPericolo.Controls.Add(Me.cboPerNo)
        Me.PanelPericolo.Controls.Add(Me.Label8)
        Me.PanelPericolo.Controls.Add(Me.txtPericolo)
        Me.PanelPericolo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPericolo.Location = New System.Drawing.Point(0, 0)
        Me.PanelPericolo.Name = "PanelPericolo"
        Me.PanelPericolo.Size = New System.Drawing.Size(588, 292)
        Me.PanelPericolo.TabIndex = 4
        '
        'cboPericolo
        '
        Me.cboPericolo.Location = New System.Drawing.Point(16, 32)
        Me.cboPericolo.MaxDropDownItems = 11
        Me.cboPericolo.Name = "cboPericolo"
        Me.cboPericolo.Size = New System.Drawing.Size(400, 21)
        Me.cboPericolo.Sorted = True
        Me.cboPericolo.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(100, 16)
        Me.Label47.TabIndex = 48
        Me.Label47.Text = "Pericolo:"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(432, 256)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(144, 16)
        Me.Label31.TabIndex = 47
        Me.Label31.Text = "TS=Tecnico Specializzato"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(432, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(144, 16)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = "OM=Operatore Meccanico"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(432, 224)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 16)
        Me.Label27.TabIndex = 45
        Me.Label27.Text = "OE=Operatore Elettrico"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(432, 208)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(144, 16)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "OC=Operatore Conduttore"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(432, 192)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 16)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "OG=Operatore Generico"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPEPiu
        '
        Me.btnPEPiu.Location = New System.Drawing.Point(432, 160)
        Me.btnPEPiu.Name = "btnPEPiu"
        Me.btnPEPiu.Size = New System.Drawing.Size(64, 23)
        Me.btnPEPiu.TabIndex = 7
        Me.btnPEPiu.Text = "+"
        '
        'btnPEMeno
        '
        Me.btnPEMeno.Location = New System.Drawing.Point(512, 160)
        Me.btnPEMeno.Name = "btnPEMeno"
        Me.btnPEMeno.Size = New System.Drawing.Size(64, 24)
        Me.btnPEMeno.TabIndex = 8
        Me.btnPEMeno.Text = "-"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(432, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 16)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "Persone Esposte:"
        '
        'lsvPersoneEsposte
        '
        Me.lsvPersoneEsposte.FullRowSelect = True
        Me.lsvPersoneEsposte.GridLines = True
        Me.lsvPersoneEsposte.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvPersoneEsposte.HideSelection = False
        Me.lsvPersoneEsposte.Location = New System.Drawing.Point(432, 32)
        Me.lsvPersoneEsposte.MultiSelect = False
        Me.lsvPersoneEsposte.Name = "lsvPersoneEsposte"
        Me.lsvPersoneEsposte.Size = New System.Drawing.Size(144, 120)
        Me.lsvPersoneEsposte.TabIndex = 6
        Me.lsvPersoneEsposte.View = System.Windows.Forms.View.Details
        '
        'txtLocazionePericolo
        '
        Me.txtLocazionePericolo.AcceptsReturn = True
        Me.txtLocazionePericolo.Location = New System.Drawing.Point(16, 192)
        Me.txtLocazionePericolo.Multiline = True
        Me.txtLocazionePericolo.Name = "txtLocazionePericolo"
        Me.txtLocazionePericolo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLocazionePericolo.Size = New System.Drawing.Size(400, 88)
        Me.txtLocazionePericolo.TabIndex = 5
        Me.txtLocazionePericolo.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 176)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(224, 16)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "Locazione pericolo:"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(224, 16)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Descrizione condizione pericolosa:"
        '
        'cboPerNo
        '
        Me.cboPerNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboPerNo.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 60
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn11.Width = 45
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn11})
        Me.cboPerNo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cboPerNo.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboPerNo.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboPerNo.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPerNo.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPerNo.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPerNo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPerNo.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboPerNo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboPerNo.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPerNo.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPerNo.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboPerNo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboPerNo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPerNo.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboPerNo.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboPerNo.DisplayMember = "perDescrizione"
        Me.cboPerNo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboPerNo.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPerNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPerNo.Location = New System.Drawing.Point(352, 8)
        Me.cboPerNo.Name = "cboPerNo"
        Me.cboPerNo.Size = New System.Drawing.Size(64, 22)
        Me.cboPerNo.TabIndex = 3
        Me.cboPerNo.ValueMember = "perCodice"
        Me.cboPerNo.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(248, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Per. No.:"
        Me.Label8.Visible = False
        '
        'txtPericolo
        '
        Me.txtPericolo.AcceptsReturn = True
        Me.txtPericolo.Location = New System.Drawing.Point(16, 80)
        Me.txtPericolo.Multiline = True
        Me.txtPericolo.Name = "txtPericolo"
        Me.txtPericolo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPericolo.Size = New System.Drawing.Size(400, 88)
        Me.txtPericolo.TabIndex = 4
        Me.txtPericolo.Text = ""
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PanelRischioIn)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelRischioIn
        '
        Me.PanelRischioIn.Controls.Add(Me.grbFrequenza)
        Me.PanelRischioIn.Controls.Add(Me.btnSILPL)
        Me.PanelRischioIn.Controls.Add(Me.Label43)
        Me.PanelRischioIn.Controls.Add(Me.Label18)
        Me.PanelRischioIn.Controls.Add(Me.Label11)
        Me.PanelRischioIn.Controls.Add(Me.Label10)
        Me.PanelRischioIn.Controls.Add(Me.txtClasseIn)
        Me.PanelRischioIn.Controls.Add(Me.Label9)
        Me.PanelRischioIn.Controls.Add(Me.PanelClasseIn)
        Me.PanelRischioIn.Controls.Add(Me.Label4)
        Me.PanelRischioIn.Controls.Add(Me.cboEvitabilitaIn)
        Me.PanelRischioIn.Controls.Add(Me.Label2)
        Me.PanelRischioIn.Controls.Add(Me.cboGravitaIn)
        Me.PanelRischioIn.Controls.Add(Me.Label1)
        Me.PanelRischioIn.Controls.Add(Me.cboProbabilitaIn)
        Me.PanelRischioIn.Controls.Add(Me.lblGravita)
        Me.PanelRischioIn.Controls.Add(Me.cboFrequenzaIn)
        Me.PanelRischioIn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRischioIn.Location = New System.Drawing.Point(0, 0)
        Me.PanelRischioIn.Name = "PanelRischioIn"
        Me.PanelRischioIn.Size = New System.Drawing.Size(588, 292)
        Me.PanelRischioIn.TabIndex = 0
        '
        'grbFrequenza
        '
        Me.grbFrequenza.Controls.Add(Me.Label38)
        Me.grbFrequenza.Controls.Add(Me.Label37)
        Me.grbFrequenza.Controls.Add(Me.Label34)
        Me.grbFrequenza.Controls.Add(Me.Label33)
        Me.grbFrequenza.Controls.Add(Me.Label32)
        Me.grbFrequenza.Location = New System.Drawing.Point(448, 8)
        Me.grbFrequenza.Name = "grbFrequenza"
        Me.grbFrequenza.Size = New System.Drawing.Size(128, 104)
        Me.grbFrequenza.TabIndex = 57
        Me.grbFrequenza.TabStop = False
        Me.grbFrequenza.Text = "Frequenza (Fr)"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(8, 80)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(104, 16)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "(2) > anno"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(8, 64)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(112, 16)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "(3) > 2 set <= 1 anno"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(8, 48)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 16)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "(4) > 24h <= 2 set"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(8, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 16)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "(5) > 1h <= 24h"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 16)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "(5) <= 1h"
        '
        'btnSILPL
        '
        Me.btnSILPL.Location = New System.Drawing.Point(304, 128)
        Me.btnSILPL.Name = "btnSILPL"
        Me.btnSILPL.Size = New System.Drawing.Size(272, 23)
        Me.btnSILPL.TabIndex = 7
        Me.btnSILPL.Text = "SIL/PL"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Yellow
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(344, 256)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 16)
        Me.Label43.TabIndex = 55
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(344, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 54
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(376, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(192, 16)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Misure di sicurezza richieste"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(376, 256)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 16)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "Misure di sicurezza raccomandate"
        '
        'txtClasseIn
        '
        Me.txtClasseIn.Location = New System.Drawing.Point(16, 128)
        Me.txtClasseIn.Name = "txtClasseIn"
        Me.txtClasseIn.ReadOnly = True
        Me.txtClasseIn.Size = New System.Drawing.Size(272, 20)
        Me.txtClasseIn.TabIndex = 34
        Me.txtClasseIn.TabStop = False
        Me.txtClasseIn.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Classe (Cl):"
        '
        'PanelClasseIn
        '
        Me.PanelClasseIn.Controls.Add(Me.in_lbl1_1415)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl1_1113)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl1_810)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl1_57)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl1_34)
        Me.PanelClasseIn.Controls.Add(Me.Label42)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl2_1415)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl2_1113)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl2_810)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl2_57)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl2_34)
        Me.PanelClasseIn.Controls.Add(Me.Label36)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl3_1415)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl3_1113)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl3_810)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl3_57)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl3_34)
        Me.PanelClasseIn.Controls.Add(Me.Label30)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl4_1415)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl4_1113)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl4_810)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl4_57)
        Me.PanelClasseIn.Controls.Add(Me.in_lbl4_34)
        Me.PanelClasseIn.Controls.Add(Me.Label24)
        Me.PanelClasseIn.Controls.Add(Me.Label12)
        Me.PanelClasseIn.Controls.Add(Me.Label13)
        Me.PanelClasseIn.Controls.Add(Me.Label14)
        Me.PanelClasseIn.Controls.Add(Me.Label16)
        Me.PanelClasseIn.Controls.Add(Me.Label17)
        Me.PanelClasseIn.Controls.Add(Me.Label7)
        Me.PanelClasseIn.Controls.Add(Me.Label15)
        Me.PanelClasseIn.Location = New System.Drawing.Point(16, 168)
        Me.PanelClasseIn.Name = "PanelClasseIn"
        Me.PanelClasseIn.Size = New System.Drawing.Size(304, 112)
        Me.PanelClasseIn.TabIndex = 29
        '
        'in_lbl1_1415
        '
        Me.in_lbl1_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl1_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl1_1415.Location = New System.Drawing.Point(248, 88)
        Me.in_lbl1_1415.Name = "in_lbl1_1415"
        Me.in_lbl1_1415.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl1_1415.TabIndex = 72
        Me.in_lbl1_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl1_1113
        '
        Me.in_lbl1_1113.BackColor = System.Drawing.Color.Yellow
        Me.in_lbl1_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl1_1113.Location = New System.Drawing.Point(200, 88)
        Me.in_lbl1_1113.Name = "in_lbl1_1113"
        Me.in_lbl1_1113.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl1_1113.TabIndex = 71
        Me.in_lbl1_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl1_810
        '
        Me.in_lbl1_810.BackColor = System.Drawing.Color.White
        Me.in_lbl1_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl1_810.Location = New System.Drawing.Point(152, 88)
        Me.in_lbl1_810.Name = "in_lbl1_810"
        Me.in_lbl1_810.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl1_810.TabIndex = 70
        Me.in_lbl1_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl1_57
        '
        Me.in_lbl1_57.BackColor = System.Drawing.Color.White
        Me.in_lbl1_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl1_57.Location = New System.Drawing.Point(104, 88)
        Me.in_lbl1_57.Name = "in_lbl1_57"
        Me.in_lbl1_57.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl1_57.TabIndex = 69
        Me.in_lbl1_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl1_34
        '
        Me.in_lbl1_34.BackColor = System.Drawing.Color.White
        Me.in_lbl1_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl1_34.Location = New System.Drawing.Point(56, 88)
        Me.in_lbl1_34.Name = "in_lbl1_34"
        Me.in_lbl1_34.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl1_34.TabIndex = 68
        Me.in_lbl1_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(8, 88)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(48, 16)
        Me.Label42.TabIndex = 67
        Me.Label42.Text = "1"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl2_1415
        '
        Me.in_lbl2_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl2_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl2_1415.Location = New System.Drawing.Point(248, 72)
        Me.in_lbl2_1415.Name = "in_lbl2_1415"
        Me.in_lbl2_1415.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl2_1415.TabIndex = 66
        Me.in_lbl2_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl2_1113
        '
        Me.in_lbl2_1113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl2_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl2_1113.Location = New System.Drawing.Point(200, 72)
        Me.in_lbl2_1113.Name = "in_lbl2_1113"
        Me.in_lbl2_1113.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl2_1113.TabIndex = 65
        Me.in_lbl2_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl2_810
        '
        Me.in_lbl2_810.BackColor = System.Drawing.Color.Yellow
        Me.in_lbl2_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl2_810.Location = New System.Drawing.Point(152, 72)
        Me.in_lbl2_810.Name = "in_lbl2_810"
        Me.in_lbl2_810.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl2_810.TabIndex = 64
        Me.in_lbl2_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl2_57
        '
        Me.in_lbl2_57.BackColor = System.Drawing.Color.White
        Me.in_lbl2_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl2_57.Location = New System.Drawing.Point(104, 72)
        Me.in_lbl2_57.Name = "in_lbl2_57"
        Me.in_lbl2_57.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl2_57.TabIndex = 63
        Me.in_lbl2_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl2_34
        '
        Me.in_lbl2_34.BackColor = System.Drawing.Color.White
        Me.in_lbl2_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl2_34.Location = New System.Drawing.Point(56, 72)
        Me.in_lbl2_34.Name = "in_lbl2_34"
        Me.in_lbl2_34.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl2_34.TabIndex = 62
        Me.in_lbl2_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(8, 72)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 16)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "2"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl3_1415
        '
        Me.in_lbl3_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl3_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl3_1415.Location = New System.Drawing.Point(248, 56)
        Me.in_lbl3_1415.Name = "in_lbl3_1415"
        Me.in_lbl3_1415.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl3_1415.TabIndex = 60
        Me.in_lbl3_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl3_1113
        '
        Me.in_lbl3_1113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl3_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl3_1113.Location = New System.Drawing.Point(200, 56)
        Me.in_lbl3_1113.Name = "in_lbl3_1113"
        Me.in_lbl3_1113.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl3_1113.TabIndex = 59
        Me.in_lbl3_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl3_810
        '
        Me.in_lbl3_810.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl3_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl3_810.Location = New System.Drawing.Point(152, 56)
        Me.in_lbl3_810.Name = "in_lbl3_810"
        Me.in_lbl3_810.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl3_810.TabIndex = 58
        Me.in_lbl3_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl3_57
        '
        Me.in_lbl3_57.BackColor = System.Drawing.Color.Yellow
        Me.in_lbl3_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl3_57.Location = New System.Drawing.Point(104, 56)
        Me.in_lbl3_57.Name = "in_lbl3_57"
        Me.in_lbl3_57.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl3_57.TabIndex = 57
        Me.in_lbl3_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl3_34
        '
        Me.in_lbl3_34.BackColor = System.Drawing.Color.White
        Me.in_lbl3_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl3_34.Location = New System.Drawing.Point(56, 56)
        Me.in_lbl3_34.Name = "in_lbl3_34"
        Me.in_lbl3_34.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl3_34.TabIndex = 56
        Me.in_lbl3_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(8, 56)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 16)
        Me.Label30.TabIndex = 55
        Me.Label30.Text = "3"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl4_1415
        '
        Me.in_lbl4_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl4_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl4_1415.Location = New System.Drawing.Point(248, 40)
        Me.in_lbl4_1415.Name = "in_lbl4_1415"
        Me.in_lbl4_1415.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl4_1415.TabIndex = 54
        Me.in_lbl4_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl4_1113
        '
        Me.in_lbl4_1113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl4_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl4_1113.Location = New System.Drawing.Point(200, 40)
        Me.in_lbl4_1113.Name = "in_lbl4_1113"
        Me.in_lbl4_1113.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl4_1113.TabIndex = 53
        Me.in_lbl4_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl4_810
        '
        Me.in_lbl4_810.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl4_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl4_810.Location = New System.Drawing.Point(152, 40)
        Me.in_lbl4_810.Name = "in_lbl4_810"
        Me.in_lbl4_810.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl4_810.TabIndex = 52
        Me.in_lbl4_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl4_57
        '
        Me.in_lbl4_57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl4_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl4_57.Location = New System.Drawing.Point(104, 40)
        Me.in_lbl4_57.Name = "in_lbl4_57"
        Me.in_lbl4_57.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl4_57.TabIndex = 51
        Me.in_lbl4_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'in_lbl4_34
        '
        Me.in_lbl4_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.in_lbl4_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.in_lbl4_34.Location = New System.Drawing.Point(56, 40)
        Me.in_lbl4_34.Name = "in_lbl4_34"
        Me.in_lbl4_34.Size = New System.Drawing.Size(48, 16)
        Me.in_lbl4_34.TabIndex = 50
        Me.in_lbl4_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(8, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 16)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "4"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(248, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "14-15"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(200, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 16)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "11-13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(152, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "8-10"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(104, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "5-7"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(56, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "3-4"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(56, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(240, 16)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Classe Cl"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 32)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Gravità Se"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(304, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Evitabilità (Av):"
        '
        'cboEvitabilitaIn
        '
        Me.cboEvitabilitaIn.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboEvitabilitaIn.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeadersVisible = False
        UltraGridColumn12.Header.VisiblePosition = 0
        UltraGridColumn12.Hidden = True
        UltraGridColumn12.Width = 59
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn13.Width = 117
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13})
        Me.cboEvitabilitaIn.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cboEvitabilitaIn.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboEvitabilitaIn.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboEvitabilitaIn.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboEvitabilitaIn.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboEvitabilitaIn.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboEvitabilitaIn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboEvitabilitaIn.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboEvitabilitaIn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEvitabilitaIn.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboEvitabilitaIn.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboEvitabilitaIn.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboEvitabilitaIn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboEvitabilitaIn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEvitabilitaIn.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboEvitabilitaIn.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboEvitabilitaIn.DisplayMember = "eviDescrizione"
        Me.cboEvitabilitaIn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboEvitabilitaIn.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboEvitabilitaIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvitabilitaIn.Location = New System.Drawing.Point(304, 80)
        Me.cboEvitabilitaIn.Name = "cboEvitabilitaIn"
        Me.cboEvitabilitaIn.Size = New System.Drawing.Size(136, 22)
        Me.cboEvitabilitaIn.TabIndex = 6
        Me.cboEvitabilitaIn.ValueMember = "eviCodice"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Gravità (Se):"
        '
        'cboGravitaIn
        '
        Me.cboGravitaIn.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        UltraGridBand3.ColHeadersVisible = False
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.Hidden = True
        UltraGridColumn14.Width = 60
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.Width = 250
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn15})
        Me.cboGravitaIn.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cboGravitaIn.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboGravitaIn.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboGravitaIn.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboGravitaIn.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboGravitaIn.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboGravitaIn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboGravitaIn.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboGravitaIn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGravitaIn.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboGravitaIn.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboGravitaIn.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboGravitaIn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboGravitaIn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGravitaIn.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboGravitaIn.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboGravitaIn.DisplayMember = "graDescrizione"
        Me.cboGravitaIn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboGravitaIn.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboGravitaIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGravitaIn.Location = New System.Drawing.Point(16, 32)
        Me.cboGravitaIn.Name = "cboGravitaIn"
        Me.cboGravitaIn.Size = New System.Drawing.Size(272, 22)
        Me.cboGravitaIn.TabIndex = 3
        Me.cboGravitaIn.ValueMember = "graCodice"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Probabilità (Pr):"
        '
        'cboProbabilitaIn
        '
        Me.cboProbabilitaIn.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboProbabilitaIn.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand4.ColHeadersVisible = False
        UltraGridColumn16.Header.VisiblePosition = 0
        UltraGridColumn16.Hidden = True
        UltraGridColumn16.Width = 60
        UltraGridColumn17.Header.VisiblePosition = 1
        UltraGridColumn17.Width = 253
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn16, UltraGridColumn17})
        Me.cboProbabilitaIn.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.cboProbabilitaIn.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboProbabilitaIn.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboProbabilitaIn.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboProbabilitaIn.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboProbabilitaIn.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboProbabilitaIn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboProbabilitaIn.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboProbabilitaIn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboProbabilitaIn.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboProbabilitaIn.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboProbabilitaIn.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboProbabilitaIn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboProbabilitaIn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboProbabilitaIn.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboProbabilitaIn.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboProbabilitaIn.DisplayMember = "proDescrizione"
        Me.cboProbabilitaIn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboProbabilitaIn.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboProbabilitaIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProbabilitaIn.Location = New System.Drawing.Point(16, 80)
        Me.cboProbabilitaIn.Name = "cboProbabilitaIn"
        Me.cboProbabilitaIn.Size = New System.Drawing.Size(272, 22)
        Me.cboProbabilitaIn.TabIndex = 5
        Me.cboProbabilitaIn.ValueMember = "proCodice"
        '
        'lblGravita
        '
        Me.lblGravita.Location = New System.Drawing.Point(304, 16)
        Me.lblGravita.Name = "lblGravita"
        Me.lblGravita.Size = New System.Drawing.Size(100, 16)
        Me.lblGravita.TabIndex = 7
        Me.lblGravita.Text = "Frequenza (Fr):"
        '
        'cboFrequenzaIn
        '
        Me.cboFrequenzaIn.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboFrequenzaIn.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand5.ColHeadersVisible = False
        UltraGridColumn18.Header.VisiblePosition = 0
        UltraGridColumn18.Hidden = True
        UltraGridColumn18.Width = 59
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 117
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn18, UltraGridColumn2})
        Me.cboFrequenzaIn.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.cboFrequenzaIn.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboFrequenzaIn.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboFrequenzaIn.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboFrequenzaIn.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboFrequenzaIn.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboFrequenzaIn.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboFrequenzaIn.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboFrequenzaIn.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboFrequenzaIn.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboFrequenzaIn.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboFrequenzaIn.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboFrequenzaIn.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboFrequenzaIn.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboFrequenzaIn.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboFrequenzaIn.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboFrequenzaIn.DisplayMember = "freDescrizione"
        Me.cboFrequenzaIn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboFrequenzaIn.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboFrequenzaIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFrequenzaIn.Location = New System.Drawing.Point(304, 32)
        Me.cboFrequenzaIn.Name = "cboFrequenzaIn"
        Me.cboFrequenzaIn.Size = New System.Drawing.Size(136, 22)
        Me.cboFrequenzaIn.TabIndex = 4
        Me.cboFrequenzaIn.ValueMember = "freCodice"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtMisureDiSicurezza)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(588, 292)
        '
        'txtMisureDiSicurezza
        '
        Me.txtMisureDiSicurezza.AcceptsReturn = True
        Me.txtMisureDiSicurezza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMisureDiSicurezza.Location = New System.Drawing.Point(0, 0)
        Me.txtMisureDiSicurezza.Multiline = True
        Me.txtMisureDiSicurezza.Name = "txtMisureDiSicurezza"
        Me.txtMisureDiSicurezza.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMisureDiSicurezza.Size = New System.Drawing.Size(588, 292)
        Me.txtMisureDiSicurezza.TabIndex = 8
        Me.txtMisureDiSicurezza.Text = ""
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.PanelRischioOut)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(588, 292)
        '
        'PanelRischioOut
        '
        Me.PanelRischioOut.Controls.Add(Me.GroupBox1)
        Me.PanelRischioOut.Controls.Add(Me.chkMisuraInsufficiente)
        Me.PanelRischioOut.Controls.Add(Me.chkMisuraSufficiente)
        Me.PanelRischioOut.Controls.Add(Me.Label3)
        Me.PanelRischioOut.Controls.Add(Me.Label5)
        Me.PanelRischioOut.Controls.Add(Me.Label6)
        Me.PanelRischioOut.Controls.Add(Me.Label19)
        Me.PanelRischioOut.Controls.Add(Me.txtClasseOut)
        Me.PanelRischioOut.Controls.Add(Me.Label20)
        Me.PanelRischioOut.Controls.Add(Me.PanelClasseOut)
        Me.PanelRischioOut.Controls.Add(Me.Label58)
        Me.PanelRischioOut.Controls.Add(Me.cboEvitabilitaOut)
        Me.PanelRischioOut.Controls.Add(Me.Label59)
        Me.PanelRischioOut.Controls.Add(Me.cboGravitaOut)
        Me.PanelRischioOut.Controls.Add(Me.Label60)
        Me.PanelRischioOut.Controls.Add(Me.cboProbabilitaOut)
        Me.PanelRischioOut.Controls.Add(Me.Label62)
        Me.PanelRischioOut.Controls.Add(Me.cboFrequenzaOut)
        Me.PanelRischioOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRischioOut.Location = New System.Drawing.Point(0, 0)
        Me.PanelRischioOut.Name = "PanelRischioOut"
        Me.PanelRischioOut.Size = New System.Drawing.Size(588, 292)
        Me.PanelRischioOut.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Location = New System.Drawing.Point(448, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(128, 104)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Frequenza (Fr)"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 80)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(104, 16)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "(2) > anno"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(8, 64)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(112, 16)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "(3) > 2 set <= 1 anno"
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(8, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(104, 16)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "(4) > 24h <= 2 set"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(8, 32)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(104, 16)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "(5) > 1h <= 24h"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(8, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 16)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "(5) <= 1h"
        '
        'chkMisuraInsufficiente
        '
        Me.chkMisuraInsufficiente.Location = New System.Drawing.Point(344, 192)
        Me.chkMisuraInsufficiente.Name = "chkMisuraInsufficiente"
        Me.chkMisuraInsufficiente.Size = New System.Drawing.Size(136, 24)
        Me.chkMisuraInsufficiente.TabIndex = 8
        Me.chkMisuraInsufficiente.Text = "Misura Insufficiente"
        '
        'chkMisuraSufficiente
        '
        Me.chkMisuraSufficiente.Location = New System.Drawing.Point(344, 168)
        Me.chkMisuraSufficiente.Name = "chkMisuraSufficiente"
        Me.chkMisuraSufficiente.Size = New System.Drawing.Size(136, 24)
        Me.chkMisuraSufficiente.TabIndex = 7
        Me.chkMisuraSufficiente.Text = "Misura Sufficiente"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Yellow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(344, 256)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 55
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(344, 232)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(376, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Misure di sicurezza richieste"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(376, 256)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(192, 16)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Misure di sicurezza raccomandate"
        '
        'txtClasseOut
        '
        Me.txtClasseOut.Location = New System.Drawing.Point(16, 128)
        Me.txtClasseOut.Name = "txtClasseOut"
        Me.txtClasseOut.ReadOnly = True
        Me.txtClasseOut.Size = New System.Drawing.Size(272, 20)
        Me.txtClasseOut.TabIndex = 34
        Me.txtClasseOut.TabStop = False
        Me.txtClasseOut.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 16)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Classe (Cl):"
        '
        'PanelClasseOut
        '
        Me.PanelClasseOut.Controls.Add(Me.out_lbl1_1415)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl1_1113)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl1_810)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl1_57)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl1_34)
        Me.PanelClasseOut.Controls.Add(Me.Label28)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl2_1415)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl2_1113)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl2_810)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl2_57)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl2_34)
        Me.PanelClasseOut.Controls.Add(Me.Label35)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl3_1415)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl3_1113)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl3_810)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl3_57)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl3_34)
        Me.PanelClasseOut.Controls.Add(Me.Label44)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl4_1415)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl4_1113)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl4_810)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl4_57)
        Me.PanelClasseOut.Controls.Add(Me.out_lbl4_34)
        Me.PanelClasseOut.Controls.Add(Me.Label50)
        Me.PanelClasseOut.Controls.Add(Me.Label51)
        Me.PanelClasseOut.Controls.Add(Me.Label52)
        Me.PanelClasseOut.Controls.Add(Me.Label53)
        Me.PanelClasseOut.Controls.Add(Me.Label54)
        Me.PanelClasseOut.Controls.Add(Me.Label55)
        Me.PanelClasseOut.Controls.Add(Me.Label56)
        Me.PanelClasseOut.Controls.Add(Me.Label57)
        Me.PanelClasseOut.Location = New System.Drawing.Point(16, 168)
        Me.PanelClasseOut.Name = "PanelClasseOut"
        Me.PanelClasseOut.Size = New System.Drawing.Size(304, 112)
        Me.PanelClasseOut.TabIndex = 29
        '
        'out_lbl1_1415
        '
        Me.out_lbl1_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl1_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl1_1415.Location = New System.Drawing.Point(248, 88)
        Me.out_lbl1_1415.Name = "out_lbl1_1415"
        Me.out_lbl1_1415.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl1_1415.TabIndex = 72
        Me.out_lbl1_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl1_1113
        '
        Me.out_lbl1_1113.BackColor = System.Drawing.Color.Yellow
        Me.out_lbl1_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl1_1113.Location = New System.Drawing.Point(200, 88)
        Me.out_lbl1_1113.Name = "out_lbl1_1113"
        Me.out_lbl1_1113.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl1_1113.TabIndex = 71
        Me.out_lbl1_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl1_810
        '
        Me.out_lbl1_810.BackColor = System.Drawing.Color.White
        Me.out_lbl1_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl1_810.Location = New System.Drawing.Point(152, 88)
        Me.out_lbl1_810.Name = "out_lbl1_810"
        Me.out_lbl1_810.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl1_810.TabIndex = 70
        Me.out_lbl1_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl1_57
        '
        Me.out_lbl1_57.BackColor = System.Drawing.Color.White
        Me.out_lbl1_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl1_57.Location = New System.Drawing.Point(104, 88)
        Me.out_lbl1_57.Name = "out_lbl1_57"
        Me.out_lbl1_57.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl1_57.TabIndex = 69
        Me.out_lbl1_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl1_34
        '
        Me.out_lbl1_34.BackColor = System.Drawing.Color.White
        Me.out_lbl1_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl1_34.Location = New System.Drawing.Point(56, 88)
        Me.out_lbl1_34.Name = "out_lbl1_34"
        Me.out_lbl1_34.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl1_34.TabIndex = 68
        Me.out_lbl1_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(8, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 67
        Me.Label28.Text = "1"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl2_1415
        '
        Me.out_lbl2_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl2_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl2_1415.Location = New System.Drawing.Point(248, 72)
        Me.out_lbl2_1415.Name = "out_lbl2_1415"
        Me.out_lbl2_1415.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl2_1415.TabIndex = 66
        Me.out_lbl2_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl2_1113
        '
        Me.out_lbl2_1113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl2_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl2_1113.Location = New System.Drawing.Point(200, 72)
        Me.out_lbl2_1113.Name = "out_lbl2_1113"
        Me.out_lbl2_1113.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl2_1113.TabIndex = 65
        Me.out_lbl2_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl2_810
        '
        Me.out_lbl2_810.BackColor = System.Drawing.Color.Yellow
        Me.out_lbl2_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl2_810.Location = New System.Drawing.Point(152, 72)
        Me.out_lbl2_810.Name = "out_lbl2_810"
        Me.out_lbl2_810.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl2_810.TabIndex = 64
        Me.out_lbl2_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl2_57
        '
        Me.out_lbl2_57.BackColor = System.Drawing.Color.White
        Me.out_lbl2_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl2_57.Location = New System.Drawing.Point(104, 72)
        Me.out_lbl2_57.Name = "out_lbl2_57"
        Me.out_lbl2_57.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl2_57.TabIndex = 63
        Me.out_lbl2_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl2_34
        '
        Me.out_lbl2_34.BackColor = System.Drawing.Color.White
        Me.out_lbl2_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl2_34.Location = New System.Drawing.Point(56, 72)
        Me.out_lbl2_34.Name = "out_lbl2_34"
        Me.out_lbl2_34.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl2_34.TabIndex = 62
        Me.out_lbl2_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(8, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(48, 16)
        Me.Label35.TabIndex = 61
        Me.Label35.Text = "2"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl3_1415
        '
        Me.out_lbl3_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl3_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl3_1415.Location = New System.Drawing.Point(248, 56)
        Me.out_lbl3_1415.Name = "out_lbl3_1415"
        Me.out_lbl3_1415.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl3_1415.TabIndex = 60
        Me.out_lbl3_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl3_1113
        '
        Me.out_lbl3_1113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl3_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl3_1113.Location = New System.Drawing.Point(200, 56)
        Me.out_lbl3_1113.Name = "out_lbl3_1113"
        Me.out_lbl3_1113.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl3_1113.TabIndex = 59
        Me.out_lbl3_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl3_810
        '
        Me.out_lbl3_810.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl3_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl3_810.Location = New System.Drawing.Point(152, 56)
        Me.out_lbl3_810.Name = "out_lbl3_810"
        Me.out_lbl3_810.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl3_810.TabIndex = 58
        Me.out_lbl3_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl3_57
        '
        Me.out_lbl3_57.BackColor = System.Drawing.Color.Yellow
        Me.out_lbl3_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl3_57.Location = New System.Drawing.Point(104, 56)
        Me.out_lbl3_57.Name = "out_lbl3_57"
        Me.out_lbl3_57.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl3_57.TabIndex = 57
        Me.out_lbl3_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl3_34
        '
        Me.out_lbl3_34.BackColor = System.Drawing.Color.White
        Me.out_lbl3_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl3_34.Location = New System.Drawing.Point(56, 56)
        Me.out_lbl3_34.Name = "out_lbl3_34"
        Me.out_lbl3_34.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl3_34.TabIndex = 56
        Me.out_lbl3_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(8, 56)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 16)
        Me.Label44.TabIndex = 55
        Me.Label44.Text = "3"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl4_1415
        '
        Me.out_lbl4_1415.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl4_1415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl4_1415.Location = New System.Drawing.Point(248, 40)
        Me.out_lbl4_1415.Name = "out_lbl4_1415"
        Me.out_lbl4_1415.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl4_1415.TabIndex = 54
        Me.out_lbl4_1415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl4_1113
        '
        Me.out_lbl4_1113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl4_1113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl4_1113.Location = New System.Drawing.Point(200, 40)
        Me.out_lbl4_1113.Name = "out_lbl4_1113"
        Me.out_lbl4_1113.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl4_1113.TabIndex = 53
        Me.out_lbl4_1113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl4_810
        '
        Me.out_lbl4_810.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl4_810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl4_810.Location = New System.Drawing.Point(152, 40)
        Me.out_lbl4_810.Name = "out_lbl4_810"
        Me.out_lbl4_810.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl4_810.TabIndex = 52
        Me.out_lbl4_810.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl4_57
        '
        Me.out_lbl4_57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl4_57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl4_57.Location = New System.Drawing.Point(104, 40)
        Me.out_lbl4_57.Name = "out_lbl4_57"
        Me.out_lbl4_57.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl4_57.TabIndex = 51
        Me.out_lbl4_57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'out_lbl4_34
        '
        Me.out_lbl4_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.out_lbl4_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.out_lbl4_34.Location = New System.Drawing.Point(56, 40)
        Me.out_lbl4_34.Name = "out_lbl4_34"
        Me.out_lbl4_34.Size = New System.Drawing.Size(48, 16)
        Me.out_lbl4_34.TabIndex = 50
        Me.out_lbl4_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Location = New System.Drawing.Point(8, 40)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 16)
        Me.Label50.TabIndex = 49
        Me.Label50.Text = "4"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.White
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(248, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 16)
        Me.Label51.TabIndex = 48
        Me.Label51.Text = "14-15"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(200, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 16)
        Me.Label52.TabIndex = 47
        Me.Label52.Text = "11-13"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(152, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(48, 16)
        Me.Label53.TabIndex = 46
        Me.Label53.Text = "8-10"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.White
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(104, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(48, 16)
        Me.Label54.TabIndex = 45
        Me.Label54.Text = "5-7"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(56, 24)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(48, 16)
        Me.Label55.TabIndex = 44
        Me.Label55.Text = "3-4"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.White
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(56, 8)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(240, 16)
        Me.Label56.TabIndex = 38
        Me.Label56.Text = "Classe Cl"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(8, 8)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 32)
        Me.Label57.TabIndex = 37
        Me.Label57.Text = "Gravità Se"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(304, 64)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(100, 16)
        Me.Label58.TabIndex = 17
        Me.Label58.Text = "Evitabilità (Av):"
        '
        'cboEvitabilitaOut
        '
        Me.cboEvitabilitaOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboEvitabilitaOut.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand6.ColHeadersVisible = False
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.Width = 59
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Width = 117
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4})
        Me.cboEvitabilitaOut.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.cboEvitabilitaOut.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboEvitabilitaOut.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboEvitabilitaOut.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboEvitabilitaOut.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboEvitabilitaOut.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboEvitabilitaOut.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboEvitabilitaOut.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboEvitabilitaOut.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboEvitabilitaOut.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboEvitabilitaOut.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboEvitabilitaOut.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboEvitabilitaOut.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboEvitabilitaOut.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEvitabilitaOut.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboEvitabilitaOut.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboEvitabilitaOut.DisplayMember = "eviDescrizione"
        Me.cboEvitabilitaOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboEvitabilitaOut.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboEvitabilitaOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvitabilitaOut.Location = New System.Drawing.Point(304, 80)
        Me.cboEvitabilitaOut.Name = "cboEvitabilitaOut"
        Me.cboEvitabilitaOut.Size = New System.Drawing.Size(136, 22)
        Me.cboEvitabilitaOut.TabIndex = 6
        Me.cboEvitabilitaOut.ValueMember = "eviCodice"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(16, 16)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 16)
        Me.Label59.TabIndex = 13
        Me.Label59.Text = "Gravità (Se):"
        '
        'cboGravitaOut
        '
        Me.cboGravitaOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        UltraGridBand7.ColHeadersVisible = False
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.Width = 60
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn6.Width = 250
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn5, UltraGridColumn6})
        Me.cboGravitaOut.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.cboGravitaOut.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboGravitaOut.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboGravitaOut.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboGravitaOut.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboGravitaOut.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboGravitaOut.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboGravitaOut.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboGravitaOut.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboGravitaOut.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboGravitaOut.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboGravitaOut.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboGravitaOut.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboGravitaOut.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboGravitaOut.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboGravitaOut.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboGravitaOut.DisplayMember = "graDescrizione"
        Me.cboGravitaOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboGravitaOut.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboGravitaOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGravitaOut.Location = New System.Drawing.Point(16, 32)
        Me.cboGravitaOut.Name = "cboGravitaOut"
        Me.cboGravitaOut.Size = New System.Drawing.Size(272, 22)
        Me.cboGravitaOut.TabIndex = 3
        Me.cboGravitaOut.ValueMember = "graCodice"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(16, 64)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 16)
        Me.Label60.TabIndex = 11
        Me.Label60.Text = "Probabilità (Pr):"
        '
        'cboProbabilitaOut
        '
        Me.cboProbabilitaOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboProbabilitaOut.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand8.ColHeadersVisible = False
        UltraGridColumn7.Header.VisiblePosition = 0
        UltraGridColumn7.Hidden = True
        UltraGridColumn7.Width = 60
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.Width = 253
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8})
        Me.cboProbabilitaOut.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.cboProbabilitaOut.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboProbabilitaOut.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboProbabilitaOut.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboProbabilitaOut.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboProbabilitaOut.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboProbabilitaOut.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboProbabilitaOut.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboProbabilitaOut.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboProbabilitaOut.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboProbabilitaOut.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboProbabilitaOut.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboProbabilitaOut.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboProbabilitaOut.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboProbabilitaOut.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboProbabilitaOut.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboProbabilitaOut.DisplayMember = "proDescrizione"
        Me.cboProbabilitaOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboProbabilitaOut.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboProbabilitaOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProbabilitaOut.Location = New System.Drawing.Point(16, 80)
        Me.cboProbabilitaOut.Name = "cboProbabilitaOut"
        Me.cboProbabilitaOut.Size = New System.Drawing.Size(272, 22)
        Me.cboProbabilitaOut.TabIndex = 5
        Me.cboProbabilitaOut.ValueMember = "proCodice"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(304, 16)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 16)
        Me.Label62.TabIndex = 7
        Me.Label62.Text = "Frequenza (Fr):"
        '
        'cboFrequenzaOut
        '
        Me.cboFrequenzaOut.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboFrequenzaOut.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand9.ColHeadersVisible = False
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridColumn9.Hidden = True
        UltraGridColumn9.Width = 59
        UltraGridColumn10.Header.VisiblePosition = 1
        UltraGridColumn10.Width = 117
        UltraGridBand9.Columns.AddRange(New Object() {UltraGridColumn9, UltraGridColumn10})
        Me.cboFrequenzaOut.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.cboFrequenzaOut.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboFrequenzaOut.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.cboFrequenzaOut.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboFrequenzaOut.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboFrequenzaOut.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboFrequenzaOut.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboFrequenzaOut.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboFrequenzaOut.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cboFrequenzaOut.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboFrequenzaOut.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboFrequenzaOut.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboFrequenzaOut.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.cboFrequenzaOut.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboFrequenzaOut.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboFrequenzaOut.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboFrequenzaOut.DisplayMember = "freDescrizione"
        Me.cboFrequenzaOut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboFrequenzaOut.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboFrequenzaOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFrequenzaOut.Location = New System.Drawing.Point(304, 32)
        Me.cboFrequenzaOut.Name = "cboFrequenzaOut"
        Me.cboFrequenzaOut.Size = New System.Drawing.Size(136, 22)
        Me.cboFrequenzaOut.TabIndex = 4
        Me.cboFrequenzaOut.ValueMember = "freCodice"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.txtCommenti)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(588, 292)
        '
        'txtCommenti
        '
        Me.txtCommenti.AcceptsReturn = True
        Me.txtCommenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCommenti.Location = New System.Drawing.Point(0, 0)
        Me.txtCommenti.Multiline = True
        Me.txtCommenti.Name = "txtCommenti"
        Me.txtCommenti.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCommenti.Size = New System.Drawing.Size(588, 292)
        Me.txtCommenti.TabIndex = 10
        Me.txtCommenti.Text = ""
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.txtRischiResiduiCommento)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(588, 292)
        '
        'txtRischiResiduiCommento
        '
        Me.txtRischiResiduiCommento.AcceptsReturn = True
        Me.txtRischiResiduiCommento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRischiResiduiCommento.Location = New System.Drawing.Point(0, 0)
        Me.txtRischiResiduiCommento.Multiline = True
        Me.txtRischiResiduiCommento.Name = "txtRischiResiduiCommento"
        Me.txtRischiResiduiCommento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRischiResiduiCommento.Size = New System.Drawing.Size(588, 292)
        Me.txtRischiResiduiCommento.TabIndex = 11
        Me.txtRischiResiduiCommento.Text = ""
        '
        'utcEditCriticitaeAr
        '
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabPageControl2)
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabPageControl3)
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabPageControl4)
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabPageControl5)
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabPageControl6)
        Me.utcEditCriticitaeAr.Controls.Add(Me.UltraTabPageControl7)
        Me.utcEditCriticitaeAr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcEditCriticitaeAr.Location = New System.Drawing.Point(0, 0)
        Me.utcEditCriticitaeAr.Name = "utcEditCriticitaeAr"
        Me.utcEditCriticitaeAr.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEditCriticitaeAr.Size = New System.Drawing.Size(592, 318)
        Me.utcEditCriticitaeAr.TabIndex = 6
        UltraTab12.TabPage = Me.UltraTabPageControl6
        UltraTab12.Text = "Ciclo di Vita"
        UltraTab13.TabPage = Me.UltraTabPageControl2
        UltraTab13.Text = "Pericolo"
        UltraTab14.TabPage = Me.UltraTabPageControl1
        UltraTab14.Text = "Rischio IN"
        UltraTab15.TabPage = Me.UltraTabPageControl3
        UltraTab15.Text = "Misure di Sicurezza"
        UltraTab16.TabPage = Me.UltraTabPageControl7
        UltraTab16.Text = "Rischio OUT"
        UltraTab17.TabPage = Me.UltraTabPageControl4
        UltraTab17.Text = "Commenti"
        UltraTab18.TabPage = Me.UltraTabPageControl5
        UltraTab18.Text = "Rischi Residui"
        Me.utcEditCriticitaeAr.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab12, UltraTab13, UltraTab14, UltraTab15, UltraTab16, UltraTab17, UltraTab18})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(588, 292)
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.txtOrdine)
        Me.PanelBottom.Controls.Add(Me.lblOrdine)
        Me.PanelBottom.Controls.Add(Me.btnAnnulla)
        Me.PanelBottom.Controls.Add(Me.btnOk)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 318)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(592, 48)
        Me.PanelBottom.TabIndex = 7
        '
        'txtOrdine
        '
        Me.txtOrdine.Location = New System.Drawing.Point(56, 16)
        Me.txtOrdine.Name = "txtOrdine"
        Me.txtOrdine.Size = New System.Drawing.Size(80, 20)
        Me.txtOrdine.TabIndex = 0
        Me.txtOrdine.Text = ""
        '
        'lblOrdine
        '
        Me.lblOrdine.Location = New System.Drawing.Point(8, 16)
        Me.lblOrdine.Name = "lblOrdine"
        Me.lblOrdine.Size = New System.Drawing.Size(48, 16)
        Me.lblOrdine.TabIndex = 2
        Me.lblOrdine.Text = "Ordine:"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(496, 12)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(88, 24)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Text = "Annulla"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(392, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        '
        'dsCriticita
        '
        Me.dsCriticita.DataSetName = "XLookUp"
        Me.dsCriticita.Locale = New System.Globalization.CultureInfo("it-IT")
        '
        'FrmEditArCriticita
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.utcEditCriticitaeAr)
        Me.Controls.Add(Me.PanelBottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 400)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "FrmEditArCriticita"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.PanelCicloDiVita.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.PanelPericolo.ResumeLayout(False)
        CType(Me.cboPerNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.PanelRischioIn.ResumeLayout(False)
        Me.grbFrequenza.ResumeLayout(False)
        Me.PanelClasseIn.ResumeLayout(False)
        CType(Me.cboEvitabilitaIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGravitaIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProbabilitaIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFrequenzaIn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.PanelRischioOut.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelClasseOut.ResumeLayout(False)
        CType(Me.cboEvitabilitaOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGravitaOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProbabilitaOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFrequenzaOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.utcEditCriticitaeAr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEditCriticitaeAr.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.dsCriticita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
