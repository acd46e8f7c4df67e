' Stands in for the DevExpress WinForms editors: the bar manager, its items and the pop-up menu.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' This stub carries only the clicked item. DevExpress's ItemClickEventArgs also gives the
        ''' link that was clicked, which has no counterpart here.
        ''' </summary>
        Public ReadOnly Property Item As BarItem

        Friend Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarManagerCategory
        Public ReadOnly Property Name As String
        Public ReadOnly Property Guid As Guid

        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub
    End Class

    ''' <summary>Holds the items and categories; raises ItemClick for every item clicked.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Categories As New List(Of BarManagerCategory)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Form As Control
        Public Property MaxItemId As Integer

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Friend Sub OnItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item In Items
                item.Manager = Me
            Next
        End Sub
    End Class

    Public Class BarItem
        Public Property Caption As String
        Public Property Name As String
        Public Property Id As Integer
        Public Property CategoryGuid As Guid
        Public ReadOnly Property ImageOptions As New ImageOptions
        Friend Manager As BarManager

        Public Event ItemClick As ItemClickEventHandler

        ''' <summary>The manager's category whose Guid is CategoryGuid.</summary>
        Public ReadOnly Property Category As BarManagerCategory
            Get
                Return Manager?.Categories.Find(Function(c) c.Guid = CategoryGuid)
            End Get
        End Property

        Friend Sub PerformClick()
            Dim e As New ItemClickEventArgs(Me)
            RaiseEvent ItemClick(Me, e)
            Manager?.OnItemClick(e)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean

        Public Sub New(item As BarItem, Optional beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    ''' <summary>Shows its links as a context menu; a group's first link gets a separator above it.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private _menu As ContextMenuStrip

        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Property Manager As BarManager
        Public Property Name As String

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub ShowPopup(screenPoint As Point)
            If _menu Is Nothing Then
                _menu = New ContextMenuStrip
                For Each link In LinksPersistInfo
                    If link.BeginGroup AndAlso _menu.Items.Count > 0 Then _menu.Items.Add(New ToolStripSeparator)
                    Dim item = link.Item
                    _menu.Items.Add(item.Caption, item.ImageOptions.Image, Sub() item.PerformClick())
                Next
            End If
            _menu.Show(screenPoint)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The bars' dock area; no bars are docked, so it takes no room.</summary>
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class
End Namespace
