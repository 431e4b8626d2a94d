' Three strip controls, a menu strip, a context menu strip and a status strip, each install a new
' ControlRenderer in the constructor. Each exposes Renderer typed as ControlRenderer by shadowing
' the base property, and the getter and setter pass straight through to the base.
Imports System.Windows.Forms

''MenuStrip iTalk

Namespace iTalk
''' <summary>
''' MenuStrip Renderer
''' </summary>
Public Class iTalk_MenuStrip
    Inherits MenuStrip

    Sub New()
        Renderer = New ControlRenderer()
    End Sub

    Public Overloads Property Renderer As ControlRenderer
        Get
            ' CType throws InvalidCastException if the base Renderer was set to another renderer
            ' type, for example through a ToolStrip-typed reference.
            Return CType(MyBase.Renderer, ControlRenderer)
        End Get
        Set(value As ControlRenderer)
            MyBase.Renderer = value
        End Set
    End Property
End Class

''ContexMenuStrip iTalk

''' <summary>
''' ContexMenuStrip Renderer
''' </summary>
Public Class iTalk_ContextMenuStrip
    Inherits ContextMenuStrip

    Sub New()
        Renderer = New ControlRenderer()
    End Sub

    Public Overloads Property Renderer As ControlRenderer
        Get
            Return CType(MyBase.Renderer, ControlRenderer)
        End Get
        Set(value As ControlRenderer)
            MyBase.Renderer = value
        End Set
    End Property
End Class

''StatusStrip iTalk

''' <summary>
''' StatusStrip Renderer
''' </summary>
Public Class iTalk_StatusStrip
    Inherits StatusStrip

    Sub New()
        Renderer = New ControlRenderer()
        ' The status strip also hides its resize grip.
        SizingGrip = False
    End Sub

    Public Overloads Property Renderer As ControlRenderer
        Get
            Return CType(MyBase.Renderer, ControlRenderer)
        End Get
        Set(value As ControlRenderer)
            MyBase.Renderer = value
        End Set
    End Property
End Class
End Namespace
