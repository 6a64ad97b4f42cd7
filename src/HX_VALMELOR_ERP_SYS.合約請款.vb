Imports System.Data.SqlClient
Imports System.Data
Imports System.ComponentModel
Imports System.Management


Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

#Region "合約請款"

    ''' <summary>
    ''' Each call binds a new DataSet, so rows from an earlier refresh never carry over. Set_合約未請款2
    ''' and 1 follow the same steps.
    ''' </summary>
    Private Sub Set_合約未請款3()
        ' Tables(0) below is the table Fill builds from the query's first result set. A query that
        ' matches no rows still yields that table, with its columns and zero rows, so the grid
        ' shows only headers.
        Dim ds3 As New DataSet

        合約請款3_dgv.DataSource = Nothing
        ds3.Clear()
        合約請款3_dgv.AllowUserToAddRows = False
        ' The query must return at least four columns. The weights and the language switch below
        ' index columns 0 to 3, and a shorter result makes Columns(3) throw.
        SQL_合約未請款3()
        ' Fill runs on the shared da, so nothing that reuses da may run between the SQL_ call and
        ' this line, or this grid gets another query's rows.
        da.Fill(ds3)
        合約請款3_dgv.DataSource = ds3.Tables(0)
        ' The filled table is disconnected, so the grid keeps its rows after the connection
        ' closes.
        conn.Close()
        合約請款3_dgv.Columns(0).FillWeight = 70
        合約請款3_dgv.Columns(1).FillWeight = 45
        合約請款3_dgv.Columns(2).FillWeight = 120
        合約請款3_dgv.Columns(3).FillWeight = 120

        ' Columns 2 and 3 are alternatives. Only the exact value "繁體中文" shows column 2; any other
        ' value, including an empty one, shows column 3.
        If 系統語言 = "繁體中文" Then
            合約請款3_dgv.Columns(2).Visible = True
            合約請款3_dgv.Columns(3).Visible = False
        Else
            合約請款3_dgv.Columns(2).Visible = False
            合約請款3_dgv.Columns(3).Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Fills 合約請款2_dgv the same way Set_合約未請款3 fills its grid; only the SQL_ call and the grid
    ''' differ. A change to the layout or the language rule has to be made in all three methods to
    ''' keep the grids alike.
    ''' </summary>
    Private Sub Set_合約未請款2()
        Dim ds3 As New DataSet

        合約請款2_dgv.DataSource = Nothing
        ds3.Clear()
        合約請款2_dgv.AllowUserToAddRows = False
        ' The query SQL_合約未請款2 leaves in da needs at least four columns, with columns 2 and 3 as
        ' the language pair.
        SQL_合約未請款2()
        da.Fill(ds3)
        合約請款2_dgv.DataSource = ds3.Tables(0)
        ' Fill closes a connection it opened itself but leaves an already open one open, so this
        ' Close is what releases conn when it was open before Fill. If Fill throws, control leaves
        ' before this line.
        conn.Close()
        合約請款2_dgv.Columns(0).FillWeight = 70
        合約請款2_dgv.Columns(1).FillWeight = 45
        合約請款2_dgv.Columns(2).FillWeight = 120
        合約請款2_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            合約請款2_dgv.Columns(2).Visible = True
            合約請款2_dgv.Columns(3).Visible = False
        Else
            合約請款2_dgv.Columns(2).Visible = False
            合約請款2_dgv.Columns(3).Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same steps again for 合約請款1_dgv; only the SQL_ call and the grid differ from the other two
    ''' contract methods.
    ''' </summary>
    Private Sub Set_合約未請款1()
        Dim ds3 As New DataSet

        合約請款1_dgv.DataSource = Nothing
        ds3.Clear()
        合約請款1_dgv.AllowUserToAddRows = False
        SQL_合約未請款1()
        da.Fill(ds3)
        合約請款1_dgv.DataSource = ds3.Tables(0)
        ' With one of columns 2 and 3 hidden, the shown weights are 70, 45 and 120. In fill mode,
        ' the wide column takes 120 of 235 parts, about half the grid width.
        conn.Close()
        合約請款1_dgv.Columns(0).FillWeight = 70
        合約請款1_dgv.Columns(1).FillWeight = 45
        合約請款1_dgv.Columns(2).FillWeight = 120
        合約請款1_dgv.Columns(3).FillWeight = 120

        If 系統語言 = "繁體中文" Then

            合約請款1_dgv.Columns(2).Visible = True
            合約請款1_dgv.Columns(3).Visible = False
        Else
            合約請款1_dgv.Columns(2).Visible = False
            合約請款1_dgv.Columns(3).Visible = True
        End If
    End Sub

#End Region

#Region "聯絡函"
    ''' <summary>
    ''' Same steps as the contract grids, but with no language switch, so all three weighted columns
    ''' stay visible.
    ''' </summary>
    Private Sub Set_部門聯絡函_未驗收()
        ' The query must return at least three columns. The weights 50, 60 and 120 add to 230, so
        ' in fill mode column 2 takes about 52 percent of the width.
        Dim ds15 As New DataSet
        聯絡函_未驗收_dgv.DataSource = Nothing
        ds15.Clear()
        聯絡函_未驗收_dgv.AllowUserToAddRows = False

        ' The four 聯絡函 methods differ only in this SQL_ call, their local DataSet and their grid.
        ' Fill runs whatever this call leaves in da.
        SQL_未驗收_聯絡函()
        da.Fill(ds15)
        聯絡函_未驗收_dgv.DataSource = ds15.Tables(0)
        conn.Close()
        聯絡函_未驗收_dgv.Columns(0).FillWeight = 50
        聯絡函_未驗收_dgv.Columns(1).FillWeight = 60
        聯絡函_未驗收_dgv.Columns(2).FillWeight = 120
    End Sub


    Private Sub Set_部門聯絡函_未執行()
        Dim ds13 As New DataSet
        聯絡函_未執行_dgv.DataSource = Nothing
        ds13.Clear()
        聯絡函_未執行_dgv.AllowUserToAddRows = False

        ' As in the other 聯絡函 methods, the query needs at least three columns for the weights
        ' below.
        SQL_未執行_聯絡函()
        da.Fill(ds13)
        聯絡函_未執行_dgv.DataSource = ds13.Tables(0)
        conn.Close()
        聯絡函_未執行_dgv.Columns(0).FillWeight = 50
        聯絡函_未執行_dgv.Columns(1).FillWeight = 60
        聯絡函_未執行_dgv.Columns(2).FillWeight = 120
    End Sub

    Private Sub Set_部門聯絡函_未收()
        Dim ds14 As New DataSet
        聯絡函_未收_dgv.DataSource = Nothing
        ds14.Clear()
        聯絡函_未收_dgv.AllowUserToAddRows = False

        ' Needs at least three result columns, like the other 聯絡函 grids.
        SQL_未收_聯絡函()
        da.Fill(ds14)
        聯絡函_未收_dgv.DataSource = ds14.Tables(0)
        conn.Close()
        聯絡函_未收_dgv.Columns(0).FillWeight = 50
        聯絡函_未收_dgv.Columns(1).FillWeight = 60
        聯絡函_未收_dgv.Columns(2).FillWeight = 120
    End Sub

    Private Sub Set_部門聯絡函_未審()
        Dim ds12 As New DataSet
        聯絡函_未審_dgv.DataSource = Nothing
        ds12.Clear()
        聯絡函_未審_dgv.AllowUserToAddRows = False

        ' Needs at least three result columns, like the other 聯絡函 grids.
        SQL_未審_聯絡函()
        da.Fill(ds12)
        聯絡函_未審_dgv.DataSource = ds12.Tables(0)
        conn.Close()
        聯絡函_未審_dgv.Columns(0).FillWeight = 50
        聯絡函_未審_dgv.Columns(1).FillWeight = 60
        聯絡函_未審_dgv.Columns(2).FillWeight = 120
    End Sub

#End Region

#Region "採購核准"
    ''' <summary>
    ''' The two 採購核准 grids have no language switch and need at least three columns. The weights 80,
    ''' 45 and 100 add to 225, so column 2 takes about 44 percent in fill mode.
    ''' </summary>
    Private Sub Set_採購核准11()
        Dim ds11 As New DataSet

        採購核准11_dgv.DataSource = Nothing
        ds11.Clear()
        採購核准11_dgv.AllowUserToAddRows = False
        SQL_採購核准11()
        da.Fill(ds11)
        採購核准11_dgv.DataSource = ds11.Tables(0)
        conn.Close()
        採購核准11_dgv.Columns(0).FillWeight = 80
        採購核准11_dgv.Columns(1).FillWeight = 45
        採購核准11_dgv.Columns(2).FillWeight = 100
    End Sub

    Private Sub Set_採購核准12()
        Dim ds9 As New DataSet

        採購核准12_dgv.DataSource = Nothing
        ds9.Clear()
        採購核准12_dgv.AllowUserToAddRows = False
        ' Only this call and the target grid differ from Set_採購核准11.
        SQL_採購核准12()
        da.Fill(ds9)
        採購核准12_dgv.DataSource = ds9.Tables(0)
        conn.Close()
        採購核准12_dgv.Columns(0).FillWeight = 80
        採購核准12_dgv.Columns(1).FillWeight = 45
        採購核准12_dgv.Columns(2).FillWeight = 100
    End Sub
#End Region

#Region "詢價單"
    Private Sub Set_詢價單1()
        Dim ds3 As New DataSet

        詢價單_dgv.DataSource = Nothing
        ds3.Clear()
        詢價單_dgv.AllowUserToAddRows = False

        ' The result must have at least five columns, since columns 3 and 4 are weighted and
        ' switched by language. With one hidden, the shown weights 70, 45, 60 and 120 give the
        ' wide column about 41 percent.
        SQL_採購單單數()
        da.Fill(ds3)
        詢價單_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        詢價單_dgv.Columns(0).FillWeight = 70
        詢價單_dgv.Columns(1).FillWeight = 45
        詢價單_dgv.Columns(2).FillWeight = 60

        詢價單_dgv.Columns(3).FillWeight = 120
        詢價單_dgv.Columns(4).FillWeight = 120

        ' Here the language pair is columns 3 and 4, not 2 and 3.
        If 系統語言 = "繁體中文" Then
            詢價單_dgv.Columns(3).Visible = True
            詢價單_dgv.Columns(4).Visible = False
        Else
            詢價單_dgv.Columns(3).Visible = False
            詢價單_dgv.Columns(4).Visible = True
        End If
    End Sub
#End Region

#Region "請購單"
    ''' <summary>
    ''' Same layout as Set_詢價單1: at least five columns, with columns 3 and 4 as the language pair.
    ''' </summary>
    Private Sub Set_請購單()
        Dim ds As New DataSet

        請購單_dgv.DataSource = Nothing
        ds.Clear()
        請購單_dgv.AllowUserToAddRows = False
        SQL_請購單申請未核准單數()
        da.Fill(ds)
        請購單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        請購單_dgv.Columns(0).FillWeight = 70
        請購單_dgv.Columns(1).FillWeight = 45
        請購單_dgv.Columns(2).FillWeight = 60
        請購單_dgv.Columns(3).FillWeight = 120
        請購單_dgv.Columns(4).FillWeight = 120

        If 系統語言 = "繁體中文" Then
            請購單_dgv.Columns(3).Visible = True
            請購單_dgv.Columns(4).Visible = False
        Else
            請購單_dgv.Columns(3).Visible = False
            請購單_dgv.Columns(4).Visible = True
        End If

    End Sub

#End Region

#Region "語言"
    ''' <summary>
    ''' ds4 is not declared here, so it keeps its table between calls. No weights or visibility are
    ''' set, so the columns keep the grid's own sizing, and EnableResizing lets the user drag the
    ''' 25-pixel header row.
    ''' </summary>
    Private Sub Set_語言()
        語言_dgv.DataSource = Nothing
        ' ds4 is reused across calls, and Fill adds rows to a table that already exists, so
        ' without this Clear every refresh would repeat the language rows.
        ds4.Clear()
        語言_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        語言_dgv.ColumnHeadersHeight = 25
        語言_dgv.AllowUserToAddRows = False

        SQL_系統語言導入()


        ' Clear kept Tables(0) and its columns, so Fill loads the new rows into that same table.
        ' Any column the query returns that the table lacks is added, since Fill's default schema
        ' action is Add.
        da.Fill(ds4)
        語言_dgv.DataSource = ds4.Tables(0)
        ' The rows stay in ds4 after the connection closes, and the grid reads them from there.
        conn.Close()
    End Sub
#End Region


End Class
