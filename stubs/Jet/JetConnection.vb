' Stand-in for the Jet OLE DB provider (Mono has no OleDb): keeps the Access file as a SQLite file.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Jet
    ''' <summary>
    ''' Takes an Access connection string (Provider=Microsoft.Jet.OLEDB.4.0;Data Source=...mdb;...) and
    ''' opens the file named by Data Source as SQLite. A new file gets the local schema from
    ''' Database/&lt;file name&gt;.sql beside the program.
    ''' </summary>
    Public Class JetConnection
        Public Property ConnectionString As String
        Friend 連線 As SqliteConnection
        Friend 讀取器 As JetDataReader

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property DataSource As String
            Get
                For Each 段 As String In If(ConnectionString, "").Split(";"c)
                    Dim i As Integer = 段.IndexOf("="c)
                    If i > 0 AndAlso 段.Substring(0, i).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Return 段.Substring(i + 1).Trim()
                    End If
                Next
                Return ""
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If 連線 Is Nothing Then Return ConnectionState.Closed
                Return 連線.State
            End Get
        End Property

        Public Sub Open()
            Dim 檔案 As String = DataSource
            If 檔案 = "" Then Throw New InvalidOperationException("Data Source is not set.")
            Dim 新檔 As Boolean = Not File.Exists(檔案) OrElse New FileInfo(檔案).Length = 0
            連線 = New SqliteConnection("Data Source=" & 檔案 & ";Version=3")
            連線.Open()
            If 新檔 Then 建立結構(Path.GetFileNameWithoutExtension(檔案))
        End Sub

        Private Sub 建立結構(ByVal 名稱 As String)
            Dim 腳本 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", 名稱 & ".sql")
            If Not File.Exists(腳本) Then Throw New FileNotFoundException("Schema script not found.", 腳本)
            Using 指令 As New SqliteCommand(File.ReadAllText(腳本), 連線)
                指令.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If 讀取器 IsNot Nothing Then 讀取器.Close()
            讀取器 = Nothing
            If 連線 IsNot Nothing Then 連線.Close() : 連線.Dispose()
            連線 = Nothing
        End Sub
    End Class
End Namespace
