' Shows the company's organisation as four TreeViews: by department, 處, 課 and 組. Each tree has a
' company root, one child per unit, and that unit's staff names in red beneath it. Data comes
' through SQL_人事系統管理 methods that share module state. PA carries a unit name into each staff
' query, results arrive through the shared dr or da, and conn is closed after each read. Selecting
' a staff node stores the name in PA47, refills 主管_dgv through Set_清單1, then copies PA46 into
' 級別_tb.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class 公司組織結構
    ''' <summary>
    ''' Rebinds 主管_dgv to the result of the supervisor query. Callers set PA47 just before calling.
    ''' A new DataSet is made on each call, so no rows from an earlier selection survive.
    ''' </summary>
    Private Sub Set_清單1()

        Dim ds As DataSet = New DataSet

        'datagridview清除資料
        主管_dgv.DataSource = Nothing
        'dataset清除資料
        ds.Clear()
        '自動調整高度
        主管_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主管_dgv.ColumnHeadersHeight = 25
        主管_dgv.AllowUserToAddRows = False
        主管_dgv.RowTemplate.Height = 45

        ' This query method prepares the shared adapter da that the next line fills.
        SQL_人事系統管理.SQL_系統組織結構圖_單位主管1()
        da.Fill(ds)

        主管_dgv.DataSource = ds.Tables(0)
        ' Closing conn here frees it for the next query. The column weights set below assume the
        ' result has at least three columns. Weights of 100, 50 and 150 split the fill width in
        ' the ratio 2:1:3.
        conn.Close()

        ''欄位設定
        主管_dgv.Columns(0).FillWeight = 100
        主管_dgv.Columns(1).FillWeight = 50
        主管_dgv.Columns(2).FillWeight = 150

    End Sub



    ''' <summary>
    ''' Builds all four trees with the same two-pass pattern. The first pass adds one node per unit
    ''' under the root. The second pass adds each unit's staff under it.
    ''' </summary>
    Private Sub 公司組織結構_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = HX_VALMELOR_ERP_SYS    '放到功能區關鍵

        Me.WindowState = FormWindowState.Maximized '全螢幕
        Me.AutoScroll = True  '卷軸出現
        If 組織圖_tv.Nodes.Count > 0 Then Return ' Mono runs Load again once MdiParent is set: the trees are filled once

        組織圖_tv.Nodes.Add("MIVETRO / VALMELOR LTD. C.")

        ' i is reused by all four unit loops.
        Dim i As Integer

        SQL_人事系統管理.SQL_系統組織結構圖_部門()
        While dr.Read
            組織圖_tv.Nodes(0).Nodes.Add(dr("部門"))
        End While
        conn.Close()

        ' Each unit's own text is passed through PA, so PA must be assigned before the staff query
        ' is called.
        For i = 0 To 組織圖_tv.Nodes(0).Nodes.Count - 1
            PA = 組織圖_tv.Nodes(0).Nodes(i).Text
            SQL_人事系統管理.SQL_系統組織結構圖_部門_人員()
            Dim ii As Integer
            ii = 0
            ' ii counts the names added under unit i, so Nodes(ii) is the node just added. For
            ' example, the third name gets ii = 2 and is coloured red.
            While dr.Read

                組織圖_tv.Nodes(0).Nodes(i).Nodes.Add(dr("姓名"))
                組織圖_tv.Nodes(0).Nodes(i).Nodes(ii).ForeColor = Color.Red

                ii = ii + 1

            End While
            ' Closed per unit, because the next iteration's query supplies a new dr.
            conn.Close()
        Next
        組織圖_tv.ExpandAll()

        組織圖1_tv.Nodes.Add("MIVETRO / VALMELOR LTD. C.")

        ' Same pattern for the 處 tree, reading unit names from column 處.
        SQL_人事系統管理.SQL_系統組織結構圖_處別1()
        While dr.Read
            組織圖1_tv.Nodes(0).Nodes.Add(dr("處"))
        End While
        conn.Close()
        For i = 0 To 組織圖1_tv.Nodes(0).Nodes.Count - 1
            PA = 組織圖1_tv.Nodes(0).Nodes(i).Text
            SQL_人事系統管理.SQL_系統組織結構圖_處別_人員()
            Dim ii As Integer
            ii = 0
            While dr.Read
                組織圖1_tv.Nodes(0).Nodes(i).Nodes.Add(dr("姓名"))
                組織圖1_tv.Nodes(0).Nodes(i).Nodes(ii).ForeColor = Color.Red
                ii = ii + 1
            End While
            conn.Close()
        Next
        組織圖1_tv.ExpandAll()

        組織圖2_tv.Nodes.Add("MIVETRO / VALMELOR LTD. C.")

        ' Same pattern for the 課 tree, reading unit names from column 課.
        SQL_人事系統管理.SQL_系統組織結構圖_課別1()
        While dr.Read
            組織圖2_tv.Nodes(0).Nodes.Add(dr("課"))
        End While
        conn.Close()
        For i = 0 To 組織圖2_tv.Nodes(0).Nodes.Count - 1
            PA = 組織圖2_tv.Nodes(0).Nodes(i).Text
            SQL_人事系統管理.SQL_系統組織結構圖_課別_人員()
            Dim ii As Integer
            ii = 0
            While dr.Read
                組織圖2_tv.Nodes(0).Nodes(i).Nodes.Add(dr("姓名"))
                組織圖2_tv.Nodes(0).Nodes(i).Nodes(ii).ForeColor = Color.Red
                ii = ii + 1
            End While
            conn.Close()
        Next
        組織圖2_tv.ExpandAll()

        組織圖3_tv.Nodes.Add("MIVETRO / VALMELOR LTD. C.")

        ' Same pattern for the 組 tree, reading unit names from column 組.
        SQL_人事系統管理.SQL_系統組織結構圖_組別1()
        While dr.Read
            組織圖3_tv.Nodes(0).Nodes.Add(dr("組"))
        End While
        conn.Close()
        For i = 0 To 組織圖3_tv.Nodes(0).Nodes.Count - 1
            PA = 組織圖3_tv.Nodes(0).Nodes(i).Text
            SQL_人事系統管理.SQL_系統組織結構圖_組別_人員()
            Dim ii As Integer
            ii = 0
            While dr.Read
                組織圖3_tv.Nodes(0).Nodes(i).Nodes.Add(dr("姓名"))
                組織圖3_tv.Nodes(0).Nodes(i).Nodes(ii).ForeColor = Color.Red
                ii = ii + 1

            End While
            conn.Close()
        Next
        組織圖3_tv.ExpandAll()

    End Sub


    Private Sub 公司組織結構_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        SQL_Module.MyModule1.虛擬桌面開啟()
    End Sub

    Private Sub 組織圖_tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles 組織圖_tv.AfterSelect
        Dim str2 As String
        ' Mid is 1-based, so this reads the 5th character of the node text. Department nodes are
        ' told apart by 部 there; the top company node is handled the same way. Any other text,
        ' including text shorter than 5 characters (Mid then returns ""), is handled as a staff name.
        str2 = Mid(e.Node.Text, 5, 1)
        ' Forcing the unit marker makes a click on the company root clear the fields, just like a
        ' click on a unit.
        If e.Node.Parent Is Nothing Then str2 = "部"

        Select Case str2
            Case "部"
                人員_tb.Text = ""
                級別_tb.Text = ""
                主管_dgv.DataSource = Nothing
            Case Else
                人員_tb.Text = e.Node.Text
                PA47 = 人員_tb.Text
                ' PA46 is read only after Set_清單1 has run its query.
                Set_清單1()
                級別_tb.Text = PA46

        End Select

    End Sub

    Private Sub 組織圖1_tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles 組織圖1_tv.AfterSelect
        Dim str2 As String
        ' Same test as the department tree, but on the 6th character and 處. Text of five
        ' characters or fewer yields "" and is taken as a staff name.
        str2 = Mid(e.Node.Text, 6, 1)
        If e.Node.Parent Is Nothing Then str2 = "處"

        Select Case str2
            Case "處"
                人員_tb.Text = ""
                級別_tb.Text = ""
                主管_dgv.DataSource = Nothing
            Case Else
                人員_tb.Text = e.Node.Text
                PA47 = 人員_tb.Text
                Set_清單1()
                級別_tb.Text = PA46

        End Select

    End Sub

    Private Sub 組織圖2_tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles 組織圖2_tv.AfterSelect
        Dim str2 As String
        ' Checks the 7th character for 課.
        str2 = Mid(e.Node.Text, 7, 1)
        If e.Node.Parent Is Nothing Then str2 = "課"

        Select Case str2
            Case "課"
                人員_tb.Text = ""
                級別_tb.Text = ""
                主管_dgv.DataSource = Nothing
            Case Else
                人員_tb.Text = e.Node.Text
                PA47 = 人員_tb.Text
                Set_清單1()
                級別_tb.Text = PA46

        End Select

    End Sub

    Private Sub 組織圖3_tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles 組織圖3_tv.AfterSelect
        Dim str2 As String
        ' Checks the 8th character for 組.
        str2 = Mid(e.Node.Text, 8, 1)
        If e.Node.Parent Is Nothing Then str2 = "組"

        Select Case str2
            Case "組"
                人員_tb.Text = ""
                級別_tb.Text = ""
                主管_dgv.DataSource = Nothing
            Case Else
                人員_tb.Text = e.Node.Text
                PA47 = 人員_tb.Text
                Set_清單1()
                級別_tb.Text = PA46

        End Select

    End Sub



End Class
