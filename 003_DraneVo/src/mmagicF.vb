''' <summary>
''' Declares the data layouts, flag and size constants, and Declare imports for one native DLL whose
''' routines take license IDs and sub-ID arrays, product keys, registry keys and names, byte buffers
''' and SYSTEMTIME records. The constants are the integer codes passed as the Functions, Key, Figure
''' and Type arguments and the lengths of the buffers handed over. Declare without an Ansi or
''' Unicode modifier passes String parameters as ANSI text, and the Byte() and Integer() arrays are
''' passed as pointers to their first elements, so the native side works on the caller's array
''' memory.
''' </summary>
Module mmagicF

    'マジック初期化構造体
    Structure MF_INITIAL
        ''' <summary>
        ''' The only field; its value is meant to be one of the MF_VERSION_ constants, and passing
        ''' the structure ByRef gives the native side a pointer to it.
        ''' </summary>
        Dim nVersion As Integer

    End Structure

    '日付用構造体
    Structure SYSTEMTIME
        ''' <summary>
        ''' Eight 16-bit fields in sequential order, 16 bytes in all, matching the Win32 SYSTEMTIME
        ''' layout that the create-time and write-time routines receive by reference.
        ''' </summary>
        Dim wYear As Short
        Dim wMonth As Short
        Dim wDayOfWeek As Short
        Dim wDay As Short
        Dim wHour As Short
        Dim wMinute As Short
        Dim wSecond As Short
        Dim wMilliseconds As Short
    End Structure

    '***マジック初期化関連 *******************************************************************
    Public Const MF_VERSION_13 = &H0    'マジック13初期化用
    Public Const MF_VERSION_14 = &H10000000 'マジック14初期化用

    Public Const MF_SUCCESS = &H0   '成功コード
    ''' <summary>
    ''' In VB a hex literal that fits in 32 bits is an Integer, so &amp;HFFFFFFFF is -1.
    ''' </summary>
    Public Const MF_FAILURE = &HFFFFFFFF    '失敗コード

    Public Const MF_24 = &H0    '24桁キー用
    Public Const MF_32 = &H1    '32桁キー用

    Public Const MF_OK = &H1    'OKボタンが押された
    Public Const MF_CANCEL = &H2    'Cancelボタンが押された

    Public Const MF_ID_BUFF24 = &H18    '24桁キーのバッファはLongバッファ6個(byte24文字)
    Public Const MF_ID_BUFF32 = &H20    '32桁キーのバッファはLongバッファ8個(byte32文字)

    'レジストリ関連
    Public Const MF_ROOT = &H1  'ルートキー用
    Public Const MF_CURRENT_CONFIG = &H2    'カレントコンフィグ用
    Public Const MF_CURRENT_USER = &H3  'カレントユーザー用
    Public Const MF_LOCAL_MACHINE = &H4 'ローカルマシン用
    Public Const MF_USER = &H5  'ユーザー用
    Public Const MF_NOTHING_REG_KEY = &H8   '指定しているキーが存在しない場合
    Public Const MF_SIZE_ERR = -2       '読込用バッファが足りない場合

    Public Const MF_REG_WRITE = &H1 'レジストリ書込み用
    Public Const MF_REG_READ = &H2  'レジストリ読込み用
    ''' <summary>
    ''' Has the same value, &amp;H2, as MF_REG_READ, so a routine receiving 2 cannot tell the two
    ''' apart.
    ''' </summary>
    Public Const MF_REG_READ_SIZE = &H2 'レジストリバイナリーの読込み用バッファ関連
    Public Const MF_REG_TYPE_SZ = &H1   'レジストリテキスト値
    Public Const MF_REG_TYPE_BINARY = &H3   'レジストリバイナリー値

    '残日数関連
    Public Const MF_GET_DAYS = &H1
    Public Const MF_CHECK_DAYS = &H2
    Public Const MF_DAYS_SIZE = 15      '残日数書込み・読込み用バッファのサイズ(byte15文字)

    '環境パス関連
    Public Const MF_WINDOWS_PATH = &H1
    Public Const MF_SYSTEM_PATH = &H2
    Public Const MF_MAX_PATH = 259      '環境パス関連用バッファのサイズ(byte259文字)

    '時間関連
    Public Const MF_SET_TIME = &H1
    ''' <summary>
    ''' MF_SET_TIME and MF_GET_TIME reuse the codes 1 and 2 that the registry and day-count groups
    ''' also use, so a code has meaning only together with the routine it is passed to.
    ''' </summary>
    Public Const MF_GET_TIME = &H2

    'マジックの初期化
    Public Declare Function mfInitial Lib "mmagic1F.dll" Alias "mfInitial" (ByRef pInitial As mmagicF.MF_INITIAL) As IntPtr

    '残日数取得
    Public Declare Function mfCheckDays Lib "mmagic1F.dll" (ByVal Functions As Integer, ByVal Time1 As Byte(), ByVal Time2 As Byte(), ByVal ID As Integer, ByVal SubID() As Integer) As Integer

    'キーのチェック
    Public Declare Function mfCheckKey Lib "mmagic1F.dll" (ByVal Figure As Integer, ByVal ID As Integer, ByVal SubID() As Integer, ByVal ProductKey As String) As Boolean

    'レジストリ書込み
    Public Declare Function mfOperateRegData Lib "mmagic1F.dll" (ByVal Functions As Integer, ByVal Key As Integer, ByVal SubKey As String, ByVal Name As String, ByVal Type As Integer, ByVal Data() As Byte, ByRef Size As Integer) As Integer

    '認証ボックス
    Public Declare Function mfShowInputBox Lib "mmagic1F.dll" (ByVal Title As String, ByVal Msg As String, ByVal Figure As Integer, ByVal ProductKey As String) As Integer

    'コードの書込み
    Public Declare Function mfWriteCode Lib "mmagic1F.dll" (ByVal Key As Integer, ByVal SubKey As String, ByVal Name As String, ByVal Reserved As Integer, ByVal ProductKey As String, ByVal ID As Integer, ByVal SubID() As Integer) As Integer

    'コードを読み出す
    Public Declare Function mfReadCode Lib "mmagic1F.dll" (ByVal Key As Integer, ByVal SubKey As String, ByVal Name As String, ByVal Reserved As Integer, ByVal Figure As Integer, ByVal ProductKey As String, ByVal ID As Integer, ByVal SubID() As Integer) As Integer

    '長いファイル名の取得
    Public Declare Function mfGetLongFileName Lib "mmagic1F.dll" (ByVal lpszShortPath As String, ByVal lpszLongPath As String, ByRef pBuffer As Integer) As Integer

    'ログインしているユーザー名の取得
    Public Declare Function mfGetLoginName Lib "mmagic1F.dll" (ByVal szLoginName As String) As Integer

    '短いファイル名の取得
    Public Declare Function mfGetShortFileName Lib "mmagic1F.dll" (ByVal lpszLongPath As String, ByVal lpszShortPath As String, ByRef pBuffer As Integer) As Integer

    'Tempファイルの取得
    Public Declare Function mfGetTempFileName Lib "mmagic1F.dll" (ByVal lpszFileName As String) As Integer

    'システムパスの取得
    Public Declare Function mfGetWindowsPath Lib "mmagic1F.dll" (ByVal nFunction As Integer, ByVal lpszPath As String) As Integer

    'ファイル作成時間の操作
    Public Declare Function mfOperateCreateTime Lib "mmagic1F.dll" (ByVal Functions As Integer, ByVal FileName As String, ByRef CreateTime As SYSTEMTIME) As Integer

    'ファイル更新時間の操作
    Public Declare Function mfOperateWriteTime Lib "mmagic1F.dll" (ByVal Functions As Integer, ByVal FileName As String, ByRef WriteTime As SYSTEMTIME) As Integer


End Module
