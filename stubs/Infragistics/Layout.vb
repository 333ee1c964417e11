' Stands in for the Infragistics control suite: grid layout objects (layout, override,
' bands, columns, headers, filters, row layouts, key mappings, print page layout).
' Settings that change nothing on the WinForms grid only hold their value.

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGridLayout
        Friend Grid As UltraGridBase

        Public Sub New()
            Override.Changed = Sub() If Grid IsNot Nothing Then Grid.ApplyOverride()
        End Sub

        Public Sub New(key As String)
            Me.New()
            Me.Key = key
        End Sub

        Public Property Appearance As New Appearance()
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionAppearance As New Appearance()
        Public Property CaptionVisible As DefaultableBoolean
        Public Property InterBandSpacing As Integer
        Public Property Key As String
        Public Property LoadStyle As LoadStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyle As ViewStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public ReadOnly Property ColScrollRegions As New ColScrollRegionsCollection()
        Public ReadOnly Property GroupByBox As New GroupByBox()
        Public ReadOnly Property Override As New UltraGridOverride()

        Private _bands As BandsCollection
        Public ReadOnly Property Bands As BandsCollection
            Get
                If _bands Is Nothing Then _bands = New BandsCollection(Me)
                Return _bands
            End Get
        End Property

        Public ReadOnly Property BandsSerializer As BandsSerializer
            Get
                Return New BandsSerializer(Bands)
            End Get
        End Property

        Public Sub ResetAppearance()
            Appearance = New Appearance()
        End Sub
    End Class

    Public Class UltraGridLayoutsCollection
        Private ReadOnly _list As New List(Of UltraGridLayout)
        Public Function Add(layout As UltraGridLayout) As Integer
            _list.Add(layout)
            Return _list.Count - 1
        End Function
    End Class

    Public Class UltraGridOverride
        Friend Changed As Action
        Private _allowAddNew As AllowAddNew
        Private _allowDelete As DefaultableBoolean
        Private _allowUpdate As DefaultableBoolean

        Public Property AllowAddNew As AllowAddNew
            Get
                Return _allowAddNew
            End Get
            Set(value As AllowAddNew)
                _allowAddNew = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property AllowDelete As DefaultableBoolean
            Get
                Return _allowDelete
            End Get
            Set(value As DefaultableBoolean)
                _allowDelete = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return _allowUpdate
            End Get
            Set(value As DefaultableBoolean)
                _allowUpdate = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property ActiveCellAppearance As New Appearance()
        Public Property ActiveRowAppearance As New Appearance()
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleHeader As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As New Appearance()
        Public Property CellAppearance As New Appearance()
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property DataErrorRowAppearance As New Appearance()
        Public Property DataErrorRowSelectorAppearance As New Appearance()
        Public Property ExpansionIndicator As ShowExpansionIndicator
        Public Property GroupByRowAppearance As New Appearance()
        Public Property HeaderAppearance As New Appearance()
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowAppearance As New Appearance()
        Public Property RowSelectorNumberStyle As RowSelectorNumberStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property SelectedCellAppearance As New Appearance()
        Public Property SelectedRowAppearance As New Appearance()
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeGroupByRow As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property TemplateAddRowAppearance As New Appearance()
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Appearance()
        Public Property BandLabelAppearance As New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As New Appearance()
    End Class

    Public Class ColScrollRegion
        Public Sub New(width As Integer)
        End Sub
    End Class

    Public Class ColScrollRegionsCollection
        Public Sub Add(region As ColScrollRegion)
        End Sub
    End Class

    Public Class CheckedListSettings
        Public Property CheckStateMember As String
    End Class

    Public Class BandsCollection
        Private ReadOnly _layout As UltraGridLayout
        Friend ReadOnly List As New List(Of UltraGridBand)

        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub

        Friend Sub Add(band As UltraGridBand)
            band.Layout = _layout
            List.Add(band)
        End Sub

        ' Bands the designer did not describe are made when first asked for.
        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                While List.Count <= index
                    Add(New UltraGridBand("", List.Count - 1))
                End While
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    Public Class BandsSerializer
        Private ReadOnly _bands As BandsCollection
        Friend Sub New(bands As BandsCollection)
            _bands = bands
        End Sub
        Public Sub Add(band As UltraGridBand)
            _bands.Add(band)
        End Sub
    End Class

    Public Class UltraGridBand
        Friend Layout As UltraGridLayout

        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
            _columns = New ColumnsCollection(Me)
            _filters = New ColumnFiltersCollection(Me)
            Override.Changed = Sub() If Grid IsNot Nothing Then Grid.ApplyOverride()
        End Sub

        Friend ReadOnly Property Grid As UltraGridBase
            Get
                If Layout Is Nothing Then Return Nothing
                Return Layout.Grid
            End Get
        End Property

        Friend ReadOnly Property Index As Integer
            Get
                If Layout Is Nothing Then Return 0
                Return Layout.Bands.List.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property Key As String

        ' The code tells bands apart by their text: the band's key.
        Public Overrides Function ToString() As String
            Return Key
        End Function

        Private ReadOnly _columns As ColumnsCollection
        Public ReadOnly Property Columns As ColumnsCollection
            Get
                Return _columns
            End Get
        End Property
        Private ReadOnly _filters As ColumnFiltersCollection
        Public ReadOnly Property ColumnFilters As ColumnFiltersCollection
            Get
                Return _filters
            End Get
        End Property
        Public Property ColHeaderLines As Integer
        Public Property GroupHeadersVisible As Boolean
        Public ReadOnly Property Header As New BandHeader()
        Public Property HeaderVisible As Boolean
        Public Property Hidden As Boolean
        Public ReadOnly Property Override As New UltraGridOverride()
        Public ReadOnly Property RowLayouts As New RowLayoutsCollection()
        Public Property RowLayoutStyle As RowLayoutStyle
        Public ReadOnly Property SortedColumns As New SortedColumnsCollection()
    End Class

    Public Class BandHeader
        Public Property Appearance As New Appearance()
        Public Property Caption As String
    End Class

    Public Class ColumnsCollection
        Private ReadOnly _band As UltraGridBand
        Friend ReadOnly List As New List(Of UltraGridColumn)

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Public Sub AddRange(columns As Object())
            For Each c As UltraGridColumn In columns
                c.Band = _band
                List.Add(c)
            Next
        End Sub

        Friend Function Find(key As String) As UltraGridColumn
            For Each c In List
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        ' A column the designer did not describe is made when first asked for.
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c = Find(key)
                If c Is Nothing Then
                    c = New UltraGridColumn(key)
                    c.Band = _band
                    List.Add(c)
                End If
                Return c
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class UltraGridColumn
        Friend Band As UltraGridBand
        Friend ValueListKey As String
        Private _hidden As Boolean
        Private _width As Integer
        Private _activation As Activation
        Private _header As ColumnHeader

        Public Sub New(key As String)
            Me.Key = key
            _header = New ColumnHeader(Me)
        End Sub

        Public Sub New(key As String, bandIndex As Integer)
            Me.New(key)
        End Sub

        Public Sub New(key As String, bandIndex As Integer, valueList As String)
            Me.New(key)
            ValueListKey = valueList
        End Sub

        Public Sub New(key As String, bandIndex As Integer, valueList As Object, sortedIndex As Integer, sortIndicator As SortIndicator, hidden As Boolean)
            Me.New(key)
            ValueListKey = TryCast(valueList, String)
            _hidden = hidden
        End Sub

        Friend Sub Changed()
            If Band IsNot Nothing AndAlso Band.Grid IsNot Nothing Then Band.Grid.SyncColumn(Me)
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As ColumnHeader
            Get
                Return _header
            End Get
        End Property

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value
                Changed()
            End Set
        End Property

        Public Property AutoCompleteMode As AutoCompleteMode
        Public Property CellAppearance As New Appearance()
        Public Property CellClickAction As CellClickAction
        Public Property DefaultCellValue As Object
        Public Property EditorComponent As Object
        Public Property Format As String
        Public Property InvalidValueBehavior As InvalidValueBehavior
        Public Property MaskClipMode As MaskMode
        Public Property MaskDataMode As MaskMode
        Public Property MaskDisplayMode As MaskMode
        Public Property MaskInput As String
        Public Property MaxValue As Object
        Public Property NullText As String
        Public Property PadChar As Char
        Public Property PromptChar As Char
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo()
        Public Property Style As ColumnStyle
    End Class

    Public Class ColumnHeader
        Private ReadOnly _column As UltraGridColumn
        Private _caption As String

        Friend Sub New(column As UltraGridColumn)
            _column = column
        End Sub

        Public Property Caption As String
            Get
                If _caption Is Nothing Then Return _column.Key
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                _column.Changed()
            End Set
        End Property

        Public Property Appearance As New Appearance()
        Public Property FixedHeaderIndicator As FixedHeaderIndicator
        Public Property TextOrientation As TextOrientationInfo
        Public Property VisiblePosition As Integer
    End Class

    Public Class ColumnFiltersCollection
        Private ReadOnly _band As UltraGridBand
        Friend ReadOnly List As New List(Of ColumnFilter)

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Default Public ReadOnly Property Item(key As String) As ColumnFilter
            Get
                For Each f In List
                    If String.Equals(f.Key, key, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                Dim nf As New ColumnFilter(key, _band)
                List.Add(nf)
                Return nf
            End Get
        End Property
    End Class

    Public Class ColumnFilter
        Friend ReadOnly Key As String

        Friend Sub New(key As String, band As UltraGridBand)
            Me.Key = key
            FilterConditions = New FilterConditionsCollection(band)
        End Sub

        Public ReadOnly Property FilterConditions As FilterConditionsCollection
    End Class

    Public Class FilterConditionsCollection
        Private ReadOnly _band As UltraGridBand
        Friend ReadOnly List As New List(Of KeyValuePair(Of FilterComparisionOperator, Object))

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Public Function Add(op As FilterComparisionOperator, value As Object) As Integer
            List.Add(New KeyValuePair(Of FilterComparisionOperator, Object)(op, value))
            If _band.Grid IsNot Nothing Then _band.Grid.ApplyFilters()
            Return List.Count - 1
        End Function

        Public Sub Clear()
            List.Clear()
            If _band.Grid IsNot Nothing Then _band.Grid.ApplyFilters()
        End Sub
    End Class

    Public Class SortedColumnsCollection
        Public Sub RefreshSort(regroup As Boolean)
        End Sub
    End Class

    Public Class RowLayout
        Public Sub New(key As String)
        End Sub
        Public ReadOnly Property ColumnInfos As New RowLayoutColumnInfosCollection()
        Public Property RowLayoutStyle As RowLayoutStyle
    End Class

    Public Class RowLayoutsCollection
        Public Sub AddRange(layouts As RowLayout())
        End Sub
    End Class

    Public Class RowLayoutColumnInfo
        Friend Sub New()
        End Sub
        Public Sub New(context As RowLayoutColumnInfoContext, key As String, bandIndex As Integer, visible As DefaultableBoolean)
        End Sub
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property PreferredCellSize As Size
        Public Property SpanX As Integer
        Public Property SpanY As Integer
    End Class

    Public Class RowLayoutColumnInfosCollection
        Public Sub AddRange(infos As RowLayoutColumnInfo())
        End Sub
    End Class

    Public Class GridKeyActionMapping
        Public Sub New(keyCode As Keys, actionCode As UltraGridAction, stateDisallowed As UltraGridState, stateRequired As UltraGridState, specialKeysDisallowed As SpecialKeys, specialKeysRequired As SpecialKeys)
            Me.KeyCode = keyCode
            Me.ActionCode = actionCode
            Me.StateDisallowed = stateDisallowed
            Me.StateRequired = stateRequired
            Me.SpecialKeysDisallowed = specialKeysDisallowed
            Me.SpecialKeysRequired = specialKeysRequired
        End Sub
        Public Property KeyCode As Keys
        Public Property ActionCode As UltraGridAction
        Public Property StateDisallowed As UltraGridState
        Public Property StateRequired As UltraGridState
        Public Property SpecialKeysDisallowed As SpecialKeys
        Public Property SpecialKeysRequired As SpecialKeys
    End Class

    Public Class GridKeyActionMappings
        Implements IEnumerable
        Private ReadOnly _list As New List(Of GridKeyActionMapping)
        Public Function Add(mapping As GridKeyActionMapping) As Integer
            _list.Add(mapping)
            Return _list.Count - 1
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class LogicalPageLayoutInfo
        Public Property ClippingOverride As ClippingOverride
        Public Property FitWidthToPages As Integer
        Public Property PageFooter As String
        Public ReadOnly Property PageFooterAppearance As New Appearance()
        Public Property PageFooterBorderStyle As UIElementBorderStyle
        Public Property PageFooterHeight As Integer
        Public Property PageHeader As String
        Public ReadOnly Property PageHeaderAppearance As New Appearance()
        Public Property PageHeaderBorderStyle As UIElementBorderStyle
        Public Property PageHeaderHeight As Integer
    End Class

End Namespace
