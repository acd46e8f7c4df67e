''' <summary>
''' Holds the search fields for a prescription lookup: category, disease, code, name, subject code
''' and name, and a ymd value.
''' </summary>
Public Class HerbsPresSearchDTO
    Property Category As String
    Property Disease As String
    Property Code As String
    Property Name As String
    Property subjectCode As String
    Property subjectName As String
    Property Ymd As String
End Class
