' Fills DevExpress combo boxes with fixed code and label pairs or with database records, keeping
' each code as the item value and attaching any loaded record to its item.
Imports pelnodexModels.Cs2002
Imports pelnodexModels.Cs4700
Imports pelnodexModCommon
Imports Models = pelnodexModels.Cs4700
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports DevExpress.XtraEditors

Public Class ComboUtils

#Region "Shared 함수"

    Friend Shared Sub AddDocKind(cmb As ComboBoxEdit)
        cmb.AddItem("3", "한의사")
        cmb.AddItem("5", "한약사")
    End Sub

    Friend Shared Sub AddRoomGubun(cmb As ComboBoxEdit)
        cmb.AddItem("01", "01 자체탕전")
        cmb.AddItem("02", "02 공동이용탕전실")
        cmb.AddItem("03", "03 한약국탕전")
    End Sub

    ''' <summary>
    ''' A doctor qualifies on Ymd when registered on or before it and either has an empty
    ''' doctor_jungji or one on or after Ymd; all comparisons are on strings, and a code with
    ''' several rows is added once per row, newest first.
    ''' </summary>
    Friend Shared Sub AddPrescribers(cmb As ComboBoxEdit, Ymd As String)
        Dim sSql As String =
" 
      SELECT doctor_code, doctor_name, doctor_meonheo, doctor_kind, doctor_saup, doctor_kwamok FROM doctor 
      WHERE (( doctor_jungji = '' AND doctor_ymd <= @Ymd ) 
      OR ( doctor_jungji <> '' AND doctor_ymd <= @Ymd AND doctor_jungji >= @Ymd )) 
      AND doctor_kwamok >= '80' 
      ORDER BY doctor_code ASC, doctor_ymd DESC "

        Dim rs = DpQuery(Of Doctor)(modCommon.myCon, sSql, New With {.Ymd = Ymd}, "cs2002")
        For Each rec In rs
            cmb.AddItem(rec.Code, String.Format("{0}", rec.Name), rec)
        Next
    End Sub

    Friend Shared Sub AddPublicRoom(cmb As ComboBoxEdit)
        ' Loads rooms for code "02" and adds them ordered by Code.
        Dim rs = HerbsRoomRepository.GetModels("02")
        For Each rec In rs.OrderBy(Function(x) x.Code)
            cmb.AddItem(rec.Code, String.Format("{0}", rec.Pub_name), rec)
        Next
    End Sub

#End Region

End Class
