' Stands in for the DevExpress WinForms editors: base form and user control, labels, buttons and panels.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Enum ImageAlignToText
        LeftCenter
    End Enum

    Public Enum LabelAutoSizeMode
        None
        Vertical
    End Enum

    Public Enum DropDownArrowStyle
        Show
    End Enum

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property IconOptions As New ImageOptions
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property LookAndFeel As New LookAndFeelSettings
    End Class

    ''' <summary>A label that fits its text unless the designer fixes its size.</summary>
    Public Class LabelControl
        Inherits Label

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property ImageAlignToText As ImageAlignToText

        Public Sub New()
            AutoSize = True
        End Sub

        Public WriteOnly Property AutoSizeMode As LabelAutoSizeMode
            Set(value As LabelAutoSizeMode)
                ' Any mode, Vertical included, only turns AutoSize off in this stub. DevExpress's
                ' Vertical mode wraps the text and grows the label's height to fit it.
                AutoSize = False
            End Set
        End Property

        ''' <summary>Mono's Label leaves out text lower than its line; the real one draws it.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If AutoSize Then MyBase.OnPaint(e) : Return
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.NoClipping)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property LookAndFeel As New LookAndFeelSettings
    End Class

    Public Class DropDownButton
        Inherits SimpleButton
        Public Property DropDownArrowStyle As DropDownArrowStyle
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeelSettings

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
