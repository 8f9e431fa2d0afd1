' Builds the fifth panel of the form: a column of labels, text box and combo boxes for a music
' lesson sheet, with group captions in a 100-pixel strip on the left. Each CREATION call places
' one control on PNL_05 and returns a CRD, and its Y or Y2 sets the top of the next control, so
' the whole layout hangs on the order of the calls. Each left caption is created after its group
' so its height can run from the group's first label down to the last control's bottom. The combo
' boxes are panel-level fields filled from LISTING lists; the labels live only inside this method.
Partial Public Class Form1
    Inherits Form

    'Définition des objets

    '---------------------------------------------------------------------------------
    '                               Fonction d'affichage
    '---------------------------------------------------------------------------------

    Private Sub INIT_PNL05()

        Dim CRD As CRD

        ' Because of As New, each name in this list gets its own new Label, not a shared one.
        Dim L_05_01A, L_05_01B, L_05_01C, L_05_02A, L_05_02B, L_05_03A, L_05_03B, L_05_03C, L_05_04A, L_05_04B, L_05_04C, L_05_05A, L_05_05B As New Label
        Dim L_05_05C, L_05_06A, L_05_06B, L_05_06C As New Label

        ' Fifteen captions, indexes 0 to 14; index 4 is shown under three different groups.
        Dim L_VAL(14) As String
        Dim A_WDT, DeltaY As Integer

        'DOMAINE ACTIVITES
        DeltaY = 100
        ' The right column starts at x = 12 + DeltaY = 112, and this width stops it 8 pixels short
        ' of the panel's right edge: with a panel 900 wide, A_WDT = 780 and 112 + 780 = 892.
        A_WDT = PNL_05.Width - 18 - DeltaY - 2

        L_VAL(0) = "Problématisation"
        L_VAL(1) = "Champ d'investigation de la question"
        L_VAL(2) = "Question" & vbCrLf & "transversale"
        L_VAL(3) = "1.1 Ecouter, explorer et caractériser le sonore et le musical"
        L_VAL(4) = "L'élève apprend ..."
        L_VAL(5) = "1.2 Ecouter et étudier les oeuvres pour construire une culture"
        L_VAL(6) = "Percevoir" & vbCrLf & "et construire" & vbCrLf & "une culture"
        L_VAL(7) = "2.1 Interpréter et créer la musique"
        L_VAL(8) = "Produire" & vbCrLf & "de la musique"
        L_VAL(9) = "L'élève apprend à mobiliser son corps pour s'exprimer avec ..."
        L_VAL(10) = "L'élève est capable ..."
        L_VAL(11) = "Domaine" & vbCrLf & "de la voix" & vbCrLf & "et du geste"
        L_VAL(12) = "L'élève apprend progressivement à distinguer, identifier et situer ..."
        L_VAL(13) = "[1] ... selon sa fonction, sa place dans la société, ses usages ..." & vbCrLf & "[2] ... dans une aire géographique ..." & vbCrLf & "[3] ... dans le temps ..."
        L_VAL(14) = "Domaine" & vbCrLf & "des styles"

        '-------------------------------------------------------------------------------
        'Problématisation
        CRD = CREATION.LABEL(L_05_01A, PNL_05, L_VAL(0), PAGINATION.PARAGRAPH_TITLE_01, New CRD(12 + DeltaY, 6, A_WDT, 20), 0)
        ' Every following control takes its top from the CRD returned just before it, here 2
        ' pixels below the title.
        CRD = CREATION.TEXTBOX(PNL_05_TBX01, PNL_05, New CRD(12 + DeltaY, CRD.Y2 + 2, A_WDT, 23), False, 130)

        'Champs d'investigation
        CRD = CREATION.LABEL(L_05_01B, PNL_05, L_VAL(1), PAGINATION.PARAGRAPH_TITLE_01, New CRD(12 + DeltaY, CRD.Y2 + 2, A_WDT, 20), 0)
        CRD = CREATION.COMBO(PNL_05_CBX01, PNL_05, New CRD(12 + DeltaY, CRD.Y2 + 2, A_WDT, 23), LISTING.question_transversale)

        'Question transversale
        CRD = CREATION.LABEL(L_05_01C, PNL_05, L_VAL(2), PAGINATION.PARAGRAPH_03, New CRD(6, L_05_01A.Location.Y, DeltaY, CRD.Y2 - L_05_01A.Location.Y), 0)

        '-------------------------------------------------------------------------------

        'Domaine activité 1 (colonne gauche)
        CRD = CREATION.LABEL(L_05_02A, PNL_05, L_VAL(3), PAGINATION.PARAGRAPH_TITLE_01, New CRD(12 + DeltaY, CRD.Y2 + 18, A_WDT, 20), 0)
        ' Sub-rows are pushed 24 pixels to the right and made 24 narrower, so they keep the same
        ' right edge as the titles.
        CRD = CREATION.LABEL(L_05_02B, PNL_05, L_VAL(4), PAGINATION.PARAGRAPH_02, New CRD(12 + DeltaY + 24, CRD.Y2, A_WDT - 24, 20), 0)
        CRD = CREATION.COMBO(PNL_05_CBX02, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, A_WDT - 24, 23), LISTING.percevoir)
        ' Both combos read the same list, so the user can pick two entries from it independently.
        CRD = CREATION.COMBO(PNL_05_CBX03, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, A_WDT - 24, 23), LISTING.percevoir)

        'Domaine activité 2 (colonne gauche)
        CRD = CREATION.LABEL(L_05_03A, PNL_05, L_VAL(5), PAGINATION.PARAGRAPH_TITLE_01, New CRD(12 + DeltaY, CRD.Y2, A_WDT, 20), 0)
        CRD = CREATION.LABEL(L_05_03B, PNL_05, L_VAL(4), PAGINATION.PARAGRAPH_02, New CRD(12 + DeltaY + 24, CRD.Y2, A_WDT - 24, 20), 0)
        CRD = CREATION.COMBO(PNL_05_CBX04, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, A_WDT - 24, 23), LISTING.culture)
        CRD = CREATION.COMBO(PNL_05_CBX05, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, A_WDT - 24, 23), LISTING.culture)
        ' The caption's height is the distance from the group title's top to the last combo's
        ' bottom, so it lines up with the whole group, and the next group is measured from that
        ' same bottom.
        CRD = CREATION.LABEL(L_05_03C, PNL_05, L_VAL(6), PAGINATION.PARAGRAPH_03, New CRD(6, L_05_02A.Location.Y, DeltaY, CRD.Y2 - L_05_02A.Location.Y), 0)

        'Domaine activité 3 (colonne gauche)
        CRD = CREATION.LABEL(L_05_04A, PNL_05, L_VAL(7), PAGINATION.PARAGRAPH_TITLE_01, New CRD(12 + DeltaY, CRD.Y2 + 6, A_WDT, 20), 0)
        CRD = CREATION.LABEL(L_05_04B, PNL_05, L_VAL(4), PAGINATION.PARAGRAPH_02, New CRD(12 + DeltaY + 24, CRD.Y2, A_WDT - 24, 20), 0)
        CRD = CREATION.COMBO(PNL_05_CBX06, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, A_WDT - 24, 23), LISTING.produire)
        CRD = CREATION.COMBO(PNL_05_CBX07, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, A_WDT - 24, 23), LISTING.produire)
        CRD = CREATION.LABEL(L_05_04C, PNL_05, L_VAL(8), PAGINATION.PARAGRAPH_03, New CRD(6, L_05_04A.Location.Y, DeltaY, CRD.Y2 - L_05_04A.Location.Y), 0)


        '-------------------------------------------------------------------------------
        'Domaine ressource 1
        CRD = CREATION.LABEL(L_05_05A, PNL_05, L_VAL(9), PAGINATION.PARAGRAPH_02, New CRD(12 + DeltaY + 24, CRD.Y2 + 18, 550, 30), 0)
        ' This label uses CRD.Y rather than Y2, so it sits on the same row as the previous one,
        ' starting 6 pixels to the right of its 550-pixel width.
        CRD = CREATION.LABEL(L_05_05B, PNL_05, L_VAL(10), PAGINATION.PARAGRAPH_02, New CRD(12 + DeltaY + 24 + 6 + 550, CRD.Y, 200, 30), 0)
        CRD = CREATION.COMBO(PNL_05_CBX08, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, 550, 23), LISTING.voix_competence)
        ' The width is worked out so the right edge again lands 8 pixels inside the panel: with a
        ' width of 900 the combo starts at 692 and is 200 wide.
        CRD = CREATION.COMBO(PNL_05_CBX09, PNL_05, New CRD(12 + DeltaY + 24 + 6 + 550, CRD.Y, PNL_05.Width - (18 + DeltaY + 24 + 6 + 550) - 2, 23), LISTING.voix_capacite)
        ' The second competence/capacity pair starts below the right-hand combo of the first pair,
        ' because CRD now holds that combo.
        CRD = CREATION.COMBO(PNL_05_CBX10, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2 + 2, 550, 23), LISTING.voix_competence)
        CRD = CREATION.COMBO(PNL_05_CBX11, PNL_05, New CRD(12 + DeltaY + 24 + 6 + 550, CRD.Y, PNL_05.Width - (18 + DeltaY + 24 + 6 + 550) - 2, 23), LISTING.voix_capacite)
        CRD = CREATION.LABEL(L_05_05C, PNL_05, L_VAL(11), PAGINATION.PARAGRAPH_04, New CRD(6, L_05_05A.Location.Y, DeltaY, CRD.Y2 - L_05_05A.Location.Y), 0)

        'Domaine ressource 2
        CRD = CREATION.LABEL(L_05_06A, PNL_05, L_VAL(12), PAGINATION.PARAGRAPH_02, New CRD(12 + DeltaY + 24, CRD.Y2 + 6, 550, 30), 0)
        CRD = CREATION.LABEL(L_05_06B, PNL_05, L_VAL(13), PAGINATION.PARAGRAPH_02, New CRD(12 + DeltaY + 24, CRD.Y2, 550, 60), 0)
        ' The colour is set after the CREATION call on the label it returned through, and marks
        ' only the three numbered sub-items.
        L_05_06B.ForeColor = Color.RoyalBlue
        ' This combo gets no 2-pixel gap; it starts right at the bottom of the 60-pixel label
        ' above.
        CRD = CREATION.COMBO(PNL_05_CBX12, PNL_05, New CRD(12 + DeltaY + 24, CRD.Y2, 550, 23), LISTING.styles_competence)
        CRD = CREATION.LABEL(L_05_06C, PNL_05, L_VAL(14), PAGINATION.PARAGRAPH_04, New CRD(6, L_05_06A.Location.Y, DeltaY, CRD.Y2 - L_05_06A.Location.Y), 0)
    End Sub
End Class
