Partial Public Class InputPlan
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Mask201 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask202 As GrapeCity.Win.Input.Mask
    Friend WithEvents Number203 As GrapeCity.Win.Input.Number
    Friend WithEvents Number204 As GrapeCity.Win.Input.Number
    Friend WithEvents ListBox203 As System.Windows.Forms.ListBox
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents DataView1 As System.Data.DataView

    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Mask201 = New GrapeCity.Win.Input.Mask
        Me.Mask202 = New GrapeCity.Win.Input.Mask
        Me.Number203 = New GrapeCity.Win.Input.Number
        Me.Number204 = New GrapeCity.Win.Input.Number
        Me.ListBox203 = New System.Windows.Forms.ListBox
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter
        Me.dsHelper = New DraneVo.dsHelper
        Me.DataView1 = New System.Data.DataView
        CType(Me.Mask201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number203, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number204, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.Text = "日"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Location = New System.Drawing.Point(112, 16)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(48, 24)
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 24)
        Me.Label2.Text = "利用者"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label102.Location = New System.Drawing.Point(112, 48)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(248, 24)
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 24)
        Me.Label3.Text = "サービス内容"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label103.Location = New System.Drawing.Point(112, 80)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(248, 24)
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.Text = "利用者予定"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label104
        '
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label104.Location = New System.Drawing.Point(112, 112)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(248, 24)
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 24)
        Me.Label5.Text = "時間"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mask201
        '
        Me.Mask201.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask201.Location = New System.Drawing.Point(112, 152)
        Me.Mask201.Name = "Mask201"
        Me.Mask201.Size = New System.Drawing.Size(56, 23)
        Me.Mask201.TabIndex = 201
        '
        'Mask202
        '
        Me.Mask202.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask202.Location = New System.Drawing.Point(176, 152)
        Me.Mask202.Name = "Mask202"
        Me.Mask202.Size = New System.Drawing.Size(56, 23)
        Me.Mask202.TabIndex = 202
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 24)
        Me.Label6.Text = "ヘルパー・回数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Number203
        '
        Me.Number203.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number203.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number203.Location = New System.Drawing.Point(112, 184)
        Me.Number203.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number203.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number203.Name = "Number203"
        Me.Number203.Size = New System.Drawing.Size(56, 23)
        Me.Number203.TabIndex = 203
        Me.Number203.Value = Nothing
        '
        'Label203
        '
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label203.Location = New System.Drawing.Point(176, 184)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(128, 24)
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number204
        '
        Me.Number204.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number204.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number204.Location = New System.Drawing.Point(312, 184)
        Me.Number204.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number204.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number204.Name = "Number204"
        Me.Number204.Size = New System.Drawing.Size(48, 23)
        Me.Number204.TabIndex = 204
        Me.Number204.Value = Nothing
        '
        'ListBox203
        '
        Me.ListBox203.Location = New System.Drawing.Point(112, 216)
        Me.ListBox203.Name = "ListBox203"
        Me.ListBox203.Size = New System.Drawing.Size(192, 94)
        Me.ListBox203.TabIndex = 0
        Me.ListBox203.TabStop = False
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(312, 248)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(64, 28)
        Me.Button101.TabIndex = 205
        Me.Button101.Text = "確定"
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(312, 282)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(64, 28)
        Me.Button102.TabIndex = 206
        Me.Button102.Text = "中止"
        '
        'ocnHelper
        '
        Me.ocnHelper.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名] FROM [ヘルパー] ORDER BY [ヘルパー員番号]"
        Me.OleDbSelectCommand1.Connection = Me.ocnHelper
        '
        'odaHelper
        '
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand1
        Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー")})
        '
        'dsHelper
        '
        Me.dsHelper.DataSetName = "dsHelper"
        Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsHelper.ヘルパー
        '
        'InputPlan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.Button102
        Me.ClientSize = New System.Drawing.Size(392, 326)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.ListBox203)
        Me.Controls.Add(Me.Number204)
        Me.Controls.Add(Me.Label203)
        Me.Controls.Add(Me.Number203)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Mask202)
        Me.Controls.Add(Me.Mask201)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InputPlan"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ヘルパー員予定入力"
        CType(Me.Mask201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number203, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
