Option Strict Off
Option Explicit On

Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSortimentSGRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_Mg_kgNull()
            Me(Me.tabletblSortimentSG.Gehalt_Mg_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_N_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Gehalt_N_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_N_kgNull()
            Me(Me.tabletblSortimentSG.Gehalt_N_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_P_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Gehalt_P_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_P_kgNull()
            Me(Me.tabletblSortimentSG.Gehalt_P_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_S_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Gehalt_S_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_S_kgNull()
            Me(Me.tabletblSortimentSG.Gehalt_S_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagStofflichesSortimentNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.FlagStofflichesSortimentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagStofflichesSortimentNull()
            Me(Me.tabletblSortimentSG.FlagStofflichesSortimentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagEnergetischesSortimentNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.FlagEnergetischesSortimentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagEnergetischesSortimentNull()
            Me(Me.tabletblSortimentSG.FlagEnergetischesSortimentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagUngenutztNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.FlagUngenutztColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagUngenutztNull()
            Me(Me.tabletblSortimentSG.FlagUngenutztColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSortimentNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.SortimentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSortimentNull()
            Me(Me.tabletblSortimentSG.SortimentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGermBANull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.GermBAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGermBANull()
            Me(Me.tabletblSortimentSG.GermBAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_VfmoR_oANull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Vol_VfmoR_oAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_VfmoR_oANull()
            Me(Me.tabletblSortimentSG.Vol_VfmoR_oAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblStoffgehaltBaKompUngenutztRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblStoffgehaltBaKompUngenutzt As tblStoffgehaltBaKompUngenutztDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblStoffgehaltBaKompUngenutzt = CType(Me.Table,tblStoffgehaltBaKompUngenutztDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblStoffgehaltBaKompUngenutzt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBa() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDBaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDBa in Tabelle tblStoffgehaltBaKompUngenutzt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDBaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDKompartimentBericht() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDKompartimentBerichtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDKompartimentBericht in Tabelle tblStoffgehaltBaKompUngenu"& _ 
                            "tzt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDKompartimentBerichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property KompartimentBericht() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.KompartimentBerichtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte KompartimentBericht in Tabelle tblStoffgehaltBaKompUngenutz"& _ 
                            "t ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.KompartimentBerichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BiomasseKomp_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.BiomasseKomp_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BiomasseKomp_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.BiomasseKomp_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_C_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_C_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_C_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_C_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_Ca_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Ca_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_Ca_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Ca_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_K_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_K_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_K_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_K_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_Mg_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Mg_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_Mg_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Mg_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_N_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_N_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_N_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_N_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_P_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_P_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_P_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_P_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_S_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_S_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_S_kg in Tabelle tblStoffgehaltBaKompUngenutzt ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_S_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GermBA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompUngenutzt.GermBAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GermBA in Tabelle tblStoffgehaltBaKompUngenutzt ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompUngenutzt.GermBAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.IDHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHiebNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDBaNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.IDBaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDBaNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDBaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDKompartimentBerichtNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.IDKompartimentBerichtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDKompartimentBerichtNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.IDKompartimentBerichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsKompartimentBerichtNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.KompartimentBerichtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetKompartimentBerichtNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.KompartimentBerichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasseKomp_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.BiomasseKomp_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasseKomp_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.BiomasseKomp_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_C_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_C_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_C_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_C_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_Ca_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Ca_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_Ca_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Ca_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_K_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_K_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_K_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_K_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_Mg_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Mg_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_Mg_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_Mg_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_N_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_N_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_N_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_N_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_P_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_P_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_P_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_P_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_S_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_S_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_S_kgNull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.Gehalt_S_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGermBANull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompUngenutzt.GermBAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGermBANull()
            Me(Me.tabletblStoffgehaltBaKompUngenutzt.GermBAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Partial Class tblHiebRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblHiebRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As tblHiebRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As tblHiebRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
    End Class
    
End Class
