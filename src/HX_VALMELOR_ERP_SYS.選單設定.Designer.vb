Partial Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ds4 = New DataSet
        對話框 = New String(22) {}
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.合約報價單_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約報價單_tsm.Text = "合約報價單"
        '
        '合約報價單審核_tsm
        '
        Me.合約報價單審核_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約報價單審核_tsm.Image = My.Resources.Resources.check
        Me.合約報價單審核_tsm.Name = "合約報價單審核_tsm"
        Me.合約報價單審核_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約報價單審核_tsm.Text = "合約報價單審核"
        '
        '合約本文_tsm
        '
        Me.合約本文_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約本文_tsm.Image = My.Resources.Resources.Book
        Me.合約本文_tsm.Name = "合約本文_tsm"
        Me.合約本文_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約本文_tsm.Text = "合約本文"
        '
        '附錄合約_tsm
        '
        Me.附錄合約_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.附錄合約_tsm.Image = My.Resources.Resources.Book
        Me.附錄合約_tsm.Name = "附錄合約_tsm"
        Me.附錄合約_tsm.Size = New System.Drawing.Size(173, 22)
        Me.附錄合約_tsm.Text = "附錄合約"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(170, 6)
        '
        '合約請款單_tsm
        '
        Me.合約請款單_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約請款單_tsm.Image = My.Resources.Resources.Payment
        Me.合約請款單_tsm.Name = "合約請款單_tsm"
        Me.合約請款單_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約請款單_tsm.Text = "合約請款單"
        '
        '合約請款控制表_tsm
        '
        Me.合約請款控制表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約請款控制表_tsm.Image = My.Resources.Resources.Money2
        Me.合約請款控制表_tsm.Name = "合約請款控制表_tsm"
        Me.合約請款控制表_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約請款控制表_tsm.Text = "合約請款控制表"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(170, 6)
        '
        '合約驗收單_tsm
        '
        Me.合約驗收單_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約驗收單_tsm.Image = My.Resources.Resources.pen
        Me.合約驗收單_tsm.Name = "合約驗收單_tsm"
        Me.合約驗收單_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約驗收單_tsm.Text = "合約驗收單"
        '
        '合約驗收控制表_tsm
        '
        Me.合約驗收控制表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約驗收控制表_tsm.Image = My.Resources.Resources.check
        Me.合約驗收控制表_tsm.Name = "合約驗收控制表_tsm"
        Me.合約驗收控制表_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約驗收控制表_tsm.Text = "合約驗收控制表"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(170, 6)
        '
        '合約保固書_tsm
        '
        Me.合約保固書_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約保固書_tsm.Image = My.Resources.Resources.Shipping5
        Me.合約保固書_tsm.Name = "合約保固書_tsm"
        Me.合約保固書_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約保固書_tsm.Text = "合約保固書"
        '
        '合約文件簽回存檔_tsm
        '
        Me.合約文件簽回存檔_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約文件簽回存檔_tsm.Image = My.Resources.Resources.Book
        Me.合約文件簽回存檔_tsm.Name = "合約文件簽回存檔_tsm"
        Me.合約文件簽回存檔_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約文件簽回存檔_tsm.Text = "合約文件簽回存檔"
        '
        '合約文件簽核控制表_tsm
        '
        Me.合約文件簽核控制表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約文件簽核控制表_tsm.Image = My.Resources.Resources.list_accept
        Me.合約文件簽核控制表_tsm.Name = "合約文件簽核控制表_tsm"
        Me.合約文件簽核控制表_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約文件簽核控制表_tsm.Text = "合約文件簽核控制表"
        '
        '合約結案控制表_tsm
        '
        Me.合約結案控制表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約結案控制表_tsm.Image = My.Resources.Resources.box_64x64
        Me.合約結案控制表_tsm.Name = "合約結案控制表_tsm"
        Me.合約結案控制表_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約結案控制表_tsm.Text = "合約結案控制表"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(170, 6)
        '
        '合約工程圖庫管理_tsm
        '
        Me.合約工程圖庫管理_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約工程圖庫管理_tsm.Image = My.Resources.Resources.AdministrativeTools1
        Me.合約工程圖庫管理_tsm.Name = "合約工程圖庫管理_tsm"
        Me.合約工程圖庫管理_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約工程圖庫管理_tsm.Text = "合約工程圖庫管理"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(170, 6)
        '
        '工程項目BOM表_tsm
        '
        Me.工程項目BOM表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.工程項目BOM表_tsm.Image = My.Resources.Resources.AdministrativeTools1
        Me.工程項目BOM表_tsm.Name = "工程項目BOM表_tsm"
        Me.工程項目BOM表_tsm.Size = New System.Drawing.Size(173, 22)
        Me.工程項目BOM表_tsm.Text = "工程項目BOM表"
        '
        '工程分區控制表_tsm
        '
        Me.工程分區控制表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.工程分區控制表_tsm.Image = My.Resources.Resources.Sys_Command
        Me.工程分區控制表_tsm.Name = "工程分區控制表_tsm"
        Me.工程分區控制表_tsm.Size = New System.Drawing.Size(173, 22)
        Me.工程分區控制表_tsm.Text = "工程分區控制表"
        '
        '客戶資料表_tsm
        '
        Me.客戶資料表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.客戶資料表_tsm.Image = My.Resources.Resources.Sys_Command
        Me.客戶資料表_tsm.Name = "客戶資料表_tsm"
        Me.客戶資料表_tsm.Size = New System.Drawing.Size(173, 22)
        Me.客戶資料表_tsm.Text = "客戶資料表"
        '
        '合約模組設定_tsm
        '
        Me.合約模組設定_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.合約模組設定_tsm.Image = My.Resources.Resources.Sys_Command
        Me.合約模組設定_tsm.Name = "合約模組設定_tsm"
        Me.合約模組設定_tsm.Size = New System.Drawing.Size(173, 22)
        Me.合約模組設定_tsm.Text = "合約模組設定"
        '
        '採購系統管理_tsm
        '
        Me.採購系統管理_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.請購單申請_tsm, Me.請購單核準_tsm, Me.請購一覽表_tsm, Me.ToolStripSeparator1, Me.採購單詢價_tsm, Me.採購單編輯_tsm, Me.採購單一級核准_tsm, Me.採購單二級核准_tsm, Me.採購單一覽表_tsm, Me.入庫驗收單_tsm, Me.採購驗收對帳表_tsm, Me.ToolStripSeparator2, Me.樣品請購單申請_tsm, Me.樣品請購單核准_tsm, Me.樣品請購單一覽表_tsm, Me.ToolStripSeparator6, Me.樣品採購單生成_tsm, Me.樣品採購單一級核准_tsm, Me.樣品採購單二級核准_tsm, Me.樣品採購單一覽表_tsm, Me.樣品來料驗收單_tsm, Me.樣品採購驗收對帳表_tsm, Me.ToolStripSeparator3, Me.供應商管理_tsm, Me.樣品供應商管理_tsm, Me.物料採購統計表_tsm, Me.供應商商品單價設定_tsm})
        Me.採購系統管理_tsm.ForeColor = System.Drawing.Color.Teal
        Me.採購系統管理_tsm.Image = My.Resources.Resources.basket_back
        Me.採購系統管理_tsm.Name = "採購系統管理_tsm"
        Me.採購系統管理_tsm.Size = New System.Drawing.Size(113, 20)
        Me.採購系統管理_tsm.Text = "採購系統管理"
        '
        '請購單申請_tsm
        '
        Me.請購單申請_tsm.ForeColor = System.Drawing.Color.Teal
        Me.請購單申請_tsm.Image = My.Resources.Resources.basket_back
        Me.請購單申請_tsm.Name = "請購單申請_tsm"
        Me.請購單申請_tsm.Size = New System.Drawing.Size(183, 22)
        Me.請購單申請_tsm.Text = "請購單申請"
        '
        '請購單核準_tsm
        '
        Me.請購單核準_tsm.ForeColor = System.Drawing.Color.Teal
        Me.請購單核準_tsm.Image = My.Resources.Resources.check
        Me.請購單核準_tsm.Name = "請購單核準_tsm"
        Me.請購單核準_tsm.Size = New System.Drawing.Size(183, 22)
        Me.請購單核準_tsm.Text = "請購單核準"
        '
        '請購一覽表_tsm
        '
        Me.請購一覽表_tsm.ForeColor = System.Drawing.Color.Teal
        Me.請購一覽表_tsm.Image = My.Resources.Resources.Report
        Me.請購一覽表_tsm.Name = "請購一覽表_tsm"
        Me.請購一覽表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.請購一覽表_tsm.Text = "請購一覽表"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        '採購單詢價_tsm
        '
        Me.採購單詢價_tsm.ForeColor = System.Drawing.Color.Teal
        Me.採購單詢價_tsm.Image = My.Resources.Resources.pen
        Me.採購單詢價_tsm.Name = "採購單詢價_tsm"
        Me.採購單詢價_tsm.Size = New System.Drawing.Size(183, 22)
        Me.採購單詢價_tsm.Text = "採購單詢價"
        '
        '採購單編輯_tsm
        '
        Me.採購單編輯_tsm.ForeColor = System.Drawing.Color.Teal
        Me.採購單編輯_tsm.Image = My.Resources.Resources.pen
        Me.採購單編輯_tsm.Name = "採購單編輯_tsm"
        Me.採購單編輯_tsm.Size = New System.Drawing.Size(183, 22)
        Me.採購單編輯_tsm.Text = "採購單編輯"
        '
        '採購單一級核准_tsm
        '
        Me.採購單一級核准_tsm.ForeColor = System.Drawing.Color.Teal
        Me.採購單一級核准_tsm.Image = My.Resources.Resources.check
        Me.採購單一級核准_tsm.Name = "採購單一級核准_tsm"
        Me.採購單一級核准_tsm.Size = New System.Drawing.Size(183, 22)
        Me.採購單一級核准_tsm.Text = "採購單一級核准"
        '
        '採購單二級核准_tsm
        '
        Me.採購單二級核准_tsm.ForeColor = System.Drawing.Color.Teal
        Me.採購單二級核准_tsm.Image = My.Resources.Resources.check_icon
        Me.採購單二級核准_tsm.Name = "採購單二級核准_tsm"
        Me.採購單二級核准_tsm.Size = New System.Drawing.Size(183, 22)
        Me.採購單二級核准_tsm.Text = "採購單二級核准"
        '
        '採購單一覽表_tsm
        '
        Me.採購單一覽表_tsm.ForeColor = System.Drawing.Color.Teal
        Me.採購單一覽表_tsm.Image = My.Resources.Resources.Report
        Me.採購單一覽表_tsm.Name = "採購單一覽表_tsm"
        Me.採購單一覽表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.採購單一覽表_tsm.Text = "採購單一覽表"
        '
        '入庫驗收單_tsm
        '
        Me.入庫驗收單_tsm.ForeColor = System.Drawing.Color.Teal
        Me.入庫驗收單_tsm.Image = My.Resources.Resources.document_accept
        Me.入庫驗收單_tsm.Name = "入庫驗收單_tsm"
        Me.入庫驗收單_tsm.Size = New System.Drawing.Size(183, 22)
        Me.入庫驗收單_tsm.Text = "入庫驗收單"
        '
        '採購驗收對帳表_tsm
        '
        Me.採購驗收對帳表_tsm.ForeColor = System.Drawing.Color.Teal
        Me.採購驗收對帳表_tsm.Image = My.Resources.Resources.Money2
        Me.採購驗收對帳表_tsm.Name = "採購驗收對帳表_tsm"
        Me.採購驗收對帳表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.採購驗收對帳表_tsm.Text = "採購驗收對帳表"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        '樣品請購單申請_tsm
        '
        Me.樣品請購單申請_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品請購單申請_tsm.Image = My.Resources.Resources.basket_back
        Me.樣品請購單申請_tsm.Name = "樣品請購單申請_tsm"
        Me.樣品請購單申請_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品請購單申請_tsm.Text = "樣品請購單申請"
        '
        '樣品請購單核准_tsm
        '
        Me.樣品請購單核准_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品請購單核准_tsm.Image = My.Resources.Resources.check
        Me.樣品請購單核准_tsm.Name = "樣品請購單核准_tsm"
        Me.樣品請購單核准_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品請購單核准_tsm.Text = "樣品請購單核准"
        '
        '樣品請購單一覽表_tsm
        '
        Me.樣品請購單一覽表_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品請購單一覽表_tsm.Image = My.Resources.Resources.Report
        Me.樣品請購單一覽表_tsm.Name = "樣品請購單一覽表_tsm"
        Me.樣品請購單一覽表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品請購單一覽表_tsm.Text = "樣品請購單一覽表"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
        '
        '樣品採購單生成_tsm
        '
        Me.樣品採購單生成_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單生成_tsm.Image = My.Resources.Resources.pen
        Me.樣品採購單生成_tsm.Name = "樣品採購單生成_tsm"
        Me.樣品採購單生成_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品採購單生成_tsm.Text = "樣品採購單生成"
        '
        '樣品採購單一級核准_tsm
        '
        Me.樣品採購單一級核准_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單一級核准_tsm.Image = My.Resources.Resources.check
        Me.樣品採購單一級核准_tsm.Name = "樣品採購單一級核准_tsm"
        Me.樣品採購單一級核准_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品採購單一級核准_tsm.Text = "樣品採購單一級核准"
        '
        '樣品採購單二級核准_tsm
        '
        Me.樣品採購單二級核准_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單二級核准_tsm.Image = My.Resources.Resources.check_icon
        Me.樣品採購單二級核准_tsm.Name = "樣品採購單二級核准_tsm"
        Me.樣品採購單二級核准_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品採購單二級核准_tsm.Text = "樣品採購單二級核准"
        '
        '樣品採購單一覽表_tsm
        '
        Me.樣品採購單一覽表_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單一覽表_tsm.Image = My.Resources.Resources.Report
        Me.樣品採購單一覽表_tsm.Name = "樣品採購單一覽表_tsm"
        Me.樣品採購單一覽表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品採購單一覽表_tsm.Text = "樣品採購單一覽表"
        '
        '樣品來料驗收單_tsm
        '
        Me.樣品來料驗收單_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品來料驗收單_tsm.Image = My.Resources.Resources.document_accept
        Me.樣品來料驗收單_tsm.Name = "樣品來料驗收單_tsm"
        Me.樣品來料驗收單_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品來料驗收單_tsm.Text = "樣品來料驗收單"
        '
        '樣品採購驗收對帳表_tsm
        '
        Me.樣品採購驗收對帳表_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購驗收對帳表_tsm.Image = My.Resources.Resources.Money2
        Me.樣品採購驗收對帳表_tsm.Name = "樣品採購驗收對帳表_tsm"
        Me.樣品採購驗收對帳表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品採購驗收對帳表_tsm.Text = "樣品採購驗收對帳表"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
        '
        '供應商管理_tsm
        '
        Me.供應商管理_tsm.ForeColor = System.Drawing.Color.Teal
        Me.供應商管理_tsm.Image = My.Resources.Resources.Personnel1
        Me.供應商管理_tsm.Name = "供應商管理_tsm"
        Me.供應商管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.供應商管理_tsm.Text = "供應商管理"
        '
        '樣品供應商管理_tsm
        '
        Me.樣品供應商管理_tsm.ForeColor = System.Drawing.Color.Teal
        Me.樣品供應商管理_tsm.Image = My.Resources.Resources.Sys_Command
        Me.樣品供應商管理_tsm.Name = "樣品供應商管理_tsm"
        Me.樣品供應商管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品供應商管理_tsm.Text = "樣品供應商管理"
        '
        '物料採購統計表_tsm
        '
        Me.物料採購統計表_tsm.ForeColor = System.Drawing.Color.Teal
        Me.物料採購統計表_tsm.Image = My.Resources.Resources.Report
        Me.物料採購統計表_tsm.Name = "物料採購統計表_tsm"
        Me.物料採購統計表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.物料採購統計表_tsm.Text = "物料採購統計表"
        '
        '供應商商品單價設定_tsm
        '
        Me.供應商商品單價設定_tsm.ForeColor = System.Drawing.Color.Teal
        Me.供應商商品單價設定_tsm.Image = My.Resources.Resources.Money2
        Me.供應商商品單價設定_tsm.Name = "供應商商品單價設定_tsm"
        Me.供應商商品單價設定_tsm.Size = New System.Drawing.Size(183, 22)
        Me.供應商商品單價設定_tsm.Text = "供應商商品單價設定"
        '
        '工程系統管理_tsm
        '
        Me.工程系統管理_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.工程材料表_tsm, Me.合約驗收單1_tsm, Me.合約驗收控制表1_tsm, Me.合約結案控制表1_tsm, Me.ToolStripSeparator35, Me.工程進度表_tsm, Me.派工人數紀錄表_tsm, Me.ToolStripSeparator34, Me.工程日報表編輯_tsm, Me.工程客變單_tsm, Me.工程維修單_tsm, Me.ToolStripSeparator25, Me.工程分區控制表1_tsm})
        Me.工程系統管理_tsm.ForeColor = System.Drawing.Color.Red
        Me.工程系統管理_tsm.Image = My.Resources.Resources.AdministrativeTools1
        Me.工程系統管理_tsm.Name = "工程系統管理_tsm"
        Me.工程系統管理_tsm.Size = New System.Drawing.Size(113, 20)
        Me.工程系統管理_tsm.Text = "工程系統管理"
        '
        '工程材料表_tsm
        '
        Me.工程材料表_tsm.ForeColor = System.Drawing.Color.Red
        Me.工程材料表_tsm.Image = My.Resources.Resources.Edit_Text
        Me.工程材料表_tsm.Name = "工程材料表_tsm"
        Me.工程材料表_tsm.Size = New System.Drawing.Size(159, 22)
        Me.工程材料表_tsm.Text = "工程材料表"
        '
        '合約驗收單1_tsm
        '
        Me.合約驗收單1_tsm.ForeColor = System.Drawing.Color.Red
        Me.合約驗收單1_tsm.Image = My.Resources.Resources.pen
        Me.合約驗收單1_tsm.Name = "合約驗收單1_tsm"
        Me.合約驗收單1_tsm.Size = New System.Drawing.Size(159, 22)
        Me.合約驗收單1_tsm.Text = "合約驗收單"
        '
        '合約驗收控制表1_tsm
        '
        Me.合約驗收控制表1_tsm.ForeColor = System.Drawing.Color.Red
        Me.合約驗收控制表1_tsm.Image = My.Resources.Resources.check
        Me.合約驗收控制表1_tsm.Name = "合約驗收控制表1_tsm"
        Me.合約驗收控制表1_tsm.Size = New System.Drawing.Size(159, 22)
        Me.合約驗收控制表1_tsm.Text = "合約驗收控制表"
        '
        '合約結案控制表1_tsm
        '
        Me.合約結案控制表1_tsm.ForeColor = System.Drawing.Color.Red
        Me.合約結案控制表1_tsm.Image = My.Resources.Resources.box_64x64
        Me.合約結案控制表1_tsm.Name = "合約結案控制表1_tsm"
        Me.合約結案控制表1_tsm.Size = New System.Drawing.Size(159, 22)
        Me.合約結案控制表1_tsm.Text = "合約結案控制表"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(156, 6)
        '
        '工程進度表_tsm
        '
        Me.工程進度表_tsm.ForeColor = System.Drawing.Color.Red
        Me.工程進度表_tsm.Image = My.Resources.Resources.Report
        Me.工程進度表_tsm.Name = "工程進度表_tsm"
        Me.工程進度表_tsm.Size = New System.Drawing.Size(159, 22)
        Me.工程進度表_tsm.Text = "工程進度表"
        '
        '派工人數紀錄表_tsm
        '
        Me.派工人數紀錄表_tsm.ForeColor = System.Drawing.Color.Red
        Me.派工人數紀錄表_tsm.Image = My.Resources.Resources.Edit_Text
        Me.派工人數紀錄表_tsm.Name = "派工人數紀錄表_tsm"
        Me.派工人數紀錄表_tsm.Size = New System.Drawing.Size(159, 22)
        Me.派工人數紀錄表_tsm.Text = "派工人數紀錄表"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(156, 6)
        '
        '工程日報表編輯_tsm
        '
        Me.工程日報表編輯_tsm.ForeColor = System.Drawing.Color.Red
        Me.工程日報表編輯_tsm.Image = My.Resources.Resources.Edit_Text
        Me.工程日報表編輯_tsm.Name = "工程日報表編輯_tsm"
        Me.工程日報表編輯_tsm.Size = New System.Drawing.Size(159, 22)
        Me.工程日報表編輯_tsm.Text = "工程日報表編輯"
        '
        '工程客變單_tsm
        '
        Me.工程客變單_tsm.ForeColor = System.Drawing.Color.Red
        Me.工程客變單_tsm.Image = My.Resources.Resources.Edit_Text
        Me.工程客變單_tsm.Name = "工程客變單_tsm"
        Me.工程客變單_tsm.Size = New System.Drawing.Size(159, 22)
        Me.工程客變單_tsm.Text = "工程客變單"
        '
        '工程維修單_tsm
        '
        Me.工程維修單_tsm.ForeColor = System.Drawing.Color.Red
        Me.工程維修單_tsm.Image = My.Resources.Resources.Edit_Text
        Me.工程維修單_tsm.Name = "工程維修單_tsm"
        Me.工程維修單_tsm.Size = New System.Drawing.Size(159, 22)
        Me.工程維修單_tsm.Text = "工程維修單"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(156, 6)
        '
        '工程分區控制表1_tsm
        '
        Me.工程分區控制表1_tsm.ForeColor = System.Drawing.Color.Red
        Me.工程分區控制表1_tsm.Image = My.Resources.Resources.Sys_Command
        Me.工程分區控制表1_tsm.Name = "工程分區控制表1_tsm"
        Me.工程分區控制表1_tsm.Size = New System.Drawing.Size(159, 22)
        Me.工程分區控制表1_tsm.Text = "工程分區控制表"
        '
        '倉儲系統管理_tsm
        '
        Me.倉儲系統管理_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.倉儲控制表_tsm, Me.倉儲入庫驗收_tsm, Me.物料轉倉申請_tsm, Me.物料轉倉審核_tsm, Me.物料轉倉出庫_tsm, Me.ToolStripSeparator15, Me.倉儲領料申請_tsm, Me.倉儲領料審核_tsm, Me.倉儲領料出庫_tsm, Me.ToolStripSeparator11, Me.物料退庫_tsm, Me.ToolStripSeparator9, Me.倉儲單據狀態看板_tsm, Me.盤盈盤損申請_tsm, Me.盤盈盤損審核_tsm, Me.ToolStripSeparator14, Me.物料資料庫_tsm, Me.倉儲分區控制表_tsm})
        Me.倉儲系統管理_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲系統管理_tsm.Image = My.Resources.Resources.box_64x64
        Me.倉儲系統管理_tsm.Name = "倉儲系統管理_tsm"
        Me.倉儲系統管理_tsm.Size = New System.Drawing.Size(113, 20)
        Me.倉儲系統管理_tsm.Text = "倉儲系統管理"
        '
        '倉儲控制表_tsm
        '
        Me.倉儲控制表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲控制表_tsm.Image = My.Resources.Resources.Report
        Me.倉儲控制表_tsm.Name = "倉儲控制表_tsm"
        Me.倉儲控制表_tsm.Size = New System.Drawing.Size(171, 22)
        Me.倉儲控制表_tsm.Text = "倉儲控制表"
        '
        '倉儲入庫驗收_tsm
        '
        Me.倉儲入庫驗收_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲入庫驗收_tsm.Image = My.Resources.Resources.document_accept
        Me.倉儲入庫驗收_tsm.Name = "倉儲入庫驗收_tsm"
        Me.倉儲入庫驗收_tsm.Size = New System.Drawing.Size(171, 22)
        Me.倉儲入庫驗收_tsm.Text = "倉儲入庫驗收"
        '
        '物料轉倉申請_tsm
        '
        Me.物料轉倉申請_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料轉倉申請_tsm.Image = My.Resources.Resources.Shipping5
        Me.物料轉倉申請_tsm.Name = "物料轉倉申請_tsm"
        Me.物料轉倉申請_tsm.Size = New System.Drawing.Size(171, 22)
        Me.物料轉倉申請_tsm.Text = "物料轉倉申請"
        '
        '物料轉倉審核_tsm
        '
        Me.物料轉倉審核_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料轉倉審核_tsm.Image = My.Resources.Resources.check
        Me.物料轉倉審核_tsm.Name = "物料轉倉審核_tsm"
        Me.物料轉倉審核_tsm.Size = New System.Drawing.Size(171, 22)
        Me.物料轉倉審核_tsm.Text = "物料轉倉審核"
        '
        '物料轉倉出庫_tsm
        '
        Me.物料轉倉出庫_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料轉倉出庫_tsm.Image = My.Resources.Resources.moving_and_packing_icon_set_03_blue
        Me.物料轉倉出庫_tsm.Name = "物料轉倉出庫_tsm"
        Me.物料轉倉出庫_tsm.Size = New System.Drawing.Size(171, 22)
        Me.物料轉倉出庫_tsm.Text = "物料轉倉出庫"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(168, 6)
        '
        '倉儲領料申請_tsm
        '
        Me.倉儲領料申請_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲領料申請_tsm.Image = My.Resources.Resources.pen
        Me.倉儲領料申請_tsm.Name = "倉儲領料申請_tsm"
        Me.倉儲領料申請_tsm.Size = New System.Drawing.Size(171, 22)
        Me.倉儲領料申請_tsm.Text = "倉儲領料申請"
        '
        '倉儲領料審核_tsm
        '
        Me.倉儲領料審核_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲領料審核_tsm.Image = My.Resources.Resources.check_icon
        Me.倉儲領料審核_tsm.Name = "倉儲領料審核_tsm"
        Me.倉儲領料審核_tsm.Size = New System.Drawing.Size(171, 22)
        Me.倉儲領料審核_tsm.Text = "倉儲領料審核"
        '
        '倉儲領料出庫_tsm
        '
        Me.倉儲領料出庫_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲領料出庫_tsm.Image = My.Resources.Resources.moving_and_packing_icon_set_03_blue
        Me.倉儲領料出庫_tsm.Name = "倉儲領料出庫_tsm"
        Me.倉儲領料出庫_tsm.Size = New System.Drawing.Size(171, 22)
        Me.倉儲領料出庫_tsm.Text = "倉儲領料出庫"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(168, 6)
        '
        '物料退庫_tsm
        '
        Me.物料退庫_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料退庫_tsm.Image = My.Resources.Resources.moving_and_packing_icon_set_03_brown
        Me.物料退庫_tsm.Name = "物料退庫_tsm"
        Me.物料退庫_tsm.Size = New System.Drawing.Size(171, 22)
        Me.物料退庫_tsm.Text = "物料退庫"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(168, 6)
        '
        '倉儲單據狀態看板_tsm
        '
        Me.倉儲單據狀態看板_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲單據狀態看板_tsm.Image = My.Resources.Resources.Report
        Me.倉儲單據狀態看板_tsm.Name = "倉儲單據狀態看板_tsm"
        Me.倉儲單據狀態看板_tsm.Size = New System.Drawing.Size(171, 22)
        Me.倉儲單據狀態看板_tsm.Text = "倉儲單據狀態看板"
        '
        '盤盈盤損申請_tsm
        '
        Me.盤盈盤損申請_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.盤盈盤損申請_tsm.Image = My.Resources.Resources.pen
        Me.盤盈盤損申請_tsm.Name = "盤盈盤損申請_tsm"
        Me.盤盈盤損申請_tsm.Size = New System.Drawing.Size(171, 22)
        Me.盤盈盤損申請_tsm.Text = "盤盈盤損申請"
        '
        '盤盈盤損審核_tsm
        '
        Me.盤盈盤損審核_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.盤盈盤損審核_tsm.Image = My.Resources.Resources.check
        Me.盤盈盤損審核_tsm.Name = "盤盈盤損審核_tsm"
        Me.盤盈盤損審核_tsm.Size = New System.Drawing.Size(171, 22)
        Me.盤盈盤損審核_tsm.Text = "盤盈盤損審核"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(168, 6)
        '
        '物料資料庫_tsm
        '
        Me.物料資料庫_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料資料庫_tsm.Image = My.Resources.Resources.Sys_Command
        Me.物料資料庫_tsm.Name = "物料資料庫_tsm"
        Me.物料資料庫_tsm.Size = New System.Drawing.Size(171, 22)
        Me.物料資料庫_tsm.Text = "物料資料庫"
        '
        '倉儲分區控制表_tsm
        '
        Me.倉儲分區控制表_tsm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲分區控制表_tsm.Image = My.Resources.Resources.Sys_Command
        Me.倉儲分區控制表_tsm.Name = "倉儲分區控制表_tsm"
        Me.倉儲分區控制表_tsm.Size = New System.Drawing.Size(171, 22)
        Me.倉儲分區控制表_tsm.Text = "倉儲分區控制表"
        '
        '財務系統管理_tsm
        '
        Me.財務系統管理_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.營運收支單申請_tsm, Me.營運收支單審核_tsm, Me.營運收支單一覽表_tsm, Me.ToolStripSeparator17, Me.營運收支單對帳表_tsm, Me.營運收支決算表_tsm, Me.ToolStripSeparator18, Me.匯率管理_tsm, Me.會計科目管理_tsm, Me.ToolStripSeparator16, Me.資產負載表_tsm, Me.權益變動表_tsm, Me.綜合損益表_tsm, Me.現金流量表_tsm, Me.ToolStripSeparator21, Me.零用金支付申請_tsm, Me.零用金支付審核_tsm, Me.零用金支付核准_tsm, Me.零用金支付單一覽表_tsm, Me.ToolStripSeparator22, Me.支票收支申請_tsm, Me.支票收支審核_tsm, Me.支票收支核准_tsm, Me.支票票務控制表_tsm, Me.ToolStripSeparator8, Me.零用金支付對帳表_tsm, Me.樣品採購驗收對帳表1_tsm, Me.採購驗收對帳表1_tsm, Me.ToolStripSeparator23, Me.應收帳款控制表_tsm, Me.應付賬款控制表_tsm})
        Me.財務系統管理_tsm.ForeColor = System.Drawing.Color.Navy
        Me.財務系統管理_tsm.Image = My.Resources.Resources.Money2
        Me.財務系統管理_tsm.Name = "財務系統管理_tsm"
        Me.財務系統管理_tsm.Size = New System.Drawing.Size(113, 20)
        Me.財務系統管理_tsm.Text = "財務系統管理"
        '
        '營運收支單申請_tsm
        '
        Me.營運收支單申請_tsm.ForeColor = System.Drawing.Color.Navy
        Me.營運收支單申請_tsm.Image = My.Resources.Resources.pen
        Me.營運收支單申請_tsm.Name = "營運收支單申請_tsm"
        Me.營運收支單申請_tsm.Size = New System.Drawing.Size(183, 22)
        Me.營運收支單申請_tsm.Text = "營運收支單申請"
        '
        '營運收支單審核_tsm
        '
        Me.營運收支單審核_tsm.ForeColor = System.Drawing.Color.Navy
        Me.營運收支單審核_tsm.Image = My.Resources.Resources.check_icon
        Me.營運收支單審核_tsm.Name = "營運收支單審核_tsm"
        Me.營運收支單審核_tsm.Size = New System.Drawing.Size(183, 22)
        Me.營運收支單審核_tsm.Text = "營運收支單審核"
        '
        '營運收支單一覽表_tsm
        '
        Me.營運收支單一覽表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.營運收支單一覽表_tsm.Image = My.Resources.Resources.Report
        Me.營運收支單一覽表_tsm.Name = "營運收支單一覽表_tsm"
        Me.營運收支單一覽表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.營運收支單一覽表_tsm.Text = "營運收支單一覽表"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(180, 6)
        '
        '營運收支單對帳表_tsm
        '
        Me.營運收支單對帳表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.營運收支單對帳表_tsm.Image = My.Resources.Resources.Money2
        Me.營運收支單對帳表_tsm.Name = "營運收支單對帳表_tsm"
        Me.營運收支單對帳表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.營運收支單對帳表_tsm.Text = "營運收支單對帳表"
        '
        '營運收支決算表_tsm
        '
        Me.營運收支決算表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.營運收支決算表_tsm.Image = My.Resources.Resources.Report
        Me.營運收支決算表_tsm.Name = "營運收支決算表_tsm"
        Me.營運收支決算表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.營運收支決算表_tsm.Text = "營運收支決算表"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(180, 6)
        '
        '匯率管理_tsm
        '
        Me.匯率管理_tsm.ForeColor = System.Drawing.Color.Navy
        Me.匯率管理_tsm.Image = My.Resources.Resources.Money2
        Me.匯率管理_tsm.Name = "匯率管理_tsm"
        Me.匯率管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.匯率管理_tsm.Text = "匯率管理"
        '
        '會計科目管理_tsm
        '
        Me.會計科目管理_tsm.ForeColor = System.Drawing.Color.Navy
        Me.會計科目管理_tsm.Image = My.Resources.Resources.Money2
        Me.會計科目管理_tsm.Name = "會計科目管理_tsm"
        Me.會計科目管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.會計科目管理_tsm.Text = "會計科目管理"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(180, 6)
        '
        '資產負載表_tsm
        '
        Me.資產負載表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.資產負載表_tsm.Image = My.Resources.Resources.Report
        Me.資產負載表_tsm.Name = "資產負載表_tsm"
        Me.資產負載表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.資產負載表_tsm.Text = "資產負載表"
        '
        '權益變動表_tsm
        '
        Me.權益變動表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.權益變動表_tsm.Image = My.Resources.Resources.Report
        Me.權益變動表_tsm.Name = "權益變動表_tsm"
        Me.權益變動表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.權益變動表_tsm.Text = "權益變動表"
        '
        '綜合損益表_tsm
        '
        Me.綜合損益表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.綜合損益表_tsm.Image = My.Resources.Resources.Report
        Me.綜合損益表_tsm.Name = "綜合損益表_tsm"
        Me.綜合損益表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.綜合損益表_tsm.Text = "綜合損益表"
        '
        '現金流量表_tsm
        '
        Me.現金流量表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.現金流量表_tsm.Image = My.Resources.Resources.Report
        Me.現金流量表_tsm.Name = "現金流量表_tsm"
        Me.現金流量表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.現金流量表_tsm.Text = "現金流量表"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(180, 6)
        '
        '零用金支付申請_tsm
        '
        Me.零用金支付申請_tsm.ForeColor = System.Drawing.Color.Navy
        Me.零用金支付申請_tsm.Image = My.Resources.Resources.pen
        Me.零用金支付申請_tsm.Name = "零用金支付申請_tsm"
        Me.零用金支付申請_tsm.Size = New System.Drawing.Size(183, 22)
        Me.零用金支付申請_tsm.Text = "零用金支付申請"
        '
        '零用金支付審核_tsm
        '
        Me.零用金支付審核_tsm.ForeColor = System.Drawing.Color.Navy
        Me.零用金支付審核_tsm.Image = My.Resources.Resources.check_icon
        Me.零用金支付審核_tsm.Name = "零用金支付審核_tsm"
        Me.零用金支付審核_tsm.Size = New System.Drawing.Size(183, 22)
        Me.零用金支付審核_tsm.Text = "零用金支付審核"
        '
        '零用金支付核准_tsm
        '
        Me.零用金支付核准_tsm.ForeColor = System.Drawing.Color.Navy
        Me.零用金支付核准_tsm.Image = My.Resources.Resources.check
        Me.零用金支付核准_tsm.Name = "零用金支付核准_tsm"
        Me.零用金支付核准_tsm.Size = New System.Drawing.Size(183, 22)
        Me.零用金支付核准_tsm.Text = "零用金支付核准"
        '
        '零用金支付單一覽表_tsm
        '
        Me.零用金支付單一覽表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.零用金支付單一覽表_tsm.Image = My.Resources.Resources.Report
        Me.零用金支付單一覽表_tsm.Name = "零用金支付單一覽表_tsm"
        Me.零用金支付單一覽表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.零用金支付單一覽表_tsm.Text = "零用金支付單一覽表"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(180, 6)
        '
        '支票收支申請_tsm
        '
        Me.支票收支申請_tsm.ForeColor = System.Drawing.Color.Navy
        Me.支票收支申請_tsm.Image = My.Resources.Resources.pen
        Me.支票收支申請_tsm.Name = "支票收支申請_tsm"
        Me.支票收支申請_tsm.Size = New System.Drawing.Size(183, 22)
        Me.支票收支申請_tsm.Text = "支票收支申請"
        '
        '支票收支審核_tsm
        '
        Me.支票收支審核_tsm.ForeColor = System.Drawing.Color.Navy
        Me.支票收支審核_tsm.Image = My.Resources.Resources.check_icon
        Me.支票收支審核_tsm.Name = "支票收支審核_tsm"
        Me.支票收支審核_tsm.Size = New System.Drawing.Size(183, 22)
        Me.支票收支審核_tsm.Text = "支票收支審核"
        '
        '支票收支核准_tsm
        '
        Me.支票收支核准_tsm.ForeColor = System.Drawing.Color.Navy
        Me.支票收支核准_tsm.Image = My.Resources.Resources.check
        Me.支票收支核准_tsm.Name = "支票收支核准_tsm"
        Me.支票收支核准_tsm.Size = New System.Drawing.Size(183, 22)
        Me.支票收支核准_tsm.Text = "支票收支核准"
        '
        '支票票務控制表_tsm
        '
        Me.支票票務控制表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.支票票務控制表_tsm.Image = My.Resources.Resources.list_accept
        Me.支票票務控制表_tsm.Name = "支票票務控制表_tsm"
        Me.支票票務控制表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.支票票務控制表_tsm.Text = "支票票務控制表"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        '零用金支付對帳表_tsm
        '
        Me.零用金支付對帳表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.零用金支付對帳表_tsm.Image = My.Resources.Resources.Money2
        Me.零用金支付對帳表_tsm.Name = "零用金支付對帳表_tsm"
        Me.零用金支付對帳表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.零用金支付對帳表_tsm.Text = "零用金支付對帳表"
        '
        '樣品採購驗收對帳表1_tsm
        '
        Me.樣品採購驗收對帳表1_tsm.ForeColor = System.Drawing.Color.Navy
        Me.樣品採購驗收對帳表1_tsm.Image = My.Resources.Resources.Money2
        Me.樣品採購驗收對帳表1_tsm.Name = "樣品採購驗收對帳表1_tsm"
        Me.樣品採購驗收對帳表1_tsm.Size = New System.Drawing.Size(183, 22)
        Me.樣品採購驗收對帳表1_tsm.Text = "樣品採購驗收對帳表"
        '
        '採購驗收對帳表1_tsm
        '
        Me.採購驗收對帳表1_tsm.ForeColor = System.Drawing.Color.Navy
        Me.採購驗收對帳表1_tsm.Image = My.Resources.Resources.Money2
        Me.採購驗收對帳表1_tsm.Name = "採購驗收對帳表1_tsm"
        Me.採購驗收對帳表1_tsm.Size = New System.Drawing.Size(183, 22)
        Me.採購驗收對帳表1_tsm.Text = "採購驗收對帳表"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(180, 6)
        '
        '應收帳款控制表_tsm
        '
        Me.應收帳款控制表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.應收帳款控制表_tsm.Image = My.Resources.Resources.list_accept
        Me.應收帳款控制表_tsm.Name = "應收帳款控制表_tsm"
        Me.應收帳款控制表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.應收帳款控制表_tsm.Text = "應收帳款控制表"
        '
        '應付賬款控制表_tsm
        '
        Me.應付賬款控制表_tsm.ForeColor = System.Drawing.Color.Navy
        Me.應付賬款控制表_tsm.Image = My.Resources.Resources.list_accept
        Me.應付賬款控制表_tsm.Name = "應付賬款控制表_tsm"
        Me.應付賬款控制表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.應付賬款控制表_tsm.Text = "應付賬款控制表"
        '
        '人事系統管理_tsm
        '
        Me.人事系統管理_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.公司組織結構_tsm, Me.ToolStripSeparator28, Me.人員ID卡系統配置設定_tsm, Me.系統組織結構與權限設定_tsm, Me.ToolStripSeparator10, Me.LINE使用者管理表_tsm, Me.LINE通知測試表_tsm, Me.LINE權限一覽表_tsm})
        Me.人事系統管理_tsm.ForeColor = System.Drawing.Color.Blue
        Me.人事系統管理_tsm.Image = My.Resources.Resources.Personnel1
        Me.人事系統管理_tsm.Name = "人事系統管理_tsm"
        Me.人事系統管理_tsm.Size = New System.Drawing.Size(113, 20)
        Me.人事系統管理_tsm.Text = "人事系統管理"
        '
        '公司組織結構_tsm
        '
        Me.公司組織結構_tsm.ForeColor = System.Drawing.Color.Blue
        Me.公司組織結構_tsm.Image = My.Resources.Resources.Personnel1
        Me.公司組織結構_tsm.Name = "公司組織結構_tsm"
        Me.公司組織結構_tsm.Size = New System.Drawing.Size(207, 22)
        Me.公司組織結構_tsm.Text = "公司組織結構"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(204, 6)
        '
        '人員ID卡系統配置設定_tsm
        '
        Me.人員ID卡系統配置設定_tsm.ForeColor = System.Drawing.Color.Blue
        Me.人員ID卡系統配置設定_tsm.Image = My.Resources.Resources.Personnel1
        Me.人員ID卡系統配置設定_tsm.Name = "人員ID卡系統配置設定_tsm"
        Me.人員ID卡系統配置設定_tsm.Size = New System.Drawing.Size(207, 22)
        Me.人員ID卡系統配置設定_tsm.Text = "人員ID卡系統配置設定"
        '
        '系統組織結構與權限設定_tsm
        '
        Me.系統組織結構與權限設定_tsm.ForeColor = System.Drawing.Color.Blue
        Me.系統組織結構與權限設定_tsm.Image = My.Resources.Resources.AdministrativeTools1
        Me.系統組織結構與權限設定_tsm.Name = "系統組織結構與權限設定_tsm"
        Me.系統組織結構與權限設定_tsm.Size = New System.Drawing.Size(207, 22)
        Me.系統組織結構與權限設定_tsm.Text = "系統組織結構與權限設定"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(204, 6)
        '
        'LINE使用者管理表_tsm
        '
        Me.LINE使用者管理表_tsm.ForeColor = System.Drawing.Color.Blue
        Me.LINE使用者管理表_tsm.Image = My.Resources.Resources.document_accept
        Me.LINE使用者管理表_tsm.Name = "LINE使用者管理表_tsm"
        Me.LINE使用者管理表_tsm.Size = New System.Drawing.Size(207, 22)
        Me.LINE使用者管理表_tsm.Text = "LINE使用者管理表"
        '
        'LINE通知測試表_tsm
        '
        Me.LINE通知測試表_tsm.ForeColor = System.Drawing.Color.Blue
        Me.LINE通知測試表_tsm.Image = My.Resources.Resources.document_accept
        Me.LINE通知測試表_tsm.Name = "LINE通知測試表_tsm"
        Me.LINE通知測試表_tsm.Size = New System.Drawing.Size(207, 22)
        Me.LINE通知測試表_tsm.Text = "LINE通知測試表"
        '
        'LINE權限一覽表_tsm
        '
        Me.LINE權限一覽表_tsm.ForeColor = System.Drawing.Color.Blue
        Me.LINE權限一覽表_tsm.Image = My.Resources.Resources.Report
        Me.LINE權限一覽表_tsm.Name = "LINE權限一覽表_tsm"
        Me.LINE權限一覽表_tsm.Size = New System.Drawing.Size(207, 22)
        Me.LINE權限一覽表_tsm.Text = "LINE權限一覽表"
        '
        '資料庫系統管理_tsm
        '
        Me.資料庫系統管理_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系統使用者管理_tsm, Me.系統權限預設表_tsm, Me.ToolStripSeparator19, Me.系統組織架構設定_tsm, Me.部門權限設定_tsm, Me.ToolStripSeparator7, Me.系統通用變數管理_tsm, Me.系統編碼規則_tsm, Me.系統對應電腦註冊_tsm, Me.ToolStripSeparator20, Me.系統執行檔版本管理_tsm, Me.FTP資料夾管理_tsm, Me.ToolStripSeparator5, Me.系統開發用共享文件_tsm, Me.簽名檔管理_tsm, Me.ToolStripSeparator27, Me.開發模板庫_tsm})
        Me.資料庫系統管理_tsm.ForeColor = System.Drawing.Color.Purple
        Me.資料庫系統管理_tsm.Image = My.Resources.Resources.Sys_Command
        Me.資料庫系統管理_tsm.Name = "資料庫系統管理_tsm"
        Me.資料庫系統管理_tsm.Size = New System.Drawing.Size(125, 20)
        Me.資料庫系統管理_tsm.Text = "資料庫系統管理"
        '
        '系統使用者管理_tsm
        '
        Me.系統使用者管理_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統使用者管理_tsm.Image = My.Resources.Resources.Personnel1
        Me.系統使用者管理_tsm.Name = "系統使用者管理_tsm"
        Me.系統使用者管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統使用者管理_tsm.Text = "系統使用者管理"
        '
        '系統權限預設表_tsm
        '
        Me.系統權限預設表_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統權限預設表_tsm.Image = My.Resources.Resources.list_accept
        Me.系統權限預設表_tsm.Name = "系統權限預設表_tsm"
        Me.系統權限預設表_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統權限預設表_tsm.Text = "系統權限預設表"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(180, 6)
        '
        '系統組織架構設定_tsm
        '
        Me.系統組織架構設定_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統組織架構設定_tsm.Image = My.Resources.Resources.AdministrativeTools1
        Me.系統組織架構設定_tsm.Name = "系統組織架構設定_tsm"
        Me.系統組織架構設定_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統組織架構設定_tsm.Text = "系統組織架構設定"
        '
        '部門權限設定_tsm
        '
        Me.部門權限設定_tsm.ForeColor = System.Drawing.Color.Purple
        Me.部門權限設定_tsm.Image = My.Resources.Resources.Personnel1
        Me.部門權限設定_tsm.Name = "部門權限設定_tsm"
        Me.部門權限設定_tsm.Size = New System.Drawing.Size(183, 22)
        Me.部門權限設定_tsm.Text = "部門權限設定"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        '系統通用變數管理_tsm
        '
        Me.系統通用變數管理_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統通用變數管理_tsm.Image = My.Resources.Resources.AdministrativeTools1
        Me.系統通用變數管理_tsm.Name = "系統通用變數管理_tsm"
        Me.系統通用變數管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統通用變數管理_tsm.Text = "系統通用變數管理"
        '
        '系統編碼規則_tsm
        '
        Me.系統編碼規則_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統編碼規則_tsm.Image = My.Resources.Resources.list_accept
        Me.系統編碼規則_tsm.Name = "系統編碼規則_tsm"
        Me.系統編碼規則_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統編碼規則_tsm.Text = "系統編碼規則"
        '
        '系統對應電腦註冊_tsm
        '
        Me.系統對應電腦註冊_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統對應電腦註冊_tsm.Image = My.Resources.Resources.PortableComputer
        Me.系統對應電腦註冊_tsm.Name = "系統對應電腦註冊_tsm"
        Me.系統對應電腦註冊_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統對應電腦註冊_tsm.Text = "系統對應電腦註冊"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(180, 6)
        '
        '系統執行檔版本管理_tsm
        '
        Me.系統執行檔版本管理_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統執行檔版本管理_tsm.Image = My.Resources.Resources.Sys_Command
        Me.系統執行檔版本管理_tsm.Name = "系統執行檔版本管理_tsm"
        Me.系統執行檔版本管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統執行檔版本管理_tsm.Text = "系統執行檔版本管理"
        '
        'FTP資料夾管理_tsm
        '
        Me.FTP資料夾管理_tsm.ForeColor = System.Drawing.Color.Purple
        Me.FTP資料夾管理_tsm.Image = My.Resources.Resources.SAVER
        Me.FTP資料夾管理_tsm.Name = "FTP資料夾管理_tsm"
        Me.FTP資料夾管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.FTP資料夾管理_tsm.Text = "FTP資料夾管理"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(180, 6)
        '
        '系統開發用共享文件_tsm
        '
        Me.系統開發用共享文件_tsm.ForeColor = System.Drawing.Color.Purple
        Me.系統開發用共享文件_tsm.Image = My.Resources.Resources.Sys_Command
        Me.系統開發用共享文件_tsm.Name = "系統開發用共享文件_tsm"
        Me.系統開發用共享文件_tsm.Size = New System.Drawing.Size(183, 22)
        Me.系統開發用共享文件_tsm.Text = "系統開發用共享文件"
        '
        '簽名檔管理_tsm
        '
        Me.簽名檔管理_tsm.ForeColor = System.Drawing.Color.Purple
        Me.簽名檔管理_tsm.Image = My.Resources.Resources.pen
        Me.簽名檔管理_tsm.Name = "簽名檔管理_tsm"
        Me.簽名檔管理_tsm.Size = New System.Drawing.Size(183, 22)
        Me.簽名檔管理_tsm.Text = "簽名檔管理"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(180, 6)
        '
        '開發模板庫_tsm
        '
        Me.開發模板庫_tsm.ForeColor = System.Drawing.Color.Purple
        Me.開發模板庫_tsm.Image = My.Resources.Resources.Sys_Command
        Me.開發模板庫_tsm.Name = "開發模板庫_tsm"
        Me.開發模板庫_tsm.Size = New System.Drawing.Size(183, 22)
        Me.開發模板庫_tsm.Text = "開發模板庫"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SYS_SET_tsm, Me.ToolStripStatusLabel2, Me.著作權_tss, Me.執行進度_tss, Me.ToolStripProgressBar1, Me.合計_TSSL})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 707)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1350, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SYS_SET_tsm
        '
        Me.SYS_SET_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TEST_FORM_tsm, Me.系統語言1_cb, Me.使用者1_cb})
        Me.SYS_SET_tsm.Image = My.Resources.Resources.Sys_Command
        Me.SYS_SET_tsm.Name = "SYS_SET_tsm"
        Me.SYS_SET_tsm.Size = New System.Drawing.Size(90, 20)
        Me.SYS_SET_tsm.Text = "繁體中文"
        '
        'TEST_FORM_tsm
        '
        Me.TEST_FORM_tsm.Image = My.Resources.Resources.Sys_Command
        Me.TEST_FORM_tsm.Name = "TEST_FORM_tsm"
        Me.TEST_FORM_tsm.Size = New System.Drawing.Size(181, 22)
        Me.TEST_FORM_tsm.Text = "TEST_FORM"
        '
        '系統語言1_cb
        '
        Me.系統語言1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.系統語言1_cb.Name = "系統語言1_cb"
        Me.系統語言1_cb.Size = New System.Drawing.Size(121, 23)
        '
        '使用者1_cb
        '
        Me.使用者1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.使用者1_cb.Name = "使用者1_cb"
        Me.使用者1_cb.Size = New System.Drawing.Size(121, 23)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        '著作權_tss
        '
        Me.著作權_tss.Name = "著作權_tss"
        Me.著作權_tss.Size = New System.Drawing.Size(200, 17)
        Me.著作權_tss.Text = "Copyright © MIVETRO-VALMELOR"
        '
        '執行進度_tss
        '
        Me.執行進度_tss.Name = "執行進度_tss"
        Me.執行進度_tss.Size = New System.Drawing.Size(56, 17)
        Me.執行進度_tss.Text = "執行進度"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        '合計_TSSL
        '
        Me.合計_TSSL.Name = "合計_TSSL"
        Me.合計_TSSL.Size = New System.Drawing.Size(60, 17)
        Me.合計_TSSL.Text = "Total : 0"
        '
        '低網速模式_ch
        '
        Me.低網速模式_ch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.低網速模式_ch.AutoSize = True
        Me.低網速模式_ch.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.低網速模式_ch.Location = New System.Drawing.Point(850, 709)
        Me.低網速模式_ch.Name = "低網速模式_ch"
        Me.低網速模式_ch.Size = New System.Drawing.Size(86, 18)
        Me.低網速模式_ch.TabIndex = 1735
        Me.低網速模式_ch.Text = "低網速模式"
        Me.低網速模式_ch.UseVisualStyleBackColor = True
        '
        '字體大小調整_lb
        '
        Me.字體大小調整_lb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.字體大小調整_lb.AutoSize = True
        Me.字體大小調整_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.字體大小調整_lb.Location = New System.Drawing.Point(945, 711)
        Me.字體大小調整_lb.Name = "字體大小調整_lb"
        Me.字體大小調整_lb.Size = New System.Drawing.Size(55, 14)
        Me.字體大小調整_lb.TabIndex = 1736
        Me.字體大小調整_lb.Text = "字體大小"
        '
        '字體_NUD
        '
        Me.字體_NUD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.字體_NUD.Location = New System.Drawing.Point(1003, 707)
        Me.字體_NUD.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.字體_NUD.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.字體_NUD.Name = "字體_NUD"
        Me.字體_NUD.Size = New System.Drawing.Size(45, 22)
        Me.字體_NUD.TabIndex = 1737
        Me.字體_NUD.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Message_tb
        '
        Me.Message_tb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Message_tb.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Message_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Message_tb.Location = New System.Drawing.Point(1073, 706)
        Me.Message_tb.Name = "Message_tb"
        Me.Message_tb.Size = New System.Drawing.Size(68, 22)
        Me.Message_tb.TabIndex = 1738
        Me.Message_tb.Text = "Message"
        Me.Message_tb.UseVisualStyleBackColor = False
        '
        '虛擬桌_pl
        '
        Me.虛擬桌_pl.BackColor = System.Drawing.Color.Transparent
        Me.虛擬桌_pl.Controls.Add(Me.系統使用說明_p)
        Me.虛擬桌_pl.Controls.Add(Me.工程材料表_p)
        Me.虛擬桌_pl.Controls.Add(Me.供應商商品單價設定_p)
        Me.虛擬桌_pl.Controls.Add(Me.合約報價單審核_p)
        Me.虛擬桌_pl.Controls.Add(Me.合約文件簽核控制表_p)
        Me.虛擬桌_pl.Controls.Add(Me.合約文件簽回存檔_p)
        Me.虛擬桌_pl.Controls.Add(Me.合約利潤預估表_p)
        Me.虛擬桌_pl.Controls.Add(Me.工程維修單_p)
        Me.虛擬桌_pl.Controls.Add(Me.工程客變單_p)
        Me.虛擬桌_pl.Controls.Add(Me.工程項目BOM表_p)
        Me.虛擬桌_pl.Controls.Add(Me.工程日報表編輯_p)
        Me.虛擬桌_pl.Controls.Add(Me.會議記錄_p)
        Me.虛擬桌_pl.Controls.Add(Me.派工人數紀錄表_p)
        Me.虛擬桌_pl.Controls.Add(Me.物料採購統計表_p)
        Me.虛擬桌_pl.Controls.Add(Me.聯絡函最高主管核准_p)
        Me.虛擬桌_pl.Controls.Add(Me.聯絡函部門主管審核_p)
        Me.虛擬桌_pl.Controls.Add(Me.部門聯絡函一覽表_p)
        Me.虛擬桌_pl.Controls.Add(Me.部門聯絡函申請_p)
        Me.虛擬桌_pl.Controls.Add(Me.倉儲分區控制表_p)
        Me.虛擬桌_pl.Controls.Add(Me.物料資料庫_p)
        Me.虛擬桌_pl.Controls.Add(Me.盤盈盤損審核_p)
        Me.虛擬桌_pl.Controls.Add(Me.盤盈盤損申請_p)
        Me.虛擬桌_pl.Controls.Add(Me.倉儲單據狀態看板_p)
        Me.虛擬桌_pl.Controls.Add(Me.物料退庫_p)
        Me.虛擬桌_pl.Controls.Add(Me.倉儲領料出庫_p)
        Me.虛擬桌_pl.Controls.Add(Me.倉儲領料審核_p)
        Me.虛擬桌_pl.Controls.Add(Me.倉儲領料申請_p)
        Me.虛擬桌_pl.Controls.Add(Me.物料轉倉出庫_p)
        Me.虛擬桌_pl.Controls.Add(Me.物料轉倉審核_p)
        Me.虛擬桌_pl.Controls.Add(Me.物料轉倉申請_p)
        Me.虛擬桌_pl.Controls.Add(Me.倉儲控制表_p)
        Me.虛擬桌_pl.Controls.Add(Me.倉儲入庫驗收_p)
        Me.虛擬桌_pl.Controls.Add(Me.安培容量計算表_p)
        Me.虛擬桌_pl.Controls.Add(Me.單次授權功能_p)
        Me.虛擬桌_pl.Controls.Add(Me.簽名檔管理_p)
        Me.虛擬桌_pl.Controls.Add(Me.FTP資料夾管理_p)
        Me.虛擬桌_pl.Controls.Add(Me.系統執行檔版本管理_p)
        Me.虛擬桌_pl.Controls.Add(Me.系統對應電腦註冊_p)
        Me.虛擬桌_pl.Controls.Add(Me.系統編碼規則_p)
    End Sub
End Class
