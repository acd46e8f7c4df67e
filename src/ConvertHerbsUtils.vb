Namespace Global.pelnodexModCommon
    ''' <summary>
    ''' Texts and colours of the herbs codes. Gagam (가감) of a herb line: L a line of the base
    ''' prescription, N more of it (가용량), P less of it (감용량), M a herb added (가제품), O a herb
    ''' left out (감제품).
    ''' </summary>
    Public NotInheritable Class ConvertHerbsUtils
        ''' <summary>The menu's name of the gagam code, as the edit screens show it: "가(加) 용량" for N.</summary>
        Public Shared Function GagamToText(gagam As String) As String
            Select Case gagam
                Case "L" : Return "기준"
                Case "N" : Return "가(加) 용량"
                Case "P" : Return "감(減) 용량"
                Case "M" : Return "가(加) 제품"
                Case "O" : Return "감(減) 제품"
            End Select
            Return ""
        End Function

        ''' <summary>The plain name of the gagam code, as the prints show it: "가용량" for N.</summary>
        Public Shared Function GagamToTextBase(gagam As String) As String
            Return GagamToText(gagam).Replace("(加) ", "").Replace("(減) ", "")
        End Function

        ''' <summary>The row colour of the gagam code; none for base lines.</summary>
        Public Shared Function GagamToColor(gagam As String) As Color
            Select Case gagam
                Case "N" : Return Color.FromArgb(200, 255, 200)
                Case "P" : Return Color.FromArgb(255, 200, 200)
                Case "M" : Return Color.FromArgb(175, 255, 175)
                Case "O" : Return Color.FromArgb(255, 175, 175)
            End Select
            Return Color.Empty
        End Function

        ''' <summary>The decoction kind's name: 01 자체탕전, 02 공동이용탕전실, 03 한약국탕전.</summary>
        Public Shared Function HerbsRoomGubunToText(gubun As String) As String
            Select Case Trim(gubun)
                Case "01" : Return "자체탕전"
                Case "02" : Return "공동이용탕전실"
                Case "03" : Return "한약국탕전"
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' The pilot scheme's disease group ("1" to "3") of a base prescription's disease and the
        ''' disease code (KCD) prefixes it is billed under; ("", Nothing) for another disease.
        ''' </summary>
        Public Shared Function DiseaseToSkCodes(disease As String) As (String, skCodes As String())
            Select Case Replace(Trim(disease), " ", "")
                Case "안면신경마비" : Return ("1", {"G51"})
                Case "뇌혈관질환후유증" : Return ("2", {"I69"})
                Case "월경통" : Return ("3", {"N944", "N945", "N946"})
            End Select
            Return ("", Nothing)
        End Function
    End Class
End Namespace
