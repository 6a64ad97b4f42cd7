' Stand-in for the Jet OLE DB provider (Mono has no OleDb): a forward-only reader over SQLite rows.
Imports Mono.Data.Sqlite

Namespace Jet
    Public Class JetDataReader
        Private ReadOnly 讀取 As SqliteDataReader
        Private ReadOnly 指令 As SqliteCommand

        Friend Sub New(ByVal reader As SqliteDataReader, ByVal command As SqliteCommand)
            讀取 = reader
            指令 = command
        End Sub

        Public Function Read() As Boolean
            Return 讀取.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return 讀取(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return 讀取(index)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return 讀取.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return 讀取.IsClosed
            End Get
        End Property

        Public Sub Close()
            ' Close also disposes the command behind the reader, while an OleDbDataReader's Close
            ' leaves its command alone.
            If Not 讀取.IsClosed Then 讀取.Close()
            指令.Dispose()
        End Sub
    End Class
End Namespace
