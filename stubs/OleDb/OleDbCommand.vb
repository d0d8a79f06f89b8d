' Stand-in for the Jet OLE DB provider's command: it runs the statement on the connection's SQLite
' database through System.Data.SQLite, after turning the Jet SQL that SQLite lacks into SQLite's:
' #date# literals, table.column on the left of SET, AUTOINCREMENT and WITH COMPRESSION in CREATE TABLE,
' the string type. The ? parameters are bound by position.
Namespace System.Data.OleDb
    Public Class OleDbCommand
        Inherits Global.System.Data.Common.DbCommand

        Private text As String = ""
        Private conn As OleDbConnection
        Private params As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            text = commandText
            conn = connection
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return text
            End Get
            Set(ByVal value As String)
                text = value
            End Set
        End Property

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return conn
            End Get
            Set(ByVal value As OleDbConnection)
                conn = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As Global.System.Data.Common.DbConnection
            Get
                Return conn
            End Get
            Set(ByVal value As Global.System.Data.Common.DbConnection)
                conn = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return params
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As Global.System.Data.Common.DbParameterCollection
            Get
                Return params
            End Get
        End Property

        ''' <summary>A SQLite command for the translated text, the parameters' values bound in order to its ? marks.</summary>
        Private Function ToSQLite() As Global.System.Data.SQLite.SQLiteCommand
            Dim cmd As New Global.System.Data.SQLite.SQLiteCommand(JetSql.Translate(text), conn.Inner)
            For Each p As OleDbParameter In params
                cmd.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter() With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd = ToSQLite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd = ToSQLite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSQLite().ExecuteReader())
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As Global.System.Data.CommandBehavior) As Global.System.Data.Common.DbDataReader
            Return New OleDbDataReader(ToSQLite().ExecuteReader(behavior))
        End Function

        Public Overrides Property CommandTimeout() As Integer
        Public Overrides Property CommandType() As Global.System.Data.CommandType = Global.System.Data.CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean
        Public Overrides Property UpdatedRowSource() As Global.System.Data.UpdateRowSource
        Protected Overrides Property DbTransaction() As Global.System.Data.Common.DbTransaction

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Global.System.Data.Common.DbParameter
            Return New OleDbParameter()
        End Function
    End Class

    ''' <summary>Jet SQL to SQLite SQL.</summary>
    Friend Module JetSql
        Private Const Opts As Global.System.Text.RegularExpressions.RegexOptions = Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase

        ''' <summary>A column name in a column definition, before its type.</summary>
        Private Const ColumnType = "((?:[(,]|\bCOLUMN)\s*\[?\w+\]?\s+)"

        Function Translate(ByVal sql As String) As String
            sql = DateLiterals(sql)
            Dim rx = Global.System.Text.RegularExpressions.Regex.Match(sql, "^\s*UPDATE\s.*?\sSET\s(.*?)(\sWHERE\s.*)?$", Opts Or Global.System.Text.RegularExpressions.RegexOptions.Singleline)
            If rx.Success Then
                ' UPDATE t SET t.c = ...: SQLite takes no table name on the left of SET.
                Dim setPart = Global.System.Text.RegularExpressions.Regex.Replace(rx.Groups(1).Value, "(^\s*|,\s*)\[?\w+\]?\.(\[?\w+\]?\s*=)", "$1$2")
                sql = sql.Substring(0, rx.Groups(1).Index) & setPart & sql.Substring(rx.Groups(1).Index + rx.Groups(1).Length)
            End If
            If Global.System.Text.RegularExpressions.Regex.IsMatch(sql, "^\s*(CREATE|ALTER)\s+TABLE\s", Opts) Then
                sql = Global.System.Text.RegularExpressions.Regex.Replace(sql, "\s+WITH\s+COMPRESSION\b", "", Opts)
                ' An AUTOINCREMENT (COUNTER) column becomes INTEGER, which with PRIMARY KEY numbers the rows.
                sql = Global.System.Text.RegularExpressions.Regex.Replace(sql, ColumnType & "(AUTOINCREMENT|COUNTER)\b", "$1INTEGER", Opts)
                ' SQLite would give a column typed string numeric affinity; varchar keeps text as text.
                sql = Global.System.Text.RegularExpressions.Regex.Replace(sql, ColumnType & "string\b", "$1varchar", Opts)
            End If
            Return sql
        End Function

        ''' <summary>#date# outside quotes, written in the current culture, becomes a text SQLite reads back as a date.</summary>
        Private Function DateLiterals(ByVal sql As String) As String
            Dim sb As New Global.System.Text.StringBuilder
            Dim quoted = False
            Dim i = 0
            While i < sql.Length
                Dim c = sql(i)
                If c = "'"c Then quoted = Not quoted
                Dim close = If(c = "#"c And Not quoted, sql.IndexOf("#"c, i + 1), -1)
                If close > 0 Then
                    Dim d = DateTime.Parse(sql.Substring(i + 1, close - i - 1), Global.System.Globalization.CultureInfo.CurrentCulture)
                    sb.Append("'" & d.ToString("yyyy-MM-dd HH:mm:ss", Global.System.Globalization.CultureInfo.InvariantCulture) & "'")
                    i = close + 1
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function
    End Module
End Namespace
