' Stands in for the DevExpress WinForms editors: the looks a designer sets (appearance, images, formats, masks).
Namespace DevExpress.Utils
    Public Enum HorzAlignment
        [Default]
        Far
    End Enum

    Public Enum FormatType
        Numeric
    End Enum

    Public Enum DefaultBoolean
        [False]
    End Enum

    Public Enum ToolTipAnchor
        [Default]
    End Enum

    ''' <summary>Colours, font and text options; kept as the designer sets them.</summary>
    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class FormatInfo
        Public Property FormatString As String
        Public Property FormatType As FormatType
    End Class

    Public Class ImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
    End Class

    Public Class LookAndFeelSettings
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean
    End Class

    Public Class MaskSettings
        ''' <summary>
        ''' Both arguments are ignored, so no input mask reaches the editor here. In DevExpress,
        ''' MaskSettings.Set configures the mask the editor enforces.
        ''' </summary>
        Public Sub [Set](name As String, value As Object)
        End Sub
    End Class

    Public Class KeyShortcut
        ''' <summary>
        ''' The key is dropped here, whereas the DevExpress KeyShortcut keeps it as its Key.
        ''' </summary>
        Public Sub New(key As Keys)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Svg
    ''' <summary>An SVG image; a resource file holds it as the bytes of its document.</summary>
    <TypeConverter(GetType(SvgImageConverter))>
    Public Class SvgImage
    End Class

    Public Class SvgImageConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte())
        End Function

        ''' <summary>
        ''' The SVG bytes are discarded and an empty image is returned, whereas DevExpress builds
        ''' the image from the document.
        ''' </summary>
        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
            Return New SvgImage()
        End Function
    End Class
End Namespace

Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
End Namespace
