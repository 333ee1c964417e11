Option Strict Off
Option Explicit On

#Region "dsStoffgehalt"

Partial Public Class dsStoffgehalt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblHiebRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Distr() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.DistrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Distr in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.DistrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Abt() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.AbtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Abt in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.AbtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Be() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.BeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Be in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.BeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Teilflaeche() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.TeilflaecheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Teilflaeche in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.TeilflaecheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hiebsflaeche_ha() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.Hiebsflaeche_haColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Hiebsflaeche_ha in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.Hiebsflaeche_haColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Jahr() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.JahrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Jahr in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.JahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FaName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.FaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FaName in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.FaNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FbName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.FbNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FbName in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.FbNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagEnergieHolz() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletblHieb.FlagEnergieHolzColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FlagEnergieHolz in Tabelle tblHieb ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHieb.FlagEnergieHolzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIdHerkunftNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.IdHerkunftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIdHerkunftNull()
            Me(Me.tabletblHieb.IdHerkunftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIdFBNummerNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.IdFBNummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIdFBNummerNull()
            Me(Me.tabletblHieb.IdFBNummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHiebNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.HiebColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHiebNull()
            Me(Me.tabletblHieb.HiebColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVarianteNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.VarianteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVarianteNull()
            Me(Me.tabletblHieb.VarianteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBetriebsklasseNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.BetriebsklasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBetriebsklasseNull()
            Me(Me.tabletblHieb.BetriebsklasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRevierNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.RevierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRevierNull()
            Me(Me.tabletblHieb.RevierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDistrNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.DistrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDistrNull()
            Me(Me.tabletblHieb.DistrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAbtNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.AbtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAbtNull()
            Me(Me.tabletblHieb.AbtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBeNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.BeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBeNull()
            Me(Me.tabletblHieb.BeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTeilflaecheNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.TeilflaecheColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTeilflaecheNull()
            Me(Me.tabletblHieb.TeilflaecheColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHiebsflaeche_haNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.Hiebsflaeche_haColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHiebsflaeche_haNull()
            Me(Me.tabletblHieb.Hiebsflaeche_haColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsJahrNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.JahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetJahrNull()
            Me(Me.tabletblHieb.JahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFaNameNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.FaNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFaNameNull()
            Me(Me.tabletblHieb.FaNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFbNameNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.FbNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFbNameNull()
            Me(Me.tabletblHieb.FbNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagEnergieHolzNull() As Boolean
            Return Me.IsNull(Me.tabletblHieb.FlagEnergieHolzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagEnergieHolzNull()
            Me(Me.tabletblHieb.FlagEnergieHolzColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblStoffgehaltRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblStoffgehalt As tblStoffgehaltDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblStoffgehalt = CType(Me.Table,tblStoffgehaltDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDHieb() As Integer
            Get
                Return CType(Me(Me.tabletblStoffgehalt.IDHiebColumn),Integer)
            End Get
            Set
                Me(Me.tabletblStoffgehalt.IDHiebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDBa() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.IDBaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDBa in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.IDBaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDKollektiv() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.IDKollektivColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDKollektiv in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.IDKollektivColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GermBA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.GermBAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte GermBA in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.GermBAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDLosNr() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.IDLosNrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IDLosNr in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.IDLosNrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sortiment() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.SortimentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Sortiment in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.SortimentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HksSorteName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.HksSorteNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HksSorteName in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.HksSorteNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HKSSorteID() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.HKSSorteIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte HKSSorteID in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.HKSSorteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Anzahl() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.AnzahlColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Anzahl in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.AnzahlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property mDm_cmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.mDm_cmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mDm_cmoR in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.mDm_cmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_EfmoR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Vol_EfmoRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_EfmoR in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Vol_EfmoRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_EfmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Vol_EfmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_EfmmR in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Vol_EfmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vol_SrmmR() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Vol_SrmmRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Vol_SrmmR in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Vol_SrmmRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gewicht_tAtro() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Gewicht_tAtroColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gewicht_tAtro in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Gewicht_tAtroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gewicht_tAtro_oA() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblStoffgehalt.Gewicht_tAtro_oAColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gewicht_tAtro_oA in Tabelle tblStoffgehalt ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStoffgehalt.Gewicht_tAtro_oAColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
#End Region
