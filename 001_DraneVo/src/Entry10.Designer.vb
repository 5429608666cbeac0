Partial Public Class Entry10
    Inherits System.Windows.Forms.Form

#Region "コンポーネント デザイナで生成されたコード"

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

    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Combo201 As GrapeCity.Win.Input.Combo
    Friend WithEvents Combo202 As GrapeCity.Win.Input.Combo
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents WorkBook1 As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents Sheet1 As GrapeCity.Win.ElTabelle.Sheet
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Combo201 = New GrapeCity.Win.Input.Combo
        Me.Combo202 = New GrapeCity.Win.Input.Combo
        Me.RadioButton301 = New System.Windows.Forms.RadioButton
        Me.RadioButton302 = New System.Windows.Forms.RadioButton
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.WorkBook1 = New GrapeCity.Win.ElTabelle.WorkBook
        Me.Sheet1 = New GrapeCity.Win.ElTabelle.Sheet
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        Me.DataView3 = New System.Data.DataView
        Me.DataView4 = New System.Data.DataView
        Me.DataView5 = New System.Data.DataView
        Me.DataView6 = New System.Data.DataView
        Me.DataView7 = New System.Data.DataView
        Me.dsUser = New DraneVo.dsUser
        Me.dsUserEntry = New DraneVo.dsUserEntry
        Me.dsUserPlan = New DraneVo.dsUserPlan
        Me.dsUserResult = New DraneVo.dsUserResult
        Me.dsHelperPlan = New DraneVo.dsHelperPlan
        Me.dsHelperResult = New DraneVo.dsHelperResult
        Me.ocnUserPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnUserResult = New System.Data.OleDb.OleDbConnection
        Me.odaUserPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserResult = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        CType(Me.Combo201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorkBook1.SuspendLayout()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label100, Label2, Combo201, Label3, Combo202, Label101
        '
        Me.Label100.Location = New System.Drawing.Point(16, 16)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(48, 24)
        Me.Label2.Location = New System.Drawing.Point(64, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 24)
        Me.Combo201.Location = New System.Drawing.Point(88, 16)
        Me.Combo201.Name = "Combo201"
        Me.Combo201.Size = New System.Drawing.Size(48, 24)
        Me.Combo201.TabIndex = 201
        Me.Label3.Location = New System.Drawing.Point(136, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 24)
        Me.Combo202.Location = New System.Drawing.Point(160, 16)
        Me.Combo202.Name = "Combo202"
        Me.Combo202.Size = New System.Drawing.Size(48, 24)
        Me.Combo202.TabIndex = 202
        Me.Label101.Location = New System.Drawing.Point(216, 16)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(160, 24)
        '
        'RadioButton301, RadioButton302, ProgressBar1
        '
        Me.RadioButton301.Location = New System.Drawing.Point(392, 16)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(24, 24)
        Me.RadioButton301.TabIndex = 301
        Me.RadioButton302.Location = New System.Drawing.Point(424, 16)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(24, 24)
        Me.RadioButton302.TabIndex = 302
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 56)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(928, 16)
        '
        'Button101, Button102, Button103
        '
        Me.Button101.Location = New System.Drawing.Point(712, 12)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(72, 32)
        Me.Button101.TabIndex = 101
        Me.Button102.Location = New System.Drawing.Point(792, 12)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(72, 32)
        Me.Button102.TabIndex = 102
        Me.Button103.Location = New System.Drawing.Point(872, 12)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(72, 32)
        Me.Button103.TabIndex = 103
        '
        'WorkBook1
        '
        Me.WorkBook1.Controls.Add(Me.Sheet1)
        Me.WorkBook1.Location = New System.Drawing.Point(16, 88)
        Me.WorkBook1.Name = "WorkBook1"
        Me.WorkBook1.ShowTabs = False
        Me.WorkBook1.Size = New System.Drawing.Size(928, 504)
        Me.Sheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sheet1.Name = "Sheet1"
        '
        'ocnUserPlan, ocnUserResult
        '
        Me.ocnUserPlan.ConnectionString = DBCONNECT
        Me.ocnUserResult.ConnectionString = DBCONNECT
        '
        'odaUserPlan, odaHelperPlan
        '
        Me.odaUserPlan.DeleteCommand = Me.OleDbDeleteCommand2
        Me.odaUserPlan.InsertCommand = Me.OleDbInsertCommand2
        Me.odaUserPlan.SelectCommand = Me.OleDbSelectCommand2
        Me.odaUserPlan.UpdateCommand = Me.OleDbUpdateCommand2
        Me.odaUserPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定")})
        Me.odaHelperPlan.DeleteCommand = Me.OleDbDeleteCommand8
        Me.odaHelperPlan.InsertCommand = Me.OleDbInsertCommand8
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand8
        Me.odaHelperPlan.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'Entry10
        '
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Text = "Entry10"
        InitializeComponentPart6()
        InitializeComponentPart5()

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Entry10))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績30", System.Data.OleDb.OleDbType.SmallInt, 0, "実績30"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績31", System.Data.OleDb.OleDbType.SmallInt, 0, "実績31"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, "実績合計"))
        Me.OleDbSelectCommand10.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績7" & _
            ", 実績8, 実績9, 実績10, 実績11, 実績12, 実績13, 実績14, 実績15, 実績16, 実績17, 実績18, 実績19, 実績2" & _
            "0, 実績21, 実績22, 実績23, 実績24, 実績25, 実績26, 実績27, 実績28, 実績29, 実績30, 実績31, 実績合計 " & _
            "FROM 利用者実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand10.Connection = Me.ocnUserResult
        Me.OleDbUpdateCommand10.CommandText = "UPDATE 利用者実績 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, [サービス事業所番号] = ?, 実績1 = ?, 実績2 " & _
            "= ?, 実績3 = ?, 実績4 = ?, 実績5 = ?, 実績6 = ?, 実績7 = ?, 実績8 = ?, 実績9 = ?, 実績10 = ?, 実績11 = ?," & _
            " 実績12 = ?, 実績13 = ?, 実績14 = ?, 実績15 = ?, 実績16 = ?, 実績17 = ?, 実績18 = ?, 実績19 = ?, 実績2" & _
            "0 = ?, 実績21 = ?, 実績22 = ?, 実績23 = ?, 実績24 = ?, 実績25 = ?, 実績26 = ?, 実績27 = ?, 実績28 = ?," & _
            " 実績29 = ?, 実績30 = ?, 実績31 = ?, 実績合計 = ? WHERE (ID = ?) AND ([サービス事業所番号] = ? OR ?" & _
            " IS NULL AND [サービス事業所番号] IS NULL) AND (利用者番号 = ? OR ? IS NULL AND 利用者番号" & _
            " IS NULL) AND (実績1 = ? OR ? IS NULL AND 実績1 IS NULL) AND (実績10 = ? OR ? IS NU" & _
            "LL AND 実績10 IS NULL) AND (実績11 = ? OR ? IS NULL AND 実績11 IS NULL) AND (実績12 = " & _
            "? OR ? IS NULL AND 実績12 IS NULL) AND (実績13 = ? OR ? IS NULL AND 実績13 IS NULL) AND " & _
            "(実績14 = ? OR ? IS NULL AND 実績14 IS NULL) AND (実績15 = ? OR ? IS NULL AND 実績15 IS" & _
            " NULL) AND (実績16 = ? OR ? IS NULL AND 実績16 IS NULL) AND (実績17 = ? OR ? IS NULL A" & _
            "ND 実績17 IS NULL) AND (実績18 = ? OR ? IS NULL AND 実績18 IS NULL) AND (実績19 = ? OR " & _
            "? IS NULL AND 実績19 IS NULL) AND (実績2 = ? OR ? IS NULL AND 実績2 IS NULL) AND (実績" & _
            "20 = ? OR ? IS NULL AND 実績20 IS NULL) AND (実績21 = ? OR ? IS NULL AND 実績21 IS NUL" & _
            "L) AND (実績22 = ? OR ? IS NULL AND 実績22 IS NULL) AND (実績23 = ? OR ? IS NULL AND 実績" & _
            "23 IS NULL) AND (実績24 = ? OR ? IS NULL AND 実績24 IS NULL) AND (実績25 = ? OR ? IS NULL" & _
            " AND 実績25 IS NULL) AND (実績26 = ? OR ? IS NULL AND 実績26 IS NULL) AND (実績27 = ? OR " & _
            "? IS NULL AND 実績27 IS NULL) AND (実績28 = ? OR ? IS NULL AND 実績28 IS NULL) AND (実績" & _
            "29 = ? OR ? IS NULL AND 実績29 IS NULL) AND (実績3 = ? OR ? IS NULL AND 実績3 IS NULL) A" & _
            "ND (実績30 = ? OR ? IS NULL AND 実績30 IS NULL) AND (実績31 = ? OR ? IS NULL AND 実績31 " & _
            "IS NULL) AND (実績4 = ? OR ? IS NULL AND 実績4 IS NULL) AND (実績5 = ? OR ? IS NULL AND " & _
            "実績5 IS NULL) AND (実績6 = ? OR ? IS NULL AND 実績6 IS NULL) AND (実績7 = ? OR ? IS NUL" & _
            "L AND 実績7 IS NULL) AND (実績8 = ? OR ? IS NULL AND 実績8 IS NULL) AND (実績9 = ? OR ? " & _
            "IS NULL AND 実績9 IS NULL) AND (実績合計 = ? OR ? IS NULL AND 実績合計 IS NULL) AND (年 = " & _
            "? OR ? IS NULL AND 年 IS NULL) AND (月 = ? OR ? IS NULL AND 月 IS NULL) AND (番号 = ? OR" & _
            " ? IS NULL AND 番号 IS NULL)"
        Me.OleDbUpdateCommand10.Connection = Me.ocnUserResult
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績1", System.Data.OleDb.OleDbType.SmallInt, 0, "実績1"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績2", System.Data.OleDb.OleDbType.SmallInt, 0, "実績2"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績3", System.Data.OleDb.OleDbType.SmallInt, 0, "実績3"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績4", System.Data.OleDb.OleDbType.SmallInt, 0, "実績4"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績5", System.Data.OleDb.OleDbType.SmallInt, 0, "実績5"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績6", System.Data.OleDb.OleDbType.SmallInt, 0, "実績6"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績7", System.Data.OleDb.OleDbType.SmallInt, 0, "実績7"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績8", System.Data.OleDb.OleDbType.SmallInt, 0, "実績8"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績9", System.Data.OleDb.OleDbType.SmallInt, 0, "実績9"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績10", System.Data.OleDb.OleDbType.SmallInt, 0, "実績10"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績11", System.Data.OleDb.OleDbType.SmallInt, 0, "実績11"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績12", System.Data.OleDb.OleDbType.SmallInt, 0, "実績12"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績13", System.Data.OleDb.OleDbType.SmallInt, 0, "実績13"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績14", System.Data.OleDb.OleDbType.SmallInt, 0, "実績14"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績15", System.Data.OleDb.OleDbType.SmallInt, 0, "実績15"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績16", System.Data.OleDb.OleDbType.SmallInt, 0, "実績16"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績17", System.Data.OleDb.OleDbType.SmallInt, 0, "実績17"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績18", System.Data.OleDb.OleDbType.SmallInt, 0, "実績18"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績19", System.Data.OleDb.OleDbType.SmallInt, 0, "実績19"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績20", System.Data.OleDb.OleDbType.SmallInt, 0, "実績20"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績21", System.Data.OleDb.OleDbType.SmallInt, 0, "実績21"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績22", System.Data.OleDb.OleDbType.SmallInt, 0, "実績22"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績23", System.Data.OleDb.OleDbType.SmallInt, 0, "実績23"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績24", System.Data.OleDb.OleDbType.SmallInt, 0, "実績24"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績25", System.Data.OleDb.OleDbType.SmallInt, 0, "実績25"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績26", System.Data.OleDb.OleDbType.SmallInt, 0, "実績26"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績27", System.Data.OleDb.OleDbType.SmallInt, 0, "実績27"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績28", System.Data.OleDb.OleDbType.SmallInt, 0, "実績28"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績29", System.Data.OleDb.OleDbType.SmallInt, 0, "実績29"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績30", System.Data.OleDb.OleDbType.SmallInt, 0, "実績30"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績31", System.Data.OleDb.OleDbType.SmallInt, 0, "実績31"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, "実績合計"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績10", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績101", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績111", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績112", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績12", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績121", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績13", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績131", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績14", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績141", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績15", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績151", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績16", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績161", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績17", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績171", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績18", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績181", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績19", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績191", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績2", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績20", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績201", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績211", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績212", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績22", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績221", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績23", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績231", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績24", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績241", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績25", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績251", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績26", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績261", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績27", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績271", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績28", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績281", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績29", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績291", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績3", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績30", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績30", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績301", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績30", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績311", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績312", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績6", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績61", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績7", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績71", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績8", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績81", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績9", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績91", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績合計", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績合計1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "実績合計", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'Entry10
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.RadioButton302)
        Me.Controls.Add(Me.RadioButton301)
        Me.Controls.Add(Me.Combo202)
        Me.Controls.Add(Me.WorkBook1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Combo201)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Button103)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Entry10"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.Combo201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkBook1.ResumeLayout(False)
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
