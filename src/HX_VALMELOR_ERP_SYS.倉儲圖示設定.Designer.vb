Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        虛擬桌_pl.Controls.Add(Me.系統通用變數管理_p)
        虛擬桌_pl.Controls.Add(Me.部門權限設定_p)
        虛擬桌_pl.Controls.Add(Me.系統組織架構設定_p)
        虛擬桌_pl.Controls.Add(Me.系統權限預設表_p)
        虛擬桌_pl.Controls.Add(Me.系統使用者管理_p)
        虛擬桌_pl.Controls.Add(Me.系統組織結構與權限設定_p)
        虛擬桌_pl.Controls.Add(Me.人員ID卡系統配置設定_p)
        虛擬桌_pl.Controls.Add(Me.公司組織結構_p)
        虛擬桌_pl.Controls.Add(Me.工程分區控制表1_p)
        虛擬桌_pl.Controls.Add(Me.工程進度表_p)
        虛擬桌_pl.Controls.Add(Me.合約結案控制表1_p)
        虛擬桌_pl.Controls.Add(Me.合約驗收控制表1_p)
        虛擬桌_pl.Controls.Add(Me.供應商管理_p)
        虛擬桌_pl.Controls.Add(Me.合約驗收單1_p)
        虛擬桌_pl.Controls.Add(Me.樣品採購驗收對帳表_p)
        虛擬桌_pl.Controls.Add(Me.樣品來料驗收單_p)
        虛擬桌_pl.Controls.Add(Me.樣品採購單一覽表_p)
        虛擬桌_pl.Controls.Add(Me.樣品採購單二級核准_p)
        虛擬桌_pl.Controls.Add(Me.樣品採購單一級核准_p)
        虛擬桌_pl.Controls.Add(Me.樣品採購單生成_p)
        虛擬桌_pl.Controls.Add(Me.樣品請購單一覽表_p)
        虛擬桌_pl.Controls.Add(Me.樣品請購單核准_p)
        虛擬桌_pl.Controls.Add(Me.樣品請購單申請_p)
        虛擬桌_pl.Controls.Add(Me.採購驗收對帳表_p)
        虛擬桌_pl.Controls.Add(Me.入庫驗收單_p)
        虛擬桌_pl.Controls.Add(Me.採購單一覽表_p)
        虛擬桌_pl.Controls.Add(Me.採購單二級核准_p)
        虛擬桌_pl.Controls.Add(Me.採購單一級核准_p)
        虛擬桌_pl.Controls.Add(Me.採購單編輯_p)
        虛擬桌_pl.Controls.Add(Me.採購單詢價_p)
        虛擬桌_pl.Controls.Add(Me.請購一覽表_p)
        虛擬桌_pl.Controls.Add(Me.請購單核準_p)
        虛擬桌_pl.Controls.Add(Me.請購單申請_p)
        虛擬桌_pl.Controls.Add(Me.客戶資料表_p)
        虛擬桌_pl.Controls.Add(Me.工程分區控制表_p)
        虛擬桌_pl.Controls.Add(Me.合約工程圖庫管理_p)
        虛擬桌_pl.Controls.Add(Me.合約結案控制表_p)
        虛擬桌_pl.Controls.Add(Me.合約保固書_p)
        虛擬桌_pl.Controls.Add(Me.合約驗收控制表_p)
        虛擬桌_pl.Controls.Add(Me.合約驗收單_p)
        虛擬桌_pl.Controls.Add(Me.合約請款控制表_p)
        虛擬桌_pl.Controls.Add(Me.合約請款單_p)
        虛擬桌_pl.Controls.Add(Me.附錄合約_p)
        虛擬桌_pl.Controls.Add(Me.合約本文_p)
        虛擬桌_pl.Controls.Add(Me.合約報價單_p)
        虛擬桌_pl.Controls.Add(Me.個人帳號管理_p)
        虛擬桌_pl.Controls.Add(Me.文件伺服器_p)
        虛擬桌_pl.Controls.Add(Me.合約執行進度_p)
        虛擬桌_pl.Location = New System.Drawing.Point(1, 25)
        虛擬桌_pl.Name = "虛擬桌_pl"
        虛擬桌_pl.Size = New System.Drawing.Size(1000, 681)
        虛擬桌_pl.TabIndex = 1656
        '
        '系統使用說明_p
        '
        Me.系統使用說明_p.BackColor = System.Drawing.Color.Transparent
        Me.系統使用說明_p.Controls.Add(Me.系統使用說明_lb)
        Me.系統使用說明_p.Controls.Add(Me.系統使用說明_pb)
        Me.系統使用說明_p.Location = New System.Drawing.Point(522, 493)
        Me.系統使用說明_p.Name = "系統使用說明_p"
        Me.系統使用說明_p.Size = New System.Drawing.Size(175, 30)
        Me.系統使用說明_p.TabIndex = 1743
        '
        '系統使用說明_lb
        '
        Me.系統使用說明_lb.AutoSize = True
        Me.系統使用說明_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統使用說明_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統使用說明_lb.ForeColor = System.Drawing.Color.Black
        Me.系統使用說明_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統使用說明_lb.Name = "系統使用說明_lb"
        Me.系統使用說明_lb.Size = New System.Drawing.Size(73, 15)
        Me.系統使用說明_lb.TabIndex = 1
        Me.系統使用說明_lb.Text = "系統使用說明"
        '
        '系統使用說明_pb
        '
        Me.系統使用說明_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Book
        Me.系統使用說明_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統使用說明_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統使用說明_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統使用說明_pb.Name = "系統使用說明_pb"
        Me.系統使用說明_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統使用說明_pb.TabIndex = 0
        Me.系統使用說明_pb.TabStop = False
        '
        '工程材料表_p
        '
        Me.工程材料表_p.BackColor = System.Drawing.Color.Transparent
        Me.工程材料表_p.Controls.Add(Me.工程材料表_lb)
        Me.工程材料表_p.Controls.Add(Me.工程材料表_pb)
        Me.工程材料表_p.Location = New System.Drawing.Point(522, 464)
        Me.工程材料表_p.Name = "工程材料表_p"
        Me.工程材料表_p.Size = New System.Drawing.Size(175, 30)
        Me.工程材料表_p.TabIndex = 1742
        '
        '工程材料表_lb
        '
        Me.工程材料表_lb.AutoSize = True
        Me.工程材料表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程材料表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工程材料表_lb.ForeColor = System.Drawing.Color.Red
        Me.工程材料表_lb.Location = New System.Drawing.Point(39, 7)
        Me.工程材料表_lb.Name = "工程材料表_lb"
        Me.工程材料表_lb.Size = New System.Drawing.Size(62, 15)
        Me.工程材料表_lb.TabIndex = 1
        Me.工程材料表_lb.Text = "工程材料表"
        Me.工程材料表_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '工程材料表_pb
        '
        Me.工程材料表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Edit_Text
        Me.工程材料表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.工程材料表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程材料表_pb.Location = New System.Drawing.Point(11, 1)
        Me.工程材料表_pb.Name = "工程材料表_pb"
        Me.工程材料表_pb.Size = New System.Drawing.Size(25, 25)
        Me.工程材料表_pb.TabIndex = 0
        Me.工程材料表_pb.TabStop = False
        '
        '供應商商品單價設定_p
        '
        Me.供應商商品單價設定_p.BackColor = System.Drawing.Color.Transparent
        Me.供應商商品單價設定_p.Controls.Add(Me.供應商商品單價設定_lb)
        Me.供應商商品單價設定_p.Controls.Add(Me.供應商商品單價設定_pb)
        Me.供應商商品單價設定_p.Location = New System.Drawing.Point(522, 435)
        Me.供應商商品單價設定_p.Name = "供應商商品單價設定_p"
        Me.供應商商品單價設定_p.Size = New System.Drawing.Size(175, 30)
        Me.供應商商品單價設定_p.TabIndex = 1741
        '
        '供應商商品單價設定_lb
        '
        Me.供應商商品單價設定_lb.AutoSize = True
        Me.供應商商品單價設定_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.供應商商品單價設定_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.供應商商品單價設定_lb.ForeColor = System.Drawing.Color.Teal
        Me.供應商商品單價設定_lb.Location = New System.Drawing.Point(39, 7)
        Me.供應商商品單價設定_lb.Name = "供應商商品單價設定_lb"
        Me.供應商商品單價設定_lb.Size = New System.Drawing.Size(106, 15)
        Me.供應商商品單價設定_lb.TabIndex = 1
        Me.供應商商品單價設定_lb.Text = "供應商商品單價設定"
        '
        '供應商商品單價設定_pb
        '
        Me.供應商商品單價設定_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Money2
        Me.供應商商品單價設定_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.供應商商品單價設定_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.供應商商品單價設定_pb.Location = New System.Drawing.Point(11, 1)
        Me.供應商商品單價設定_pb.Name = "供應商商品單價設定_pb"
        Me.供應商商品單價設定_pb.Size = New System.Drawing.Size(25, 25)
        Me.供應商商品單價設定_pb.TabIndex = 0
        Me.供應商商品單價設定_pb.TabStop = False
        '
        '合約報價單審核_p
        '
        Me.合約報價單審核_p.BackColor = System.Drawing.Color.Transparent
        Me.合約報價單審核_p.Controls.Add(Me.合約報價單審核_lb)
        Me.合約報價單審核_p.Controls.Add(Me.合約報價單審核_pb)
        Me.合約報價單審核_p.Location = New System.Drawing.Point(522, 406)
        Me.合約報價單審核_p.Name = "合約報價單審核_p"
        Me.合約報價單審核_p.Size = New System.Drawing.Size(175, 30)
        Me.合約報價單審核_p.TabIndex = 1740
        '
        '合約報價單審核_lb
        '
        Me.合約報價單審核_lb.AutoSize = True
        Me.合約報價單審核_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約報價單審核_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合約報價單審核_lb.ForeColor = System.Drawing.Color.Green
        Me.合約報價單審核_lb.Location = New System.Drawing.Point(39, 7)
        Me.合約報價單審核_lb.Name = "合約報價單審核_lb"
        Me.合約報價單審核_lb.Size = New System.Drawing.Size(84, 15)
        Me.合約報價單審核_lb.TabIndex = 1
        Me.合約報價單審核_lb.Text = "合約報價單審核"
        '
        '合約報價單審核_pb
        '
        Me.合約報價單審核_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.check
        Me.合約報價單審核_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.合約報價單審核_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約報價單審核_pb.Location = New System.Drawing.Point(11, 1)
        Me.合約報價單審核_pb.Name = "合約報價單審核_pb"
        Me.合約報價單審核_pb.Size = New System.Drawing.Size(25, 25)
        Me.合約報價單審核_pb.TabIndex = 0
        Me.合約報價單審核_pb.TabStop = False
        '
        '合約文件簽核控制表_p
        '
        Me.合約文件簽核控制表_p.BackColor = System.Drawing.Color.Transparent
        Me.合約文件簽核控制表_p.Controls.Add(Me.合約文件簽核控制表_lb)
        Me.合約文件簽核控制表_p.Controls.Add(Me.合約文件簽核控制表_pb)
        Me.合約文件簽核控制表_p.Location = New System.Drawing.Point(522, 377)
        Me.合約文件簽核控制表_p.Name = "合約文件簽核控制表_p"
        Me.合約文件簽核控制表_p.Size = New System.Drawing.Size(175, 30)
        Me.合約文件簽核控制表_p.TabIndex = 1739
        '
        '合約文件簽核控制表_lb
        '
        Me.合約文件簽核控制表_lb.AutoSize = True
        Me.合約文件簽核控制表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約文件簽核控制表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合約文件簽核控制表_lb.ForeColor = System.Drawing.Color.Green
        Me.合約文件簽核控制表_lb.Location = New System.Drawing.Point(39, 7)
        Me.合約文件簽核控制表_lb.Name = "合約文件簽核控制表_lb"
        Me.合約文件簽核控制表_lb.Size = New System.Drawing.Size(106, 15)
        Me.合約文件簽核控制表_lb.TabIndex = 1
        Me.合約文件簽核控制表_lb.Text = "合約文件簽核控制表"
        '
        '合約文件簽核控制表_pb
        '
        Me.合約文件簽核控制表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.list_accept
        Me.合約文件簽核控制表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.合約文件簽核控制表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約文件簽核控制表_pb.Location = New System.Drawing.Point(11, 1)
        Me.合約文件簽核控制表_pb.Name = "合約文件簽核控制表_pb"
        Me.合約文件簽核控制表_pb.Size = New System.Drawing.Size(25, 25)
        Me.合約文件簽核控制表_pb.TabIndex = 0
        Me.合約文件簽核控制表_pb.TabStop = False
        '
        '合約文件簽回存檔_p
        '
        Me.合約文件簽回存檔_p.BackColor = System.Drawing.Color.Transparent
        Me.合約文件簽回存檔_p.Controls.Add(Me.合約文件簽回存檔_lb)
        Me.合約文件簽回存檔_p.Controls.Add(Me.合約文件簽回存檔_pb)
        Me.合約文件簽回存檔_p.Location = New System.Drawing.Point(522, 348)
        Me.合約文件簽回存檔_p.Name = "合約文件簽回存檔_p"
        Me.合約文件簽回存檔_p.Size = New System.Drawing.Size(175, 30)
        Me.合約文件簽回存檔_p.TabIndex = 1738
        '
        '合約文件簽回存檔_lb
        '
        Me.合約文件簽回存檔_lb.AutoSize = True
        Me.合約文件簽回存檔_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約文件簽回存檔_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合約文件簽回存檔_lb.ForeColor = System.Drawing.Color.Green
        Me.合約文件簽回存檔_lb.Location = New System.Drawing.Point(39, 7)
        Me.合約文件簽回存檔_lb.Name = "合約文件簽回存檔_lb"
        Me.合約文件簽回存檔_lb.Size = New System.Drawing.Size(95, 15)
        Me.合約文件簽回存檔_lb.TabIndex = 1
        Me.合約文件簽回存檔_lb.Text = "合約文件簽回存檔"
        '
        '合約文件簽回存檔_pb
        '
        Me.合約文件簽回存檔_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Book
        Me.合約文件簽回存檔_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.合約文件簽回存檔_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約文件簽回存檔_pb.Location = New System.Drawing.Point(11, 1)
        Me.合約文件簽回存檔_pb.Name = "合約文件簽回存檔_pb"
        Me.合約文件簽回存檔_pb.Size = New System.Drawing.Size(25, 25)
        Me.合約文件簽回存檔_pb.TabIndex = 0
        Me.合約文件簽回存檔_pb.TabStop = False
        '
        '合約利潤預估表_p
        '
        Me.合約利潤預估表_p.BackColor = System.Drawing.Color.Transparent
        Me.合約利潤預估表_p.Controls.Add(Me.合約利潤預估表_lb)
        Me.合約利潤預估表_p.Controls.Add(Me.合約利潤預估表_pb)
        Me.合約利潤預估表_p.Location = New System.Drawing.Point(522, 319)
        Me.合約利潤預估表_p.Name = "合約利潤預估表_p"
        Me.合約利潤預估表_p.Size = New System.Drawing.Size(175, 30)
        Me.合約利潤預估表_p.TabIndex = 1737
        '
        '合約利潤預估表_lb
        '
        Me.合約利潤預估表_lb.AutoSize = True
        Me.合約利潤預估表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約利潤預估表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合約利潤預估表_lb.ForeColor = System.Drawing.Color.Green
        Me.合約利潤預估表_lb.Location = New System.Drawing.Point(39, 7)
        Me.合約利潤預估表_lb.Name = "合約利潤預估表_lb"
        Me.合約利潤預估表_lb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.合約利潤預估表_lb.Size = New System.Drawing.Size(84, 15)
        Me.合約利潤預估表_lb.TabIndex = 1
        Me.合約利潤預估表_lb.Text = "合約利潤預估表"
        '
        '合約利潤預估表_pb
        '
        Me.合約利潤預估表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Report
        Me.合約利潤預估表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.合約利潤預估表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約利潤預估表_pb.Location = New System.Drawing.Point(11, 1)
        Me.合約利潤預估表_pb.Name = "合約利潤預估表_pb"
        Me.合約利潤預估表_pb.Size = New System.Drawing.Size(25, 25)
        Me.合約利潤預估表_pb.TabIndex = 0
        Me.合約利潤預估表_pb.TabStop = False
        '
        '工程維修單_p
        '
        Me.工程維修單_p.BackColor = System.Drawing.Color.Transparent
        Me.工程維修單_p.Controls.Add(Me.工程維修單_lb)
        Me.工程維修單_p.Controls.Add(Me.工程維修單_pb)
        Me.工程維修單_p.Location = New System.Drawing.Point(522, 290)
        Me.工程維修單_p.Name = "工程維修單_p"
        Me.工程維修單_p.Size = New System.Drawing.Size(175, 30)
        Me.工程維修單_p.TabIndex = 1736
        '
        '工程維修單_lb
        '
        Me.工程維修單_lb.AutoSize = True
        Me.工程維修單_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程維修單_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工程維修單_lb.ForeColor = System.Drawing.Color.Red
        Me.工程維修單_lb.Location = New System.Drawing.Point(39, 7)
        Me.工程維修單_lb.Name = "工程維修單_lb"
        Me.工程維修單_lb.Size = New System.Drawing.Size(62, 15)
        Me.工程維修單_lb.TabIndex = 1
        Me.工程維修單_lb.Text = "工程維修單"
        '
        '工程維修單_pb
        '
        Me.工程維修單_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Edit_Text
        Me.工程維修單_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.工程維修單_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程維修單_pb.Location = New System.Drawing.Point(11, 1)
        Me.工程維修單_pb.Name = "工程維修單_pb"
        Me.工程維修單_pb.Size = New System.Drawing.Size(25, 25)
        Me.工程維修單_pb.TabIndex = 0
        Me.工程維修單_pb.TabStop = False
        '
        '工程客變單_p
        '
        Me.工程客變單_p.BackColor = System.Drawing.Color.Transparent
        Me.工程客變單_p.Controls.Add(Me.工程客變單_lb)
        Me.工程客變單_p.Controls.Add(Me.工程客變單_pb)
        Me.工程客變單_p.Location = New System.Drawing.Point(522, 261)
        Me.工程客變單_p.Name = "工程客變單_p"
        Me.工程客變單_p.Size = New System.Drawing.Size(175, 30)
        Me.工程客變單_p.TabIndex = 1735
        '
        '工程客變單_lb
        '
        Me.工程客變單_lb.AutoSize = True
        Me.工程客變單_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程客變單_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工程客變單_lb.ForeColor = System.Drawing.Color.Red
        Me.工程客變單_lb.Location = New System.Drawing.Point(39, 7)
        Me.工程客變單_lb.Name = "工程客變單_lb"
        Me.工程客變單_lb.Size = New System.Drawing.Size(62, 15)
        Me.工程客變單_lb.TabIndex = 1
        Me.工程客變單_lb.Text = "工程客變單"
        '
        '工程客變單_pb
        '
        Me.工程客變單_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Edit_Text
        Me.工程客變單_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.工程客變單_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程客變單_pb.Location = New System.Drawing.Point(11, 1)
        Me.工程客變單_pb.Name = "工程客變單_pb"
        Me.工程客變單_pb.Size = New System.Drawing.Size(25, 25)
        Me.工程客變單_pb.TabIndex = 0
        Me.工程客變單_pb.TabStop = False
        '
        '工程項目BOM表_p
        '
        Me.工程項目BOM表_p.BackColor = System.Drawing.Color.Transparent
        Me.工程項目BOM表_p.Controls.Add(Me.工程項目BOM表_lb)
        Me.工程項目BOM表_p.Controls.Add(Me.工程項目BOM表_pb)
        Me.工程項目BOM表_p.Location = New System.Drawing.Point(522, 232)
        Me.工程項目BOM表_p.Name = "工程項目BOM表_p"
        Me.工程項目BOM表_p.Size = New System.Drawing.Size(175, 30)
        Me.工程項目BOM表_p.TabIndex = 1734
        '
        '工程項目BOM表_lb
        '
        Me.工程項目BOM表_lb.AutoSize = True
        Me.工程項目BOM表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程項目BOM表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工程項目BOM表_lb.ForeColor = System.Drawing.Color.Green
        Me.工程項目BOM表_lb.Location = New System.Drawing.Point(39, 7)
        Me.工程項目BOM表_lb.Name = "工程項目BOM表_lb"
        Me.工程項目BOM表_lb.Size = New System.Drawing.Size(95, 15)
        Me.工程項目BOM表_lb.TabIndex = 1
        Me.工程項目BOM表_lb.Text = "合約工程圖庫管理"
        '
        '工程項目BOM表_pb
        '
        Me.工程項目BOM表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.AdministrativeTools1
        Me.工程項目BOM表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.工程項目BOM表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程項目BOM表_pb.Location = New System.Drawing.Point(11, 1)
        Me.工程項目BOM表_pb.Name = "工程項目BOM表_pb"
        Me.工程項目BOM表_pb.Size = New System.Drawing.Size(25, 25)
        Me.工程項目BOM表_pb.TabIndex = 0
        Me.工程項目BOM表_pb.TabStop = False
        '
        '工程日報表編輯_p
        '
        Me.工程日報表編輯_p.BackColor = System.Drawing.Color.Transparent
        Me.工程日報表編輯_p.Controls.Add(Me.工程日報表編輯_lb)
        Me.工程日報表編輯_p.Controls.Add(Me.工程日報表編輯_pb)
        Me.工程日報表編輯_p.Location = New System.Drawing.Point(522, 203)
        Me.工程日報表編輯_p.Name = "工程日報表編輯_p"
        Me.工程日報表編輯_p.Size = New System.Drawing.Size(175, 30)
        Me.工程日報表編輯_p.TabIndex = 1733
        '
        '工程日報表編輯_lb
        '
        Me.工程日報表編輯_lb.AutoSize = True
        Me.工程日報表編輯_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程日報表編輯_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工程日報表編輯_lb.ForeColor = System.Drawing.Color.Red
        Me.工程日報表編輯_lb.Location = New System.Drawing.Point(39, 7)
        Me.工程日報表編輯_lb.Name = "工程日報表編輯_lb"
        Me.工程日報表編輯_lb.Size = New System.Drawing.Size(62, 15)
        Me.工程日報表編輯_lb.TabIndex = 1
        Me.工程日報表編輯_lb.Text = "工程日報表"
        '
        '工程日報表編輯_pb
        '
        Me.工程日報表編輯_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Edit_Text
        Me.工程日報表編輯_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.工程日報表編輯_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程日報表編輯_pb.Location = New System.Drawing.Point(11, 1)
        Me.工程日報表編輯_pb.Name = "工程日報表編輯_pb"
        Me.工程日報表編輯_pb.Size = New System.Drawing.Size(25, 25)
        Me.工程日報表編輯_pb.TabIndex = 0
        Me.工程日報表編輯_pb.TabStop = False
        '
        '會議記錄_p
        '
        Me.會議記錄_p.BackColor = System.Drawing.Color.Transparent
        Me.會議記錄_p.Controls.Add(Me.會議記錄_lb)
        Me.會議記錄_p.Controls.Add(Me.會議記錄_pb)
        Me.會議記錄_p.Location = New System.Drawing.Point(522, 174)
        Me.會議記錄_p.Name = "會議記錄_p"
        Me.會議記錄_p.Size = New System.Drawing.Size(175, 30)
        Me.會議記錄_p.TabIndex = 1732
        '
        '會議記錄_lb
        '
        Me.會議記錄_lb.AutoSize = True
        Me.會議記錄_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.會議記錄_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.會議記錄_lb.ForeColor = System.Drawing.Color.Black
        Me.會議記錄_lb.Location = New System.Drawing.Point(39, 7)
        Me.會議記錄_lb.Name = "會議記錄_lb"
        Me.會議記錄_lb.Size = New System.Drawing.Size(51, 15)
        Me.會議記錄_lb.TabIndex = 1
        Me.會議記錄_lb.Text = "會議記錄"
        '
        '會議記錄_pb
        '
        Me.會議記錄_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.pen
        Me.會議記錄_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.會議記錄_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.會議記錄_pb.Location = New System.Drawing.Point(11, 1)
        Me.會議記錄_pb.Name = "會議記錄_pb"
        Me.會議記錄_pb.Size = New System.Drawing.Size(25, 25)
        Me.會議記錄_pb.TabIndex = 0
        Me.會議記錄_pb.TabStop = False
        '
        '派工人數紀錄表_p
        '
        Me.派工人數紀錄表_p.BackColor = System.Drawing.Color.Transparent
        Me.派工人數紀錄表_p.Controls.Add(Me.派工人數紀錄表_lb)
        Me.派工人數紀錄表_p.Controls.Add(Me.派工人數紀錄表_pb)
        Me.派工人數紀錄表_p.Location = New System.Drawing.Point(522, 145)
        Me.派工人數紀錄表_p.Name = "派工人數紀錄表_p"
        Me.派工人數紀錄表_p.Size = New System.Drawing.Size(175, 30)
        Me.派工人數紀錄表_p.TabIndex = 1731
        '
        '派工人數紀錄表_lb
        '
        Me.派工人數紀錄表_lb.AutoSize = True
        Me.派工人數紀錄表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.派工人數紀錄表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.派工人數紀錄表_lb.ForeColor = System.Drawing.Color.Red
        Me.派工人數紀錄表_lb.Location = New System.Drawing.Point(39, 7)
        Me.派工人數紀錄表_lb.Name = "派工人數紀錄表_lb"
        Me.派工人數紀錄表_lb.Size = New System.Drawing.Size(84, 15)
        Me.派工人數紀錄表_lb.TabIndex = 1
        Me.派工人數紀錄表_lb.Text = "派工人數紀錄表"
        '
        '派工人數紀錄表_pb
        '
        Me.派工人數紀錄表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Edit_Text
        Me.派工人數紀錄表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.派工人數紀錄表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.派工人數紀錄表_pb.Location = New System.Drawing.Point(11, 1)
        Me.派工人數紀錄表_pb.Name = "派工人數紀錄表_pb"
        Me.派工人數紀錄表_pb.Size = New System.Drawing.Size(25, 25)
        Me.派工人數紀錄表_pb.TabIndex = 0
        Me.派工人數紀錄表_pb.TabStop = False
        '
        '物料採購統計表_p
        '
        Me.物料採購統計表_p.BackColor = System.Drawing.Color.Transparent
        Me.物料採購統計表_p.Controls.Add(Me.物料採購統計表_lb)
        Me.物料採購統計表_p.Controls.Add(Me.物料採購統計表_pb)
        Me.物料採購統計表_p.Location = New System.Drawing.Point(522, 116)
        Me.物料採購統計表_p.Name = "物料採購統計表_p"
        Me.物料採購統計表_p.Size = New System.Drawing.Size(175, 30)
        Me.物料採購統計表_p.TabIndex = 1730
        '
        '物料採購統計表_lb
        '
        Me.物料採購統計表_lb.AutoSize = True
        Me.物料採購統計表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料採購統計表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.物料採購統計表_lb.ForeColor = System.Drawing.Color.Teal
        Me.物料採購統計表_lb.Location = New System.Drawing.Point(39, 7)
        Me.物料採購統計表_lb.Name = "物料採購統計表_lb"
        Me.物料採購統計表_lb.Size = New System.Drawing.Size(84, 15)
        Me.物料採購統計表_lb.TabIndex = 1
        Me.物料採購統計表_lb.Text = "物料採購統計表"
        '
        '物料採購統計表_pb
        '
        Me.物料採購統計表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Report
        Me.物料採購統計表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.物料採購統計表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料採購統計表_pb.Location = New System.Drawing.Point(11, 1)
        Me.物料採購統計表_pb.Name = "物料採購統計表_pb"
        Me.物料採購統計表_pb.Size = New System.Drawing.Size(25, 25)
        Me.物料採購統計表_pb.TabIndex = 0
        Me.物料採購統計表_pb.TabStop = False
        '
        '聯絡函最高主管核准_p
        '
        Me.聯絡函最高主管核准_p.BackColor = System.Drawing.Color.Transparent
        Me.聯絡函最高主管核准_p.Controls.Add(Me.聯絡函最高主管核准_lb)
        Me.聯絡函最高主管核准_p.Controls.Add(Me.聯絡函最高主管核准_pb)
        Me.聯絡函最高主管核准_p.Location = New System.Drawing.Point(522, 87)
        Me.聯絡函最高主管核准_p.Name = "聯絡函最高主管核准_p"
        Me.聯絡函最高主管核准_p.Size = New System.Drawing.Size(175, 30)
        Me.聯絡函最高主管核准_p.TabIndex = 1729
        '
        '聯絡函最高主管核准_lb
        '
        Me.聯絡函最高主管核准_lb.AutoSize = True
        Me.聯絡函最高主管核准_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.聯絡函最高主管核准_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡函最高主管核准_lb.ForeColor = System.Drawing.Color.Black
        Me.聯絡函最高主管核准_lb.Location = New System.Drawing.Point(39, 7)
        Me.聯絡函最高主管核准_lb.Name = "聯絡函最高主管核准_lb"
        Me.聯絡函最高主管核准_lb.Size = New System.Drawing.Size(111, 15)
        Me.聯絡函最高主管核准_lb.TabIndex = 1
        Me.聯絡函最高主管核准_lb.Text = "聯絡函-最高主管核准"
        '
        '聯絡函最高主管核准_pb
        '
        Me.聯絡函最高主管核准_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.check_icon
        Me.聯絡函最高主管核准_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.聯絡函最高主管核准_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.聯絡函最高主管核准_pb.Location = New System.Drawing.Point(11, 1)
        Me.聯絡函最高主管核准_pb.Name = "聯絡函最高主管核准_pb"
        Me.聯絡函最高主管核准_pb.Size = New System.Drawing.Size(25, 25)
        Me.聯絡函最高主管核准_pb.TabIndex = 0
        Me.聯絡函最高主管核准_pb.TabStop = False
        '
        '聯絡函部門主管審核_p
        '
        Me.聯絡函部門主管審核_p.BackColor = System.Drawing.Color.Transparent
        Me.聯絡函部門主管審核_p.Controls.Add(Me.聯絡函部門主管審核_lb)
        Me.聯絡函部門主管審核_p.Controls.Add(Me.聯絡函部門主管審核_pb)
        Me.聯絡函部門主管審核_p.Location = New System.Drawing.Point(522, 58)
        Me.聯絡函部門主管審核_p.Name = "聯絡函部門主管審核_p"
        Me.聯絡函部門主管審核_p.Size = New System.Drawing.Size(175, 30)
        Me.聯絡函部門主管審核_p.TabIndex = 1728
        '
        '聯絡函部門主管審核_lb
        '
        Me.聯絡函部門主管審核_lb.AutoSize = True
        Me.聯絡函部門主管審核_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.聯絡函部門主管審核_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡函部門主管審核_lb.ForeColor = System.Drawing.Color.Black
        Me.聯絡函部門主管審核_lb.Location = New System.Drawing.Point(39, 7)
        Me.聯絡函部門主管審核_lb.Name = "聯絡函部門主管審核_lb"
        Me.聯絡函部門主管審核_lb.Size = New System.Drawing.Size(111, 15)
        Me.聯絡函部門主管審核_lb.TabIndex = 1
        Me.聯絡函部門主管審核_lb.Text = "聯絡函-部門主管審核"
        '
        '聯絡函部門主管審核_pb
        '
        Me.聯絡函部門主管審核_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.check
        Me.聯絡函部門主管審核_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.聯絡函部門主管審核_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.聯絡函部門主管審核_pb.Location = New System.Drawing.Point(11, 1)
        Me.聯絡函部門主管審核_pb.Name = "聯絡函部門主管審核_pb"
        Me.聯絡函部門主管審核_pb.Size = New System.Drawing.Size(25, 25)
        Me.聯絡函部門主管審核_pb.TabIndex = 0
        Me.聯絡函部門主管審核_pb.TabStop = False
        '
        '部門聯絡函一覽表_p
        '
        Me.部門聯絡函一覽表_p.BackColor = System.Drawing.Color.Transparent
        Me.部門聯絡函一覽表_p.Controls.Add(Me.部門聯絡函一覽表_lb)
        Me.部門聯絡函一覽表_p.Controls.Add(Me.部門聯絡函一覽表_pb)
        Me.部門聯絡函一覽表_p.Location = New System.Drawing.Point(522, 29)
        Me.部門聯絡函一覽表_p.Name = "部門聯絡函一覽表_p"
        Me.部門聯絡函一覽表_p.Size = New System.Drawing.Size(175, 30)
        Me.部門聯絡函一覽表_p.TabIndex = 1727
        '
        '部門聯絡函一覽表_lb
        '
        Me.部門聯絡函一覽表_lb.AutoSize = True
        Me.部門聯絡函一覽表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.部門聯絡函一覽表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.部門聯絡函一覽表_lb.ForeColor = System.Drawing.Color.Black
        Me.部門聯絡函一覽表_lb.Location = New System.Drawing.Point(39, 7)
        Me.部門聯絡函一覽表_lb.Name = "部門聯絡函一覽表_lb"
        Me.部門聯絡函一覽表_lb.Size = New System.Drawing.Size(95, 15)
        Me.部門聯絡函一覽表_lb.TabIndex = 1
        Me.部門聯絡函一覽表_lb.Text = "部門聯絡函一覽表"
        '
        '部門聯絡函一覽表_pb
        '
        Me.部門聯絡函一覽表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.document_accept
        Me.部門聯絡函一覽表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.部門聯絡函一覽表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.部門聯絡函一覽表_pb.Location = New System.Drawing.Point(11, 1)
        Me.部門聯絡函一覽表_pb.Name = "部門聯絡函一覽表_pb"
        Me.部門聯絡函一覽表_pb.Size = New System.Drawing.Size(25, 25)
        Me.部門聯絡函一覽表_pb.TabIndex = 0
        Me.部門聯絡函一覽表_pb.TabStop = False
        '
        '部門聯絡函申請_p
        '
        Me.部門聯絡函申請_p.BackColor = System.Drawing.Color.Transparent
        Me.部門聯絡函申請_p.Controls.Add(Me.部門聯絡函申請_lb)
        Me.部門聯絡函申請_p.Controls.Add(Me.部門聯絡函申請_pb)
        Me.部門聯絡函申請_p.Location = New System.Drawing.Point(522, 0)
        Me.部門聯絡函申請_p.Name = "部門聯絡函申請_p"
        Me.部門聯絡函申請_p.Size = New System.Drawing.Size(175, 30)
        Me.部門聯絡函申請_p.TabIndex = 1726
        '
        '部門聯絡函申請_lb
        '
        Me.部門聯絡函申請_lb.AutoSize = True
        Me.部門聯絡函申請_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.部門聯絡函申請_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.部門聯絡函申請_lb.ForeColor = System.Drawing.Color.Black
        Me.部門聯絡函申請_lb.Location = New System.Drawing.Point(39, 7)
        Me.部門聯絡函申請_lb.Name = "部門聯絡函申請_lb"
        Me.部門聯絡函申請_lb.Size = New System.Drawing.Size(84, 15)
        Me.部門聯絡函申請_lb.TabIndex = 1
        Me.部門聯絡函申請_lb.Text = "部門聯絡函申請"
        '
        '部門聯絡函申請_pb
        '
        Me.部門聯絡函申請_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.pen
        Me.部門聯絡函申請_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.部門聯絡函申請_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.部門聯絡函申請_pb.Location = New System.Drawing.Point(11, 1)
        Me.部門聯絡函申請_pb.Name = "部門聯絡函申請_pb"
        Me.部門聯絡函申請_pb.Size = New System.Drawing.Size(25, 25)
        Me.部門聯絡函申請_pb.TabIndex = 0
        Me.部門聯絡函申請_pb.TabStop = False
        '
        '倉儲分區控制表_p
        '
        Me.倉儲分區控制表_p.BackColor = System.Drawing.Color.Transparent
        Me.倉儲分區控制表_p.Controls.Add(Me.倉儲分區控制表_lb)
        Me.倉儲分區控制表_p.Controls.Add(Me.倉儲分區控制表_pb)
        Me.倉儲分區控制表_p.Location = New System.Drawing.Point(348, 638)
        Me.倉儲分區控制表_p.Name = "倉儲分區控制表_p"
        Me.倉儲分區控制表_p.Size = New System.Drawing.Size(175, 30)
        Me.倉儲分區控制表_p.TabIndex = 1725
        '
        '倉儲分區控制表_lb
        '
        Me.倉儲分區控制表_lb.AutoSize = True
        Me.倉儲分區控制表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲分區控制表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倉儲分區控制表_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲分區控制表_lb.Location = New System.Drawing.Point(39, 7)
        Me.倉儲分區控制表_lb.Name = "倉儲分區控制表_lb"
        Me.倉儲分區控制表_lb.Size = New System.Drawing.Size(84, 15)
        Me.倉儲分區控制表_lb.TabIndex = 1
        Me.倉儲分區控制表_lb.Text = "倉儲分區控制表"
        '
        '倉儲分區控制表_pb
        '
        Me.倉儲分區控制表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Sys_Command
        Me.倉儲分區控制表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.倉儲分區控制表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲分區控制表_pb.Location = New System.Drawing.Point(11, 1)
        Me.倉儲分區控制表_pb.Name = "倉儲分區控制表_pb"
        Me.倉儲分區控制表_pb.Size = New System.Drawing.Size(25, 25)
        Me.倉儲分區控制表_pb.TabIndex = 0
        Me.倉儲分區控制表_pb.TabStop = False
        '
        '物料資料庫_p
        '
        Me.物料資料庫_p.BackColor = System.Drawing.Color.Transparent
        Me.物料資料庫_p.Controls.Add(Me.物料資料庫_lb)
        Me.物料資料庫_p.Controls.Add(Me.物料資料庫_pb)
        Me.物料資料庫_p.Location = New System.Drawing.Point(348, 609)
        Me.物料資料庫_p.Name = "物料資料庫_p"
        Me.物料資料庫_p.Size = New System.Drawing.Size(175, 30)
        Me.物料資料庫_p.TabIndex = 1724
        '
        '物料資料庫_lb
        '
        Me.物料資料庫_lb.AutoSize = True
        Me.物料資料庫_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料資料庫_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.物料資料庫_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料資料庫_lb.Location = New System.Drawing.Point(39, 7)
        Me.物料資料庫_lb.Name = "物料資料庫_lb"
        Me.物料資料庫_lb.Size = New System.Drawing.Size(62, 15)
        Me.物料資料庫_lb.TabIndex = 1
        Me.物料資料庫_lb.Text = "物料資料庫"
        '
        '物料資料庫_pb
        '
        Me.物料資料庫_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Sys_Command
        Me.物料資料庫_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.物料資料庫_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料資料庫_pb.Location = New System.Drawing.Point(11, 1)
        Me.物料資料庫_pb.Name = "物料資料庫_pb"
        Me.物料資料庫_pb.Size = New System.Drawing.Size(25, 25)
        Me.物料資料庫_pb.TabIndex = 0
        Me.物料資料庫_pb.TabStop = False
        '
        '盤盈盤損審核_p
        '
        Me.盤盈盤損審核_p.BackColor = System.Drawing.Color.Transparent
        Me.盤盈盤損審核_p.Controls.Add(Me.盤盈盤損審核_lb)
        Me.盤盈盤損審核_p.Controls.Add(Me.盤盈盤損審核_pb)
        Me.盤盈盤損審核_p.Location = New System.Drawing.Point(348, 580)
        Me.盤盈盤損審核_p.Name = "盤盈盤損審核_p"
        Me.盤盈盤損審核_p.Size = New System.Drawing.Size(175, 30)
        Me.盤盈盤損審核_p.TabIndex = 1723
        '
        '盤盈盤損審核_lb
        '
        Me.盤盈盤損審核_lb.AutoSize = True
        Me.盤盈盤損審核_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.盤盈盤損審核_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.盤盈盤損審核_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.盤盈盤損審核_lb.Location = New System.Drawing.Point(39, 7)
        Me.盤盈盤損審核_lb.Name = "盤盈盤損審核_lb"
        Me.盤盈盤損審核_lb.Size = New System.Drawing.Size(73, 15)
        Me.盤盈盤損審核_lb.TabIndex = 1
        Me.盤盈盤損審核_lb.Text = "盤盈盤損審核"
        '
        '盤盈盤損審核_pb
        '
        Me.盤盈盤損審核_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.check
        Me.盤盈盤損審核_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.盤盈盤損審核_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.盤盈盤損審核_pb.Location = New System.Drawing.Point(11, 1)
        Me.盤盈盤損審核_pb.Name = "盤盈盤損審核_pb"
        Me.盤盈盤損審核_pb.Size = New System.Drawing.Size(25, 25)
        Me.盤盈盤損審核_pb.TabIndex = 0
        Me.盤盈盤損審核_pb.TabStop = False
        '
        '盤盈盤損申請_p
        '
        Me.盤盈盤損申請_p.BackColor = System.Drawing.Color.Transparent
        Me.盤盈盤損申請_p.Controls.Add(Me.盤盈盤損申請_lb)
        Me.盤盈盤損申請_p.Controls.Add(Me.盤盈盤損申請_pb)
        Me.盤盈盤損申請_p.Location = New System.Drawing.Point(348, 551)
        Me.盤盈盤損申請_p.Name = "盤盈盤損申請_p"
        Me.盤盈盤損申請_p.Size = New System.Drawing.Size(175, 30)
        Me.盤盈盤損申請_p.TabIndex = 1722
        '
        '盤盈盤損申請_lb
        '
        Me.盤盈盤損申請_lb.AutoSize = True
        Me.盤盈盤損申請_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.盤盈盤損申請_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.盤盈盤損申請_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.盤盈盤損申請_lb.Location = New System.Drawing.Point(39, 7)
        Me.盤盈盤損申請_lb.Name = "盤盈盤損申請_lb"
        Me.盤盈盤損申請_lb.Size = New System.Drawing.Size(73, 15)
        Me.盤盈盤損申請_lb.TabIndex = 1
        Me.盤盈盤損申請_lb.Text = "盤盈盤損申請"
        '
        '盤盈盤損申請_pb
        '
        Me.盤盈盤損申請_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.pen
        Me.盤盈盤損申請_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.盤盈盤損申請_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.盤盈盤損申請_pb.Location = New System.Drawing.Point(11, 1)
        Me.盤盈盤損申請_pb.Name = "盤盈盤損申請_pb"
        Me.盤盈盤損申請_pb.Size = New System.Drawing.Size(25, 25)
        Me.盤盈盤損申請_pb.TabIndex = 0
        Me.盤盈盤損申請_pb.TabStop = False
        '
        '倉儲單據狀態看板_p
        '
        Me.倉儲單據狀態看板_p.BackColor = System.Drawing.Color.Transparent
        Me.倉儲單據狀態看板_p.Controls.Add(Me.倉儲單據狀態看板_lb)
        Me.倉儲單據狀態看板_p.Controls.Add(Me.倉儲單據狀態看板_pb)
        Me.倉儲單據狀態看板_p.Location = New System.Drawing.Point(348, 522)
        Me.倉儲單據狀態看板_p.Name = "倉儲單據狀態看板_p"
        Me.倉儲單據狀態看板_p.Size = New System.Drawing.Size(175, 30)
        Me.倉儲單據狀態看板_p.TabIndex = 1721
        '
        '倉儲單據狀態看板_lb
        '
        Me.倉儲單據狀態看板_lb.AutoSize = True
        Me.倉儲單據狀態看板_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲單據狀態看板_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倉儲單據狀態看板_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲單據狀態看板_lb.Location = New System.Drawing.Point(39, 7)
        Me.倉儲單據狀態看板_lb.Name = "倉儲單據狀態看板_lb"
        Me.倉儲單據狀態看板_lb.Size = New System.Drawing.Size(95, 15)
        Me.倉儲單據狀態看板_lb.TabIndex = 1
        Me.倉儲單據狀態看板_lb.Text = "倉儲單據狀態看板"
        '
        '倉儲單據狀態看板_pb
        '
        Me.倉儲單據狀態看板_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Report
        Me.倉儲單據狀態看板_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.倉儲單據狀態看板_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲單據狀態看板_pb.Location = New System.Drawing.Point(11, 1)
        Me.倉儲單據狀態看板_pb.Name = "倉儲單據狀態看板_pb"
        Me.倉儲單據狀態看板_pb.Size = New System.Drawing.Size(25, 25)
        Me.倉儲單據狀態看板_pb.TabIndex = 0
        Me.倉儲單據狀態看板_pb.TabStop = False
        '
        '物料退庫_p
        '
        Me.物料退庫_p.BackColor = System.Drawing.Color.Transparent
        Me.物料退庫_p.Controls.Add(Me.物料退庫_lb)
        Me.物料退庫_p.Controls.Add(Me.物料退庫_pb)
        Me.物料退庫_p.Location = New System.Drawing.Point(348, 493)
        Me.物料退庫_p.Name = "物料退庫_p"
        Me.物料退庫_p.Size = New System.Drawing.Size(175, 30)
        Me.物料退庫_p.TabIndex = 1720
        '
        '物料退庫_lb
        '
        Me.物料退庫_lb.AutoSize = True
        Me.物料退庫_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料退庫_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.物料退庫_lb.ForeColor = System.Drawing.Color.Olive
        Me.物料退庫_lb.Location = New System.Drawing.Point(39, 7)
        Me.物料退庫_lb.Name = "物料退庫_lb"
        Me.物料退庫_lb.Size = New System.Drawing.Size(51, 15)
        Me.物料退庫_lb.TabIndex = 1
        Me.物料退庫_lb.Text = "物料退庫"
        '
        '物料退庫_pb
        '
        Me.物料退庫_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.moving_and_packing_icon_set_03_brown
        Me.物料退庫_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.物料退庫_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料退庫_pb.Location = New System.Drawing.Point(11, 1)
        Me.物料退庫_pb.Name = "物料退庫_pb"
        Me.物料退庫_pb.Size = New System.Drawing.Size(25, 25)
        Me.物料退庫_pb.TabIndex = 0
        Me.物料退庫_pb.TabStop = False
        '
        '倉儲領料出庫_p
        '
        Me.倉儲領料出庫_p.BackColor = System.Drawing.Color.Transparent
        Me.倉儲領料出庫_p.Controls.Add(Me.倉儲領料出庫_lb)
        Me.倉儲領料出庫_p.Controls.Add(Me.倉儲領料出庫_pb)
        Me.倉儲領料出庫_p.Location = New System.Drawing.Point(348, 464)
        Me.倉儲領料出庫_p.Name = "倉儲領料出庫_p"
        Me.倉儲領料出庫_p.Size = New System.Drawing.Size(175, 30)
        Me.倉儲領料出庫_p.TabIndex = 1719
        '
        '倉儲領料出庫_lb
        '
        Me.倉儲領料出庫_lb.AutoSize = True
        Me.倉儲領料出庫_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲領料出庫_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倉儲領料出庫_lb.ForeColor = System.Drawing.Color.Olive
        Me.倉儲領料出庫_lb.Location = New System.Drawing.Point(39, 7)
        Me.倉儲領料出庫_lb.Name = "倉儲領料出庫_lb"
        Me.倉儲領料出庫_lb.Size = New System.Drawing.Size(73, 15)
        Me.倉儲領料出庫_lb.TabIndex = 1
        Me.倉儲領料出庫_lb.Text = "倉儲領料出庫"
        '
        '倉儲領料出庫_pb
        '
        Me.倉儲領料出庫_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.moving_and_packing_icon_set_03_blue
        Me.倉儲領料出庫_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.倉儲領料出庫_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲領料出庫_pb.Location = New System.Drawing.Point(11, 1)
        Me.倉儲領料出庫_pb.Name = "倉儲領料出庫_pb"
        Me.倉儲領料出庫_pb.Size = New System.Drawing.Size(25, 25)
        Me.倉儲領料出庫_pb.TabIndex = 0
        Me.倉儲領料出庫_pb.TabStop = False
        '
        '倉儲領料審核_p
        '
        Me.倉儲領料審核_p.BackColor = System.Drawing.Color.Transparent
        Me.倉儲領料審核_p.Controls.Add(Me.倉儲領料審核_lb)
        Me.倉儲領料審核_p.Controls.Add(Me.倉儲領料審核_pb)
        Me.倉儲領料審核_p.Location = New System.Drawing.Point(348, 435)
        Me.倉儲領料審核_p.Name = "倉儲領料審核_p"
        Me.倉儲領料審核_p.Size = New System.Drawing.Size(175, 30)
        Me.倉儲領料審核_p.TabIndex = 1718
        '
        '倉儲領料審核_lb
        '
        Me.倉儲領料審核_lb.AutoSize = True
        Me.倉儲領料審核_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲領料審核_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倉儲領料審核_lb.ForeColor = System.Drawing.Color.Olive
        Me.倉儲領料審核_lb.Location = New System.Drawing.Point(39, 7)
        Me.倉儲領料審核_lb.Name = "倉儲領料審核_lb"
        Me.倉儲領料審核_lb.Size = New System.Drawing.Size(73, 15)
        Me.倉儲領料審核_lb.TabIndex = 1
        Me.倉儲領料審核_lb.Text = "倉儲領料審核"
        '
        '倉儲領料審核_pb
        '
        Me.倉儲領料審核_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.check_icon
        Me.倉儲領料審核_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.倉儲領料審核_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲領料審核_pb.Location = New System.Drawing.Point(11, 1)
        Me.倉儲領料審核_pb.Name = "倉儲領料審核_pb"
        Me.倉儲領料審核_pb.Size = New System.Drawing.Size(25, 25)
        Me.倉儲領料審核_pb.TabIndex = 0
        Me.倉儲領料審核_pb.TabStop = False
        '
        '倉儲領料申請_p
        '
        Me.倉儲領料申請_p.BackColor = System.Drawing.Color.Transparent
        Me.倉儲領料申請_p.Controls.Add(Me.倉儲領料申請_lb)
        Me.倉儲領料申請_p.Controls.Add(Me.倉儲領料申請_pb)
        Me.倉儲領料申請_p.Location = New System.Drawing.Point(348, 406)
        Me.倉儲領料申請_p.Name = "倉儲領料申請_p"
        Me.倉儲領料申請_p.Size = New System.Drawing.Size(175, 30)
        Me.倉儲領料申請_p.TabIndex = 1717
        '
        '倉儲領料申請_lb
        '
        Me.倉儲領料申請_lb.AutoSize = True
        Me.倉儲領料申請_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲領料申請_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倉儲領料申請_lb.ForeColor = System.Drawing.Color.Olive
        Me.倉儲領料申請_lb.Location = New System.Drawing.Point(39, 7)
        Me.倉儲領料申請_lb.Name = "倉儲領料申請_lb"
        Me.倉儲領料申請_lb.Size = New System.Drawing.Size(73, 15)
        Me.倉儲領料申請_lb.TabIndex = 1
        Me.倉儲領料申請_lb.Text = "倉儲領料申請"
        '
        '倉儲領料申請_pb
        '
        Me.倉儲領料申請_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.pen
        Me.倉儲領料申請_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.倉儲領料申請_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲領料申請_pb.Location = New System.Drawing.Point(11, 1)
        Me.倉儲領料申請_pb.Name = "倉儲領料申請_pb"
        Me.倉儲領料申請_pb.Size = New System.Drawing.Size(25, 25)
        Me.倉儲領料申請_pb.TabIndex = 0
        Me.倉儲領料申請_pb.TabStop = False
        '
        '物料轉倉出庫_p
        '
        Me.物料轉倉出庫_p.BackColor = System.Drawing.Color.Transparent
        Me.物料轉倉出庫_p.Controls.Add(Me.物料轉倉出庫_lb)
        Me.物料轉倉出庫_p.Controls.Add(Me.物料轉倉出庫_pb)
        Me.物料轉倉出庫_p.Location = New System.Drawing.Point(348, 377)
        Me.物料轉倉出庫_p.Name = "物料轉倉出庫_p"
        Me.物料轉倉出庫_p.Size = New System.Drawing.Size(175, 30)
        Me.物料轉倉出庫_p.TabIndex = 1716
        '
        '物料轉倉出庫_lb
        '
        Me.物料轉倉出庫_lb.AutoSize = True
        Me.物料轉倉出庫_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料轉倉出庫_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.物料轉倉出庫_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料轉倉出庫_lb.Location = New System.Drawing.Point(39, 7)
        Me.物料轉倉出庫_lb.Name = "物料轉倉出庫_lb"
        Me.物料轉倉出庫_lb.Size = New System.Drawing.Size(73, 15)
        Me.物料轉倉出庫_lb.TabIndex = 1
        Me.物料轉倉出庫_lb.Text = "物料轉倉出庫"
        '
        '物料轉倉出庫_pb
        '
        Me.物料轉倉出庫_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.moving_and_packing_icon_set_03_blue
        Me.物料轉倉出庫_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.物料轉倉出庫_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料轉倉出庫_pb.Location = New System.Drawing.Point(11, 1)
        Me.物料轉倉出庫_pb.Name = "物料轉倉出庫_pb"
        Me.物料轉倉出庫_pb.Size = New System.Drawing.Size(25, 25)
        Me.物料轉倉出庫_pb.TabIndex = 0
        Me.物料轉倉出庫_pb.TabStop = False
        '
        '物料轉倉審核_p
        '
        Me.物料轉倉審核_p.BackColor = System.Drawing.Color.Transparent
        Me.物料轉倉審核_p.Controls.Add(Me.物料轉倉審核_lb)
        Me.物料轉倉審核_p.Controls.Add(Me.物料轉倉審核_pb)
        Me.物料轉倉審核_p.Location = New System.Drawing.Point(348, 348)
        Me.物料轉倉審核_p.Name = "物料轉倉審核_p"
        Me.物料轉倉審核_p.Size = New System.Drawing.Size(175, 30)
        Me.物料轉倉審核_p.TabIndex = 1715
        '
        '物料轉倉審核_lb
        '
        Me.物料轉倉審核_lb.AutoSize = True
        Me.物料轉倉審核_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料轉倉審核_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.物料轉倉審核_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料轉倉審核_lb.Location = New System.Drawing.Point(39, 7)
        Me.物料轉倉審核_lb.Name = "物料轉倉審核_lb"
        Me.物料轉倉審核_lb.Size = New System.Drawing.Size(73, 15)
        Me.物料轉倉審核_lb.TabIndex = 1
        Me.物料轉倉審核_lb.Text = "物料轉倉審核"
        '
        '物料轉倉審核_pb
        '
        Me.物料轉倉審核_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.check
        Me.物料轉倉審核_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.物料轉倉審核_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料轉倉審核_pb.Location = New System.Drawing.Point(11, 1)
        Me.物料轉倉審核_pb.Name = "物料轉倉審核_pb"
        Me.物料轉倉審核_pb.Size = New System.Drawing.Size(25, 25)
        Me.物料轉倉審核_pb.TabIndex = 0
        Me.物料轉倉審核_pb.TabStop = False
        '
        '物料轉倉申請_p
        '
        Me.物料轉倉申請_p.BackColor = System.Drawing.Color.Transparent
        Me.物料轉倉申請_p.Controls.Add(Me.物料轉倉申請_lb)
        Me.物料轉倉申請_p.Controls.Add(Me.物料轉倉申請_pb)
        Me.物料轉倉申請_p.Location = New System.Drawing.Point(348, 319)
        Me.物料轉倉申請_p.Name = "物料轉倉申請_p"
        Me.物料轉倉申請_p.Size = New System.Drawing.Size(175, 30)
        Me.物料轉倉申請_p.TabIndex = 1714
        '
        '物料轉倉申請_lb
        '
        Me.物料轉倉申請_lb.AutoSize = True
        Me.物料轉倉申請_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料轉倉申請_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.物料轉倉申請_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.物料轉倉申請_lb.Location = New System.Drawing.Point(39, 7)
        Me.物料轉倉申請_lb.Name = "物料轉倉申請_lb"
        Me.物料轉倉申請_lb.Size = New System.Drawing.Size(73, 15)
        Me.物料轉倉申請_lb.TabIndex = 1
        Me.物料轉倉申請_lb.Text = "物料轉倉申請"
        '
        '物料轉倉申請_pb
        '
        Me.物料轉倉申請_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Shipping5
        Me.物料轉倉申請_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.物料轉倉申請_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.物料轉倉申請_pb.Location = New System.Drawing.Point(11, 1)
        Me.物料轉倉申請_pb.Name = "物料轉倉申請_pb"
        Me.物料轉倉申請_pb.Size = New System.Drawing.Size(25, 25)
        Me.物料轉倉申請_pb.TabIndex = 0
        Me.物料轉倉申請_pb.TabStop = False
        '
        '倉儲控制表_p
        '
        Me.倉儲控制表_p.BackColor = System.Drawing.Color.Transparent
        Me.倉儲控制表_p.Controls.Add(Me.倉儲控制表_lb)
        Me.倉儲控制表_p.Controls.Add(Me.倉儲控制表_pb)
        Me.倉儲控制表_p.Location = New System.Drawing.Point(348, 261)
        Me.倉儲控制表_p.Name = "倉儲控制表_p"
        Me.倉儲控制表_p.Size = New System.Drawing.Size(175, 30)
        Me.倉儲控制表_p.TabIndex = 1713
        '
        '倉儲控制表_lb
        '
        Me.倉儲控制表_lb.AutoSize = True
        Me.倉儲控制表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲控制表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倉儲控制表_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲控制表_lb.Location = New System.Drawing.Point(39, 7)
        Me.倉儲控制表_lb.Name = "倉儲控制表_lb"
        Me.倉儲控制表_lb.Size = New System.Drawing.Size(62, 15)
        Me.倉儲控制表_lb.TabIndex = 1
        Me.倉儲控制表_lb.Text = "倉儲控制表"
        '
        '倉儲控制表_pb
        '
        Me.倉儲控制表_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.Report
        Me.倉儲控制表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.倉儲控制表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲控制表_pb.Location = New System.Drawing.Point(11, 1)
        Me.倉儲控制表_pb.Name = "倉儲控制表_pb"
        Me.倉儲控制表_pb.Size = New System.Drawing.Size(25, 25)
        Me.倉儲控制表_pb.TabIndex = 0
        Me.倉儲控制表_pb.TabStop = False
        '
        '倉儲入庫驗收_p
        '
        Me.倉儲入庫驗收_p.BackColor = System.Drawing.Color.Transparent
        Me.倉儲入庫驗收_p.Controls.Add(Me.倉儲入庫驗收_lb)
        Me.倉儲入庫驗收_p.Controls.Add(Me.倉儲入庫驗收_pb)
        Me.倉儲入庫驗收_p.Location = New System.Drawing.Point(348, 290)
        Me.倉儲入庫驗收_p.Name = "倉儲入庫驗收_p"
        Me.倉儲入庫驗收_p.Size = New System.Drawing.Size(175, 30)
        Me.倉儲入庫驗收_p.TabIndex = 1712
        '
        '倉儲入庫驗收_lb
        '
        Me.倉儲入庫驗收_lb.AutoSize = True
        Me.倉儲入庫驗收_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲入庫驗收_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倉儲入庫驗收_lb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.倉儲入庫驗收_lb.Location = New System.Drawing.Point(39, 7)
        Me.倉儲入庫驗收_lb.Name = "倉儲入庫驗收_lb"
        Me.倉儲入庫驗收_lb.Size = New System.Drawing.Size(73, 15)
        Me.倉儲入庫驗收_lb.TabIndex = 1
        Me.倉儲入庫驗收_lb.Text = "倉儲入庫驗收"
        '
        '倉儲入庫驗收_pb
        '
        Me.倉儲入庫驗收_pb.BackgroundImage = Global.HX_VALMELOR_ERP_SYS.My.Resources.Resources.document_accept
        Me.倉儲入庫驗收_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.倉儲入庫驗收_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.倉儲入庫驗收_pb.Location = New System.Drawing.Point(11, 1)
        Me.倉儲入庫驗收_pb.Name = "倉儲入庫驗收_pb"
        Me.倉儲入庫驗收_pb.Size = New System.Drawing.Size(25, 25)
        Me.倉儲入庫驗收_pb.TabIndex = 0
        Me.倉儲入庫驗收_pb.TabStop = False
        '
        '安培容量計算表_p
        '
        Me.安培容量計算表_p.BackColor = System.Drawing.Color.Transparent
        Me.安培容量計算表_p.Controls.Add(Me.安培容量計算表_lb)
        Me.安培容量計算表_p.Controls.Add(Me.安培容量計算表_pb)
        Me.安培容量計算表_p.Location = New System.Drawing.Point(348, 232)
    End Sub
End Class
