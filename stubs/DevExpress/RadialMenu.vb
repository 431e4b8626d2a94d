' Stands in for DevExpress.XtraBars.Ribbon.RadialMenu, which no registry serves. Only the members
' the program calls. The ring of items is drawn as a context menu strip of the linked items, with
' the menu's colours; a sub-item opens its own links as a sub-menu.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    Public Enum PaintStyle
        [Default]
    End Enum

    Public Class RadialMenu
        Inherits Component
        Implements ISupportInitialize

        Private strip As ContextMenuStrip
        Private shownAt As Point

        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property ButtonBorderColor As Color
        Public Property MenuColor As Color
        Public Property SubMenuHoverColor As Color
        Public Property ButtonRadius As Integer
        Public Property InnerRadius As Integer
        Public Property MenuRadius As Integer
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property CollapseOnOuterMouseClick As Boolean = True
        Public Property Glyph As Image
        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public Property PaintStyle As PaintStyle
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Shows the menu at a point on the screen.</summary>
        Public Sub ShowPopup(p As Point)
            If strip IsNot Nothing Then strip.Dispose()
            shownAt = p
            strip = New ContextMenuStrip With {.BackColor = BackColor, .AutoClose = CloseOnOuterMouseClick}
            For Each link As LinkPersistInfo In LinksPersistInfo
                strip.Items.Add(link.Item.MakeMenuItem())
            Next
            strip.Show(p)
        End Sub

        ''' <summary>Opens the items of a menu that was collapsed or closed.</summary>
        Public Sub Expand()
            If strip Is Nothing OrElse Not strip.Visible Then ShowPopup(shownAt)
        End Sub

        Public Sub HidePopup()
            If strip IsNot Nothing Then strip.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso strip IsNot Nothing Then strip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
