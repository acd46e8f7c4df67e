' A user control lists a patient's herbal prescriptions in a spread sheet, newest first, and lets
' the user pick one or open its history. Loading by visit record fetches the prescriptions by
' chart and passes them to the list overload, which fills one row per prescription and keeps each
' model in the Tag of column 0. Double-clicking a data row raises Selected with that model.
' Clicking a row's button opens a history window through the nested manager, which reuses one
' window and places it near the cursor.
Option Explicit On
Option Strict On

Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports FarPoint.Win.Spread

Public Class herbsRxHistoryControl
    Class HerbsRxHistoryManager
        Private _frmHistory As frmHerbsRxHistory
        Private ReadOnly Property FrmHistory As frmHerbsRxHistory
            Get
                ' Creates a new window when none exists or the last one was disposed, so Show
                ' always works on a live form.
                If _frmHistory Is Nothing OrElse _frmHistory.IsDisposed Then _frmHistory = New frmHerbsRxHistory
                Return _frmHistory
            End Get
        End Property

        Public Sub Show(ByVal owner As IWin32Window, ByVal rxAuto As Long, Optional ByVal isHistory As Boolean = False)
            '화면 솟는 위치 조정
            Dim locWindow = Cursor.Position
            Dim targetScreen = Screen.FromControl(CType(owner, Control))
            Dim sx = locWindow.X + 10
            Dim sy = locWindow.Y + 10

            ' Keeps the window inside the working area of the owner's screen. For example, with
            ' the area ending at x 1920 and a 600-wide window, any cursor past x 1320 pins sx to
            ' 1320.
            If targetScreen.WorkingArea.X + targetScreen.WorkingArea.Width < locWindow.X + FrmHistory.Width Then
                sx = targetScreen.WorkingArea.X + targetScreen.WorkingArea.Width - FrmHistory.Width
            End If

            If targetScreen.WorkingArea.Y + targetScreen.WorkingArea.Height < locWindow.Y + FrmHistory.Height Then
                sy = targetScreen.WorkingArea.Y + targetScreen.WorkingArea.Height - FrmHistory.Height
            End If

            With FrmHistory
                .isHistory = isHistory
                .Location = New Point(sx, sy)

                '데이터 로드
                .LoadData(rxAuto)

                ' Shows the window only when it is hidden, so a second click reloads the data and
                ' moves the open window instead of opening another one.
                If Not .Visible Then .Show(owner)
            End With
        End Sub

        Public Sub Dispose()
            FrmHistory?.Close()
            FrmHistory?.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' One manager per control, so every history click in this list goes to the same window.
    ''' </summary>
    Dim _history As New HerbsRxHistoryManager

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me) '커서설정
    End Sub

    Private ReadOnly Property Sv As SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    ''' <summary>
    ''' 구성약재 - 이력 클릭
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub spr_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr.ButtonClicked
        ' The Tag holds the model stored by LoadData, and a row without one does nothing.
        Dim rx = DirectCast(Sv.Cells(e.Row, 0).Tag, HerbsRxModel)
        If rx Is Nothing Then Exit Sub

        '이력창 띄우기
        _history.Show(Me, rx.Auto, True)
    End Sub

    Public Event Selected(rx As HerbsRxModel)

    ''' <summary>
    ''' 검색창 보이기/가리기
    ''' </summary>
    ''' <returns></returns>
    Public Property VisibleSearchControl As Boolean
        Get
            Return searchUser.Visible
        End Get
        Set(value As Boolean)
            searchUser.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 내원데이터를 기반으로 조회
    ''' </summary>
    ''' <param name="jr"></param>
    Friend Sub LoadData(jr As pelnodexCalculateStructure.clsCalculateStructure.jrRecord)
        Dim rxs = HerbsRxRepository.GetModels(jr.Chart)
        LoadData(rxs)
    End Sub

    ''' <summary>
    ''' 처방 설정
    ''' </summary>
    ''' <param name="rxs"></param>
    Friend Sub LoadData(rxs As List(Of HerbsRxModel))
        ' Looks up the herb names, categories and diseases once for all codes before the loop.
        ' Each row then takes the first entry for its code.
        Dim datas = HerbsPresRepository.GetLookupByCodes((From x In rxs Select x.Code))

        ' Setting the count to zero first clears the old rows before sizing the sheet to the new
        ' list.
        Sv.RowCount = 0
        Sv.RowCount = rxs.Count

        ' Sorts by date descending so row 0 is the newest prescription; the row count was set from
        ' the same list, so it still matches.
        rxs = (From x In rxs Order By x.Ymd Descending).ToList

        With Sv
            For i = 0 To .RowCount - 1
                Dim rx = rxs(i)
                Dim hp = datas(rx.Code)(0)

                CellX(Sv, i, 0).Tag = rx

                CellX(Sv, i, "일자").Value = sFormat(rx.Ymd, "0000-00-00")
                CellX(Sv, i, "기준코드").Value = rx.Code
                CellX(Sv, i, "명칭").Value = hp?.Name
                CellX(Sv, i, "1일복용").Value = rx.Pack
                CellX(Sv, i, "복용일").Value = rx.Chongto
                CellX(Sv, i, "팩수").Value = rx.Packs
                CellX(Sv, i, "1팩(cc)").Value = rx.Packcc
                CellX(Sv, i, "범주").Value = hp?.Category
                CellX(Sv, i, "질병").Value = hp?.Disease
                CellX(Sv, i, "탕전구분").Value = ConvertHerbsUtils.HerbsRoomGubunToText(rx.Gubun)
            Next

        End With

    End Sub

    Private Sub spr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        ' Stops when the sheet is empty, since there is no row Tag to read.
        If Sv.RowCount = 0 Then Exit Sub

        RaiseEvent Selected(DirectCast(Sv.Cells(e.Row, 0).Tag, HerbsRxModel))
    End Sub
End Class
