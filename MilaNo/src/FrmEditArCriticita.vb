' Declares the controls and private state of a Windows Forms dialog built from a tab control,
' labels, an order text box and OK and cancel buttons. The constructor runs the base form setup
' and then InitializeComponent, and Dispose frees the component container before passing the call
' to the base form.
Partial Public Class FrmEditArCriticita
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblGravita As System.Windows.Forms.Label
    Friend WithEvents utcEditCriticitaeAr As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents lblOrdine As System.Windows.Forms.Label
    Friend WithEvents txtOrdine As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Private flagprimofocus As Boolean = True
    ''' <summary>
    ''' The text fields start as empty strings rather than Nothing, so string calls on them before
    ''' assignment won't throw.
    ''' </summary>
    Private labelIN As String = ""
    Private labelOUT As String = ""
    Private coloreIN As String = ""
    Private coloreOUT As String = ""
    Private descrizioneSIL As String = ""
    Private descrizionePL As String = ""
    Private abilitatoSILPL As Boolean = False
    Private testoPersoneEsposte As String = ""

#Region " Codice generato da Progettazione Windows Form "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Metodo Dispose dell'override del form per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are freed only on an explicit Dispose, not from the finalizer, when
        ' they may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is called whatever the value of disposing, so it still frees its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
