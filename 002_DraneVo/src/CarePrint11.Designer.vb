Partial Public Class CarePrint11
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint11))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelYear = New System.Windows.Forms.Label()
        Me.Combo101 = New GrapeCity.Win.Input.Combo()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Number102 = New GrapeCity.Win.Input.Number()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Number103 = New GrapeCity.Win.Input.Number()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox104 = New System.Windows.Forms.GroupBox()
        Me.RadioButton104 = New System.Windows.Forms.RadioButton()
        Me.RadioButton105 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.dsHelper = New DraneVo.dsHelper()
        Me.DataView1 = New System.Data.DataView()
        Me.odaCategory = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnCategory = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsCategory = New DraneVo.dsCategory()
        Me.odaHelperResult = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnHelperResult = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.dsHelperResult = New DraneVo.dsHelperResult()
        Me.DataView2 = New System.Data.DataView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.Separator1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.Separator2 = New System.Windows.Forms.ToolBarButton()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.Panel1.SuspendLayout()
        Me.GroupBox104.SuspendLayout()
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.LabelYear)
        Me.Panel1.Controls.Add(Me.Combo101)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Number102)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Number103)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.GroupBox104)
        Me.Panel1.Location = New System.Drawing.Point(24, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 232)
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label4.Location = New System.Drawing.Point(24, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.Text = "指　定　年　月"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelYear
        '
        Me.LabelYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.LabelYear.Location = New System.Drawing.Point(144, 50)
        Me.LabelYear.Name = "LabelYear"
        Me.LabelYear.Size = New System.Drawing.Size(56, 23)
        Me.LabelYear.Text = ""
        Me.LabelYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Combo101
        '
        Me.Combo101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Combo101.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}", "", "")
        Me.Combo101.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Combo101.Location = New System.Drawing.Point(200, 48)
        Me.Combo101.Name = "Combo101"
        Me.Combo101.Size = New System.Drawing.Size(48, 23)
        Me.Combo101.TabIndex = 101
        Me.Combo101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Combo101.Value = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(248, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 23)
        Me.Label5.Text = "月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label21.Location = New System.Drawing.Point(24, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.Text = "印刷左余白"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number102
        '
        Me.Number102.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number102.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number102.Location = New System.Drawing.Point(144, 88)
        Me.Number102.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number102.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number102.Name = "Number102"
        Me.Number102.Size = New System.Drawing.Size(72, 23)
        Me.Number102.TabIndex = 102
        Me.Number102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number102.Value = Nothing
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label24.Location = New System.Drawing.Point(216, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 23)
        Me.Label24.Text = "mm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label20.Location = New System.Drawing.Point(24, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 23)
        Me.Label20.Text = "印刷上余白"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number103
        '
        Me.Number103.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number103.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number103.Location = New System.Drawing.Point(144, 112)
        Me.Number103.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number103.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number103.Name = "Number103"
        Me.Number103.Size = New System.Drawing.Size(72, 23)
        Me.Number103.TabIndex = 103
        Me.Number103.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number103.Value = Nothing
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label25.Location = New System.Drawing.Point(216, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 23)
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox104
        '
        Me.GroupBox104.Controls.Add(Me.RadioButton104)
        Me.GroupBox104.Controls.Add(Me.RadioButton105)
        Me.GroupBox104.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.GroupBox104.Location = New System.Drawing.Point(24, 144)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox104.TabIndex = 104
        Me.GroupBox104.TabStop = False
        Me.GroupBox104.Text = "並べ替え方法"
        '
        'RadioButton104
        '
        Me.RadioButton104.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Size = New System.Drawing.Size(104, 24)
        Me.RadioButton104.TabIndex = 104
        Me.RadioButton104.Text = "あいうえお順"
        '
        'RadioButton105
        '
        Me.RadioButton105.Location = New System.Drawing.Point(144, 24)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton105.TabIndex = 105
        Me.RadioButton105.Text = "番号順"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 32)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button101
        '
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button101.Location = New System.Drawing.Point(776, 16)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(80, 28)
        Me.Button101.TabStop = False
        Me.Button101.Text = "プレビュー"
        '
        'Button102
        '
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button102.Location = New System.Drawing.Point(776, 56)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(80, 28)
        Me.Button102.TabStop = False
        Me.Button102.Text = "印刷"
        '
        'Button103
        '
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button103.Location = New System.Drawing.Point(872, 56)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(64, 28)
        Me.Button103.TabStop = False
        Me.Button103.Text = "ヘルプ"
        '
        'Button104
        '
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.Location = New System.Drawing.Point(872, 16)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(64, 28)
        Me.Button104.TabStop = False
        Me.Button104.Text = "終了"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(962, 24)
        Me.ProgressBar1.Visible = False
        '
        'odaHelper
        '
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand1
        Me.ocnHelper.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM ヘルパー ORDER BY ヘルパー員番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnHelper
        Me.dsHelper.DataSetName = "dsHelper"
        Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.DataView1.Table = Me.dsHelper.ヘルパー
        '
        'odaCategory
        '
        Me.odaCategory.SelectCommand = Me.OleDbSelectCommand2
        Me.ocnCategory.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM ヘルパー職種 ORDER BY コード"
        Me.OleDbSelectCommand2.Connection = Me.ocnCategory
        Me.dsCategory.DataSetName = "dsCategory"
        Me.dsCategory.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'odaHelperResult
        '
        Me.odaHelperResult.SelectCommand = Me.OleDbSelectCommand4
        Me.ocnHelperResult.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand4.CommandText = "SELECT * FROM ヘルパー員実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand4.Connection = Me.ocnHelperResult
        Me.dsHelperResult.DataSetName = "dsHelperResult"
        Me.dsHelperResult.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.DataView2.Table = Me.dsHelperResult.ヘルパー員実績
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "自動"
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "200%"
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "150%"
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "100%"
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "75%"
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "50%"
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "25%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.Label11.Location = New System.Drawing.Point(198, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 16)
        Me.Label11.Text = "ページ:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(238, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(45, 19)
        Me.TextBox1.TabStop = False
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(119, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 22)
        Me.Button1.TabStop = False
        Me.Button1.Text = "閉じる"
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.Separator1, Me.ToolBarButton3, Me.ToolBarButton4, Me.Separator2})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(23, 22)
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(173, 29)
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.ToolTipText = "印刷"
        Me.ToolBarButton2.DropDownMenu = Me.ContextMenu1
        Me.ToolBarButton2.ImageIndex = 1
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton2.ToolTipText = "ズーム"
        Me.Separator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton3.ImageIndex = 2
        Me.ToolBarButton3.ToolTipText = "前ページ"
        Me.ToolBarButton4.ImageIndex = 3
        Me.ToolBarButton4.ToolTipText = "次ページ"
        Me.Separator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.TabStop = False
        Me.PrintPreviewControl1.UseAntiAlias = True
        '
        'CarePrint11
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
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button101)
        Me.DockPadding.Top = 29
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CarePrint11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.GroupBox104.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
