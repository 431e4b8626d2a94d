' Stands in for CrystalDecisions.Shared of the Crystal Reports runtime: the export settings the program fills.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        Excel = 4
        WordForWindows = 3
        PortableDocFormat = 5
    End Enum

    Public Enum ExportDestinationType
        DiskFile = 1
    End Enum

    ' What ReportDocument.Export writes: the format, and in DestinationOptions a DiskFileDestinationOptions.
    Public Class ExportOptions
        Public Property ExportFormatType As ExportFormatType = ExportFormatType.PortableDocFormat
        Public Property ExportDestinationType As ExportDestinationType = ExportDestinationType.DiskFile
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace
