Option Strict Off
Option Explicit On
Partial Public Class Entry03
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_発生日付1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発生日付", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_終了年月", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "終了年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_終了年月1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "終了年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先１", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先１1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先２", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先２1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話１", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話１1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話２", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話２1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_被保険者番号", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "被保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_被保険者番号1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "被保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護状態", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護状態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護状態1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護状態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_負担者番号", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "負担者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_負担者番号1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "負担者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "郵便番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_郵便番号1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "郵便番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_開始年月", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "開始年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_開始年月1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "開始年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "電話番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_電話番号1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "電話番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_領収書発行", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "領収書発行", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_領収書発行1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "領収書発行", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO 利用者(利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, 緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号," &
    " 保険者名, 被保険者番号, 支給限度基準, 開始年月, 終了年月, 要介護状態, [サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," &
    " ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.ocnUser
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_漢字", System.Data.OleDb.OleDbType.VarWChar, 20, "利用者名・漢字"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_カナ", System.Data.OleDb.OleDbType.VarWChar, 40, "利用者名・カナ"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話１", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話１"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先１", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先１"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話２", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話２"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先２", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先２"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("性別", System.Data.OleDb.OleDbType.SmallInt, 0, "性別"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, "生年月日"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険種類", System.Data.OleDb.OleDbType.SmallInt, 0, "保険種類"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("本人負担率", System.Data.OleDb.OleDbType.SmallInt, 0, "本人負担率"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者番号", System.Data.OleDb.OleDbType.VarWChar, 6, "保険者番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者名", System.Data.OleDb.OleDbType.VarWChar, 16, "保険者名"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("被保険者番号", System.Data.OleDb.OleDbType.VarWChar, 10, "被保険者番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("支給限度基準", System.Data.OleDb.OleDbType.Integer, 0, "支給限度基準"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始年月", System.Data.OleDb.OleDbType.VarWChar, 7, "開始年月"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了年月", System.Data.OleDb.OleDbType.VarWChar, 7, "終了年月"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("要介護状態", System.Data.OleDb.OleDbType.SmallInt, 0, "要介護状態"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス状況", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス状況"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("発生日付", System.Data.OleDb.OleDbType.VarWChar, 10, "発生日付"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("負担者番号", System.Data.OleDb.OleDbType.VarWChar, 8, "負担者番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("受給者番号", System.Data.OleDb.OleDbType.VarWChar, 7, "受給者番号"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活保護介護券", System.Data.OleDb.OleDbType.VarWChar, 4, "生活保護介護券"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("領収書発行", System.Data.OleDb.OleDbType.SmallInt, 0, "領収書発行"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, 緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号, 保険者名, 被保険者番" &
    "号, 支給限度基準, 開始年月, 終了年月, 要介護状態, [サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行 FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand3.Connection = Me.ocnUser
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE 利用者 SET 利用者番号 = ?, [利用者名・漢字] = ?, [利用者名・カナ] = ?, 郵便番号 = ?, 住所１ = ?, 住所２ = ?, 電話番号 = ?, 緊急電話１ = ?, 緊急電話先１ = ?, 緊急電話２ = ?, 緊急電話先２ = ?, 性別 " &
    "= ?, 生年月日 = ?, 保険種類 = ?, 本人負担率 = ?, 保険者番号 = ?, 保険者名 = ?, 被保険者番号 = ?, 支給限度基準 = ?, 開始年月 = ?, 終了年月 = ?, 要介護状態 = ?, [サービス状況] = ?, 発生日付 = ?, 負担者番号 = " &
    "?, 受給者番号 = ?, 生活保護介護券 = ?, 領収書発行 = ? WHERE (利用者番号 = ?) AND ([サービス状況] = ? OR ? IS NULL AND [サービス状況] IS NULL) AND (住所１ = ? OR ? IS NULL AND 住所１ IS NULL) AND (住所２ = ? OR ? IS" &
    " NULL AND 住所２ IS NULL) AND (保険種類 = ? OR ? IS NULL AND 保険種類 IS NULL) AND (保険者名 = ? OR ? IS NULL AND 保険者名 IS NULL) AND (保険者番号 = ? OR ? IS NULL AND 保険者番号 IS NULL) AND ([利用者名・カナ] =" &
    " ? OR ? IS NULL AND [利用者名・カナ] IS NULL) AND ([利用者名・漢字] = ? OR ? IS NULL AND [利用者名・漢字] IS NULL) AND (受給者番号 = ? OR ? IS NULL AND 受給者番号 IS NULL) AND (性別 = ? OR ? IS NULL AND 性別 IS NU" &
    "LL) AND (支給限度基準 = ? OR ? IS NULL AND 支給限度基準 IS NULL) AND (本人負担率 = ? OR ? IS NULL AND 本人負担率 IS NULL) AND (生年月日 = ? OR ? IS NULL AND 生年月日 IS NULL) AND (生活保護介護券 = ? OR ? IS NUL" &
    "L AND 生活保護介護券 IS NULL) AND (発生日付 = ? OR ? IS NULL AND 発生日付 IS NULL) AND (終了年月 = ? OR ? IS NULL AND 終了年月 IS NULL) AND (緊急電話先１ = ? OR ? IS NULL AND 緊急電話先１ IS NULL) AND (緊急" &
    "電話先２ = ? OR ? IS NULL AND 緊急電話先２ IS NULL) AND (緊急電話１ = ? OR ? IS NULL AND 緊急電話１ IS NULL) AND (緊急電話２ = ? OR ? IS NULL AND 緊急電話２ IS NULL) AND (被保険者番号 = ? OR ? IS NULL AND 被保険" &
    "者番号 IS NULL) AND (要介護状態 = ? OR ? IS NULL AND 要介護状態 IS NULL) AND (負担者番号 = ? OR ? IS NULL AND 負担者番号 IS NULL) AND (郵便番号 = ? OR ? IS NULL AND 郵便番号 IS NULL) AND (開始年月 = ? OR ?" &
    " IS NULL AND 開始年月 IS NULL) AND (電話番号 = ? OR ? IS NULL AND 電話番号 IS NULL) AND (領収書発行 = ? OR ? IS NULL AND 領収書発行 IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.ocnUser
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_漢字", System.Data.OleDb.OleDbType.VarWChar, 20, "利用者名・漢字"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_カナ", System.Data.OleDb.OleDbType.VarWChar, 40, "利用者名・カナ"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話１", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話１"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先１", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先１"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話２", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話２"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先２", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先２"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("性別", System.Data.OleDb.OleDbType.SmallInt, 0, "性別"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, "生年月日"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険種類", System.Data.OleDb.OleDbType.SmallInt, 0, "保険種類"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("本人負担率", System.Data.OleDb.OleDbType.SmallInt, 0, "本人負担率"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者番号", System.Data.OleDb.OleDbType.VarWChar, 6, "保険者番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者名", System.Data.OleDb.OleDbType.VarWChar, 16, "保険者名"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("被保険者番号", System.Data.OleDb.OleDbType.VarWChar, 10, "被保険者番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("支給限度基準", System.Data.OleDb.OleDbType.Integer, 0, "支給限度基準"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始年月", System.Data.OleDb.OleDbType.VarWChar, 7, "開始年月"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了年月", System.Data.OleDb.OleDbType.VarWChar, 7, "終了年月"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("要介護状態", System.Data.OleDb.OleDbType.SmallInt, 0, "要介護状態"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス状況", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス状況"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("発生日付", System.Data.OleDb.OleDbType.VarWChar, 10, "発生日付"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("負担者番号", System.Data.OleDb.OleDbType.VarWChar, 8, "負担者番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("受給者番号", System.Data.OleDb.OleDbType.VarWChar, 7, "受給者番号"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活保護介護券", System.Data.OleDb.OleDbType.VarWChar, 4, "生活保護介護券"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("領収書発行", System.Data.OleDb.OleDbType.SmallInt, 0, "領収書発行"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス状況", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス状況", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス状況1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス状況", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険種類", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険種類1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者名", System.Data.OleDb.OleDbType.VarWChar, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者名1", System.Data.OleDb.OleDbType.VarWChar, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者番号", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者番号1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者名_カナ", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者名・カナ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者名_カナ1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者名・カナ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者名_漢字", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者名・漢字", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者名_漢字1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者名・漢字", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_受給者番号", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "受給者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_受給者番号1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "受給者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_性別", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "性別", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_性別1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "性別", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_支給限度基準", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "支給限度基準", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_支給限度基準1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "支給限度基準", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_本人負担率", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "本人負担率", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_本人負担率1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "本人負担率", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生年月日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生年月日1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生年月日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活保護介護券", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活保護介護券", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活保護介護券1", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活保護介護券", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_発生日付", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発生日付", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_発生日付1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "発生日付", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_終了年月", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "終了年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_終了年月1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "終了年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先１", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先１1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先２", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話先２1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話先２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話１", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話１1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話２", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話２1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_被保険者番号", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "被保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_被保険者番号1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "被保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護状態", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護状態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_要介護状態1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "要介護状態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_負担者番号", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "負担者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_負担者番号1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "負担者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "郵便番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_郵便番号1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "郵便番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_開始年月", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "開始年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_開始年月1", System.Data.OleDb.OleDbType.VarWChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "開始年月", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "電話番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_電話番号1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "電話番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_領収書発行", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "領収書発行", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_領収書発行1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "領収書発行", System.Data.DataRowVersion.Original, Nothing))
        '
        'Number101
        '
        Me.Number101.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, True, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.Number101.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number101.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number101.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Location = New System.Drawing.Point(80, 64)
        Me.Number101.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number101.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number101.Name = "Number101"
        Me.Number101.Size = New System.Drawing.Size(48, 23)
        Me.Number101.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Near, True, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.Number101.TabIndex = 101
        Me.Number101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.Number101.Value = Nothing
        '
        'Number202
        '
        Me.Number202.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number202.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, True, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.Number202.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number202.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number202.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number202.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number202.Location = New System.Drawing.Point(536, 24)
        Me.Number202.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number202.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number202.Name = "Number202"
        Me.Number202.Size = New System.Drawing.Size(48, 23)
        Me.Number202.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Near, True, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.Number202.TabIndex = 22
        Me.Number202.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number202.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.Number202.Value = Nothing
        '
        'odaHelper
        '
        Me.odaHelper.DeleteCommand = Me.OleDbDeleteCommand5
        Me.odaHelper.InsertCommand = Me.OleDbInsertCommand5
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand5
        Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ヘルパー員番号", "ヘルパー員番号"), New System.Data.Common.DataColumnMapping("ヘルパー員漢字", "ヘルパー員漢字"), New System.Data.Common.DataColumnMapping("ヘルパー員カナ名", "ヘルパー員カナ名"), New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("住所１", "住所１"), New System.Data.Common.DataColumnMapping("住所２", "住所２"), New System.Data.Common.DataColumnMapping("電話番号", "電話番号"), New System.Data.Common.DataColumnMapping("緊急電話", "緊急電話"), New System.Data.Common.DataColumnMapping("性別", "性別"), New System.Data.Common.DataColumnMapping("生年月日", "生年月日"), New System.Data.Common.DataColumnMapping("入社日", "入社日"), New System.Data.Common.DataColumnMapping("ヘルパー級", "ヘルパー級"), New System.Data.Common.DataColumnMapping("職種コード", "職種コード"), New System.Data.Common.DataColumnMapping("勤務形態", "勤務形態"), New System.Data.Common.DataColumnMapping("予防・通常", "予防・通常"), New System.Data.Common.DataColumnMapping("予防・夜間", "予防・夜間"), New System.Data.Common.DataColumnMapping("予防・深夜", "予防・深夜"), New System.Data.Common.DataColumnMapping("生活援助・通常", "生活援助・通常"), New System.Data.Common.DataColumnMapping("生活援助・夜間", "生活援助・夜間"), New System.Data.Common.DataColumnMapping("生活援助・深夜", "生活援助・深夜"), New System.Data.Common.DataColumnMapping("身体生活生活・通常", "身体生活生活・通常"), New System.Data.Common.DataColumnMapping("身体生活生活・夜間", "身体生活生活・夜間"), New System.Data.Common.DataColumnMapping("身体生活生活・深夜", "身体生活生活・深夜"), New System.Data.Common.DataColumnMapping("身体生活同等・通常", "身体生活同等・通常"), New System.Data.Common.DataColumnMapping("身体生活同等・夜間", "身体生活同等・夜間"), New System.Data.Common.DataColumnMapping("身体生活同等・深夜", "身体生活同等・深夜"), New System.Data.Common.DataColumnMapping("身体生活身体・通常", "身体生活身体・通常"), New System.Data.Common.DataColumnMapping("身体生活身体・夜間", "身体生活身体・夜間"), New System.Data.Common.DataColumnMapping("身体生活身体・深夜", "身体生活身体・深夜"), New System.Data.Common.DataColumnMapping("身体介護・通常", "身体介護・通常"), New System.Data.Common.DataColumnMapping("身体介護・夜間", "身体介護・夜間"), New System.Data.Common.DataColumnMapping("身体介護・深夜", "身体介護・深夜"), New System.Data.Common.DataColumnMapping("メールアドレス", "メールアドレス")})})
        Me.odaHelper.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM [ヘルパー] WHERE ([ヘルパー員番号] = ?) AND ([ヘルパー員カナ名] = ? OR ? IS NULL AND [ヘルパー員カナ名] IS NULL) AND ([ヘルパー員漢字] = ? OR ? IS NULL AND [ヘルパー員漢字] IS NUL" &
    "L) AND ([ヘルパー級] = ? OR ? IS NULL AND [ヘルパー級] IS NULL) AND ([メールアドレス] = ? OR ? IS NULL AND [メールアドレス] IS NULL) AND ([予防・夜間] = ? OR ? IS NULL AND [予防・夜間] IS NULL) AND ([予防・深夜] " &
    "= ? OR ? IS NULL AND [予防・深夜] IS NULL) AND ([予防・通常] = ? OR ? IS NULL AND [予防・通常] IS NULL) AND (住所１ = ? OR ? IS NULL AND 住所１ IS NULL) AND (住所２ = ? OR ? IS NULL AND 住所２ IS NULL) AND (入社日 " &
    "= ? OR ? IS NULL AND 入社日 IS NULL) AND (勤務形態 = ? OR ? IS NULL AND 勤務形態 IS NULL) AND (性別 = ? OR ? IS NULL AND 性別 IS NULL) AND (生年月日 = ? OR ? IS NULL AND 生年月日 IS NULL) AND ([生活援助・夜間" &
    "] = ? OR ? IS NULL AND [生活援助・夜間] IS NULL) AND ([生活援助・深夜] = ? OR ? IS NULL AND [生活援助・深夜] IS NULL) AND ([生活援助・通常] = ? OR ? IS NULL AND [生活援助・通常] IS NULL) AND (緊急電話 = ? OR" &
    " ? IS NULL AND 緊急電話 IS NULL) AND ([職種コード] = ? OR ? IS NULL AND [職種コード] IS NULL) AND ([身体介護・夜間] = ? OR ? IS NULL AND [身体介護・夜間] IS NULL) AND ([身体介護・深夜] = ? OR ? IS NULL AND [身体介" &
    "護・深夜] IS NULL) AND ([身体介護・通常] = ? OR ? IS NULL AND [身体介護・通常] IS NULL) AND ([身体生活同等・夜間] = ? OR ? IS NULL AND [身体生活同等・夜間] IS NULL) AND ([身体生活同等・深夜] = ? OR ? IS NULL AND [身" &
    "体生活同等・深夜] IS NULL) AND ([身体生活同等・通常] = ? OR ? IS NULL AND [身体生活同等・通常] IS NULL) AND ([身体生活生活・夜間] = ? OR ? IS NULL AND [身体生活生活・夜間] IS NULL) AND ([身体生活生活・深夜" &
    "] = ? OR ? IS NULL AND [身体生活生活・深夜] IS NULL) AND ([身体生活生活・通常] = ? OR ? IS NULL AND [身体生活生活・通常] IS NULL) AND ([身体生活身体・夜間] = ? OR ? IS NULL AND [身体生活身体・夜間] IS NULL) AND (" &
    "[身体生活身体・深夜] = ? OR ? IS NULL AND [身体生活身体・深夜] IS NULL) AND ([身体生活身体・通常] = ? OR ? IS NULL AND [身体生活身体・通常] IS NULL) AND (郵便番号 = ? OR ? IS NULL AND 郵便番号 IS NULL) AND (電" &
    "話番号 = ? OR ? IS NULL AND 電話番号 IS NULL)"
        Me.OleDbDeleteCommand5.Connection = Me.ocnHelper
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員カナ名", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員カナ名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員カナ名1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員カナ名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員漢字", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員漢字", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員漢字1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員漢字", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー級", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー級", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー級1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー級", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 32, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "メールアドレス", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_メールアドレス1", System.Data.OleDb.OleDbType.VarWChar, 32, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "メールアドレス", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_夜間", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_夜間1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_深夜", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_深夜1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_通常", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_通常1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_入社日", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "入社日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_入社日1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "入社日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_勤務形態", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "勤務形態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_勤務形態1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "勤務形態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_性別", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "性別", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_性別1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "性別", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生年月日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生年月日1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生年月日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_夜間", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_夜間1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_深夜", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_深夜1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_通常", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_通常1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_職種コード", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "職種コード", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_職種コード1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "職種コード", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体介護_夜間", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体介護・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体介護_夜間1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体介護・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体介護_深夜", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体介護・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体介護_深夜1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体介護・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体介護_通常", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体介護・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体介護_通常1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体介護・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体生活同等_夜間", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体生活同等・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体生活同等_夜間1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体生活同等・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体生活同等_深夜", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体生活同等・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体生活同等_深夜1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体生活同等・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体生活同等_通常", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体生活同等・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_身体生活同等_通常1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "身体生活同等・通常", System.Data.DataRowVersion.Original, Nothing))

    End Sub
#End Region

End Class
