' Stand-in for Microsoft Excel (a host program that is not on this machine). Placeholder: being filled.
Namespace Microsoft.Office.Interop.Excel
    Public Class Application
    End Class
    Public Class Workbook
    End Class
    Public Class Worksheet
    End Class
End Namespace
