''' <summary>
''' Both enums number their members from 0 in declaration order.
''' </summary>
Public Enum HerbsForm
    기준처방등록
    약재구입등록
    약재단가등록
    조제탕전등록
End Enum

Public Enum HerbsSearchKind
    코드
    명칭
    성분코드
End Enum
