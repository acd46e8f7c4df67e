' Shows a modal herb search dialog that reports the chosen item through the callback, then
' disposes it.
Imports pelnodexModCommon

Public Class SearchUtils
  Public Shared Sub Search(searchKind As HerbsSearchKind, searchText As String, dataSelectedAction As Action(Of HerbsMedBasisModel))
    Dim frm As frmHerbsSearch = New frmHerbsSearch(searchKind, searchText, dataSelectedAction)
    frm.ShowDialog()
    frm.Dispose()
  End Sub
End Class
