''' <summary>
''' Runs MailXfer against a small SMTP listener on loopback port 25 and checks the day's visit list,
''' the mails sent and the failure messages. The constructor seeds three helpers, two clients and
''' visits for today through the shared settings and SQL. MailListener records each DATA block after
''' its recipient and answers 550 for addresses in Refused. Rows flattens the sheet into comparable
''' strings, and Body rebuilds the expected mail text from the same header, footer and date.
''' </summary>
Public Class MailXferTests
    Inherits ProgramTest

    ''' <summary>
    ''' A mail server on loopback port 25, where SmtpMail sends: it keeps each mail as its
    ''' recipient and text, and refuses the recipients in Refused.
    ''' </summary>
    Private Class MailListener
        Implements IDisposable

        ''' <summary>
        ''' Each entry is the recipient and a line feed, then the DATA lines, each ended by a line
        ''' feed.
        ''' </summary>
        Public ReadOnly Mails As New List(Of String)
        Public ReadOnly Refused As New List(Of String)
        Private ReadOnly Listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 25)

        Public Sub New()
            Listener.Start()
            ' A background thread cannot keep the test process alive after the tests end.
            Dim t As New System.Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub Serve()
            Do
                Dim c As System.Net.Sockets.TcpClient
                Try
                    ' Dispose stops the listener, which makes AcceptTcpClient throw and ends the
                    ' loop.
                    c = Listener.AcceptTcpClient()
                Catch ex As Exception
                    Return
                End Try
                Try
                    ' A client that stops talking ends its session after five seconds with an
                    ' IOException instead of hanging the server.
                    c.ReceiveTimeout = 5000
                    Dim r As New StreamReader(c.GetStream(), Text.Encoding.UTF8)
                    ' UTF8Encoding(False) writes no byte order mark before the 220 greeting, and
                    ' replies end in CRLF as SMTP needs.
                    Dim w As New StreamWriter(c.GetStream(), New Text.UTF8Encoding(False)) With {.AutoFlush = True, .NewLine = vbCrLf}
                    Dim rcpt As String = ""
                    w.WriteLine("220 localhost")
                    Dim line As String = r.ReadLine()
                    Do While line IsNot Nothing AndAlso Not line.StartsWith("QUIT")
                        If line.StartsWith("RCPT TO:") Then
                            rcpt = line.Substring(8).Trim("<"c, ">"c, " "c)
                            w.WriteLine(If(Refused.Contains(rcpt), "550 no such user", "250 OK"))
                        ElseIf line = "DATA" Then
                            w.WriteLine("354 go on")
                            Dim text As New Text.StringBuilder(rcpt & vbLf)
                            line = r.ReadLine()
                            ' The block ends at a line holding only a dot, and that line is not
                            ' stored.
                            Do Until line = "."
                                text.Append(line).Append(vbLf)
                                line = r.ReadLine()
                            Loop
                            ' Mails is shared with the test thread, which reads it after the send.
                            SyncLock Mails
                                Mails.Add(text.ToString())
                            End SyncLock
                            w.WriteLine("250 OK")
                        Else
                            w.WriteLine("250 OK")
                        End If
                        line = r.ReadLine()
                    Loop
                    ' 221 is sent only after QUIT; a closed connection leaves line as Nothing and
                    ' gets no reply.
                    If line IsNot Nothing Then w.WriteLine("221 bye")
                Catch ex As IOException
                End Try
                c.Close()
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Listener.Stop()
        End Sub
    End Class

    ''' <summary>
    ''' Helpers 1 (two visits today), 2 (no valid address, one visit today) and 3 (one visit
    ''' today), a visit of helper 1 on another day and one not planned (予定 0); the mail
    ''' settings with header and footer.
    ''' </summary>
    Public Sub New()
        ' The screen opens on today's date, so the data and settings follow today.
        CurrentYear = Today.Year
        CurrentMonth = Today.Month
        KaishaSMTP = "localhost" : KaishaMailNumber = "office@example.jp" : KaishaMailSubject = "予定"
        KaishaMailHeader = "ヘルパー各位" : KaishaMailFooter = "本町介護"
        ' y is the 年, 月 prefix of each visit's VALUES, for example "2026, 12, " in December 2026.
        Dim y As String = Today.Year & ", " & Today.Month & ", "
        Dim d As Integer = Today.Day
        Sql("INSERT INTO ヘルパー (ヘルパー員番号, ヘルパー員漢字, ヘルパー員カナ名, メールアドレス) VALUES " &
            "(1, '山田花子', 'ヤマダハナコ', 'hanako@example.jp'), (2, '佐藤一郎', 'サトウイチロウ', 'sato@example'), (3, '鈴木次郎', 'スズキジロウ', 'jiro@example.jp');" &
            "INSERT INTO 利用者 (利用者番号, 利用者名・漢字) VALUES (1, '田中太郎'), (2, '高橋花');" &
            "INSERT INTO ヘルパー員予定 (年, 月, 日, 利用者番号, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, 予定) VALUES " &
            "(" & y & d & ", 1, 11, 1111, 1, '0900', '1000', 1), (" & y & d & ", 2, 11, 1211, 1, '1400', '1530', 1), " &
            "(" & y & d & ", 2, 11, 1111, 2, '1100', '1200', 1), (" & y & d & ", 1, 11, 1111, 3, '1600', '1700', 1), " &
            "(" & y & (d Mod 28 + 1) & ", 1, 11, 1111, 1, '0800', '0900', 1), (" & y & d & ", 1, 11, 1111, 3, '1800', '1900', 0);")
    End Sub

    Private Shared Function Rows(ByVal f As MailXfer) As String()
        Dim list As New List(Of String)
        For r As Integer = 0 To f.Sheet1.MaxRows - 1
            ' Columns 0, 3, 4, 5 and 7 give the helper number, client, time span, service and
            ' tick. " off" marks a tick cell that is disabled.
            list.Add(f.Sheet1(0, r).Value & " " & f.Sheet1(3, r).Value & " " & f.Sheet1(4, r).Value & " " & f.Sheet1(5, r).Value & " " & f.Sheet1(7, r).Value & If(f.Sheet1(7, r).Enabled, "", " off"))
        Next
        Return list.ToArray()
    End Function

    Private Function Body(ByVal ParamArray visits() As String) As String
        Dim rule As String = "------------------------------------------------" & vbLf
        ' Header, rule, date, a blank line, one line per visit, rule and footer, each ended by a
        ' line feed as the listener stores them.
        Return "ヘルパー各位" & vbLf & rule & CurrentYear & "/" & CurrentMonth & "/" & Today.Day & vbLf & vbLf &
            String.Join("", Array.ConvertAll(visits, Function(v) v & vbLf)) & rule & "本町介護" & vbLf
    End Function

    <Fact>
    Public Sub DayListsEachHelpersVisitsAndSendsOneMailPerTickedHelper()
        Using server As New MailListener
            Dim f As New MailXfer
            f.Show()
            ' Helpers come in kana order (サトウ, スズキ, ヤマダ). Helper 2, who has no valid address, is
            ' unticked and locked.
            Assert.Equal(New String() {"2 高橋花 11:00 ～ 12:00 身体介護１ 0 off", "3 田中太郎 16:00 ～ 17:00 身体介護１ 1",
                                       "1 田中太郎 09:00 ～ 10:00 身体介護１ 1", "1 高橋花 14:00 ～ 15:30 身体介護２ 1"}, Rows(f))
            f.RadioButton104.Checked = True
            Assert.Equal(New String() {"1", "1", "2", "3"}, Array.ConvertAll(Rows(f), Function(r) r.Substring(0, 1)))
            ' In number order, row 1 is helper 1's 14:00 visit and row 3 is helper 3's only visit.
            ' Unticking them leaves one mail holding one visit.
            f.Sheet1(7, 1).Value = 0
            f.Sheet1(7, 3).Value = 0

            f.Button101.PerformClick()

            Assert.Equal(New String() {"ヘルパー員予定データをメール送信します。", "メール送信が完了しました。"}, Messages.ToArray())
            Assert.Equal(1, server.Mails.Count)
            ' Headers and body split at the first blank line, and the listener put the recipient
            ' before the headers.
            Dim mail() As String = server.Mails(0).Split(New String() {vbLf & vbLf}, 2, StringSplitOptions.None)
            Assert.StartsWith("hanako@example.jp" & vbLf, mail(0))
            Assert.Contains("From: <office@example.jp>" & vbLf, mail(0))
            ' The non-ASCII subject goes out as an encoded word: base64 of its UTF-8 bytes.
            Assert.Contains("Subject: =?utf-8?B?" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("予定")) & "?=", mail(0))
            Assert.Equal(Body("09:00 ～ 10:00  田中太郎"), mail(1))
        End Using
    End Sub

    <Fact>
    Public Sub FailedSendNamesTheHelper()
        Using server As New MailListener
            ' hanako is refused, so helper 1's mail fails while helper 3's still goes.
            server.Refused.Add("hanako@example.jp")
            Dim f As New MailXfer
            f.Show()
            f.Button101.PerformClick()
            Assert.Equal("メール送信が終了しましたが、次のヘルパー員には送信できませんでした（山田花子）", Messages(1))
            Assert.Equal(1, server.Mails.Count)
            Assert.Equal("jiro@example.jp" & vbLf, server.Mails(0).Substring(0, 16))
            Assert.EndsWith(vbLf & vbLf & Body("16:00 ～ 17:00  田中太郎"), server.Mails(0))
        End Using
    End Sub

    <Fact>
    Public Sub NoServerOrSenderSetStopsTheSend()
        Dim f As New MailXfer
        f.Show()
        ' Each missing setting stops the send with its own message; no listener runs in this test.
        KaishaSMTP = ""
        f.Button101.PerformClick()
        KaishaSMTP = "localhost" : KaishaMailNumber = ""
        f.Button101.PerformClick()
        Assert.Equal(New String() {"SMTPサーバー名が設定されていません！", "会社メールアドレスが設定されていません！"}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub DayAndMonthTakeEffectOnEnterAndOutOfRangeOnesAreRefused()
        Dim f As New MailXfer
        f.Show()
        f.Edit102.Text = CStr(Today.Day Mod 28 + 1)
        ' The day takes effect only on Enter, raised here as a key press.
        Raise(f.Edit102, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(New String() {"1 田中太郎 08:00 ～ 09:00 身体介護１ 1"}, Rows(f))
        ' Day 32 is refused, and the field goes back to the last accepted day.
        f.Edit102.Text = "32"
        Raise(f.Edit102, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(CStr(Today.Day Mod 28 + 1), f.Edit102.Text)
        f.Combo101.Text = "13"
        ' Month 13 is refused the same way, and the one-row list for the chosen day stays.
        Raise(f.Combo101, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(CStr(Today.Month), f.Combo101.Text)
        Assert.Equal(1, f.Sheet1.MaxRows)
    End Sub

End Class
