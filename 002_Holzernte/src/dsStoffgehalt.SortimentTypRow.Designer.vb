Option Strict Off
Option Explicit On

Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSortimentTypRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_C_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumGehalt_C_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_C_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumGehalt_C_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_Ca_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumGehalt_Ca_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_Ca_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumGehalt_Ca_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_K_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumGehalt_K_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_K_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumGehalt_K_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_Mg_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumGehalt_Mg_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_Mg_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumGehalt_Mg_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_N_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumGehalt_N_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_N_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumGehalt_N_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_P_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumGehalt_P_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_P_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumGehalt_P_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_S_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumGehalt_S_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_S_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumGehalt_S_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.IDHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHiebNull()
            Me(Me.tabletblSortimentTyp.IDHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSortimentTypNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SortimentTypColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSortimentTypNull()
            Me(Me.tabletblSortimentTyp.SortimentTypColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumVol_EfmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumVol_EfmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumVol_EfmmRNull()
            Me(Me.tabletblSortimentTyp.SumVol_EfmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumVol_SrmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumVol_SrmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumVol_SrmmRNull()
            Me(Me.tabletblSortimentTyp.SumVol_SrmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumBiomasse_mR_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumBiomasse_mR_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumBiomasse_mR_kgNull()
            Me(Me.tabletblSortimentTyp.SumBiomasse_mR_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_C_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumGehalt_C_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_C_kgNull()
            Me(Me.tabletblSortimentTyp.SumGehalt_C_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_Ca_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumGehalt_Ca_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_Ca_kgNull()
            Me(Me.tabletblSortimentTyp.SumGehalt_Ca_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_K_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumGehalt_K_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_K_kgNull()
            Me(Me.tabletblSortimentTyp.SumGehalt_K_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_Mg_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumGehalt_Mg_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_Mg_kgNull()
            Me(Me.tabletblSortimentTyp.SumGehalt_Mg_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_N_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumGehalt_N_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_N_kgNull()
            Me(Me.tabletblSortimentTyp.SumGehalt_N_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_P_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumGehalt_P_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_P_kgNull()
            Me(Me.tabletblSortimentTyp.SumGehalt_P_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_S_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentTyp.SumGehalt_S_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_S_kgNull()
            Me(Me.tabletblSortimentTyp.SumGehalt_S_kgColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblResBaHiebRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblResBaHieb As tblResBaHiebDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblResBaHieb = CType(Me.Table,tblResBaHiebDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHieb.IDHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblResBaHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHieb.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBa() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHieb.IDBaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDBa in Tabelle tblResBaHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHieb.IDBaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Biomasse_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHieb.Biomasse_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Biomasse_kg in Tabelle tblResBaHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHieb.Biomasse_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BiomasseKomp_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHieb.BiomasseKomp_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BiomasseKomp_kg in Tabelle tblResBaHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHieb.BiomasseKomp_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gesamt_Stck() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHieb.Gesamt_StckColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gesamt_Stck in Tabelle tblResBaHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHieb.Gesamt_StckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHieb.IDHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHiebNull()
            Me(Me.tabletblResBaHieb.IDHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDBaNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHieb.IDBaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDBaNull()
            Me(Me.tabletblResBaHieb.IDBaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasse_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHieb.Biomasse_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasse_kgNull()
            Me(Me.tabletblResBaHieb.Biomasse_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasseKomp_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHieb.BiomasseKomp_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasseKomp_kgNull()
            Me(Me.tabletblResBaHieb.BiomasseKomp_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGesamt_StckNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHieb.Gesamt_StckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGesamt_StckNull()
            Me(Me.tabletblResBaHieb.Gesamt_StckColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblResBaHiebStoffgehaltRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblResBaHiebStoffgehalt As tblResBaHiebStoffgehaltDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblResBaHiebStoffgehalt = CType(Me.Table,tblResBaHiebStoffgehaltDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.IDHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBa() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.IDBaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDBa in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.IDBaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Biomasse_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.Biomasse_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Biomasse_kg in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.Biomasse_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BiomasseKomp_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.BiomasseKomp_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BiomasseKomp_kg in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.BiomasseKomp_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_C_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_C_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_C_kg in Tabelle tblResBaHiebStoffgehalt ist DBNull." & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_C_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_Ca_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Ca_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_Ca_kg in Tabelle tblResBaHiebStoffgehalt ist DBNul" & _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Ca_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_K_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_K_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_K_kg in Tabelle tblResBaHiebStoffgehalt ist DBNul" & _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_K_kgColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
