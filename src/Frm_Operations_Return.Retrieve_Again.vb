' Handles Button1 clicks on the return-operations form by calling three loaders in a fixed order:
' order charge details, order return details, then the return sum.
Imports System.Data.OleDb
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports RestSharp
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Math


Partial Public Class Frm_Operations_Return
    Inherits System.Windows.Forms.Form

#Region "New way to return ingused"

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        load_Order_Charge_Details()
        load_Order_Return_Details()
        ' Called last, so it runs only after both detail loaders have returned.
        Load_Return_Sum()
    End Sub

#End Region

End Class
