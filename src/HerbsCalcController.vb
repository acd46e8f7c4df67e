' Connects an IHerbs view to HerbsCalcRepository and tags every save or delete with the ID of the
' user record it was given. SetData remembers the selected basis model and shows it. The
' parameterless Delete then removes every row for that model's code, and Clear forgets the
' selection.
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class HerbsCalcController
    Dim ReadOnly view As IHerbs
    Dim ReadOnly mUsrR As clsVarSetup.userRecord
    ''' <summary>
    ''' Set by SetData and reset by Clear; while it is Nothing the parameterless Delete returns
    ''' False without asking.
    ''' </summary>
    Dim selectedHmb As HerbsMedBasisModel
    Sub New(view As IHerbs, mUsrR As clsVarSetup.userRecord)
        Me.view = view
        Me.mUsrR = mUsrR
        view.SetController(Me)
    End Sub
    ''' <summary>
    ''' Rows are saved one by one and True is returned whatever happens; an exception stops the
    ''' loop, and rows already saved stay saved.
    ''' </summary>
    Friend Function Save(hcs As IEnumerable(Of HerbsCalcModel)) As Boolean
        For Each hc In hcs
            HerbsCalcRepository.Save(hc, mUsrR.ID)
        Next
        Return True
    End Function

    Friend Sub SetData(hmb As HerbsMedBasisModel)
        selectedHmb = hmb
        view.SetData(hmb)
    End Sub

    Friend Function Delete(hcs As IEnumerable(Of HerbsCalcModel)) As Boolean
        For Each hc In hcs
            HerbsCalcRepository.Delete(hc.YCode, hc.Symd, mUsrR.ID)
        Next
        Return True
    End Function

    Friend Sub Clear()
        selectedHmb = Nothing
        view.Clear()
    End Sub

    Friend Function Delete() As Boolean
        If selectedHmb Is Nothing Then Return False
        ' Only a No answer stops here; any other dialog result goes on to the delete.
        If modCommon.Msg($"`{selectedHmb.Ycode}` 코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2) = DialogResult.No Then Return False
        HerbsCalcRepository.DeleteAll(selectedHmb.Ycode, mUsrR.ID)
        modCommon.Msg("삭제되었습니다.")
        Return True
    End Function

    Friend Sub Display()
        view.Display()
    End Sub
End Class
