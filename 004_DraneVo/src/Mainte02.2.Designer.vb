Partial Class Mainte02
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsPayment As DraneVo.dsPayment
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Number141 As GrapeCity.Win.Input.Number
    Friend WithEvents Number140 As GrapeCity.Win.Input.Number
    Friend WithEvents Number139 As GrapeCity.Win.Input.Number
    Friend WithEvents Number138 As GrapeCity.Win.Input.Number
    Friend WithEvents Number137 As GrapeCity.Win.Input.Number
    Friend WithEvents Number136 As GrapeCity.Win.Input.Number
    Friend WithEvents Number135 As GrapeCity.Win.Input.Number
    Friend WithEvents Number134 As GrapeCity.Win.Input.Number
    Friend WithEvents Number133 As GrapeCity.Win.Input.Number
    Friend WithEvents Number132 As GrapeCity.Win.Input.Number
    Friend WithEvents Number131 As GrapeCity.Win.Input.Number
    Friend WithEvents Number130 As GrapeCity.Win.Input.Number
    Friend WithEvents Number129 As GrapeCity.Win.Input.Number
    Friend WithEvents Number128 As GrapeCity.Win.Input.Number
    Friend WithEvents Number127 As GrapeCity.Win.Input.Number
    Friend WithEvents Number126 As GrapeCity.Win.Input.Number
    Friend WithEvents Number125 As GrapeCity.Win.Input.Number
    Friend WithEvents Number124 As GrapeCity.Win.Input.Number
    Friend WithEvents GroupBox120 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton123 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton122 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton121 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton120 As System.Windows.Forms.RadioButton
    Friend WithEvents Mask114 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask111 As GrapeCity.Win.Input.Mask
    Friend WithEvents Edit109 As GrapeCity.Win.Input.Edit
    Friend WithEvents ComboBox110 As System.Windows.Forms.ComboBox
    Friend WithEvents Number101 As GrapeCity.Win.Input.Number
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    Friend WithEvents Number117 As GrapeCity.Win.Input.Number
    Friend WithEvents dsCategory As dsCategory
    Friend WithEvents odaCategory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnCategory As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Number118 As GrapeCity.Win.Input.Number
    Friend WithEvents Button115 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'odaHelper
        '
        Me.odaHelper.DeleteCommand = Me.OleDbDeleteCommand1
        Me.odaHelper.InsertCommand = Me.OleDbInsertCommand1
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand1
        Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ヘルパー員番号", "ヘルパー員番号"), New System.Data.Common.DataColumnMapping("ヘルパー員漢字", "ヘルパー員漢字"), New System.Data.Common.DataColumnMapping("ヘルパー員カナ名", "ヘルパー員カナ名"), New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("住所１", "住所１"), New System.Data.Common.DataColumnMapping("住所２", "住所２"), New System.Data.Common.DataColumnMapping("電話番号", "電話番号"), New System.Data.Common.DataColumnMapping("緊急電話", "緊急電話"), New System.Data.Common.DataColumnMapping("性別", "性別"), New System.Data.Common.DataColumnMapping("生年月日", "生年月日"), New System.Data.Common.DataColumnMapping("入社日", "入社日"), New System.Data.Common.DataColumnMapping("ヘルパー級", "ヘルパー級"), New System.Data.Common.DataColumnMapping("職種コード", "職種コード"), New System.Data.Common.DataColumnMapping("勤務形態", "勤務形態"), New System.Data.Common.DataColumnMapping("予防・通常", "予防・通常"), New System.Data.Common.DataColumnMapping("予防・夜間", "予防・夜間"), New System.Data.Common.DataColumnMapping("予防・深夜", "予防・深夜"), New System.Data.Common.DataColumnMapping("生活援助・通常", "生活援助・通常"), New System.Data.Common.DataColumnMapping("生活援助・夜間", "生活援助・夜間"), New System.Data.Common.DataColumnMapping("生活援助・深夜", "生活援助・深夜"), New System.Data.Common.DataColumnMapping("身体生活生活・通常", "身体生活生活・通常"), New System.Data.Common.DataColumnMapping("身体生活生活・夜間", "身体生活生活・夜間"), New System.Data.Common.DataColumnMapping("身体生活生活・深夜", "身体生活生活・深夜"), New System.Data.Common.DataColumnMapping("身体生活同等・通常", "身体生活同等・通常"), New System.Data.Common.DataColumnMapping("身体生活同等・夜間", "身体生活同等・夜間"), New System.Data.Common.DataColumnMapping("身体生活同等・深夜", "身体生活同等・深夜"), New System.Data.Common.DataColumnMapping("身体生活身体・通常", "身体生活身体・通常"), New System.Data.Common.DataColumnMapping("身体生活身体・夜間", "身体生活身体・夜間"), New System.Data.Common.DataColumnMapping("身体生活身体・深夜", "身体生活身体・深夜"), New System.Data.Common.DataColumnMapping("身体介護・通常", "身体介護・通常"), New System.Data.Common.DataColumnMapping("身体介護・夜間", "身体介護・夜間"), New System.Data.Common.DataColumnMapping("身体介護・深夜", "身体介護・深夜"), New System.Data.Common.DataColumnMapping("メールアドレス", "メールアドレス")})})
        Me.odaHelper.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM [ヘルパー] WHERE ([ヘルパー員番号] = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.ocnHelper
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'ocnHelper
        '
        Me.ocnHelper.ConnectionString = DBCONNECT
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO ヘルパー([ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話, 性別, 生年月日, 入社日, [ヘルパー級], [職種コード], 勤務形態, [予防・通常], [予防・夜間], [予防・深夜]," & _
            " [生活援助・通常], [生活援助・夜間], [生活援助・深夜], [身体生活生活・通常], [身体生活生活・夜間], [身体生活生活・深夜], [身体生活同等・通常], [身体生活同等・夜間], [身体生活同等・深夜], [身体生活身体・通常], [身体生活身体・夜間]," & _
            " [身体生活身体・深夜], [身体介護・通常], [身体介護・夜間], [身体介護・深夜], [メールアドレス]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            " ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.ocnHelper
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー員番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員漢字", System.Data.OleDb.OleDbType.VarWChar, 20, "ヘルパー員漢字"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員カナ名", System.Data.OleDb.OleDbType.VarWChar, 40, "ヘルパー員カナ名"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("性別", System.Data.OleDb.OleDbType.SmallInt, 0, "性別"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, "生年月日"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("入社日", System.Data.OleDb.OleDbType.VarWChar, 10, "入社日"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー級", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー級"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("職種コード", System.Data.OleDb.OleDbType.SmallInt, 0, "職種コード"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("勤務形態", System.Data.OleDb.OleDbType.SmallInt, 0, "勤務形態"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("予防_通常", System.Data.OleDb.OleDbType.[Integer], 0, "予防・通常"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("予防_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "予防・夜間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("予防_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "予防・深夜"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活援助_通常", System.Data.OleDb.OleDbType.[Integer], 0, "生活援助・通常"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活援助_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "生活援助・夜間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活援助_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "生活援助・深夜"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活生活_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活生活・通常"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活生活_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活生活・夜間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活生活_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活生活・深夜"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活同等_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活同等・通常"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活同等_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活同等・夜間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活同等_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活同等・深夜"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活身体_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活身体・通常"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活身体_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活身体・夜間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活身体_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活身体・深夜"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体介護_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体介護・通常"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体介護_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体介護・夜間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体介護_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体介護・深夜"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 32, "メールアドレス"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話, 性別, 生年月日, 入社日, [ヘルパー級], [職種コード], 勤務形態, [予防・通常], [予防・夜間], [予防・深夜], [生活援助・通常]," & _
            " [生活援助・夜間], [生活援助・深夜], [身体生活生活・通常], [身体生活生活・夜間], [身体生活生活・深夜], [身体生活同等・通常], [身体生活同等・夜間], [身体生活同等・深夜], [身体生活身体・通常], [身体生活身体・夜間], [身体生活身体・深夜]," & _
            " [身体介護・通常], [身体介護・夜間], [身体介護・深夜], [メールアドレス] FROM ヘルパー ORDER BY [ヘルパー員番号]"
        Me.OleDbSelectCommand1.Connection = Me.ocnHelper
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE ヘルパー SET [ヘルパー員番号] = ?, [ヘルパー員漢字] = ?, [ヘルパー員カナ名] = ?, 郵便番号 = ?, 住所１ = ?, 住所２ = ?, 電話番号 = ?, 緊急電話 = ?, 性別 = ?, 生年月日 = ?, 入社日 = ?, [ヘルパー級] = ?," & _
            " [職種コード] = ?, 勤務形態 = ?, [予防・通常] = ?, [予防・夜間] = ?, [予防・深夜] = ?, [生活援助・通常] = ?, [生活援助・夜間] = ?, [生活援助・深夜] = ?, [身体生活生活・通常] = ?, [身体生活生活・夜間] = ?," & _
            " [身体生活生活・深夜] = ?, [身体生活同等・通常] = ?, [身体生活同等・夜間] = ?, [身体生活同等・深夜] = ?, [身体生活身体・通常] = ?, [身体生活身体・夜間] = ?, [身体生活身体・深夜] = ?, [身体介護・通常] = ?, [身体介護・夜間] = ?," & _
            " [身体介護・深夜] = ?, [メールアドレス] = ? WHERE ([ヘルパー員番号] = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.ocnHelper
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー員番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員漢字", System.Data.OleDb.OleDbType.VarWChar, 20, "ヘルパー員漢字"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員カナ名", System.Data.OleDb.OleDbType.VarWChar, 40, "ヘルパー員カナ名"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("性別", System.Data.OleDb.OleDbType.SmallInt, 0, "性別"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, "生年月日"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("入社日", System.Data.OleDb.OleDbType.VarWChar, 10, "入社日"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー級", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー級"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("職種コード", System.Data.OleDb.OleDbType.SmallInt, 0, "職種コード"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("勤務形態", System.Data.OleDb.OleDbType.SmallInt, 0, "勤務形態"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("予防_通常", System.Data.OleDb.OleDbType.[Integer], 0, "予防・通常"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("予防_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "予防・夜間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("予防_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "予防・深夜"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活援助_通常", System.Data.OleDb.OleDbType.[Integer], 0, "生活援助・通常"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活援助_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "生活援助・夜間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活援助_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "生活援助・深夜"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活生活_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活生活・通常"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活生活_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活生活・夜間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活生活_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活生活・深夜"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活同等_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活同等・通常"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活同等_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活同等・夜間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活同等_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活同等・深夜"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活身体_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活身体・通常"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活身体_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活身体・夜間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体生活身体_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体生活身体・深夜"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体介護_通常", System.Data.OleDb.OleDbType.[Integer], 0, "身体介護・通常"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体介護_夜間", System.Data.OleDb.OleDbType.[Integer], 0, "身体介護・夜間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("身体介護_深夜", System.Data.OleDb.OleDbType.[Integer], 0, "身体介護・深夜"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 32, "メールアドレス"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'odaCategory
        '
        Me.odaCategory.SelectCommand = Me.OleDbCommand3
        Me.odaCategory.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー職種", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("コード", "コード"), New System.Data.Common.DataColumnMapping("職種名", "職種名")})})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT [コード], 職種名 FROM ヘルパー職種 ORDER BY [コード]"
        Me.OleDbCommand3.Connection = Me.ocnCategory
        '
        'ocnCategory
        '
        Me.ocnCategory.ConnectionString = DBCONNECT
        '
        'odaMail
        '
        Me.odaMail.SelectCommand = Me.OleDbCommand7
        Me.odaMail.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "郵便番号テーブル", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("都道府県", "都道府県"), New System.Data.Common.DataColumnMapping("住所", "住所")})})
        '
        'OleDbCommand7
        '
        Me.OleDbCommand7.CommandText = "SELECT 郵便番号, 都道府県, 住所 FROM 郵便番号テーブル ORDER BY 郵便番号"
        Me.OleDbCommand7.Connection = Me.ocnMail
        '
        'ocnMail
        '
        Me.ocnMail.ConnectionString = DBCONNECT
        '
        'odaPayment
        '
        Me.odaPayment.SelectCommand = Me.OleDbCommand11
        Me.odaPayment.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー時給", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ヘルパー級", "ヘルパー級"), New System.Data.Common.DataColumnMapping("通常０", "通常０"), New System.Data.Common.DataColumnMapping("夜間０", "夜間０"), New System.Data.Common.DataColumnMapping("深夜０", "深夜０"), New System.Data.Common.DataColumnMapping("通常１", "通常１"), New System.Data.Common.DataColumnMapping("夜間１", "夜間１"), New System.Data.Common.DataColumnMapping("深夜１", "深夜１"), New System.Data.Common.DataColumnMapping("通常２", "通常２"), New System.Data.Common.DataColumnMapping("夜間２", "夜間２"), New System.Data.Common.DataColumnMapping("深夜２", "深夜２"), New System.Data.Common.DataColumnMapping("通常３", "通常３"), New System.Data.Common.DataColumnMapping("夜間３", "夜間３"), New System.Data.Common.DataColumnMapping("深夜３", "深夜３"), New System.Data.Common.DataColumnMapping("通常４", "通常４"), New System.Data.Common.DataColumnMapping("夜間４", "夜間４"), New System.Data.Common.DataColumnMapping("深夜４", "深夜４"), New System.Data.Common.DataColumnMapping("通常５", "通常５"), New System.Data.Common.DataColumnMapping("夜間５", "夜間５"), New System.Data.Common.DataColumnMapping("深夜５", "深夜５")})})
        '
        'OleDbCommand11
        '
        Me.OleDbCommand11.CommandText = "SELECT [ヘルパー級], 通常０, 夜間０, 深夜０, 通常１, 夜間１, 深夜１, 通常２, 夜間２, 深夜２, 通常３, 夜間３, 深夜３, 通常４, 夜間４, 深夜４, 通常５, 夜間５, 深夜５ FROM ヘルパー時給 ORDER BY [ヘルパー級]"
        Me.OleDbCommand11.Connection = Me.ocnPayment
        '
        'ocnPayment
        '
        Me.ocnPayment.ConnectionString = DBCONNECT
        '
        'dsMail
        '
        Me.dsMail.DataSetName = "dsMail"
        Me.dsMail.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsPayment
        '
        Me.dsPayment.DataSetName = "dsPayment"
        Me.dsPayment.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "テキストファイル (*.txt;*.csv)|*.txt;*.csv|すべてのファイル (*.*)|*.*"
    End Sub

End Class
