' Stand-in for the Jet OLE DB provider's parameters: a name (unused: Jet binds ? marks by position),
' a type, a value, and what a DataAdapter fills it from (source column and row version).
Namespace System.Data.OleDb
    ''' <summary>The column types that Jet parameters are declared with.</summary>
    Public Enum OleDbType
        ''' <summary>
        ''' Only five members, numbered from zero; the real OleDbType has many more, whose values
        ''' are OLE DB's own type codes.
        ''' </summary>
        [Boolean]
        [Date]
        [Double]
        [Integer]
        VarWChar
    End Enum

    Public Class OleDbParameter
        Inherits Global.System.Data.Common.DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.New(name, dataType)
            Me.Size = size
            Me.SourceColumn = sourceColumn
        End Sub

        ''' <summary>
        ''' Unset, this is Boolean, the enum's first member, where the real class defaults to
        ''' VarWChar; setting it leaves DbType at Object, while the real class keeps the two in
        ''' step.
        ''' </summary>
        Public Property OleDbType() As OleDbType
        Public Overrides Property DbType() As Global.System.Data.DbType = Global.System.Data.DbType.Object
        Public Overrides Property Direction() As Global.System.Data.ParameterDirection = Global.System.Data.ParameterDirection.Input
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property ParameterName() As String
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumn() As String = ""
        Public Overrides Property SourceColumnNullMapping() As Boolean
        Public Overrides Property SourceVersion() As Global.System.Data.DataRowVersion = Global.System.Data.DataRowVersion.Current
        Public Overrides Property Value() As Object

        ''' <summary>
        ''' Does nothing here; the real class goes back to inferring the type from Value.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    ''' <summary>A command's parameters, in the order of its ? marks.</summary>
    Public Class OleDbParameterCollection
        Inherits Global.System.Data.Common.DbParameterCollection

        Private ReadOnly items As New Global.System.Collections.Generic.List(Of OleDbParameter)

        ''' <summary>
        ''' Takes null, and the same parameter twice, without complaint; the real collection refuses
        ''' both.
        ''' </summary>
        Public Overloads Function Add(ByVal parameter As OleDbParameter) As OleDbParameter
            items.Add(parameter)
            Return parameter
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType))
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                items(index) = value
            End Set
        End Property

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            items.Add(CType(value, OleDbParameter))
            Return items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each p As OleDbParameter In values
                items.Add(p)
            Next
        End Sub

        Public Overrides Sub Clear()
            items.Clear()
        End Sub

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As Global.System.Collections.IEnumerator
            Return items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            ' A missing name makes IndexOf return -1, so List throws ArgumentOutOfRangeException;
            ' the real collection throws IndexOutOfRangeException.
            items.RemoveAt(IndexOf(parameterName))
        End Sub

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(items, Global.System.Collections.ICollection).CopyTo(array, index)
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As Global.System.Data.Common.DbParameter
            Return items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As Global.System.Data.Common.DbParameter
            Return items(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Global.System.Data.Common.DbParameter)
            items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Global.System.Data.Common.DbParameter)
            items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return items
            End Get
        End Property

        Public Overrides ReadOnly Property IsFixedSize() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized() As Boolean
            Get
                Return False
            End Get
        End Property
    End Class
End Namespace
