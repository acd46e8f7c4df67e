' Fills the patient panel from a jrRecord, taking name, sex and birthday from a WjData lookup by
' chart, and ticks the checklist box from a submit-check lookup.
Imports pelnodexCalculateStructure
Imports pelnodexModCommon
Imports brariTo.Common

Public Class herbsRxPatientInfoControl
    Friend Sub LoadData(jr As clsCalculateStructure.jrRecord)
        Dim wj = WjData.GetModel(jr.Chart, " * ", Nothing, False)

        txtChart.Text = jr.Chart
        txtSuname.Text = wj.suname
        txtSex.Text = wj.sex
        txtAge.Text = modCommon.AgeCalculate2(jr.Ymd, wj.birthday)
        txtYuhyung.Text = jr.Yuhyung
        txtJinchal.Text = jr.Jinchal

        chkCheck.Checked = herbsCheckListSubmitCheck(modCommon.WKSREC(jr.Saup).Yoyangno, jr.Jumin, jr.Ymd)
        ' Blue when the check call returned True, red otherwise.
        chkCheck.ForeColor = If(chkCheck.Checked, Color.Blue, Color.Red)
    End Sub
End Class
