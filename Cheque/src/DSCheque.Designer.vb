Option Strict Off
Option Explicit On


Namespace Cheque
Partial Public Class DSCheque
    Inherits Global.System.Data.DataSet
    
    Partial Public Class chequeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As chequeDataTable = CType(MyBase.Clone,chequeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New chequeDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnchar14 = MyBase.Columns("char14")
            Me.columnchar15 = MyBase.Columns("char15")
            Me.columnchar16 = MyBase.Columns("char16")
            Me.columnchar17 = MyBase.Columns("char17")
            Me.columnchar18 = MyBase.Columns("char18")
            Me.columnchar19 = MyBase.Columns("char19")
            Me.columnchar20 = MyBase.Columns("char20")
            Me.columnchar21 = MyBase.Columns("char21")
            Me.columnchar22 = MyBase.Columns("char22")
            Me.columnchar23 = MyBase.Columns("char23")
            Me.columnchar24 = MyBase.Columns("char24")
            Me.columnchar25 = MyBase.Columns("char25")
            Me.columnchar26 = MyBase.Columns("char26")
            Me.columnchar27 = MyBase.Columns("char27")
            Me.columnchar28 = MyBase.Columns("char28")
            Me.columnchar29 = MyBase.Columns("char29")
            Me.columnchar30 = MyBase.Columns("char30")
            Me.columnchar31 = MyBase.Columns("char31")
            Me.columnchar32 = MyBase.Columns("char32")
            Me.columnchar33 = MyBase.Columns("char33")
            Me.columnchar34 = MyBase.Columns("char34")
            Me.columnchar35 = MyBase.Columns("char35")
            Me.columnchar36 = MyBase.Columns("char36")
            Me.columnchar37 = MyBase.Columns("char37")
            Me.columnchar38 = MyBase.Columns("char38")
            Me.columnchar39 = MyBase.Columns("char39")
            Me.columnchar40 = MyBase.Columns("char40")
            Me.columnchar41 = MyBase.Columns("char41")
            Me.columnchar42 = MyBase.Columns("char42")
            Me.columnchar43 = MyBase.Columns("char43")
            Me.columnchar44 = MyBase.Columns("char44")
            Me.columnchar45 = MyBase.Columns("char45")
            Me.columnchar46 = MyBase.Columns("char46")
            Me.columnchar47 = MyBase.Columns("char47")
            Me.columnchar48 = MyBase.Columns("char48")
            Me.columnchar49 = MyBase.Columns("char49")
            Me.columnchar50 = MyBase.Columns("char50")
            Me.columnchar51 = MyBase.Columns("char51")
            Me.columnchar52 = MyBase.Columns("char52")
            Me.columnchar53 = MyBase.Columns("char53")
            Me.columncp1noDepart = MyBase.Columns("cp1noDepart")
            Me.columnid = MyBase.Columns("id")
            Me.columnidBanque = MyBase.Columns("idBanque")
            Me.columnmircString = MyBase.Columns("mircString")
            Me.columnnbCheque = MyBase.Columns("nbCheque")
            Me.columnnbChequePage = MyBase.Columns("nbChequePage")
            Me.columnnbCopy = MyBase.Columns("nbCopy")
            Me.columnnomCheque = MyBase.Columns("nomCheque")
            Me.columnnbNo = MyBase.Columns("nbNo")
            Me.columnorder = MyBase.Columns("order")
            Me.columnpaysage = MyBase.Columns("paysage")
            Me.columnportrait = MyBase.Columns("portrait")
            Me.columntypePapier = MyBase.Columns("typePapier")
            Me.columnajusteurHori = MyBase.Columns("ajusteurHori")
            Me.columnajusteurVerti = MyBase.Columns("ajusteurVerti")
            Me.columnchequeComplet = MyBase.Columns("chequeComplet")
            Me.columnmodulo = MyBase.Columns("modulo")
            Me.columnmoduloMethode = MyBase.Columns("moduloMethode")
            Me.columnuseModulo = MyBase.Columns("useModulo")
            Me.columnhauteurCheque = MyBase.Columns("hauteurCheque")
            Me.columnpreassemble = MyBase.Columns("preassemble")
            Me.columntypeImp = MyBase.Columns("typeImp")
        End Sub
        
        Private Sub InitClass()
            Me.columnchar14 = New Global.System.Data.DataColumn("char14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar14)
            Me.columnchar15 = New Global.System.Data.DataColumn("char15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar15)
            Me.columnchar16 = New Global.System.Data.DataColumn("char16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar16)
            Me.columnchar17 = New Global.System.Data.DataColumn("char17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar17)
            Me.columnchar18 = New Global.System.Data.DataColumn("char18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar18)
            Me.columnchar19 = New Global.System.Data.DataColumn("char19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar19)
            Me.columnchar20 = New Global.System.Data.DataColumn("char20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar20)
            Me.columnchar21 = New Global.System.Data.DataColumn("char21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar21)
            Me.columnchar22 = New Global.System.Data.DataColumn("char22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar22)
            Me.columnchar23 = New Global.System.Data.DataColumn("char23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar23)
            Me.columnchar24 = New Global.System.Data.DataColumn("char24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar24)
            Me.columnchar25 = New Global.System.Data.DataColumn("char25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar25)
            Me.columnchar26 = New Global.System.Data.DataColumn("char26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar26)
            Me.columnchar27 = New Global.System.Data.DataColumn("char27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar27)
            Me.columnchar28 = New Global.System.Data.DataColumn("char28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar28)
            Me.columnchar29 = New Global.System.Data.DataColumn("char29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar29)
            Me.columnchar30 = New Global.System.Data.DataColumn("char30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar30)
            Me.columnchar31 = New Global.System.Data.DataColumn("char31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar31)
            Me.columnchar32 = New Global.System.Data.DataColumn("char32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar32)
            Me.columnchar33 = New Global.System.Data.DataColumn("char33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar33)
            Me.columnchar34 = New Global.System.Data.DataColumn("char34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar34)
            Me.columnchar35 = New Global.System.Data.DataColumn("char35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar35)
            Me.columnchar36 = New Global.System.Data.DataColumn("char36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar36)
            Me.columnchar37 = New Global.System.Data.DataColumn("char37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar37)
            Me.columnchar38 = New Global.System.Data.DataColumn("char38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar38)
            Me.columnchar39 = New Global.System.Data.DataColumn("char39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar39)
            Me.columnchar40 = New Global.System.Data.DataColumn("char40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar40)
            Me.columnchar41 = New Global.System.Data.DataColumn("char41", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar41)
            Me.columnchar42 = New Global.System.Data.DataColumn("char42", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar42)
            Me.columnchar43 = New Global.System.Data.DataColumn("char43", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar43)
            Me.columnchar44 = New Global.System.Data.DataColumn("char44", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar44)
            Me.columnchar45 = New Global.System.Data.DataColumn("char45", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar45)
            Me.columnchar46 = New Global.System.Data.DataColumn("char46", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar46)
            Me.columnchar47 = New Global.System.Data.DataColumn("char47", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar47)
            Me.columnchar48 = New Global.System.Data.DataColumn("char48", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar48)
            Me.columnchar49 = New Global.System.Data.DataColumn("char49", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar49)
            Me.columnchar50 = New Global.System.Data.DataColumn("char50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar50)
            Me.columnchar51 = New Global.System.Data.DataColumn("char51", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar51)
            Me.columnchar52 = New Global.System.Data.DataColumn("char52", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar52)
            Me.columnchar53 = New Global.System.Data.DataColumn("char53", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchar53)
            Me.columncp1noDepart = New Global.System.Data.DataColumn("cp1noDepart", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp1noDepart)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnidBanque = New Global.System.Data.DataColumn("idBanque", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidBanque)
            Me.columnmircString = New Global.System.Data.DataColumn("mircString", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmircString)
            Me.columnnbCheque = New Global.System.Data.DataColumn("nbCheque", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnbCheque)
            Me.columnnbChequePage = New Global.System.Data.DataColumn("nbChequePage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnbChequePage)
            Me.columnnbCopy = New Global.System.Data.DataColumn("nbCopy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnbCopy)
            Me.columnnomCheque = New Global.System.Data.DataColumn("nomCheque", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnomCheque)
            Me.columnnbNo = New Global.System.Data.DataColumn("nbNo", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnbNo)
            Me.columnorder = New Global.System.Data.DataColumn("order", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorder)
            Me.columnpaysage = New Global.System.Data.DataColumn("paysage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaysage)
            Me.columnportrait = New Global.System.Data.DataColumn("portrait", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnportrait)
            Me.columntypePapier = New Global.System.Data.DataColumn("typePapier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntypePapier)
            Me.columnajusteurHori = New Global.System.Data.DataColumn("ajusteurHori", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnajusteurHori)
            Me.columnajusteurVerti = New Global.System.Data.DataColumn("ajusteurVerti", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnajusteurVerti)
            Me.columnchequeComplet = New Global.System.Data.DataColumn("chequeComplet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchequeComplet)
            Me.columnmodulo = New Global.System.Data.DataColumn("modulo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodulo)
            Me.columnmoduloMethode = New Global.System.Data.DataColumn("moduloMethode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmoduloMethode)
            Me.columnuseModulo = New Global.System.Data.DataColumn("useModulo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuseModulo)
            Me.columnhauteurCheque = New Global.System.Data.DataColumn("hauteurCheque", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhauteurCheque)
            Me.columnpreassemble = New Global.System.Data.DataColumn("preassemble", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpreassemble)
            Me.columntypeImp = New Global.System.Data.DataColumn("typeImp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntypeImp)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columncp1noDepart.DefaultValue = CType(1,Double)
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnnbCheque.DefaultValue = CType(1,Double)
            Me.columnnbChequePage.DefaultValue = CType(1,Integer)
            Me.columnnbCopy.DefaultValue = CType(1,Integer)
            Me.columnnbNo.DefaultValue = CType(6,Byte)
            Me.columnorder.DefaultValue = "FIRST number on TOP face up"
            Me.columnpaysage.DefaultValue = CType(0,Integer)
            Me.columnportrait.DefaultValue = CType(1,Integer)
            Me.columntypePapier.DefaultValue = "Letter"
            Me.columnajusteurHori.DefaultValue = CType(0,Double)
            Me.columnajusteurVerti.DefaultValue = CType(0,Double)
            Me.columnchequeComplet.DefaultValue = false
            Me.columnmodulo.DefaultValue = CType(9,Integer)
            Me.columnmoduloMethode.DefaultValue = "DSR"
            Me.columnuseModulo.DefaultValue = false
            Me.columnhauteurCheque.DefaultValue = CType(0,Double)
            Me.columnpreassemble.DefaultValue = CType(0,Integer)
            Me.columntypeImp.DefaultValue = "Standard"
        End Sub
        
        Public Function NewchequeRow() As chequeRow
            Return CType(Me.NewRow,chequeRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New chequeRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(chequeRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent chequeRowChanged(Me, New chequeRowChangeEvent(CType(e.Row,chequeRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent chequeRowChanging(Me, New chequeRowChangeEvent(CType(e.Row,chequeRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent chequeRowDeleted(Me, New chequeRowChangeEvent(CType(e.Row,chequeRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent chequeRowDeleting(Me, New chequeRowChangeEvent(CType(e.Row,chequeRow), e.Action))
        End Sub
        
        Public Sub RemovechequeRow(ByVal row As chequeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class chequeRow
        Inherits Global.System.Data.DataRow
        
        Private tablecheque As chequeDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecheque = CType(Me.Table,chequeDataTable)
        End Sub
        
        Public Property char14() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char14Column) = value
            End Set
        End Property
        
        Public Property char15() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char15Column) = value
            End Set
        End Property
        
        Public Property char16() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char16Column) = value
            End Set
        End Property
        
        Public Property char17() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char17Column) = value
            End Set
        End Property
        
        Public Property char18() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char18Column) = value
            End Set
        End Property
        
        Public Property char19() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char19Column) = value
            End Set
        End Property
        
        Public Property char20() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char20Column) = value
            End Set
        End Property
        
        Public Property char21() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char21Column) = value
            End Set
        End Property
        
        Public Property char22() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char22Column) = value
            End Set
        End Property
        
        Public Property char23() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char23Column) = value
            End Set
        End Property
        
        Public Property char24() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char24Column) = value
            End Set
        End Property
        
        Public Property char25() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char25Column) = value
            End Set
        End Property
        
        Public Property char26() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char26Column) = value
            End Set
        End Property
        
        Public Property char27() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char27Column) = value
            End Set
        End Property
        
        Public Property char28() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char28Column) = value
            End Set
        End Property
        
        Public Property char29() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char29Column) = value
            End Set
        End Property
        
        Public Property char30() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char30Column) = value
            End Set
        End Property
        
        Public Property char31() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char31Column) = value
            End Set
        End Property
        
        Public Property char32() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char32Column) = value
            End Set
        End Property
        
        Public Property char33() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char33Column) = value
            End Set
        End Property
        
        Public Property char34() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char34Column) = value
            End Set
        End Property
        
        Public Property char35() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char35Column) = value
            End Set
        End Property
        
        Public Property char36() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char36Column) = value
            End Set
        End Property
        
        Public Property char37() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char37Column) = value
            End Set
        End Property
        
        Public Property char38() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char38Column) = value
            End Set
        End Property
        
        Public Property char39() As String
            Get
                Try 
                    Return CType(Me(Me.tablecheque.char39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char39Column) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
