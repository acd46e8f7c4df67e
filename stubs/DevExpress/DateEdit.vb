' Stands in for the DevExpress WinForms editors: the date editor with its calendar and buttons.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    ''' <summary>Shows its date as yyyy-MM-dd, or nothing when EditValue is Nothing; typed dates are read on Enter or on leaving.</summary>
    Public Class DateEdit
        Inherits UserControl

        Private ReadOnly _box As New TextBox With {.Dock = DockStyle.Fill}
        Private _value As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As DateEditProperties

        Public Sub New()
            Properties = New DateEditProperties(AddressOf AddButtons)
            Controls.Add(_box)
            AddHandler _box.Leave, Sub() ReadText()
            AddHandler _box.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then ReadText()
        End Sub

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                _box.Text = If(value Is Nothing, "", CDate(value).ToString("yyyy-MM-dd"))
            End Set
        End Property

        Public Property DateTime As Date
            Get
                Return If(_value Is Nothing, Date.MinValue, CDate(_value))
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _box.Text = value
                ReadText()
            End Set
        End Property

        ''' <summary>An empty box clears the date; text that is no date puts the date back.</summary>
        Private Sub ReadText()
            Dim d As Date
            If Date.TryParseExact(_box.Text.Trim(), {"yyyy-MM-dd", "yyyyMMdd"}, Nothing, Globalization.DateTimeStyles.None, d) Then
                EditValue = d
            Else
                EditValue = If(_box.Text.Trim() = "", Nothing, _value)
            End If
        End Sub

        ''' <summary>The combo button opens a calendar; any other button raises Properties.ButtonClick.</summary>
        Private Sub AddButtons()
            For Each eb In Properties.Buttons
                Dim b As New Button With {.Dock = DockStyle.Right, .Width = 20, .TabStop = False}
                If eb.Kind = ButtonPredefines.Combo Then
                    b.Text = "▼"
                    AddHandler b.Click, Sub() ShowCalendar()
                Else
                    b.Image = eb.ImageOptions?.Image
                    If b.Image Is Nothing Then b.Text = eb.Caption : b.Width = TextRenderer.MeasureText(eb.Caption, Font).Width + 10
                    AddHandler b.Click, Sub() Properties.OnButtonClick(Me, eb)
                End If
                Controls.Add(b)
            Next
        End Sub

        Private Sub ShowCalendar()
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If _value IsNot Nothing Then cal.SetDate(DateTime)
            Dim pop As New ToolStripDropDown With {.Padding = Padding.Empty}
            pop.Items.Add(New ToolStripControlHost(cal))
            AddHandler cal.DateSelected,
                Sub(s, e)
                    EditValue = e.Start
                    pop.Close()
                End Sub
            AddHandler pop.Closed, Sub() pop.Dispose()
            pop.Show(Me, New Point(0, Height))
        End Sub
    End Class

    Public Class DateEditProperties
        Inherits RepositoryItem

        Public Property ActionButtonIndex As Integer
        Public Property AllowNullInput As DefaultBoolean
        ''' <summary>
        ''' Only stored; this stub never compares dates with it. DevExpress treats an EditValue
        ''' equal to NullDate as empty and shows the editor as blank.
        ''' </summary>
        Public Property NullDate As Object
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItem

        Public Event ButtonClick As ButtonPressedEventHandler

        Friend Sub New(loaded As Action)
            MyBase.New(loaded)
        End Sub

        Friend Sub OnButtonClick(editor As DateEdit, button As EditorButton)
            RaiseEvent ButtonClick(editor, New ButtonPressedEventArgs(button))
        End Sub
    End Class
End Namespace
