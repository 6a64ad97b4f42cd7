' Reloads the contract list grid for the billing form. Set_合約清單 detaches the grid, clears the
' shared ds6, copies the chosen contract number and period into PA46/PA47, calls SQL_合約清單_請款用,
' fills ds6 through da, rebinds the grid and closes conn. It then hides columns 1–23 and 25–30 and
' sizes the rest.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Management
Partial Public Class 合約請款單
    Inherits System.Windows.Forms.Form

    Private Sub Set_合約清單()
        合約_dgv.DataSource = Nothing
        ' Clearing first keeps rows from earlier calls from piling up, since Fill appends to the
        ' same table.
        ds6.Clear()
        合約_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        合約_dgv.ColumnHeadersHeight = 25
        合約_dgv.AllowUserToAddRows = False
        ' Both values are set before the query routine runs.
        PA46 = 合約編號1_cb.Text
        PA47 = 工程期1_ch.Text
        SQL_合約清單_請款用()
        ' Fill uses da as left by the preceding call, so that call must come first.
        da.Fill(ds6)
        合約_dgv.DataSource = ds6.Tables(0)
        ' The columns below need only the bound table.
        conn.Close()
        合約_dgv.Columns(0).FillWeight = 160
        合約_dgv.Columns(1).Visible = False
        合約_dgv.Columns(2).Visible = False
        合約_dgv.Columns(3).Visible = False
        合約_dgv.Columns(4).Visible = False
        合約_dgv.Columns(5).Visible = False
        合約_dgv.Columns(6).Visible = False
        合約_dgv.Columns(7).Visible = False
        合約_dgv.Columns(8).Visible = False
        合約_dgv.Columns(9).Visible = False
        合約_dgv.Columns(10).Visible = False
        合約_dgv.Columns(11).Visible = False
        合約_dgv.Columns(12).Visible = False
        合約_dgv.Columns(13).Visible = False
        合約_dgv.Columns(14).Visible = False
        合約_dgv.Columns(15).Visible = False
        合約_dgv.Columns(16).Visible = False
        合約_dgv.Columns(17).Visible = False
        合約_dgv.Columns(18).Visible = False
        合約_dgv.Columns(19).Visible = False
        合約_dgv.Columns(20).Visible = False
        合約_dgv.Columns(21).Visible = False
        合約_dgv.Columns(22).Visible = False
        合約_dgv.Columns(23).Visible = False
        合約_dgv.Columns(24).FillWeight = 100
        合約_dgv.Columns(25).Visible = False
        合約_dgv.Columns(26).Visible = False
        合約_dgv.Columns(27).Visible = False
        合約_dgv.Columns(28).Visible = False
        合約_dgv.Columns(29).Visible = False
        合約_dgv.Columns(30).Visible = False
        合約_dgv.Columns("工程名稱_中").FillWeight = 300
        ' The 放大 flag decides whether the widest column, 工程名稱_中, is shown.
        If 放大 = True Then
            合約_dgv.Columns("工程名稱_中").Visible = True
        Else
            合約_dgv.Columns("工程名稱_中").Visible = False
        End If
        合約_dgv.PerformLayout()
    End Sub
End Class
