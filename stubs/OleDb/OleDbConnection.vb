' Stand-in for the Jet OLE DB provider's connection (Mono's own OleDbConnection throws "not implemented",
' even from its finalizer). It opens the file named by the Jet connection string's Data Source as a
' SQLite database through System.Data.SQLite: backslashes become slashes and each part of the path is
' matched without regard to case, as on Windows (a part that more parts follow is matched to a folder).
' The Jet password and the other Jet keys are ignored.
Namespace System.Data.OleDb
    Public Class OleDbConnection
        Inherits Global.System.Data.Common.DbConnection

        Private connString As String = ""
        Friend Inner As Global.System.Data.SQLite.SQLiteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            connString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return connString
            End Get
            Set(ByVal value As String)
                connString = value
            End Set
        End Property

        Public Overrides ReadOnly Property State() As Global.System.Data.ConnectionState
            Get
                If Inner Is Nothing Then Return Global.System.Data.ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim m = Global.System.Text.RegularExpressions.Regex.Match(connString, "(?:^|;)\s*Data Source\s*=\s*(?:""([^""]*)""|([^;]*))", Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                Return If(m.Groups(1).Success, m.Groups(1).Value, m.Groups(2).Value.Trim())
            End Get
        End Property

        Public Overrides Sub Open()
            Close()
            Inner = New Global.System.Data.SQLite.SQLiteConnection("Data Source=" & FindPath(DataSource) & ";FailIfMissing=True")
            Inner.Open()
        End Sub

        Public Overrides Sub Close()
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub

        ''' <summary>The path with slashes, each part that exists under another case replaced by the
        ''' existing name: a folder where more parts follow, a file for the last part.</summary>
        Private Shared Function FindPath(ByVal jetPath As String) As String
            Dim parts = jetPath.Replace("\", "/").Split("/"c)
            Dim path = If(parts(0) = "", "/", ".")
            For i = 0 To parts.Length - 1
                If parts(i) = "" Then Continue For
                Dim isFolder = i < parts.Length - 1
                Dim name = parts(i)
                If Global.System.IO.Directory.Exists(path) Then
                    Dim entries = If(isFolder, Global.System.IO.Directory.GetDirectories(path), Global.System.IO.Directory.GetFiles(path))
                    For Each entry In entries
                        If String.Equals(Global.System.IO.Path.GetFileName(entry), parts(i), StringComparison.OrdinalIgnoreCase) Then
                            name = Global.System.IO.Path.GetFileName(entry)
                            If name = parts(i) Then Exit For
                        End If
                    Next
                End If
                path = Global.System.IO.Path.Combine(path, name)
            Next
            Return path
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As Global.System.Data.IsolationLevel) As Global.System.Data.Common.DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As Global.System.Data.Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class
End Namespace
