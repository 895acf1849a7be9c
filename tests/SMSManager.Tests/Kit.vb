<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh database for MainModule, a way to run a form's own event
''' handlers, and a watcher that closes the message boxes the program shows and keeps their text.
''' </summary>
Module Kit
    Public Messages As New List(Of String)
    Public Const Queue As String = "C:/Brasatix/Sms/Queue/PendingMessages"
    <ThreadStatic> Private Watch As Timer

    ''' <summary>
    ''' Empties the queue folder, makes the database anew from the schema and connects to it.
    ''' </summary>
    Sub Fresh()
        Messages.Clear()
        If Watch Is Nothing Then
            Watch = New Timer With {.Interval = 50}
            AddHandler Watch.Tick, AddressOf CloseMessages
            Watch.Start()
        End If
        con.Close()
        Dim db As String = Application.StartupPath & "/data/LiveRateData.mdb"
        Directory.CreateDirectory(Application.StartupPath & "/data")
        For Each f As String In {db, db & "-wal", db & "-shm"}
            File.Delete(f)
        Next
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & db)
            c.Open()
            Using cmd As Mono.Data.Sqlite.SqliteCommand = c.CreateCommand
                cmd.CommandText = File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(Kit).Assembly.Location), "LiveRateData.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Connect()
        If Directory.Exists(Queue) Then Directory.Delete(Queue, True)
        Directory.CreateDirectory(Queue)
        ' Load spells the received folder C:\brasatix: the link the README's start command makes.
        If Directory.Exists("C:/brasatix") AndAlso (File.GetAttributes("C:/brasatix") And FileAttributes.ReparsePoint) = 0 Then Directory.Delete("C:/brasatix", True)
        System.Diagnostics.Process.Start("ln", "-sfn Brasatix C:/brasatix").WaitForExit()
        FilePath = "C:\Brasatix\Sms\Queue\PendingMessages\"
        Application.CommonAppDataRegistry.SetValue("Odin", "Diet")
        isRegisteredUser = False
        ThruInternet = False
        globaltext = ""
        sCounter = 0
    End Sub

    ''' <summary>
    ''' Runs SQL on the program's connection, with ? values in order.
    ''' </summary>
    Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Command(sql, values).ExecuteNonQuery()
    End Sub

    Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Dim r As Object = Command(sql, values).ExecuteReader
        Scalar = If(r.Read, r.GetValue(0), Nothing)
        r.Close()
    End Function

    ''' <summary>
    ''' The program's own OleDbCommand, which the tests cannot name beside System.Data's.
    ''' </summary>
    Private Function Command(ByVal sql As String, ByVal values() As Object) As Object
        Command = Activator.CreateInstance(con.GetType.Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, con)
        For Each v As Object In values
            Command.Parameters.AddWithValue("?", v)
        Next
    End Function

    ''' <summary>
    ''' Runs the named handler of a form as its event would.
    ''' </summary>
    Sub Click(ByVal form As Object, ByVal handler As String)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(form, New Object() {Nothing, Nothing})
    End Sub

    ''' <summary>
    ''' The queue files by name, each with its text.
    ''' </summary>
    Function Queued() As Dictionary(Of String, String)
        Dim q As New Dictionary(Of String, String)
        For Each f As String In Directory.GetFiles(Queue).OrderBy(Function(x) x)
            q(Path.GetFileName(f)) = File.ReadAllText(f)
        Next
        Return q
    End Function

    Function Today(Optional ByVal days As Integer = 0) As String
        Return CStr(Now.Date.AddDays(days))
    End Function

    Private Sub CloseMessages(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub
End Module
