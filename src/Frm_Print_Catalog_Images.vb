''' <summary>
''' On load it fills the catalog table of DataSet3 through its adapter, then renders the report
''' viewer.
''' </summary>
Public Class Frm_Print_Catalog_Images


    Private Sub Frm_Print_Catalog_Images_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.GetCatalogDataTableAdapter.Fill(Me.DataSet3.GetCatalogData)

        Me.ReportViewer1.RefreshReport()

    End Sub
End Class
