' Runs a license key entry dialog. On load it reads any stored key through the mmagicF calls. If
' mfCheckKey accepts that key, the form shows it read-only and sets the shared RunMode to 1;
' otherwise RunMode is 0. Confirming an accepted typed key stores it, sets RunMode to 1 and closes
' the form. Leaving any other way runs QuitSub, which in RunMode 0 asks CheckDays for a day count
' and sets RunMode to -1 when the count falls outside 0 to 60.
Option Strict Off
Option Explicit On

Public Class Mainte114

    ''' <summary>
    ''' Once True, QuitSub returns at once, so a later Closed event does not repeat the day check or
    ''' the disposal.
    ''' </summary>
    Private QuitFlag As Boolean

    Private Sub Mainte114_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form stays hidden while its fields and stored key are set up, so the user never sees
        ' it half filled.
        Me.Visible = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Enter moves focus to the next field, so the five key parts can be typed in sequence
        ' without the mouse.
        Edit101.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.FocusNext)
        Edit102.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.FocusNext)
        Edit103.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.FocusNext)
        Edit104.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.FocusNext)
        Edit105.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.FocusNext)

        Me.Text = "ライセンスキー入力"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)

        LabelMsg.Text = "ライセンスキーを入力して確定ボタンを押して下さい。"
        Edit101.Text = ""
        Edit102.Text = ""
        Edit103.Text = ""
        Edit104.Text = ""
        Edit105.Text = ""

        ToolTip1.SetToolTip(Me.Button101, "ライセンスキーを確定して前の画面に戻る")
        ToolTip1.SetToolTip(Me.Button102, "入力を中止して前の画面に戻る")
        ToolTip1.SetToolTip(Me.Button103, "ヘルプ画面の表示")

        SetLisenceKey()
        QuitFlag = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Me.Visible = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click

        InputLisenceKey()

    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click

        QuitSub()
        ' Set only after QuitSub has already run the day check and disposed the form.
        QuitFlag = True

    End Sub


    Private Sub Mainte114_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        QuitSub()

    End Sub

    Private Sub QuitSub()

        Dim DayCount As Integer

        If QuitFlag Then
            Exit Sub
        End If
        ' The day check runs only when no valid key is known; in RunMode 1 the form is simply
        ' disposed.
        If RunMode = 0 Then
            DayCount = CheckDays()
            ' For example, a count of 61 or -1 sets RunMode to -1, while 30 leaves it at 0.
            If DayCount < 0 Or DayCount > 60 Then
                RunMode = -1
            End If
        End If
        Me.Dispose()
    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click

        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Mainte114.html")

    End Sub

    Private Sub SetLisenceKey()

        Dim LKey As String
        Dim mfi As mmagicF.MF_INITIAL

        mfi.nVersion = &H10000000
        mmagicF.mfInitial(mfi)

        Dim RetCode As Integer
        Dim flag As Integer
        Dim Path As String
        Dim KeyName As String

        flag = -1
        Path = "Software\DraneVo"
        KeyName = "LisenceKey"

        ' Pre-sizing the buffer gives mfReadCode 24 characters to fill with the stored key.
        LKey = New String(vbNullChar, 24)

        RetCode = mmagicF.mfReadCode(3, Path, KeyName, 0, 0, LKey, ID, SubID)
        ' A return of 8 from the read leaves RunMode at 0 and skips the key check, so the fields
        ' stay editable.
        If RetCode = 8 Then
            RunMode = 0
            Exit Sub
        Else
            RetCode = CInt(mmagicF.mfCheckKey(0, ID, SubID, LKey))
            If RetCode = -1 Then
                LabelMsg.Text = "ライセンスキーは入力済みです。"
                Edit101.ReadOnly = True
                Edit102.ReadOnly = True
                Edit103.ReadOnly = True
                Edit104.ReadOnly = True
                Edit105.ReadOnly = True

                ' The stored key is split for display: characters 5 to 9, 10 to 14, 15 to 19 and
                ' 20 to 24 go to Edit101 through Edit104, and the first 4 characters go to
                ' Edit105.
                Edit101.Text = Mid(LKey, 5, 5)
                Edit102.Text = Mid(LKey, 10, 5)
                Edit103.Text = Mid(LKey, 15, 5)
                Edit104.Text = Mid(LKey, 20, 5)
                Edit105.Text = Strings.Left(LKey, 4)
                RunMode = 1
            Else
                RunMode = 0
            End If
        End If
    End Sub

    Private Function InputLisenceKey() As Integer

        Dim RetCode As Integer
        Dim LKey As String
        Dim flag As Integer
        Dim Path As String
        Dim KeyName As String

        Dim mfi As mmagicF.MF_INITIAL

        mfi.nVersion = &H10000000
        mmagicF.mfInitial(mfi)

        flag = -1
        Path = "Software\DraneVo"
        KeyName = "LisenceKey"

        LKey = New String(vbNullChar, 24)

        ' In RunMode 1 the fields are read-only and nothing happens, so the function returns its
        ' default of 0.
        If RunMode = 0 Then
            ' The key to be checked is built by joining the fields in order Edit101 through
            ' Edit105.
            LKey = Edit101.Text & Edit102.Text & Edit103.Text & Edit104.Text & Edit105.Text

            RetCode = CInt(mmagicF.mfCheckKey(0, ID, SubID, LKey))
            If RetCode = -1 Then
                RunMode = 1
                Path = "Software\DraneVo"
                KeyName = "LisenceKey"
                Call mmagicF.mfWriteCode(3, Path, KeyName, 0, LKey, ID, SubID)
                InputLisenceKey = -1
                ' Closing raises Closed, and QuitSub then only disposes the form because RunMode
                ' is now 1.
                Me.Close()
            Else
                LabelMsg.Text = "正規のライセンスキーを入力して下さい。"
                InputLisenceKey = 0
            End If
        End If

    End Function

    Private Function CheckDays() As Integer

        Dim RetCode As Integer

        Dim Buffer(15) As Byte
        Dim Buffer2(15) As Byte
        Dim flag As Integer
        Dim Size As Integer
        Dim mfi As mmagicF.MF_INITIAL
        Dim BackCheckDays As Integer

        flag = 3
        Size = 16
        mfi.nVersion = &H10000000
        mmagicF.mfInitial(mfi)

        ' Both values are read into 16-byte buffers, but only the second read's return code
        ' decides the branch below.
        RetCode = mmagicF.mfOperateRegData(2, 3, "Software\GS301\DayCnt", "Time1", flag, Buffer, Size)
        RetCode = mmagicF.mfOperateRegData(2, 3, "Software\GS301\DayCnt", "Time2", flag, Buffer2, Size)

        ' On this branch the result of mfCheckDays is discarded: both buffers are written back
        ' with operation 1 and the function returns 0.
        If RetCode = -1 Then
            BackCheckDays = mmagicF.mfCheckDays(1, Buffer, Buffer2, ID, SubID)

            RetCode = mmagicF.mfOperateRegData(1, 3, "Software\GS301\DayCnt", "Time1", flag, Buffer, Size)
            RetCode = mmagicF.mfOperateRegData(1, 3, "Software\GS301\DayCnt", "Time2", flag, Buffer2, Size)
            BackCheckDays = 0
        Else
            ' Otherwise the day count comes from mfCheckDays in mode 2, and QuitSub compares it
            ' against the 0 to 60 range.
            BackCheckDays = mmagicF.mfCheckDays(2, Buffer, Buffer2, ID, SubID)
        End If
        CheckDays = BackCheckDays

    End Function

End Class
