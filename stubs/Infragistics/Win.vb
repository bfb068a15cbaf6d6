' Stands in for the shared types of the Infragistics Windows Forms suite (Infragistics.Win: Appearance and
' enums), its picture box (UltraWinEditors), status bar (UltraWinStatusBar) and dock manager (UltraWinDock).
' Written from the calls that MilaNo makes, on the WinForms controls that Mono has.
Imports System.ComponentModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
        Standard
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        Solid
    End Enum

    ''' <summary>Colour and image of a cell, row or tab; the owner shows a change at once.</summary>
    Public Class Appearance
        Private back As Color
        Private img As Object
        Friend Changed As Action

        Public Property BackColor As Color
            Get
                Return back
            End Get
            Set(value As Color)
                back = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        ''' <summary>An Image, or an Integer index into the owning control's ImageList.</summary>
        Public Property Image As Object
            Get
                Return img
            End Get
            Set(value As Object)
                img = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraPictureBox
        Inherits PictureBox

        Private bs As UIElementBorderStyle

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return bs
            End Get
            Set(value As UIElementBorderStyle)
                bs = value
                MyBase.BorderStyle = If(value = UIElementBorderStyle.Solid, System.Windows.Forms.BorderStyle.FixedSingle, System.Windows.Forms.BorderStyle.None)
            End Set
        End Property

        Public Property BorderShadowColor As Color
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinStatusBar

    ''' <summary>A status line that shows its Text.</summary>
    Public Class UltraStatusBar
        Inherits Label

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
            BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinDock

    ''' <summary>Shows and hides the pane given as HostControl.</summary>
    Public Class UltraDockManager
        Inherits Component

        Private vis As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property HostControl As Control

        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(value As Boolean)
                vis = value
                If HostControl IsNot Nothing Then HostControl.Visible = value
            End Set
        End Property
    End Class

    Public Class DockableWindow
        Inherits Panel
    End Class

    Public Class WindowDockingArea
        Inherits Panel
    End Class

    Public Class AutoHideControl
        Inherits Panel
    End Class

    Public Class UnpinnedTabArea
        Inherits Panel
    End Class

End Namespace
