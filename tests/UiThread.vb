Imports System.Threading
Imports System.Collections.Concurrent

''' <summary>
''' Runs test code on one UI thread, as the program runs its forms (My.Forms default instances belong to a thread).
''' </summary>
Friend Module UiThread
    Private ReadOnly 佇列 As New BlockingCollection(Of Action)
    Private 執行緒 As Thread

    Friend Sub Run(ByVal 動作 As Action)
        SyncLock 佇列
            If 執行緒 Is Nothing Then
                執行緒 = New Thread(Sub()
                                     For Each a In 佇列.GetConsumingEnumerable()
                                         a()
                                     Next
                                 End Sub)
                執行緒.SetApartmentState(ApartmentState.STA)
                執行緒.IsBackground = True
                執行緒.Start()
            End If
        End SyncLock
        Dim 錯誤 As Exception = Nothing
        Using 完成 As New ManualResetEventSlim
            佇列.Add(Sub()
                       Try
                           動作()
                       Catch ex As Exception
                           錯誤 = ex
                       Finally
                           完成.Set()
                       End Try
                   End Sub)
            完成.Wait()
        End Using
        If 錯誤 IsNot Nothing Then Throw New Exception(錯誤.ToString(), 錯誤)
    End Sub

    ''' <summary>Lets the form paint and run its pending events.</summary>
    Friend Sub 處理訊息(Optional ByVal 毫秒 As Integer = 200)
        Dim 結束 = DateTime.Now.AddMilliseconds(毫秒)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < 結束
    End Sub

    ''' <summary>
    ''' Runs an action that may show message boxes (MsgBox), answers each with 回答 (OK unless given) and returns the text
    ''' (Nothing when no box was shown).
    ''' </summary>
    Friend Function 取訊息(ByVal 動作 As Action, Optional ByVal 回答 As DialogResult = DialogResult.OK) As String
        Dim 訊息 As String = Nothing
        Dim 計時 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If f.GetType().Name = "MessageBoxForm" Then
                                        Dim 欄 = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        訊息 = If(欄 Is Nothing, f.Text, CStr(欄.GetValue(f)))
                                        f.DialogResult = 回答
                                        Exit For
                                    End If
                                Next
                            End Sub
        計時.Start()
        Try
            動作()
        Finally
            計時.Stop()
        End Try
        Return 訊息
    End Function

    ''' <summary>Runs a user action; any unhandled exception of the UI loop fails the test; returns the message shown.</summary>
    Friend Function 執行(ByVal 動作 As Action) As String
        Dim 錯 As Exception = Nothing
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) If 錯 Is Nothing AndAlso Not TypeOf e.Exception Is ObjectDisposedException Then 錯 = e.Exception
        AddHandler Application.ThreadException, h
        Try
            Dim m = 取訊息(動作)
            處理訊息(100)
            If 錯 IsNot Nothing Then Throw New Exception("UI exception", 錯)
            Return m
        Finally
            RemoveHandler Application.ThreadException, h
        End Try
    End Function

    ''' <summary>Clicks the first row of 清單 whose column 欄 shows 值, as a user does.</summary>
    Friend Sub 點列(ByVal 清單 As DataGridView, ByVal 欄 As Integer, ByVal 值 As String)
        For Each 列 As DataGridViewRow In 清單.Rows
            If 列.Cells(欄).Value.ToString = 值 Then
                點格(清單, 欄, 列.Index)
                Return
            End If
        Next
        Throw New Exception(值 & " not listed in " & 清單.Name)
    End Sub

    ''' <summary>Clicks cell (欄, 列) of 表 as the user does: it becomes the current cell (when shown) and the grid's 方法 handlers run.</summary>
    Friend Sub 點格(ByVal 表 As DataGridView, ByVal 欄 As Integer, ByVal 列 As Integer, Optional ByVal 方法 As String = "OnCellClick")
        If 表.Columns(欄).Visible AndAlso 表.Rows(列).Visible Then 表.CurrentCell = 表.Rows(列).Cells(欄)
        GetType(DataGridView).GetMethod(方法, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(表, {New DataGridViewCellEventArgs(欄, 列)})
        處理訊息(50)
    End Sub

    ''' <summary>The index of the first row of 表 whose column 欄 shows 值, or -1.</summary>
    Friend Function 列(ByVal 表 As DataGridView, ByVal 欄 As String, ByVal 值 As String) As Integer
        For i = 0 To 表.Rows.Count - 1
            If 表.Rows(i).Cells(欄).Value.ToString = 值 Then Return i
        Next
        Return -1
    End Function

    ''' <summary>The first column of every row of 清單, joined with commas.</summary>
    Friend Function 列出(ByVal 清單 As DataGridView) As String
        Return String.Join(",", 清單.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
    End Function
End Module
