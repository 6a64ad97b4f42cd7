Partial Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.安培容量計算表_p.Name = "安培容量計算表_p"
        Me.安培容量計算表_p.Size = New System.Drawing.Size(175, 30)
        Me.安培容量計算表_p.TabIndex = 1744
        '
        '安培容量計算表_lb
        '
        Me.安培容量計算表_lb.AutoSize = True
        Me.安培容量計算表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.安培容量計算表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.安培容量計算表_lb.ForeColor = System.Drawing.Color.Black
        Me.安培容量計算表_lb.Location = New System.Drawing.Point(39, 7)
        Me.安培容量計算表_lb.Name = "安培容量計算表_lb"
        Me.安培容量計算表_lb.Size = New System.Drawing.Size(84, 15)
        Me.安培容量計算表_lb.TabIndex = 1
        Me.安培容量計算表_lb.Text = "安培容量計算表"
        '
        '安培容量計算表_pb
        '
        Me.安培容量計算表_pb.BackgroundImage = My.Resources.Resources.PortableComputer
        Me.安培容量計算表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.安培容量計算表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.安培容量計算表_pb.Location = New System.Drawing.Point(11, 1)
        Me.安培容量計算表_pb.Name = "安培容量計算表_pb"
        Me.安培容量計算表_pb.Size = New System.Drawing.Size(25, 25)
        Me.安培容量計算表_pb.TabIndex = 0
        Me.安培容量計算表_pb.TabStop = False
        '
        '單次授權功能_p
        '
        Me.單次授權功能_p.BackColor = System.Drawing.Color.Transparent
        Me.單次授權功能_p.Controls.Add(Me.單次授權功能_lb)
        Me.單次授權功能_p.Controls.Add(Me.單次授權功能_pb)
        Me.單次授權功能_p.Location = New System.Drawing.Point(696, 0)
        Me.單次授權功能_p.Name = "單次授權功能_p"
        Me.單次授權功能_p.Size = New System.Drawing.Size(175, 30)
        Me.單次授權功能_p.TabIndex = 1745
        '
        '單次授權功能_lb
        '
        Me.單次授權功能_lb.AutoSize = True
        Me.單次授權功能_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.單次授權功能_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.單次授權功能_lb.ForeColor = System.Drawing.Color.Black
        Me.單次授權功能_lb.Location = New System.Drawing.Point(39, 7)
        Me.單次授權功能_lb.Name = "單次授權功能_lb"
        Me.單次授權功能_lb.Size = New System.Drawing.Size(73, 15)
        Me.單次授權功能_lb.TabIndex = 1
        Me.單次授權功能_lb.Text = "單次授權功能"
        '
        '單次授權功能_pb
        '
        Me.單次授權功能_pb.BackgroundImage = My.Resources.Resources.check_icon
        Me.單次授權功能_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.單次授權功能_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.單次授權功能_pb.Location = New System.Drawing.Point(11, 1)
        Me.單次授權功能_pb.Name = "單次授權功能_pb"
        Me.單次授權功能_pb.Size = New System.Drawing.Size(25, 25)
        Me.單次授權功能_pb.TabIndex = 0
        Me.單次授權功能_pb.TabStop = False
        '
        '簽名檔管理_p
        '
        Me.簽名檔管理_p.BackColor = System.Drawing.Color.Transparent
        Me.簽名檔管理_p.Controls.Add(Me.簽名檔管理_lb)
        Me.簽名檔管理_p.Controls.Add(Me.簽名檔管理_pb)
        Me.簽名檔管理_p.Location = New System.Drawing.Point(696, 29)
        Me.簽名檔管理_p.Name = "簽名檔管理_p"
        Me.簽名檔管理_p.Size = New System.Drawing.Size(175, 30)
        Me.簽名檔管理_p.TabIndex = 1746
        '
        '簽名檔管理_lb
        '
        Me.簽名檔管理_lb.AutoSize = True
        Me.簽名檔管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.簽名檔管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.簽名檔管理_lb.ForeColor = System.Drawing.Color.Purple
        Me.簽名檔管理_lb.Location = New System.Drawing.Point(39, 7)
        Me.簽名檔管理_lb.Name = "簽名檔管理_lb"
        Me.簽名檔管理_lb.Size = New System.Drawing.Size(62, 15)
        Me.簽名檔管理_lb.TabIndex = 1
        Me.簽名檔管理_lb.Text = "簽名檔管理"
        '
        '簽名檔管理_pb
        '
        Me.簽名檔管理_pb.BackgroundImage = My.Resources.Resources.pen
        Me.簽名檔管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.簽名檔管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.簽名檔管理_pb.Location = New System.Drawing.Point(11, 1)
        Me.簽名檔管理_pb.Name = "簽名檔管理_pb"
        Me.簽名檔管理_pb.Size = New System.Drawing.Size(25, 25)
        Me.簽名檔管理_pb.TabIndex = 0
        Me.簽名檔管理_pb.TabStop = False
        '
        'FTP資料夾管理_p
        '
        Me.FTP資料夾管理_p.BackColor = System.Drawing.Color.Transparent
        Me.FTP資料夾管理_p.Controls.Add(Me.FTP資料夾管理_lb)
        Me.FTP資料夾管理_p.Controls.Add(Me.FTP資料夾管理_pb)
        Me.FTP資料夾管理_p.Location = New System.Drawing.Point(696, 58)
        Me.FTP資料夾管理_p.Name = "FTP資料夾管理_p"
        Me.FTP資料夾管理_p.Size = New System.Drawing.Size(175, 30)
        Me.FTP資料夾管理_p.TabIndex = 1747
        '
        'FTP資料夾管理_lb
        '
        Me.FTP資料夾管理_lb.AutoSize = True
        Me.FTP資料夾管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FTP資料夾管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.FTP資料夾管理_lb.ForeColor = System.Drawing.Color.Purple
        Me.FTP資料夾管理_lb.Location = New System.Drawing.Point(39, 7)
        Me.FTP資料夾管理_lb.Name = "FTP資料夾管理_lb"
        Me.FTP資料夾管理_lb.Size = New System.Drawing.Size(95, 15)
        Me.FTP資料夾管理_lb.TabIndex = 1
        Me.FTP資料夾管理_lb.Text = "FTP資料夾管理"
        '
        'FTP資料夾管理_pb
        '
        Me.FTP資料夾管理_pb.BackgroundImage = My.Resources.Resources.SAVER
        Me.FTP資料夾管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FTP資料夾管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FTP資料夾管理_pb.Location = New System.Drawing.Point(11, 1)
        Me.FTP資料夾管理_pb.Name = "FTP資料夾管理_pb"
        Me.FTP資料夾管理_pb.Size = New System.Drawing.Size(25, 25)
        Me.FTP資料夾管理_pb.TabIndex = 0
        Me.FTP資料夾管理_pb.TabStop = False
        '
        '系統執行檔版本管理_p
        '
        Me.系統執行檔版本管理_p.BackColor = System.Drawing.Color.Transparent
        Me.系統執行檔版本管理_p.Controls.Add(Me.系統執行檔版本管理_lb)
        Me.系統執行檔版本管理_p.Controls.Add(Me.系統執行檔版本管理_pb)
        Me.系統執行檔版本管理_p.Location = New System.Drawing.Point(696, 87)
        Me.系統執行檔版本管理_p.Name = "系統執行檔版本管理_p"
        Me.系統執行檔版本管理_p.Size = New System.Drawing.Size(175, 30)
        Me.系統執行檔版本管理_p.TabIndex = 1748
        '
        '系統執行檔版本管理_lb
        '
        Me.系統執行檔版本管理_lb.AutoSize = True
        Me.系統執行檔版本管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統執行檔版本管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統執行檔版本管理_lb.ForeColor = System.Drawing.Color.Purple
        Me.系統執行檔版本管理_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統執行檔版本管理_lb.Name = "系統執行檔版本管理_lb"
        Me.系統執行檔版本管理_lb.Size = New System.Drawing.Size(106, 15)
        Me.系統執行檔版本管理_lb.TabIndex = 1
        Me.系統執行檔版本管理_lb.Text = "系統執行檔版本管理"
        '
        '系統執行檔版本管理_pb
        '
        Me.系統執行檔版本管理_pb.BackgroundImage = My.Resources.Resources.Sys_Command
        Me.系統執行檔版本管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統執行檔版本管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統執行檔版本管理_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統執行檔版本管理_pb.Name = "系統執行檔版本管理_pb"
        Me.系統執行檔版本管理_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統執行檔版本管理_pb.TabIndex = 0
        Me.系統執行檔版本管理_pb.TabStop = False
        '
        '系統對應電腦註冊_p
        '
        Me.系統對應電腦註冊_p.BackColor = System.Drawing.Color.Transparent
        Me.系統對應電腦註冊_p.Controls.Add(Me.系統對應電腦註冊_lb)
        Me.系統對應電腦註冊_p.Controls.Add(Me.系統對應電腦註冊_pb)
        Me.系統對應電腦註冊_p.Location = New System.Drawing.Point(696, 116)
        Me.系統對應電腦註冊_p.Name = "系統對應電腦註冊_p"
        Me.系統對應電腦註冊_p.Size = New System.Drawing.Size(175, 30)
        Me.系統對應電腦註冊_p.TabIndex = 1749
        '
        '系統對應電腦註冊_lb
        '
        Me.系統對應電腦註冊_lb.AutoSize = True
        Me.系統對應電腦註冊_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統對應電腦註冊_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統對應電腦註冊_lb.ForeColor = System.Drawing.Color.Purple
        Me.系統對應電腦註冊_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統對應電腦註冊_lb.Name = "系統對應電腦註冊_lb"
        Me.系統對應電腦註冊_lb.Size = New System.Drawing.Size(95, 15)
        Me.系統對應電腦註冊_lb.TabIndex = 1
        Me.系統對應電腦註冊_lb.Text = "系統對應電腦註冊"
        '
        '系統對應電腦註冊_pb
        '
        Me.系統對應電腦註冊_pb.BackgroundImage = My.Resources.Resources.PortableComputer
        Me.系統對應電腦註冊_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統對應電腦註冊_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統對應電腦註冊_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統對應電腦註冊_pb.Name = "系統對應電腦註冊_pb"
        Me.系統對應電腦註冊_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統對應電腦註冊_pb.TabIndex = 0
        Me.系統對應電腦註冊_pb.TabStop = False
        '
        '系統編碼規則_p
        '
        Me.系統編碼規則_p.BackColor = System.Drawing.Color.Transparent
        Me.系統編碼規則_p.Controls.Add(Me.系統編碼規則_lb)
        Me.系統編碼規則_p.Controls.Add(Me.系統編碼規則_pb)
        Me.系統編碼規則_p.Location = New System.Drawing.Point(696, 145)
        Me.系統編碼規則_p.Name = "系統編碼規則_p"
        Me.系統編碼規則_p.Size = New System.Drawing.Size(175, 30)
        Me.系統編碼規則_p.TabIndex = 1750
        '
        '系統編碼規則_lb
        '
        Me.系統編碼規則_lb.AutoSize = True
        Me.系統編碼規則_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統編碼規則_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統編碼規則_lb.ForeColor = System.Drawing.Color.Purple
        Me.系統編碼規則_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統編碼規則_lb.Name = "系統編碼規則_lb"
        Me.系統編碼規則_lb.Size = New System.Drawing.Size(73, 15)
        Me.系統編碼規則_lb.TabIndex = 1
        Me.系統編碼規則_lb.Text = "系統編碼規則"
        '
        '系統編碼規則_pb
        '
        Me.系統編碼規則_pb.BackgroundImage = My.Resources.Resources.list_accept
        Me.系統編碼規則_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統編碼規則_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統編碼規則_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統編碼規則_pb.Name = "系統編碼規則_pb"
        Me.系統編碼規則_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統編碼規則_pb.TabIndex = 0
        Me.系統編碼規則_pb.TabStop = False
        '
        '系統通用變數管理_p
        '
        Me.系統通用變數管理_p.BackColor = System.Drawing.Color.Transparent
        Me.系統通用變數管理_p.Controls.Add(Me.系統通用變數管理_lb)
        Me.系統通用變數管理_p.Controls.Add(Me.系統通用變數管理_pb)
        Me.系統通用變數管理_p.Location = New System.Drawing.Point(696, 174)
        Me.系統通用變數管理_p.Name = "系統通用變數管理_p"
        Me.系統通用變數管理_p.Size = New System.Drawing.Size(175, 30)
        Me.系統通用變數管理_p.TabIndex = 1751
        '
        '系統通用變數管理_lb
        '
        Me.系統通用變數管理_lb.AutoSize = True
        Me.系統通用變數管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統通用變數管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統通用變數管理_lb.ForeColor = System.Drawing.Color.Purple
        Me.系統通用變數管理_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統通用變數管理_lb.Name = "系統通用變數管理_lb"
        Me.系統通用變數管理_lb.Size = New System.Drawing.Size(95, 15)
        Me.系統通用變數管理_lb.TabIndex = 1
        Me.系統通用變數管理_lb.Text = "系統通用變數管理"
        '
        '系統通用變數管理_pb
        '
        Me.系統通用變數管理_pb.BackgroundImage = My.Resources.Resources.AdministrativeTools1
        Me.系統通用變數管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統通用變數管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統通用變數管理_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統通用變數管理_pb.Name = "系統通用變數管理_pb"
        Me.系統通用變數管理_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統通用變數管理_pb.TabIndex = 0
        Me.系統通用變數管理_pb.TabStop = False
        '
        '部門權限設定_p
        '
        Me.部門權限設定_p.BackColor = System.Drawing.Color.Transparent
        Me.部門權限設定_p.Controls.Add(Me.部門權限設定_lb)
        Me.部門權限設定_p.Controls.Add(Me.部門權限設定_pb)
        Me.部門權限設定_p.Location = New System.Drawing.Point(696, 203)
        Me.部門權限設定_p.Name = "部門權限設定_p"
        Me.部門權限設定_p.Size = New System.Drawing.Size(175, 30)
        Me.部門權限設定_p.TabIndex = 1752
        '
        '部門權限設定_lb
        '
        Me.部門權限設定_lb.AutoSize = True
        Me.部門權限設定_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.部門權限設定_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.部門權限設定_lb.ForeColor = System.Drawing.Color.Purple
        Me.部門權限設定_lb.Location = New System.Drawing.Point(39, 7)
        Me.部門權限設定_lb.Name = "部門權限設定_lb"
        Me.部門權限設定_lb.Size = New System.Drawing.Size(73, 15)
        Me.部門權限設定_lb.TabIndex = 1
        Me.部門權限設定_lb.Text = "部門權限設定"
        '
        '部門權限設定_pb
        '
        Me.部門權限設定_pb.BackgroundImage = My.Resources.Resources.Personnel1
        Me.部門權限設定_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.部門權限設定_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.部門權限設定_pb.Location = New System.Drawing.Point(11, 1)
        Me.部門權限設定_pb.Name = "部門權限設定_pb"
        Me.部門權限設定_pb.Size = New System.Drawing.Size(25, 25)
        Me.部門權限設定_pb.TabIndex = 0
        Me.部門權限設定_pb.TabStop = False
        '
        '系統組織架構設定_p
        '
        Me.系統組織架構設定_p.BackColor = System.Drawing.Color.Transparent
        Me.系統組織架構設定_p.Controls.Add(Me.系統組織架構設定_lb)
        Me.系統組織架構設定_p.Controls.Add(Me.系統組織架構設定_pb)
        Me.系統組織架構設定_p.Location = New System.Drawing.Point(696, 232)
        Me.系統組織架構設定_p.Name = "系統組織架構設定_p"
        Me.系統組織架構設定_p.Size = New System.Drawing.Size(175, 30)
        Me.系統組織架構設定_p.TabIndex = 1753
        '
        '系統組織架構設定_lb
        '
        Me.系統組織架構設定_lb.AutoSize = True
        Me.系統組織架構設定_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統組織架構設定_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統組織架構設定_lb.ForeColor = System.Drawing.Color.Purple
        Me.系統組織架構設定_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統組織架構設定_lb.Name = "系統組織架構設定_lb"
        Me.系統組織架構設定_lb.Size = New System.Drawing.Size(95, 15)
        Me.系統組織架構設定_lb.TabIndex = 1
        Me.系統組織架構設定_lb.Text = "系統組織架構設定"
        '
        '系統組織架構設定_pb
        '
        Me.系統組織架構設定_pb.BackgroundImage = My.Resources.Resources.AdministrativeTools1
        Me.系統組織架構設定_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統組織架構設定_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統組織架構設定_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統組織架構設定_pb.Name = "系統組織架構設定_pb"
        Me.系統組織架構設定_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統組織架構設定_pb.TabIndex = 0
        Me.系統組織架構設定_pb.TabStop = False
        '
        '系統權限預設表_p
        '
        Me.系統權限預設表_p.BackColor = System.Drawing.Color.Transparent
        Me.系統權限預設表_p.Controls.Add(Me.系統權限預設表_lb)
        Me.系統權限預設表_p.Controls.Add(Me.系統權限預設表_pb)
        Me.系統權限預設表_p.Location = New System.Drawing.Point(696, 261)
        Me.系統權限預設表_p.Name = "系統權限預設表_p"
        Me.系統權限預設表_p.Size = New System.Drawing.Size(175, 30)
        Me.系統權限預設表_p.TabIndex = 1754
        '
        '系統權限預設表_lb
        '
        Me.系統權限預設表_lb.AutoSize = True
        Me.系統權限預設表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統權限預設表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統權限預設表_lb.ForeColor = System.Drawing.Color.Purple
        Me.系統權限預設表_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統權限預設表_lb.Name = "系統權限預設表_lb"
        Me.系統權限預設表_lb.Size = New System.Drawing.Size(84, 15)
        Me.系統權限預設表_lb.TabIndex = 1
        Me.系統權限預設表_lb.Text = "系統權限預設表"
        '
        '系統權限預設表_pb
        '
        Me.系統權限預設表_pb.BackgroundImage = My.Resources.Resources.list_accept
        Me.系統權限預設表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統權限預設表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統權限預設表_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統權限預設表_pb.Name = "系統權限預設表_pb"
        Me.系統權限預設表_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統權限預設表_pb.TabIndex = 0
        Me.系統權限預設表_pb.TabStop = False
        '
        '系統使用者管理_p
        '
        Me.系統使用者管理_p.BackColor = System.Drawing.Color.Transparent
        Me.系統使用者管理_p.Controls.Add(Me.系統使用者管理_lb)
        Me.系統使用者管理_p.Controls.Add(Me.系統使用者管理_pb)
        Me.系統使用者管理_p.Location = New System.Drawing.Point(696, 290)
        Me.系統使用者管理_p.Name = "系統使用者管理_p"
        Me.系統使用者管理_p.Size = New System.Drawing.Size(175, 30)
        Me.系統使用者管理_p.TabIndex = 1755
        '
        '系統使用者管理_lb
        '
        Me.系統使用者管理_lb.AutoSize = True
        Me.系統使用者管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統使用者管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統使用者管理_lb.ForeColor = System.Drawing.Color.Purple
        Me.系統使用者管理_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統使用者管理_lb.Name = "系統使用者管理_lb"
        Me.系統使用者管理_lb.Size = New System.Drawing.Size(84, 15)
        Me.系統使用者管理_lb.TabIndex = 1
        Me.系統使用者管理_lb.Text = "系統使用者管理"
        '
        '系統使用者管理_pb
        '
        Me.系統使用者管理_pb.BackgroundImage = My.Resources.Resources.Personnel1
        Me.系統使用者管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統使用者管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統使用者管理_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統使用者管理_pb.Name = "系統使用者管理_pb"
        Me.系統使用者管理_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統使用者管理_pb.TabIndex = 0
        Me.系統使用者管理_pb.TabStop = False
        '
        '系統組織結構與權限設定_p
        '
        Me.系統組織結構與權限設定_p.BackColor = System.Drawing.Color.Transparent
        Me.系統組織結構與權限設定_p.Controls.Add(Me.系統組織結構與權限設定_lb)
        Me.系統組織結構與權限設定_p.Controls.Add(Me.系統組織結構與權限設定_pb)
        Me.系統組織結構與權限設定_p.Location = New System.Drawing.Point(696, 319)
        Me.系統組織結構與權限設定_p.Name = "系統組織結構與權限設定_p"
        Me.系統組織結構與權限設定_p.Size = New System.Drawing.Size(175, 30)
        Me.系統組織結構與權限設定_p.TabIndex = 1756
        '
        '系統組織結構與權限設定_lb
        '
        Me.系統組織結構與權限設定_lb.AutoSize = True
        Me.系統組織結構與權限設定_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統組織結構與權限設定_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.系統組織結構與權限設定_lb.ForeColor = System.Drawing.Color.Blue
        Me.系統組織結構與權限設定_lb.Location = New System.Drawing.Point(39, 7)
        Me.系統組織結構與權限設定_lb.Name = "系統組織結構與權限設定_lb"
        Me.系統組織結構與權限設定_lb.Size = New System.Drawing.Size(128, 15)
        Me.系統組織結構與權限設定_lb.TabIndex = 1
        Me.系統組織結構與權限設定_lb.Text = "系統組織結構與權限設定"
        '
        '系統組織結構與權限設定_pb
        '
        Me.系統組織結構與權限設定_pb.BackgroundImage = My.Resources.Resources.AdministrativeTools1
        Me.系統組織結構與權限設定_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.系統組織結構與權限設定_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.系統組織結構與權限設定_pb.Location = New System.Drawing.Point(11, 1)
        Me.系統組織結構與權限設定_pb.Name = "系統組織結構與權限設定_pb"
        Me.系統組織結構與權限設定_pb.Size = New System.Drawing.Size(25, 25)
        Me.系統組織結構與權限設定_pb.TabIndex = 0
        Me.系統組織結構與權限設定_pb.TabStop = False
        '
        '人員ID卡系統配置設定_p
        '
        Me.人員ID卡系統配置設定_p.BackColor = System.Drawing.Color.Transparent
        Me.人員ID卡系統配置設定_p.Controls.Add(Me.人員ID卡系統配置設定_lb)
        Me.人員ID卡系統配置設定_p.Controls.Add(Me.人員ID卡系統配置設定_pb)
        Me.人員ID卡系統配置設定_p.Location = New System.Drawing.Point(696, 348)
        Me.人員ID卡系統配置設定_p.Name = "人員ID卡系統配置設定_p"
        Me.人員ID卡系統配置設定_p.Size = New System.Drawing.Size(175, 30)
        Me.人員ID卡系統配置設定_p.TabIndex = 1757
        '
        '人員ID卡系統配置設定_lb
        '
        Me.人員ID卡系統配置設定_lb.AutoSize = True
        Me.人員ID卡系統配置設定_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.人員ID卡系統配置設定_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.人員ID卡系統配置設定_lb.ForeColor = System.Drawing.Color.Blue
        Me.人員ID卡系統配置設定_lb.Location = New System.Drawing.Point(39, 7)
        Me.人員ID卡系統配置設定_lb.Name = "人員ID卡系統配置設定_lb"
        Me.人員ID卡系統配置設定_lb.Size = New System.Drawing.Size(128, 15)
        Me.人員ID卡系統配置設定_lb.TabIndex = 1
        Me.人員ID卡系統配置設定_lb.Text = "人員ID卡系統配置設定"
        '
        '人員ID卡系統配置設定_pb
        '
        Me.人員ID卡系統配置設定_pb.BackgroundImage = My.Resources.Resources.Personnel1
        Me.人員ID卡系統配置設定_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.人員ID卡系統配置設定_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.人員ID卡系統配置設定_pb.Location = New System.Drawing.Point(11, 1)
        Me.人員ID卡系統配置設定_pb.Name = "人員ID卡系統配置設定_pb"
        Me.人員ID卡系統配置設定_pb.Size = New System.Drawing.Size(25, 25)
        Me.人員ID卡系統配置設定_pb.TabIndex = 0
        Me.人員ID卡系統配置設定_pb.TabStop = False
        '
        '公司組織結構_p
        '
        Me.公司組織結構_p.BackColor = System.Drawing.Color.Transparent
        Me.公司組織結構_p.Controls.Add(Me.公司組織結構_lb)
        Me.公司組織結構_p.Controls.Add(Me.公司組織結構_pb)
        Me.公司組織結構_p.Location = New System.Drawing.Point(696, 377)
        Me.公司組織結構_p.Name = "公司組織結構_p"
        Me.公司組織結構_p.Size = New System.Drawing.Size(175, 30)
        Me.公司組織結構_p.TabIndex = 1758
        '
        '公司組織結構_lb
        '
        Me.公司組織結構_lb.AutoSize = True
        Me.公司組織結構_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.公司組織結構_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司組織結構_lb.ForeColor = System.Drawing.Color.Blue
        Me.公司組織結構_lb.Location = New System.Drawing.Point(39, 7)
        Me.公司組織結構_lb.Name = "公司組織結構_lb"
        Me.公司組織結構_lb.Size = New System.Drawing.Size(73, 15)
        Me.公司組織結構_lb.TabIndex = 1
        Me.公司組織結構_lb.Text = "公司組織結構"
        '
        '公司組織結構_pb
        '
        Me.公司組織結構_pb.BackgroundImage = My.Resources.Resources.Personnel1
        Me.公司組織結構_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.公司組織結構_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.公司組織結構_pb.Location = New System.Drawing.Point(11, 1)
        Me.公司組織結構_pb.Name = "公司組織結構_pb"
        Me.公司組織結構_pb.Size = New System.Drawing.Size(25, 25)
        Me.公司組織結構_pb.TabIndex = 0
        Me.公司組織結構_pb.TabStop = False
        '
        '工程分區控制表1_p
        '
        Me.工程分區控制表1_p.BackColor = System.Drawing.Color.Transparent
        Me.工程分區控制表1_p.Controls.Add(Me.工程分區控制表1_lb)
        Me.工程分區控制表1_p.Controls.Add(Me.工程分區控制表1_pb)
        Me.工程分區控制表1_p.Location = New System.Drawing.Point(696, 406)
        Me.工程分區控制表1_p.Name = "工程分區控制表1_p"
        Me.工程分區控制表1_p.Size = New System.Drawing.Size(175, 30)
        Me.工程分區控制表1_p.TabIndex = 1759
        '
        '工程分區控制表1_lb
        '
        Me.工程分區控制表1_lb.AutoSize = True
        Me.工程分區控制表1_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程分區控制表1_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工程分區控制表1_lb.ForeColor = System.Drawing.Color.Red
        Me.工程分區控制表1_lb.Location = New System.Drawing.Point(39, 7)
        Me.工程分區控制表1_lb.Name = "工程分區控制表1_lb"
        Me.工程分區控制表1_lb.Size = New System.Drawing.Size(84, 15)
        Me.工程分區控制表1_lb.TabIndex = 1
        Me.工程分區控制表1_lb.Text = "工程分區控制表"
        '
        '工程分區控制表1_pb
        '
        Me.工程分區控制表1_pb.BackgroundImage = My.Resources.Resources.Sys_Command
        Me.工程分區控制表1_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.工程分區控制表1_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程分區控制表1_pb.Location = New System.Drawing.Point(11, 1)
        Me.工程分區控制表1_pb.Name = "工程分區控制表1_pb"
        Me.工程分區控制表1_pb.Size = New System.Drawing.Size(25, 25)
        Me.工程分區控制表1_pb.TabIndex = 0
        Me.工程分區控制表1_pb.TabStop = False
        '
        '工程進度表_p
        '
        Me.工程進度表_p.BackColor = System.Drawing.Color.Transparent
        Me.工程進度表_p.Controls.Add(Me.工程進度表_lb)
        Me.工程進度表_p.Controls.Add(Me.工程進度表_pb)
        Me.工程進度表_p.Location = New System.Drawing.Point(696, 435)
        Me.工程進度表_p.Name = "工程進度表_p"
        Me.工程進度表_p.Size = New System.Drawing.Size(175, 30)
        Me.工程進度表_p.TabIndex = 1760
        '
        '工程進度表_lb
        '
        Me.工程進度表_lb.AutoSize = True
        Me.工程進度表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程進度表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工程進度表_lb.ForeColor = System.Drawing.Color.Red
        Me.工程進度表_lb.Location = New System.Drawing.Point(39, 7)
        Me.工程進度表_lb.Name = "工程進度表_lb"
        Me.工程進度表_lb.Size = New System.Drawing.Size(62, 15)
        Me.工程進度表_lb.TabIndex = 1
        Me.工程進度表_lb.Text = "工程進度表"
        '
        '工程進度表_pb
        '
        Me.工程進度表_pb.BackgroundImage = My.Resources.Resources.Report
        Me.工程進度表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.工程進度表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.工程進度表_pb.Location = New System.Drawing.Point(11, 1)
        Me.工程進度表_pb.Name = "工程進度表_pb"
        Me.工程進度表_pb.Size = New System.Drawing.Size(25, 25)
        Me.工程進度表_pb.TabIndex = 0
        Me.工程進度表_pb.TabStop = False
        '
        '合約結案控制表1_p
        '
        Me.合約結案控制表1_p.BackColor = System.Drawing.Color.Transparent
        Me.合約結案控制表1_p.Controls.Add(Me.合約結案控制表1_lb)
        Me.合約結案控制表1_p.Controls.Add(Me.合約結案控制表1_pb)
        Me.合約結案控制表1_p.Location = New System.Drawing.Point(696, 464)
        Me.合約結案控制表1_p.Name = "合約結案控制表1_p"
        Me.合約結案控制表1_p.Size = New System.Drawing.Size(175, 30)
        Me.合約結案控制表1_p.TabIndex = 1761
        '
        '合約結案控制表1_lb
        '
        Me.合約結案控制表1_lb.AutoSize = True
        Me.合約結案控制表1_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約結案控制表1_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合約結案控制表1_lb.ForeColor = System.Drawing.Color.Red
        Me.合約結案控制表1_lb.Location = New System.Drawing.Point(39, 7)
        Me.合約結案控制表1_lb.Name = "合約結案控制表1_lb"
        Me.合約結案控制表1_lb.Size = New System.Drawing.Size(84, 15)
        Me.合約結案控制表1_lb.TabIndex = 1
        Me.合約結案控制表1_lb.Text = "合約結案控制表"
        '
        '合約結案控制表1_pb
        '
        Me.合約結案控制表1_pb.BackgroundImage = My.Resources.Resources.box_64x64
        Me.合約結案控制表1_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.合約結案控制表1_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約結案控制表1_pb.Location = New System.Drawing.Point(11, 1)
        Me.合約結案控制表1_pb.Name = "合約結案控制表1_pb"
        Me.合約結案控制表1_pb.Size = New System.Drawing.Size(25, 25)
        Me.合約結案控制表1_pb.TabIndex = 0
        Me.合約結案控制表1_pb.TabStop = False
        '
        '合約驗收控制表1_p
        '
        Me.合約驗收控制表1_p.BackColor = System.Drawing.Color.Transparent
        Me.合約驗收控制表1_p.Controls.Add(Me.合約驗收控制表1_lb)
        Me.合約驗收控制表1_p.Controls.Add(Me.合約驗收控制表1_pb)
        Me.合約驗收控制表1_p.Location = New System.Drawing.Point(696, 493)
        Me.合約驗收控制表1_p.Name = "合約驗收控制表1_p"
        Me.合約驗收控制表1_p.Size = New System.Drawing.Size(175, 30)
        Me.合約驗收控制表1_p.TabIndex = 1762
        '
        '合約驗收控制表1_lb
        '
        Me.合約驗收控制表1_lb.AutoSize = True
        Me.合約驗收控制表1_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約驗收控制表1_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合約驗收控制表1_lb.ForeColor = System.Drawing.Color.Red
        Me.合約驗收控制表1_lb.Location = New System.Drawing.Point(39, 7)
        Me.合約驗收控制表1_lb.Name = "合約驗收控制表1_lb"
        Me.合約驗收控制表1_lb.Size = New System.Drawing.Size(84, 15)
        Me.合約驗收控制表1_lb.TabIndex = 1
        Me.合約驗收控制表1_lb.Text = "合約驗收控制表"
        '
        '合約驗收控制表1_pb
        '
        Me.合約驗收控制表1_pb.BackgroundImage = My.Resources.Resources.check
        Me.合約驗收控制表1_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.合約驗收控制表1_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約驗收控制表1_pb.Location = New System.Drawing.Point(11, 1)
        Me.合約驗收控制表1_pb.Name = "合約驗收控制表1_pb"
        Me.合約驗收控制表1_pb.Size = New System.Drawing.Size(25, 25)
        Me.合約驗收控制表1_pb.TabIndex = 0
        Me.合約驗收控制表1_pb.TabStop = False
        '
        '供應商管理_p
        '
        Me.供應商管理_p.BackColor = System.Drawing.Color.Transparent
        Me.供應商管理_p.Controls.Add(Me.供應商管理_lb)
        Me.供應商管理_p.Controls.Add(Me.供應商管理_pb)
        Me.供應商管理_p.Location = New System.Drawing.Point(696, 522)
        Me.供應商管理_p.Name = "供應商管理_p"
        Me.供應商管理_p.Size = New System.Drawing.Size(175, 30)
        Me.供應商管理_p.TabIndex = 1763
        '
        '供應商管理_lb
        '
        Me.供應商管理_lb.AutoSize = True
        Me.供應商管理_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.供應商管理_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.供應商管理_lb.ForeColor = System.Drawing.Color.Teal
        Me.供應商管理_lb.Location = New System.Drawing.Point(39, 7)
        Me.供應商管理_lb.Name = "供應商管理_lb"
        Me.供應商管理_lb.Size = New System.Drawing.Size(62, 15)
        Me.供應商管理_lb.TabIndex = 1
        Me.供應商管理_lb.Text = "供應商管理"
        '
        '供應商管理_pb
        '
        Me.供應商管理_pb.BackgroundImage = My.Resources.Resources.Personnel1
        Me.供應商管理_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.供應商管理_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.供應商管理_pb.Location = New System.Drawing.Point(11, 1)
        Me.供應商管理_pb.Name = "供應商管理_pb"
        Me.供應商管理_pb.Size = New System.Drawing.Size(25, 25)
        Me.供應商管理_pb.TabIndex = 0
        Me.供應商管理_pb.TabStop = False
        '
        '合約驗收單1_p
        '
        Me.合約驗收單1_p.BackColor = System.Drawing.Color.Transparent
        Me.合約驗收單1_p.Controls.Add(Me.合約驗收單1_lb)
        Me.合約驗收單1_p.Controls.Add(Me.合約驗收單1_pb)
        Me.合約驗收單1_p.Location = New System.Drawing.Point(696, 551)
        Me.合約驗收單1_p.Name = "合約驗收單1_p"
        Me.合約驗收單1_p.Size = New System.Drawing.Size(175, 30)
        Me.合約驗收單1_p.TabIndex = 1764
        '
        '合約驗收單1_lb
        '
        Me.合約驗收單1_lb.AutoSize = True
        Me.合約驗收單1_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約驗收單1_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合約驗收單1_lb.ForeColor = System.Drawing.Color.Red
        Me.合約驗收單1_lb.Location = New System.Drawing.Point(39, 7)
        Me.合約驗收單1_lb.Name = "合約驗收單1_lb"
        Me.合約驗收單1_lb.Size = New System.Drawing.Size(62, 15)
        Me.合約驗收單1_lb.TabIndex = 1
        Me.合約驗收單1_lb.Text = "合約驗收單"
        '
        '合約驗收單1_pb
        '
        Me.合約驗收單1_pb.BackgroundImage = My.Resources.Resources.pen
        Me.合約驗收單1_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.合約驗收單1_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.合約驗收單1_pb.Location = New System.Drawing.Point(11, 1)
        Me.合約驗收單1_pb.Name = "合約驗收單1_pb"
        Me.合約驗收單1_pb.Size = New System.Drawing.Size(25, 25)
        Me.合約驗收單1_pb.TabIndex = 0
        Me.合約驗收單1_pb.TabStop = False
        '
        '樣品採購驗收對帳表_p
        '
        Me.樣品採購驗收對帳表_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品採購驗收對帳表_p.Controls.Add(Me.樣品採購驗收對帳表_lb)
        Me.樣品採購驗收對帳表_p.Controls.Add(Me.樣品採購驗收對帳表_pb)
        Me.樣品採購驗收對帳表_p.Location = New System.Drawing.Point(696, 580)
        Me.樣品採購驗收對帳表_p.Name = "樣品採購驗收對帳表_p"
        Me.樣品採購驗收對帳表_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品採購驗收對帳表_p.TabIndex = 1765
        '
        '樣品採購驗收對帳表_lb
        '
        Me.樣品採購驗收對帳表_lb.AutoSize = True
        Me.樣品採購驗收對帳表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購驗收對帳表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品採購驗收對帳表_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購驗收對帳表_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品採購驗收對帳表_lb.Name = "樣品採購驗收對帳表_lb"
        Me.樣品採購驗收對帳表_lb.Size = New System.Drawing.Size(106, 15)
        Me.樣品採購驗收對帳表_lb.TabIndex = 1
        Me.樣品採購驗收對帳表_lb.Text = "樣品採購驗收對帳表"
        '
        '樣品採購驗收對帳表_pb
        '
        Me.樣品採購驗收對帳表_pb.BackgroundImage = My.Resources.Resources.Money2
        Me.樣品採購驗收對帳表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品採購驗收對帳表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購驗收對帳表_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品採購驗收對帳表_pb.Name = "樣品採購驗收對帳表_pb"
        Me.樣品採購驗收對帳表_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品採購驗收對帳表_pb.TabIndex = 0
        Me.樣品採購驗收對帳表_pb.TabStop = False
        '
        '樣品來料驗收單_p
        '
        Me.樣品來料驗收單_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品來料驗收單_p.Controls.Add(Me.樣品來料驗收單_lb)
        Me.樣品來料驗收單_p.Controls.Add(Me.樣品來料驗收單_pb)
        Me.樣品來料驗收單_p.Location = New System.Drawing.Point(696, 609)
        Me.樣品來料驗收單_p.Name = "樣品來料驗收單_p"
        Me.樣品來料驗收單_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品來料驗收單_p.TabIndex = 1766
        '
        '樣品來料驗收單_lb
        '
        Me.樣品來料驗收單_lb.AutoSize = True
        Me.樣品來料驗收單_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品來料驗收單_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品來料驗收單_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品來料驗收單_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品來料驗收單_lb.Name = "樣品來料驗收單_lb"
        Me.樣品來料驗收單_lb.Size = New System.Drawing.Size(84, 15)
        Me.樣品來料驗收單_lb.TabIndex = 1
        Me.樣品來料驗收單_lb.Text = "樣品來料驗收單"
        '
        '樣品來料驗收單_pb
        '
        Me.樣品來料驗收單_pb.BackgroundImage = My.Resources.Resources.document_accept
        Me.樣品來料驗收單_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品來料驗收單_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品來料驗收單_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品來料驗收單_pb.Name = "樣品來料驗收單_pb"
        Me.樣品來料驗收單_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品來料驗收單_pb.TabIndex = 0
        Me.樣品來料驗收單_pb.TabStop = False
        '
        '樣品採購單一覽表_p
        '
        Me.樣品採購單一覽表_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品採購單一覽表_p.Controls.Add(Me.樣品採購單一覽表_lb)
        Me.樣品採購單一覽表_p.Controls.Add(Me.樣品採購單一覽表_pb)
        Me.樣品採購單一覽表_p.Location = New System.Drawing.Point(696, 638)
        Me.樣品採購單一覽表_p.Name = "樣品採購單一覽表_p"
        Me.樣品採購單一覽表_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品採購單一覽表_p.TabIndex = 1767
        '
        '樣品採購單一覽表_lb
        '
        Me.樣品採購單一覽表_lb.AutoSize = True
        Me.樣品採購單一覽表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單一覽表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品採購單一覽表_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單一覽表_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品採購單一覽表_lb.Name = "樣品採購單一覽表_lb"
        Me.樣品採購單一覽表_lb.Size = New System.Drawing.Size(95, 15)
        Me.樣品採購單一覽表_lb.TabIndex = 1
        Me.樣品採購單一覽表_lb.Text = "樣品採購單一覽表"
        '
        '樣品採購單一覽表_pb
        '
        Me.樣品採購單一覽表_pb.BackgroundImage = My.Resources.Resources.Report
        Me.樣品採購單一覽表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品採購單一覽表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單一覽表_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品採購單一覽表_pb.Name = "樣品採購單一覽表_pb"
        Me.樣品採購單一覽表_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品採購單一覽表_pb.TabIndex = 0
        Me.樣品採購單一覽表_pb.TabStop = False
        '
        '樣品採購單二級核准_p
        '
        Me.樣品採購單二級核准_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品採購單二級核准_p.Controls.Add(Me.樣品採購單二級核准_lb)
        Me.樣品採購單二級核准_p.Controls.Add(Me.樣品採購單二級核准_pb)
        Me.樣品採購單二級核准_p.Location = New System.Drawing.Point(870, 0)
        Me.樣品採購單二級核准_p.Name = "樣品採購單二級核准_p"
        Me.樣品採購單二級核准_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品採購單二級核准_p.TabIndex = 1768
        '
        '樣品採購單二級核准_lb
        '
        Me.樣品採購單二級核准_lb.AutoSize = True
        Me.樣品採購單二級核准_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單二級核准_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品採購單二級核准_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單二級核准_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品採購單二級核准_lb.Name = "樣品採購單二級核准_lb"
        Me.樣品採購單二級核准_lb.Size = New System.Drawing.Size(106, 15)
        Me.樣品採購單二級核准_lb.TabIndex = 1
        Me.樣品採購單二級核准_lb.Text = "樣品採購單二級核准"
        '
        '樣品採購單二級核准_pb
        '
        Me.樣品採購單二級核准_pb.BackgroundImage = My.Resources.Resources.check_icon
        Me.樣品採購單二級核准_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品採購單二級核准_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單二級核准_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品採購單二級核准_pb.Name = "樣品採購單二級核准_pb"
        Me.樣品採購單二級核准_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品採購單二級核准_pb.TabIndex = 0
        Me.樣品採購單二級核准_pb.TabStop = False
        '
        '樣品採購單一級核准_p
        '
        Me.樣品採購單一級核准_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品採購單一級核准_p.Controls.Add(Me.樣品採購單一級核准_lb)
        Me.樣品採購單一級核准_p.Controls.Add(Me.樣品採購單一級核准_pb)
        Me.樣品採購單一級核准_p.Location = New System.Drawing.Point(870, 29)
        Me.樣品採購單一級核准_p.Name = "樣品採購單一級核准_p"
        Me.樣品採購單一級核准_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品採購單一級核准_p.TabIndex = 1769
        '
        '樣品採購單一級核准_lb
        '
        Me.樣品採購單一級核准_lb.AutoSize = True
        Me.樣品採購單一級核准_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單一級核准_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品採購單一級核准_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單一級核准_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品採購單一級核准_lb.Name = "樣品採購單一級核准_lb"
        Me.樣品採購單一級核准_lb.Size = New System.Drawing.Size(106, 15)
        Me.樣品採購單一級核准_lb.TabIndex = 1
        Me.樣品採購單一級核准_lb.Text = "樣品採購單一級核准"
        '
        '樣品採購單一級核准_pb
        '
        Me.樣品採購單一級核准_pb.BackgroundImage = My.Resources.Resources.check
        Me.樣品採購單一級核准_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品採購單一級核准_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單一級核准_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品採購單一級核准_pb.Name = "樣品採購單一級核准_pb"
        Me.樣品採購單一級核准_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品採購單一級核准_pb.TabIndex = 0
        Me.樣品採購單一級核准_pb.TabStop = False
        '
        '樣品採購單生成_p
        '
        Me.樣品採購單生成_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品採購單生成_p.Controls.Add(Me.樣品採購單生成_lb)
        Me.樣品採購單生成_p.Controls.Add(Me.樣品採購單生成_pb)
        Me.樣品採購單生成_p.Location = New System.Drawing.Point(870, 58)
        Me.樣品採購單生成_p.Name = "樣品採購單生成_p"
        Me.樣品採購單生成_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品採購單生成_p.TabIndex = 1770
        '
        '樣品採購單生成_lb
        '
        Me.樣品採購單生成_lb.AutoSize = True
        Me.樣品採購單生成_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單生成_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品採購單生成_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品採購單生成_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品採購單生成_lb.Name = "樣品採購單生成_lb"
        Me.樣品採購單生成_lb.Size = New System.Drawing.Size(84, 15)
        Me.樣品採購單生成_lb.TabIndex = 1
        Me.樣品採購單生成_lb.Text = "樣品採購單生成"
        '
        '樣品採購單生成_pb
        '
        Me.樣品採購單生成_pb.BackgroundImage = My.Resources.Resources.pen
        Me.樣品採購單生成_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品採購單生成_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品採購單生成_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品採購單生成_pb.Name = "樣品採購單生成_pb"
        Me.樣品採購單生成_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品採購單生成_pb.TabIndex = 0
        Me.樣品採購單生成_pb.TabStop = False
        '
        '樣品請購單一覽表_p
        '
        Me.樣品請購單一覽表_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品請購單一覽表_p.Controls.Add(Me.樣品請購單一覽表_lb)
        Me.樣品請購單一覽表_p.Controls.Add(Me.樣品請購單一覽表_pb)
        Me.樣品請購單一覽表_p.Location = New System.Drawing.Point(870, 87)
        Me.樣品請購單一覽表_p.Name = "樣品請購單一覽表_p"
        Me.樣品請購單一覽表_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品請購單一覽表_p.TabIndex = 1771
        '
        '樣品請購單一覽表_lb
        '
        Me.樣品請購單一覽表_lb.AutoSize = True
        Me.樣品請購單一覽表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品請購單一覽表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品請購單一覽表_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品請購單一覽表_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品請購單一覽表_lb.Name = "樣品請購單一覽表_lb"
        Me.樣品請購單一覽表_lb.Size = New System.Drawing.Size(95, 15)
        Me.樣品請購單一覽表_lb.TabIndex = 1
        Me.樣品請購單一覽表_lb.Text = "樣品請購單一覽表"
        '
        '樣品請購單一覽表_pb
        '
        Me.樣品請購單一覽表_pb.BackgroundImage = My.Resources.Resources.Report
        Me.樣品請購單一覽表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品請購單一覽表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品請購單一覽表_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品請購單一覽表_pb.Name = "樣品請購單一覽表_pb"
        Me.樣品請購單一覽表_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品請購單一覽表_pb.TabIndex = 0
        Me.樣品請購單一覽表_pb.TabStop = False
        '
        '樣品請購單核准_p
        '
        Me.樣品請購單核准_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品請購單核准_p.Controls.Add(Me.樣品請購單核准_lb)
        Me.樣品請購單核准_p.Controls.Add(Me.樣品請購單核准_pb)
        Me.樣品請購單核准_p.Location = New System.Drawing.Point(870, 116)
        Me.樣品請購單核准_p.Name = "樣品請購單核准_p"
        Me.樣品請購單核准_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品請購單核准_p.TabIndex = 1772
        '
        '樣品請購單核准_lb
        '
        Me.樣品請購單核准_lb.AutoSize = True
        Me.樣品請購單核准_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品請購單核准_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品請購單核准_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品請購單核准_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品請購單核准_lb.Name = "樣品請購單核准_lb"
        Me.樣品請購單核准_lb.Size = New System.Drawing.Size(84, 15)
        Me.樣品請購單核准_lb.TabIndex = 1
        Me.樣品請購單核准_lb.Text = "樣品請購單核准"
        '
        '樣品請購單核准_pb
        '
        Me.樣品請購單核准_pb.BackgroundImage = My.Resources.Resources.check
        Me.樣品請購單核准_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品請購單核准_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品請購單核准_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品請購單核准_pb.Name = "樣品請購單核准_pb"
        Me.樣品請購單核准_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品請購單核准_pb.TabIndex = 0
        Me.樣品請購單核准_pb.TabStop = False
        '
        '樣品請購單申請_p
        '
        Me.樣品請購單申請_p.BackColor = System.Drawing.Color.Transparent
        Me.樣品請購單申請_p.Controls.Add(Me.樣品請購單申請_lb)
        Me.樣品請購單申請_p.Controls.Add(Me.樣品請購單申請_pb)
        Me.樣品請購單申請_p.Location = New System.Drawing.Point(870, 145)
        Me.樣品請購單申請_p.Name = "樣品請購單申請_p"
        Me.樣品請購單申請_p.Size = New System.Drawing.Size(175, 30)
        Me.樣品請購單申請_p.TabIndex = 1773
        '
        '樣品請購單申請_lb
        '
        Me.樣品請購單申請_lb.AutoSize = True
        Me.樣品請購單申請_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品請購單申請_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.樣品請購單申請_lb.ForeColor = System.Drawing.Color.Teal
        Me.樣品請購單申請_lb.Location = New System.Drawing.Point(39, 7)
        Me.樣品請購單申請_lb.Name = "樣品請購單申請_lb"
        Me.樣品請購單申請_lb.Size = New System.Drawing.Size(84, 15)
        Me.樣品請購單申請_lb.TabIndex = 1
        Me.樣品請購單申請_lb.Text = "樣品請購單申請"
        '
        '樣品請購單申請_pb
        '
        Me.樣品請購單申請_pb.BackgroundImage = My.Resources.Resources.basket_back
        Me.樣品請購單申請_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.樣品請購單申請_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.樣品請購單申請_pb.Location = New System.Drawing.Point(11, 1)
        Me.樣品請購單申請_pb.Name = "樣品請購單申請_pb"
        Me.樣品請購單申請_pb.Size = New System.Drawing.Size(25, 25)
        Me.樣品請購單申請_pb.TabIndex = 0
        Me.樣品請購單申請_pb.TabStop = False
        '
        '採購驗收對帳表_p
        '
        Me.採購驗收對帳表_p.BackColor = System.Drawing.Color.Transparent
        Me.採購驗收對帳表_p.Controls.Add(Me.採購驗收對帳表_lb)
        Me.採購驗收對帳表_p.Controls.Add(Me.採購驗收對帳表_pb)
        Me.採購驗收對帳表_p.Location = New System.Drawing.Point(870, 174)
        Me.採購驗收對帳表_p.Name = "採購驗收對帳表_p"
        Me.採購驗收對帳表_p.Size = New System.Drawing.Size(175, 30)
        Me.採購驗收對帳表_p.TabIndex = 1774
        '
        '採購驗收對帳表_lb
        '
        Me.採購驗收對帳表_lb.AutoSize = True
        Me.採購驗收對帳表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.採購驗收對帳表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.採購驗收對帳表_lb.ForeColor = System.Drawing.Color.Teal
        Me.採購驗收對帳表_lb.Location = New System.Drawing.Point(39, 7)
        Me.採購驗收對帳表_lb.Name = "採購驗收對帳表_lb"
        Me.採購驗收對帳表_lb.Size = New System.Drawing.Size(84, 15)
        Me.採購驗收對帳表_lb.TabIndex = 1
        Me.採購驗收對帳表_lb.Text = "採購驗收對帳表"
        '
        '採購驗收對帳表_pb
        '
        Me.採購驗收對帳表_pb.BackgroundImage = My.Resources.Resources.Money2
        Me.採購驗收對帳表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.採購驗收對帳表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.採購驗收對帳表_pb.Location = New System.Drawing.Point(11, 1)
        Me.採購驗收對帳表_pb.Name = "採購驗收對帳表_pb"
        Me.採購驗收對帳表_pb.Size = New System.Drawing.Size(25, 25)
        Me.採購驗收對帳表_pb.TabIndex = 0
        Me.採購驗收對帳表_pb.TabStop = False
        '
        '入庫驗收單_p
        '
        Me.入庫驗收單_p.BackColor = System.Drawing.Color.Transparent
        Me.入庫驗收單_p.Controls.Add(Me.入庫驗收單_lb)
        Me.入庫驗收單_p.Controls.Add(Me.入庫驗收單_pb)
        Me.入庫驗收單_p.Location = New System.Drawing.Point(870, 203)
        Me.入庫驗收單_p.Name = "入庫驗收單_p"
        Me.入庫驗收單_p.Size = New System.Drawing.Size(175, 30)
        Me.入庫驗收單_p.TabIndex = 1775
        '
        '入庫驗收單_lb
        '
        Me.入庫驗收單_lb.AutoSize = True
        Me.入庫驗收單_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.入庫驗收單_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.入庫驗收單_lb.ForeColor = System.Drawing.Color.Teal
        Me.入庫驗收單_lb.Location = New System.Drawing.Point(39, 7)
        Me.入庫驗收單_lb.Name = "入庫驗收單_lb"
        Me.入庫驗收單_lb.Size = New System.Drawing.Size(62, 15)
        Me.入庫驗收單_lb.TabIndex = 1
        Me.入庫驗收單_lb.Text = "入庫驗收單"
        '
        '入庫驗收單_pb
        '
        Me.入庫驗收單_pb.BackgroundImage = My.Resources.Resources.document_accept
        Me.入庫驗收單_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.入庫驗收單_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.入庫驗收單_pb.Location = New System.Drawing.Point(11, 1)
        Me.入庫驗收單_pb.Name = "入庫驗收單_pb"
        Me.入庫驗收單_pb.Size = New System.Drawing.Size(25, 25)
        Me.入庫驗收單_pb.TabIndex = 0
        Me.入庫驗收單_pb.TabStop = False
        '
        '採購單一覽表_p
        '
        Me.採購單一覽表_p.BackColor = System.Drawing.Color.Transparent
        Me.採購單一覽表_p.Controls.Add(Me.採購單一覽表_lb)
        Me.採購單一覽表_p.Controls.Add(Me.採購單一覽表_pb)
        Me.採購單一覽表_p.Location = New System.Drawing.Point(870, 232)
        Me.採購單一覽表_p.Name = "採購單一覽表_p"
        Me.採購單一覽表_p.Size = New System.Drawing.Size(175, 30)
        Me.採購單一覽表_p.TabIndex = 1776
        '
        '採購單一覽表_lb
        '
        Me.採購單一覽表_lb.AutoSize = True
        Me.採購單一覽表_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.採購單一覽表_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.採購單一覽表_lb.ForeColor = System.Drawing.Color.Teal
        Me.採購單一覽表_lb.Location = New System.Drawing.Point(39, 7)
        Me.採購單一覽表_lb.Name = "採購單一覽表_lb"
        Me.採購單一覽表_lb.Size = New System.Drawing.Size(73, 15)
        Me.採購單一覽表_lb.TabIndex = 1
        Me.採購單一覽表_lb.Text = "採購單一覽表"
        '
        '採購單一覽表_pb
        '
        Me.採購單一覽表_pb.BackgroundImage = My.Resources.Resources.Report
        Me.採購單一覽表_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.採購單一覽表_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.採購單一覽表_pb.Location = New System.Drawing.Point(11, 1)
        Me.採購單一覽表_pb.Name = "採購單一覽表_pb"
        Me.採購單一覽表_pb.Size = New System.Drawing.Size(25, 25)
        Me.採購單一覽表_pb.TabIndex = 0
        Me.採購單一覽表_pb.TabStop = False
        '
        '採購單二級核准_p
        '
        Me.採購單二級核准_p.BackColor = System.Drawing.Color.Transparent
        Me.採購單二級核准_p.Controls.Add(Me.採購單二級核准_lb)
        Me.採購單二級核准_p.Controls.Add(Me.採購單二級核准_pb)
        Me.採購單二級核准_p.Location = New System.Drawing.Point(870, 261)
        Me.採購單二級核准_p.Name = "採購單二級核准_p"
        Me.採購單二級核准_p.Size = New System.Drawing.Size(175, 30)
        Me.採購單二級核准_p.TabIndex = 1777
        '
        '採購單二級核准_lb
        '
        Me.採購單二級核准_lb.AutoSize = True
        Me.採購單二級核准_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.採購單二級核准_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.採購單二級核准_lb.ForeColor = System.Drawing.Color.Teal
        Me.採購單二級核准_lb.Location = New System.Drawing.Point(39, 7)
        Me.採購單二級核准_lb.Name = "採購單二級核准_lb"
        Me.採購單二級核准_lb.Size = New System.Drawing.Size(84, 15)
        Me.採購單二級核准_lb.TabIndex = 1
        Me.採購單二級核准_lb.Text = "採購單二級核准"
        '
        '採購單二級核准_pb
        '
        Me.採購單二級核准_pb.BackgroundImage = My.Resources.Resources.check_icon
        Me.採購單二級核准_pb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.採購單二級核准_pb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.採購單二級核准_pb.Location = New System.Drawing.Point(11, 1)
        Me.採購單二級核准_pb.Name = "採購單二級核准_pb"
        Me.採購單二級核准_pb.Size = New System.Drawing.Size(25, 25)
        Me.採購單二級核准_pb.TabIndex = 0
        Me.採購單二級核准_pb.TabStop = False
        '
        '採購單一級核准_p
        '
        Me.採購單一級核准_p.BackColor = System.Drawing.Color.Transparent
        Me.採購單一級核准_p.Controls.Add(Me.採購單一級核准_lb)
        Me.採購單一級核准_p.Controls.Add(Me.採購單一級核准_pb)
        Me.採購單一級核准_p.Location = New System.Drawing.Point(870, 290)
        Me.採購單一級核准_p.Name = "採購單一級核准_p"
        Me.採購單一級核准_p.Size = New System.Drawing.Size(175, 30)
        Me.採購單一級核准_p.TabIndex = 1778
        '
        '採購單一級核准_lb
        '
        Me.採購單一級核准_lb.AutoSize = True
        Me.採購單一級核准_lb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.採購單一級核准_lb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.採購單一級核准_lb.ForeColor = System.Drawing.Color.Teal
        Me.採購單一級核准_lb.Location = New System.Drawing.Point(39, 7)
    End Sub
End Class
