Imports System.Data.SqlClient

Namespace SQL_Module

    ''' <summary>
    ''' The shared connection, reader, adapter and command that every SQL routine uses. A routine opens
    ''' conn (ConnOpen*), sets SQL1, queues its values with SQL參數 and calls CmdSet_For_dr or
    ''' CmdSet_For_DGV; the caller reads dr or runs da.Fill, then closes conn.
    ''' </summary>
    Public Module SQL_Module
        Public conn As New SqlConnection
        Public dr As SqlDataReader
        Public da As New SqlDataAdapter
        Public cmd As New SqlCommand
        Public SQL1, SQL2, SQL3, SQL4, SQL5, SQL6, SQL7, SQL8, SQL9, SQL10 As String
        ' Built by SQL_連線字串: main, PROJECT-SYS, image catalog, MIVETRO-VALMELOR-MSN, MIVETRO-LINE-AUTO.
        Public ConString, ConString1, ConString2, ConString3, ConString4 As String
        Public AccessConString As String
        Public Access1 As New Jet.JetConnection
        Public Acdr As Jet.JetDataReader
        Private ReadOnly 參數佇列 As New List(Of SqlParameter)

        Public Sub ConnOpen()
            開啟(ConString)
        End Sub

        Public Sub 開啟資料庫()
            ConnOpen()
        End Sub

        Public Sub ConnOpen_工程SQL()
            開啟(ConString1)
        End Sub

        Public Sub ConnOpen_工程圖庫SQL()
            開啟(ConString2)
        End Sub

        Public Sub ConnOpen_管理SQL()
            開啟(ConString3)
        End Sub

        Private Sub 開啟(ByVal 連線字串 As String)
            ' A fresh connection each time: callers close conn when they are done with it.
            conn = New SqlConnection(連線字串)
            conn.Open()
        End Sub

        ''' <summary>
        ''' Queues one parameter for the next CmdSet_For_dr / CmdSet_For_DGV; Nothing is sent as NULL.
        ''' </summary>
        Public Sub SQL參數(ByVal 名稱 As String, ByVal 值 As Object)
            If Not 名稱.StartsWith("@") Then 名稱 = "@" & 名稱
            Dim p As New SqlParameter With {.ParameterName = 名稱}
            p.Value = If(值 Is Nothing, DBNull.Value, 值)
            參數佇列.Add(p)
        End Sub

        Private Sub 建立指令()
            cmd = New SqlCommand(SQL1, conn)
            For Each p As SqlParameter In 參數佇列
                cmd.Parameters.Add(p)
            Next
            參數佇列.Clear()
        End Sub

        Public Sub CmdSet_For_dr()
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            建立指令()
            dr = cmd.ExecuteReader()
        End Sub

        Public Sub CmdSet_For_DGV()
            建立指令()
            da = New SqlDataAdapter(cmd)
        End Sub

        ' Local per-computer data (HabitData.mdb) through the Jet stand-in.
        Public Sub AccesConnOpen()
            Access1 = New Jet.JetConnection(AccessConString)
            Access1.Open()
        End Sub

        Public Sub AccesCmdSet_For_dr()
            Dim 指令 As New Jet.JetCommand(SQL1, Access1)
            Acdr = 指令.ExecuteReader()
        End Sub
    End Module

    ''' <summary>
    ''' UI helpers shared by the screens: the main window's desktop, list font size, progress display and
    ''' the saved row spacing of the lists.
    ''' </summary>
    Public Module MyModule1
        Private 基準字體 As Decimal      ' list font size at the 1366 design width
        Private 上次字體 As Decimal = -1

        ''' <summary>Shows the main window's desktop tiles and notice panel again (the reverse of 虛擬桌面隱藏).</summary>
        Public Sub 虛擬桌面開啟()
            My.Forms.HX_VALMELOR_ERP_SYS.虛擬桌_pl.Visible = True
            My.Forms.HX_VALMELOR_ERP_SYS.桌面通知_pl.Visible = True
        End Sub

        ''' <summary>
        ''' Sets the main window's list font size (字體_NUD) in step with its width against the 1366 design
        ''' width; a size the user picks in 字體_NUD becomes the new base. Screens then apply 字體_NUD.Value.
        ''' </summary>
        Public Sub 清單字體大小調整()
            Dim 主 = My.Forms.HX_VALMELOR_ERP_SYS
            Dim 寬 As Decimal = Math.Max(1, 主.ClientSize.Width)
            If 主.字體_NUD.Value <> 上次字體 Then 基準字體 = If(主.字體_NUD.Value > 0, 主.字體_NUD.Value, 9D) * 1366D / 寬
            Dim 值 As Decimal = Math.Max(1D, Math.Round(基準字體 * 寬 / 1366D))
            主.字體_NUD.Value = Math.Max(主.字體_NUD.Minimum, Math.Min(主.字體_NUD.Maximum, 值))
            上次字體 = 主.字體_NUD.Value
        End Sub

        ''' <summary>One step of the main window's status-bar progress: 最終數 of 資料數.</summary>
        Public Sub 進度條()
            Dim 條 = My.Forms.HX_VALMELOR_ERP_SYS.ToolStripProgressBar1
            最終數 += 1
            If 資料數 > 0 Then 條.Maximum = 資料數
            條.Value = Math.Max(條.Minimum, Math.Min(最終數, 條.Maximum))
            條.GetCurrentParent()?.Refresh()
        End Sub

        ''' <summary>Moves 進度條視窗's bar to 最終數 of 資料數.</summary>
        Public Sub 進度條1()
            Dim 條 = My.Forms.進度條視窗.進度_pb
            If 資料數 > 0 Then 條.Maximum = 資料數
            條.Value = Math.Max(條.Minimum, Math.Min(最終數, 條.Maximum))
            My.Forms.進度條視窗.Refresh()
        End Sub

        ''' <summary>Counts one more record and shows "最終數 / 資料數" in 進度條視窗.</summary>
        Public Sub 計算顯示2()
            最終數 += 1
            My.Forms.進度條視窗.進度_lb.Text = 最終數 & " / " & 資料數
        End Sub

        ''' <summary>Ends the run: resets the counter and closes 進度條視窗.</summary>
        Public Sub 計算顯示3()
            最終數 = 0
            If Application.OpenForms.OfType(Of 進度條視窗)().Any() Then My.Forms.進度條視窗.Close()
        End Sub

        ' Row spacing of a screen's lists, saved per screen (介面) in the local table 介面欄高:
        ' _1.._3 = small/medium/large for the first list (L_1_1..L_3_1), _4.._6 for the second (L_1_2..L_3_2).
        Public Sub 間距設定存檔_1()
            間距設定存檔(1, 1)
        End Sub
        Public Sub 間距設定存檔_2()
            間距設定存檔(1, 2)
        End Sub
        Public Sub 間距設定存檔_3()
            間距設定存檔(1, 3)
        End Sub
        Public Sub 間距設定存檔_4()
            間距設定存檔(2, 1)
        End Sub
        Public Sub 間距設定存檔_5()
            間距設定存檔(2, 2)
        End Sub
        Public Sub 間距設定存檔_6()
            間距設定存檔(2, 3)
        End Sub

        Private Sub 間距設定存檔(ByVal 清單 As Integer, ByVal 間距 As Integer)
            SQL_電腦預設值.SQL_清單欄位查詢()
            Dim 已有 As Boolean = Acdr.Read()
            If 已有 Then
                BBL1 = Acdr("L_1_1").ToString : BBL2 = Acdr("L_2_1").ToString : BBL3 = Acdr("L_3_1").ToString
                BBL4 = Acdr("L_1_2").ToString : BBL5 = Acdr("L_2_2").ToString : BBL6 = Acdr("L_3_2").ToString
            Else
                BBL1 = "True" : BBL2 = "False" : BBL3 = "False"
                BBL4 = "True" : BBL5 = "False" : BBL6 = "False"
            End If
            Access1.Close()
            If 清單 = 1 Then
                BBL1 = (間距 = 1).ToString : BBL2 = (間距 = 2).ToString : BBL3 = (間距 = 3).ToString
            Else
                BBL4 = (間距 = 1).ToString : BBL5 = (間距 = 2).ToString : BBL6 = (間距 = 3).ToString
            End If
            If Not 已有 Then
                SQL_電腦預設值.SQL_清單欄位建檔()
            ElseIf 清單 = 1 Then
                SQL_電腦預設值.SQL_清單欄位修改1_2_3()
            Else
                SQL_電腦預設值.SQL_清單欄位修改4_5_6()
            End If
            Access1.Close()
        End Sub
        ''' <summary>Fills one period's list of a contract's lines (合約報價單, 合約報價單審核, 合約請款單) with its DataSet.</summary>
        Public Sub Set_合約明細(ByVal 清單 As DataGridView, ByVal ds As DataSet)
            清單.DataSource = Nothing
            ds.Clear()
            清單.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            清單.ColumnHeadersHeight = 25
            清單.AllowUserToAddRows = False
            SQL_業務系統管理.SQL_合約明細讀取()
            da.Fill(ds)
            清單.DataSource = ds.Tables(0)
            conn.Close()
            清單.Columns(0).Visible = False
            清單.Columns(1).Visible = False
            清單.Columns(2).FillWeight = 20
            清單.Columns(3).FillWeight = 140
            清單.Columns(4).FillWeight = 20
            清單.Columns(5).FillWeight = 50
            清單.Columns(2).ReadOnly = True
            清單.Columns(5).ReadOnly = True
            清單.Columns(2).DefaultCellStyle.Format = "#,##0"
            清單.Columns(4).DefaultCellStyle.Format = "#,##0.00"
            清單.Columns(5).DefaultCellStyle.Format = "#,##0"
            清單.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            清單.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Sub
        ''' <summary>Starts the translator on 文字 (message "沒有資料" when empty) and 計時, which waits for its files (工程日報表, 工程項目BOM表).</summary>
        Public Sub 開始翻譯(ByVal 文字 As String, ByVal 計時 As Timer)
            If 文字 = "" Then
                MsgBox("沒有資料")
                Exit Sub
            End If
            For Each f In {"ch.txt", "en.txt", "in.txt"}
                If IO.File.Exists(IO.Path.Combine(Application.StartupPath, f)) Then IO.File.Delete(IO.Path.Combine(Application.StartupPath, f))
            Next
            翻譯 = Replace(文字, Chr(13) + Chr(10), " ")
            GOOGLE翻譯.MyModule2.執行翻譯()
            計時.Enabled = True
        End Sub

        ''' <summary>
        ''' The translation in the language ticked (TW Chinese, IN Indonesian, otherwise English), once
        ''' the translator has written its files; a ticked 取消 stops waiting.
        ''' </summary>
        Public Function 讀取翻譯(ByVal 計時 As Timer, ByVal TW As CheckBox, ByVal [IN] As CheckBox, Optional ByVal 取消 As CheckBox = Nothing) As String
            If 取消 IsNot Nothing AndAlso 取消.Checked Then
                計時.Enabled = False
                取消.Checked = False
                Return Nothing
            End If
            Dim fp As String = Application.StartupPath
            If IO.File.Exists(IO.Path.Combine(fp, "ch.txt")) = False Then Return Nothing
            計時.Enabled = False
            Dim 檔 As String = If(TW.Checked, "ch.txt", If([IN].Checked, "in.txt", "en.txt"))
            Using readline As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(IO.Path.Combine(fp, 檔))
                Return readline.ReadLine
            End Using
        End Function
        ''' <summary>
        ''' DataBindingComplete handler of the lists that show pictures: Mono's DataGridView makes no column
        ''' for Byte() (picture) data, where .NET makes a DataGridViewImageColumn. The missing column is
        ''' added at its place in the table, so the screens' Columns(name) and Columns(index) find it.
        ''' </summary>
        Public Sub 補圖片欄(sender As Object, e As EventArgs)
            Dim dgv As DataGridView = CType(sender, DataGridView)
            Dim 表 As DataTable = TryCast(dgv.DataSource, DataTable)
            If 表 Is Nothing Then Exit Sub
            For Each 欄 As DataColumn In 表.Columns
                If 欄.DataType IsNot GetType(Byte()) Then Continue For
                If dgv.Columns.Contains(欄.ColumnName) Then
                    If TypeOf dgv.Columns(欄.ColumnName).CellTemplate IsNot 資料圖片格 Then Continue For
                    dgv.Columns.Remove(欄.ColumnName)
                End If
                Dim 位置 As Integer = 0
                If 欄.Ordinal > 0 AndAlso dgv.Columns.Contains(表.Columns(欄.Ordinal - 1).ColumnName) Then 位置 = dgv.Columns(表.Columns(欄.Ordinal - 1).ColumnName).Index + 1
                dgv.Columns.Insert(位置, New DataGridViewImageColumn With {.Name = 欄.ColumnName, .HeaderText = 欄.ColumnName, .DataPropertyName = 欄.ColumnName, .CellTemplate = New 資料圖片格})
            Next
        End Sub
    End Module

    ''' <summary>
    ''' Cell of the picture columns that 補圖片欄 adds: an empty (DBNull) picture is drawn as none and a
    ''' picture written into the cell is stored as Byte(), as .NET's binding does.
    ''' </summary>
    Public Class 資料圖片格
        Inherits DataGridViewImageCell

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As ComponentModel.TypeConverter, formattedValueTypeConverter As ComponentModel.TypeConverter, context As DataGridViewDataErrorContexts) As Object
            If value Is DBNull.Value Then Return Nothing
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Protected Overrides Function SetValue(rowIndex As Integer, value As Object) As Boolean
            If TypeOf value Is Image Then value = New ImageConverter().ConvertTo(value, GetType(Byte()))
            Return MyBase.SetValue(rowIndex, value)
        End Function
    End Class

End Namespace
