Partial Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    'NOTE: 以下為 Windows Form 設計工具所需的程序
    'NOTE: 以下程序須使用 Windows Form 設計工具進行修改
    'NOTE: 請不要使用程式碼編輯器進行修改
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        採購單一級核准_lb.Name = "採購單一級核准_lb"
        採購單一級核准_lb.Size = New System.Drawing.Size(84, 15)
        採購單一級核准_lb.TabIndex = 1
        採購單一級核准_lb.Text = "採購單一級核准"
        '
        '採購單一級核准_pb
        '
        採購單一級核准_pb.BackgroundImage = My.Resources.Resources.check
        採購單一級核准_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        採購單一級核准_pb.Cursor = System.Windows.Forms.Cursors.Hand
        採購單一級核准_pb.Location = New System.Drawing.Point(11, 1)
        採購單一級核准_pb.Name = "採購單一級核准_pb"
        採購單一級核准_pb.Size = New System.Drawing.Size(25, 25)
        採購單一級核准_pb.TabIndex = 0
        採購單一級核准_pb.TabStop = False
        '
        '採購單編輯_p
        '
        採購單編輯_p.BackColor = System.Drawing.Color.Transparent
        採購單編輯_p.Controls.Add(採購單編輯_lb)
        採購單編輯_p.Controls.Add(採購單編輯_pb)
        採購單編輯_p.Location = New System.Drawing.Point(0, 551)
        採購單編輯_p.Name = "採購單編輯_p"
        採購單編輯_p.Size = New System.Drawing.Size(175, 30)
        採購單編輯_p.TabIndex = 1675
        '
        '採購單編輯_lb
        '
        採購單編輯_lb.AutoSize = True
        採購單編輯_lb.Cursor = System.Windows.Forms.Cursors.Hand
        採購單編輯_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        採購單編輯_lb.ForeColor = System.Drawing.Color.Teal
        採購單編輯_lb.Location = New System.Drawing.Point(39, 7)
        採購單編輯_lb.Name = "採購單編輯_lb"
        採購單編輯_lb.Size = New System.Drawing.Size(82, 15)
        採購單編輯_lb.TabIndex = 1
        採購單編輯_lb.Text = "採購單----編輯"
        '
        '採購單編輯_pb
        '
        採購單編輯_pb.BackgroundImage = My.Resources.Resources.pen
        採購單編輯_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        採購單編輯_pb.Cursor = System.Windows.Forms.Cursors.Hand
        採購單編輯_pb.Location = New System.Drawing.Point(11, 1)
        採購單編輯_pb.Name = "採購單編輯_pb"
        採購單編輯_pb.Size = New System.Drawing.Size(25, 25)
        採購單編輯_pb.TabIndex = 0
        採購單編輯_pb.TabStop = False
        '
        '採購單詢價_p
        '
        採購單詢價_p.BackColor = System.Drawing.Color.Transparent
        採購單詢價_p.Controls.Add(採購單詢價_lb)
        採購單詢價_p.Controls.Add(採購單詢價_pb)
        採購單詢價_p.Location = New System.Drawing.Point(0, 522)
        採購單詢價_p.Name = "採購單詢價_p"
        採購單詢價_p.Size = New System.Drawing.Size(175, 30)
        採購單詢價_p.TabIndex = 1674
        '
        '採購單詢價_lb
        '
        採購單詢價_lb.AutoSize = True
        採購單詢價_lb.Cursor = System.Windows.Forms.Cursors.Hand
        採購單詢價_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        採購單詢價_lb.ForeColor = System.Drawing.Color.Teal
        採購單詢價_lb.Location = New System.Drawing.Point(39, 7)
        採購單詢價_lb.Name = "採購單詢價_lb"
        採購單詢價_lb.Size = New System.Drawing.Size(82, 15)
        採購單詢價_lb.TabIndex = 1
        採購單詢價_lb.Text = "採購單----詢價"
        '
        '採購單詢價_pb
        '
        採購單詢價_pb.BackgroundImage = My.Resources.Resources.pen
        採購單詢價_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        採購單詢價_pb.Cursor = System.Windows.Forms.Cursors.Hand
        採購單詢價_pb.Location = New System.Drawing.Point(11, 1)
        採購單詢價_pb.Name = "採購單詢價_pb"
        採購單詢價_pb.Size = New System.Drawing.Size(25, 25)
        採購單詢價_pb.TabIndex = 0
        採購單詢價_pb.TabStop = False
        '
        '請購一覽表_p
        '
        請購一覽表_p.BackColor = System.Drawing.Color.Transparent
        請購一覽表_p.Controls.Add(請購一覽表_lb)
        請購一覽表_p.Controls.Add(請購一覽表_pb)
        請購一覽表_p.Location = New System.Drawing.Point(0, 493)
        請購一覽表_p.Name = "請購一覽表_p"
        請購一覽表_p.Size = New System.Drawing.Size(175, 30)
        請購一覽表_p.TabIndex = 1673
        '
        '請購一覽表_lb
        '
        請購一覽表_lb.AutoSize = True
        請購一覽表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        請購一覽表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        請購一覽表_lb.ForeColor = System.Drawing.Color.Teal
        請購一覽表_lb.Location = New System.Drawing.Point(39, 7)
        請購一覽表_lb.Name = "請購一覽表_lb"
        請購一覽表_lb.Size = New System.Drawing.Size(104, 15)
        請購一覽表_lb.TabIndex = 1
        請購一覽表_lb.Text = "請購單----歷史檔案"
        '
        '請購一覽表_pb
        '
        請購一覽表_pb.BackgroundImage = My.Resources.Resources.Report
        請購一覽表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        請購一覽表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        請購一覽表_pb.Location = New System.Drawing.Point(11, 1)
        請購一覽表_pb.Name = "請購一覽表_pb"
        請購一覽表_pb.Size = New System.Drawing.Size(25, 25)
        請購一覽表_pb.TabIndex = 0
        請購一覽表_pb.TabStop = False
        '
        '請購單核準_p
        '
        請購單核準_p.BackColor = System.Drawing.Color.Transparent
        請購單核準_p.Controls.Add(請購單核準_lb)
        請購單核準_p.Controls.Add(請購單核準_pb)
        請購單核準_p.Location = New System.Drawing.Point(0, 464)
        請購單核準_p.Name = "請購單核準_p"
        請購單核準_p.Size = New System.Drawing.Size(175, 30)
        請購單核準_p.TabIndex = 1672
        '
        '請購單核準_lb
        '
        請購單核準_lb.AutoSize = True
        請購單核準_lb.Cursor = System.Windows.Forms.Cursors.Hand
        請購單核準_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        請購單核準_lb.ForeColor = System.Drawing.Color.Teal
        請購單核準_lb.Location = New System.Drawing.Point(39, 7)
        請購單核準_lb.Name = "請購單核準_lb"
        請購單核準_lb.Size = New System.Drawing.Size(82, 15)
        請購單核準_lb.TabIndex = 1
        請購單核準_lb.Text = "請購單----核準"
        '
        '請購單核準_pb
        '
        請購單核準_pb.BackgroundImage = My.Resources.Resources.check
        請購單核準_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        請購單核準_pb.Cursor = System.Windows.Forms.Cursors.Hand
        請購單核準_pb.Location = New System.Drawing.Point(11, 1)
        請購單核準_pb.Name = "請購單核準_pb"
        請購單核準_pb.Size = New System.Drawing.Size(25, 25)
        請購單核準_pb.TabIndex = 0
        請購單核準_pb.TabStop = False
        '
        '請購單申請_p
        '
        請購單申請_p.BackColor = System.Drawing.Color.Transparent
        請購單申請_p.Controls.Add(請購單申請_lb)
        請購單申請_p.Controls.Add(請購單申請_pb)
        請購單申請_p.Location = New System.Drawing.Point(0, 435)
        請購單申請_p.Name = "請購單申請_p"
        請購單申請_p.Size = New System.Drawing.Size(175, 30)
        請購單申請_p.TabIndex = 1671
        '
        '請購單申請_lb
        '
        請購單申請_lb.AutoSize = True
        請購單申請_lb.Cursor = System.Windows.Forms.Cursors.Hand
        請購單申請_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        請購單申請_lb.ForeColor = System.Drawing.Color.Teal
        請購單申請_lb.Location = New System.Drawing.Point(39, 7)
        請購單申請_lb.Name = "請購單申請_lb"
        請購單申請_lb.Size = New System.Drawing.Size(82, 15)
        請購單申請_lb.TabIndex = 1
        請購單申請_lb.Text = "請購單----申請"
        '
        '請購單申請_pb
        '
        請購單申請_pb.BackgroundImage = My.Resources.Resources.basket_back
        請購單申請_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        請購單申請_pb.Cursor = System.Windows.Forms.Cursors.Hand
        請購單申請_pb.Location = New System.Drawing.Point(11, 1)
        請購單申請_pb.Name = "請購單申請_pb"
        請購單申請_pb.Size = New System.Drawing.Size(25, 25)
        請購單申請_pb.TabIndex = 0
        請購單申請_pb.TabStop = False
        '
        '客戶資料表_p
        '
        客戶資料表_p.BackColor = System.Drawing.Color.Transparent
        客戶資料表_p.Controls.Add(客戶資料表_lb)
        客戶資料表_p.Controls.Add(客戶資料表_pb)
        客戶資料表_p.Location = New System.Drawing.Point(0, 406)
        客戶資料表_p.Name = "客戶資料表_p"
        客戶資料表_p.Size = New System.Drawing.Size(175, 30)
        客戶資料表_p.TabIndex = 1670
        '
        '客戶資料表_lb
        '
        客戶資料表_lb.AutoSize = True
        客戶資料表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        客戶資料表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        客戶資料表_lb.ForeColor = System.Drawing.Color.Green
        客戶資料表_lb.Location = New System.Drawing.Point(39, 7)
        客戶資料表_lb.Name = "客戶資料表_lb"
        客戶資料表_lb.Size = New System.Drawing.Size(62, 15)
        客戶資料表_lb.TabIndex = 1
        客戶資料表_lb.Text = "客戶資料表"
        '
        '客戶資料表_pb
        '
        客戶資料表_pb.BackgroundImage = My.Resources.Resources.Sys_Command
        客戶資料表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        客戶資料表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        客戶資料表_pb.Location = New System.Drawing.Point(11, 1)
        客戶資料表_pb.Name = "客戶資料表_pb"
        客戶資料表_pb.Size = New System.Drawing.Size(25, 25)
        客戶資料表_pb.TabIndex = 0
        客戶資料表_pb.TabStop = False
        '
        '工程分區控制表_p
        '
        工程分區控制表_p.BackColor = System.Drawing.Color.Transparent
        工程分區控制表_p.Controls.Add(工程分區控制表_lb)
        工程分區控制表_p.Controls.Add(工程分區控制表_pb)
        工程分區控制表_p.Location = New System.Drawing.Point(0, 377)
        工程分區控制表_p.Name = "工程分區控制表_p"
        工程分區控制表_p.Size = New System.Drawing.Size(175, 30)
        工程分區控制表_p.TabIndex = 1669
        '
        '工程分區控制表_lb
        '
        工程分區控制表_lb.AutoSize = True
        工程分區控制表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        工程分區控制表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        工程分區控制表_lb.ForeColor = System.Drawing.Color.Green
        工程分區控制表_lb.Location = New System.Drawing.Point(39, 7)
        工程分區控制表_lb.Name = "工程分區控制表_lb"
        工程分區控制表_lb.Size = New System.Drawing.Size(84, 15)
        工程分區控制表_lb.TabIndex = 1
        工程分區控制表_lb.Text = "工程分區控制表"
        '
        '工程分區控制表_pb
        '
        工程分區控制表_pb.BackgroundImage = My.Resources.Resources.Sys_Command
        工程分區控制表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        工程分區控制表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        工程分區控制表_pb.Location = New System.Drawing.Point(11, 1)
        工程分區控制表_pb.Name = "工程分區控制表_pb"
        工程分區控制表_pb.Size = New System.Drawing.Size(25, 25)
        工程分區控制表_pb.TabIndex = 0
        工程分區控制表_pb.TabStop = False
        '
        '合約工程圖庫管理_p
        '
        合約工程圖庫管理_p.BackColor = System.Drawing.Color.Transparent
        合約工程圖庫管理_p.Controls.Add(合約工程圖庫管理_lb)
        合約工程圖庫管理_p.Controls.Add(合約工程圖庫管理_pb)
        合約工程圖庫管理_p.Location = New System.Drawing.Point(0, 348)
        合約工程圖庫管理_p.Name = "合約工程圖庫管理_p"
        合約工程圖庫管理_p.Size = New System.Drawing.Size(175, 30)
        合約工程圖庫管理_p.TabIndex = 1668
        '
        '合約工程圖庫管理_lb
        '
        合約工程圖庫管理_lb.AutoSize = True
        合約工程圖庫管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約工程圖庫管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約工程圖庫管理_lb.ForeColor = System.Drawing.Color.Green
        合約工程圖庫管理_lb.Location = New System.Drawing.Point(39, 7)
        合約工程圖庫管理_lb.Name = "合約工程圖庫管理_lb"
        合約工程圖庫管理_lb.Size = New System.Drawing.Size(95, 15)
        合約工程圖庫管理_lb.TabIndex = 1
        合約工程圖庫管理_lb.Text = "合約工程圖庫管理"
        '
        '合約工程圖庫管理_pb
        '
        合約工程圖庫管理_pb.BackgroundImage = My.Resources.Resources.AdministrativeTools1
        合約工程圖庫管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約工程圖庫管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約工程圖庫管理_pb.Location = New System.Drawing.Point(11, 1)
        合約工程圖庫管理_pb.Name = "合約工程圖庫管理_pb"
        合約工程圖庫管理_pb.Size = New System.Drawing.Size(25, 25)
        合約工程圖庫管理_pb.TabIndex = 0
        合約工程圖庫管理_pb.TabStop = False
        '
        '合約結案控制表_p
        '
        合約結案控制表_p.BackColor = System.Drawing.Color.Transparent
        合約結案控制表_p.Controls.Add(合約結案控制表_lb)
        合約結案控制表_p.Controls.Add(合約結案控制表_pb)
        合約結案控制表_p.Location = New System.Drawing.Point(0, 319)
        合約結案控制表_p.Name = "合約結案控制表_p"
        合約結案控制表_p.Size = New System.Drawing.Size(175, 30)
        合約結案控制表_p.TabIndex = 1667
        '
        '合約結案控制表_lb
        '
        合約結案控制表_lb.AutoSize = True
        合約結案控制表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約結案控制表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約結案控制表_lb.ForeColor = System.Drawing.Color.Green
        合約結案控制表_lb.Location = New System.Drawing.Point(39, 7)
        合約結案控制表_lb.Name = "合約結案控制表_lb"
        合約結案控制表_lb.Size = New System.Drawing.Size(84, 15)
        合約結案控制表_lb.TabIndex = 1
        合約結案控制表_lb.Text = "合約結案控制表"
        合約結案控制表_lb.UseMnemonic = False
        '
        '合約結案控制表_pb
        '
        合約結案控制表_pb.BackgroundImage = My.Resources.Resources.box_64x64
        合約結案控制表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約結案控制表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約結案控制表_pb.Location = New System.Drawing.Point(11, 1)
        合約結案控制表_pb.Name = "合約結案控制表_pb"
        合約結案控制表_pb.Size = New System.Drawing.Size(25, 25)
        合約結案控制表_pb.TabIndex = 0
        合約結案控制表_pb.TabStop = False
        '
        '合約保固書_p
        '
        合約保固書_p.BackColor = System.Drawing.Color.Transparent
        合約保固書_p.Controls.Add(合約保固書_lb)
        合約保固書_p.Controls.Add(合約保固書_pb)
        合約保固書_p.Location = New System.Drawing.Point(0, 290)
        合約保固書_p.Name = "合約保固書_p"
        合約保固書_p.Size = New System.Drawing.Size(175, 30)
        合約保固書_p.TabIndex = 1666
        '
        '合約保固書_lb
        '
        合約保固書_lb.AutoSize = True
        合約保固書_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約保固書_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約保固書_lb.ForeColor = System.Drawing.Color.Green
        合約保固書_lb.Location = New System.Drawing.Point(39, 7)
        合約保固書_lb.Name = "合約保固書_lb"
        合約保固書_lb.Size = New System.Drawing.Size(62, 15)
        合約保固書_lb.TabIndex = 1
        合約保固書_lb.Text = "合約保固書"
        合約保固書_lb.UseMnemonic = False
        '
        '合約保固書_pb
        '
        合約保固書_pb.BackgroundImage = My.Resources.Resources.Shipping5
        合約保固書_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約保固書_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約保固書_pb.Location = New System.Drawing.Point(11, 1)
        合約保固書_pb.Name = "合約保固書_pb"
        合約保固書_pb.Size = New System.Drawing.Size(25, 25)
        合約保固書_pb.TabIndex = 0
        合約保固書_pb.TabStop = False
        '
        '合約驗收控制表_p
        '
        合約驗收控制表_p.BackColor = System.Drawing.Color.Transparent
        合約驗收控制表_p.Controls.Add(合約驗收控制表_lb)
        合約驗收控制表_p.Controls.Add(合約驗收控制表_pb)
        合約驗收控制表_p.Location = New System.Drawing.Point(0, 261)
        合約驗收控制表_p.Name = "合約驗收控制表_p"
        合約驗收控制表_p.Size = New System.Drawing.Size(175, 30)
        合約驗收控制表_p.TabIndex = 1665
        '
        '合約驗收控制表_lb
        '
        合約驗收控制表_lb.AutoSize = True
        合約驗收控制表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約驗收控制表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約驗收控制表_lb.ForeColor = System.Drawing.Color.Green
        合約驗收控制表_lb.Location = New System.Drawing.Point(39, 7)
        合約驗收控制表_lb.Name = "合約驗收控制表_lb"
        合約驗收控制表_lb.Size = New System.Drawing.Size(84, 15)
        合約驗收控制表_lb.TabIndex = 1
        合約驗收控制表_lb.Text = "合約驗收控制表"
        合約驗收控制表_lb.UseMnemonic = False
        '
        '合約驗收控制表_pb
        '
        合約驗收控制表_pb.BackgroundImage = My.Resources.Resources.check
        合約驗收控制表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約驗收控制表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約驗收控制表_pb.Location = New System.Drawing.Point(11, 1)
        合約驗收控制表_pb.Name = "合約驗收控制表_pb"
        合約驗收控制表_pb.Size = New System.Drawing.Size(25, 25)
        合約驗收控制表_pb.TabIndex = 0
        合約驗收控制表_pb.TabStop = False
        '
        '合約驗收單_p
        '
        合約驗收單_p.BackColor = System.Drawing.Color.Transparent
        合約驗收單_p.Controls.Add(合約驗收單_lb)
        合約驗收單_p.Controls.Add(合約驗收單_pb)
        合約驗收單_p.Location = New System.Drawing.Point(0, 232)
        合約驗收單_p.Name = "合約驗收單_p"
        合約驗收單_p.Size = New System.Drawing.Size(175, 30)
        合約驗收單_p.TabIndex = 1664
        '
        '合約驗收單_lb
        '
        合約驗收單_lb.AutoSize = True
        合約驗收單_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約驗收單_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約驗收單_lb.ForeColor = System.Drawing.Color.Green
        合約驗收單_lb.Location = New System.Drawing.Point(39, 7)
        合約驗收單_lb.Name = "合約驗收單_lb"
        合約驗收單_lb.Size = New System.Drawing.Size(62, 15)
        合約驗收單_lb.TabIndex = 1
        合約驗收單_lb.Text = "合約驗收單"
        合約驗收單_lb.UseMnemonic = False
        '
        '合約驗收單_pb
        '
        合約驗收單_pb.BackgroundImage = My.Resources.Resources.pen
        合約驗收單_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約驗收單_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約驗收單_pb.Location = New System.Drawing.Point(11, 1)
        合約驗收單_pb.Name = "合約驗收單_pb"
        合約驗收單_pb.Size = New System.Drawing.Size(25, 25)
        合約驗收單_pb.TabIndex = 0
        合約驗收單_pb.TabStop = False
        '
        '合約請款控制表_p
        '
        合約請款控制表_p.BackColor = System.Drawing.Color.Transparent
        合約請款控制表_p.Controls.Add(合約請款控制表_lb)
        合約請款控制表_p.Controls.Add(合約請款控制表_pb)
        合約請款控制表_p.Location = New System.Drawing.Point(0, 203)
        合約請款控制表_p.Name = "合約請款控制表_p"
        合約請款控制表_p.Size = New System.Drawing.Size(175, 30)
        合約請款控制表_p.TabIndex = 1663
        '
        '合約請款控制表_lb
        '
        合約請款控制表_lb.AutoSize = True
        合約請款控制表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約請款控制表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約請款控制表_lb.ForeColor = System.Drawing.Color.Green
        合約請款控制表_lb.Location = New System.Drawing.Point(39, 7)
        合約請款控制表_lb.Name = "合約請款控制表_lb"
        合約請款控制表_lb.Size = New System.Drawing.Size(84, 15)
        合約請款控制表_lb.TabIndex = 1
        合約請款控制表_lb.Text = "合約請款控制表"
        '
        '合約請款控制表_pb
        '
        合約請款控制表_pb.BackgroundImage = My.Resources.Resources.Money2
        合約請款控制表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約請款控制表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約請款控制表_pb.Location = New System.Drawing.Point(11, 1)
        合約請款控制表_pb.Name = "合約請款控制表_pb"
        合約請款控制表_pb.Size = New System.Drawing.Size(25, 25)
        合約請款控制表_pb.TabIndex = 0
        合約請款控制表_pb.TabStop = False
        '
        '合約請款單_p
        '
        合約請款單_p.BackColor = System.Drawing.Color.Transparent
        合約請款單_p.Controls.Add(合約請款單_lb)
        合約請款單_p.Controls.Add(合約請款單_pb)
        合約請款單_p.Location = New System.Drawing.Point(0, 174)
        合約請款單_p.Name = "合約請款單_p"
        合約請款單_p.Size = New System.Drawing.Size(175, 30)
        合約請款單_p.TabIndex = 1662
        '
        '合約請款單_lb
        '
        合約請款單_lb.AutoSize = True
        合約請款單_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約請款單_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約請款單_lb.ForeColor = System.Drawing.Color.Green
        合約請款單_lb.Location = New System.Drawing.Point(39, 7)
        合約請款單_lb.Name = "合約請款單_lb"
        合約請款單_lb.Size = New System.Drawing.Size(62, 15)
        合約請款單_lb.TabIndex = 1
        合約請款單_lb.Text = "合約請款單"
        '
        '合約請款單_pb
        '
        合約請款單_pb.BackgroundImage = My.Resources.Resources.Payment
        合約請款單_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約請款單_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約請款單_pb.Location = New System.Drawing.Point(11, 1)
        合約請款單_pb.Name = "合約請款單_pb"
        合約請款單_pb.Size = New System.Drawing.Size(25, 25)
        合約請款單_pb.TabIndex = 0
        合約請款單_pb.TabStop = False
        '
        '附錄合約_p
        '
        附錄合約_p.BackColor = System.Drawing.Color.Transparent
        附錄合約_p.Controls.Add(附錄合約_lb)
        附錄合約_p.Controls.Add(附錄合約_pb)
        附錄合約_p.Location = New System.Drawing.Point(0, 145)
        附錄合約_p.Name = "附錄合約_p"
        附錄合約_p.Size = New System.Drawing.Size(175, 30)
        附錄合約_p.TabIndex = 1661
        '
        '附錄合約_lb
        '
        附錄合約_lb.AutoSize = True
        附錄合約_lb.Cursor = System.Windows.Forms.Cursors.Hand
        附錄合約_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        附錄合約_lb.ForeColor = System.Drawing.Color.Green
        附錄合約_lb.Location = New System.Drawing.Point(39, 7)
        附錄合約_lb.Name = "附錄合約_lb"
        附錄合約_lb.Size = New System.Drawing.Size(51, 15)
        附錄合約_lb.TabIndex = 1
        附錄合約_lb.Text = "附錄合約"
        '
        '附錄合約_pb
        '
        附錄合約_pb.BackgroundImage = My.Resources.Resources.Book
        附錄合約_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        附錄合約_pb.Cursor = System.Windows.Forms.Cursors.Hand
        附錄合約_pb.Location = New System.Drawing.Point(11, 1)
        附錄合約_pb.Name = "附錄合約_pb"
        附錄合約_pb.Size = New System.Drawing.Size(25, 25)
        附錄合約_pb.TabIndex = 0
        附錄合約_pb.TabStop = False
        '
        '合約本文_p
        '
        合約本文_p.BackColor = System.Drawing.Color.Transparent
        合約本文_p.Controls.Add(合約本文_lb)
        合約本文_p.Controls.Add(合約本文_pb)
        合約本文_p.Location = New System.Drawing.Point(0, 116)
        合約本文_p.Name = "合約本文_p"
        合約本文_p.Size = New System.Drawing.Size(175, 30)
        合約本文_p.TabIndex = 1660
        '
        '合約本文_lb
        '
        合約本文_lb.AutoSize = True
        合約本文_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約本文_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約本文_lb.ForeColor = System.Drawing.Color.Green
        合約本文_lb.Location = New System.Drawing.Point(39, 7)
        合約本文_lb.Name = "合約本文_lb"
        合約本文_lb.Size = New System.Drawing.Size(51, 15)
        合約本文_lb.TabIndex = 1
        合約本文_lb.Text = "合約本文"
        '
        '合約本文_pb
        '
        合約本文_pb.BackgroundImage = My.Resources.Resources.Book
        合約本文_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約本文_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約本文_pb.Location = New System.Drawing.Point(11, 1)
        合約本文_pb.Name = "合約本文_pb"
        合約本文_pb.Size = New System.Drawing.Size(25, 25)
        合約本文_pb.TabIndex = 0
        合約本文_pb.TabStop = False
        '
        '合約報價單_p
        '
        合約報價單_p.BackColor = System.Drawing.Color.Transparent
        合約報價單_p.Controls.Add(合約報價單_lb)
        合約報價單_p.Controls.Add(合約報價單_pb)
        合約報價單_p.Location = New System.Drawing.Point(0, 87)
        合約報價單_p.Name = "合約報價單_p"
        合約報價單_p.Size = New System.Drawing.Size(175, 30)
        合約報價單_p.TabIndex = 1659
        '
        '合約報價單_lb
        '
        合約報價單_lb.AutoSize = True
        合約報價單_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約報價單_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約報價單_lb.ForeColor = System.Drawing.Color.Green
        合約報價單_lb.Location = New System.Drawing.Point(39, 7)
        合約報價單_lb.Name = "合約報價單_lb"
        合約報價單_lb.Size = New System.Drawing.Size(62, 15)
        合約報價單_lb.TabIndex = 1
        合約報價單_lb.Text = "合約報價單"
        '
        '合約報價單_pb
        '
        合約報價單_pb.BackgroundImage = My.Resources.Resources.pen
        合約報價單_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約報價單_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約報價單_pb.Location = New System.Drawing.Point(11, 1)
        合約報價單_pb.Name = "合約報價單_pb"
        合約報價單_pb.Size = New System.Drawing.Size(25, 25)
        合約報價單_pb.TabIndex = 0
        合約報價單_pb.TabStop = False
        '
        '個人帳號管理_p
        '
        個人帳號管理_p.BackColor = System.Drawing.Color.Transparent
        個人帳號管理_p.Controls.Add(個人帳號管理_lb)
        個人帳號管理_p.Controls.Add(個人帳號管理_pb)
        個人帳號管理_p.Location = New System.Drawing.Point(0, 58)
        個人帳號管理_p.Name = "個人帳號管理_p"
        個人帳號管理_p.Size = New System.Drawing.Size(175, 30)
        個人帳號管理_p.TabIndex = 1658
        '
        '個人帳號管理_lb
        '
        個人帳號管理_lb.AutoSize = True
        個人帳號管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        個人帳號管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        個人帳號管理_lb.ForeColor = System.Drawing.Color.Black
        個人帳號管理_lb.Location = New System.Drawing.Point(39, 7)
        個人帳號管理_lb.Name = "個人帳號管理_lb"
        個人帳號管理_lb.Size = New System.Drawing.Size(73, 15)
        個人帳號管理_lb.TabIndex = 1
        個人帳號管理_lb.Text = "個人帳號管理"
        '
        '個人帳號管理_pb
        '
        個人帳號管理_pb.BackgroundImage = My.Resources.Resources.Personnel1
        個人帳號管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        個人帳號管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        個人帳號管理_pb.Location = New System.Drawing.Point(11, 1)
        個人帳號管理_pb.Name = "個人帳號管理_pb"
        個人帳號管理_pb.Size = New System.Drawing.Size(25, 25)
        個人帳號管理_pb.TabIndex = 0
        個人帳號管理_pb.TabStop = False
        '
        '文件伺服器_p
        '
        文件伺服器_p.BackColor = System.Drawing.Color.Transparent
        文件伺服器_p.Controls.Add(文件伺服器_lb)
        文件伺服器_p.Controls.Add(文件伺服器_pb)
        文件伺服器_p.Location = New System.Drawing.Point(0, 0)
        文件伺服器_p.Name = "文件伺服器_p"
        文件伺服器_p.Size = New System.Drawing.Size(175, 30)
        文件伺服器_p.TabIndex = 1657
        '
        '文件伺服器_lb
        '
        文件伺服器_lb.AutoSize = True
        文件伺服器_lb.Cursor = System.Windows.Forms.Cursors.Hand
        文件伺服器_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        文件伺服器_lb.ForeColor = System.Drawing.Color.Black
        文件伺服器_lb.Location = New System.Drawing.Point(39, 7)
        文件伺服器_lb.Name = "文件伺服器_lb"
        文件伺服器_lb.Size = New System.Drawing.Size(62, 15)
        文件伺服器_lb.TabIndex = 1
        文件伺服器_lb.Text = "文件伺服器"
        '
        '文件伺服器_pb
        '
        文件伺服器_pb.BackgroundImage = My.Resources.Resources.SAVER
        文件伺服器_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        文件伺服器_pb.Cursor = System.Windows.Forms.Cursors.Hand
        文件伺服器_pb.Location = New System.Drawing.Point(11, 1)
        文件伺服器_pb.Name = "文件伺服器_pb"
        文件伺服器_pb.Size = New System.Drawing.Size(25, 25)
        文件伺服器_pb.TabIndex = 0
        文件伺服器_pb.TabStop = False
        '
        '合約執行進度_p
        '
        合約執行進度_p.BackColor = System.Drawing.Color.Transparent
        合約執行進度_p.Controls.Add(合約執行進度_lb)
        合約執行進度_p.Controls.Add(合約執行進度_pb)
        合約執行進度_p.Location = New System.Drawing.Point(0, 29)
        合約執行進度_p.Name = "合約執行進度_p"
        合約執行進度_p.Size = New System.Drawing.Size(175, 30)
        合約執行進度_p.TabIndex = 1656
        '
        '合約執行進度_lb
        '
        合約執行進度_lb.AutoSize = True
        合約執行進度_lb.Cursor = System.Windows.Forms.Cursors.Hand
        合約執行進度_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        合約執行進度_lb.ForeColor = System.Drawing.Color.Green
        合約執行進度_lb.Location = New System.Drawing.Point(39, 7)
        合約執行進度_lb.Name = "合約執行進度_lb"
        合約執行進度_lb.Size = New System.Drawing.Size(73, 15)
        合約執行進度_lb.TabIndex = 1
        合約執行進度_lb.Text = "合約執行進度"
        '
        '合約執行進度_pb
        '
        合約執行進度_pb.BackgroundImage = My.Resources.Resources.Report
        合約執行進度_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        合約執行進度_pb.Cursor = System.Windows.Forms.Cursors.Hand
        合約執行進度_pb.Location = New System.Drawing.Point(11, 1)
        合約執行進度_pb.Name = "合約執行進度_pb"
        合約執行進度_pb.Size = New System.Drawing.Size(25, 25)
        合約執行進度_pb.TabIndex = 0
        合約執行進度_pb.TabStop = False
        '
        '代辦事項_tv
        '
        代辦事項_tv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        代辦事項_tv.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        代辦事項_tv.HotTracking = True
        代辦事項_tv.Indent = 20
        代辦事項_tv.ItemHeight = 20
        代辦事項_tv.Location = New System.Drawing.Point(-1, 58)
        代辦事項_tv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        代辦事項_tv.Name = "代辦事項_tv"
        代辦事項_tv.Size = New System.Drawing.Size(350, 622)
        代辦事項_tv.TabIndex = 1732
        '
        'Panel1
        '
        Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel1.Controls.Add(驗收未簽回_dgv)
        Panel1.Controls.Add(保固未簽回_dgv)
        Panel1.Controls.Add(合約未簽回_dgv)
        Panel1.Controls.Add(報價未簽回_dgv)
        Panel1.Controls.Add(報價未完成_dgv)
        Panel1.Controls.Add(合約未放行_dgv)
        Panel1.Controls.Add(合約預估利潤_dgv)
        Panel1.Controls.Add(未開工程進度表_dgv)
        Panel1.Controls.Add(合約未指定主管_dgv)
        Panel1.Controls.Add(合約未驗收_dgv)
        Panel1.Controls.Add(合約請款5_dgv)
        Panel1.Controls.Add(合約請款4_dgv)
        Panel1.Controls.Add(合約請款3_dgv)
        Panel1.Controls.Add(合約請款2_dgv)
        Panel1.Controls.Add(合約請款1_dgv)
        Panel1.Controls.Add(聯絡函_未驗收_dgv)
        Panel1.Controls.Add(聯絡函_未執行_dgv)
        Panel1.Controls.Add(聯絡函_未收_dgv)
        Panel1.Controls.Add(聯絡函_未審_dgv)
        Panel1.Controls.Add(採購核准12_dgv)
        Panel1.Controls.Add(請購單_dgv)
        Panel1.Controls.Add(採購核准11_dgv)
        Panel1.Controls.Add(詢價單_dgv)
        Panel1.Location = New System.Drawing.Point(3, 32)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(534, 333)
        Panel1.TabIndex = 1655
        '
        '驗收未簽回_dgv
        '
        驗收未簽回_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        驗收未簽回_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        驗收未簽回_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        驗收未簽回_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        驗收未簽回_dgv.DefaultCellStyle = DataGridViewCellStyle2
        驗收未簽回_dgv.Location = New System.Drawing.Point(111, 59)
        驗收未簽回_dgv.Name = "驗收未簽回_dgv"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        驗收未簽回_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        驗收未簽回_dgv.RowHeadersWidth = 5
        驗收未簽回_dgv.RowTemplate.Height = 24
        驗收未簽回_dgv.Size = New System.Drawing.Size(30, 22)
        驗收未簽回_dgv.TabIndex = 673
        '
        '保固未簽回_dgv
        '
        保固未簽回_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        保固未簽回_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        保固未簽回_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        保固未簽回_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        保固未簽回_dgv.DefaultCellStyle = DataGridViewCellStyle5
        保固未簽回_dgv.Location = New System.Drawing.Point(219, 59)
        保固未簽回_dgv.Name = "保固未簽回_dgv"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        保固未簽回_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        保固未簽回_dgv.RowHeadersWidth = 5
        保固未簽回_dgv.RowTemplate.Height = 24
        保固未簽回_dgv.Size = New System.Drawing.Size(30, 22)
        保固未簽回_dgv.TabIndex = 672
        '
        '合約未簽回_dgv
        '
        合約未簽回_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        合約未簽回_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        合約未簽回_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        合約未簽回_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        合約未簽回_dgv.DefaultCellStyle = DataGridViewCellStyle8
        合約未簽回_dgv.Location = New System.Drawing.Point(183, 59)
        合約未簽回_dgv.Name = "合約未簽回_dgv"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        合約未簽回_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        合約未簽回_dgv.RowHeadersWidth = 5
        合約未簽回_dgv.RowTemplate.Height = 24
        合約未簽回_dgv.Size = New System.Drawing.Size(30, 22)
        合約未簽回_dgv.TabIndex = 671
        '
        '報價未簽回_dgv
        '
        報價未簽回_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        報價未簽回_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        報價未簽回_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        報價未簽回_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        報價未簽回_dgv.DefaultCellStyle = DataGridViewCellStyle11
        報價未簽回_dgv.Location = New System.Drawing.Point(147, 59)
        報價未簽回_dgv.Name = "報價未簽回_dgv"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        報價未簽回_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        報價未簽回_dgv.RowHeadersWidth = 5
        報價未簽回_dgv.RowTemplate.Height = 24
        報價未簽回_dgv.Size = New System.Drawing.Size(30, 22)
        報價未簽回_dgv.TabIndex = 670
        '
        '報價未完成_dgv
        '
        報價未完成_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        報價未完成_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        報價未完成_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        報價未完成_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        報價未完成_dgv.DefaultCellStyle = DataGridViewCellStyle14
        報價未完成_dgv.Location = New System.Drawing.Point(75, 59)
        報價未完成_dgv.Name = "報價未完成_dgv"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        報價未完成_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        報價未完成_dgv.RowHeadersWidth = 5
        報價未完成_dgv.RowTemplate.Height = 24
        報價未完成_dgv.Size = New System.Drawing.Size(30, 22)
        報價未完成_dgv.TabIndex = 668
        '
        '合約未放行_dgv
        '
        合約未放行_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        合約未放行_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        合約未放行_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        合約未放行_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        合約未放行_dgv.DefaultCellStyle = DataGridViewCellStyle17
        合約未放行_dgv.Location = New System.Drawing.Point(39, 59)
        合約未放行_dgv.Name = "合約未放行_dgv"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        合約未放行_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        合約未放行_dgv.RowHeadersWidth = 5
        合約未放行_dgv.RowTemplate.Height = 24
        合約未放行_dgv.Size = New System.Drawing.Size(30, 22)
        合約未放行_dgv.TabIndex = 667
        '
        '合約預估利潤_dgv
        '
        合約預估利潤_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        合約預估利潤_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        合約預估利潤_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        合約預估利潤_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        合約預估利潤_dgv.DefaultCellStyle = DataGridViewCellStyle20
        合約預估利潤_dgv.Location = New System.Drawing.Point(3, 59)
        合約預估利潤_dgv.Name = "合約預估利潤_dgv"
    End Sub

End Class
