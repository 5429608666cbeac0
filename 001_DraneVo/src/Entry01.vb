Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class Entry01
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナ サポート用メソッド "

	'** 注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'** Windows フォーム デザイナを使用して変更できます。コード エディタを使って
	'  変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart7()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Entry01))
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
		Me.DataView11.Table = Me.dsUserEntry.利用者予定データ
		Me.Number11.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
		Me.Number11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
		Me.Number11.DropDownCalculator.BackColor = System.Drawing.Color.Empty
		Me.Number11.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
		Me.Number11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Number11.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
		Me.Number11.Location = New System.Drawing.Point(432, 56)
		Me.Number11.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.Number11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.Number11.Name = "Number11"
		Me.Number11.Size = New System.Drawing.Size(40, 23)
		Me.Number11.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Alignment.Near, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
		Me.Number11.TabIndex = 11
		Me.Number11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
		Me.Number11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
		Me.Number11.Value = Nothing
		Me.Number12.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
		Me.Number12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
		Me.Number12.DropDownCalculator.BackColor = System.Drawing.Color.Empty
		Me.Number12.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
		Me.Number12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Number12.Format = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
		Me.Number12.Location = New System.Drawing.Point(432, 80)
		Me.Number12.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
		Me.Number12.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.Number12.Name = "Number12"
		Me.Number12.Size = New System.Drawing.Size(40, 23)
		Me.Number12.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Alignment.Near, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
		Me.Number12.TabIndex = 12
		Me.Number12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
		Me.Number12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
		Me.Number12.Value = Nothing
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(962, 607)
		Me.Controls.Add(Me.Number11)
		Me.Controls.Add(Me.ListBox103)
		Me.Controls.Add(Me.ListBox102)
		Me.Controls.Add(Me.ListBox101)
		Me.Controls.Add(Me.RadioButton302)
		Me.Controls.Add(Me.RadioButton301)
		Me.Controls.Add(Me.Number101)
		Me.Controls.Add(Me.Button101)
		Me.Controls.Add(Me.Button108)
		Me.Controls.Add(Me.Button103)
		Me.Controls.Add(Me.Edit202)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.mrs101)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label101)
		Me.Controls.Add(Me.Label100)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Combo201)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Button106)
		Me.Controls.Add(Me.Button104)
		Me.Controls.Add(Me.Button105)
		Me.Controls.Add(Me.Button107)
		Me.Controls.Add(Me.Edit203)
		Me.Controls.Add(Me.Button102)
		Me.Controls.Add(Me.Number12)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "Entry01"
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Combo201, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mrs101, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsStaff, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsCompany, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Edit202, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Edit203, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Number101, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Number11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Number12, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
