' Stands in for the DevExpress WinForms editors: the text editor.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class TextEdit
        Inherits TextBox

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As TextEditProperties

        Public Sub New()
            Properties = New TextEditProperties(Me)
        End Sub
    End Class

    Public Class TextEditProperties
        Inherits RepositoryItem

        Private ReadOnly _owner As TextEdit

        ''' <summary>
        ''' Unused here; DevExpress formats the shown and edited text with these.
        ''' </summary>
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Friend Sub New(owner As TextEdit)
            _owner = owner
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return _owner.ReadOnly
            End Get
            Set(value As Boolean)
                _owner.ReadOnly = value
            End Set
        End Property
    End Class
End Namespace
