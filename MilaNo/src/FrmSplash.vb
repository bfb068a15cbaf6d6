''' <summary>
''' Splash form that, when loaded, shows the image file bgs.bgs from the application's startup
''' folder as its background, or a plain white background when that file is absent.
''' </summary>
Public Class FrmSplash

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub FrmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The file name is fixed and resolved against the startup folder, not the current
        ' directory, so the image is found however the program was launched.
        If System.IO.File.Exists(Application.StartupPath & "\bgs.bgs") Then
            Me.BackgroundImage = System.Drawing.Image.FromFile(System.IO.Path.Combine(Application.StartupPath, "bgs.bgs"))
        Else
            Me.BackColor = System.Drawing.Color.White
        End If
    End Sub
End Class
