Partial Public Class CarePrint09
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績171", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績18", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績181", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績19", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績191", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績2", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績20", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績201", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績211", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績212", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績22", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績221", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績23", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績231", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績24", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績241", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績25", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績251", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績26", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績261", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績27", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績271", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績28", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績281", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績29", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績291", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績3", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績30", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績30", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績301", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績30", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績311", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績312", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績6", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績61", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績7", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績71", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績8", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績81", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績9", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績91", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績合計", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績合計1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績合計", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO 利用者実績(年, 月, 利用者番号, 番号, [サービス事業所番号], 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績7, 実績8, 実績9, 実績10, 実績11, 実績12, 実績13, 実績14, 実績15, 実績16, 実績17, 実績18, 実績19, 実績20, 実績21, 実績22, 実績23, 実績24, 実績25, 実績26, 実績27, 実績28, 実績29, 実績30, 実績31, 実績合計) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.ocnUserResult
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績1", System.Data.OleDb.OleDbType.SmallInt, 0, "実績1"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績2", System.Data.OleDb.OleDbType.SmallInt, 0, "実績2"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績3", System.Data.OleDb.OleDbType.SmallInt, 0, "実績3"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績4", System.Data.OleDb.OleDbType.SmallInt, 0, "実績4"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績5", System.Data.OleDb.OleDbType.SmallInt, 0, "実績5"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績6", System.Data.OleDb.OleDbType.SmallInt, 0, "実績6"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績7", System.Data.OleDb.OleDbType.SmallInt, 0, "実績7"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績8", System.Data.OleDb.OleDbType.SmallInt, 0, "実績8"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績9", System.Data.OleDb.OleDbType.SmallInt, 0, "実績9"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績10", System.Data.OleDb.OleDbType.SmallInt, 0, "実績10"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績11", System.Data.OleDb.OleDbType.SmallInt, 0, "実績11"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績12", System.Data.OleDb.OleDbType.SmallInt, 0, "実績12"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績13", System.Data.OleDb.OleDbType.SmallInt, 0, "実績13"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績14", System.Data.OleDb.OleDbType.SmallInt, 0, "実績14"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績15", System.Data.OleDb.OleDbType.SmallInt, 0, "実績15"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績16", System.Data.OleDb.OleDbType.SmallInt, 0, "実績16"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績17", System.Data.OleDb.OleDbType.SmallInt, 0, "実績17"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績18", System.Data.OleDb.OleDbType.SmallInt, 0, "実績18"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績19", System.Data.OleDb.OleDbType.SmallInt, 0, "実績19"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績20", System.Data.OleDb.OleDbType.SmallInt, 0, "実績20"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績21", System.Data.OleDb.OleDbType.SmallInt, 0, "実績21"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績22", System.Data.OleDb.OleDbType.SmallInt, 0, "実績22"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績23", System.Data.OleDb.OleDbType.SmallInt, 0, "実績23"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績24", System.Data.OleDb.OleDbType.SmallInt, 0, "実績24"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績25", System.Data.OleDb.OleDbType.SmallInt, 0, "実績25"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績26", System.Data.OleDb.OleDbType.SmallInt, 0, "実績26"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績27", System.Data.OleDb.OleDbType.SmallInt, 0, "実績27"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績28", System.Data.OleDb.OleDbType.SmallInt, 0, "実績28"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績29", System.Data.OleDb.OleDbType.SmallInt, 0, "実績29"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績30", System.Data.OleDb.OleDbType.SmallInt, 0, "実績30"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績31", System.Data.OleDb.OleDbType.SmallInt, 0, "実績31"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, "実績合計"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績7, 実績8, 実績9, 実績10, 実績11, 実績12, 実績13, 実績14, 実績15, 実績16, 実績17, 実績18, 実績19, 実績20, 実績21, 実績22, 実績23, 実績24, 実績25, 実績26, 実績27, 実績28, 実績29, 実績30, 実績31, 実績合計 FROM 利用者実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand3.Connection = Me.ocnUserResult
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE 利用者実績 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, [サービス事業所番号] = ?, 実績1 = ?, 実績2 = ?, 実績3 = ?, 実績4 = ?, 実績5 = ?, 実績6 = ?, 実績7 = ?, 実績8 = ?, 実績9 = ?, 実績10 = ?, 実績11 = ?, 実績12 = ?, 実績13 = ?, 実績14 = ?, 実績15 = ?, 実績16 = ?, 実績17 = ?, 実績18 = ?, 実績19 = ?, 実績20 = ?, 実績21 = ?, 実績22 = ?, 実績23 = ?, 実績24 = ?, 実績25 = ?, 実績26 = ?, 実績27 = ?, 実績28 = ?, 実績29 = ?, 実績30 = ?, 実績31 = ?, 実績合計 = ? " & _
            "WHERE (ID = ?) AND ([サービス事業所番号] = ? OR ? IS NULL AND [サービス事業所番号] IS NULL) AND (利用者番号 = ? OR ? IS NULL AND 利用者番号 IS NULL) AND (実績1 = ? OR ? IS NULL AND 実績1 IS NULL) AND (実績10 = ? OR ? IS NULL AND 実績10 IS NULL) AND (実績11 = ? OR ? IS NULL AND 実績11 IS NULL) AND (実績12 = ? OR ? IS NULL AND 実績12 IS NULL) AND (実績13 = ? OR ? IS NULL AND 実績13 IS NULL) AND (実績14 = ? OR ? IS NULL AND 実績14 IS NULL) AND (実績15 = ? OR ? IS NULL AND 実績15 IS NULL) AND (実績16 = ? OR ? IS NULL AND 実績16 IS NULL) AND (実績17 = ? OR ? IS NULL AND 実績17 IS NULL) AND (実績18 = ? OR ? IS NULL AND 実績18 IS NULL) AND (実績19 = ? OR ? IS NULL AND 実績19 IS NULL) " & _
            "AND (実績2 = ? OR ? IS NULL AND 実績2 IS NULL) AND (実績20 = ? OR ? IS NULL AND 実績20 IS NULL) AND (実績21 = ? OR ? IS NULL AND 実績21 IS NULL) AND (実績22 = ? OR ? IS NULL AND 実績22 IS NULL) AND (実績23 = ? OR ? IS NULL AND 実績23 IS NULL) AND (実績24 = ? OR ? IS NULL AND 実績24 IS NULL) AND (実績25 = ? OR ? IS NULL AND 実績25 IS NULL) AND (実績26 = ? OR ? IS NULL AND 実績26 IS NULL) AND (実績27 = ? OR ? IS NULL AND 実績27 IS NULL) AND (実績28 = ? OR ? IS NULL AND 実績28 IS NULL) AND (実績29 = ? OR ? IS NULL AND 実績29 IS NULL) " & _
            "AND (実績3 = ? OR ? IS NULL AND 実績3 IS NULL) AND (実績30 = ? OR ? IS NULL AND 実績30 IS NULL) AND (実績31 = ? OR ? IS NULL AND 実績31 IS NULL) AND (実績4 = ? OR ? IS NULL AND 実績4 IS NULL) AND (実績5 = ? OR ? IS NULL AND 実績5 IS NULL) AND (実績6 = ? OR ? IS NULL AND 実績6 IS NULL) AND (実績7 = ? OR ? IS NULL AND 実績7 IS NULL) AND (実績8 = ? OR ? IS NULL AND 実績8 IS NULL) AND (実績9 = ? OR ? IS NULL AND 実績9 IS NULL) AND (実績合計 = ? OR ? IS NULL AND 実績合計 IS NULL) AND (年 = ? OR ? IS NULL AND 年 IS NULL) AND (月 = ? OR ? IS NULL AND 月 IS NULL) AND (番号 = ? OR ? IS NULL AND 番号 IS NULL)"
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
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績10", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績101", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績111", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績112", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績12", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績121", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績13", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績131", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績14", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績141", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績15", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績151", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績16", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績161", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績17", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績171", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績18", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績181", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績19", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績191", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績2", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績20", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績201", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績211", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績212", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績22", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績221", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績22", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績23", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績231", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績23", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績24", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績241", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績24", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績25", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績251", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績25", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績26", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績261", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績26", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績27", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績271", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績27", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績28", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績281", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績28", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績29", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績291", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績29", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績3", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績30", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績30", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績301", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績30", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績311", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績312", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績6", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績61", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績6", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績7", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績71", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績7", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績8", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績81", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績8", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績9", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績91", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績9", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績合計", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_実績合計1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "実績合計", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'DataView4
        '
        Me.DataView4.Table = Me.dsUserResult.利用者実績
        '
        'dsHelperPlan
        '
        Me.dsHelperPlan.DataSetName = "dsHelperPlan"
        Me.dsHelperPlan.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.DeleteCommand = Me.OleDbCommand5
        Me.odaHelperPlan.InsertCommand = Me.OleDbCommand6
        Me.odaHelperPlan.SelectCommand = Me.OleDbCommand7
        Me.odaHelperPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員予定", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("年", "年"), New System.Data.Common.DataColumnMapping("月", "月"), New System.Data.Common.DataColumnMapping("利用者番号", "利用者番号"), New System.Data.Common.DataColumnMapping("番号", "番号"), New System.Data.Common.DataColumnMapping("日", "日"), New System.Data.Common.DataColumnMapping("種類", "種類"), New System.Data.Common.DataColumnMapping("項目", "項目"), New System.Data.Common.DataColumnMapping("ヘルパー員番号", "ヘルパー員番号"), New System.Data.Common.DataColumnMapping("開始時間", "開始時間"), New System.Data.Common.DataColumnMapping("終了時間", "終了時間"), New System.Data.Common.DataColumnMapping("予定", "予定"), New System.Data.Common.DataColumnMapping("交通費", "交通費"), New System.Data.Common.DataColumnMapping("休日費", "休日費"), New System.Data.Common.DataColumnMapping("介護種類", "介護種類")})})
        Me.odaHelperPlan.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "DELETE FROM [ヘルパー員予定] WHERE (ID = ?) AND ([ヘルパー員番号] = ? OR ? IS NULL AND [ヘルパー員番号] IS NULL) AND (予定 = ? OR ? IS NULL AND 予定 IS NULL) AND (交通費 = ? OR ? IS NULL AND 交通費 IS NULL) AND (介護種類 = ? OR ? IS NULL AND 介護種類 IS NULL) AND (休日費 = ? OR ? IS NULL AND 休日費 IS NULL) AND (利用者番号 = ? OR ? IS NULL AND 利用者番号 IS NULL) " & _
            "AND (年 = ? OR ? IS NULL AND 年 IS NULL) AND (日 = ? OR ? IS NULL AND 日 IS NULL) AND (月 = ? OR ? IS NULL AND 月 IS NULL) AND (番号 = ? OR ? IS NULL AND 番号 IS NULL) AND (種類 = ? OR ? IS NULL AND 種類 IS NULL) AND (終了時間 = ? OR ? IS NULL AND 終了時間 IS NULL) AND (開始時間 = ? OR ? IS NULL AND 開始時間 IS NULL) AND (項目 = ? OR ? IS NULL AND 項目 IS NULL)"
        Me.OleDbCommand5.Connection = Me.ocnHelperPlan
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "ヘルパー員番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "ヘルパー員番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "予定", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "予定", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_交通費", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "交通費", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_交通費1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "交通費", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_介護種類", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "介護種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_介護種類1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "介護種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_休日費", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "休日費", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_休日費1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "休日費", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "年", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_日", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_日1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_種類", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, (CType(0, Byte)), (CType(0, Byte)), "種類", System.Data.DataRowVersion.Original, Nothing))
    End Sub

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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Combo101 As GrapeCity.Win.Input.Combo
    Friend WithEvents Number102 As GrapeCity.Win.Input.Number
    Friend WithEvents Number103 As GrapeCity.Win.Input.Number
    Friend WithEvents GroupBox104 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents odaUserResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnUserResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents DataView6 As System.Data.DataView
    Friend WithEvents DataView7 As System.Data.DataView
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint09))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Combo101 = New GrapeCity.Win.Input.Combo()
        Me.Number102 = New GrapeCity.Win.Input.Number()
        Me.Number103 = New GrapeCity.Win.Input.Number()
        Me.GroupBox104 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.odaUserResult = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnUserResult = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.dsUser = New DraneVo.dsUser()
        Me.dsUserEntry = New DraneVo.dsUserEntry()
        Me.dsUserPlan = New DraneVo.dsUserPlan()
        Me.dsHelper = New DraneVo.dsHelper()
        Me.dsUserResult = New DraneVo.dsUserResult()
        Me.dsHelperPlan = New DraneVo.dsHelperPlan()
        Me.dsHelperResult = New DraneVo.dsHelperResult()
        Me.dsAllowance = New DraneVo.dsAllowance()
        Me.DataView1 = New System.Data.DataView()
        Me.DataView2 = New System.Data.DataView()
        Me.DataView3 = New System.Data.DataView()
        Me.DataView4 = New System.Data.DataView()
        Me.DataView5 = New System.Data.DataView()
        Me.DataView6 = New System.Data.DataView()
        Me.DataView7 = New System.Data.DataView()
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
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Combo101)
        Me.Panel1.Controls.Add(Me.Number102)
        Me.Panel1.Controls.Add(Me.Number103)
        Me.Panel1.Controls.Add(Me.GroupBox104)
        Me.Panel1.Location = New System.Drawing.Point(24, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 232)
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
        'GroupBox104
        '
        Me.GroupBox104.Location = New System.Drawing.Point(24, 144)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox104.TabIndex = 104
        Me.GroupBox104.TabStop = False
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
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(962, 24)
        Me.ProgressBar1.Visible = False
        '
        'odaUserResult
        '
        Me.odaUserResult.DeleteCommand = Me.OleDbDeleteCommand3
        Me.odaUserResult.InsertCommand = Me.OleDbInsertCommand3
        Me.odaUserResult.SelectCommand = Me.OleDbSelectCommand3
        Me.odaUserResult.UpdateCommand = Me.OleDbUpdateCommand3
        Me.ocnUserResult.ConnectionString = DBCONNECT
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
        '
        'プレビュー部分は隠しておく
        '
        Me.ToolBar1.Visible = False
        Me.Button1.Visible = False
        Me.Label11.Visible = False
        Me.TextBox1.Visible = False
        Me.PrintPreviewControl1.Visible = False
        InitializeComponentPart5()
        InitializeComponentPart7()
    End Sub

End Class
