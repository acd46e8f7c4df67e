' Stand-in for the commercial spreadsheet grid: the looks its designers set (styles, skins, renderers, input maps), kept and not acted on.
Namespace FarPoint.Win
    Public Enum HorizontalAlignment
        Left
    End Enum

    Public Enum VerticalAlignment
        Top
    End Enum

    Public Enum RenderStyle
        Normal
        Stretch
    End Enum

    Public Enum VisualStyles
        Auto
        Off
        Automatic
        [False]
    End Enum

    Public Enum BackStyle
        Gradient = 1
    End Enum

    Public Enum ComplexBorderSideStyle
        None
    End Enum

    Public Class Picture
        ''' <summary>
        ''' Only the image is kept here. The render style, transparency and alignments are dropped,
        ''' whereas the Spread picture keeps and applies them.
        ''' </summary>
        Public Sub New(image As Image, style As RenderStyle, transparencyColor As Color, transparencyTolerance As Integer, h As HorizontalAlignment, v As VerticalAlignment)
            Me.Image = image
        End Sub
        Public ReadOnly Property Image As Image
    End Class

    Public Class ComplexBorderSide
        ''' <summary>
        ''' The arguments are ignored, so no complex border is ever drawn here, unlike in Spread.
        ''' </summary>
        Public Sub New(style As ComplexBorderSideStyle, Optional color As Color = Nothing)
        End Sub
    End Class

    Public Class ComplexBorder
        ''' <summary>
        ''' All sides and diagonals are dropped here, whereas Spread draws the border they describe.
        ''' </summary>
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide, diagonal As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General
        Center
        Bottom
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Never
    End Enum

    Public Enum TabStripPolicy
        Always
        Never
    End Enum

    Public Enum TabStripButtonPolicy
        Never
    End Enum

    Public Enum GridLineType
        None
    End Enum

    Public Enum InputMapMode
        WhenFocused
        WhenAncestorOfFocused
        WhenAncestorOfFocusedEditor
    End Enum

    Public Enum OperationMode
        Normal
    End Enum

    Public Enum DefaultSpreadSkins
        Office2016White
        Office2007
    End Enum

    Public Enum DefaultSkins
        [Default]
    End Enum

    Public Enum LegacyBehaviors
        None
    End Enum

    Public Enum Centering
        Both
    End Enum

    Public Enum SpreadActions
        CancelEditing
        ClearCell
        ClearSelectedCellsData
        ClipboardCopy
        ClipboardCut
        ClipboardPasteAll
        ComboShowList
        CSEStopEditing
        DateTimeNow
        ExtendToFirstCell
        ExtendToFirstColumn
        ExtendToLastCell
        ExtendToLastColumn
        ExtendToNextColumnVisual
        ExtendToNextPageOfColumns
        ExtendToNextPageOfRows
        ExtendToNextRow
        ExtendToPreviousColumnVisual
        ExtendToPreviousPageOfColumns
        ExtendToPreviousPageOfRows
        ExtendToPreviousRow
        MoveToFirstCell
        MoveToFirstColumn
        MoveToLastCell
        MoveToLastColumn
        MoveToNextColumnVisual
        MoveToNextColumnWrap
        MoveToNextPageOfColumns
        MoveToNextPageOfRows
        MoveToNextRow
        MoveToPreviousColumnVisual
        MoveToPreviousColumnWrap
        MoveToPreviousPageOfColumns
        MoveToPreviousPageOfRows
        MoveToPreviousRow
        Redo
        RotateReference
        SelectColumn
        SelectRow
        SelectSheet
        StartEditing
        StartEditingFormula
        StopEditing
        Undo
    End Enum

    Public Class GridLine
        ''' <summary>
        ''' The line type is dropped here, whereas the Spread grid line keeps it.
        ''' </summary>
        Public Sub New(type As GridLineType)
        End Sub
    End Class

    Public Class Keystroke
        ''' <summary>
        ''' Neither constructor keeps its key, whereas the Spread keystroke keeps the key and
        ''' modifiers it was built from.
        ''' </summary>
        Public Sub New(key As Keys, modifiers As Keys)
        End Sub
        Public Sub New(c As Char)
        End Sub
    End Class

    ''' <summary>Key bindings the designers declare; kept, the grid's own keys are fixed.</summary>
    Public Class InputMap
        Private ReadOnly _map As New Dictionary(Of Keystroke, Object)
        Public Property Parent As InputMap

        Public Sub Put(key As Keystroke, action As Object)
            _map(key) = action
        End Sub
    End Class

    ''' <summary>Colors and fonts of a renderer; kept only.</summary>
    Public Class RendererLook
        Public Property ActiveFontStyle As FontStyle
        Public Property ArrowColor As Color
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderActiveColor As Color
        Public Property DarkColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property HorizontalAlignment As FarPoint.Win.HorizontalAlignment
        Public Property LightColor As Color
        Public Property Name As String
        Public Property TextRotationAngle As Double
        Public Property TrackBarBackColor As Color
        Public Property VerticalAlignment As FarPoint.Win.VerticalAlignment
    End Class

    Public Class FlatScrollBarRenderer
        Inherits RendererLook
    End Class

    Public Class EnhancedScrollBarRenderer
        Inherits RendererLook
    End Class

    Public Class EnhancedFocusIndicatorRenderer
        Inherits RendererLook
    End Class

    Public Class FpScrollBarButtonCollection
        Public Sub New(buttons As String)
        End Sub
    End Class

    Public Class ScrollBarLook
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String
        Public Property Renderer As Object
    End Class

    Public Class TabStripLook
        Public Property ButtonPolicy As TabStripButtonPolicy
    End Class

    ''' <summary>Style settings of a cell, row, column or area.</summary>
    Public Class StyleInfo
        Friend _locked As Boolean?
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property CellType As Global.FarPoint.Win.Spread.CellType.BaseCellType
        Public Property VisualStyles As FarPoint.Win.VisualStyles

        Public Property Locked As Boolean
            Get
                Return _locked.GetValueOrDefault()
            End Get
            Set(value As Boolean)
                _locked = value
            End Set
        End Property
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Property Parent As String
        Public Property Renderer As Object

        ''' <summary>
        ''' The name is dropped here, whereas the Spread named style is created with it as its Name.
        ''' </summary>
        Public Sub New(Optional name As String = Nothing)
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Class FlatColumnHeaderRenderer
        Inherits RendererLook
    End Class

    Public Class FlatColumnFooterRenderer
        Inherits RendererLook
    End Class

    Public Class FlatRowHeaderRenderer
        Inherits RendererLook
    End Class

    Public Class FlatCornerHeaderRenderer
        Inherits RendererLook
    End Class

    Public Class FlatCornerFooterRenderer
        Inherits RendererLook
    End Class

    Public Class FlatFilterBarHeaderRenderer
        Inherits RendererLook
    End Class
End Namespace
