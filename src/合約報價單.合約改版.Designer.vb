Partial Class 合約報價單
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        合約編號3_n_tb.Location = New System.Drawing.Point(281, 118)
        合約編號3_n_tb.Name = "合約編號3_n_tb"
        合約編號3_n_tb.Size = New System.Drawing.Size(35, 23)
        合約編號3_n_tb.TabIndex = 1055
        '合約編號2_n_tb
        合約編號2_n_tb.Enabled = False
        合約編號2_n_tb.Location = New System.Drawing.Point(215, 118)
        合約編號2_n_tb.MaxLength = 6
        合約編號2_n_tb.Name = "合約編號2_n_tb"
        合約編號2_n_tb.Size = New System.Drawing.Size(65, 23)
        合約編號2_n_tb.TabIndex = 1054
        '合約編號1_n_tb
        合約編號1_n_tb.Enabled = False
        合約編號1_n_tb.Location = New System.Drawing.Point(164, 118)
        合約編號1_n_tb.Name = "合約編號1_n_tb"
        合約編號1_n_tb.Size = New System.Drawing.Size(50, 23)
        合約編號1_n_tb.TabIndex = 1053
        '合約編號_n_cb
        合約編號_n_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        合約編號_n_cb.Enabled = False
        合約編號_n_cb.ForeColor = System.Drawing.Color.Blue
        合約編號_n_cb.FormattingEnabled = True
        合約編號_n_cb.Items.AddRange(New Object() {"", "MIVETRO", "VALMELOR"})
        合約編號_n_cb.Location = New System.Drawing.Point(100, 117)
        合約編號_n_cb.Name = "合約編號_n_cb"
        合約編號_n_cb.Size = New System.Drawing.Size(62, 24)
        合約編號_n_cb.TabIndex = 1052
        'Label46
        Label46.AutoSize = True
        Label46.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Label46.Location = New System.Drawing.Point(1, 95)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(99, 19)
        Label46.TabIndex = 1045
        Label46.Text = "舊版合約編號"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '合約編號3_o_tb
        合約編號3_o_tb.Enabled = False
        合約編號3_o_tb.Location = New System.Drawing.Point(281, 93)
        合約編號3_o_tb.Name = "合約編號3_o_tb"
        合約編號3_o_tb.Size = New System.Drawing.Size(35, 23)
        合約編號3_o_tb.TabIndex = 1049
        '合約編號2_o_tb
        合約編號2_o_tb.Enabled = False
        合約編號2_o_tb.Location = New System.Drawing.Point(215, 93)
        合約編號2_o_tb.MaxLength = 6
        合約編號2_o_tb.Name = "合約編號2_o_tb"
        合約編號2_o_tb.Size = New System.Drawing.Size(65, 23)
        合約編號2_o_tb.TabIndex = 1048
        '合約編號1_o_tb
        合約編號1_o_tb.Enabled = False
        合約編號1_o_tb.Location = New System.Drawing.Point(164, 93)
        合約編號1_o_tb.Name = "合約編號1_o_tb"
        合約編號1_o_tb.Size = New System.Drawing.Size(50, 23)
        合約編號1_o_tb.TabIndex = 1047
        '合約編號_o_cb
        合約編號_o_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        合約編號_o_cb.Enabled = False
        合約編號_o_cb.ForeColor = System.Drawing.Color.Blue
        合約編號_o_cb.FormattingEnabled = True
        合約編號_o_cb.Items.AddRange(New Object() {"", "MIVETRO", "VALMELOR"})
        合約編號_o_cb.Location = New System.Drawing.Point(100, 92)
        合約編號_o_cb.Name = "合約編號_o_cb"
        合約編號_o_cb.Size = New System.Drawing.Size(62, 24)
        合約編號_o_cb.TabIndex = 1046
        'Label47
        Label47.AutoSize = True
        Label47.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Label47.Location = New System.Drawing.Point(99, 78)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(220, 16)
        Label47.TabIndex = 1050
        Label47.Text = "乙方               甲方          立約日期     序號 "
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '新建_ch
        新建_ch.AutoSize = True
        新建_ch.Location = New System.Drawing.Point(5, 3)
        新建_ch.Name = "新建_ch"
        新建_ch.Size = New System.Drawing.Size(279, 20)
        新建_ch.TabIndex = 1365
        新建_ch.Text = "複製舊報價單來 [建立新的報價單] 與 [合約編號]"
        新建_ch.UseVisualStyleBackColor = True
        'Label72
        Label72.AutoSize = True
        Label72.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Label72.Location = New System.Drawing.Point(0, 60)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(322, 16)
        Label72.TabIndex = 1367
        Label72.Text = "_______________________________________________________________"
        Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label56
        Label56.AutoSize = True
        Label56.Location = New System.Drawing.Point(5, 7)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(103, 16)
        Label56.TabIndex = 1375
        Label56.Text = "合約編號改版確認"
        'CanceL4_bt
        CanceL4_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CanceL4_bt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        CanceL4_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        CanceL4_bt.ForeColor = System.Drawing.Color.Black
        CanceL4_bt.Location = New System.Drawing.Point(300, 2)
        CanceL4_bt.Name = "CanceL4_bt"
        CanceL4_bt.Size = New System.Drawing.Size(26, 26)
        CanceL4_bt.TabIndex = 1374
        CanceL4_bt.Text = "X"
        CanceL4_bt.UseVisualStyleBackColor = False
        '合約_ch
        合約_ch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        合約_ch.AutoSize = True
        合約_ch.BackColor = System.Drawing.SystemColors.Control
        合約_ch.BackgroundImage = My.Resources.Resources.document
        合約_ch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        合約_ch.Location = New System.Drawing.Point(1668, 5)
        合約_ch.Name = "合約_ch"
        合約_ch.Size = New System.Drawing.Size(59, 20)
        合約_ch.TabIndex = 1421
        合約_ch.Text = "           "
        合約_ch.UseVisualStyleBackColor = False
        'BOM_ch
        BOM_ch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BOM_ch.AutoSize = True
        BOM_ch.BackColor = System.Drawing.SystemColors.Control
        BOM_ch.BackgroundImage = My.Resources.Resources.BADD02
        BOM_ch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        BOM_ch.Checked = True
        BOM_ch.CheckState = System.Windows.Forms.CheckState.Checked
        BOM_ch.Location = New System.Drawing.Point(1614, 5)
        BOM_ch.Name = "BOM_ch"
        BOM_ch.Size = New System.Drawing.Size(59, 20)
        BOM_ch.TabIndex = 1419
        BOM_ch.Text = "           "
        BOM_ch.UseVisualStyleBackColor = False
        '合約報價單
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1914, 1041)
        Me.Controls.Add(合約_ch)
        Me.Controls.Add(BOM_ch)
        Me.Controls.Add(視窗4_pl)
        Me.Controls.Add(錨點1)
        Me.Controls.Add(空間2)
        Me.Controls.Add(空間1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "合約報價單"
        Me.Text = "合約報價單"
        空間2.ResumeLayout(False)
        空間2.PerformLayout()
        TabControl1.ResumeLayout(False)
        建立合約資料_tc.ResumeLayout(False)
        建立合約資料_tc.PerformLayout()
        CType(合約_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        視窗2_pl.ResumeLayout(False)
        視窗2_pl.PerformLayout()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        CType(報價明細表1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        CType(NUD_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NUD_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NUD_02, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        空間3.ResumeLayout(False)
        空間3.PerformLayout()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        CType(金額6_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(工程款6_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NUD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NUD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NUD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(金額5_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(金額4_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(工期_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(金額3_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(金額2_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(金額1_und, System.ComponentModel.ISupportInitialize).EndInit()
        CType(工程款5_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(工程款4_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(工程款3_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(工程款1_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(工程款2_nud, System.ComponentModel.ISupportInitialize).EndInit()
        TabControl2.ResumeLayout(False)
        TabPage5.ResumeLayout(False)
        CType(第1期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage6.ResumeLayout(False)
        CType(第2期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage7.ResumeLayout(False)
        CType(第3期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage8.ResumeLayout(False)
        CType(第4期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage9.ResumeLayout(False)
        CType(第5期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(報價總表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        TabControl3.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        TabPage1.PerformLayout()
        CType(歸零位數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(折讓比例_nud, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage2.ResumeLayout(False)
        TabPage2.PerformLayout()
        工程合約報價明細_tc.ResumeLayout(False)
        工程合約報價明細_tc.PerformLayout()
        視窗3_pl.ResumeLayout(False)
        視窗3_pl.PerformLayout()
        Panel4.ResumeLayout(False)
        Panel4.PerformLayout()
        CType(報價係數1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        CType(NUD_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NUD_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NUD_05, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        視窗1_pl.ResumeLayout(False)
        視窗1_pl.PerformLayout()
        物料群組_Panel.ResumeLayout(False)
        物料群組_Panel.PerformLayout()
        CType(係數_nup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(報價係數_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(報價明細表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        CType(申請數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(物料圖1_pb, System.ComponentModel.ISupportInitialize).EndInit()
        工程合約試算表_tc.ResumeLayout(False)
        工程合約試算表_tc.PerformLayout()
        CType(係數_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(試算表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(物料圖_pb, System.ComponentModel.ISupportInitialize).EndInit()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        CType(主管_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(圖庫清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DGV位置2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DGV位置1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(語言_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(存檔比較_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(範例文本_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(試算控制表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        空間1.ResumeLayout(False)
        BOM_p.ResumeLayout(False)
        BOM_p.PerformLayout()
        CType(BOM表明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BOM表控制_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        合約_p.ResumeLayout(False)
        合約_p.PerformLayout()
        CType(報價明細表2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(合約1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        物料_p.ResumeLayout(False)
        物料_p.PerformLayout()
        CType(物料規格_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(物料清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        視窗4_pl.ResumeLayout(False)
        視窗4_pl.PerformLayout()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
