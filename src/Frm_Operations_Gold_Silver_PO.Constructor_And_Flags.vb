' Declares the form's state flags (a string transaction flag starting at "0" and two Booleans
' starting False) and builds the form's controls when it is constructed.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports DevExpress.XtraBars.Bars
Imports System.Drawing.Imaging


Partial Public Class Frm_Operations_Gold_Silver_PO
    Private Transaction_Failed As String = "0"
    Public isDragging As Boolean = False
    Public isCropMode As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
