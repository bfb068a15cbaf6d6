' Stands in for the toolbars manager of the Infragistics Windows Forms suite (Infragistics.Win.UltraWinToolbars),
' written from the calls that MilaNo makes. Its tools become a MenuStrip and ToolStrips on the container.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolbars

    ''' <summary>Caption, Enabled and Visible of a tool; a change shows at once on its menu items and buttons.</summary>
    Public Class SharedProps
        Friend ReadOnly Items As New List(Of ToolStripItem)
        Private cap As String
        Private ena As Boolean = True
        Private vis As Boolean = True

        Public Property Caption As String
            Get
                Return cap
            End Get
            Set(value As String)
                cap = value
                For Each i In Items
                    i.Text = value
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return ena
            End Get
            Set(value As Boolean)
                ena = value
                For Each i In Items
                    i.Enabled = value
                Next
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(value As Boolean)
                vis = value
                For Each i In Items
                    i.Visible = value
                Next
            End Set
        End Property
    End Class

    Public MustInherit Class ToolBase
        Protected Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property SharedProps As New SharedProps
    End Class

    Public Class ButtonTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        Public ReadOnly Property Tools As New ToolKeys
    End Class

    ''' <summary>The keys of the manager's tools that a menu or toolbar shows, in order.</summary>
    Public Class ToolKeys
        Friend ReadOnly Keys As New List(Of String)

        Public Sub AddTool(key As String)
            Keys.Add(key)
        End Sub
    End Class

    Public Class UltraToolbar
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public Property IsMainMenuBar As Boolean
        Public ReadOnly Property Tools As New ToolKeys
    End Class

    Public Class ToolsCollection
        Inherits KeyedCollection(Of String, ToolBase)

        Protected Overrides Function GetKeyForItem(item As ToolBase) As String
            Return item.Key
        End Function

        Public Sub AddRange(tools As ToolBase())
            For Each t In tools
                Add(t)
            Next
        End Sub
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub

        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Class UltraToolbarsManager
        Inherits Component

        Private host As Control
        Private ReadOnly strips As New List(Of ToolStrip)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As New ToolsCollection
        Public ReadOnly Property Toolbars As New List(Of UltraToolbar)
        Public Event ToolClick(sender As Object, e As ToolClickEventArgs)

        ''' <summary>Setting it puts a MenuStrip (main menu bar) and a ToolStrip per other toolbar on the container.</summary>
        Public Property DockWithinContainer As Control
            Get
                Return host
            End Get
            Set(value As Control)
                host = value
                If value Is Nothing Then Return
                ' The strips are built once, from the toolbars and tools present when this
                ' property is set. Toolbars or tools added afterwards never appear here, and
                ' setting the property again adds a second set of strips. The Infragistics manager
                ' also shows toolbars added after DockWithinContainer is set.
                For Each tb In Toolbars
                    Dim s As ToolStrip = If(tb.IsMainMenuBar, New MenuStrip, New ToolStrip)
                    For Each k In tb.Tools.Keys
                        s.Items.Add(MakeItem(Tools(k), Not tb.IsMainMenuBar))
                    Next
                    strips.Add(s)
                    value.Controls.Add(s)
                    If tb.IsMainMenuBar AndAlso TypeOf value Is Form Then DirectCast(value, Form).MainMenuStrip = DirectCast(s, MenuStrip)
                Next
                AddHandler value.ControlAdded, AddressOf KeepOnTop
                KeepOnTop(Nothing, Nothing)
            End Set
        End Property

        ' The control last in the collection is docked first: the strips go there, the menu bar last of all,
        ' so that they stay above the controls that the form adds later.
        Private Sub KeepOnTop(sender As Object, e As ControlEventArgs)
            For Each s In strips.OrderBy(Function(x) TypeOf x Is MenuStrip)
                s.SendToBack()
            Next
        End Sub

        Private Function MakeItem(t As ToolBase, bar As Boolean) As ToolStripItem
            Dim i As ToolStripItem
            Dim p = TryCast(t, PopupMenuTool)
            If p IsNot Nothing Then
                Dim d As ToolStripDropDownItem = If(bar, CType(New ToolStripDropDownButton, ToolStripDropDownItem), New ToolStripMenuItem)
                For Each k In p.Tools.Keys
                    d.DropDownItems.Add(MakeItem(Tools(k), False))
                Next
                i = d
            Else
                i = If(bar, CType(New ToolStripButton, ToolStripItem), New ToolStripMenuItem)
                AddHandler i.Click, Sub(s, e) OnToolClick(t)
            End If
            i.Name = t.Key
            i.Text = t.SharedProps.Caption
            i.Enabled = t.SharedProps.Enabled
            i.Visible = t.SharedProps.Visible
            t.SharedProps.Items.Add(i)
            Return i
        End Function

        Private Sub OnToolClick(t As ToolBase)
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(t))
        End Sub
    End Class

    ''' <summary>Only declared by frmMain.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Control
    End Class

End Namespace
