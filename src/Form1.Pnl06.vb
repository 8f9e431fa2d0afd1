' Builds the sixth page of the form in code and hooks its controls to handlers in INTERACT. It
' lays out a framed block of reference text, two rows (A and B) that each pair a combo over
' LISTING.domaines with a button, five item rows that each have an eraser picture and a bordered
' label, a vocabulary list, two domain panels laid over the text block, and three hidden work
' lists. Each CREATION call returns a CRD, and the next control is placed from that CRD's X2 or Y2
' plus a gap, so controls are created in reading order. Controls are created first, then most are
' hidden, and the handlers are wired last, once every control they refer to exists.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"

#End Region

#Region "INIT_PNL06"

    Private Sub INIT_PNL06()

        Dim TAILLE, ECART_ITEM As Integer
        ' With As New on a multi-variable Dim, each of the two labels gets its own instance. These
        ' labels are locals, so after this method they can only be reached through the parent
        ' panel, while names such as PNL_06_CBX01 or PNL_06_IT1 are form fields that other code
        ' can use.
        Dim PNL_06_LBL_LETT1, PNL_06_LBL_LETT2 As New Label
        Dim PNL_06_LBL_OBJ1 As New Label
        Dim PNL_06_LBL_CBX01 As New Label
        Dim PNL_06_LBL_OBJ2 As New Label
        Dim PNL_06_LBL_CBX02 As New Label
        Dim PNL_06_LBL_LB1 As New Label
        Dim PNL_06_LBL_DOMAINES As New Label
        Dim PNL_06_LBL_NOTA As New Label
        Dim PNL_06_LBL_PROG As New Label
        Dim PNL_06_LBL_COMPETENCE As New Label
        Dim PNL_06_COPIE As Panel = New Panel
        Dim TEXTE_06(9) As String
        Dim LE_CRD As CRD

        ' TAILLE is the width kept free on the left for the "Autre(s) Domaine(s)" label: that
        ' label sits at X 6 with width 100, and the A and B letters sit at X 12 + 100 = 112, which
        ' leaves a 6-pixel gap.
        TAILLE = 100
        ' ECART_ITEM is the height shared by each eraser picture and its item label, so the two
        ' stay level row by row.
        ECART_ITEM = 45
        TEXTE_06(0) = "A"
        TEXTE_06(1) = "B"

        TEXTE_06(2) = "1er domaine :"
        TEXTE_06(3) = "2nd domaine (facultatif) :"
        TEXTE_06(4) = "Autre(s)" & vbNewLine & "Domaine(s)"
        TEXTE_06(5) = "NOTA BENE"

        TEXTE_06(6) = "Programme en Education musicale et Chant Choral, B.O. n°6 - Août 2008, pp. 21 et 22"
        TEXTE_06(7) = "Les compétences de référence sont organisées en plusieurs domaines complémentaires à partir desquels le professeur élabore le parcours général de formation. Plutôt que viser la maîtrise de la totalité des connaissances, capacités et attitudes identifiées [...], le professeur veille à y faire des choix opportuns et pertinents permettant d'atteindre progressivement les objectifs généraux [...]." & vbNewLine & vbNewLine & "[...] plusieurs compétences (en nombre toujours limité) issues d'un ou deux autres domaines." & vbNewLine & vbNewLine & "Références tout au long de la séquence, les compétences ainsi visées imposent une évaluation continue. Celle-ci permet d'une part d'ajuster le travail entrepris en fonction des acquisitions et difficultés constatées, d'autre part de mesurer les acquisitions définitives."

        TEXTE_06(8) = "Item(s) sélectionné(s)"
        TEXTE_06(9) = "Vocabulaire de référence"

        ' The framed block fills the width of PNL_06 less 12, which leaves 6 pixels on each side
        ' at X 6, and is 276 high; the three labels below are placed inside it.
        CREATION.PANEL(PNL_06_COPIE, PNL_06, PAGINATION.Scénario_Pédagogique, New CRD(6, LE_CRD.Y2 + 6, PNL_06.Width - 12, 276), BorderStyle.FixedSingle, False)
        LE_CRD = CREATION.LABEL(PNL_06_LBL_NOTA, PNL_06_COPIE, TEXTE_06(5), PAGINATION.Paragraphe, New CRD(6, 6, 150, 20), 12)
        LE_CRD = CREATION.LABEL(PNL_06_LBL_PROG, PNL_06_COPIE, TEXTE_06(6), PAGINATION.Paragraphe, New CRD(6, LE_CRD.Y2 + 6, 980, 20), 11)
        LE_CRD = CREATION.LABEL(PNL_06_LBL_COMPETENCE, PNL_06_COPIE, TEXTE_06(7), PAGINATION.Préconisation, New CRD(6, LE_CRD.Y2 + 6, 980, 170), 0)
        ' Y2 is set to 6 below the framed block so that row A starts under the whole block, not
        ' under the last label in it.
        LE_CRD.Y2 = PNL_06_COPIE.Location.Y + PNL_06_COPIE.Height + 6

        ' Row A starts at X 112 (12 + TAILLE); the objective label, combo and button then follow
        ' left to right, each 6 pixels past the previous X2. The combo is shifted down 1 and the
        ' button up 1 from the row's Y.
        LE_CRD = CREATION.LABEL(PNL_06_LBL_LETT1, PNL_06, TEXTE_06(0), PAGINATION.chapitre_1, New CRD(12 + TAILLE, LE_CRD.Y2, 23, 23), 0)
        PNL_06_LBL_LETT1.BorderStyle = BorderStyle.FixedSingle
        PNL_06_LBL_LETT1.BackColor = Color.DarkSeaGreen
        LE_CRD = CREATION.LABEL(PNL_06_LBL_OBJ1, PNL_06, TEXTE_06(2), PAGINATION.Préconisation, New CRD(LE_CRD.X2 + 6, LE_CRD.Y, 170, 23), 0)
        LE_CRD = CREATION.COMBO(PNL_06_CBX01, PNL_06, New CRD(LE_CRD.X2 + 6, LE_CRD.Y + 1, 260, 22), LISTING.domaines)
        LE_CRD = CREATION.BOUTON(PNL_06_BT1, PNL_06, "Afficher ce domaine", New CRD(LE_CRD.X2 + 6, LE_CRD.Y - 1, 189, 23))

        ' Row B starts 2 pixels below the button of row A and repeats the same layout with letter
        ' B in a different colour.
        LE_CRD = CREATION.LABEL(PNL_06_LBL_LETT2, PNL_06, TEXTE_06(1), PAGINATION.chapitre_1, New CRD(12 + TAILLE, LE_CRD.Y2 + 2, 23, 23), 0)
        PNL_06_LBL_LETT2.BorderStyle = BorderStyle.FixedSingle
        PNL_06_LBL_LETT2.BackColor = Color.DarkKhaki
        LE_CRD = CREATION.LABEL(PNL_06_LBL_OBJ2, PNL_06, TEXTE_06(3), PAGINATION.Préconisation, New CRD(LE_CRD.X2 + 6, LE_CRD.Y, 170, 23), 0)
        LE_CRD = CREATION.COMBO(PNL_06_CBX02, PNL_06, New CRD(LE_CRD.X2 + 6, LE_CRD.Y + 1, 260, 22), LISTING.domaines)
        LE_CRD = CREATION.BOUTON(PNL_06_BT2, PNL_06, "Afficher ce domaine", New CRD(LE_CRD.X2 + 6, LE_CRD.Y - 1, 189, 23))

        ' Sets X2 to OBJ1.X + 26 so the header label lands at OBJ1.X + 32, just past the 32-wide
        ' eraser column that is also placed at OBJ1.X. Y is taken from the bottom of row B's
        ' button plus 6.
        LE_CRD.X2 = PNL_06_LBL_OBJ1.Location.X + 26
        LE_CRD.Y = LE_CRD.Y2 + 6

        LE_CRD = CREATION.LABEL(PNL_06_LB1, PNL_06, TEXTE_06(8), PAGINATION.Préconisation, New CRD(LE_CRD.X2 + 6, LE_CRD.Y, 598, 20), 0)
        LE_CRD = CREATION.LABEL(PNL_06_LB2, PNL_06, TEXTE_06(9), PAGINATION.Préconisation, New CRD(LE_CRD.X2 + 6, LE_CRD.Y, 150, 20), 0)
        ' The "?" label is placed right at LB2's X2 with no gap. The help text label is created at
        ' 0,0 and is hidden further down.
        CREATION.LABEL(PNL_06_INFO, PNL_06, "?", PAGINATION.image_texte, New CRD(LE_CRD.X2, LE_CRD.Y - 2, 23, 23), 0)
        CREATION.LABEL(PNL_06_INFOBULLE, PNL_06, "Pour retirer un terme de vocabulaire," & vbNewLine & "il vous suffit de cliquer sur celui-ci dans la liste ci-dessous.", PAGINATION.za_19, New CRD(0, 0, 230, 50), 0)


        ' The five erasers are stacked down from the headers, each at the previous Y2 plus 6, with
        ' X fixed at OBJ1.X.
        LE_CRD = CREATION.PICTUREBOX(PNL_06_DEL1, PNL_06, New CRD(PNL_06_LBL_OBJ1.Location.X, LE_CRD.Y2 + 6, 32, ECART_ITEM), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)
        LE_CRD = CREATION.PICTUREBOX(PNL_06_DEL2, PNL_06, New CRD(PNL_06_LBL_OBJ1.Location.X, LE_CRD.Y2 + 6, 32, ECART_ITEM), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)
        LE_CRD = CREATION.PICTUREBOX(PNL_06_DEL3, PNL_06, New CRD(PNL_06_LBL_OBJ1.Location.X, LE_CRD.Y2 + 6, 32, ECART_ITEM), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)
        LE_CRD = CREATION.PICTUREBOX(PNL_06_DEL4, PNL_06, New CRD(PNL_06_LBL_OBJ1.Location.X, LE_CRD.Y2 + 6, 32, ECART_ITEM), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)
        LE_CRD = CREATION.PICTUREBOX(PNL_06_DEL5, PNL_06, New CRD(PNL_06_LBL_OBJ1.Location.X, LE_CRD.Y2 + 6, 32, ECART_ITEM), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)

        ' DOM1 and DOM2 are created with zero height at the same spot: the letter column, level
        ' with the first eraser.
        CREATION.LABEL(PNL_06_DOM1, PNL_06, "A", PAGINATION.chapitre_1, New CRD(PNL_06_LBL_LETT1.Location.X, PNL_06_DEL1.Location.Y, PNL_06_LBL_LETT1.Width, 0), 0)
        PNL_06_DOM1.BorderStyle = BorderStyle.FixedSingle
        PNL_06_DOM1.BackColor = Color.DarkSeaGreen

        CREATION.LABEL(PNL_06_DOM2, PNL_06, "B", PAGINATION.chapitre_1, New CRD(PNL_06_LBL_LETT1.Location.X, PNL_06_DEL1.Location.Y, PNL_06_LBL_LETT1.Width, 0), 0)
        PNL_06_DOM2.BorderStyle = BorderStyle.FixedSingle
        PNL_06_DOM2.BackColor = Color.DarkKhaki
        ' Item labels start 1 pixel past the last eraser's X2, and each one takes its Y from its
        ' matching eraser. They are 597 wide, one less than the header above them.
        LE_CRD.X = LE_CRD.X2 + 1
        LE_CRD = CREATION.LABEL(PNL_06_IT1, PNL_06, "", PAGINATION.Préconisation, New CRD(LE_CRD.X, PNL_06_DEL1.Location.Y, 597, ECART_ITEM), 0)
        ' The font is set after CREATION.LABEL, so Times New Roman 10 replaces whatever font the
        ' style gave.
        PNL_06_IT1.Font = New Font("Times New Roman", 10)
        PNL_06_IT1.BorderStyle = BorderStyle.FixedSingle
        LE_CRD = CREATION.LABEL(PNL_06_IT2, PNL_06, "", PAGINATION.Préconisation, New CRD(LE_CRD.X, PNL_06_DEL2.Location.Y, 597, ECART_ITEM), 0)
        PNL_06_IT2.Font = New Font("Times New Roman", 10)
        PNL_06_IT2.BorderStyle = BorderStyle.FixedSingle
        LE_CRD = CREATION.LABEL(PNL_06_IT3, PNL_06, "", PAGINATION.Préconisation, New CRD(LE_CRD.X, PNL_06_DEL3.Location.Y, 597, ECART_ITEM), 0)
        PNL_06_IT3.Font = New Font("Times New Roman", 10)
        PNL_06_IT3.BorderStyle = BorderStyle.FixedSingle
        LE_CRD = CREATION.LABEL(PNL_06_IT4, PNL_06, "", PAGINATION.Préconisation, New CRD(LE_CRD.X, PNL_06_DEL4.Location.Y, 597, ECART_ITEM), 0)
        PNL_06_IT4.Font = New Font("Times New Roman", 10)
        PNL_06_IT4.BorderStyle = BorderStyle.FixedSingle
        LE_CRD = CREATION.LABEL(PNL_06_IT5, PNL_06, "", PAGINATION.Préconisation, New CRD(LE_CRD.X, PNL_06_DEL5.Location.Y, 597, ECART_ITEM), 0)
        PNL_06_IT5.Font = New Font("Times New Roman", 10)
        PNL_06_IT5.BorderStyle = BorderStyle.FixedSingle

        LE_CRD.X = LE_CRD.X2 + 6

        ' The vocabulary list lines up with the LB2 header and runs to 6 pixels short of the
        ' panel's right edge. Its top is 2 above item 1, and its height is the bottom of item 5
        ' minus item 1's Y, plus 6, so it spans all five rows.
        CREATION.LISTBOX(PNL_06_VOC1, PNL_06, New CRD(PNL_06_LB2.Location.X, PNL_06_IT1.Location.Y - 2, PNL_06.Width - PNL_06_LB2.Location.X - 6, LE_CRD.Y2 - PNL_06_IT1.Location.Y + 6), LISTING.none)

        ' The left label's height runs from row A's letter down to the bottom of item 5, so it
        ' borders rows A, B and the item rows.
        LE_CRD = CREATION.LABEL(PNL_06_LBL_DOMAINES, PNL_06, TEXTE_06(4), PAGINATION.za_17, New CRD(6, PNL_06_LBL_LETT1.Location.Y, 100, LE_CRD.Y2 - PNL_06_LBL_LETT1.Location.Y), 0)

        ' Both domain panels take the exact rectangle of the framed text block, so when shown they
        ' lie over it.
        CREATION.PANEL_DOMAINE(PNL_06_CHX_DOM1, PNL_06, New CRD(PNL_06_COPIE.Location.X, PNL_06_COPIE.Location.Y, PNL_06_COPIE.Width, PNL_06_COPIE.Height))
        CREATION.PANEL_DOMAINE(PNL_06_CHX_DOM2, PNL_06, New CRD(PNL_06_COPIE.Location.X, PNL_06_COPIE.Location.Y, PNL_06_COPIE.Width, PNL_06_COPIE.Height))

        ' The work lists are zero-sized and hidden below, so they can hold entries without
        ' appearing on the page.
        CREATION.LISTBOX(PNL_06_LSTTEMP1, PNL_06, New CRD(0, 0, 0, 0), LISTING.none)
        CREATION.LISTBOX(PNL_06_LSTTEMP2, PNL_06, New CRD(0, 0, 0, 0), LISTING.none)
        CREATION.LISTBOX(PNL_06_LSTTEMP3, PNL_06, New CRD(0, 0, 0, 0), LISTING.none)

        'Rendre invisible les objets

        PNL_06_LSTTEMP1.Visible = False
        PNL_06_LSTTEMP2.Visible = False
        PNL_06_LSTTEMP3.Visible = False
        ' Of the controls from row A down, only the letters, labels and combos of the two rows,
        ' DOM1, DOM2 and the left label stay visible at this point.
        PNL_06_BT1.Visible = False
        PNL_06_BT2.Visible = False
        PNL_06_DEL1.Visible = False
        PNL_06_DEL2.Visible = False
        PNL_06_DEL3.Visible = False
        PNL_06_DEL4.Visible = False
        PNL_06_DEL5.Visible = False
        PNL_06_IT1.Visible = False
        PNL_06_IT2.Visible = False
        PNL_06_IT3.Visible = False
        PNL_06_IT4.Visible = False
        PNL_06_IT5.Visible = False
        PNL_06_LB1.Visible = False
        PNL_06_LB2.Visible = False
        PNL_06_VOC1.Visible = False
        PNL_06_INFO.Visible = False
        PNL_06_INFOBULLE.Visible = False

        ' The ten V panels start disabled, but they still get _06_SELECTION_ITEM below.
        PNL_DOM_1AV.Enabled = False
        PNL_DOM_1BV.Enabled = False
        PNL_DOM_1CV.Enabled = False
        PNL_DOM_1DV.Enabled = False
        PNL_DOM_1EV.Enabled = False
        PNL_DOM_2AV.Enabled = False
        PNL_DOM_2BV.Enabled = False
        PNL_DOM_2CV.Enabled = False
        PNL_DOM_2DV.Enabled = False
        PNL_DOM_2EV.Enabled = False

        'Activation des fonctionnalités

        INTERACT._06_AFFICHAGE_DOMAINE(PNL_06_CBX01)
        ' Each row's combo and its button get the same _06_AFFICHAGE_DOMAINE wiring.
        INTERACT._06_AFFICHAGE_DOMAINE(PNL_06_CBX02)
        INTERACT._06_AFFICHAGE_DOMAINE(PNL_06_BT1)
        INTERACT._06_AFFICHAGE_DOMAINE(PNL_06_BT2)
        INTERACT._XX_AFFICHAGE_INFOBULLE(PNL_06_INFO)

        ' Domain 1 item panels per letter: A has 3, B has 2, C, D and E have 3 each. Domain 2
        ' below uses the same pattern, so a new item panel needs its own line here.
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1A1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1A2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1A3)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1B1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1B2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1C1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1C2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1C3)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1D1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1D2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1D3)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1E1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1E2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1E3)

        INTERACT._06_SELECTION_ITEM(PNL_DOM_1AV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1BV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1CV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1DV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_1EV)

        INTERACT._06_SELECTION_ITEM(PNL_DOM_2A1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2A2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2A3)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2B1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2B2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2C1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2C2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2C3)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2D1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2D2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2D3)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2E1)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2E2)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2E3)

        INTERACT._06_SELECTION_ITEM(PNL_DOM_2AV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2BV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2CV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2DV)
        INTERACT._06_SELECTION_ITEM(PNL_DOM_2EV)


        ' The five erasers and the vocabulary list share _06_SUPPRESSION_ITEM, which matches the
        ' help text saying that clicking a term in the list removes it.
        INTERACT._06_SUPPRESSION_ITEM(PNL_06_DEL1)
        INTERACT._06_SUPPRESSION_ITEM(PNL_06_DEL2)
        INTERACT._06_SUPPRESSION_ITEM(PNL_06_DEL3)
        INTERACT._06_SUPPRESSION_ITEM(PNL_06_DEL4)
        INTERACT._06_SUPPRESSION_ITEM(PNL_06_DEL5)
        INTERACT._06_SUPPRESSION_ITEM(PNL_06_VOC1)

    End Sub

#End Region

End Class
