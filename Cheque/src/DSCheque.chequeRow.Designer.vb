Option Strict Off
Option Explicit On

Namespace Cheque
Partial Public Class DSCheque
    Inherits Global.System.Data.DataSet
    
    Partial Public Class chequeRow
        Inherits Global.System.Data.DataRow
        
        Public Property char40() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char40Column) = value
            End Set
        End Property
        
        Public Property char41() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char41Column) = value
            End Set
        End Property
        
        Public Property char42() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char42Column) = value
            End Set
        End Property
        
        Public Property char43() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char43Column) = value
            End Set
        End Property
        
        Public Property char44() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char44Column) = value
            End Set
        End Property
        
        Public Property char45() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char45Column) = value
            End Set
        End Property
        
        Public Property char46() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char46Column) = value
            End Set
        End Property
        
        Public Property char47() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char47Column) = value
            End Set
        End Property
        
        Public Property char48() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char48Column) = value
            End Set
        End Property
        
        Public Property char49() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char49Column) = value
            End Set
        End Property
        
        Public Property char50() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char50Column) = value
            End Set
        End Property
        
        Public Property char51() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char51Column) = value
            End Set
        End Property
        
        Public Property char52() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char52Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char52Column) = value
            End Set
        End Property
        
        Public Property char53() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.char53Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.char53Column) = value
            End Set
        End Property
        
        Public Property cp1noDepart() As Double
            Get
                Try
                    Return CType(Me(Me.tablecheque.cp1noDepartColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.cp1noDepartColumn) = value
            End Set
        End Property
        
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablecheque.idColumn),Integer)
            End Get
            Set
                Me(Me.tablecheque.idColumn) = value
            End Set
        End Property
        
        Public Property idBanque() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecheque.idBanqueColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.idBanqueColumn) = value
            End Set
        End Property
        
        Public Property mircString() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.mircStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.mircStringColumn) = value
            End Set
        End Property
        
        Public Property nbCheque() As Double
            Get
                Try
                    Return CType(Me(Me.tablecheque.nbChequeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.nbChequeColumn) = value
            End Set
        End Property
        
        Public Property nbChequePage() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecheque.nbChequePageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.nbChequePageColumn) = value
            End Set
        End Property
        
        Public Property nbCopy() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecheque.nbCopyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.nbCopyColumn) = value
            End Set
        End Property
        
        Public Property nomCheque() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.nomChequeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.nomChequeColumn) = value
            End Set
        End Property
        
        Public Property nbNo() As Byte
            Get
                Try
                    Return CType(Me(Me.tablecheque.nbNoColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.nbNoColumn) = value
            End Set
        End Property
        
        Public Property order() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.orderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.orderColumn) = value
            End Set
        End Property
        
        Public Property paysage() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecheque.paysageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.paysageColumn) = value
            End Set
        End Property
        
        Public Property portrait() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecheque.portraitColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.portraitColumn) = value
            End Set
        End Property
        
        Public Property typePapier() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.typePapierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.typePapierColumn) = value
            End Set
        End Property
        
        Public Property ajusteurHori() As Double
            Get
                Try
                    Return CType(Me(Me.tablecheque.ajusteurHoriColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.ajusteurHoriColumn) = value
            End Set
        End Property
        
        Public Property ajusteurVerti() As Double
            Get
                Try
                    Return CType(Me(Me.tablecheque.ajusteurVertiColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.ajusteurVertiColumn) = value
            End Set
        End Property
        
        Public Property chequeComplet() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablecheque.chequeCompletColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.chequeCompletColumn) = value
            End Set
        End Property
        
        Public Property modulo() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecheque.moduloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.moduloColumn) = value
            End Set
        End Property
        
        Public Property moduloMethode() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.moduloMethodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.moduloMethodeColumn) = value
            End Set
        End Property
        
        Public Property useModulo() As Boolean
            Get
                Try
                    Return CType(Me(Me.tablecheque.useModuloColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.useModuloColumn) = value
            End Set
        End Property
        
        Public Property hauteurCheque() As Double
            Get
                Try
                    Return CType(Me(Me.tablecheque.hauteurChequeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.hauteurChequeColumn) = value
            End Set
        End Property
        
        Public Property preassemble() As Integer
            Get
                Try
                    Return CType(Me(Me.tablecheque.preassembleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.preassembleColumn) = value
            End Set
        End Property
        
        Public Property typeImp() As String
            Get
                Try
                    Return CType(Me(Me.tablecheque.typeImpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecheque.typeImpColumn) = value
            End Set
        End Property
        
        Public Function Ischar14Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char14Column)
        End Function
        
        Public Sub Setchar14Null()
            Me(Me.tablecheque.char14Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar15Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char15Column)
        End Function
        
        Public Sub Setchar15Null()
            Me(Me.tablecheque.char15Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar16Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char16Column)
        End Function
        
        Public Sub Setchar16Null()
            Me(Me.tablecheque.char16Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar17Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char17Column)
        End Function
        
        Public Sub Setchar17Null()
            Me(Me.tablecheque.char17Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar18Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char18Column)
        End Function
        
        Public Sub Setchar18Null()
            Me(Me.tablecheque.char18Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar19Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char19Column)
        End Function
        
        Public Sub Setchar19Null()
            Me(Me.tablecheque.char19Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar20Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char20Column)
        End Function
        
        Public Sub Setchar20Null()
            Me(Me.tablecheque.char20Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar21Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char21Column)
        End Function
        
        Public Sub Setchar21Null()
            Me(Me.tablecheque.char21Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar22Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char22Column)
        End Function
        
        Public Sub Setchar22Null()
            Me(Me.tablecheque.char22Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar23Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char23Column)
        End Function
        
        Public Sub Setchar23Null()
            Me(Me.tablecheque.char23Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar24Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char24Column)
        End Function
        
        Public Sub Setchar24Null()
            Me(Me.tablecheque.char24Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar25Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char25Column)
        End Function
        
        Public Sub Setchar25Null()
            Me(Me.tablecheque.char25Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar26Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char26Column)
        End Function
        
        Public Sub Setchar26Null()
            Me(Me.tablecheque.char26Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar27Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char27Column)
        End Function
        
        Public Sub Setchar27Null()
            Me(Me.tablecheque.char27Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar28Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char28Column)
        End Function
        
        Public Sub Setchar28Null()
            Me(Me.tablecheque.char28Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar29Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char29Column)
        End Function
        
        Public Sub Setchar29Null()
            Me(Me.tablecheque.char29Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar30Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char30Column)
        End Function
        
        Public Sub Setchar30Null()
            Me(Me.tablecheque.char30Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar31Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char31Column)
        End Function
        
        Public Sub Setchar31Null()
            Me(Me.tablecheque.char31Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar32Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char32Column)
        End Function
        
        Public Sub Setchar32Null()
            Me(Me.tablecheque.char32Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar33Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char33Column)
        End Function
        
        Public Sub Setchar33Null()
            Me(Me.tablecheque.char33Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar34Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char34Column)
        End Function
        
        Public Sub Setchar34Null()
            Me(Me.tablecheque.char34Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar35Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char35Column)
        End Function
        
        Public Sub Setchar35Null()
            Me(Me.tablecheque.char35Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar36Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char36Column)
        End Function
        
        Public Sub Setchar36Null()
            Me(Me.tablecheque.char36Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar37Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char37Column)
        End Function
        
        Public Sub Setchar37Null()
            Me(Me.tablecheque.char37Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar38Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char38Column)
        End Function
        
        Public Sub Setchar38Null()
            Me(Me.tablecheque.char38Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar39Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char39Column)
        End Function
        
        Public Sub Setchar39Null()
            Me(Me.tablecheque.char39Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar40Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char40Column)
        End Function
        
        Public Sub Setchar40Null()
            Me(Me.tablecheque.char40Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar41Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char41Column)
        End Function
        
        Public Sub Setchar41Null()
            Me(Me.tablecheque.char41Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar42Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char42Column)
        End Function
        
        Public Sub Setchar42Null()
            Me(Me.tablecheque.char42Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar43Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char43Column)
        End Function
        
        Public Sub Setchar43Null()
            Me(Me.tablecheque.char43Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar44Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char44Column)
        End Function
        
        Public Sub Setchar44Null()
            Me(Me.tablecheque.char44Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar45Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char45Column)
        End Function
        
        Public Sub Setchar45Null()
            Me(Me.tablecheque.char45Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar46Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char46Column)
        End Function
        
        Public Sub Setchar46Null()
            Me(Me.tablecheque.char46Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar47Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char47Column)
        End Function
        
        Public Sub Setchar47Null()
            Me(Me.tablecheque.char47Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar48Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char48Column)
        End Function
        
        Public Sub Setchar48Null()
            Me(Me.tablecheque.char48Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar49Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char49Column)
        End Function
        
        Public Sub Setchar49Null()
            Me(Me.tablecheque.char49Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar50Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char50Column)
        End Function
        
        Public Sub Setchar50Null()
            Me(Me.tablecheque.char50Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar51Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char51Column)
        End Function
        
        Public Sub Setchar51Null()
            Me(Me.tablecheque.char51Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar52Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char52Column)
        End Function
        
        Public Sub Setchar52Null()
            Me(Me.tablecheque.char52Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function Ischar53Null() As Boolean
            Return Me.IsNull(Me.tablecheque.char53Column)
        End Function
        
    End Class
    
End Class
End Namespace
