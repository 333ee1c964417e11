Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblStoffgehaltRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_VfmoR_oA() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Vol_VfmoR_oAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_VfmoR_oA in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Vol_VfmoR_oAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_VfmmR_oA() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Vol_VfmmR_oAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_VfmmR_oA in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Vol_VfmmR_oAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Biomasse_mR_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Biomasse_mR_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Biomasse_mR_kg in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Biomasse_mR_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Biomasse_oR_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Biomasse_oR_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Biomasse_oR_kg in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Biomasse_oR_kgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FStufeID() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.FStufeIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FStufeID in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.FStufeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HStufeID() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.HStufeIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HStufeID in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.HStufeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mBHDArith_cmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.mBHDArith_cmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mBHDArith_cmmR in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.mBHDArith_cmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gesamt_Stck() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Gesamt_StckColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gesamt_Stck in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Gesamt_StckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mVolVorrat_Vfm() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.mVolVorrat_VfmColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mVolVorrat_Vfm in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.mVolVorrat_VfmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mVolNVDerb_EfmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.mVolNVDerb_EfmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mVolNVDerb_EfmoR in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.mVolNVDerb_EfmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDBaNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.IDBaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDBaNull()
            Me(Me.tabletblStoffgehalt.IDBaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDKollektivNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.IDKollektivColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDKollektivNull()
            Me(Me.tabletblStoffgehalt.IDKollektivColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGermBANull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.GermBAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGermBANull()
            Me(Me.tabletblStoffgehalt.GermBAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDLosNrNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.IDLosNrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDLosNrNull()
            Me(Me.tabletblStoffgehalt.IDLosNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSortimentNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.SortimentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSortimentNull()
            Me(Me.tabletblStoffgehalt.SortimentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHksSorteNameNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.HksSorteNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHksSorteNameNull()
            Me(Me.tabletblStoffgehalt.HksSorteNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHKSSorteIDNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.HKSSorteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHKSSorteIDNull()
            Me(Me.tabletblStoffgehalt.HKSSorteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAnzahlNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.AnzahlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAnzahlNull()
            Me(Me.tabletblStoffgehalt.AnzahlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmDm_cmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.mDm_cmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmDm_cmoRNull()
            Me(Me.tabletblStoffgehalt.mDm_cmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_EfmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Vol_EfmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_EfmoRNull()
            Me(Me.tabletblStoffgehalt.Vol_EfmoRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_EfmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Vol_EfmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_EfmmRNull()
            Me(Me.tabletblStoffgehalt.Vol_EfmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_SrmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Vol_SrmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_SrmmRNull()
            Me(Me.tabletblStoffgehalt.Vol_SrmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGewicht_tAtroNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Gewicht_tAtroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGewicht_tAtroNull()
            Me(Me.tabletblStoffgehalt.Gewicht_tAtroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGewicht_tAtro_oANull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Gewicht_tAtro_oAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGewicht_tAtro_oANull()
            Me(Me.tabletblStoffgehalt.Gewicht_tAtro_oAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_VfmoR_oANull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Vol_VfmoR_oAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_VfmoR_oANull()
            Me(Me.tabletblStoffgehalt.Vol_VfmoR_oAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVol_VfmmR_oANull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Vol_VfmmR_oAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVol_VfmmR_oANull()
            Me(Me.tabletblStoffgehalt.Vol_VfmmR_oAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasse_mR_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Biomasse_mR_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasse_mR_kgNull()
            Me(Me.tabletblStoffgehalt.Biomasse_mR_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBiomasse_oR_kgNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Biomasse_oR_kgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBiomasse_oR_kgNull()
            Me(Me.tabletblStoffgehalt.Biomasse_oR_kgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFStufeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.FStufeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFStufeIDNull()
            Me(Me.tabletblStoffgehalt.FStufeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHStufeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.HStufeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHStufeIDNull()
            Me(Me.tabletblStoffgehalt.HStufeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmBHDArith_cmmRNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.mBHDArith_cmmRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmBHDArith_cmmRNull()
            Me(Me.tabletblStoffgehalt.mBHDArith_cmmRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGesamt_StckNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.Gesamt_StckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGesamt_StckNull()
            Me(Me.tabletblStoffgehalt.Gesamt_StckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmVolVorrat_VfmNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.mVolVorrat_VfmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmVolVorrat_VfmNull()
            Me(Me.tabletblStoffgehalt.mVolVorrat_VfmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmVolNVDerb_EfmoRNull() As Boolean
            Return Me.IsNull(Me.tabletblStoffgehalt.mVolNVDerb_EfmoRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmVolNVDerb_EfmoRNull()
            Me(Me.tabletblStoffgehalt.mVolNVDerb_EfmoRColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblSortimentTypRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSortimentTyp As tblSortimentTypDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSortimentTyp = CType(Me.Table,tblSortimentTypDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.IDHiebColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDHieb in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SortimentTyp() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SortimentTypColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SortimentTyp in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SortimentTypColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumVol_EfmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumVol_EfmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumVol_EfmmR in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumVol_EfmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumVol_SrmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumVol_SrmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumVol_SrmmR in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumVol_SrmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SumBiomasse_mR_kg() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSortimentTyp.SumBiomasse_mR_kgColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SumBiomasse_mR_kg in Tabelle tblSortimentTyp ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSortimentTyp.SumBiomasse_mR_kgColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
