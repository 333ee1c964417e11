Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblStoffgehaltBaKompartimentRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_Mg_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Mg_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_Mg_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Mg_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_N_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.Gehalt_N_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_N_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_N_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_P_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.Gehalt_P_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_P_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_P_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_S_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.Gehalt_S_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_S_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_S_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGermBANull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.GermBAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGermBANull()
            Me(Me.tabletblStoffgehaltBaKompartiment.GermBAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblSortimentSGRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSortimentSG As tblSortimentSGDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSortimentSG = CType(Me.Table,tblSortimentSGDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.IDHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDLosNr() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.IDLosNrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDLosNr in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.IDLosNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBa() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.IDBaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDBa in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.IDBaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_EfmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Vol_EfmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_EfmoR in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Vol_EfmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_EfmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Vol_EfmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_EfmmR in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Vol_EfmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_SrmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Vol_SrmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_SrmmR in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Vol_SrmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_VfmmR_oA() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Vol_VfmmR_oAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_VfmmR_oA in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Vol_VfmmR_oAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Biomasse_mR_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Biomasse_mR_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Biomasse_mR_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Biomasse_mR_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_C_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Gehalt_C_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_C_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Gehalt_C_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_Ca_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Gehalt_Ca_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_Ca_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Gehalt_Ca_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_K_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Gehalt_K_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_K_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Gehalt_K_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_Mg_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Gehalt_Mg_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_Mg_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Gehalt_Mg_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_N_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Gehalt_N_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_N_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Gehalt_N_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_P_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Gehalt_P_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_P_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Gehalt_P_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_S_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Gehalt_S_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_S_kg in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Gehalt_S_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagStofflichesSortiment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.FlagStofflichesSortimentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FlagStofflichesSortiment in Tabelle tblSortimentSG ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.FlagStofflichesSortimentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagEnergetischesSortiment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.FlagEnergetischesSortimentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FlagEnergetischesSortiment in Tabelle tblSortimentSG ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.FlagEnergetischesSortimentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagUngenutzt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.FlagUngenutztColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FlagUngenutzt in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.FlagUngenutztColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sortiment() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.SortimentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Sortiment in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.SortimentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GermBA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.GermBAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GermBA in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.GermBAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_VfmoR_oA() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentSG.Vol_VfmoR_oAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_VfmoR_oA in Tabelle tblSortimentSG ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentSG.Vol_VfmoR_oAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.IDHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHiebNull()
            Me(Me.tabletblSortimentSG.IDHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDLosNrNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.IDLosNrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDLosNrNull()
            Me(Me.tabletblSortimentSG.IDLosNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDBaNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.IDBaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDBaNull()
            Me(Me.tabletblSortimentSG.IDBaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_EfmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Vol_EfmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_EfmoRNull()
            Me(Me.tabletblSortimentSG.Vol_EfmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_EfmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Vol_EfmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_EfmmRNull()
            Me(Me.tabletblSortimentSG.Vol_EfmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_SrmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Vol_SrmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_SrmmRNull()
            Me(Me.tabletblSortimentSG.Vol_SrmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_VfmmR_oANull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Vol_VfmmR_oAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_VfmmR_oANull()
            Me(Me.tabletblSortimentSG.Vol_VfmmR_oAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasse_mR_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Biomasse_mR_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasse_mR_kgNull()
            Me(Me.tabletblSortimentSG.Biomasse_mR_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_C_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Gehalt_C_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_C_kgNull()
            Me(Me.tabletblSortimentSG.Gehalt_C_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_Ca_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Gehalt_Ca_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_Ca_kgNull()
            Me(Me.tabletblSortimentSG.Gehalt_Ca_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_K_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Gehalt_K_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_K_kgNull()
            Me(Me.tabletblSortimentSG.Gehalt_K_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_Mg_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblSortimentSG.Gehalt_Mg_kgColumn)
        End Function
        
    End Class
    
End Class
