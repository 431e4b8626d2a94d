' Stands in for DevExpress.XtraBars (BarManager, bar items and their links), which no registry serves.
' Only the members the program calls. A bar item is shown as an entry of the menu that links it
' (see RadialMenu.vb); clicking that entry raises the item's ItemClick.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Holds the bar items and dock controls of one form.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property DockWindowTabFont As Font
        Public Property Form As Control
        Public Property MaxItemId As Integer

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The strip along one side of the form where bars dock; this program docks none.</summary>
    Public Class BarDockControl
        Inherits Control

        Public Property Manager As BarManager
    End Class

    Public Class BarItem
        Inherits Component

        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Id As Integer
        Public Property Name As String = ""
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Public ReadOnly Property ItemInMenuAppearance As New BarItemAppearances

        Public Event ItemClick As ItemClickEventHandler

        ''' <summary>Called when the entry that shows this item is clicked.</summary>
        Friend Sub PerformClick()
            If Enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs())
        End Sub

        ''' <summary>The menu entry for this item, drawn with its in-menu appearance.</summary>
        Friend Overridable Function MakeMenuItem() As ToolStripMenuItem
            Dim entry As New ToolStripMenuItem(Caption) With {.Name = Name, .Enabled = Enabled}
            Dim look As DevExpress.Utils.AppearanceObject = ItemInMenuAppearance.Normal
            If look.Options.UseBackColor Then entry.BackColor = look.BackColor
            If look.Options.UseForeColor Then entry.ForeColor = look.ForeColor
            If look.Options.UseFont AndAlso look.Font IsNot Nothing Then entry.Font = look.Font
            AddHandler entry.Click, Sub(s, e) PerformClick()
            Return entry
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    ''' <summary>An item that opens a sub-menu of the items it links.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        Friend Overrides Function MakeMenuItem() As ToolStripMenuItem
            Dim entry As ToolStripMenuItem = MyBase.MakeMenuItem()
            For Each link As LinkPersistInfo In LinksPersistInfo
                entry.DropDownItems.Add(link.Item.MakeMenuItem())
            Next
            Return entry
        End Function
    End Class

    ''' <summary>One link of a menu to a bar item.</summary>
    Public Class LinkPersistInfo
        Friend ReadOnly Item As BarItem

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Hovered As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Disabled As New DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>A context menu of bar items; the program only places it on the form.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Property Manager As BarManager
        Public Property Name As String = ""

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
    End Class

End Namespace
