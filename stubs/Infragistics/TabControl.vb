' Stands in for the tab control of the Infragistics Windows Forms suite (Infragistics.Win.UltraWinTabControl,
' and the layout enum of Infragistics.Win.UltraWinTabs), written from the calls that MilaNo makes.
' A row of buttons picks the page shown below it; where they don't fit, two arrows at its right end scroll it.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabLayoutStyle
        [Default]
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    ''' <summary>Holds no controls in this program; it is never shown.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits UltraTabPageControl
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs

        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub

        Public ReadOnly Property Tab As UltraTab
    End Class

    Public Class UltraTab
        Friend Owner As UltraTabControl
        Friend ReadOnly Button As New TabButton
        Private vis As Boolean = True
        Private app As Appearance

        Public Sub New()
            AddHandler Button.Click, Sub(s, e) Selected = True
        End Sub

        Public Property Key As String
        Public Property TabPage As UltraTabPageControl

        Public Property Text As String
            Get
                Return Button.Text
            End Get
            Set(value As String)
                Button.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(value As Boolean)
                vis = value
                Button.Visible = value
                If Owner IsNot Nothing Then Owner.TabShownOrHidden(Me)
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property

        Public ReadOnly Property Appearance As Appearance
            Get
                If app Is Nothing Then
                    app = New Appearance
                    app.Changed = Sub() If Owner IsNot Nothing Then Owner.ShowTabs()
                End If
                Return app
            End Get
        End Property
    End Class

    ''' <summary>A tab header; clicking it leaves the focus where it was.</summary>
    Friend Class TabButton
        Inherits Button

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            AutoSize = True
            FlatStyle = FlatStyle.Flat
            TabStop = False
            Margin = New Padding(0, 2, 1, 0)
        End Sub
    End Class

    Public Class UltraTabsCollection
        Inherits KeyedCollection(Of String, UltraTab)

        Private ReadOnly owner As UltraTabControl

        Friend Sub New(o As UltraTabControl)
            MyBase.New(StringComparer.OrdinalIgnoreCase)
            owner = o
        End Sub

        Protected Overrides Function GetKeyForItem(item As UltraTab) As String
            Return item.Key
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As UltraTab)
            MyBase.InsertItem(index, item)
            item.Owner = owner
            owner.TabAdded(item)
        End Sub

        Public Sub AddRange(tabs As UltraTab())
            For Each t In tabs
                Add(t)
            Next
        End Sub
    End Class

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const StripHeight As Integer = 26
        Private Const ArrowWidth As Integer = 18
        Private ReadOnly strip As New Panel
        Private ReadOnly row As New FlowLayoutPanel With {.WrapContents = False}
        Private ReadOnly indietro As New TabButton With {.Text = "<", .AutoSize = False}
        Private ReadOnly avanti As New TabButton With {.Text = ">", .AutoSize = False}
        Private primo As Integer
        Private sel As UltraTab
        Private themes As DefaultableBoolean

        Public Event SelectedTabChanged(sender As Object, e As SelectedTabChangedEventArgs)

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            strip.Controls.Add(row)
            Controls.AddRange({strip, indietro, avanti})
            AddHandler indietro.Click, Sub(s, e) Scorri(primo > 0, -1)
            AddHandler avanti.Click, Sub(s, e) Scorri(row.Right > strip.Width, 1)
            TabStop = True
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property TabLayoutStyle As UltraWinTabs.TabLayoutStyle

        ''' <summary>Tab colours (Appearance.BackColor) are shown only when this is False.</summary>
        Public Property UseOsThemes As DefaultableBoolean
            Get
                Return themes
            End Get
            Set(value As DefaultableBoolean)
                themes = value
                ShowTabs()
            End Set
        End Property

        Public Property SelectedTab As UltraTab
            Get
                Return sel
            End Get
            Friend Set(value As UltraTab)
                If value Is sel Then Return
                sel = value
                ShowTabs()
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(value))
            End Set
        End Property

        Friend Sub TabAdded(t As UltraTab)
            row.Controls.Add(t.Button)
            If sel Is Nothing AndAlso t.Visible Then sel = t
            ShowTabs()
        End Sub

        ' Hiding the selected tab selects the first visible one; showing a tab when none is selected selects it.
        Friend Sub TabShownOrHidden(t As UltraTab)
            If t Is sel AndAlso Not t.Visible Then
                SelectedTab = Tabs.FirstOrDefault(Function(x) x.Visible)
            ElseIf sel Is Nothing AndAlso t.Visible Then
                SelectedTab = t
            End If
        End Sub

        Friend Sub ShowTabs()
            For Each t In Tabs
                t.Button.Font = If(t Is sel, New Font(Font, FontStyle.Bold), Font)
                If themes = DefaultableBoolean.False AndAlso t.Appearance.BackColor <> Color.Empty Then
                    t.Button.BackColor = t.Appearance.BackColor
                Else
                    t.Button.BackColor = If(t Is sel, SystemColors.Window, SystemColors.Control)
                End If
                If t.TabPage IsNot Nothing Then t.TabPage.Visible = t Is sel
            Next
            If SharedControlsPage IsNot Nothing Then SharedControlsPage.Visible = False
            PerformLayout()
        End Sub

        ' A form's designer resumes layout without performing it, so the headers and page are placed once shown.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            PerformLayout()
        End Sub

        ' Moves the row of headers by one header, back or forward, where it can.
        Private Sub Scorri(puo As Boolean, passo As Integer)
            If puo Then primo += passo
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            ' The headers keep one row, so each page keeps its height; the row starts at header primo.
            Dim larghezza As Integer = row.GetPreferredSize(Size.Empty).Width
            Dim frecce As Integer = If(larghezza > Width, 2 * ArrowWidth, 0)
            Dim mostrati = Tabs.Where(Function(t) t.Visible).Select(Function(t) t.Button).ToList()
            primo = If(frecce = 0, 0, Math.Max(0, Math.Min(primo, mostrati.Count - 1)))
            strip.SetBounds(0, 0, Width - frecce, StripHeight)
            row.SetBounds(If(primo = 0, 0, mostrati(0).Left - mostrati(primo).Left), 0, larghezza, StripHeight)
            ' Arrows not needed lie past the right edge: setting Visible here would stop later layouts on Mono.
            indietro.SetBounds(Width - frecce, 0, ArrowWidth, StripHeight)
            avanti.SetBounds(Width - frecce + ArrowWidth, 0, ArrowWidth, StripHeight)
            If sel IsNot Nothing AndAlso sel.TabPage IsNot Nothing Then
                sel.TabPage.SetBounds(0, StripHeight, Width, Math.Max(0, Height - StripHeight))
            End If
            MyBase.OnLayout(levent)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
