' Stand-in for Microsoft Word (a host program that is not on this machine). Placeholder: being filled.
Namespace Microsoft.Office.Interop.Word
    Public Class Application
    End Class
    Public Class Document
    End Class
    Public Class Table
    End Class
End Namespace
