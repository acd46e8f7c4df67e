' Stand-in for the commercial spreadsheet grid: its cell types, which show a stored value as text, parse typed text back and paint a cell.
Namespace FarPoint.Win.Spread.CellType
    Public MustInherit Class BaseCellType
        ''' <summary>True when the cell is edited by typing text.</summary>
        Friend Overridable ReadOnly Property Typed As Boolean = True
        Public Property [ReadOnly] As Boolean

        Friend Overridable Function Format(v As Object) As String
            If TypeOf v Is Image Then Return "[image]"
            Return If(v Is Nothing, "", Convert.ToString(v))
        End Function

        Friend Overridable Function Parse(s As String) As Object
            Return If(s = "", Nothing, s)
        End Function

        Friend Overridable Sub Paint(g As Graphics, r As Rectangle, v As Object, fore As Color, font As Font, h As CellHorizontalAlignment, va As CellVerticalAlignment)
            If h = CellHorizontalAlignment.General Then
                h = If(IsNumeric(v) AndAlso Not TypeOf v Is Boolean AndAlso Not TypeOf v Is String, CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
            End If
            DrawText(g, r, Format(v), fore, font, h, va)
        End Sub

        Friend Shared Sub DrawText(g As Graphics, r As Rectangle, s As String, fore As Color, font As Font, h As CellHorizontalAlignment, va As CellVerticalAlignment)
            Using f As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter,
                .Alignment = If(h = CellHorizontalAlignment.Right, StringAlignment.Far, If(h = CellHorizontalAlignment.Center, StringAlignment.Center, StringAlignment.Near)),
                .LineAlignment = If(va = CellVerticalAlignment.Bottom, StringAlignment.Far, StringAlignment.Center)}
                Using b As New SolidBrush(fore)
                    g.DrawString(s, font, b, New RectangleF(r.X + 2, r.Y + 1, r.Width - 4, r.Height - 2), f)
                End Using
            End Using
        End Sub

        Friend Shared Function Truthy(v As Object) As Boolean
            Try
                Return CBool(v)
            Catch
                Return False
            End Try
        End Function

        Friend Shared Function Centered(r As Rectangle, s As Size) As Rectangle
            Return New Rectangle(r.X + (r.Width - s.Width) \ 2, r.Y + (r.Height - s.Height) \ 2, s.Width, s.Height)
        End Function
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
    End Class

    Public Class TextCellType
        Inherits BaseCellType
    End Class

    Public Class FilterBarCellType
        Inherits BaseCellType
        Public Property FormatString As String
    End Class

    ''' <summary>A number shown with DecimalPlaces (trailing zeros cut unless FixedPoint) and
    ''' thousands separators; typed text becomes a Double kept within Minimum/MaximumValue.</summary>
    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property FixedPoint As Boolean = True
        Public Property MinimumValue As Double = Double.MinValue
        Public Property MaximumValue As Double = Double.MaxValue
        Public Property Separator As String = ","
        Public Property ShowSeparator As Boolean

        Friend Overrides Function Format(v As Object) As String
            If Not IsNumeric(v) OrElse TypeOf v Is Boolean Then Return MyBase.Format(v)
            Dim f = If(ShowSeparator, "#,##0", "0") & If(DecimalPlaces > 0, "." & New String(If(FixedPoint, "0"c, "#"c), DecimalPlaces), "")
            ' The decimal point is always "." here, whereas the Spread number cell takes it from
            ' its DecimalSeparator setting.
            Dim s = CDbl(v).ToString(f, Globalization.CultureInfo.InvariantCulture)
            Return If(ShowSeparator, s.Replace(",", Separator), s)
        End Function

        Friend Overrides Function Parse(s As String) As Object
            Dim d As Double
            If Not Double.TryParse(s.Replace(Separator, ""), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return Nothing
            Return Math.Min(Math.Max(d, MinimumValue), MaximumValue)
        End Function

        Friend Overrides Sub Paint(g As Graphics, r As Rectangle, v As Object, fore As Color, font As Font, h As CellHorizontalAlignment, va As CellVerticalAlignment)
            MyBase.Paint(g, r, v, fore, font, If(h = CellHorizontalAlignment.General, CellHorizontalAlignment.Right, h), va)
        End Sub
    End Class

    ''' <summary>A number cell whose typed values are Decimal, optionally led by the currency sign.</summary>
    Public Class CurrencyCellType
        Inherits NumberCellType
        Public Property ShowCurrencySymbol As Boolean = True

        Friend Overrides Function Format(v As Object) As String
            Dim s = MyBase.Format(v)
            Return If(ShowCurrencySymbol AndAlso s <> "", Globalization.NumberFormatInfo.CurrentInfo.CurrencySymbol & s, s)
        End Function

        Friend Overrides Function Parse(s As String) As Object
            Dim d = MyBase.Parse(s.Replace(Globalization.NumberFormatInfo.CurrentInfo.CurrencySymbol, ""))
            Return If(d Is Nothing, Nothing, CDec(d))
        End Function
    End Class

    ''' <summary>A date shown as yyyy-MM-dd; typed text (yyyy-MM-dd or yyyyMMdd) becomes a Date.</summary>
    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property Calendar As Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property MaximumTime As TimeSpan
        Public Property TimeDefault As Date

        ''' <summary>
        ''' The format is always yyyy-MM-dd here, whereas the Spread date cell formats by its
        ''' DateTimeFormat setting. Calendar, MaximumTime and TimeDefault are not consulted.
        ''' </summary>
        Friend Overrides Function Format(v As Object) As String
            Dim d = If(TypeOf v Is Date, v, Parse(Convert.ToString(v)))
            Return If(TypeOf d Is Date, CDate(d).ToString("yyyy-MM-dd"), MyBase.Format(v))
        End Function

        Friend Overrides Function Parse(s As String) As Object
            Dim d As Date
            If Date.TryParseExact(s, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(s, d) Then Return d
            Return MyBase.Parse(s)
        End Function
    End Class

    ''' <summary>Text put into a Mask such as "####-##-##": the value keeps only the characters typed
    ''' at the mask's # places, the text shows them with the mask's literals.</summary>
    Public Class MaskCellType
        Inherits BaseCellType
        Public Property Mask As String = ""

        Friend Overrides Function Format(v As Object) As String
            Dim s = Convert.ToString(Parse(Convert.ToString(v)))
            If s = "" Then Return ""
            Dim sb As New Text.StringBuilder, i = 0
            For Each m In Mask
                If i >= s.Length Then Exit For
                If m = "#"c Then sb.Append(s(i)) : i += 1 Else sb.Append(m)
            Next
            Return sb.ToString()
        End Function

        Friend Overrides Function Parse(s As String) As Object
            Return MyBase.Parse(New String(s.Where(Function(ch) Char.IsDigit(ch)).Take(Mask.Count(Function(m) m = "#"c)).ToArray()))
        End Function
    End Class

    Public Class CheckBoxPicture
        Public Property [True] As Image
        Public Property [False] As Image
        Public Property TrueDisabled As Image
        Public Property FalseDisabled As Image
        Public Property TruePressed As Image
        Public Property FalsePressed As Image
    End Class

    ''' <summary>A check box: the value is True or False, ticked by a click; drawn as a plain box (the designers' pictures are blank placeholders).</summary>
    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public ReadOnly Property Picture As New CheckBoxPicture
        Friend Overrides ReadOnly Property Typed As Boolean = False

        Friend Overrides Function Format(v As Object) As String
            Return If(v Is Nothing, "", Truthy(v).ToString())
        End Function

        Friend Overrides Function Parse(s As String) As Object
            Return Truthy(s)
        End Function

        Friend Overrides Sub Paint(g As Graphics, r As Rectangle, v As Object, fore As Color, font As Font, h As CellHorizontalAlignment, va As CellVerticalAlignment)
            ' The designers' pictures are kept as looks only: the box is drawn.
            Dim b = Centered(r, New Size(12, 12))
            g.FillRectangle(Brushes.White, b)
            g.DrawRectangle(Pens.DimGray, b)
            If Truthy(v) Then
                Using p As New Pen(Color.Black, 2)
                    g.DrawLines(p, {New Point(b.X + 2, b.Y + 6), New Point(b.X + 5, b.Y + 9), New Point(b.X + 10, b.Y + 3)})
                End Using
            End If
        End Sub
    End Class

    ''' <summary>A push button showing its Picture or Text; pressing it raises ButtonClicked.</summary>
    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String
        Public Property Picture As Image
        Public Property ButtonColor As Color
        Public Property ButtonColor2 As Color
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property TextColor As Color
        Public Property BackgroundStyle As FarPoint.Win.BackStyle
        Public Property UseVisualStyleBackColor As Boolean
        Friend Overrides ReadOnly Property Typed As Boolean = False

        ''' <summary>
        ''' Only a flat ButtonColor face with a raised border is painted. BackgroundStyle,
        ''' ButtonColor2, DarkColor and LightColor are ignored, whereas the Spread button draws a
        ''' gradient toward ButtonColor2 when BackgroundStyle is Gradient.
        ''' </summary>
        Friend Overrides Sub Paint(g As Graphics, r As Rectangle, v As Object, fore As Color, font As Font, h As CellHorizontalAlignment, va As CellVerticalAlignment)
            Dim b = Rectangle.Inflate(r, -1, -1)
            Using br As New SolidBrush(If(ButtonColor.IsEmpty, SystemColors.Control, ButtonColor))
                g.FillRectangle(br, b)
            End Using
            ControlPaint.DrawBorder3D(g, b, Border3DStyle.Raised)
            If Picture IsNot Nothing Then
                g.DrawImage(Picture, Centered(b, New Size(Math.Min(Picture.Width, b.Width), Math.Min(Picture.Height, b.Height))))
            Else
                DrawText(g, b, If(Text, Format(v)), If(TextColor.IsEmpty, fore, TextColor), font, CellHorizontalAlignment.Center, CellVerticalAlignment.Center)
            End If
        End Sub
    End Class

    ''' <summary>Shows the Image held as the cell's value, stretched or centred as Style says.</summary>
    Public Class ImageCellType
        Inherits BaseCellType
        Public Property Style As FarPoint.Win.RenderStyle
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer
        Friend Overrides ReadOnly Property Typed As Boolean = False

        ''' <summary>
        ''' TransparencyColor and TransparencyTolerance are ignored here, whereas the Spread image
        ''' cell makes pixels near that color transparent.
        ''' </summary>
        Friend Overrides Sub Paint(g As Graphics, r As Rectangle, v As Object, fore As Color, font As Font, h As CellHorizontalAlignment, va As CellVerticalAlignment)
            Dim img = TryCast(v, Image)
            If img IsNot Nothing Then g.DrawImage(img, If(Style = FarPoint.Win.RenderStyle.Stretch, Rectangle.Inflate(r, -1, -1), Centered(r, img.Size)))
        End Sub
    End Class
End Namespace

Namespace GrapeCity.Win.Spread.InputMan.CellType
    Public Class ShortcutDictionaryEntry
        ''' <summary>
        ''' Both arguments are dropped here, whereas the input-editor entry keeps the key and its
        ''' action.
        ''' </summary>
        Public Sub New(key As Keys, action As String)
        End Sub
    End Class

    ''' <summary>A text cell of the input-editor family; its background and shortcut keys are kept only.</summary>
    Public Class GcTextBoxCellType
        Inherits Global.FarPoint.Win.Spread.CellType.BaseCellType
        Public Property BackgroundImage As Global.FarPoint.Win.Picture
        Public Property ClearCollection As Boolean
        Public Property Multiline As Boolean
        Public ReadOnly Property ShortcutKeys As New List(Of ShortcutDictionaryEntry)
    End Class
End Namespace
