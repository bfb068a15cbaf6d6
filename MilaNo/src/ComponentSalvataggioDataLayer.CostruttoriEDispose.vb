' Builds the component either alone or registered in a container, and on explicit disposal
' releases the designer-created components before the base cleanup.
Partial Public Class ComponentSalvataggioDataLayer
    Inherits System.ComponentModel.Component

#Region " Costruttori "

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' Runs the parameterless constructor first, so InitializeComponent has finished before the
        ' container gets the instance.
        MyClass.New()

        'Aggiunge il componente al contenitore (container)
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione componenti.
        InitializeComponent()
    End Sub

#End Region

#Region " Dispose "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always runs, after the contained components.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Componenti "

#End Region

End Class
