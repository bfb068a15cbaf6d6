Partial Class FrmProgressBar
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pbarOperazione As System.Windows.Forms.ProgressBar

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmProgressBar))
        Me.pbarOperazione = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'pbarOperazione
        '
        Me.pbarOperazione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbarOperazione.Location = New System.Drawing.Point(0, 0)
        Me.pbarOperazione.Name = "pbarOperazione"
        Me.pbarOperazione.Size = New System.Drawing.Size(338, 48)
        Me.pbarOperazione.TabIndex = 0
        '
        'FrmProgressBar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(338, 48)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbarOperazione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProgressBar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PMN"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
