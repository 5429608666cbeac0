Partial Class SelectAllowance
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents ListBox101 As System.Windows.Forms.ListBox
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnAllowance As System.Data.OleDb.OleDbConnection

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label101 = New System.Windows.Forms.Label
        Me.ListBox101 = New System.Windows.Forms.ListBox
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.DataView1 = New System.Data.DataView
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(12, 8)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(400, 20)
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox101
        '
        Me.ListBox101.DataSource = Me.DataView1
        Me.ListBox101.DisplayMember = "介護サービス内容"
        Me.ListBox101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox101.FormattingEnabled = True
        Me.ListBox101.Location = New System.Drawing.Point(12, 32)
        Me.ListBox101.Name = "ListBox101"
        Me.ListBox101.Size = New System.Drawing.Size(400, 292)
        Me.ListBox101.TabIndex = 0
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(212, 336)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(96, 32)
        Me.Button101.TabIndex = 1
        Me.Button101.Text = "選択"
        '
        'Button102
        '
        Me.Button102.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button102.Location = New System.Drawing.Point(316, 336)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(96, 32)
        Me.Button102.TabIndex = 2
        Me.Button102.Text = "中止"
        '
        'DataView1
        '
        Me.DataView1.Sort = "種類 ASC, 項目 ASC"
        Me.DataView1.Table = Me.dsAllowance.介護給付費
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand1
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類 FROM 介護給付費"
        Me.OleDbSelectCommand1.Connection = Me.ocnAllowance
        '
        'ocnAllowance
        '
        Me.ocnAllowance.ConnectionString = DBCONNECT
        '
        'SelectAllowance
        '
        Me.AcceptButton = Me.Button101
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.Button102
        Me.ClientSize = New System.Drawing.Size(424, 380)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.ListBox101)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Button102)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectAllowance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "サービスの選択"
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
