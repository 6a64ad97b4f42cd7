' Stand-in for Microsoft Word (a host program that is not on this machine): the types that 開發模板庫's fields name; nothing calls into them.
Namespace Microsoft.Office.Interop.Word

    Public Class Application
    End Class

    Public Class Document
    End Class

    Public Class Table
    End Class

End Namespace
