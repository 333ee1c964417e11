Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Vor4SortimenteDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnBaumart = New Global.System.Data.DataColumn("Baumart", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaumart)
            Me.columnSortiment = New Global.System.Data.DataColumn("Sortiment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortiment)
            Me.columnDatum = New Global.System.Data.DataColumn("Datum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatum)
            Me.columnWZSortKZ = New Global.System.Data.DataColumn("WZSortKZ", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWZSortKZ)
            Me.columnWZKombiSatzID = New Global.System.Data.DataColumn("WZKombiSatzID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWZKombiSatzID)
            Me.columnWZUsed = New Global.System.Data.DataColumn("WZUsed", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWZUsed)
            Me.columnHKSSorte = New Global.System.Data.DataColumn("HKSSorte", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHKSSorte)
            Me.columnGutevon = New Global.System.Data.DataColumn("Gutevon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGutevon)
            Me.columnGutebis = New Global.System.Data.DataColumn("Gutebis", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGutebis)
            Me.columnGutenext = New Global.System.Data.DataColumn("Gutenext", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGutenext)
            Me.columnKlammerstamm = New Global.System.Data.DataColumn("Klammerstamm", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKlammerstamm)
            Me.columnBaumfallende = New Global.System.Data.DataColumn("Baumfallende", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaumfallende)
            Me.columnKranBaum = New Global.System.Data.DataColumn("KranBaum", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKranBaum)
            Me.columnKranWipfel = New Global.System.Data.DataColumn("KranWipfel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKranWipfel)
            Me.columnLaengeMin_m = New Global.System.Data.DataColumn("LaengeMin_m", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaengeMin_m)
            Me.columnLaengeMax_m = New Global.System.Data.DataColumn("LaengeMax_m", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaengeMax_m)
            Me.columnLaengeZugabeWert = New Global.System.Data.DataColumn("LaengeZugabeWert", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaengeZugabeWert)
            Me.columnLaengeZugabeEinheit = New Global.System.Data.DataColumn("LaengeZugabeEinheit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaengeZugabeEinheit)
            Me.columnLaengeZugabeMin_cm = New Global.System.Data.DataColumn("LaengeZugabeMin_cm", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaengeZugabeMin_cm)
            Me.columnLaengeRund_m = New Global.System.Data.DataColumn("LaengeRund_m", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaengeRund_m)
            Me.columnEinheitMengeID = New Global.System.Data.DataColumn("EinheitMengeID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEinheitMengeID)
            Me.columnBHDMin_cmmR = New Global.System.Data.DataColumn("BHDMin_cmmR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBHDMin_cmmR)
            Me.columnBHDMax_cmmR = New Global.System.Data.DataColumn("BHDMax_cmmR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBHDMax_cmmR)
            Me.columnDmMin_cmoR = New Global.System.Data.DataColumn("DmMin_cmoR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDmMin_cmoR)
            Me.columnDmMax_cmoR = New Global.System.Data.DataColumn("DmMax_cmoR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDmMax_cmoR)
            Me.columnDzMin_cmoR = New Global.System.Data.DataColumn("DzMin_cmoR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDzMin_cmoR)
            Me.columnDzMax_cmoR = New Global.System.Data.DataColumn("DzMax_cmoR", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDzMax_cmoR)
            Me.columnEntrindet = New Global.System.Data.DataColumn("Entrindet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntrindet)
            Me.columnMittenring = New Global.System.Data.DataColumn("Mittenring", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMittenring)
            Me.columnVermessen = New Global.System.Data.DataColumn("Vermessen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVermessen)
            Me.columnAbgelaengt = New Global.System.Data.DataColumn("Abgelaengt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbgelaengt)
            Me.columnGesetzt = New Global.System.Data.DataColumn("Gesetzt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGesetzt)
            Me.columnAbgelegt = New Global.System.Data.DataColumn("Abgelegt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbgelegt)
            Me.columnBemerkung = New Global.System.Data.DataColumn("Bemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBemerkung)
            Me.columnINAKT = New Global.System.Data.DataColumn("INAKT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINAKT)
            Me.columnHerkunftID = New Global.System.Data.DataColumn("HerkunftID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHerkunftID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        Public Function NewVor4SortimenteRow() As Vor4SortimenteRow
            Return CType(Me.NewRow,Vor4SortimenteRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Vor4SortimenteRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Vor4SortimenteRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Vor4SortimenteRowChangedEvent) Is Nothing) Then
                RaiseEvent Vor4SortimenteRowChanged(Me, New Vor4SortimenteRowChangeEvent(CType(e.Row,Vor4SortimenteRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Vor4SortimenteRowChangingEvent) Is Nothing) Then
                RaiseEvent Vor4SortimenteRowChanging(Me, New Vor4SortimenteRowChangeEvent(CType(e.Row,Vor4SortimenteRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Vor4SortimenteRowDeletedEvent) Is Nothing) Then
                RaiseEvent Vor4SortimenteRowDeleted(Me, New Vor4SortimenteRowChangeEvent(CType(e.Row,Vor4SortimenteRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Vor4SortimenteRowDeletingEvent) Is Nothing) Then
                RaiseEvent Vor4SortimenteRowDeleting(Me, New Vor4SortimenteRowChangeEvent(CType(e.Row,Vor4SortimenteRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveVor4SortimenteRow(ByVal row As Vor4SortimenteRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class Vor4SortimenteRow
        Inherits Global.System.Data.DataRow
        
        Private tableVor4Sortimente As Vor4SortimenteDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVor4Sortimente = CType(Me.Table,Vor4SortimenteDataTable)
        End Sub
        
        Public Property ID As Integer
            Get
                Return CType(Me(Me.tableVor4Sortimente.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableVor4Sortimente.IDColumn) = value
            End Set
        End Property
        
        Public Property Baumart As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.BaumartColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.BaumartColumn) = value
            End Set
        End Property
        
        Public Property Sortiment As String
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.SortimentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.SortimentColumn) = value
            End Set
        End Property
        
        Public Property Datum As Date
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.DatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.DatumColumn) = value
            End Set
        End Property
        
        Public Property WZSortKZ As Single
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.WZSortKZColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.WZSortKZColumn) = value
            End Set
        End Property
        
        Public Property WZKombiSatzID As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.WZKombiSatzIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.WZKombiSatzIDColumn) = value
            End Set
        End Property
        
        Public Property WZUsed As Single
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.WZUsedColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.WZUsedColumn) = value
            End Set
        End Property
        
        Public Property HKSSorte As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.HKSSorteColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.HKSSorteColumn) = value
            End Set
        End Property
        
        Public Property Gutevon As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.GutevonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.GutevonColumn) = value
            End Set
        End Property
        
        Public Property Gutebis As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.GutebisColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.GutebisColumn) = value
            End Set
        End Property
        
        Public Property Gutenext As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.GutenextColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.GutenextColumn) = value
            End Set
        End Property
        
        Public Property Klammerstamm As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.KlammerstammColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.KlammerstammColumn) = value
            End Set
        End Property
        
        Public Property Baumfallende As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.BaumfallendeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.BaumfallendeColumn) = value
            End Set
        End Property
        
        Public Property KranBaum As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.KranBaumColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.KranBaumColumn) = value
            End Set
        End Property
        
        Public Property KranWipfel As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.KranWipfelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.KranWipfelColumn) = value
            End Set
        End Property
        
        Public Property LaengeMin_m As Single
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.LaengeMin_mColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.LaengeMin_mColumn) = value
            End Set
        End Property
        
        Public Property LaengeMax_m As Single
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.LaengeMax_mColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.LaengeMax_mColumn) = value
            End Set
        End Property
        
        Public Property LaengeZugabeWert As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.LaengeZugabeWertColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.LaengeZugabeWertColumn) = value
            End Set
        End Property
        
        Public Property LaengeZugabeEinheit As String
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.LaengeZugabeEinheitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.LaengeZugabeEinheitColumn) = value
            End Set
        End Property
        
        Public Property LaengeZugabeMin_cm As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.LaengeZugabeMin_cmColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.LaengeZugabeMin_cmColumn) = value
            End Set
        End Property
        
        Public Property LaengeRund_m As Single
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.LaengeRund_mColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.LaengeRund_mColumn) = value
            End Set
        End Property
        
        Public Property EinheitMengeID As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.EinheitMengeIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.EinheitMengeIDColumn) = value
            End Set
        End Property
        
        Public Property BHDMin_cmmR As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.BHDMin_cmmRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.BHDMin_cmmRColumn) = value
            End Set
        End Property
        
        Public Property BHDMax_cmmR As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.BHDMax_cmmRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.BHDMax_cmmRColumn) = value
            End Set
        End Property
        
        Public Property DmMin_cmoR As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.DmMin_cmoRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.DmMin_cmoRColumn) = value
            End Set
        End Property
        
        Public Property DmMax_cmoR As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.DmMax_cmoRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.DmMax_cmoRColumn) = value
            End Set
        End Property
        
        Public Property DzMin_cmoR As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.DzMin_cmoRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.DzMin_cmoRColumn) = value
            End Set
        End Property
        
        Public Property DzMax_cmoR As Short
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.DzMax_cmoRColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.DzMax_cmoRColumn) = value
            End Set
        End Property
        
        Public Property Entrindet As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.EntrindetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.EntrindetColumn) = value
            End Set
        End Property
        
        Public Property Mittenring As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.MittenringColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.MittenringColumn) = value
            End Set
        End Property
        
        Public Property Vermessen As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.VermessenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.VermessenColumn) = value
            End Set
        End Property
        
        Public Property Abgelaengt As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.AbgelaengtColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.AbgelaengtColumn) = value
            End Set
        End Property
        
        Public Property Gesetzt As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.GesetztColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.GesetztColumn) = value
            End Set
        End Property
        
        Public Property Abgelegt As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVor4Sortimente.AbgelegtColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVor4Sortimente.AbgelegtColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
