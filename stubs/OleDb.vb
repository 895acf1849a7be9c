' Stand-in for the Jet (Access) OLE DB engine: System.Data.OleDb over SQLite through Mono.Data.Sqlite.
' Only the members the program calls. The Data Source of the connection string is the SQLite file.
' The Access SQL is translated (delete * from, #date#, True/False, ? parameters by position), and
' DateDiff, CDate, Date, Month and Day are SQLite functions computed with VB's own DateDiff/CDate.
' Dates are stored as the text the program writes (CStr of a Date).

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As Global.Mono.Data.Sqlite.SqliteConnection

        Shared Sub New()
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetDateDiff))
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetCDate))
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetDate))
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetMonth))
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetDay))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal constr As String)
            ConnectionString = constr
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>
        ''' Only Data Source is read: Provider and every other key are ignored. Opening an already
        ''' open connection starts a new SQLite connection here, where OleDbConnection throws
        ''' InvalidOperationException.
        ''' </summary>
        Public Sub Open()
            Dim file As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim kv() As String = part.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso String.Compare(kv(0).Trim(), "Data Source", True) = 0 Then
                    file = kv(1).Trim().Replace("\", "/")
                End If
            Next
            ' WAL: readers never block a writer; the busy timeout lets writers on other threads wait.
            Sqlite = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";Journal Mode=WAL")
            Sqlite.Open()
            Using c As New Global.Mono.Data.Sqlite.SqliteCommand("PRAGMA busy_timeout=10000", Sqlite)
                c.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' OLE DB binds by position: the name is ignored.
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly mSql As String
        Private ReadOnly mCon As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal con As OleDbConnection)
            mSql = sql
            mCon = con
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using c As Global.Mono.Data.Sqlite.SqliteCommand = Build()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        ' Also runs INSERTs and UPDATEs, as the program uses it that way.
        Public Function ExecuteReader() As OleDbDataReader
            Using c As Global.Mono.Data.Sqlite.SqliteCommand = Build()
                Return New OleDbDataReader(c.ExecuteReader())
            End Using
        End Function

        Friend Function Build() As Global.Mono.Data.Sqlite.SqliteCommand
            Dim c As New Global.Mono.Data.Sqlite.SqliteCommand(ToSqlite(mSql), mCon.Sqlite)
            For i As Integer = 0 To Parameters.Values.Count - 1
                Dim v As Object = Parameters.Values(i)
                If v Is Nothing Then
                    v = DBNull.Value
                ElseIf TypeOf v Is Date Then
                    ' A Date is bound as its CStr text in the current culture, where OleDb binds a
                    ' date value.
                    v = CStr(v)
                ElseIf TypeOf v Is Boolean Then
                    v = If(CBool(v), 1, 0)
                End If
                c.Parameters.AddWithValue("@p" & i, v)
            Next
            Return c
        End Function

        ' Access SQL to SQLite, outside quoted text: delete * from, #date# to 'date',
        ' True/False to 1/0, each ? to @p0, @p1, ... in order.
        Private Shared Function ToSqlite(ByVal sql As String) As String
            sql = Global.System.Text.RegularExpressions.Regex.Replace(sql, "^\s*delete\s+\*\s+from\b", "delete from", Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim sb As New Global.System.Text.StringBuilder
            Dim n As Integer = 0
            Dim i As Integer = 0
            Do While i < sql.Length
                Dim ch As Char = sql(i)
                Dim j As Integer
                If ch = "'"c Or ch = "#"c Then
                    j = sql.IndexOf(ch, i + 1)
                    If j < 0 Then j = sql.Length
                    Dim text As String = sql.Substring(i + 1, j - i - 1)
                    If ch = "#"c Then text = text.Replace("'", "''")
                    sb.Append("'").Append(text).Append("'")
                    i = j + 1
                ElseIf ch = "?"c Then
                    sb.Append("@p" & n)
                    n += 1
                    i += 1
                ElseIf Char.IsLetter(ch) Or ch = "_"c Then
                    j = i
                    Do While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) Or sql(j) = "_"c)
                        j += 1
                    Loop
                    Dim word As String = sql.Substring(i, j - i)
                    If String.Compare(word, "True", True) = 0 Then word = "1"
                    If String.Compare(word, "False", True) = 0 Then word = "0"
                    sb.Append(word)
                    i = j
                Else
                    sb.Append(ch)
                    i += 1
                End If
            Loop
            Return sb.ToString()
        End Function
    End Class

    ' The rows are read in full at once and the SQLite statement is closed, so a reader left open
    ' never holds the file while the same or another connection writes. REAL columns, which
    ' Mono.Data.Sqlite reads as Single, are read as Double (Access Double).
    Public Class OleDbDataReader
        Private ReadOnly mNames As New List(Of String)
        Private ReadOnly mTypes As New List(Of Type)
        Private ReadOnly mRows As New List(Of Object())
        Private mPos As Integer = -1

        Friend Sub New(ByVal r As Global.Mono.Data.Sqlite.SqliteDataReader)
            For i As Integer = 0 To r.FieldCount - 1
                mNames.Add(r.GetName(i))
                mTypes.Add(If(r.GetFieldType(i) Is GetType(Single), GetType(Double), r.GetFieldType(i)))
            Next
            Do While r.Read()
                Dim row(r.FieldCount - 1) As Object
                For i As Integer = 0 To r.FieldCount - 1
                    row(i) = r.GetValue(i)
                    If TypeOf row(i) Is Single Then row(i) = r.GetDouble(i)
                Next
                mRows.Add(row)
            Loop
            r.Close()
        End Sub

        ' For OleDbDataAdapter.Fill.
        Friend Function FillTable(ByVal dt As DataTable) As Integer
            For i As Integer = 0 To mNames.Count - 1
                If Not dt.Columns.Contains(mNames(i)) Then dt.Columns.Add(mNames(i), mTypes(i))
            Next
            For Each row As Object() In mRows
                dt.LoadDataRow(row, True)
            Next
            Return mRows.Count
        End Function

        ''' <summary>
        ''' After Close this returns False, where OleDbDataReader throws InvalidOperationException.
        ''' </summary>
        Public Function Read() As Boolean
            mPos += 1
            Return mPos < mRows.Count
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return mRows.Count > 0
            End Get
        End Property

        ''' <summary>
        ''' Before the first Read, the list throws ArgumentOutOfRangeException here, where
        ''' OleDbDataReader throws InvalidOperationException.
        ''' </summary>
        Public Function GetValue(ByVal i As Integer) As Object
            Return mRows(mPos)(i)
        End Function

        ''' <summary>
        ''' CDate parses a text column here, where OleDbDataReader.GetDateTime throws
        ''' InvalidCastException for a value that is not a date.
        ''' </summary>
        Public Function GetDateTime(ByVal i As Integer) As Date
            Return CDate(GetValue(i))
        End Function

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return GetValue(i)
            End Get
        End Property

        ' Column names ignore case, as in Access.
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i As Integer = 0 To mNames.Count - 1
                    If String.Compare(mNames(i), name, True) = 0 Then Return GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
            mPos = mRows.Count
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal con As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, con)
        End Sub

        ''' <summary>
        ''' The connection must already be open. Unlike DbDataAdapter.Fill, this does not open a
        ''' closed connection and close it again.
        ''' </summary>
        Public Function Fill(ByVal dt As DataTable) As Integer
            Return SelectCommand.ExecuteReader().FillTable(dt)
        End Function
    End Class

    ' Access functions; text that is no date gives NULL.
    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="DateDiff", Arguments:=3, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetDateDiff
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        ''' <summary>
        ''' Jet raises a data type mismatch for text that is no date, but these functions return
        ''' NULL instead.
        ''' </summary>
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If Not IsDate(args(1)) Or Not IsDate(args(2)) Then Return DBNull.Value
            Return DateDiff(CStr(args(0)), CDate(args(1)), CDate(args(2)))
        End Function
    End Class

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="CDate", Arguments:=1, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetCDate
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If Not IsDate(args(0)) Then Return DBNull.Value
            Return CStr(CDate(args(0)))
        End Function
    End Class

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="Date", Arguments:=0, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetDate
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            ' Access Date() gives a date value, but this gives today's date as CStr text, the same
            ' form the stored dates take.
            Return CStr(Now.Date)
        End Function
    End Class

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="Month", Arguments:=1, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetMonth
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If Not IsDate(args(0)) Then Return DBNull.Value
            Return Month(CDate(args(0)))
        End Function
    End Class

    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="Day", Arguments:=1, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetDay
        Inherits Global.Mono.Data.Sqlite.SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If Not IsDate(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.DateAndTime.Day(CDate(args(0)))
        End Function
    End Class

End Namespace
