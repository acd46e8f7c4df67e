' Stands in for the DevExpress WinForms editors: editor buttons, radio and look-up items, and the editors' Properties base.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Combo
        Glyph
    End Enum

    Public Enum TextEditStyles
        ' 2 is the value the designers also write as CType(2, TextEditStyles).
        DisableTextEditor = 2
    End Enum

    Public Enum SearchMode
        AutoFilter
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
    End Class

    Public Class EditorButton
        Public ReadOnly Property Kind As ButtonPredefines
        Public ReadOnly Property Caption As String
        Public ReadOnly Property ImageOptions As EditorButtonImageOptions

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' Only the kind, caption and image options are kept here. The width, enabled, visible,
        ''' side, shortcut, appearances, tooltip and tag arguments are dropped, whereas the
        ''' DevExpress EditorButton keeps each of them as a property.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.ImageOptions = imageOptions
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class RadioGroupItem
        Public ReadOnly Property Value As Object
        Public ReadOnly Property Description As String

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public ReadOnly Property FieldName As String
        Public ReadOnly Property Caption As String
        Public ReadOnly Property Width As Integer

        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>What every editor's Properties holds. Between the designer's BeginInit and EndInit the editor raises no events.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Private ReadOnly _loaded As Action
        Friend Loading As Boolean

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public ReadOnly Property MaskSettings As New MaskSettings

        ''' <summary>loaded runs at EndInit, once the designer has set everything.</summary>
        Public Sub New(Optional loaded As Action = Nothing)
            _loaded = loaded
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Loading = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Loading = False
            _loaded?.Invoke()
        End Sub
    End Class
End Namespace
