' Stands in for the Infragistics control suite: appearance and value-list objects.
' They only hold what is set.

Namespace Infragistics.Win

    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorDisabled As Color
        Public Property BackColorDisabled2 As Color
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderAlpha As Alpha
        Public Property BorderColor As Color
        Public Property BorderColor3DBase As Color
        Public Property Cursor As Cursor
        Public Property ForeColor As Color
        Public Property ForeColorDisabled As Color
        Public Property ImageHAlign As HAlign
        Public Property TextHAlign As HAlign
        Public Property TextTrimming As TextTrimming
        Public ReadOnly Property FontData As New FontData()

        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property
    End Class

    Public Class FontData
        Public Property BoldAsString As String
        Public Property SizeInPoints As Single
    End Class

    Public Class PrintPreviewSettings
        Public Property DialogHeight As Integer
        Public Property DialogWidth As Integer
        Public Property Zoom As Double
    End Class

    Public Class TextOrientationInfo
        ''' <summary>
        ''' The constructor ignores degrees and flowDirection, so this stub keeps no orientation;
        ''' the Infragistics class keeps both as its Degrees and FlowDirection properties.
        ''' </summary>
        Public Sub New(degrees As Integer, flowDirection As TextFlowDirection)
        End Sub
    End Class

    Public Class EmbeddableEditorBase
        Friend Owner As Control
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.ContainsFocus
            End Get
        End Property
    End Class

    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String

        Public Overrides Function ToString() As String
            If String.IsNullOrEmpty(DisplayText) Then Return Convert.ToString(DataValue)
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Friend ReadOnly List As New List(Of ValueListItem)
        Friend Changed As Action

        Public Sub AddRange(items As ValueListItem())
            List.AddRange(items)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

End Namespace
