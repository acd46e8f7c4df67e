' Stands in for the clinic vendor's library pelnodexModels: the doctor record (table doctor, database cs2002).
Namespace pelnodexModels.Cs2002
    Public Class Doctor
        Public Property Code As String
        Public Property Name As String
        Public Property Meonheo As String
        Public Property Kind As String
        Public Property Kwamok As String
    End Class
End Namespace
