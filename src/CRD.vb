''' <summary>
''' Value type: assignment copies every field; X2, Y2, SIZE and LOCATION are stored, never computed.
''' </summary>
Public Structure CRD
    Dim X As Integer
    Dim Y As Integer
    Dim HEIGHT As Integer
    Dim WIDTH As Integer
    Dim X2 As Integer
    Dim Y2 As Integer
    Dim SIZE As Size
    Dim LOCATION As Point
End Structure
