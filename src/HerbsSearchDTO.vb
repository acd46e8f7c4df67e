''' <summary>
''' Holds herb search criteria and a row limit; IsSearchDataExists is true when any of YCode, Name,
''' Site or Sungbun is non-empty, with unset values counting as empty.
''' </summary>
Public Class HerbsSearchDTO
    Friend Property limitIndex As Integer

    Friend Property YCode As String
    Friend Property Name As String
    Friend Property Site As String
    Friend Property Sungbun As String

    Friend Property IsTopChanged As Boolean

    Friend ReadOnly Property IsSearchDataExists As Boolean
        Get
            Return YCode <> "" OrElse Name <> "" OrElse Site <> "" OrElse Sungbun <> ""
        End Get
    End Property
End Class
