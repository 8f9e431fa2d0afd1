''' <summary>
''' Pairs an Object ELEMENT with a MEP value and three Boolean flags, SAUT_PAGE, FIN and PAYSAGE,
''' which take PAYSAGE_ORIENTATION; the constructor sets all five, and omitted flags default to
''' False.
''' </summary>
Public Structure TRANSMISSION

    Dim SAUT_PAGE As Boolean
    Dim FIN As Boolean
    Dim PAGINATION As MEP
    Dim ELEMENT As Object
    Dim PAYSAGE As Boolean

    Sub New(ByVal PAGINATION As MEP, ByVal ELEMENT As Object, _
                       Optional ByVal SAUT_PAGE As Boolean = False, _
                       Optional ByVal FIN As Boolean = False, _
                       Optional ByVal PAYSAGE_ORIENTATION As Boolean = False)
        Me.SAUT_PAGE = SAUT_PAGE
        Me.FIN = FIN
        Me.PAGINATION = PAGINATION
        Me.ELEMENT = ELEMENT
        PAYSAGE = PAYSAGE_ORIENTATION
    End Sub

End Structure
