' Stands in for DevExpress.Data.VirtualServerModeSource, which no registry serves. The program only
' places one on Frm_Accounts_Client_New and binds nothing to it, so it is a plain component.
Imports System.ComponentModel

Namespace DevExpress.Data

    Public Class VirtualServerModeSource
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
