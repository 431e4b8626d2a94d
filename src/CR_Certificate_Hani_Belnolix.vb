' Exposes the embedded layout CR_Certificate_Hani_Belnolix.rpt as a typed Crystal Reports
' ReportClass. The base class finds that layout through the names returned below, and their
' setters discard any assignment.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Public Class CR_Certificate_Hani_Belnolix
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Certificate_Hani_Belnolix.rpt"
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

    ''' <summary>
    ''' Has to equal the name the .rpt is embedded under in the assembly (SyriLix. plus the file
    ''' name), or the layout is not found.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "SyriLix.CR_Certificate_Hani_Belnolix.rpt"
        End Get
        Set(ByVal value As String)
            'Do nothing
        End Set
    End Property

End Class
