' Stand-in for the Jet OLE DB provider (Mono has no OleDb): runs a command on the SQLite file.
Imports Mono.Data.Sqlite

Namespace Jet
    Public Class JetCommand
        Public Property CommandText As String
        Public Property Connection As JetConnection

        Public Sub New(ByVal commandText As String, ByVal connection As JetConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ''' <summary>Runs the statement (a SELECT, INSERT or UPDATE) and returns its reader.</summary>
        Public Function ExecuteReader() As JetDataReader
            If Connection Is Nothing OrElse Connection.連線 Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            If Connection.讀取器 IsNot Nothing Then Connection.讀取器.Close()
            Dim 指令 As New SqliteCommand(CommandText, Connection.連線)
            Connection.讀取器 = New JetDataReader(指令.ExecuteReader(), 指令)
            Return Connection.讀取器
        End Function

        Public Function ExecuteNonQuery() As Integer
            If Connection Is Nothing OrElse Connection.連線 Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Using 指令 As New SqliteCommand(CommandText, Connection.連線)
                Return 指令.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
