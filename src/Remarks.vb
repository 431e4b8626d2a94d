' Defines a simple class whose only data is a list of remark strings held in one public property.
Imports DevExpress.CodeParser
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DevExpress.Pdf.Native.BouncyCastle.Pkcs
Imports System.Data.SqlClient
Imports System.Reflection.Emit
Imports CrystalDecisions.Shared.Json.JsonDotNet


Public Class Remarks
    ''' <summary>
    ''' Starts as Nothing, so callers must assign a list before adding remarks.
    ''' </summary>
    Public Property remarks As List(Of String)
End Class
