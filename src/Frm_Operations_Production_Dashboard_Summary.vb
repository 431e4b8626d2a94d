''' <summary>
''' Empty form class with no fields, handlers or logic of its own.
''' </summary>
Public Class Frm_Operations_Production_Dashboard_Summary

End Class
