' Stands in for the clinic vendor's combo extensions (DevExpressLib.ComboBoxEditL) on the DevExpress combo box.
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors

Namespace DevExpressLib.ComboBoxEditL
    ''' <summary>A combo item: the value kept, the caption shown, and any data.</summary>
    Public Class ComboItem
        Public Property Value As String
        Public Property Caption As String
        Public Property Data As Object

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Module Extensions
        ''' <summary>Adds an item; the caption defaults to the value.</summary>
        <Extension>
        Public Sub AddItem(cmb As ComboBoxEdit, value As String, Optional caption As String = Nothing, Optional data As Object = Nothing)
            cmb.Properties.Items.Add(New ComboItem With {.Value = value, .Caption = If(caption, value), .Data = data})
        End Sub

        ''' <summary>The chosen item, or Nothing.</summary>
        <Extension>
        Public Function GetItem(cmb As ComboBoxEdit) As ComboItem
            Return TryCast(cmb.SelectedItem, ComboItem)
        End Function

        ''' <summary>The chosen item's value, or Nothing.</summary>
        <Extension>
        Public Function GetValue(cmb As ComboBoxEdit) As String
            Return cmb.GetItem()?.Value
        End Function

        ''' <summary>Selects the item of that value; none when no item has it.</summary>
        <Extension>
        Public Sub SetValue(cmb As ComboBoxEdit, value As String)
            cmb.EditValue = cmb.Properties.Items.OfType(Of ComboItem).FirstOrDefault(Function(i) String.Equals(i.Value, value))
        End Sub
    End Module
End Namespace
