' Stand-in for DevExpress.XtraBars (BarManager, bar items, popup menus), built on Windows Forms:
' a PopupMenu shows as a ContextMenuStrip built from its links, and a chosen entry raises its item's ItemClick.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarManagerCategory
        Public Sub New() : End Sub
        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub
        Public Property Name As String
        Public Property Guid As Guid
    End Class

    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New() : End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Categories As New List(Of BarManagerCategory)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ' The strips the bar manager docks on its form's edges; they hold no bars here.
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class

    Public Class BarItem
        Inherits Component

        Public Event ItemClick As ItemClickEventHandler
        Public Property Name As String
        Public Property Id As Integer
        Public Property CategoryGuid As Guid
        Public Property Caption As String = ""
        Public Property Visibility As BarItemVisibility
        Public Property Tag As Object
        Public ReadOnly Property ItemAppearance As New StateAppearances
        Public ReadOnly Property ItemInMenuAppearance As New StateAppearances
        Public ReadOnly Property ImageOptions As New ImageOptions

        ' The menu entry that shows this item in a popup menu, made afresh each time the menu opens.
        Friend Overridable Function CreateMenuEntry() As ToolStripMenuItem
            Dim entry As New ToolStripMenuItem(Caption, ImageOptions.Image)
            Dim f = ItemInMenuAppearance.Normal
            If f.Font Is Nothing Then f = ItemAppearance.Normal
            If f.Font IsNot Nothing Then entry.Font = f.Font
            If Not f.ForeColor.IsEmpty Then entry.ForeColor = f.ForeColor
            ' Only this item's ItemClick is raised here. DevExpress also raises the bar manager's
            ' ItemClick for the same click, and this stub's BarManager has no such event.
            AddHandler entry.Click, Sub() RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
            Return entry
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Friend Overrides Function CreateMenuEntry() As ToolStripMenuItem
            Dim entry = MyBase.CreateMenuEntry()
            PopupMenuBase.AddLinks(entry.DropDownItems, LinksPersistInfo)
            Return entry
        End Function
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    Public Class PopupMenuBase
        Inherits Component
        Implements ISupportInitialize

        Private _strip As ContextMenuStrip
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Property Manager As BarManager
        Public Property Name As String

        ' Adds an entry per visible linked item, with a separator before a link that begins a group.
        Friend Shared Sub AddLinks(target As ToolStripItemCollection, links As List(Of LinkPersistInfo))
            target.Clear()
            For Each link In links
                If link.Item Is Nothing OrElse link.Item.Visibility = BarItemVisibility.Never Then Continue For
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(link.Item.CreateMenuEntry())
            Next
        End Sub

        ' Opens the menu below the given control.
        Friend Sub ShowUnder(owner As Control)
            If _strip Is Nothing Then _strip = New ContextMenuStrip
            AddLinks(_strip.Items, LinksPersistInfo)
            If _strip.Items.Count > 0 Then _strip.Show(owner, New Point(0, owner.Height))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _strip IsNot Nothing Then _strip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class PopupMenu
        Inherits PopupMenuBase
        Public Sub New() : End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
