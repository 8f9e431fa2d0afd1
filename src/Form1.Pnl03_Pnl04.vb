' Builds, at run time, the controls of two form panels through the CREATION helpers, which take a
' control, a parent, a text or list, a PAGINATION style and a CRD rectangle, and return the placed
' rectangle. INIT_PNL03 lays out a grid in PNL_03: one row per question_transversale entry, 32
' columns in eight groups of four, period headings, and 384 hidden marker panels fetched from
' CIBLAGE.ID_to_PUCE. Row tops and column lefts are kept in PNL_03_TAB_COORDY and
' PNL_03_TAB_COORDX, and the column and group passes read them, so the rows must be built first.
' INIT_PNL04 fills a selector combo and stacks seventeen statistics panels at one spot.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Declaration des variables"

    'Tableaux StatsBANG

    'Controles interface

#End Region



#Region "PANEL_03 - OBJECTIFS"

    ''' <summary>
    ''' Each CREATION call returns the rectangle it placed, and the next control is positioned from
    ''' that CRD, so CRD_UTILE carries the layout from row to row, then column to column; the first
    ''' row starts at Y2 110 plus 2.
    ''' </summary>
    Private Sub INIT_PNL03()
        'FENETRE DECOMPOSITION
        Dim CRD_UTILE As CRD

        'Taille des labels - Hauteur
        Dim LBL_CRD_UTILE_HAUTEUR As Integer
        Dim PNL_CRD_WIDTH As Integer = 440
        ' The row height of 28 is also the size of the square info button, part of the grid line
        ' length, and the basis of the marker height (28 - 10 = 18).
        Dim PNL_CRD_HEIGHT As Integer = 28
        'Position de depart
        CRD_UTILE.Y2 = 110

        'BOUCLE LABEL GENERAUX
        CREATION.LABEL(PNL_03_INFOBULLE, PNL_03, "", PAGINATION.LBL01, New CRD(0, 0, 500, PNL_CRD_HEIGHT))
        PNL_03_INFOBULLE.Visible = False
        ' Rows start at index 1, and the Select blocks cover 1 to 12. The later passes read
        ' PNL_03_TAB_COORDY(11), so question_transversale needs at least 13 entries, with index 0
        ' skipped.
        For _i = 1 To question_transversale.Length - 1
            'Definition de la zone
            Dim stockage_string_temporaire(3) As String
            ' This default is overwritten for every index from 1 to 12; the height only sizes the
            ' group heading.
            LBL_CRD_UTILE_HAUTEUR = 35

            'Creation du label
            Dim LBL_NEW_HD As New Label

            'DEFINIR LE NOM GRAS
            Select Case (_i)
                ' The index ranges assign rows to four groups, and the prefix set here is stripped
                ' from the question text further down.
                Case 1, 2, 3
                    stockage_string_temporaire(0) = "ENJEUX RELEVANT DE LA MUSIQUE "
                    LBL_CRD_UTILE_HAUTEUR = 20
                Case 4, 5, 6
                    stockage_string_temporaire(0) = "LA MUSIQUE EN LIEN A D'AUTRES DOMAINES ARTISTIQUES : "
                    LBL_CRD_UTILE_HAUTEUR = 37
                Case 7, 8, 9, 10, 11
                    stockage_string_temporaire(0) = "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX : "
                    LBL_CRD_UTILE_HAUTEUR = 37
                Case 12
                    stockage_string_temporaire(0) = "AUTRE CHAMP THEMATIQUE"
                    LBL_CRD_UTILE_HAUTEUR = 20
            End Select
            'Creer sous_titre
            Select Case (_i)
                ' A heading is drawn only on the first row of each group, 2 px below the previous
                ' control, which pushes that row down by the heading height.
                Case 1, 4, 7, 12
                    Dim LBL_NEW_PREVIS As New Label
                    CRD_UTILE = CREATION.LABEL(LBL_NEW_PREVIS, PNL_03, stockage_string_temporaire(0), PAGINATION.LBL02, New CRD(6, CRD_UTILE.Y2 + 2, 240, LBL_CRD_UTILE_HAUTEUR))
            End Select

            'Definir  le reste du texte
            stockage_string_temporaire(1) = question_transversale(_i).Replace(stockage_string_temporaire(0), "")

            If (stockage_string_temporaire(1).Contains("(")) Then
                ' Takes the text up to one character before "(", which drops the separating space:
                ' for "Abc (def)", IndexOf is 4 and the title is "Abc". A "(" at position 0 would
                ' give a length of -1 and throw.
                stockage_string_temporaire(2) = stockage_string_temporaire(1).Substring(0, stockage_string_temporaire(1).IndexOf("(") - 1)
                ' Assumes the text ends with ")": for "Abc (def)", start is 4 + 1 = 5 and length
                ' is 9 - 2 - 4 = 3, giving "def".
                stockage_string_temporaire(3) = stockage_string_temporaire(1).Substring(stockage_string_temporaire(1).IndexOf("(") + 1, stockage_string_temporaire(1).Length - 2 - stockage_string_temporaire(1).IndexOf("("))
            Else
                ' Without brackets, slot 3 stays Nothing; only rows with an info button read it.
                stockage_string_temporaire(2) = stockage_string_temporaire(1)
            End If
            'Enlever la composante chiffre devant
            If (stockage_string_temporaire(2).Contains(": ")) Then
                ' Removes exactly the first two characters whenever ": " appears anywhere in the
                ' title, not the ": " itself.
                stockage_string_temporaire(2) = stockage_string_temporaire(2).Remove(0, 2)
            End If

            'Creer le bouton info
            Dim INFO_LBL As Label = Nothing
            ' Only rows 4 to 11 get an info button, and each row maps to a fixed form label from
            ' PNL_03_INF1 to PNL_03_INF8.
            Select Case (_i)
                Case 1, 2, 3, 12
                    INFO_LBL = Nothing
                Case 4
                    INFO_LBL = PNL_03_INF1
                Case 5
                    INFO_LBL = PNL_03_INF2
                Case 6
                    INFO_LBL = PNL_03_INF3
                Case 7
                    INFO_LBL = PNL_03_INF4
                Case 8
                    INFO_LBL = PNL_03_INF5
                Case 9
                    INFO_LBL = PNL_03_INF6
                Case 10
                    INFO_LBL = PNL_03_INF7
                Case 11
                    INFO_LBL = PNL_03_INF8
            End Select
            'Creer le texte
            CRD_UTILE = CREATION.LABEL(LBL_NEW_HD, PNL_03, stockage_string_temporaire(2), PAGINATION.LBL03, New CRD(6, CRD_UTILE.Y2 + 2, 250, PNL_CRD_HEIGHT))
            ' The label is restyled after creation, so this 10-point regular font overrides
            ' whatever the LBL03 style set.
            LBL_NEW_HD.Font = New Font(LBL_NEW_HD.Font.FontFamily, 10, FontStyle.Regular)
            LBL_NEW_HD.TextAlign = ContentAlignment.MiddleLeft
            LBL_NEW_HD.BackColor = Color.OldLace

            If (Not INFO_LBL Is Nothing) Then
                ' The "?" square is right-aligned inside the text label (X2 minus 28, same top and
                ' height), and its rectangle replaces CRD_UTILE. Because the tops and heights
                ' match, the next row position and the saved Y are unchanged.
                CRD_UTILE = CREATION.LABEL(INFO_LBL, PNL_03, "?", PAGINATION.LBL15, New CRD(CRD_UTILE.X2 - PNL_CRD_HEIGHT, CRD_UTILE.Y, PNL_CRD_HEIGHT, PNL_CRD_HEIGHT))
                INFO_LBL.Tag = stockage_string_temporaire(3)
                INFO_LBL.BringToFront()
                ' Tag is filled with the bracketed text before the label is handed to
                ' INTERACT._XX_AFFICHAGE_INFOBULLE.
                INTERACT._XX_AFFICHAGE_INFOBULLE(INFO_LBL)
            End If

            'Sauvegarde des informations
            ReDim Preserve PNL_03_TAB_COORDY(0 To _i - 1)
            ' Row i is saved at index i - 1, so index 0 is the first row and index 11 the twelfth.
            ' ReDim Preserve grows the array on each pass.
            PNL_03_TAB_COORDY(_i - 1) = CRD_UTILE.Y
        Next
        ' The space right of the row labels, less an 18 px margin, is shared by 32 columns. The
        ' "/" yields a Double that is rounded on assignment: a width of 1024 with X2 256 gives 750
        ' / 32 = 23.44, stored as 23.
        Dim NBR_MOIS_PERMIS As Integer = (PNL_03.Width - CRD_UTILE.X2 - 18) / 32 'MATHS
        CRD_UTILE.X2 += 6
        ' The 32 column labels cycle 6, 5, 4, 3, so column j shows 6 - (j Mod 4).
        For __J = 0 To 31
            Dim TXT As String = ""
            Select Case (__J)
                Case 0, 4, 8, 12, 16, 20, 24, 28
                    TXT = "6"
                Case 1, 5, 9, 13, 17, 21, 25, 29
                    TXT = "5"
                Case 2, 6, 10, 14, 18, 22, 26, 30
                    TXT = "4"
                Case 3, 7, 11, 15, 19, 23, 27, 31
                    TXT = "3"
            End Select
            Dim LBL_NEW_TXT As New Label
            ' Each header abuts the previous one through X2, sits 44 px above the first row, and
            ' is NBR_MOIS_PERMIS wide.
            CRD_UTILE = CREATION.LABEL(LBL_NEW_TXT, PNL_03, TXT, PAGINATION.LBL02, New CRD(CRD_UTILE.X2, PNL_03_TAB_COORDY(0) - 38 - 6, NBR_MOIS_PERMIS, 23))
            'MODIF
            ReDim Preserve PNL_03_TAB_COORDX(0 To __J)
            ' COORDX(j) is the left edge of column j; the group pass reads every fourth entry,
            ' from COORDX(0) to COORDX(28).
            PNL_03_TAB_COORDX(__J) = CRD_UTILE.X
            'ET LIGNE
            If (TXT <> "3") Then
                Dim PNL_NEW_LINE As New Panel
                ' Lines go at the right edge of the columns labelled 6, 5 and 4; the edge after a
                ' 3 closes a group and is drawn by that group's bordered panel. Each line runs
                ' from 20 px above the first row to the bottom of row 12 (COORDY(11) + 28).
                CREATION.PANEL(PNL_NEW_LINE, PNL_03, PAGINATION.PNL08, New CRD(CRD_UTILE.X2, PNL_03_TAB_COORDY(0) - 20, 1, PNL_03_TAB_COORDY(11) - PNL_03_TAB_COORDY(0) + PNL_CRD_HEIGHT + 20), BorderStyle.None)
                PNL_NEW_LINE.BackColor = Color.Gainsboro
            End If
        Next
        ' CRD_UTILE now holds the last column header, so the period labels sit 28 px higher, 72 px
        ' above the first row.
        CRD_UTILE.Y -= 28
        ' Eight periods, each spanning four columns from COORDX(J * 4); the eighth has an empty
        ' name and shows only its image strip.
        For _J = 0 To 7
            'Nom de la categorie
            Dim NOM_CATE As String = ""
            Dim IMAGE_CATE As Image = Nothing
            Select Case (_J)
                Case 0
                    IMAGE_CATE = My.Resources.CHR1
                    NOM_CATE = "Antiquité"
                Case 1
                    IMAGE_CATE = My.Resources.CHR2
                    NOM_CATE = "Moyen Âge"
                Case 2
                    IMAGE_CATE = My.Resources.CHR3
                    NOM_CATE = "Renaissance"
                Case 3
                    IMAGE_CATE = My.Resources.CHR4
                    NOM_CATE = "Baroque"
                Case 4
                    IMAGE_CATE = My.Resources.CHR5
                    NOM_CATE = "Classique"
                Case 5
                    IMAGE_CATE = My.Resources.CHR6
                    NOM_CATE = "Romantique"
                Case 6
                    IMAGE_CATE = My.Resources.CHR7
                    NOM_CATE = "XXe et XXIe"
                Case 7
                    IMAGE_CATE = My.Resources.CHR8
                    NOM_CATE = ""
            End Select
            Dim LBL_NEW_TXT As New Label
            Dim PNL_NEW As New Panel
            Dim PNL_NEW_EXP1 As New Panel
            CRD_UTILE = CREATION.LABEL(LBL_NEW_TXT, PNL_03, NOM_CATE, PAGINATION.LBL02, New CRD(PNL_03_TAB_COORDX(_J * 4), CRD_UTILE.Y, NBR_MOIS_PERMIS * 4, 23))
            ' The bordered box is 1 px wider than the four columns on each side and runs from 21
            ' px above the first row to 1 px below the bottom of row 12.
            CREATION.PANEL(PNL_NEW, PNL_03, PAGINATION.PNL11, New CRD(CRD_UTILE.X - 1, PNL_03_TAB_COORDY(0) - 21, CRD_UTILE.WIDTH + 2, PNL_03_TAB_COORDY(11) - PNL_03_TAB_COORDY(0) + PNL_CRD_HEIGHT + 22), BorderStyle.FixedSingle)
            ' A 3 px strip under the period label, inset 3 px on each side, shows the period
            ' image.
            CREATION.PANEL(PNL_NEW_EXP1, PNL_03, PAGINATION.PNL11, New CRD(CRD_UTILE.X + 3, CRD_UTILE.Y2, CRD_UTILE.SIZE.Width - 6, 3), BorderStyle.None)
            PNL_NEW_EXP1.BackgroundImage = IMAGE_CATE
        Next
        Dim LBL_NEW_CAT1 As New Label
        Dim LBL_NEW_CAT2 As New Label
        ' The top headings fill from y 0 down to the top of the period labels. The first spans 28
        ' columns (periods one to seven), and "Autre" spans the last four from COORDX(28).
        CREATION.LABEL(LBL_NEW_CAT1, PNL_03, "Musique savante occidentale", PAGINATION.LBL02, New CRD(PNL_03_TAB_COORDX(0), 0, NBR_MOIS_PERMIS * 28, CRD_UTILE.Y), 14)
        CREATION.LABEL(LBL_NEW_CAT2, PNL_03, "Autre", PAGINATION.LBL02, New CRD(PNL_03_TAB_COORDX(28), 0, NBR_MOIS_PERMIS * 4, CRD_UTILE.Y), 14)
        ' 384 equals 12 times 32. Each marker is fetched by index from CIBLAGE.ID_to_PUCE, parked
        ' hidden outside the panel at (-100, -100), and sized to the column width minus 6 by 18
        ' px.
        For I_LBL = 0 To 383
            'Recuperer le label TAG ET L'inserer
            Dim PNL_NEW_FORMATION As Panel = CIBLAGE.ID_to_PUCE(I_LBL)
            PNL_NEW_FORMATION.Visible = False
            CREATION.PANEL(PNL_NEW_FORMATION, PNL_03, PAGINATION.PNL11, New CRD(-100, -100, NBR_MOIS_PERMIS - 6, PNL_CRD_HEIGHT - 10), BorderStyle.FixedSingle)
            PNL_NEW_FORMATION.BackColor = Color.DarkSeaGreen
        Next

    End Sub

#End Region

#Region "PANEL_04 - STATISTIQUES"

    ''' <summary>
    ''' The combo entries and PNL_04_STAT_00 to PNL_04_STAT_16 share one positional order: item n is
    ''' listed alongside panel n and its LISTING value, and the blank item 0 pairs with
    ''' LISTING.none.
    ''' </summary>
    Private Sub INIT_PNL04()
        'Definition CRD
        Dim CRD_UTILE As CRD

        'Textbox affichage
        Dim LBL_MOT_CLE1 As New Label

        'Construction 
        Dim CRD_POS_Y As Integer 'Début
        CRD_POS_Y = 27
        Dim PNL_FL_TEXTE As New Panel

        'LABEL EXPLICATIF

        CRD_UTILE = CREATION.LABEL(LBL_MOT_CLE1, PNL_04, "Veuillez sélectionner l'élément à afficher :", PAGINATION.LBL10, New CRD(6, 6, 250, 23))
        'SELECTEUR DE MOTS CLES
        CRD_UTILE = CREATION.COMBO(PNL_04_CBX1, PNL_04, New CRD(CRD_UTILE.X2 + 6, 6, 587, 23), LISTING.none)

        'REMPLISSAGE
        PNL_04_CBX1.Items.Add("")
        PNL_04_CBX1.Items.Add("QUESTION TRANSVERSALE : Champ d'investigation")
        PNL_04_CBX1.Items.Add("PERCEVOIR ET CONSTRUIRE UNE CULTURE : 1.1 Ecouter, explorer et caractériser le sonore et le musical")
        PNL_04_CBX1.Items.Add("PERCEVOIR ET CONSTRUIRE UNE CULTURE : 1.2 Ecouter et étudier les oeuvres pour construire une culture")
        PNL_04_CBX1.Items.Add("PRODUIRE DE LA MUSIQUE : 2.1 Interpréter et créer la musique")
        PNL_04_CBX1.Items.Add("VOIX ET GESTE")
        PNL_04_CBX1.Items.Add("STYLES")
        PNL_04_CBX1.Items.Add("DOMAINES COMPLEMENTAIRES")
        PNL_04_CBX1.Items.Add("TIMBRE ET ESPACE")
        PNL_04_CBX1.Items.Add("DYNAMIQUE")
        PNL_04_CBX1.Items.Add("TEMPS ET RYTHME")
        PNL_04_CBX1.Items.Add("SUCCESSIF ET SIMULTANE")
        PNL_04_CBX1.Items.Add("FORME")
        PNL_04_CBX1.Items.Add("PROJET MUSICAL")
        PNL_04_CBX1.Items.Add("HISTOIRE DES ARTS")
        PNL_04_CBX1.Items.Add("SOCLE COMMUN")
        PNL_04_CBX1.Items.Add("B 2 i.")

        'PANEL DETAIL
        CREATION.PANEL_STAT(PNL_04_STAT_00, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.none)
        ' All seventeen panels share the same rectangle under the combo, so only the frontmost one
        ' shows.
        CREATION.PANEL_STAT(PNL_04_STAT_01, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.question_transversale)
        CREATION.PANEL_STAT(PNL_04_STAT_02, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.percevoir)
        CREATION.PANEL_STAT(PNL_04_STAT_03, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.culture)
        CREATION.PANEL_STAT(PNL_04_STAT_04, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.produire)
        CREATION.PANEL_STAT(PNL_04_STAT_05, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.voix_competence)
        CREATION.PANEL_STAT(PNL_04_STAT_06, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.styles_competence)
        CREATION.PANEL_STAT(PNL_04_STAT_07, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.domaines)
        CREATION.PANEL_STAT(PNL_04_STAT_08, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.domaine_1_A)
        CREATION.PANEL_STAT(PNL_04_STAT_09, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.domaine_2_A)
        CREATION.PANEL_STAT(PNL_04_STAT_10, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.domaine_3_A)
        CREATION.PANEL_STAT(PNL_04_STAT_11, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.domaine_4_A)
        CREATION.PANEL_STAT(PNL_04_STAT_12, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.domaine_5_A)
        CREATION.PANEL_STAT(PNL_04_STAT_13, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.projet_musical)
        CREATION.PANEL_STAT(PNL_04_STAT_14, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.hda)
        CREATION.PANEL_STAT(PNL_04_STAT_15, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.socle)
        CREATION.PANEL_STAT(PNL_04_STAT_16, PNL_04, New CRD(6, CRD_UTILE.Y2 + 6, 1006, 582), LISTING.b2i)

        'Affichage par defaut PANEL 00
        PNL_04_STAT_00.BringToFront()
        ' PNL_04_STAT_00 is brought to the front for the blank entry first, and the combo is
        ' handed to INTERACT._04_SELECTION_REF_STAT last, once every item and panel exists.
        INTERACT._04_SELECTION_REF_STAT(PNL_04_CBX1)
    End Sub
#End Region

End Class
