Imports System.Drawing.Printing

Partial Public Structure IMPRESSION

    ''' <summary>
    ''' CIBLAGE gives access to the on-screen labels that ELEMENTS_PARCOURS and ELEMENTS_STATS copy,
    ''' DATABASE recomputes the statistics for the STAT.TITRE page, and AFFICHAGE refreshes PNL_01
    ''' before its cards are read.
    ''' </summary>
    Private CIBLAGE As CIBLAGE
    Private DATABASE As DATABASE
    Private AFFICHAGE As AFFICHAGE
    ''' <summary>
    ''' Indexes 0 to 3 are the four years and are reached by k \ 6, which maps sequence 0 to 23 onto
    ''' a year: k = 13 gives 13 \ 6 = 2, "4e". Index 4 is used only for the fifth column header of
    ''' the statistics rows.
    ''' </summary>
    Private Shared NIVEAUX_NOMS() As String = {"6e", "5e", "4e", "3e", "Total"}

    ''' <summary>
    ''' Builds the job from the first entry (all pages, or the pages ticked in Form2), ends it with
    ''' a FIN entry and prints it on DOCUMENT. IMPRESSION is a value type: the PrintPage delegate
    ''' works on a boxed copy, so it is made once, after the reset, and the same one is detached.
    ''' </summary>
    Public Sub IMPRIMER(ByVal DOCUMENT As PrintDocument, ByVal PARTIELLE As Boolean)
        ' Wipes the entries of any earlier job, so nothing from a previous print is left in the
        ' array.
        Array.Clear(TAB_TRANSFERT, 0, TAB_TRANSFERT.Length)
        COUNT = 0
        Dim LG As Integer
        ' Both builders get the start index 0, and their result is taken as the first free index,
        ' which is where the closing entry goes.
        If PARTIELLE Then LG = IMPRESSION_PARTIELLE(0) Else LG = IMPRESSION_TOTALE(0)
        TAB_TRANSFERT(LG) = New TRANSMISSION(MEP.TITRE, "", False, True)
        ' AddressOf on a structure's method binds to a boxed copy of Me, so a second AddressOf
        ' would make a different delegate. RemoveHandler would then match nothing, and the handler
        ' would stay attached and fire again on the next Print.
        Dim APPEL As PrintPageEventHandler = AddressOf IMPRESSION_APPEL
        AddHandler DOCUMENT.PrintPage, APPEL
        ' Print raises PrintPage again and again on this thread until a handler leaves
        ' HasMorePages False, so the handler is removed only once the whole job has printed.
        DOCUMENT.Print()
        RemoveHandler DOCUMENT.PrintPage, APPEL
    End Sub

    ''' <summary>
    ''' Adds one entry at LG and returns the next free index.
    ''' </summary>
    Private Function AJOUT(ByVal LG As Integer, ByVal PAGINATION As MEP, ByVal ELEMENT As Object, Optional ByVal SAUT_PAGE As Boolean = False)
        ' LG is not checked here, so callers must keep it inside TAB_TRANSFERT.
        TAB_TRANSFERT(LG) = New TRANSMISSION(PAGINATION, ELEMENT, SAUT_PAGE, False, False)
        ' Returning LG + 1 lets callers chain LG = AJOUT(LG, ...). Starting at 5, the entry goes
        ' to index 5 and 6 comes back.
        Return LG + 1
    End Function

    ''' <summary>
    ''' The sequence page, in the order of the quick view (Form3). A sequence with nothing in it
    ''' gives no page.
    ''' </summary>
    Private Function ELEMENTS_SEQUENCE(ByVal n As Integer, ByVal LG As Integer)
        ' Copies the 49 slots, 0 to 48, of sequence n so the rest of the method indexes one local
        ' array.
        Dim D(48) As Object
        For i As Integer = 0 To 48
            D(i) = Form1.DATA_SEQUENCE(n, i)
        Next

        Dim TRADITION As String = ""
        ' Both flags give the mixed wording. If neither is set, TRADITION stays empty, and that
        ' empty text counts toward the "nothing filled" test below.
        If D(22) = True And D(23) = True Then
            TRADITION = "Musique de tradition mixte (orale et écrite)"
        ElseIf D(22) = True Then
            TRADITION = "Musique de tradition orale"
        ElseIf D(23) = True Then
            TRADITION = "Musique de tradition écrite"
        End If

        ' The positions in this array are the indexes used by the AJOUT calls below: TEXTES(13) is
        ' D(19), TEXTES(16) is TRADITION, TEXTES(17) is D(41). Inserting an entry shifts every
        ' later index and mislabels the printed blocks.
        Dim TEXTES() As String = {D(0), RETURN_STRING_CBX(Form1.question_transversale, D(1)),
                                  RETURN_STRING_CBX(Form1.percevoir, D(2)), RETURN_STRING_CBX(Form1.percevoir, D(3)),
                                  RETURN_STRING_CBX(Form1.culture, D(4)), RETURN_STRING_CBX(Form1.culture, D(5)),
                                  RETURN_STRING_CBX(Form1.produire, D(6)), RETURN_STRING_CBX(Form1.produire, D(7)),
                                  RETURN_STRING_CBX(Form1.voix_competence, D(8)), RETURN_STRING_CBX(Form1.voix_capacite, D(9)),
                                  RETURN_STRING_CBX(Form1.voix_competence, D(10)), RETURN_STRING_CBX(Form1.voix_capacite, D(11)),
                                  RETURN_STRING_CBX(Form1.styles_competence, D(12)), D(19),
                                  RETURN_STRING_CBX(Form1.projet_musical, D(20)), D(21), TRADITION, D(41),
                                  RETURN_STRING_CBX(Form1.hda, D(42)), D(43), RETURN_STRING_CBX(Form1.socle, D(44)),
                                  RETURN_STRING_CBX(Form1.socle, D(45)), RETURN_STRING_CBX(Form1.b2i, D(46)), RETURN_STRING_CBX(Form1.b2i, D(47))}

        ' The join is empty only when all 24 texts are empty. The sequence is also skipped only if
        ' the list slots 15, 16, 17 and 40 are unfilled and none of the flags 24 to 26 is set. LG
        ' is then returned unchanged, so no entry is written.
        If String.Join("", TEXTES) = "" And Not (REMPLIE(D(15)) Or REMPLIE(D(16)) Or REMPLIE(D(17)) Or REMPLIE(D(40)) Or D(24) = True Or D(25) = True Or D(26) = True) Then Return LG

        ' Only the title entries in this file pass True for SAUT_PAGE.
        LG = AJOUT(LG, MEP.TITRE, RETURN_NOM_SEQUENCE(n), True)
        LG = AJOUT(LG, MEP.QUESTION, New String() {TEXTES(0), TEXTES(1)})
        LG = AJOUT(LG, MEP.PERCEVOIR_CULTURE, New String() {TEXTES(2), TEXTES(3), TEXTES(4), TEXTES(5)})
        LG = AJOUT(LG, MEP.PRODUIRE, New String() {TEXTES(6), TEXTES(7)})
        LG = AJOUT(LG, MEP.VOIX_GESTE, New String() {TEXTES(8), TEXTES(9), TEXTES(10), TEXTES(11)})
        LG = AJOUT(LG, MEP.STYLES, TEXTES(12))
        ' The raw list objects go through as they are. GRAVURE_BLOC tests each one with REMPLIE
        ' before printing it.
        LG = AJOUT(LG, MEP.DOMAINES, New Object() {D(15), D(16), D(17)})
        LG = AJOUT(LG, MEP.OEUVRE_REF, TEXTES(13))
        LG = AJOUT(LG, MEP.PROJET_MUS, New String() {TEXTES(14), TEXTES(15)})
        LG = AJOUT(LG, MEP.CADRES_TRADITION, TRADITION)
        ' The three frame blocks are added only when their flag (24, 25 or 26) is set. Their data
        ' slots are 27 to 33 for the seven periods, 34 to 37 for the dates and the movement, and
        ' 38 to 39 for the map choice and regions.
        If D(24) = True Then LG = AJOUT(LG, MEP.CADRES_SAVANT, New Boolean() {D(27), D(28), D(29), D(30), D(31), D(32), D(33)})
        If D(25) = True Then LG = AJOUT(LG, MEP.CADRES_XXE, New Object() {D(34), D(35), D(36), D(37)})
        If D(26) = True Then LG = AJOUT(LG, MEP.CADRES_MONDE, New Object() {D(38), D(39)})
        LG = AJOUT(LG, MEP.DOMAINES_ASSOC, D(40))
        LG = AJOUT(LG, MEP.OEUVRE_COMPL, TEXTES(17))
        LG = AJOUT(LG, MEP.HDA, New String() {TEXTES(18), TEXTES(19)})
        LG = AJOUT(LG, MEP.SOCLE, New String() {TEXTES(20), TEXTES(21)})
        LG = AJOUT(LG, MEP.B2I, New String() {TEXTES(22), TEXTES(23)})
        Return LG
    End Function

    ''' <summary>
    ''' True for a list slot holding at least one item; an emptied list is stored as {""}.
    ''' </summary>
    Private Function REMPLIE(ByVal LISTE As Object) As Boolean
        ' AndAlso stops at the first False, so Length is never read on Nothing or on a non-array,
        ' and both give False. {""} gives False and {"x"} gives True.
        Return IsArray(LISTE) AndAlso LISTE.Length > 0 AndAlso LISTE(0) <> ""
    End Function

    ''' <summary>
    ''' The session page: per session its heading, then its activities in their stored order. A
    ''' sequence whose sessions hold no text gives no page.
    ''' </summary>
    Private Function ELEMENTS_SEANCE(ByVal n As Integer, ByVal LG As Integer)
        ' DEBUT keeps the start so the method can roll back. Returning it leaves the written
        ' entries in the array, but the next writer overwrites them.
        Dim DEBUT As Integer = LG
        LG = AJOUT(LG, MEP.TITRE, "Séances - " & RETURN_NOM_SEQUENCE(n), True)
        Dim CONTENU As Boolean = False

        ' Slot 48 holds the session count. With 0 the loop does not run, CONTENU stays False and
        ' DEBUT comes back.
        For S As Integer = 0 To Form1.DATA_SEQUENCE(n, 48) - 1
            Dim LIEU As String = ""
            ' Slot 0 is an index into PNL_09_CBX1.Items, and a value below 0 means no place was
            ' chosen.
            If Form1.DATA_SEANCE(n, S, 0) >= 0 Then LIEU = " - " & Form1.PNL_09_CBX1.Items(Form1.DATA_SEANCE(n, S, 0)).ToString
            ' With item 2 being "Salle" and slot 1 being "groupe A", LIEU becomes " - Salle :
            ' groupe A". With slot 0 at -1 and slot 1 at "x", it becomes " : x".
            If Form1.DATA_SEANCE(n, S, 1) <> "" Then LIEU = LIEU & " : " & Form1.DATA_SEANCE(n, S, 1)
            LG = AJOUT(LG, MEP.SEANCE_SOUSTITRE, "Séance n°" & (S + 1).ToString & LIEU)

            ' Slot 2 stores the chosen activity names joined by ¤, and they print in that order.
            ' Any name outside the four cases, including the "" from an empty slot, adds nothing.
            For Each ACTIVITE As String In Form1.DATA_SEANCE(n, S, 2).ToString.Split("¤"c)
                Select Case ACTIVITE
                    Case "Projet musical"
                        LG = AJOUT(LG, MEP.SEANCE_ELEMENT_SIMPLE, New String() {ACTIVITE, Form1.DATA_SEANCE(n, S, 3)})
                    Case "Pratique d'audition"
                        LG = AJOUT(LG, MEP.SEANCE_ELEMENTS_MULTIPLES, New String() {ACTIVITE, Form1.DATA_SEANCE(n, S, 4), "Synthèse écrite", Form1.DATA_SEANCE(n, S, 5)})
                    Case "Evaluation"
                        LG = AJOUT(LG, MEP.SEANCE_ELEMENT_SIMPLE, New String() {ACTIVITE, Form1.DATA_SEANCE(n, S, 6)})
                    Case "Autre activité"
                        LG = AJOUT(LG, MEP.SEANCE_ELEMENT_SIMPLE, New String() {ACTIVITE, Form1.DATA_SEANCE(n, S, 7)})
                End Select
            Next
            ' Text in slots 3 to 7 counts even when its activity is not listed in slot 2. Headings
            ' and places alone never count as content.
            For SLOT As Integer = 3 To 7
                If Form1.DATA_SEANCE(n, S, SLOT) <> "" Then CONTENU = True
            Next
        Next

        If CONTENU Then Return LG
        Return DEBUT
    End Function

    ''' <summary>
    ''' The course overview: the 24 sequence cards as PNL_01 shows them.
    ''' </summary>
    Private Function ELEMENTS_PARCOURS(ByVal LG As Integer)
        ' The panel is refreshed first so the label texts read below match the current data.
        AFFICHAGE._PNL_01_RAFRAICHISSEMENT()
        Dim CARTES(23) As String
        For k As Integer = 0 To 23
            ' Cards are read row by row, six a year, which is the order the PARCOURS drawing lays
            ' them out in.
            CARTES(k) = CIBLAGE.ID_to_FEUILLET_LB(k).Text
        Next
        Return AJOUT(LG, MEP.PARCOURS, CARTES, True)
    End Function

    ''' <summary>
    ''' The project categories (slot 20) used each year, as PNL_02 colours them.
    ''' </summary>
    Private Function ELEMENTS_DIVERSITE_PROJETS(ByVal LG As Integer)
        ' The array has 11 categories by 4 years. Slot 20 values outside 1 to 11 are ignored, and
        ' a repeat just sets True again. For k = 8 with category 3, UTILISE(2, 1) is set.
        Dim UTILISE(10, 3) As Boolean
        For k As Integer = 0 To 23
            Dim PROJET As Integer = Form1.DATA_SEQUENCE(k, 20)
            If PROJET >= 1 And PROJET <= 11 Then UTILISE(PROJET - 1, k \ 6) = True
        Next
        Return AJOUT(LG, MEP.DIVERSITE_PROJETS, UTILISE, True)
    End Function

    ''' <summary>
    ''' The periods studied per transversal question and year, from the same slots as PNL_03:
    ''' slot 1 gives the question, slots 27 to 33 the periods, 25 or 26 the other musics.
    ''' </summary>
    Private Function ELEMENTS_DIVERSITE_OEUVRES(ByVal LG As Integer)
        ' The array has 12 questions by 8 columns: seven periods plus one for the other musics.
        ' Cells start as Nothing.
        Dim NIVEAUX(11, 7) As String
        For k As Integer = 0 To 23
            Dim Q As Integer = Form1.DATA_SEQUENCE(k, 1)
            If Q >= 1 And Q <= 12 Then
                For P As Integer = 0 To 7
                    Dim COCHE As Boolean
                    ' For P < 7 the flag is slot 27 + P, so P = 2 reads slot 29. For P = 7 the
                    ' flag is set if either slot 25 or slot 26 is set.
                    If P < 7 Then COCHE = Form1.DATA_SEQUENCE(k, 27 + P) Else COCHE = Form1.DATA_SEQUENCE(k, 25) = True Or Form1.DATA_SEQUENCE(k, 26) = True
                    Dim NIVEAU As String = NIVEAUX_NOMS(k \ 6)
                    ' The & "" turns Nothing into "" before Contains, and Contains keeps each year
                    ' name once per cell. Trim drops the leading space of the first name: Nothing
                    ' becomes "6e", then "6e 4e".
                    If COCHE AndAlso Not (NIVEAUX(Q - 1, P) & "").Contains(NIVEAU) Then NIVEAUX(Q - 1, P) = (NIVEAUX(Q - 1, P) & " " & NIVEAU).Trim
                Next
            End If
        Next
        Return AJOUT(LG, MEP.DIVERSITE_OEUVRES, NIVEAUX, True)
    End Function

    ''' <summary>
    ''' A statistics page: STAT.TITRE computes the figures and gives the title; every other STAT
    ''' gives its heading and one row per item of the matching PNL_04 table, label and counts
    ''' joined by "|".
    ''' </summary>
    Private Function ELEMENTS_STATS(ByVal LG As Integer, ByVal STAT As STAT)
        ' The other STAT pages only read labels, so they print whatever figures these labels hold
        ' when they run.
        If STAT = STAT.TITRE Then
            DATABASE._DATA_STATISTIQUES()
            Return AJOUT(LG, MEP.TITRE, "Répartition des différents items du parcours", True)
        End If

        ' The domain index and the combo item are offset by one from each other: STAT 2 reads
        ' domain 0 and combo item 1.
        Dim DOMAINE As Integer = STAT - 2
        LG = AJOUT(LG, MEP.STATS_SOUSTITRE, Form1.PNL_04_CBX1.Items(STAT - 1).ToString)

        ' This page becomes a bar chart of 5 domains by 4 years instead of rows. CInt throws if a
        ' label does not hold a number.
        If STAT = STAT.DOMAINES_COMPLEMENTAIRES Then
            Dim VALEURS(4, 3) As Integer
            For A As Integer = 0 To 4
                For C As Integer = 0 To 3
                    VALEURS(A, C) = CInt(CIBLAGE.ID_to_LB_STAT(DOMAINE, A, C).Text)
                Next
            Next
            Return AJOUT(LG, MEP.DIAGRAMME, VALEURS)
        End If

        ' Up to 22 items are tried per domain. A missing cell, or one not placed on a panel, is
        ' skipped, so a domain with fewer items gives fewer rows.
        For ITEM As Integer = 0 To 21
            Dim CELLULE As Label = CIBLAGE.ID_to_LB_STAT(DOMAINE, ITEM, 0)
            If CELLULE IsNot Nothing AndAlso CELLULE.Parent IsNot Nothing Then
                ' The row's label is the control PANEL_STAT placed just before its 6e cell.
                Dim LIGNE As String = CELLULE.Parent.Controls(CELLULE.Parent.Controls.GetChildIndex(CELLULE) - 1).Text
                ' Five columns, the four years and the total, give rows such as "Chant|2|0|1|3|6".
                ' These match the five 31-unit cells that MEP.STATS draws.
                For C As Integer = 0 To 4
                    LIGNE = LIGNE & "|" & CIBLAGE.ID_to_LB_STAT(DOMAINE, ITEM, C).Text
                Next
                LG = AJOUT(LG, MEP.STATS, LIGNE)
            End If
        Next
        Return LG
    End Function

    ''' <summary>
    ''' Draws one block at y exactly as HAUTEUR_BLOC measures it and returns the y below it.
    ''' </summary>
    Private Function GRAVURE_BLOC(ByVal BLOC As TRANSMISSION, ByVal y As Integer, ByVal e As PrintPageEventArgs) As Integer
        ' E_ is late-bound, and its shape depends on the case: a string, an array of strings or
        ' objects, or a 2-D array, as the ELEMENTS functions stored it.
        Dim E_ As Object = BLOC.ELEMENT
        Dim G As Graphics = e.Graphics
        Dim ZONE As Rectangle = e.MarginBounds

        ' A PAGINATION value with no Case draws nothing and returns y unchanged.
        Select Case BLOC.PAGINATION
            Case MEP.TITRE
                y = RUBRIQUE(E_, y, e, 0)
            Case MEP.QUESTION
                y = RUBRIQUE("QUESTION TRANSVERSALE", y, e)
                ' Texts are indented 80 from the margin. The fifth argument 0 picks the heading
                ' colour for the subheading lines.
                y = LIGNE(E_(0), y, 80, e)
                y = LIGNE("Champ d'investigation de la question transversale", y, 80, e, 0)
                y = LIGNE(E_(1), y, 80, e)
            Case MEP.PERCEVOIR_CULTURE
                y = RUBRIQUE("PERCEVOIR ET CONSTRUIRE UNE CULTURE", y, e)
                ' Each subheading prints only when one of its two texts is filled. QUESTION and
                ' PRODUIRE print theirs always.
                If E_(0) <> "" Or E_(1) <> "" Then
                    y = LIGNE("1.1 Ecouter, explorer et caractériser le sonore et le musical", y, 80, e, 0)
                    y = LIGNE(E_(0), y, 80, e)
                    y = LIGNE(E_(1), y, 80, e)
                End If
                If E_(2) <> "" Or E_(3) <> "" Then
                    y = LIGNE("1.2 Ecouter et étudier les oeuvres pour construire une culture", y, 80, e, 0)
                    y = LIGNE(E_(2), y, 80, e)
                    y = LIGNE(E_(3), y, 80, e)
                End If
            Case MEP.PRODUIRE
                y = RUBRIQUE("PRODUIRE DE LA MUSIQUE", y, e)
                y = LIGNE("2.1 Interpréter et créer la musique", y, 80, e, 0)
                y = LIGNE(E_(0), y, 80, e)
                y = LIGNE(E_(1), y, 80, e)
            Case MEP.VOIX_GESTE
                y = RUBRIQUE("DOMAINE DE LA VOIX ET DU GESTE", y, e)
                For i As Integer = 0 To 3
                    ' The indent alternates between 80 and 120 (i = 0 gives 80, i = 1 gives 120),
                    ' so each capacity sits under its competence.
                    y = LIGNE(E_(i), y, 80 + 40 * (i Mod 2), e)
                Next
            Case MEP.STYLES
                y = RUBRIQUE("DOMAINE DES STYLES", y, e)
                y = LIGNE(E_, y, 80, e)
            Case MEP.DOMAINES
                y = RUBRIQUE("AUTRES DOMAINES", y, e)
                For i As Integer = 0 To 1
                    If REMPLIE(E_(i)) Then y = ITEMS_PAR_DOMAINE(E_(i), y, e)
                Next
                If REMPLIE(E_(2)) Then
                    y = LIGNE("Vocabulaire de référence", y, 80, e, 0)
                    Dim VOCABLES As New List(Of String)
                    For Each Skill As String In E_(2)
                        ' Substring(4) drops the first four characters of each stored item, so
                        ' every item must be at least four characters long. ITEMS_PAR_DOMAINE
                        ' reads character 1 of that same prefix.
                        VOCABLES.Add(Skill.Substring(4))
                    Next
                    y = LIGNE(String.Join(", ", VOCABLES), y, 80, e) + 10
                End If
            Case MEP.OEUVRE_REF
                y = RUBRIQUE("OEUVRE DE REFERENCE", y, e)
                y = LIGNE(E_, y, 80, e)
            Case MEP.PROJET_MUS
                y = RUBRIQUE("PROJET MUSICAL", y, e)
                y = LIGNE(E_(0), y, 80, e)
                y = LIGNE(E_(1), y, 80, e)
            Case MEP.CADRES_TRADITION
                y = RUBRIQUE("CADRES GEOGRAPHIQUES, CULTURELS ET HISTORIQUES", y, e)
                y = LIGNE(E_, y, 80, e)
            Case MEP.CADRES_SAVANT
                ' Seven periods of the timeline, the ones studied filled.
                Dim PERIODES() As String = {"Antiquité", "Moyen-Âge", "Renaissance", "Baroque", "Classique", "Romantique", "XXe et XXIe"}
                ' The return value is ignored. This block has a fixed height of 130, with the
                ' boxes at y + 40 and their names at y + 75.
                LIGNE("Musique savante occidentale", y, 80, e, 0)
                ' The seven boxes share the width after the 80 indent. A width of 650 gives L =
                ' 81.4, so box 2 starts at Left + 80 + 162.9.
                Dim L As Single = (ZONE.Width - 80) / 7
                For P As Integer = 0 To 6
                    Dim CASE_P As New RectangleF(ZONE.Left + 80 + P * L, y + 40, L - 4, 30)
                    If E_(P) Then G.FillRectangle(COULEUR_BRUSH(0), CASE_P) Else G.DrawRectangle(COULEUR_PEN(2), CASE_P.X, CASE_P.Y, CASE_P.Width, CASE_P.Height)
                    G.DrawString(PERIODES(P), FONTE(2), COULEUR_BRUSH(If(E_(P), 1, 2)), New RectangleF(CASE_P.X, y + 75, CASE_P.Width, 40), STR_FORMAT(ContentAlignment.TopCenter))
                Next
                y = y + 130
            Case MEP.CADRES_XXE
                ' The 1870-2010 line, the year of creation marked and the period drawn as a bar.
                LIGNE("Musiques Jazz, Rock, Rap, slam, etc.", y, 80, e, 0)
                Dim X0 As Integer = ZONE.Left + 80
                ' PAS is units per year across the 140 years from 1870 to 2010. A width of 700
                ' gives PAS = 4.29, so 1945 sits at X0 + 75 × 4.29 = X0 + 321.8. The -15 roughly
                ' centres each year label.
                Dim PAS As Single = (ZONE.Width - 100) / 140
                G.DrawLine(COULEUR_PEN(1), X0, y + 50, X0 + 140 * PAS, y + 50)
                For Each ANNEE As Integer In {1870, 1900, 1945, 1980, 2010}
                    G.DrawString(ANNEE.ToString, FONTE(2), COULEUR_BRUSH(2), X0 + (ANNEE - 1870) * PAS - 15, y + 25)
                Next
                Dim AN() As Integer = {CInt(E_(0)), CInt(E_(1)), CInt(E_(2))}
                G.FillEllipse(COULEUR_BRUSH(3), X0 + (AN(0) - 1870) * PAS - 4, y + 46, 8, 8)
                ' The bar is drawn only when the end year is later than the start. Equal or
                ' reversed years show the dot alone.
                If AN(2) > AN(1) Then G.FillRectangle(COULEUR_BRUSH(0), X0 + (AN(1) - 1870) * PAS, y + 56, (AN(2) - AN(1)) * PAS, 8)
                Dim TXT As String = "Année de création : " & AN(0).ToString
                ' The movement and its range are added only when its name is filled.
                If E_(3) <> "" Then TXT = TXT & "    Courant musical : " & E_(3) & " (" & AN(1).ToString & " - " & AN(2).ToString & ")"
                LIGNE(TXT, y + 75, 80, e, 1, 2)
                y = y + 120
            Case MEP.CADRES_MONDE
                ' The map with its chosen regions on the right, their names on the left.
                Dim CONTINENTS As Boolean = E_(0) = True
                Dim LISTE As String = ""
                Dim CARTE As New RectangleF(ZONE.Right - 287.49F, y + 20, 287.49F, 142)
                For Each CODE As String In E_(1).ToString.Split("¤"c)
                    If CODE <> "" Then
                        If CONTINENTS Then
                            LISTE = LISTE + Form1.continent(CInt(CODE)) + vbCrLf
                            ' The resource name uses the index plus one: code 2 gives "MAP_030",
                            ' and an area code of 4 gives "MAP_104". Each chosen region's layer is
                            ' stacked in the same rectangle.
                            G.DrawImage(My.Resources.ResourceManager.GetObject("MAP_0" & (CInt(CODE) + 1).ToString & "0"), CARTE)
                        Else
                            LISTE = LISTE + Form1.aire_d_influence(CInt(CODE)) + vbCrLf
                            G.DrawImage(My.Resources.ResourceManager.GetObject("MAP_1" & (CInt(CODE) + 1).ToString("00")), CARTE)
                        End If
                    End If
                Next
                ' The base map is drawn after the region layers, over them.
                G.DrawImage(My.Resources.MAP_000, CARTE)
                G.DrawRectangle(COULEUR_PEN(2), CARTE.X, CARTE.Y, CARTE.Width, CARTE.Height)
                LIGNE("Musique du monde, " & If(CONTINENTS, "par ensembles continentaux", "par aires musicales d'influence"), y, 80, e, 0)
                ' The list is wrapped in the column left of the map, so the block height grows
                ' with it but never drops below 204.
                Dim H As Single = G.MeasureString(LISTE, FONTE(2), ZONE.Width - 287.49F - 90).Height
                G.DrawString(LISTE, FONTE(2), COULEUR_BRUSH(1), New RectangleF(ZONE.Left + 80, y + 20, ZONE.Width - 287.49F - 90, H))
                y = y + Math.Max(204, CInt(H))
            Case MEP.DOMAINES_ASSOC
                y = RUBRIQUE("DOMAINES ASSOCIES", y, e)
                If REMPLIE(E_) Then y = ITEMS_PAR_DOMAINE(E_, y, e)
            Case MEP.OEUVRE_COMPL
                y = RUBRIQUE("OEUVRE COMPLEMENTAIRE", y, e)
                y = LIGNE(E_, y, 80, e)
            Case MEP.HDA
                y = RUBRIQUE("HISTOIRE DES ARTS", y, e)
                ' Every " : " becomes a line break, so each part of that text starts its own line.
                y = LIGNE(E_(0).ToString.Replace(" : ", vbCrLf), y, 80, e)
                y = LIGNE(E_(1), y, 80, e)
            Case MEP.SOCLE, MEP.B2I
                y = RUBRIQUE(If(BLOC.PAGINATION = MEP.SOCLE, "SOCLE COMMUN DE COMPETENCES", "B. 2 I."), y, e)
                y = LIGNE(E_(0), y, 80, e)
                y = LIGNE(E_(1), y, 80, e)
            Case MEP.SEANCE_SOUSTITRE
                y = LIGNE(E_, y, 80, e, 0)
            Case MEP.SEANCE_ELEMENT_SIMPLE, MEP.SEANCE_ELEMENTS_MULTIPLES
                For i As Integer = 0 To E_.Length - 1
                    ' Entries come in name and text pairs: even indexes use colour 3 and odd ones
                    ' colour 1. The multiple kind carries two pairs.
                    y = LIGNE(E_(i), y, 80, e, If(i Mod 2 = 0, 3, 1))
                Next
            Case MEP.PARCOURS
                ' Four rows of six cards, one row a year.
                G.DrawString("PARCOURS ANNUEL", FONTE(0), COULEUR_BRUSH(0), New RectangleF(ZONE.Left, y, ZONE.Width, 40), STR_FORMAT(ContentAlignment.MiddleCenter))
                ' The four rows share what is left of the page. With Bottom at 1000 and y at 100,
                ' H = 212.5.
                Dim L As Single = (ZONE.Width - 40) / 6, H As Single = (ZONE.Bottom - y - 50) / 4
                For k As Integer = 0 To 23
                    Dim CARTE As New RectangleF(ZONE.Left + 40 + (k Mod 6) * L, y + 50 + (k \ 6) * H, L - 6, H - 6)
                    If k Mod 6 = 0 Then G.DrawString(NIVEAUX_NOMS(k \ 6), FONTE(1), COULEUR_BRUSH(1), ZONE.Left, CARTE.Y)
                    G.DrawRectangle(COULEUR_PEN(1), CARTE.X, CARTE.Y, CARTE.Width, CARTE.Height)
                    G.DrawString(E_(k), FONTE(2), COULEUR_BRUSH(1), CARTE, STR_FORMAT(ContentAlignment.MiddleCenter))
                Next
                ' y is set to the bottom margin so the page counts as full after this block.
                y = ZONE.Bottom
            Case MEP.DIVERSITE_PROJETS
                ' One row per project category, one column per year, used cells filled.
                y = RUBRIQUE("DIVERSITE DES PROJETS MUSICAUX", y, e, 0)
                ' Four 40-wide year columns end at the right margin, so X0 = Right - 160.
                Dim L As Integer = 40, X0 As Integer = ZONE.Right - 4 * L
                For N As Integer = 0 To 3
                    G.DrawString(NIVEAUX_NOMS(N), FONTE(2), COULEUR_BRUSH(1), New RectangleF(X0 + N * L, y, L, 20), STR_FORMAT(ContentAlignment.MiddleCenter))
                Next
                y = y + 20
                For ITM As Integer = 0 To 10
                    ' Item ITM + 1 is printed because ELEMENTS_DIVERSITE_PROJETS stored category 1
                    ' at index 0, so index 0 of the list has no row.
                    G.DrawString(Form1.projet_musical(ITM + 1), FONTE(2), COULEUR_BRUSH(1), New RectangleF(ZONE.Left, y, X0 - ZONE.Left, 30), STR_FORMAT(ContentAlignment.MiddleLeft))
                    For N As Integer = 0 To 3
                        If E_(ITM, N) Then G.FillRectangle(Brushes.DarkSeaGreen, X0 + N * L + 2, y + 2, L - 4, 26)
                        G.DrawRectangle(COULEUR_PEN(1), X0 + N * L + 2, y + 2, L - 4, 26)
                    Next
                    y = y + 32
                Next
                y = ZONE.Bottom
            Case MEP.DIVERSITE_OEUVRES
                ' One row per transversal question, one column per period, the years in the cells.
                y = RUBRIQUE("DIVERSITE DES OEUVRES ETUDIEES", y, e, 0)
                Dim PERIODES() As String = {"Antiquité", "Moyen-Âge", "Renais.", "Baroque", "Classique", "Romant.", "XXe-XXIe", "Autre"}
                ' The first 200 units hold the question text, and the eight period columns share
                ' the rest.
                Dim L As Single = (ZONE.Width - 200) / 8
                For P As Integer = 0 To 7
                    G.DrawString(PERIODES(P), FONTE(2), COULEUR_BRUSH(1), New RectangleF(ZONE.Left + 200 + P * L, y, L, 20), STR_FORMAT(ContentAlignment.MiddleCenter))
                Next
                y = y + 20
                For Q As Integer = 0 To 11
                    ' Question Q + 1 matches the Q - 1 used when filling NIVEAUX.
                    G.DrawString(Form1.question_transversale(Q + 1), FONTE(2), COULEUR_BRUSH(1), New RectangleF(ZONE.Left, y, 196, 52))
                    For P As Integer = 0 To 7
                        G.DrawRectangle(COULEUR_PEN(2), ZONE.Left + 200 + P * L, y, L, 52)
                        G.DrawString(E_(Q, P), FONTE(2), COULEUR_BRUSH(0), New RectangleF(ZONE.Left + 200 + P * L, y, L, 52), STR_FORMAT(ContentAlignment.MiddleCenter))
                    Next
                    y = y + 54
                Next
                y = ZONE.Bottom
            Case MEP.STATS
                Dim CASES() As String = E_.ToString.Split("|"c)
                ' The row height follows the wrapped label in the width left of the five 31-unit
                ' cells (155), plus 10 units of padding.
                Dim H As Integer = CInt(G.MeasureString(CASES(0), FONTE(2), ZONE.Width - 155).Height + 10)
                G.DrawString(CASES(0), FONTE(2), COULEUR_BRUSH(1), New RectangleF(ZONE.Left, y + 5, ZONE.Width - 155, H - 10))
                For C As Integer = 1 To CASES.Length - 1
                    G.DrawRectangle(COULEUR_PEN(2), ZONE.Right - 155 + (C - 1) * 31, y + 2, 31, H - 4)
                    ' A count of "0" is drawn with brush 2 instead of brush 1.
                    G.DrawString(CASES(C), FONTE(2), COULEUR_BRUSH(If(CASES(C) = "0", 2, 1)), New RectangleF(ZONE.Right - 155 + (C - 1) * 31, y + 2, 31, H - 4), STR_FORMAT(ContentAlignment.MiddleCenter))
                Next
                G.DrawLine(COULEUR_PEN(2), ZONE.Left, y + H, ZONE.Right, y + H)
                y = y + H
            Case MEP.STATS_SOUSTITRE
                ' Indent 0 puts this subheading at the left margin. The column headers below line
                ' up with the MEP.STATS cells.
                y = LIGNE(E_, y, 0, e, 0)
                For C As Integer = 0 To 4
                    G.DrawString(NIVEAUX_NOMS(C), FONTE(2), COULEUR_BRUSH(1), New RectangleF(ZONE.Right - 155 + C * 31, y, 31, 20), STR_FORMAT(ContentAlignment.MiddleCenter))
                Next
                y = y + 20
            Case MEP.DIAGRAMME
                ' Per complementary domain, four bars (6e to 3e), 14 units a sequence.
                Dim L As Single = ZONE.Width / 5
                For A As Integer = 0 To 4
                    For C As Integer = 0 To 3
                        ' A count of 5 gives H = 70, so the bar top is at y + 270 and its number
                        ' at y + 252. The H + 1 height makes a zero still show a 1-unit bar
                        ' touching the line at y + 341.
                        Dim H As Integer = E_(A, C) * 14
                        G.FillRectangle(COULEUR_BRUSH(C Mod 2), ZONE.Left + A * L + 10 + C * 22, y + 340 - H, 18, H + 1)
                        G.DrawString(E_(A, C).ToString, FONTE(2), COULEUR_BRUSH(1), ZONE.Left + A * L + 10 + C * 22, y + 322 - H)
                    Next
                    ' A + 1 skips entry 0 of the list, in line with A running 0 to 4.
                    G.DrawString(Form1.domaines(A + 1), FONTE(2), COULEUR_BRUSH(1), New RectangleF(ZONE.Left + A * L, y + 345, L - 4, 55), STR_FORMAT(ContentAlignment.TopCenter))
                Next
                G.DrawLine(COULEUR_PEN(1), ZONE.Left, y + 341, ZONE.Right, y + 341)
                y = y + 400
        End Select

        Return y
    End Function

    ''' <summary>
    ''' Domain items, each under its domain's heading when that differs from the previous item's
    ''' (a list of one domain gets one heading); returns the y below them.
    ''' </summary>
    Private Function ITEMS_PAR_DOMAINE(ByVal LISTE As Object, ByVal y As Integer, ByVal e As PrintPageEventArgs) As Integer
        ' The "***" start value matches no domain name, so the first item always gets a heading.
        Dim GROUPE As String = "***"
        For Each Skill As String In LISTE
            ' Character 1 of the item picks the domain: A to E give 1 to 5, so C gives
            ' domaines(3). Any other character gives -1 and the lookup fails.
            Dim DOMAINE As String = Form1.domaines(" ABCDE".IndexOf(Skill.Substring(1, 1)))
            If DOMAINE <> GROUPE Then y = LIGNE(DOMAINE, y, 80, e, 0) : GROUPE = DOMAINE
            y = LIGNE("- " + Skill.Substring(4), y, 80, e) + 10
        Next
        Return y
    End Function

    ''' <summary>
    ''' A heading over the whole width and 10 units below it, as HAUTEUR_BLOC counts it.
    ''' </summary>
    Private Function RUBRIQUE(ByVal TXT As String, ByVal y As Integer, ByVal e As PrintPageEventArgs, Optional ByVal F As Integer = 1) As Integer
        ' H includes 10 units of spacing. The text fills H - 10, and the rule is drawn at y + H -
        ' 5, in the middle of the gap.
        Dim H As Integer = CInt(e.Graphics.MeasureString(TXT, FONTE(F), e.MarginBounds.Width).Height + 10)
        e.Graphics.DrawString(TXT, FONTE(F), COULEUR_BRUSH(0), New RectangleF(e.MarginBounds.Left, y, e.MarginBounds.Width, H - 10), STR_FORMAT(ContentAlignment.MiddleCenter))
        e.Graphics.DrawLine(COULEUR_PEN(2), e.MarginBounds.Left, y + H - 5, e.MarginBounds.Right, y + H - 5)
        Return y + H
    End Function

    ''' <summary>
    ''' Body text RETRAIT units in from the left margin, wrapped in the rest of the width, as
    ''' HAUTEUR_BLOC measures it; returns the y below it.
    ''' </summary>
    Private Function LIGNE(ByVal TXT As String, ByVal y As Integer, ByVal RETRAIT As Integer, ByVal e As PrintPageEventArgs, Optional ByVal COULEUR As Integer = 1, Optional ByVal F As Integer = 1) As Integer
        ' Measuring with the same width that DrawString uses wraps the text the same way, so the
        ' height matches what is drawn.
        Dim H As Single = e.Graphics.MeasureString(TXT, FONTE(F), e.MarginBounds.Width - RETRAIT).Height
        e.Graphics.DrawString(TXT, FONTE(F), COULEUR_BRUSH(COULEUR), New RectangleF(e.MarginBounds.Left + RETRAIT, y, e.MarginBounds.Width - RETRAIT, H), STR_FORMAT(ContentAlignment.MiddleLeft))
        ' y + H is a Single, and it is rounded to the Integer result.
        Return y + H
    End Function

End Structure
