Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "INITIALISATION - PANEL 09 SEANCES"
    'Variables d'affichage de l'interface

    Private Sub INIT_PNL09()
        ' Holds the coordinates returned for the control created last. Each following placement
        ' reads X, Y, X2 or Y2 from it, so reordering the creation calls moves the controls.
        Dim PANEL_STRUC As CRD                        'Creation panel pour eviter l'utilisation des tableaux pour decouper leur surface.
        Dim PANEL_01 As New Panel                     'Premier panneau contenant les variables de positionnement des separations
        Dim PANEL_02 As New Panel                     'Deuxieme panneau contenant les zones de creation des seances
        Dim PANEL_03 As New Panel                     'Troisieme panneau contenant l'affichage des seances crees (separation Vertical)
        Dim PANEL_04 As New Panel                     'Quatrieme panneau contenant les zones de creation des fiches
        Dim LABEL_PANEL9_01 As New Label
        Dim LABEL_PANEL9_02 As New Label
        Dim LABEL_PANEL9_03 As New Label
        Dim LABEL_PANEL9_04 As New Label
        Dim LABEL_PANEL9_05 As New Label
        Dim LABEL_PANEL9_06 As New Label
        Dim LABEL_PANEL9_07 As New Label
        ' Upper bound 15 gives 16 entries, indexes 0 to 15.
        Dim LB_TXT(15) As String                      'Tableau des textes du Panel
        LB_TXT(00) = "Nombre de séances nécessaires à la mise en oeuvre de la séquence"
        LB_TXT(01) = "séances (de 3 à 6)"
        LB_TXT(02) = "Choix de la séance :"
        LB_TXT(03) = "Structuration" & vbNewLine & "de la séance n°1"
        LB_TXT(04) = "Contexte de la séance :"
        LB_TXT(05) = "en salle d'éducation musicale"
        LB_TXT(06) = "en salle informatique"
        LB_TXT(07) = "au C.D.I."
        LB_TXT(08) = "autre lieu : "
        LB_TXT(09) = "Choix des éléments constitutifs :"
        LB_TXT(10) = "Projet musical"
        LB_TXT(11) = "Pratique d'audition"
        LB_TXT(12) = "Evaluation"
        LB_TXT(13) = "Autre activité"
        LB_TXT(14) = "Organisation de la séance :"
        LB_TXT(15) = "Remarque :" & vbNewLine & "Chaque champ de texte est optimisé pour un maximum" & vbNewLine & "de 300 caractères."

        'Creation et positionnement du panel général, des panel de separation et du panel d'affichage de la fiche
        PANEL_STRUC = CREATION.PANEL(PANEL_01, PNL_09, PAGINATION.Panel_09_4_mini_panel, New CRD(6, 6, 205, 190), BorderStyle.None, False)
        ' A 2-pixel-wide strip one pixel left of PANEL_01's right edge (X2), starting just below
        ' its bottom (Y2 + 1). It sits over the line where PANEL_02 and PANEL_03 overlap.
        CREATION.PANEL(PANEL_04, PNL_09, PAGINATION.Panel_09_4_mini_panel, New CRD(PANEL_STRUC.X2 - 1, PANEL_STRUC.Y2 + 1, 2, 418), BorderStyle.None, False)
        ' Stacked directly under PANEL_01: same X, starting at its bottom edge.
        CREATION.PANEL(PANEL_02, PNL_09, PAGINATION.Panel_09_4_mini_panel, New CRD(PANEL_STRUC.X, PANEL_STRUC.Y2, 205, 420), BorderStyle.FixedSingle, False)
        ' Starts one pixel inside PANEL_01's right edge, so the two borders overlap instead of
        ' leaving a gap.
        CREATION.PANEL(PANEL_03, PNL_09, PAGINATION.Panel_09_4_mini_panel, New CRD(PANEL_STRUC.X2 - 1, 6, 803, 610), BorderStyle.FixedSingle, False)
        ' PANEL_04 must stay on top to cover the overlapping borders. Creating later panels
        ' without this call would hide the strip.
        PANEL_01.SendToBack() : PANEL_04.BringToFront()

        'Inscription du premier label
        PANEL_STRUC = CREATION.LABEL(LABEL_PANEL9_01, PANEL_01, LB_TXT(00), PAGINATION.Panel_09_1_label_TITRE_SEANCE_actuelle, New CRD(6, 6, 194, 65), 0)

        'Affichage du textbox de choix du nombre de seance et de son label
        PANEL_STRUC = CREATION.NUMUPDOWN(PNL_09_NUM1, PANEL_01, New CRD(7, PANEL_STRUC.Y2 + 6, 46, 23), 3, 6)
        ' Starts at the right edge of the NumericUpDown and 2 pixels higher, so the text lines up
        ' with the box.
        PANEL_STRUC = CREATION.LABEL(LABEL_PANEL9_02, PANEL_01, LB_TXT(01), PAGINATION.Panel_09_3_texte_nb_seances, New CRD(PANEL_STRUC.X2, PANEL_STRUC.Y - 2, 120, 23), 0)

        ' Only Y2 is changed, because the next label reads Y2. This adds a 12-pixel gap.
        PANEL_STRUC.Y2 = PANEL_STRUC.Y2 + 12

        'Affichage du label du choix de la seance affichee
        PANEL_STRUC = CREATION.LABEL(LABEL_PANEL9_03, PANEL_01, LB_TXT(02), PAGINATION.Panel_09_5_texte_selection, New CRD(6, PANEL_STRUC.Y2, 150, 23), 0)

        'Affichage d'une ligne horizontale pour marquer la position
        CREATION.PANEL(PNL_09_L1, PANEL_01, PAGINATION.Panel_09_6_ligne_horizontale, New CRD(20, PANEL_STRUC.Y2 + 30, 1, 50), BorderStyle.None, False)

        'Affichage de la serie des 6 boutons liés à chaque seance possible (dont 3 invisibles par défaut)
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT1, PANEL_01, "1", New CRD(6, PANEL_STRUC.Y2 + 2, 30, 30))
        ' Each button sits 2 pixels right of the previous one on the same row. 6 × 30 + 5 × 2 from
        ' x = 6 ends at 196, inside the 205-wide PANEL_01.
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT2, PANEL_01, "2", New CRD(PANEL_STRUC.X2 + 2, PANEL_STRUC.Y, 30, 30))
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT3, PANEL_01, "3", New CRD(PANEL_STRUC.X2 + 2, PANEL_STRUC.Y, 30, 30))
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT4, PANEL_01, "4", New CRD(PANEL_STRUC.X2 + 2, PANEL_STRUC.Y, 30, 30))
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT5, PANEL_01, "5", New CRD(PANEL_STRUC.X2 + 2, PANEL_STRUC.Y, 30, 30))
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT6, PANEL_01, "6", New CRD(PANEL_STRUC.X2 + 2, PANEL_STRUC.Y, 30, 30))

        'Affichage du panel texte de la structuration de la seance
        PANEL_STRUC = CREATION.LABEL(PNL_09_LB01, PANEL_02, LB_TXT(03), PAGINATION.Panel_09_1_label_TITRE_SEANCE_actuelle, New CRD(6, 6, 194, 36), 0)
        PANEL_STRUC = CREATION.LABEL(LABEL_PANEL9_04, PANEL_02, LB_TXT(04), PAGINATION.Panel_09_5_texte_selection, New CRD(6, PANEL_STRUC.Y2 + 6, 150, 23), 0)
        PANEL_STRUC = CREATION.COMBO(PNL_09_CBX1, PANEL_02, New CRD(6, PANEL_STRUC.Y2 + 6, 180, 23), LISTING.none)
        ' Keep this order. The fourth item, "autre lieu", is the one the hidden PNL_09_TBX0 below
        ' stands beside.
        PNL_09_CBX1.Items.Add(LB_TXT(05))
        PNL_09_CBX1.Items.Add(LB_TXT(06))
        PNL_09_CBX1.Items.Add(LB_TXT(07))
        PNL_09_CBX1.Items.Add(LB_TXT(08))
        'Affichage du Textbox pour d'autres lieux....
        PANEL_STRUC = CREATION.TEXTBOX(PNL_09_TBX0, PANEL_02, New CRD(6, PANEL_STRUC.Y2 + 2, 180, 23), False, 20)

        'Affichage d'un label 
        PANEL_STRUC = CREATION.LABEL(LABEL_PANEL9_05, PANEL_02, LB_TXT(09), PAGINATION.Panel_09_5_texte_selection, New CRD(6, PANEL_STRUC.Y2 + 6, 200, 23), 0)

        'Affichage de la serie de choix lié aux 4 choix d'activite possible (vide)
        PANEL_STRUC.X = 30
        ' X was forced to 30 just above, so the four check boxes are indented. They are stacked
        ' with no vertical gap (Y2 of the previous one).
        PANEL_STRUC = CREATION.CHECKBOX(PNL_09_CHK1, PANEL_02, LB_TXT(10), New CRD(PANEL_STRUC.X, PANEL_STRUC.Y2 + 6, 170, 21), PAGINATION.CHECKBOX_CENTER_LEFT)
        PANEL_STRUC = CREATION.CHECKBOX(PNL_09_CHK2, PANEL_02, LB_TXT(11), New CRD(PANEL_STRUC.X, PANEL_STRUC.Y2, 170, 21), PAGINATION.CHECKBOX_CENTER_LEFT)
        PANEL_STRUC = CREATION.CHECKBOX(PNL_09_CHK3, PANEL_02, LB_TXT(12), New CRD(PANEL_STRUC.X, PANEL_STRUC.Y2, 170, 21), PAGINATION.CHECKBOX_CENTER_LEFT)
        PANEL_STRUC = CREATION.CHECKBOX(PNL_09_CHK4, PANEL_02, LB_TXT(13), New CRD(PANEL_STRUC.X, PANEL_STRUC.Y2, 170, 21), PAGINATION.CHECKBOX_CENTER_LEFT)

        'Affichage d'un label  
        PANEL_STRUC = CREATION.LABEL(LABEL_PANEL9_06, PANEL_02, LB_TXT(14), PAGINATION.Panel_09_5_texte_selection, New CRD(6, PANEL_STRUC.Y2 + 6, 200, 23), 0)

        'Affichage de la liste deroulante qui defini pour la seance choisir l'ordre d'apparition des differentes activites
        PANEL_STRUC = CREATION.LISTBOX(PNL_09_LST, PANEL_02, New CRD(6, PANEL_STRUC.Y2 + 6, 160, 56), LISTING.none)
        PNL_09_LST.ScrollAlwaysVisible = False
        ' One selected item at a time, so the up and down buttons act on a single activity.
        PNL_09_LST.SelectionMode = SelectionMode.One

        'Affichage de deux boutons qui permettent de changer l'ordre d'apparition des elemnts
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT_UP, PANEL_02, "", New CRD(172, PANEL_STRUC.Y + 3, 22, 22))
        ' Up starts 3 pixels below the top of the list. Down starts 5 pixels below up's bottom, so
        ' it spans 30 to 52 of the 56-pixel list height.
        PANEL_STRUC = CREATION.BOUTON(PNL_09_BT_DOWN, PANEL_02, "", New CRD(172, PANEL_STRUC.Y2 + 6 - 1, 22, 22))
        ' RotateFlip changes the image object itself. Here 270 points the arrow up, and 90 is used
        ' for down.
        PNL_09_BT_UP.BackgroundImage = My.Resources.fleche_1 : PNL_09_BT_UP.BackgroundImage.RotateFlip(RotateFlipType.Rotate270FlipNone) : PNL_09_BT_UP.BackgroundImageLayout = ImageLayout.Zoom
        PNL_09_BT_DOWN.BackgroundImage = My.Resources.fleche_1 : PNL_09_BT_DOWN.BackgroundImage.RotateFlip(RotateFlipType.Rotate90FlipNone) : PNL_09_BT_DOWN.BackgroundImageLayout = ImageLayout.Zoom

        ' Positioned from the list itself, because PANEL_STRUC now holds the down button, not the
        ' list.
        CREATION.LABEL(LABEL_PANEL9_07, PANEL_02, LB_TXT(15), PAGINATION.Panel_09_6_texte_informatif, New CRD(6, CInt(PNL_09_LST.Location.Y + PNL_09_LST.Height + 6), 190, 70), 0)

        'Creation des panels vides d'affichage des seances créées
        CREATION.PANEL_SEANCE(PNL_09_PNL_A, PANEL_03, New CRD(6, 6, 789, 155))
        ' All four session panels share the origin 6,6 and differ only in height. They start
        ' hidden.
        CREATION.PANEL_SEANCE(PNL_09_PNL_B, PANEL_03, New CRD(6, 6, 789, 208))
        CREATION.PANEL_SEANCE(PNL_09_PNL_C, PANEL_03, New CRD(6, 6, 789, 105))
        CREATION.PANEL_SEANCE(PNL_09_PNL_D, PANEL_03, New CRD(6, 6, 789, 110))

        'Initialisation des affichages par default
        PNL_09_BT1.BackColor = Color.LightSteelBlue
        ' Session 1 is the current one: highlighted, and disabled just below, matching the "n°1"
        ' title.
        PNL_09_BT2.BackColor = Color.White
        PNL_09_BT3.BackColor = Color.White
        PNL_09_BT4.BackColor = Color.White
        PNL_09_BT5.BackColor = Color.White
        PNL_09_BT6.BackColor = Color.White
        PNL_09_PNL_A.Visible = False
        PNL_09_PNL_B.Visible = False
        PNL_09_PNL_C.Visible = False
        PNL_09_PNL_D.Visible = False
        PNL_09_TBX0.Visible = False
        PNL_09_BT1.Enabled = False
        ' Only three buttons are visible, matching the minimum of 3 given to the NumericUpDown.
        PNL_09_BT4.Visible = False
        PNL_09_BT5.Visible = False
        PNL_09_BT6.Visible = False
        ' The activity list starts empty, so there is nothing to move.
        PNL_09_BT_UP.Enabled = False
        PNL_09_BT_DOWN.Enabled = False

        'Creation des evenements
        INTERACT._09_DEFINITION_NB_SEANCES(PNL_09_NUM1)
        ' One handler is shared by all six session buttons.
        INTERACT._09_SELECTION_SEANCE(PNL_09_BT1)
        INTERACT._09_SELECTION_SEANCE(PNL_09_BT2)
        INTERACT._09_SELECTION_SEANCE(PNL_09_BT3)
        INTERACT._09_SELECTION_SEANCE(PNL_09_BT4)
        INTERACT._09_SELECTION_SEANCE(PNL_09_BT5)
        INTERACT._09_SELECTION_SEANCE(PNL_09_BT6)
        INTERACT._09_SELECTION_LIEU(PNL_09_CBX1)
        INTERACT._09_SELECTION_ACTIVITES(PNL_09_CHK1)
        INTERACT._09_SELECTION_ACTIVITES(PNL_09_CHK2)
        INTERACT._09_SELECTION_ACTIVITES(PNL_09_CHK3)
        INTERACT._09_SELECTION_ACTIVITES(PNL_09_CHK4)
        INTERACT._09_SELECTION_ORDRE_ACTIVITES(PNL_09_LST)
        ' The list and both arrow buttons share the ordering handler.
        INTERACT._09_SELECTION_ORDRE_ACTIVITES(PNL_09_BT_DOWN)
        INTERACT._09_SELECTION_ORDRE_ACTIVITES(PNL_09_BT_UP)

    End Sub
#End Region

End Class
