Option Strict Off
Option Explicit On

Namespace Cheque
''' <summary>
''' Typed DataSet for billets' record list: the id and name of every row of Cheques.mdb's
''' Billets table, shown in listeBillets.
''' </summary>
Partial Public Class DSearchBillet
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Created in the constructor and the only table of this set; the Billets property hands out
    ''' this instance.
    ''' </summary>
    Private tableBillets As BilletsDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DSearchBillet"
        Me.tableBillets = New BilletsDataTable
        MyBase.Tables.Add(Me.tableBillets)
    End Sub

    Public ReadOnly Property Billets() As BilletsDataTable
        Get
            Return Me.tableBillets
        End Get
    End Property

    Partial Public Class BilletsDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("Billets")
            ' Only id and name exist, with no key or auto-increment, so rows keep whatever id is
            ' loaded and duplicates are not refused.
            MyBase.Columns.Add("id", GetType(Integer))
            MyBase.Columns.Add("nomBillet", GetType(String))
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As BilletsRow
            Get
                ' Each row is a BilletsRow because NewRowFromBuilder builds it so; an index past
                ' Rows.Count - 1 throws.
                Return CType(Me.Rows(index), BilletsRow)
            End Get
        End Property

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Clone and Copy of this table use this, so the copy is again this type.
            Return New BilletsDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BilletsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BilletsRow)
        End Function
    End Class

    Partial Public Class BilletsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Read-only: id comes from the loaded rows, and a null id throws when cast to Integer.
        ''' </summary>
        Public ReadOnly Property id() As Integer
            Get
                Return CType(Me("id"), Integer)
            End Get
        End Property
    End Class
End Class
End Namespace
