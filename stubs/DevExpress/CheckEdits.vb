' Stands in for the DevExpress WinForms editors: the check box and the radio group.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class CheckEdit
        Inherits CheckBox

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As CheckEditProperties

        ''' <summary>
        ''' Only stored in this stub, so no tooltip ever appears, whereas DevExpress shows it when
        ''' the pointer rests on the editor.
        ''' </summary>
        Public Property ToolTip As String

        Public Sub New()
            Properties = New CheckEditProperties(Me)
        End Sub
    End Class

    Public Class CheckEditProperties
        Inherits RepositoryItem

        Private ReadOnly _owner As CheckEdit

        Friend Sub New(owner As CheckEdit)
            _owner = owner
        End Sub

        Public Property Caption As String
            Get
                Return _owner.Text
            End Get
            Set(value As String)
                _owner.Text = value
            End Set
        End Property

        Public Property AutoWidth As Boolean
            Get
                Return _owner.AutoSize
            End Get
            Set(value As Boolean)
                _owner.AutoSize = value
            End Set
        End Property
    End Class

    Public Enum RadioItemHorzAlignment
        Center
    End Enum

    Public Enum RadioGroupItemsLayout
        Flow
    End Enum

    ''' <summary>One radio button per item, side by side; EditValue is the checked item's value.</summary>
    Public Class RadioGroup
        Inherits FlowLayoutPanel

        Private _value As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RadioGroupProperties

        Public Sub New()
            Properties = New RadioGroupProperties(AddressOf AddButtons)
            WrapContents = False
        End Sub

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Equals(value, _value) Then Return
                _value = value
                For Each r As RadioButton In Controls
                    r.Checked = Equals(r.Tag, value)
                Next
                If Not Properties.Loading Then Properties.OnEditValueChanged(Me)
            End Set
        End Property

        Private Sub AddButtons()
            Controls.Clear()
            For Each item In Properties.Items
                Dim r As New RadioButton With {.Text = item.Description, .Tag = item.Value, .AutoSize = True, .Checked = Equals(item.Value, _value)}
                AddHandler r.CheckedChanged, Sub() If r.Checked Then EditValue = r.Tag
                Controls.Add(r)
            Next
        End Sub
    End Class

    Public Class RadioGroupProperties
        Inherits RepositoryItem

        Public ReadOnly Property Items As New List(Of RadioGroupItem)
        ''' <summary>
        ''' Columns and the layout settings below are only stored. The buttons always sit in one
        ''' unwrapped row, whereas DevExpress arranges the items by these settings.
        ''' </summary>
        Public Property Columns As Integer
        Public Property ColumnIndent As Integer
        Public Property FlowLayoutItemHorzIndent As Integer
        Public Property GlyphAlignment As Utils.HorzAlignment
        Public Property ItemHorzAlignment As RadioItemHorzAlignment
        Public Property ItemsLayout As RadioGroupItemsLayout
        Public Property Padding As Padding

        Public Event EditValueChanged As EventHandler

        Friend Sub New(loaded As Action)
            MyBase.New(loaded)
        End Sub

        Friend Sub OnEditValueChanged(editor As RadioGroup)
            RaiseEvent EditValueChanged(editor, EventArgs.Empty)
        End Sub
    End Class
End Namespace
