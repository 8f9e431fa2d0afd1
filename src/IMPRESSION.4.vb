Imports System.Drawing.Printing

Partial Public Structure IMPRESSION

    Private Function ELEMENTS_SEQUENCE(ByVal n As Integer, ByVal LG As Integer)
        Return LG
    End Function

    Private Function ELEMENTS_SEANCE(ByVal n As Integer, ByVal LG As Integer)
        Return LG
    End Function

    Private Function ELEMENTS_PARCOURS(ByVal LG As Integer)
        Return LG
    End Function

    Private Function ELEMENTS_DIVERSITE_PROJETS(ByVal LG As Integer)
        Return LG
    End Function

    Private Function ELEMENTS_DIVERSITE_OEUVRES(ByVal LG As Integer)
        Return LG
    End Function

    Private Function ELEMENTS_STATS(ByVal LG As Integer, ByVal STAT As STAT)
        Return LG
    End Function

    Private Function GRAVURE_BLOC(ByVal BLOC As TRANSMISSION, ByVal y As Integer, ByVal e As PrintPageEventArgs) As Integer
        Return y
    End Function

End Structure
