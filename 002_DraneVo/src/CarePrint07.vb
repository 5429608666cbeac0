Partial Public Class CarePrint07
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()

        '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
        'Windows フォーム デザイナを使用して変更できます。
        'コード エディタを使って変更しないでください。
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint07))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_種類1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "種類", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_算定区分", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "算定区分", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_算定区分1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "算定区分", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_算定単位", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "算定単位", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_算定単位1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "算定単位", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護有無", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護有無", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護有無1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護有無", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護１", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護１", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護１1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護１", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護２", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護２", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護２1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護２", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_項目", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "項目", System.Data.DataRowVersion.Original, Nothing))
        OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_項目1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "項目", System.Data.DataRowVersion.Original, Nothing))
        Me.dsAllowance.DataSetName = "dsAllowance"
        Me.dsAllowance.Locale = New System.Globalization.CultureInfo("ja-JP")
        DataView6.Table = Me.dsAllowance.介護給付費
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7})
        Me.ContextMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "自動"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "200%"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "150%"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "100%"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "75%"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "50%"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "25%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(198, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "ページ:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Location = New System.Drawing.Point(238, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(45, 19)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = ""
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(119, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 22)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "閉じる"
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.Separator1, Me.ToolBarButton3, Me.ToolBarButton4, Me.Separator2})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(23, 22)
        Me.ToolBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(173, 29)
        Me.ToolBar1.TabIndex = 0
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.ToolTipText = "印刷"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.DropDownMenu = Me.ContextMenu1
        Me.ToolBarButton2.ImageIndex = 1
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton2.ToolTipText = "ズーム"
        '
        'Separator1
        '
        Me.Separator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 2
        Me.ToolBarButton3.ToolTipText = "前ページ"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 3
        Me.ToolBarButton4.ToolTipText = "次ページ"
        '
        'Separator2
        '
        Me.Separator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 29)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(962, 554)
        Me.PrintPreviewControl1.TabIndex = 0
        Me.PrintPreviewControl1.TabStop = False
        Me.PrintPreviewControl1.UseAntiAlias = True
        Me.PrintPreviewControl1.Zoom = 0.49
        '
        'CarePrint07
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button106)
        Me.Controls.Add(Me.Button105)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button104)
        Me.DockPadding.Top = 29
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CarePrint07"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        CType(Me.Number104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox108.ResumeLayout(False)
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
