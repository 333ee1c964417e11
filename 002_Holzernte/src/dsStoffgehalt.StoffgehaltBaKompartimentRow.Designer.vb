Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblResBaHiebStoffgehaltRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_Mg_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Mg_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_Mg_kg in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Mg_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_N_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_N_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_N_kg in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_N_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_P_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_P_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_P_kg in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_P_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumGehalt_S_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_S_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumGehalt_S_kg in Tabelle tblResBaHiebStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_S_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.IDHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHiebNull()
            Me(Me.tabletblResBaHiebStoffgehalt.IDHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDBaNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.IDBaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDBaNull()
            Me(Me.tabletblResBaHiebStoffgehalt.IDBaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasse_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.Biomasse_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasse_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.Biomasse_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasseKomp_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.BiomasseKomp_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasseKomp_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.BiomasseKomp_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_C_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.SumGehalt_C_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_C_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_C_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_Ca_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Ca_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_Ca_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Ca_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_K_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.SumGehalt_K_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_K_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_K_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_Mg_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Mg_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_Mg_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_Mg_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_N_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.SumGehalt_N_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_N_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_N_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_P_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.SumGehalt_P_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_P_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_P_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSumGehalt_S_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblResBaHiebStoffgehalt.SumGehalt_S_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSumGehalt_S_kgNull()
            Me(Me.tabletblResBaHiebStoffgehalt.SumGehalt_S_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    Partial Public Class tblStoffgehaltBaKompartimentRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblStoffgehaltBaKompartiment As tblStoffgehaltBaKompartimentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblStoffgehaltBaKompartiment = CType(Me.Table,tblStoffgehaltBaKompartimentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.IDHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblStoffgehaltBaKompartiment ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBa() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.IDBaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDBa in Tabelle tblStoffgehaltBaKompartiment ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.IDBaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDKompartimentBericht() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.IDKompartimentBerichtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDKompartimentBericht in Tabelle tblStoffgehaltBaKompartiment "& _ 
                            "ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.IDKompartimentBerichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property KompartimentBericht() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.KompartimentBerichtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte KompartimentBericht in Tabelle tblStoffgehaltBaKompartiment i"& _ 
                            "st DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.KompartimentBerichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BiomasseKomp_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.BiomasseKomp_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BiomasseKomp_kg in Tabelle tblStoffgehaltBaKompartiment ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.BiomasseKomp_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_C_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_C_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_C_kg in Tabelle tblStoffgehaltBaKompartiment ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_C_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_Ca_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Ca_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_Ca_kg in Tabelle tblStoffgehaltBaKompartiment ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Ca_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_K_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_K_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_K_kg in Tabelle tblStoffgehaltBaKompartiment ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_K_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_Mg_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Mg_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_Mg_kg in Tabelle tblStoffgehaltBaKompartiment ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Mg_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_N_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_N_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_N_kg in Tabelle tblStoffgehaltBaKompartiment ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_N_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_P_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_P_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_P_kg in Tabelle tblStoffgehaltBaKompartiment ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_P_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gehalt_S_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_S_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gehalt_S_kg in Tabelle tblStoffgehaltBaKompartiment ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_S_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GermBA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehaltBaKompartiment.GermBAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GermBA in Tabelle tblStoffgehaltBaKompartiment ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehaltBaKompartiment.GermBAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.IDHiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDHiebNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.IDHiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDBaNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.IDBaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDBaNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.IDBaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDKompartimentBerichtNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.IDKompartimentBerichtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDKompartimentBerichtNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.IDKompartimentBerichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsKompartimentBerichtNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.KompartimentBerichtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetKompartimentBerichtNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.KompartimentBerichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasseKomp_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.BiomasseKomp_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasseKomp_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.BiomasseKomp_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_C_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.Gehalt_C_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_C_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_C_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_Ca_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Ca_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_Ca_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_Ca_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGehalt_K_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehaltBaKompartiment.Gehalt_K_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGehalt_K_kgNull()
            Me(Me.tabletblStoffgehaltBaKompartiment.Gehalt_K_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
