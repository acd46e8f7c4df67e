' Edits room records keyed by gubun and code through an IHerbsRoom view. Save reads the model from
' the view, validates it by gubun, and only then hands it to the repository, which can also set
' the error message. Records are loaded either by key or directly, and the list is reloaded whole
' from the repository. Every save and delete carries the user record's ID.
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class HerbsRoomController
    Dim ReadOnly _view As IHerbsRoom
    Dim ReadOnly _mUsrR As clsVarSetup.userRecord

    ''' <summary>
    ''' Stops at the first missing field. Gubun "01" also needs Pr_doctype, Pr_meonheo and Pr_name,
    ''' and "02" needs Pub_yoyangkiho and Pub_name. Any other value needs only Code and Num. A
    ''' Nothing field equals "" here, so it fails too.
    ''' </summary>
    Private Function ValidSave(hr As HerbsRoomModel, ByRef errorMessage As String) As Boolean
        If hr.Code = "" Then
            errorMessage = "코드를 입력하세요.!!"
            Return False
        End If
        If hr.Num = "" Then
            errorMessage = "탕전실연번을 입력하세요.!!"
            Return False
        End If

        Select Case hr.Gubun
            Case "01"
                If hr.Pr_doctype = "" Then
                    errorMessage = "면허종류를 선택하세요.!!"
                    Return False
                End If
                If hr.Pr_meonheo = "" Then
                    errorMessage = "면허번호를 입력하세요.!!"
                    Return False
                End If
                If hr.Pr_name = "" Then
                    errorMessage = "조제탕전 담당자명을 입력하세요.!!"
                    Return False
                End If
            Case "02"
                If hr.Pub_yoyangkiho = "" Then
                    errorMessage = "공동이용탕전실 기관기호를 입력하세요.!!"
                    Return False
                End If
                If hr.Pub_name = "" Then
                    errorMessage = "공동이용탕전실 이름을 입력하세요.!!"
                    Return False
                End If
            Case Else
        End Select

        Return True
    End Function

    Sub New(view As IHerbsRoom, mUsrR As clsVarSetup.userRecord)
        _view = view
        _mUsrR = mUsrR
        view.SetController(Me)
    End Sub

    Friend Sub Clear()
        _view.Clear()
    End Sub

    Friend Function Delete(gubun As String, code As String) As Boolean
        ' Returns the repository's own result; unlike the other deletes in these controllers,
        ' there is no confirmation prompt here.
        Return HerbsRoomRepository.Delete(gubun, code, _mUsrR.ID)
    End Function

    ''' <summary>
    ''' On failure, errorMessage holds either the validation message or whatever the repository set.
    ''' On success, it is left to the repository.
    ''' </summary>
    Friend Function Save(ByRef errorMessage As String) As Boolean
        Dim hr = _view.GetModel()
        If ValidSave(hr, errorMessage) = False Then Return False

        Return HerbsRoomRepository.Save(hr, _mUsrR.ID, errorMessage)
    End Function

    Friend Sub LoadData(gubun As String, code As String)
        Dim hr = HerbsRoomRepository.GetModel(gubun, code)
        ' An unknown key leaves the view exactly as it was.
        If hr Is Nothing Then Exit Sub
        LoadData(hr)
    End Sub

    Friend Sub LoadData(hr As HerbsRoomModel)
        _view.LoadData(hr)
    End Sub

    Friend Sub LoadList()
        Dim hrs = HerbsRoomRepository.GetList()
        _view.LoadList(hrs)
    End Sub
End Class
