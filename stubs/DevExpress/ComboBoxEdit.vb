' Stands in for the DevExpress WinForms editors: the combo box and the look-up editor.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class ComboBoxEdit
        Inherits ComboBox

        Private _value As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As ComboBoxProperties

        Public Shadows Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Properties = New ComboBoxProperties(Me)
        End Sub

        ''' <summary>The chosen item, or a value set from code that no item matches (kept as it is).</summary>
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = value
                SelectedIndex = If(value Is Nothing, -1, Items.IndexOf(value))
                If SelectedIndex < 0 AndAlso DropDownStyle = ComboBoxStyle.DropDown Then Text = If(value?.ToString(), "")
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If SelectedIndex >= 0 Then _value = SelectedItem
            If Not Properties.Loading Then RaiseEvent SelectedIndexChanged(Me, e)
        End Sub
    End Class

    Public Class ComboBoxProperties
        Inherits RepositoryItem

        Private ReadOnly _owner As ComboBoxEdit

        Friend Sub New(owner As ComboBoxEdit)
            _owner = owner
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return _owner.Items
            End Get
        End Property

        ''' <summary>DisableTextEditor lets the user only pick from the list.</summary>
        Public WriteOnly Property TextEditStyle As TextEditStyles
            Set(value As TextEditStyles)
                _owner.DropDownStyle = If(value = TextEditStyles.DisableTextEditor, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
    End Class

    ''' <summary>Picks a row of its DataSource, showing the columns' fields; Delete clears the choice.</summary>
    Public Class LookUpEdit
        Inherits ComboBox

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As LookUpProperties

        ''' <summary>The ValueMember field of the chosen row, or Nothing.</summary>
        Public ReadOnly Property EditValue As Object

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Properties = New LookUpProperties(Me)
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Friend Sub Fill(rows As IEnumerable)
            Items.Clear()
            For Each r In rows
                ' Each row's closed text joins every column's field with two spaces. DevExpress
                ' shows only the DisplayMember field there, and this stub's properties have no
                ' DisplayMember.
                Items.Add(New Row With {.Item = r, .Text = String.Join("  ", Properties.Columns.Select(Function(c) Field(r, c.FieldName)))})
            Next
            DropDownWidth = Math.Max(Width, Properties.Columns.Sum(Function(c) c.Width))
        End Sub

        Private Shared Function Field(row As Object, name As String) As Object
            Return TypeDescriptor.GetProperties(row)(name).GetValue(row)
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim value = If(SelectedIndex < 0, Nothing, Field(DirectCast(SelectedItem, Row).Item, Properties.ValueMember))
            If Equals(value, _EditValue) Then Return
            ' EditValue here follows the selection only and cannot be set from code. DevExpress's
            ' LookUpEdit also takes an EditValue from code and selects the matching row.
            _EditValue = value
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Delete Then SelectedIndex = -1
        End Sub

        Private Class Row
            Public Item As Object
            Public Text As String

            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class
    End Class

    Public Class LookUpProperties
        Inherits RepositoryItem

        Private ReadOnly _owner As LookUpEdit

        Public ReadOnly Property Columns As New List(Of LookUpColumnInfo)
        Public Property ValueMember As String
        ''' <summary>
        ''' Only stored; an empty choice shows a blank box in this stub, whereas DevExpress shows
        ''' this text.
        ''' </summary>
        Public Property NullText As String
        Public Property SearchMode As SearchMode

        Friend Sub New(owner As LookUpEdit)
            _owner = owner
        End Sub

        Public WriteOnly Property DataSource As IEnumerable
            Set(value As IEnumerable)
                _owner.Fill(value)
            End Set
        End Property

        Public WriteOnly Property DropDownRows As Integer
            Set(value As Integer)
                _owner.MaxDropDownItems = value
            End Set
        End Property
    End Class
End Namespace
