' Two functions decide which sections to emit and in what order, passing one integer through every
' ELEMENTS_ call. A PrintPage handler then lays out the entries of TAB_TRANSFERT one page at a
' time. IMPRESSION_TOTALE emits every section, while IMPRESSION_PARTIELLE emits only those whose
' Form2 checkboxes are ticked. The handler keeps its place in the COUNT field, so each call
' resumes where the previous page stopped. It also decides page breaks, whether an entry fits, and
' the orientation of the next page.
Imports EMC.FONCTION_SESSION
Imports System.Drawing.Printing

Partial Public Structure IMPRESSION

    ''' <summary>
    ''' Emits every section in a fixed order: parcours, the two diversity sections, sequence and
    ''' séance for each index from 0 to 23, then every statistics block after its title. LG is
    ''' passed into each call and replaced by its return value, so each call starts from the value
    ''' the previous one produced, and the final value is returned.
    ''' </summary>
    Private Function IMPRESSION_TOTALE(ByVal LG As Integer)

        LG = ELEMENTS_PARCOURS(LG)
        LG = ELEMENTS_DIVERSITE_PROJETS(LG)
        LG = ELEMENTS_DIVERSITE_OEUVRES(LG)

        ' Each index emits its sequence and then its séance, so the two are interleaved rather
        ' than grouped.
        For n As Integer = 0 To 23
            LG = ELEMENTS_SEQUENCE(n, LG)
            LG = ELEMENTS_SEANCE(n, LG)
        Next

        LG = ELEMENTS_STATS(LG, STAT.TITRE)
        LG = ELEMENTS_STATS(LG, STAT.QUESTION_TRANSVERSALE)
        LG = ELEMENTS_STATS(LG, STAT.PERCEVOIR_1_1)
        LG = ELEMENTS_STATS(LG, STAT.PERCEVOIR_1_2)
        LG = ELEMENTS_STATS(LG, STAT.PRODUIRE_2_1)
        LG = ELEMENTS_STATS(LG, STAT.VOIX_GESTE)
        LG = ELEMENTS_STATS(LG, STAT.STYLES)
        LG = ELEMENTS_STATS(LG, STAT.DOMAINES_COMPLEMENTAIRES)
        LG = ELEMENTS_STATS(LG, STAT.TIMBRE_ESPACE)
        LG = ELEMENTS_STATS(LG, STAT.DYNAMIQUE)
        LG = ELEMENTS_STATS(LG, STAT.TEMPS_RYTHME)
        LG = ELEMENTS_STATS(LG, STAT.SUCCESSIF_SIMULTANE)
        LG = ELEMENTS_STATS(LG, STAT.FORME)
        LG = ELEMENTS_STATS(LG, STAT.PROJET_MUSICAL)
        LG = ELEMENTS_STATS(LG, STAT.HDA)
        LG = ELEMENTS_STATS(LG, STAT.SOCLE_COMMUN)
        LG = ELEMENTS_STATS(LG, STAT.B2I)

        Return LG

    End Function

    ''' <summary>
    ''' Runs the same chain as IMPRESSION_TOTALE, but each call is gated by a Form2 checkbox, and
    ''' the sequence/séance pairs come before parcours and the diversity sections. An unticked box
    ''' skips its call and leaves LG unchanged, so with nothing ticked LG is returned as passed.
    ''' </summary>
    Private Function IMPRESSION_PARTIELLE(ByVal LG As Integer)

        ' Checkboxes map in groups of six: sequences 0–5 use CHK20–CHK25 and their séances
        ' CHK26–CHK31; 6–11 use CHK32–37 and CHK38–43; 12–17 use CHK44–49 and CHK50–55; 18–23 use
        ' CHK56–61 and CHK62–67. For example, séance 14 maps to CHK52.
        If Form2.CHK20.Checked Then LG = ELEMENTS_SEQUENCE(0, LG)
        If Form2.CHK26.Checked Then LG = ELEMENTS_SEANCE(0, LG)

        If Form2.CHK21.Checked Then LG = ELEMENTS_SEQUENCE(1, LG)
        If Form2.CHK27.Checked Then LG = ELEMENTS_SEANCE(1, LG)

        If Form2.CHK22.Checked Then LG = ELEMENTS_SEQUENCE(2, LG)
        If Form2.CHK28.Checked Then LG = ELEMENTS_SEANCE(2, LG)

        If Form2.CHK23.Checked Then LG = ELEMENTS_SEQUENCE(3, LG)
        If Form2.CHK29.Checked Then LG = ELEMENTS_SEANCE(3, LG)

        If Form2.CHK24.Checked Then LG = ELEMENTS_SEQUENCE(4, LG)
        If Form2.CHK30.Checked Then LG = ELEMENTS_SEANCE(4, LG)

        If Form2.CHK25.Checked Then LG = ELEMENTS_SEQUENCE(5, LG)
        If Form2.CHK31.Checked Then LG = ELEMENTS_SEANCE(5, LG)

        If Form2.CHK32.Checked Then LG = ELEMENTS_SEQUENCE(6, LG)
        If Form2.CHK38.Checked Then LG = ELEMENTS_SEANCE(6, LG)

        If Form2.CHK33.Checked Then LG = ELEMENTS_SEQUENCE(7, LG)
        If Form2.CHK39.Checked Then LG = ELEMENTS_SEANCE(7, LG)

        If Form2.CHK34.Checked Then LG = ELEMENTS_SEQUENCE(8, LG)
        If Form2.CHK40.Checked Then LG = ELEMENTS_SEANCE(8, LG)

        If Form2.CHK35.Checked Then LG = ELEMENTS_SEQUENCE(9, LG)
        If Form2.CHK41.Checked Then LG = ELEMENTS_SEANCE(9, LG)

        If Form2.CHK36.Checked Then LG = ELEMENTS_SEQUENCE(10, LG)
        If Form2.CHK42.Checked Then LG = ELEMENTS_SEANCE(10, LG)

        If Form2.CHK37.Checked Then LG = ELEMENTS_SEQUENCE(11, LG)
        If Form2.CHK43.Checked Then LG = ELEMENTS_SEANCE(11, LG)

        If Form2.CHK44.Checked Then LG = ELEMENTS_SEQUENCE(12, LG)
        If Form2.CHK50.Checked Then LG = ELEMENTS_SEANCE(12, LG)

        If Form2.CHK45.Checked Then LG = ELEMENTS_SEQUENCE(13, LG)
        If Form2.CHK51.Checked Then LG = ELEMENTS_SEANCE(13, LG)

        If Form2.CHK46.Checked Then LG = ELEMENTS_SEQUENCE(14, LG)
        If Form2.CHK52.Checked Then LG = ELEMENTS_SEANCE(14, LG)

        If Form2.CHK47.Checked Then LG = ELEMENTS_SEQUENCE(15, LG)
        If Form2.CHK53.Checked Then LG = ELEMENTS_SEANCE(15, LG)

        If Form2.CHK48.Checked Then LG = ELEMENTS_SEQUENCE(16, LG)
        If Form2.CHK54.Checked Then LG = ELEMENTS_SEANCE(16, LG)

        If Form2.CHK49.Checked Then LG = ELEMENTS_SEQUENCE(17, LG)
        If Form2.CHK55.Checked Then LG = ELEMENTS_SEANCE(17, LG)

        If Form2.CHK56.Checked Then LG = ELEMENTS_SEQUENCE(18, LG)
        If Form2.CHK62.Checked Then LG = ELEMENTS_SEANCE(18, LG)

        If Form2.CHK57.Checked Then LG = ELEMENTS_SEQUENCE(19, LG)
        If Form2.CHK63.Checked Then LG = ELEMENTS_SEANCE(19, LG)

        If Form2.CHK58.Checked Then LG = ELEMENTS_SEQUENCE(20, LG)
        If Form2.CHK64.Checked Then LG = ELEMENTS_SEANCE(20, LG)

        If Form2.CHK59.Checked Then LG = ELEMENTS_SEQUENCE(21, LG)
        If Form2.CHK65.Checked Then LG = ELEMENTS_SEANCE(21, LG)

        If Form2.CHK60.Checked Then LG = ELEMENTS_SEQUENCE(22, LG)
        If Form2.CHK66.Checked Then LG = ELEMENTS_SEANCE(22, LG)

        If Form2.CHK61.Checked Then LG = ELEMENTS_SEQUENCE(23, LG)
        If Form2.CHK67.Checked Then LG = ELEMENTS_SEANCE(23, LG)

        If Form2.CHK01.Checked Then LG = ELEMENTS_PARCOURS(LG)
        If Form2.CHK02.Checked Then LG = ELEMENTS_DIVERSITE_PROJETS(LG)
        If Form2.CHK03.Checked Then LG = ELEMENTS_DIVERSITE_OEUVRES(LG)

        ' The statistics title is emitted once, ahead of the blocks, whenever at least one of
        ' CHK04 to CHK19 is ticked. VB's Or evaluates every operand, so all sixteen are read.
        If Form2.CHK04.Checked Or Form2.CHK05.Checked Or Form2.CHK06.Checked Or Form2.CHK07.Checked Or Form2.CHK08.Checked Or Form2.CHK09.Checked Or Form2.CHK10.Checked Or Form2.CHK11.Checked Or Form2.CHK12.Checked Or Form2.CHK13.Checked Or Form2.CHK14.Checked Or Form2.CHK15.Checked Or Form2.CHK16.Checked Or Form2.CHK17.Checked Or Form2.CHK18.Checked Or Form2.CHK19.Checked Then LG = ELEMENTS_STATS(LG, STAT.TITRE)
        ' CHK04 to CHK19 map in order to the sixteen STAT blocks that follow the title.
        If Form2.CHK04.Checked Then LG = ELEMENTS_STATS(LG, STAT.QUESTION_TRANSVERSALE)
        If Form2.CHK05.Checked Then LG = ELEMENTS_STATS(LG, STAT.PERCEVOIR_1_1)
        If Form2.CHK06.Checked Then LG = ELEMENTS_STATS(LG, STAT.PERCEVOIR_1_2)
        If Form2.CHK07.Checked Then LG = ELEMENTS_STATS(LG, STAT.PRODUIRE_2_1)
        If Form2.CHK08.Checked Then LG = ELEMENTS_STATS(LG, STAT.VOIX_GESTE)
        If Form2.CHK09.Checked Then LG = ELEMENTS_STATS(LG, STAT.STYLES)
        If Form2.CHK10.Checked Then LG = ELEMENTS_STATS(LG, STAT.DOMAINES_COMPLEMENTAIRES)
        If Form2.CHK11.Checked Then LG = ELEMENTS_STATS(LG, STAT.TIMBRE_ESPACE)
        If Form2.CHK12.Checked Then LG = ELEMENTS_STATS(LG, STAT.DYNAMIQUE)
        If Form2.CHK13.Checked Then LG = ELEMENTS_STATS(LG, STAT.TEMPS_RYTHME)
        If Form2.CHK14.Checked Then LG = ELEMENTS_STATS(LG, STAT.SUCCESSIF_SIMULTANE)
        If Form2.CHK15.Checked Then LG = ELEMENTS_STATS(LG, STAT.FORME)
        If Form2.CHK16.Checked Then LG = ELEMENTS_STATS(LG, STAT.PROJET_MUSICAL)
        If Form2.CHK17.Checked Then LG = ELEMENTS_STATS(LG, STAT.HDA)
        If Form2.CHK18.Checked Then LG = ELEMENTS_STATS(LG, STAT.SOCLE_COMMUN)
        If Form2.CHK19.Checked Then LG = ELEMENTS_STATS(LG, STAT.B2I)


        Return LG

    End Function


    ''' <summary>
    ''' Draws entries starting at COUNT until the page is full, a page break is reached, or an entry
    ''' marked FIN is met. COUNT only advances for entries actually drawn, so the next call starts
    ''' with the first undrawn entry.
    ''' </summary>
    Public Sub IMPRESSION_APPEL(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim TAILLE_BLOC As Integer
        Dim saut_de_page As Boolean

        Dim y As Integer = e.MarginBounds.Top
        Dim H_BLOC As Integer = 0
        Dim fin As Boolean
        Dim PAGINATION As MEP


        ' The loop bound only caps the number of iterations; the body always reads
        ' TAB_TRANSFERT(COUNT), which grows by one per drawn entry.
        For n As Integer = COUNT To TAB_TRANSFERT.Length - 1
            fin = TAB_TRANSFERT(COUNT).FIN
            If fin Then Exit For
            saut_de_page = TAB_TRANSFERT(COUNT).SAUT_PAGE
            PAGINATION = TAB_TRANSFERT(COUNT).PAGINATION

            ' A page-break entry ends the page only when something has already been drawn on it.
            ' When y is still at the top margin, the entry is drawn normally. Its flag is cleared
            ' before leaving.
            If saut_de_page AndAlso y > e.MarginBounds.Top Then
                TAB_TRANSFERT(COUNT).SAUT_PAGE = False
                y = e.MarginBounds.Top
                Exit For
            End If


            ' For the RIEN kinds, H_BLOC is not recomputed, so the fit test uses the height of the
            ' last measured entry on this page, or 0 if none has been measured yet.
            Select Case PAGINATION
                Case MEP.RIEN, MEP.RIEN_ALINEAS, MEP.RIEN_RETRAIT_GAUCHE
                Case Else
                    H_BLOC = HAUTEUR_BLOC(TAB_TRANSFERT(COUNT), e)
            End Select

            ' The fit test is strict. For example, with Bottom 1000, y 900 and H_BLOC 150, 1050 is
            ' not below 1000, so the page ends with COUNT unchanged and the entry is retried on
            ' the next page. GRAVURE_BLOC returns the y position below what it drew.
            If y + H_BLOC < e.MarginBounds.Bottom Then
                y = GRAVURE_BLOC(TAB_TRANSFERT(COUNT), y, e)
                COUNT = COUNT + 1
            Else
                y = e.MarginBounds.Top
                Exit For
            End If


        Next

        ' Once FIN is reached, printing stops. Otherwise the next page takes its orientation from
        ' the entry at COUNT, which is the one that will open that page.
        If fin Then
            e.HasMorePages = False
        Else
            If TAB_TRANSFERT(COUNT).PAYSAGE Then
                e.PageSettings.Landscape = True
            Else
                e.PageSettings.Landscape = False
            End If
            e.HasMorePages = True
        End If

    End Sub

End Structure
