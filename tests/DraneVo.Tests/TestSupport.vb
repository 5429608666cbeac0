<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test class works in a fresh copy of the program's DATA folder (settings and database
''' script) as the current directory, as the program does beside DraneVo.exe.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Folder As String
    Private ReadOnly OldFolder As String

    Protected Sub New()
        OldFolder = Environment.CurrentDirectory
        Folder = Path.Combine(Path.GetTempPath(), "DraneVoTest" & Guid.NewGuid().ToString("N"))
        CopyFolder(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DATA"), Path.Combine(Folder, "DATA"))
        Environment.CurrentDirectory = Folder
        Environment.SetEnvironmentVariable("HOME", Folder)
        ' Mono's file dialogs open on the desktop folder and stop with a message where it is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        SysLoad()
        Messages.Clear()
        Answers.Clear()
        Watch = New Timer With {.Interval = 30}
        Watch.Start()
    End Sub

    Private Shared Sub CopyFolder(ByVal src As String, ByVal dst As String)
        Directory.CreateDirectory(dst)
        For Each f As String In Directory.GetFiles(src)
            File.Copy(f, Path.Combine(dst, Path.GetFileName(f)))
        Next
        For Each d As String In Directory.GetDirectories(src)
            CopyFolder(d, Path.Combine(dst, Path.GetFileName(d)))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        Environment.CurrentDirectory = OldFolder
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public Shared Messages As New List(Of String)
    Private Shared ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents Watch As Timer

    ''' <summary>Answers the next message boxes, one result each, in order; any other gets OK, as does the printer dialog.</summary>
    Public Shared Sub Answer(ParamArray results() As DialogResult)
        For Each r As DialogResult In results
            Answers.Enqueue(r)
        Next
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                f.Close()
                Exit For
            End If
            If f.GetType().Name = "DialogForm" AndAlso f.Visible AndAlso f.Text = "Print" Then
                f.AcceptButton.PerformClick()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Runs SQL on the working database.</summary>
    Protected Shared Sub Sql(ByVal text As String)
        Using cn As Mono.Data.Sqlite.SqliteConnection = Database(), cmd As New Mono.Data.Sqlite.SqliteCommand(text, cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows a query gives from the working database, each its values joined by sep.</summary>
    Protected Shared Function Rows(ByVal text As String, Optional ByVal sep As String = "|") As String()
        Dim l As New List(Of String)
        Using cn As Mono.Data.Sqlite.SqliteConnection = Database(), cmd As New Mono.Data.Sqlite.SqliteCommand(text, cn), rd As IDataReader = cmd.ExecuteReader()
            While rd.Read()
                Dim v(rd.FieldCount - 1) As Object
                rd.GetValues(v)
                l.Add(String.Join(sep, v))
            End While
        End Using
        Return l.ToArray()
    End Function

    ''' <summary>The working database, opened; made from DATA/DraneVo.sql when it is missing.</summary>
    Private Shared Function Database() As Mono.Data.Sqlite.SqliteConnection
        Dim made As Boolean = Not File.Exists("DATA/DraneVo.mdb")
        Dim cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=DATA/DraneVo.mdb")
        cn.Open()
        If made Then
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(File.ReadAllText("DATA/DraneVo.sql"), cn)
                cmd.ExecuteNonQuery()
            End Using
        End If
        Return cn
    End Function

    ''' <summary>The pages the document draws as it stands, made as the preview makes them.</summary>
    Protected Shared Function Render(ByVal d As System.Drawing.Printing.PrintDocument) As List(Of Drawing.Bitmap)
        Dim pc As New System.Drawing.Printing.PreviewPrintController
        d.PrintController = pc
        d.Print()
        Return New List(Of Drawing.Bitmap)(Array.ConvertAll(pc.GetPreviewPageInfo(), Function(p) CType(p.Image, Drawing.Bitmap)))
    End Function

    ''' <summary>Raises a protected On... event method of c, as the user's action does.</summary>
    Protected Shared Sub Raise(ByVal c As Object, ByVal name As String, ByVal e As EventArgs)
        c.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Lets the forms handle their pending messages and events.</summary>
    Public Shared Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

End Class
