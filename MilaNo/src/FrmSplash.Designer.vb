Partial Class FrmSplash
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesta da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblstato As System.Windows.Forms.Label
    Friend WithEvents lblUtenteRegistrazione As System.Windows.Forms.Label

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmSplash))
        Me.lblstato = New System.Windows.Forms.Label
        Me.lblUtenteRegistrazione = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblstato
        '
        Me.lblstato.BackColor = System.Drawing.Color.White
        Me.lblstato.Location = New System.Drawing.Point(16, 88)
        Me.lblstato.Name = "lblstato"
        Me.lblstato.Size = New System.Drawing.Size(320, 23)
        Me.lblstato.TabIndex = 0
        '
        'lblUtenteRegistrazione
        '
        Me.lblUtenteRegistrazione.BackColor = System.Drawing.Color.White
        Me.lblUtenteRegistrazione.Location = New System.Drawing.Point(368, 56)
        Me.lblUtenteRegistrazione.Name = "lblUtenteRegistrazione"
        Me.lblUtenteRegistrazione.Size = New System.Drawing.Size(144, 64)
        Me.lblUtenteRegistrazione.TabIndex = 1
        Me.lblUtenteRegistrazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmSplash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(518, 128)
        Me.Controls.Add(Me.lblUtenteRegistrazione)
        Me.Controls.Add(Me.lblstato)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSplash"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmSplash"
        Me.ResumeLayout(False)

    End Sub

End Class
