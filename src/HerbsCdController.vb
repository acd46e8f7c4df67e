' Manages a code header record (HerbsCdRepository) and its line records (HerbsCdlRepository)
' behind an IHerbsCd view. Construction registers the controller and clears the view. It then
' loads either the user list or, when a prescription is given, that prescription and the preset
' list. Save writes the header only when it has changed, then each changed line, then all removed
' lines in one call. Delete confirms, checks that the code exists, and removes the header before
' its lines.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class HerbsCdController
    Dim ReadOnly view As IHerbsCd
    Dim ReadOnly mUsrR As clsVarSetup.userRecord
    Sub New(view As IHerbsCd, mUsrR As clsVarSetup.userRecord)
        ' With no prescription, the view opens on the user list.
        Me.New(view, mUsrR, Nothing)
    End Sub
    Sub New(view As IHerbsCd, mUsrR As clsVarSetup.userRecord, rx As HerbsRxModel)
        Me.view = view
        Me.mUsrR = mUsrR
        view.SetController(Me)
        ' Clearing first means the following load fills an empty view.
        Clear()
        If rx Is Nothing Then
            LoadUserList()
        Else
            view.LoadData(rx)
            LoadPresList()
        End If
    End Sub
    Friend Function Save(saveModel As HerbsCdSavingModel) As Boolean
        If saveModel.HcChanged Then
            HerbsCdRepository.Save(saveModel.Hc, mUsrR.ID)
        End If
        For Each hcl In saveModel.ChangedHcls
            HerbsCdlRepository.Save(hcl, mUsrR.ID)
        Next
        ' The batch delete is skipped entirely when nothing was removed.
        If saveModel.RemovedHcls.Count > 0 Then
            HerbsCdlRepository.Delete(saveModel.RemovedHcls, mUsrR.ID)
        End If
        Return True
    End Function

    Private Function ValidDelete(code As String) As Boolean
        ' An empty code fails silently, with no message to the user.
        If code = "" Then Return False
        If HerbsCdRepository.CodeExists(code) = False Then
            modCommon.Msg($"`{code}`는 등록되지 않은 코드입니다.")
            Return False
        End If
        Return True
    End Function
    Friend Function Delete(code As String) As Boolean
        ' The prompt comes before the existence check, so an unregistered code is reported only
        ' after the user has agreed to delete it.
        If modCommon.Msg($"`{code}`코드를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2) = DialogResult.No Then Return False

        If ValidDelete(code) = False Then Return False

        HerbsCdRepository.Delete(code, mUsrR.ID)
        HerbsCdlRepository.Delete(code, mUsrR.ID)
        Return True
    End Function

    Friend Sub LoadUserList()
        view.LoadUserList()
    End Sub

    Friend Sub LoadPresList()
        view.LoadPresList()
    End Sub

    Friend Sub Clear()
        view.Clear()
    End Sub
End Class
