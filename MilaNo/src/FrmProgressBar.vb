''' <summary>
''' Topmost progress window with no control box; callers must set Location.
''' </summary>
Public Class FrmProgressBar

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

End Class
