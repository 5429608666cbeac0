Partial Class SelectCompany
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

    Friend WithEvents ListBox101 As System.Windows.Forms.ListBox
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents dsCompany As DraneVo.dsCompany
    Friend WithEvents odaCompany As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnCompany As System.Data.OleDb.OleDbConnection

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ListBox101 = New System.Windows.Forms.ListBox
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.DataView1 = New System.Data.DataView
        Me.dsCompany = New DraneVo.dsCompany
        Me.odaCompany = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.ocnCompany = New System.Data.OleDb.OleDbConnection
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox101
        '
        Me.ListBox101.DataSource = Me.DataView1
        Me.ListBox101.DisplayMember = "居宅支援事業所名"
        Me.ListBox101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox101.FormattingEnabled = True
        Me.ListBox101.Location = New System.Drawing.Point(12, 12)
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
        Me.DataView1.Table = Me.dsCompany.介護事業所
        '
        'odaCompany
        '
        Me.odaCompany.SelectCommand = Me.OleDbSelectCommand1
        Me.odaCompany.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ FROM 介護事業所"
        Me.OleDbSelectCommand1.Connection = Me.ocnCompany
        '
        'ocnCompany
        '
        Me.ocnCompany.ConnectionString = DBCONNECT
        '
        'SelectCompany
        '
        Me.AcceptButton = Me.Button101
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.Button102
        Me.ClientSize = New System.Drawing.Size(424, 380)
        Me.Controls.Add(Me.ListBox101)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Button102)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectCompany"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "事業所の選択"
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
