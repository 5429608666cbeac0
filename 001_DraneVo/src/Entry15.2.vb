Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class Entry15
	Inherits System.Windows.Forms.Form
#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' InitializeComponent wires the four adapters, their commands and the sheet's data binding, so
    ''' no data call on this form works before the constructor finishes.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; on the finalizer path just the base
        ' form is cleaned up.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents DataView1 As System.Data.DataView
    ''' <summary>
    ''' Sheet1 binds to this dataset's 利用者予定データ table, which DataView1 and DataView7 both view too.
    ''' </summary>
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    ''' <summary>
    ''' All four connections receive the same DBCONNECT string during initialization.
    ''' </summary>
    Friend WithEvents ocnUserEntry, ocnUserPlan, ocnUserResult, ocnAllowance As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1, OleDbSelectCommand2, OleDbSelectCommand3, OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2, OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Only odaUserPlan and odaUserResult get an UpdateCommand; the entry and allowance adapters
    ''' can only fill.
    ''' </summary>
    Friend WithEvents odaUserEntry, odaUserPlan, odaUserResult, odaAllowance As System.Data.OleDb.OleDbDataAdapter

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Panel101 = New System.Windows.Forms.Panel
        Me.WorkBook1 = New GrapeCity.Win.ElTabelle.WorkBook
        Me.Sheet1 = New GrapeCity.Win.ElTabelle.Sheet
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.dsUserEntry = New DraneVo.dsUserEntry
        Me.dsUserPlan = New DraneVo.dsUserPlan
        Me.dsUserResult = New DraneVo.dsUserResult
        Me.dsHelperPlan = New DraneVo.dsHelperPlan
        Me.dsHelperResult = New DraneVo.dsHelperResult
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        Me.DataView3 = New System.Data.DataView
        Me.DataView4 = New System.Data.DataView
        Me.DataView5 = New System.Data.DataView
        Me.DataView6 = New System.Data.DataView
        Me.DataView7 = New System.Data.DataView
        Me.ocnUserEntry = New System.Data.OleDb.OleDbConnection
        Me.ocnUserPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnUserResult = New System.Data.OleDb.OleDbConnection
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.odaUserEntry = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserResult = New System.Data.OleDb.OleDbDataAdapter
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel101.SuspendLayout()
        Me.WorkBook1.SuspendLayout()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(480, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.Control
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button102.Location = New System.Drawing.Point(856, 16)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(64, 28)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "戻る"
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button103.Location = New System.Drawing.Point(784, 16)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(64, 28)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "ヘルプ"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'ocnUserEntry
        '
        Me.ocnUserEntry.ConnectionString = DBCONNECT
        '
        'ocnUserPlan
        '
        Me.ocnUserPlan.ConnectionString = DBCONNECT
        '
        'ocnUserResult
        '
        Me.ocnUserResult.ConnectionString = DBCONNECT
        '
        'ocnAllowance
        '
        Me.ocnAllowance.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号 FROM 利用者予定データ"
        Me.OleDbSelectCommand1.Connection = Me.ocnUserEntry
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM 利用者予定"
        Me.OleDbSelectCommand2.Connection = Me.ocnUserPlan
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT * FROM 利用者実績"
        Me.OleDbSelectCommand3.Connection = Me.ocnUserResult
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類, 介護時間開始, 介護時間終了, 新順位, 看護介護割合 FROM 介護給付費"
        Me.OleDbSelectCommand4.Connection = Me.ocnAllowance
        '
        'OleDbUpdateCommand2
        '
        ' The optimistic update of 利用者予定, as the designer wrote it (also in Entry03.vb);
        ' InitializeComponentPart5 adds its parameters from 予定30 on.
        Me.OleDbUpdateCommand2.CommandText = "UPDATE 利用者予定 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, [サービス事業所番号] = ?, 予定1 = ?, 予定2 = ?, 予定3 = ?, 予定4 = ?, 予定5 = ?, 予定6 = ?, 予定7 = ?, 予定8 " & _
            "= ?, 予定9 = ?, 予定10 = ?, 予定11 = ?, 予定12 = ?, 予定13 = ?, 予定14 = ?, 予定15 = ?, 予定16 = ?, 予定17 = ?, 予定18 = ?, 予定19 = ?, 予定20 = ?, 予定21 = ?, 予定22 = ?," & _
            " 予定23 = ?, 予定24 = ?, 予定25 = ?, 予定26 = ?, 予定27 = ?, 予定28 = ?, 予定29 = ?, 予定30 = ?, 予定31 = ?, 予定合計 = ? WHERE (ID = ?) AND ([サービス事業所番号" & _
            "] = ? OR ? IS NULL AND [サービス事業所番号] IS NULL) AND (予定1 = ? OR ? IS NULL AND 予定1 IS NULL) AND (予定10 = ? OR ? IS NULL AND 予定10 IS NULL) AND (予定11 =" & _
            " ? OR ? IS NULL AND 予定11 IS NULL) AND (予定12 = ? OR ? IS NULL AND 予定12 IS NULL) AND (予定13 = ? OR ? IS NULL AND 予定13 IS NULL) AND (予定14 = ? OR ? IS NULL A" & _
            "ND 予定14 IS NULL) AND (予定15 = ? OR ? IS NULL AND 予定15 IS NULL) AND (予定16 = ? OR ? IS NULL AND 予定16 IS NULL) AND (予定17 = ? OR ? IS NULL AND 予定17 IS NULL" & _
            ") AND (予定18 = ? OR ? IS NULL AND 予定18 IS NULL) AND (予定19 = ? OR ? IS NULL AND 予定19 IS NULL) AND (予定2 = ? OR ? IS NULL AND 予定2 IS NULL) AND (予定20 = ? OR" & _
            " ? IS NULL AND 予定20 IS NULL) AND (予定21 = ? OR ? IS NULL AND 予定21 IS NULL) AND (予定22 = ? OR ? IS NULL AND 予定22 IS NULL) AND (予定23 = ? OR ? IS NULL AND 予定" & _
            "23 IS NULL) AND (予定24 = ? OR ? IS NULL AND 予定24 IS NULL) AND (予定25 = ? OR ? IS NULL AND 予定25 IS NULL) AND (予定26 = ? OR ? IS NULL AND 予定26 IS NULL) AND (予" & _
            "定27 = ? OR ? IS NULL AND 予定27 IS NULL) AND (予定28 = ? OR ? IS NULL AND 予定28 IS NULL) AND (予定29 = ? OR ? IS NULL AND 予定29 IS NULL) AND (予定3 = ? OR ? IS NU" & _
            "LL AND 予定3 IS NULL) AND (予定30 = ? OR ? IS NULL AND 予定30 IS NULL) AND (予定31 = ? OR ? IS NULL AND 予定31 IS NULL) AND (予定4 = ? OR ? IS NULL AND 予定4 IS NU" & _
            "LL) AND (予定5 = ? OR ? IS NULL AND 予定5 IS NULL) AND (予定6 = ? OR ? IS NULL AND 予定6 IS NULL) AND (予定7 = ? OR ? IS NULL AND 予定7 IS NULL) AND (予定8 = ? OR" & _
            " ? IS NULL AND 予定8 IS NULL) AND (予定9 = ? OR ? IS NULL AND 予定9 IS NULL) AND (予定合計 = ? OR ? IS NULL AND 予定合計 IS NULL) AND (利用者番号 = ? OR ? IS NULL A" & _
            "ND 利用者番号 IS NULL) AND (年 = ? OR ? IS NULL AND 年 IS NULL) AND (月 = ? OR ? IS NULL AND 月 IS NULL) AND (番号 = ? OR ? IS NULL AND 番号 IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.ocnUserPlan
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定1", System.Data.OleDb.OleDbType.SmallInt, 0, "予定1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定2", System.Data.OleDb.OleDbType.SmallInt, 0, "予定2"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定3", System.Data.OleDb.OleDbType.SmallInt, 0, "予定3"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定4", System.Data.OleDb.OleDbType.SmallInt, 0, "予定4"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定5", System.Data.OleDb.OleDbType.SmallInt, 0, "予定5"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定6", System.Data.OleDb.OleDbType.SmallInt, 0, "予定6"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定7", System.Data.OleDb.OleDbType.SmallInt, 0, "予定7"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定8", System.Data.OleDb.OleDbType.SmallInt, 0, "予定8"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定9", System.Data.OleDb.OleDbType.SmallInt, 0, "予定9"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定10", System.Data.OleDb.OleDbType.SmallInt, 0, "予定10"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定11", System.Data.OleDb.OleDbType.SmallInt, 0, "予定11"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定12", System.Data.OleDb.OleDbType.SmallInt, 0, "予定12"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定13", System.Data.OleDb.OleDbType.SmallInt, 0, "予定13"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定14", System.Data.OleDb.OleDbType.SmallInt, 0, "予定14"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定15", System.Data.OleDb.OleDbType.SmallInt, 0, "予定15"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定16", System.Data.OleDb.OleDbType.SmallInt, 0, "予定16"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定17", System.Data.OleDb.OleDbType.SmallInt, 0, "予定17"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定18", System.Data.OleDb.OleDbType.SmallInt, 0, "予定18"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定19", System.Data.OleDb.OleDbType.SmallInt, 0, "予定19"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定20", System.Data.OleDb.OleDbType.SmallInt, 0, "予定20"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定21", System.Data.OleDb.OleDbType.SmallInt, 0, "予定21"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定22", System.Data.OleDb.OleDbType.SmallInt, 0, "予定22"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定23", System.Data.OleDb.OleDbType.SmallInt, 0, "予定23"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定24", System.Data.OleDb.OleDbType.SmallInt, 0, "予定24"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定25", System.Data.OleDb.OleDbType.SmallInt, 0, "予定25"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定26", System.Data.OleDb.OleDbType.SmallInt, 0, "予定26"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定27", System.Data.OleDb.OleDbType.SmallInt, 0, "予定27"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定28", System.Data.OleDb.OleDbType.SmallInt, 0, "予定28"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定29", System.Data.OleDb.OleDbType.SmallInt, 0, "予定29"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定30", System.Data.OleDb.OleDbType.SmallInt, 0, "予定30"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定31", System.Data.OleDb.OleDbType.SmallInt, 0, "予定31"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定合計", System.Data.OleDb.OleDbType.SmallInt, 0, "予定合計"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定10", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定101", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定111", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定112", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定12", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定121", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定13", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定131", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定14", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定141", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定15", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定151", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定16", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定161", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定17", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定171", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定18", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定181", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定19", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定191", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定2", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定20", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定201", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定211", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定212", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定22", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定221", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定23", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定231", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定24", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定241", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定25", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定251", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定26", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定261", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定27", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定271", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定28", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定281", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定29", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定291", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定3", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定3", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE 利用者実績 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, サービス事業所番号 = ?, 実績1 = ?, 実績2 = ?, 実績3 = ?, 実績4 = ?, 実績5 = ?, 実績6 = ?, 実績7 = ?, 実績8 = ?, 実績9 = ?, 実績10" & _
    " = ?, 実績11 = ?, 実績12 = ?, 実績13 = ?, 実績14 = ?, 実績15 = ?, 実績16 = ?, 実績17 = ?, 実績18 = ?, 実績19 = ?, 実績20 = ?, 実績21 = ?, 実績22 = ?, 実績23 = ?, 実績24 = ?, 実績25" & _
    " = ?, 実績26 = ?, 実績27 = ?, 実績28 = ?, 実績29 = ?, 実績30 = ?, 実績31 = ?, 実績合計 = ? WHERE ID = ?"
        Me.OleDbUpdateCommand3.Connection = Me.ocnUserResult
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績1", System.Data.OleDb.OleDbType.SmallInt, 0, "実績1"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績2", System.Data.OleDb.OleDbType.SmallInt, 0, "実績2"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績3", System.Data.OleDb.OleDbType.SmallInt, 0, "実績3"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績4", System.Data.OleDb.OleDbType.SmallInt, 0, "実績4"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績5", System.Data.OleDb.OleDbType.SmallInt, 0, "実績5"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績6", System.Data.OleDb.OleDbType.SmallInt, 0, "実績6"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績7", System.Data.OleDb.OleDbType.SmallInt, 0, "実績7"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績8", System.Data.OleDb.OleDbType.SmallInt, 0, "実績8"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績9", System.Data.OleDb.OleDbType.SmallInt, 0, "実績9"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績10", System.Data.OleDb.OleDbType.SmallInt, 0, "実績10"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績11", System.Data.OleDb.OleDbType.SmallInt, 0, "実績11"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績12", System.Data.OleDb.OleDbType.SmallInt, 0, "実績12"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績13", System.Data.OleDb.OleDbType.SmallInt, 0, "実績13"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績14", System.Data.OleDb.OleDbType.SmallInt, 0, "実績14"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績15", System.Data.OleDb.OleDbType.SmallInt, 0, "実績15"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績16", System.Data.OleDb.OleDbType.SmallInt, 0, "実績16"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績17", System.Data.OleDb.OleDbType.SmallInt, 0, "実績17"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績18", System.Data.OleDb.OleDbType.SmallInt, 0, "実績18"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績19", System.Data.OleDb.OleDbType.SmallInt, 0, "実績19"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績20", System.Data.OleDb.OleDbType.SmallInt, 0, "実績20"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績21", System.Data.OleDb.OleDbType.SmallInt, 0, "実績21"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績22", System.Data.OleDb.OleDbType.SmallInt, 0, "実績22"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績23", System.Data.OleDb.OleDbType.SmallInt, 0, "実績23"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績24", System.Data.OleDb.OleDbType.SmallInt, 0, "実績24"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績25", System.Data.OleDb.OleDbType.SmallInt, 0, "実績25"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績26", System.Data.OleDb.OleDbType.SmallInt, 0, "実績26"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績27", System.Data.OleDb.OleDbType.SmallInt, 0, "実績27"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績28", System.Data.OleDb.OleDbType.SmallInt, 0, "実績28"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績29", System.Data.OleDb.OleDbType.SmallInt, 0, "実績29"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績30", System.Data.OleDb.OleDbType.SmallInt, 0, "実績30"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績31", System.Data.OleDb.OleDbType.SmallInt, 0, "実績31"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, "実績合計"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))

        '
        'odaUserEntry
        '
        Me.odaUserEntry.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUserEntry.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定データ")})
        '
        'odaUserPlan
        '
        Me.odaUserPlan.SelectCommand = Me.OleDbSelectCommand2
        Me.odaUserPlan.UpdateCommand = Me.OleDbUpdateCommand2
        Me.odaUserPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定")})
        '
        'odaUserResult
        '
        Me.odaUserResult.SelectCommand = Me.OleDbSelectCommand3
        Me.odaUserResult.UpdateCommand = Me.OleDbUpdateCommand3
        Me.odaUserResult.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者実績")})
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand4
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        InitializeComponentPart5()
    End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Entry15))
		'
		'OleDbUpdateCommand2
		'
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定30", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定30", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定301", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定30", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定311", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定31", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定312", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定31", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定4", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定4", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定5", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定5", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定6", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定6", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定61", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定6", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定7", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定7", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定71", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定7", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定8", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定8", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定81", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定8", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定9", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定9", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定91", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定9", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定合計", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定合計", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定合計1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定合計", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "月", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "月", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))
		'
		'Button101
		'
		Me.Button101.BackColor = System.Drawing.SystemColors.Control
		Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Button101.Location = New System.Drawing.Point(712, 16)
		Me.Button101.Name = "Button101"
		Me.Button101.Size = New System.Drawing.Size(64, 28)
		Me.Button101.TabIndex = 0
		Me.Button101.TabStop = False
		Me.Button101.Text = "実行"
		'
		'DataView1
		'
		Me.DataView1.Table = Me.dsUserEntry.利用者予定データ
		'
		'DataView2
		'
		Me.DataView2.Table = Me.dsUserPlan.利用者予定
		'
		'DataView3
		'
		Me.DataView3.Table = Me.dsUserResult.利用者実績
		'
		'DataView4
		'
		Me.DataView4.Table = Me.dsHelperPlan.ヘルパー員予定
		'
		'DataView5
		'
		Me.DataView5.Table = Me.dsHelperResult.ヘルパー員実績
		'
		'DataView6
		'
		Me.DataView6.Table = Me.dsAllowance.介護給付費
		'
		'Panel101
		'
		Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel101.Controls.Add(Me.WorkBook1)
		Me.Panel101.Location = New System.Drawing.Point(16, 104)
		Me.Panel101.Name = "Panel101"
		Me.Panel101.Size = New System.Drawing.Size(928, 488)
		Me.Panel101.TabIndex = 0
		'
		'WorkBook1
		'
		Me.WorkBook1.Controls.Add(Me.Sheet1)
		Me.WorkBook1.Location = New System.Drawing.Point(24, 16)
		Me.WorkBook1.Name = "WorkBook1"
		Me.WorkBook1.ShowTabs = False
		Me.WorkBook1.Size = New System.Drawing.Size(880, 448)
		Me.WorkBook1.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.WorkBook1.TabIndex = 0
		'
		'Sheet1
		'
		Me.Sheet1.Data = CType(resources.GetObject("Sheet1.Data"), GrapeCity.Win.ElTabelle.SheetData)
		Me.Sheet1.DataMember = "利用者予定データ"
		Me.Sheet1.DataSource = Me.dsUserEntry
		Me.Sheet1.DisabledBackColor = System.Drawing.Color.Empty
		Me.Sheet1.Location = New System.Drawing.Point(2, 2)
		Me.Sheet1.MaxColumns = 11
		Me.Sheet1.MaxRows = 0
		Me.Sheet1.Name = "Sheet1"
		Me.Sheet1.Size = New System.Drawing.Size(860, 428)
		Me.Sheet1.TabIndex = 0
		Me.Sheet1.TabStop = False
		Me.Sheet1.Text = "Sheet1"
		'
		'DataView7
		'
		Me.DataView7.Table = Me.dsUserEntry.利用者予定データ
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(16, 72)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(928, 23)
		Me.ProgressBar1.TabIndex = 0
		Me.ProgressBar1.Visible = False
		'
		'Entry15
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(962, 607)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.Panel101)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Button103)
		Me.Controls.Add(Me.Button102)
		Me.Controls.Add(Me.Button101)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "Entry15"
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel101.ResumeLayout(False)
		Me.WorkBook1.ResumeLayout(False)
		CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView7, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
