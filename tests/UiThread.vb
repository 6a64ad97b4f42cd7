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
End Module
