' Lets code instantiate one compiled report directly; each overridden property returns a literal,
' and since the setters are empty, assigning to them has no effect.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Public Class CR_Production_Order_A4
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Production_Order_A4.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Holds the ResourceName with its root namespace prefix, matching how the .rpt is
            ' named as an embedded resource.
            Return "SyriLix.CR_Production_Order_A4.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

End Class
