Partial Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle174 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle175 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle176 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle177 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle178 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle179 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle180 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle181 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle182 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle183 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle184 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle185 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle186 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle187 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle188 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle189 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle190 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle191 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle192 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle193 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle194 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle195 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle196 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle197 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle198 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle199 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle200 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle201 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle202 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle203 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle204 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle205 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle206 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle207 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle208 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle209 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle210 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle211 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle212 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle213 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle214 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle215 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle216 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle217 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle218 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle219 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle220 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle221 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle222 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle174.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle174.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle174.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle174.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle174.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle174.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle174.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約預估利潤_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle174
        Me.合約預估利潤_dgv.RowHeadersWidth = 5
        Me.合約預估利潤_dgv.RowTemplate.Height = 24
        Me.合約預估利潤_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約預估利潤_dgv.TabIndex = 666
        '
        '未開工程進度表_dgv
        '
        Me.未開工程進度表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.未開工程進度表_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle175.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle175.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle175.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle175.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle175.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle175.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle175.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.未開工程進度表_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle175
        Me.未開工程進度表_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle176.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle176.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle176.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle176.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle176.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle176.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle176.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.未開工程進度表_dgv.DefaultCellStyle = DataGridViewCellStyle176
        Me.未開工程進度表_dgv.Location = New System.Drawing.Point(3, 3)
        Me.未開工程進度表_dgv.Name = "未開工程進度表_dgv"
        DataGridViewCellStyle177.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle177.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle177.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle177.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle177.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle177.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle177.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.未開工程進度表_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle177
        Me.未開工程進度表_dgv.RowHeadersWidth = 5
        Me.未開工程進度表_dgv.RowTemplate.Height = 24
        Me.未開工程進度表_dgv.Size = New System.Drawing.Size(30, 22)
        Me.未開工程進度表_dgv.TabIndex = 665
        '
        '合約未指定主管_dgv
        '
        Me.合約未指定主管_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約未指定主管_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle178.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle178.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle178.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle178.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle178.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle178.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle178.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約未指定主管_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle178
        Me.合約未指定主管_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle179.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle179.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle179.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle179.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle179.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle179.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle179.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.合約未指定主管_dgv.DefaultCellStyle = DataGridViewCellStyle179
        Me.合約未指定主管_dgv.Location = New System.Drawing.Point(254, 3)
        Me.合約未指定主管_dgv.Name = "合約未指定主管_dgv"
        DataGridViewCellStyle180.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle180.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle180.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle180.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle180.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle180.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle180.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約未指定主管_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle180
        Me.合約未指定主管_dgv.RowHeadersWidth = 5
        Me.合約未指定主管_dgv.RowTemplate.Height = 24
        Me.合約未指定主管_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約未指定主管_dgv.TabIndex = 664
        '
        '合約未驗收_dgv
        '
        Me.合約未驗收_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約未驗收_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle181.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle181.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle181.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle181.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle181.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle181.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle181.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約未驗收_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle181
        Me.合約未驗收_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle182.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle182.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle182.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle182.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle182.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle182.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle182.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.合約未驗收_dgv.DefaultCellStyle = DataGridViewCellStyle182
        Me.合約未驗收_dgv.Location = New System.Drawing.Point(254, 31)
        Me.合約未驗收_dgv.Name = "合約未驗收_dgv"
        DataGridViewCellStyle183.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle183.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle183.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle183.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle183.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle183.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle183.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約未驗收_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle183
        Me.合約未驗收_dgv.RowHeadersWidth = 5
        Me.合約未驗收_dgv.RowTemplate.Height = 24
        Me.合約未驗收_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約未驗收_dgv.TabIndex = 662
        '
        '合約請款5_dgv
        '
        Me.合約請款5_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約請款5_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle184.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle184.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle184.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle184.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle184.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle184.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle184.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款5_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle184
        Me.合約請款5_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle185.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle185.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle185.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle185.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle185.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle185.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle185.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.合約請款5_dgv.DefaultCellStyle = DataGridViewCellStyle185
        Me.合約請款5_dgv.Location = New System.Drawing.Point(218, 31)
        Me.合約請款5_dgv.Name = "合約請款5_dgv"
        DataGridViewCellStyle186.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle186.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle186.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle186.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle186.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle186.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle186.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款5_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle186
        Me.合約請款5_dgv.RowHeadersWidth = 5
        Me.合約請款5_dgv.RowTemplate.Height = 24
        Me.合約請款5_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約請款5_dgv.TabIndex = 661
        '
        '合約請款4_dgv
        '
        Me.合約請款4_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約請款4_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle187.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle187.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle187.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle187.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle187.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle187.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle187.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款4_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle187
        Me.合約請款4_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle188.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle188.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle188.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle188.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle188.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle188.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle188.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.合約請款4_dgv.DefaultCellStyle = DataGridViewCellStyle188
        Me.合約請款4_dgv.Location = New System.Drawing.Point(183, 31)
        Me.合約請款4_dgv.Name = "合約請款4_dgv"
        DataGridViewCellStyle189.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle189.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle189.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle189.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle189.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle189.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle189.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款4_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle189
        Me.合約請款4_dgv.RowHeadersWidth = 5
        Me.合約請款4_dgv.RowTemplate.Height = 24
        Me.合約請款4_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約請款4_dgv.TabIndex = 660
        '
        '合約請款3_dgv
        '
        Me.合約請款3_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約請款3_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle190.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle190.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle190.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle190.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle190.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle190.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle190.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款3_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle190
        Me.合約請款3_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle191.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle191.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle191.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle191.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle191.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle191.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle191.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.合約請款3_dgv.DefaultCellStyle = DataGridViewCellStyle191
        Me.合約請款3_dgv.Location = New System.Drawing.Point(147, 31)
        Me.合約請款3_dgv.Name = "合約請款3_dgv"
        DataGridViewCellStyle192.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle192.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle192.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle192.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle192.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle192.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle192.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款3_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle192
        Me.合約請款3_dgv.RowHeadersWidth = 5
        Me.合約請款3_dgv.RowTemplate.Height = 24
        Me.合約請款3_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約請款3_dgv.TabIndex = 659
        '
        '合約請款2_dgv
        '
        Me.合約請款2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約請款2_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle193.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle193.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle193.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle193.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle193.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle193.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle193.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款2_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle193
        Me.合約請款2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle194.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle194.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle194.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle194.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle194.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle194.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle194.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.合約請款2_dgv.DefaultCellStyle = DataGridViewCellStyle194
        Me.合約請款2_dgv.Location = New System.Drawing.Point(111, 31)
        Me.合約請款2_dgv.Name = "合約請款2_dgv"
        DataGridViewCellStyle195.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle195.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle195.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle195.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle195.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle195.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle195.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款2_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle195
        Me.合約請款2_dgv.RowHeadersWidth = 5
        Me.合約請款2_dgv.RowTemplate.Height = 24
        Me.合約請款2_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約請款2_dgv.TabIndex = 658
        '
        '合約請款1_dgv
        '
        Me.合約請款1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.合約請款1_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle196.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle196.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle196.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle196.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle196.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle196.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle196.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款1_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle196
        Me.合約請款1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle197.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle197.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle197.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle197.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle197.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle197.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle197.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.合約請款1_dgv.DefaultCellStyle = DataGridViewCellStyle197
        Me.合約請款1_dgv.Location = New System.Drawing.Point(75, 31)
        Me.合約請款1_dgv.Name = "合約請款1_dgv"
        DataGridViewCellStyle198.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle198.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle198.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle198.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle198.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle198.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle198.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.合約請款1_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle198
        Me.合約請款1_dgv.RowHeadersWidth = 5
        Me.合約請款1_dgv.RowTemplate.Height = 24
        Me.合約請款1_dgv.Size = New System.Drawing.Size(30, 22)
        Me.合約請款1_dgv.TabIndex = 657
        '
        '聯絡函_未驗收_dgv
        '
        Me.聯絡函_未驗收_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.聯絡函_未驗收_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle199.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle199.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle199.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle199.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle199.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle199.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle199.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未驗收_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle199
        Me.聯絡函_未驗收_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle200.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle200.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle200.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle200.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle200.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle200.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle200.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.聯絡函_未驗收_dgv.DefaultCellStyle = DataGridViewCellStyle200
        Me.聯絡函_未驗收_dgv.Location = New System.Drawing.Point(39, 31)
        Me.聯絡函_未驗收_dgv.Name = "聯絡函_未驗收_dgv"
        DataGridViewCellStyle201.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle201.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle201.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle201.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle201.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle201.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle201.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未驗收_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle201
        Me.聯絡函_未驗收_dgv.RowHeadersWidth = 5
        Me.聯絡函_未驗收_dgv.RowTemplate.Height = 24
        Me.聯絡函_未驗收_dgv.Size = New System.Drawing.Size(30, 22)
        Me.聯絡函_未驗收_dgv.TabIndex = 656
        '
        '聯絡函_未執行_dgv
        '
        Me.聯絡函_未執行_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.聯絡函_未執行_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle202.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle202.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle202.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle202.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle202.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle202.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle202.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未執行_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle202
        Me.聯絡函_未執行_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle203.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle203.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle203.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle203.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle203.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle203.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle203.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.聯絡函_未執行_dgv.DefaultCellStyle = DataGridViewCellStyle203
        Me.聯絡函_未執行_dgv.Location = New System.Drawing.Point(3, 31)
        Me.聯絡函_未執行_dgv.Name = "聯絡函_未執行_dgv"
        DataGridViewCellStyle204.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle204.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle204.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle204.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle204.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle204.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle204.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未執行_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle204
        Me.聯絡函_未執行_dgv.RowHeadersWidth = 5
        Me.聯絡函_未執行_dgv.RowTemplate.Height = 24
        Me.聯絡函_未執行_dgv.Size = New System.Drawing.Size(30, 22)
        Me.聯絡函_未執行_dgv.TabIndex = 655
        '
        '聯絡函_未收_dgv
        '
        Me.聯絡函_未收_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.聯絡函_未收_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle205.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle205.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle205.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle205.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle205.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle205.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle205.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未收_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle205
        Me.聯絡函_未收_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle206.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle206.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle206.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle206.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle206.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle206.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle206.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.聯絡函_未收_dgv.DefaultCellStyle = DataGridViewCellStyle206
        Me.聯絡函_未收_dgv.Location = New System.Drawing.Point(218, 3)
        Me.聯絡函_未收_dgv.Name = "聯絡函_未收_dgv"
        DataGridViewCellStyle207.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle207.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle207.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle207.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle207.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle207.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle207.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未收_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle207
        Me.聯絡函_未收_dgv.RowHeadersWidth = 5
        Me.聯絡函_未收_dgv.RowTemplate.Height = 24
        Me.聯絡函_未收_dgv.Size = New System.Drawing.Size(30, 22)
        Me.聯絡函_未收_dgv.TabIndex = 654
        '
        '聯絡函_未審_dgv
        '
        Me.聯絡函_未審_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.聯絡函_未審_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle208.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle208.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle208.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle208.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle208.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle208.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle208.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未審_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle208
        Me.聯絡函_未審_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle209.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle209.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle209.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle209.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle209.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle209.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle209.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.聯絡函_未審_dgv.DefaultCellStyle = DataGridViewCellStyle209
        Me.聯絡函_未審_dgv.Location = New System.Drawing.Point(183, 3)
        Me.聯絡函_未審_dgv.Name = "聯絡函_未審_dgv"
        DataGridViewCellStyle210.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle210.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle210.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle210.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle210.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle210.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle210.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.聯絡函_未審_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle210
        Me.聯絡函_未審_dgv.RowHeadersWidth = 5
        Me.聯絡函_未審_dgv.RowTemplate.Height = 24
        Me.聯絡函_未審_dgv.Size = New System.Drawing.Size(30, 22)
        Me.聯絡函_未審_dgv.TabIndex = 653
        '
        '採購核准12_dgv
        '
        Me.採購核准12_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.採購核准12_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle211.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle211.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle211.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle211.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle211.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle211.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle211.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.採購核准12_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle211
        Me.採購核准12_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle212.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle212.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle212.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle212.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle212.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle212.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle212.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.採購核准12_dgv.DefaultCellStyle = DataGridViewCellStyle212
        Me.採購核准12_dgv.Location = New System.Drawing.Point(147, 3)
        Me.採購核准12_dgv.Name = "採購核准12_dgv"
        DataGridViewCellStyle213.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle213.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle213.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle213.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle213.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle213.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle213.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.採購核准12_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle213
        Me.採購核准12_dgv.RowHeadersWidth = 5
        Me.採購核准12_dgv.RowTemplate.Height = 24
        Me.採購核准12_dgv.Size = New System.Drawing.Size(30, 22)
        Me.採購核准12_dgv.TabIndex = 652
        '
        '請購單_dgv
        '
        Me.請購單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請購單_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle214.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle214.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle214.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle214.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle214.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle214.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle214.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.請購單_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle214
        Me.請購單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle215.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle215.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle215.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle215.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle215.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle215.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle215.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.請購單_dgv.DefaultCellStyle = DataGridViewCellStyle215
        Me.請購單_dgv.Location = New System.Drawing.Point(39, 3)
        Me.請購單_dgv.Name = "請購單_dgv"
        DataGridViewCellStyle216.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle216.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle216.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle216.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle216.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle216.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle216.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.請購單_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle216
        Me.請購單_dgv.RowHeadersWidth = 5
        Me.請購單_dgv.RowTemplate.Height = 24
        Me.請購單_dgv.Size = New System.Drawing.Size(30, 22)
        Me.請購單_dgv.TabIndex = 649
        '
        '採購核准11_dgv
        '
        Me.採購核准11_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.採購核准11_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle217.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle217.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle217.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle217.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle217.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle217.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle217.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.採購核准11_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle217
        Me.採購核准11_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle218.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle218.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle218.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle218.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle218.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle218.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle218.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.採購核准11_dgv.DefaultCellStyle = DataGridViewCellStyle218
        Me.採購核准11_dgv.Location = New System.Drawing.Point(111, 3)
        Me.採購核准11_dgv.Name = "採購核准11_dgv"
        DataGridViewCellStyle219.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle219.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle219.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle219.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle219.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle219.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle219.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.採購核准11_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle219
        Me.採購核准11_dgv.RowHeadersWidth = 5
        Me.採購核准11_dgv.RowTemplate.Height = 24
        Me.採購核准11_dgv.Size = New System.Drawing.Size(30, 22)
        Me.採購核准11_dgv.TabIndex = 651
        '
        '詢價單_dgv
        '
        Me.詢價單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.詢價單_dgv.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle220.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle220.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle220.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle220.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle220.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle220.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle220.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.詢價單_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle220
        Me.詢價單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle221.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle221.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle221.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle221.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle221.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle221.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle221.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.詢價單_dgv.DefaultCellStyle = DataGridViewCellStyle221
        Me.詢價單_dgv.Location = New System.Drawing.Point(75, 3)
        Me.詢價單_dgv.Name = "詢價單_dgv"
        DataGridViewCellStyle222.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle222.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle222.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle222.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle222.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle222.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle222.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.詢價單_dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle222
        Me.詢價單_dgv.RowHeadersWidth = 5
        Me.詢價單_dgv.RowTemplate.Height = 24
        Me.詢價單_dgv.Size = New System.Drawing.Size(30, 22)
        Me.詢價單_dgv.TabIndex = 650
        '
        '語言_dgv
        '
        Me.語言_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.語言_dgv.Location = New System.Drawing.Point(28, 86)
        Me.語言_dgv.Name = "語言_dgv"
        Me.語言_dgv.RowHeadersWidth = 5
        Me.語言_dgv.RowTemplate.Height = 24
        Me.語言_dgv.Size = New System.Drawing.Size(30, 22)
        Me.語言_dgv.TabIndex = 645
        Me.語言_dgv.Visible = False
        '
        '桌面通知_pl
        '
        Me.桌面通知_pl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.桌面通知_pl.BackColor = System.Drawing.Color.White
        Me.桌面通知_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.桌面通知_pl.Controls.Add(Me.Label1)
        Me.桌面通知_pl.Controls.Add(Me.PictureBox2)
        Me.桌面通知_pl.Controls.Add(Me.PictureBox1)
        Me.桌面通知_pl.Controls.Add(Me.更新_bt)
        Me.桌面通知_pl.Controls.Add(Me.Label2)
        Me.桌面通知_pl.Controls.Add(Me.語言_dgv)
        Me.桌面通知_pl.Controls.Add(Me.代辦事項_tv)
        Me.桌面通知_pl.Location = New System.Drawing.Point(1000, 25)
        Me.桌面通知_pl.Name = "桌面通知_pl"
        Me.桌面通知_pl.Size = New System.Drawing.Size(350, 681)
        Me.桌面通知_pl.TabIndex = 1658
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(153, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 16)
        Me.Label1.TabIndex = 1733
        Me.Label1.Text = "Pekerjaan Yang Harus Dilakukan"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.image1
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(2, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(77, 57)
        Me.PictureBox2.TabIndex = 1709
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.IMG_7137
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(79, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 57)
        Me.PictureBox1.TabIndex = 1708
        Me.PictureBox1.TabStop = False
        '
        '更新_bt
        '
        Me.更新_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.更新_bt.Location = New System.Drawing.Point(317, 3)
        Me.更新_bt.Name = "更新_bt"
        Me.更新_bt.Size = New System.Drawing.Size(25, 23)
        Me.更新_bt.TabIndex = 1711
        Me.更新_bt.Text = "R"
        Me.更新_bt.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微軟正黑體", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(174, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 34)
        Me.Label2.TabIndex = 1712
        Me.Label2.Text = "待辦事項"
        '
        '視窗1_pl
        '
        Me.視窗1_pl.BackColor = System.Drawing.Color.White
        Me.視窗1_pl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.視窗1_pl.Controls.Add(Me.標題_lb)
        Me.視窗1_pl.Controls.Add(Me.Cancel_bt)
        Me.視窗1_pl.Controls.Add(Me.Panel1)
        Me.視窗1_pl.Location = New System.Drawing.Point(778, 200)
        Me.視窗1_pl.Name = "視窗1_pl"
        Me.視窗1_pl.Size = New System.Drawing.Size(542, 369)
        Me.視窗1_pl.TabIndex = 1660
        '
        '標題_lb
        '
        Me.標題_lb.AutoSize = True
        Me.標題_lb.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.標題_lb.Location = New System.Drawing.Point(5, 10)
        Me.標題_lb.Name = "標題_lb"
        Me.標題_lb.Size = New System.Drawing.Size(175, 16)
        Me.標題_lb.TabIndex = 1375
        Me.標題_lb.Text = "xxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        '
        'Cancel_bt
        '
        Me.Cancel_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_bt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Cancel_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Cancel_bt.ForeColor = System.Drawing.Color.Black
        Me.Cancel_bt.Location = New System.Drawing.Point(510, 2)
        Me.Cancel_bt.Name = "Cancel_bt"
        Me.Cancel_bt.Size = New System.Drawing.Size(26, 26)
        Me.Cancel_bt.TabIndex = 1374
        Me.Cancel_bt.Text = "X"
        Me.Cancel_bt.UseVisualStyleBackColor = False
        '
        'Calculator_bt
        '
        Me.Calculator_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Calculator_bt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Calculator_bt.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Calculator_bt.Location = New System.Drawing.Point(1145, 706)
        Me.Calculator_bt.Name = "Calculator_bt"
        Me.Calculator_bt.Size = New System.Drawing.Size(68, 22)
        Me.Calculator_bt.TabIndex = 1734
        Me.Calculator_bt.Text = "Calculator"
        Me.Calculator_bt.UseVisualStyleBackColor = False
        '
        'HX_VALMELOR_ERP_SYS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 729)
        Me.Controls.Add(Me.Calculator_bt)
        Me.Controls.Add(Me.視窗1_pl)
        Me.Controls.Add(Me.桌面通知_pl)
    End Sub
End Class
