' Stands in for the clinic vendor's library: the records the host hands to the plug-in.
Namespace pelnodexVarSetup
    Public Class clsVarSetup
        ''' <summary>The logged-in user.</summary>
        Public Structure userRecord
            Public ID As String
        End Structure

        ''' <summary>One unit (saup) of the clinic, as WKSREC reads it.</summary>
        Public Structure KwaSuRec
            Public Yoyangno As String
            Public SangHo As String
            Public TelNo As String
            Public FaxNo As String
            Public Address As String
        End Structure
    End Class
End Namespace

Namespace pelnodexCalculateStructure
    Public Class clsCalculateStructure
        ''' <summary>The visit the host hands in.</summary>
        Public Structure jrRecord
            Public Chart As String
            Public Ymd As String
            Public Saup As String
            Public Jumin As String
            Public Yuhyung As String
            Public Jinchal As String
            Public Weibgu As String
            Public Sex As String
            Public Gongsang As String
            Public Jongbl As String
        End Structure
    End Class
End Namespace
