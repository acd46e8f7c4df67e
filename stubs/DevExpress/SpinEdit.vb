' Stands in for the DevExpress WinForms editors: the number spin editor.
Namespace DevExpress.XtraEditors
    ''' <summary>The arrows keep Value within MinValue..MaxValue; values set from code are taken as given.</summary>
    Public Class SpinEdit
        Inherits NumericUpDown

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As New SpinEditProperties

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Minimum = Decimal.MinValue
            Maximum = Decimal.MaxValue
        End Sub

        ''' <summary>
        ''' Write-only here, whereas the DevExpress EditValue can also be read.
        ''' </summary>
        Public WriteOnly Property EditValue As Object
            Set(value As Object)
                Me.Value = CDec(value)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If Not Properties.Loading Then RaiseEvent EditValueChanged(Me, e)
        End Sub

        Public Overrides Sub UpButton()
            Spin(Increment)
        End Sub

        Public Overrides Sub DownButton()
            Spin(-Increment)
        End Sub

        Private Sub Spin(change As Decimal)
            ValidateEditText()
            Dim v = Value + change
            If Properties.MaxValue > Properties.MinValue Then v = Math.Min(Properties.MaxValue, Math.Max(Properties.MinValue, v))
            Value = v
        End Sub
    End Class

    Public Class SpinEditProperties
        Inherits RepositoryItem

        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        ''' <summary>
        ''' Kept only here; DevExpress limits the value to whole numbers when IsFloatValue is False.
        ''' </summary>
        Public Property IsFloatValue As Boolean
        Public Property EditValueChangedDelay As Integer
    End Class
End Namespace
