Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class Entry15
	Inherits System.Windows.Forms.Form
#Region " Windows フォーム デザイナで生成されたコード "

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
