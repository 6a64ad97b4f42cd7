' Stand-in for the DotNetBarcode library (not served by any registry). Placeholder: being filled.
Namespace System
    Public Class DotNetBarcode
    End Class
End Namespace
