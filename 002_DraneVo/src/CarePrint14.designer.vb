Partial Public Class CarePrint14
    Inherits System.Windows.Forms.Form


    Friend WithEvents Mask101 As GrapeCity.Win.Input.Mask
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents Number110 As GrapeCity.Win.Input.Number
    Friend WithEvents Number109 As GrapeCity.Win.Input.Number
    Friend WithEvents CheckBox108 As System.Windows.Forms.CheckBox
    Friend WithEvents Combo107 As GrapeCity.Win.Input.Combo
    Friend WithEvents ComboBox106 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox104 As System.Windows.Forms.ComboBox
    Friend WithEvents Mask102 As GrapeCity.Win.Input.Mask
    Friend WithEvents GroupBox111 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton111 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton112 As System.Windows.Forms.RadioButton
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents Number105 As GrapeCity.Win.Input.Number
    Friend WithEvents Number103 As GrapeCity.Win.Input.Number
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint14))
        Me.Mask101 = New GrapeCity.Win.Input.Mask()
        Me.DataView4 = New System.Data.DataView()
        Me.DataView3 = New System.Data.DataView()
        Me.DataView2 = New System.Data.DataView()
        Me.Number110 = New GrapeCity.Win.Input.Number()
        Me.Number109 = New GrapeCity.Win.Input.Number()
        Me.CheckBox108 = New System.Windows.Forms.CheckBox()
        Me.Combo107 = New GrapeCity.Win.Input.Combo()
        Me.ComboBox106 = New System.Windows.Forms.ComboBox()
        Me.ComboBox104 = New System.Windows.Forms.ComboBox()
        Me.Mask102 = New GrapeCity.Win.Input.Mask()
        Me.GroupBox111 = New System.Windows.Forms.GroupBox()
        Me.RadioButton111 = New System.Windows.Forms.RadioButton()
        Me.RadioButton112 = New System.Windows.Forms.RadioButton()
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnUser = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.dsUser = New DraneVo.dsUser()
        Me.Number105 = New GrapeCity.Win.Input.Number()
        Me.Number103 = New GrapeCity.Win.Input.Number()
        Me.dsHelper = New DraneVo.dsHelper()
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.dsHelperPlan = New DraneVo.dsHelperPlan()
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
        Me.GroupBox111.SuspendLayout()
        CType(Me.Mask101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Mask101
        '
        Me.Mask101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Mask101.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask101.Location = New System.Drawing.Point(24, 48)
        Me.Mask101.Name = "Mask101"
        Me.Mask101.Size = New System.Drawing.Size(104, 23)
        Me.Mask101.TabIndex = 101
        '
        'Mask102
        '
        Me.Mask102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Mask102.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask102.Location = New System.Drawing.Point(144, 48)
        Me.Mask102.Name = "Mask102"
        Me.Mask102.Size = New System.Drawing.Size(104, 23)
        Me.Mask102.TabIndex = 102
        '
        'Number103
        '
        Me.Number103.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number103.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number103.Location = New System.Drawing.Point(24, 88)
        Me.Number103.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number103.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number103.Name = "Number103"
        Me.Number103.Size = New System.Drawing.Size(48, 23)
        Me.Number103.TabIndex = 103
        Me.Number103.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number103.Value = Nothing
        '
        'ComboBox104
        '
        Me.ComboBox104.DataSource = Me.DataView2
        Me.ComboBox104.DisplayMember = "利用者名・漢字"
        Me.ComboBox104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.ComboBox104.Location = New System.Drawing.Point(72, 88)
        Me.ComboBox104.Name = "ComboBox104"
        Me.ComboBox104.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox104.TabIndex = 104
        '
        'Number105
        '
        Me.Number105.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number105.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number105.Location = New System.Drawing.Point(24, 120)
        Me.Number105.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number105.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number105.Name = "Number105"
        Me.Number105.Size = New System.Drawing.Size(48, 23)
        Me.Number105.TabIndex = 105
        Me.Number105.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number105.Value = Nothing
        '
        'ComboBox106
        '
        Me.ComboBox106.DataSource = Me.DataView3
        Me.ComboBox106.DisplayMember = "利用者名・漢字"
        Me.ComboBox106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.ComboBox106.Location = New System.Drawing.Point(72, 120)
        Me.ComboBox106.Name = "ComboBox106"
        Me.ComboBox106.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox106.TabIndex = 106
        '
        'Combo107
        '
        Me.Combo107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Combo107.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}", "", "")
        Me.Combo107.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Combo107.Location = New System.Drawing.Point(24, 160)
        Me.Combo107.Name = "Combo107"
        Me.Combo107.Size = New System.Drawing.Size(48, 23)
        Me.Combo107.TabIndex = 107
        Me.Combo107.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Combo107.Value = ""
        '
        'CheckBox108
        '
        Me.CheckBox108.Location = New System.Drawing.Point(24, 192)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(160, 24)
        Me.CheckBox108.TabIndex = 108
        Me.CheckBox108.Text = ""
        '
        'Number109
        '
        Me.Number109.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number109.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number109.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number109.Location = New System.Drawing.Point(24, 232)
        Me.Number109.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number109.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number109.Name = "Number109"
        Me.Number109.Size = New System.Drawing.Size(72, 23)
        Me.Number109.TabIndex = 109
        Me.Number109.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number109.Value = Nothing
        '
        'Number110
        '
        Me.Number110.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number110.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number110.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number110.Location = New System.Drawing.Point(24, 264)
        Me.Number110.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number110.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number110.Name = "Number110"
        Me.Number110.Size = New System.Drawing.Size(72, 23)
        Me.Number110.TabIndex = 110
        Me.Number110.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number110.Value = Nothing
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.RadioButton111)
        Me.GroupBox111.Controls.Add(Me.RadioButton112)
        Me.GroupBox111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.GroupBox111.Location = New System.Drawing.Point(24, 304)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox111.TabIndex = 111
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "並べ替え方法"
        '
        'RadioButton111
        '
        Me.RadioButton111.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(104, 24)
        Me.RadioButton111.TabIndex = 111
        Me.RadioButton111.Text = "あいうえお順"
        '
        'RadioButton112
        '
        Me.RadioButton112.Location = New System.Drawing.Point(144, 24)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton112.TabIndex = 112
        Me.RadioButton112.Text = "番号順"
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        Me.ocnUser.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        Me.dsUser.DataSetName = "dsUser"
        Me.dsUser.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.DataView2.Table = Me.dsUser.利用者
        Me.DataView3.Table = Me.dsUser.利用者
        '
        'odaHelper
        '
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand2
        Me.ocnHelper.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM ヘルパー ORDER BY ヘルパー員番号"
        Me.OleDbSelectCommand2.Connection = Me.ocnHelper
        Me.dsHelper.DataSetName = "dsHelper"
        Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.SelectCommand = Me.OleDbCommand3
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
        Me.OleDbCommand3.CommandText = "SELECT * FROM ヘルパー員予定 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbCommand3.Connection = Me.ocnHelperPlan
        Me.dsHelperPlan.DataSetName = "dsHelperPlan"
        Me.dsHelperPlan.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.DataView4.Table = Me.dsHelperPlan.ヘルパー員予定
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
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(296, 29)
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(666, 578)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.TabStop = False
        Me.PrintPreviewControl1.UseAntiAlias = True
        '
        'CarePrint14
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.Mask101)
        Me.Controls.Add(Me.Mask102)
        Me.Controls.Add(Me.Number103)
        Me.Controls.Add(Me.ComboBox104)
        Me.Controls.Add(Me.Number105)
        Me.Controls.Add(Me.ComboBox106)
        Me.Controls.Add(Me.Combo107)
        Me.Controls.Add(Me.CheckBox108)
        Me.Controls.Add(Me.Number109)
        Me.Controls.Add(Me.Number110)
        Me.Controls.Add(Me.GroupBox111)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CarePrint14"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox111.ResumeLayout(False)
        CType(Me.Mask101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
