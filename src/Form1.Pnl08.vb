' Builds the controls of page panel PNL_08 in code: a domain combo, a framed note area overlaid by
' the domain panel, two free-text boxes with character counters, further combos, and four eraser
' icons each beside a bordered item label. Each CREATION helper returns the rectangle of the
' control it made, and that rectangle feeds the next call, so controls stack downward with a
' 6-pixel gap. Left-hand captions are created after their group and sized to span it. Behaviour is
' attached last through INTERACT, once every control it receives has been built here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '## DECLARATION DES CLASSES #######################################################################################################

    '## DECLARATION DES TABLEAUX #######################################################################################################

    '## DECLARATION DES CONTRÔLES #######################################################################################################
    '  CONTRÔLES DE LA PAGE #######################################################################################################
#Region "   CONTRÔLES DE LA PAGE"

    ' DEFINITION DES CONTRÔLES

#End Region

    '  FUNCTIONS DE LA PAGE
    Private Sub INIT_PNL08()
        '
        '   /// INITIALISATION DES VARIABLES /////////////////////////////////////////////////////////////////////////////////////////////////////
        '

        Dim ayy As CRD, ayy13, info, btn, _dom_titre_width As Integer

        Dim lb01, lb02, lb03, lb04, lb05, lb06, lb07, lb08 As New System.Windows.Forms.Label
        Dim lb09, lb10, lb11, lb12, lb13, lb14, lb15, lb16, lb17 As New System.Windows.Forms.Label
        Dim chx As New Panel

        ' ReDim with upper bound 8 gives nine slots, indices 0 to 8, one per caption or note text.
        Dim tips As String()
        ReDim tips(8)

        _dom_titre_width = 100
        ' Width of the four lower combos comes from PNL_05's width, minus the 100-pixel caption
        ' column and margins, not from this panel.
        btn = PNL_05.Width - 18 - _dom_titre_width - 2
        info = 0
        ' Shared height of the eraser icons and the item labels beside them, so each icon and its
        ' label form one row.
        ayy13 = 71
        tips(0) = "Sélection du domaine :"
        tips(1) = "Compétences" & vbNewLine & "associées"
        tips(2) = "Oeuvre" & vbNewLine & "complémentaire"
        tips(3) = "Histoire" & vbNewLine & "des Arts"
        tips(4) = "Socle" & vbNewLine & "commun"
        tips(5) = "B. 2 i."
        tips(6) = "NOTA BENE"
        tips(7) = "Programme en Education musicale et chant choral," & vbNewLine & "B.O. n°6 - Août 2008, p.22"
        ' The quoted note is built over three statements, and the next one adds the blank line
        ' between its two paragraphs.
        tips(8) = "Le choix de l'oeuvre de référence et du projet musical permet ensuite d'identifier des compétences associées (dues à la nature des oeuvres choisies) [...]" & vbNewLine
        tips(8) = tips(8) & vbNewLine
        tips(8) = tips(8) & "Ni coeur de la séquence, ni cible du travail entrepris, ces compétences associées, elles aussi en nombre réduit, sont néanmoins sollicitées en fonction des situations musicales observées et conduites. Elles permettent notamment de réinvestir des acquisitions antérieures et de préparer les séquences qui suivront."
        '
        ' FONCTION ####################################################################################################################
        '

        ayy = CREATION.LABEL(lb01, PNL_08, tips(0), PAGINATION._10, New CRD(12 + _dom_titre_width, 6, 150, 20), 0)
        ' Placed 6 pixels right of the domain label, on the same top edge.
        ayy = CREATION.COMBO(PNL_08_CBX01, PNL_08, New CRD(ayy.X2 + 6, ayy.Y, 386, 23), LISTING.domaines)


        ' Span from the left edge of the input column (12 + caption width) to the right edge of
        ' the domain combo. The note panel, text boxes and history combo use it as their width, so
        ' their right edges line up with the combo.
        info = ayy.X2 - (12 + _dom_titre_width)
        ' Framed panel holding the static nota bene text, 6 pixels under the combo.
        ayy = CREATION.PANEL(chx, PNL_08, PAGINATION._19, New CRD(lb01.Location.X, ayy.Y2 + 6, info, 275), BorderStyle.FixedSingle, False)

        ' Each note label sits below the previous one by a fixed offset equal to that label's
        ' height, 20 and then 40.
        CREATION.LABEL(lb08, chx, tips(6), PAGINATION._12, New CRD(6, 6, 250, 20), 12)
        CREATION.LABEL(lb07, chx, tips(7), PAGINATION._12, New CRD(6, lb08.Location.Y + 20, 350, 40), 11)
        CREATION.LABEL(lb09, chx, tips(8), PAGINATION._10, New CRD(6, lb07.Location.Y + 40, 500, 200), 0)

        ' The domain panel takes exactly the note panel's position and size, so both occupy the
        ' same area.
        CREATION.PANEL_DOMAINE(PNL_08_CHX_DOM, PNL_08, New CRD(chx.Location.X, chx.Location.Y, chx.Width, chx.Height))


        ' ayy still holds the note panel's rectangle here, so this caption spans from the domain
        ' label's top to the note panel's bottom. Reassigning ayy to the caption keeps that bottom
        ' edge for placing the text box.
        ayy = CREATION.LABEL(lb02, PNL_08, tips(1), PAGINATION._03, New CRD(6, lb01.Location.Y, _dom_titre_width, ayy.Y2 - lb01.Location.Y), 0)
        ' Zero-size list box at the origin, so nothing shows on the page; with Sorted set, its
        ' items stay in alphabetical order.
        CREATION.LISTBOX(PNL_08_LSTTEMP1, PNL_08, New CRD(0, 0, 0, 0), LISTING.none)
        PNL_08_LSTTEMP1.Sorted = True

        ayy = CREATION.TEXTBOX(PNL_08_TBX01, PNL_08, New CRD(12 + _dom_titre_width, ayy.Y2 + 6, info, 80), True, 250)
        PNL_08_TBX01.ScrollBars = ScrollBars.Vertical
        ' The counter starts at the box bottom minus its own 21-pixel height, so both bottom edges
        ' match.
        CREATION.LABEL(PNL_08_LB01, PNL_08, "0 / 250 caractères", PAGINATION._13, New CRD(ayy.X2 + 6, ayy.Y2 - 21, 140, 21), 0)
        ' ayy now holds this caption, whose bottom equals the text box bottom, so the next combo
        ' starts 6 pixels below the box.
        ayy = CREATION.LABEL(lb03, PNL_08, tips(2), PAGINATION._03, New CRD(6, PNL_08_TBX01.Location.Y, _dom_titre_width, ayy.Y2 - PNL_08_TBX01.Location.Y), 9.75)



        ayy = CREATION.COMBO(PNL_08_CBX02, PNL_08, New CRD(12 + _dom_titre_width, ayy.Y2 + 6, info, 23), LISTING.hda)
        ayy = CREATION.TEXTBOX(PNL_08_TBX02, PNL_08, New CRD(12 + _dom_titre_width, ayy.Y2 + 6, info, 70), True, 250)
        PNL_08_TBX02.ScrollBars = ScrollBars.Vertical
        CREATION.LABEL(PNL_08_LB02, PNL_08, "0 / 250 caractères", PAGINATION._13, New CRD(ayy.X2 + 6, ayy.Y2 - 21, 140, 21), 0)

        ' Measured from the history combo top to the second text box bottom, so the caption covers
        ' both controls.
        ayy = CREATION.LABEL(lb04, PNL_08, tips(3), PAGINATION._04, New CRD(6, PNL_08_CBX02.Location.Y, _dom_titre_width, ayy.Y2 - PNL_08_CBX02.Location.Y), 0)

        ayy = CREATION.COMBO(PNL_08_CBX03, PNL_08, New CRD(12 + _dom_titre_width, ayy.Y2 + 6, btn, 23), LISTING.socle)
        ayy = CREATION.COMBO(PNL_08_CBX04, PNL_08, New CRD(12 + _dom_titre_width, ayy.Y2 + 6, btn, 23), LISTING.socle)
        ' Spans both socle combos; the B2i pair follows the same pattern.
        ayy = CREATION.LABEL(lb05, PNL_08, tips(4), PAGINATION._04, New CRD(6, PNL_08_CBX03.Location.Y, _dom_titre_width, ayy.Y2 - PNL_08_CBX03.Location.Y), 0)

        ayy = CREATION.COMBO(PNL_08_CBX05, PNL_08, New CRD(12 + _dom_titre_width, ayy.Y2 + 6, btn, 23), LISTING.b2i)
        ayy = CREATION.COMBO(PNL_08_CBX06, PNL_08, New CRD(12 + _dom_titre_width, ayy.Y2 + 6, btn, 23), LISTING.b2i)
        ayy = CREATION.LABEL(lb06, PNL_08, tips(5), PAGINATION._04, New CRD(6, PNL_08_CBX05.Location.Y, _dom_titre_width, ayy.Y2 - PNL_08_CBX05.Location.Y), 0)

        ' Starts a second column 6 pixels right of the note panel. With Y2 set to combo top − 6 +
        ' 2, the first icon lands at combo top + 2; a combo at Y 6 puts it at Y 8.
        ayy.X = chx.Location.X + chx.Width + 6
        ayy.Y2 = PNL_08_CBX01.Location.Y - 6 + 2

        ' Each icon is 32 wide and 6 pixels under the previous one. ayy.X carries over between
        ' calls, so all four share one column.
        ayy = CREATION.PICTUREBOX(PNL_08_DEL1, PNL_08, New CRD(ayy.X, ayy.Y2 + 6, 32, ayy13), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)
        ayy = CREATION.PICTUREBOX(PNL_08_DEL2, PNL_08, New CRD(ayy.X, ayy.Y2 + 6, 32, ayy13), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)
        ayy = CREATION.PICTUREBOX(PNL_08_DEL3, PNL_08, New CRD(ayy.X, ayy.Y2 + 6, 32, ayy13), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)
        ayy = CREATION.PICTUREBOX(PNL_08_DEL4, PNL_08, New CRD(ayy.X, ayy.Y2 + 6, 32, ayy13), Color.Transparent, My.Resources.gomme_OFF, BorderStyle.None)

        ' Third column right of the icons. Y2 is set so the first item label starts exactly at the
        ' first icon's top.
        ayy.X = ayy.X2 + 6
        ayy.Y2 = PNL_08_DEL1.Location.Y - 6

        ayy = CREATION.LABEL(PNL_08_IT1, PNL_08, "", PAGINATION._10, New CRD(ayy.X, ayy.Y2 + 6, 314, ayy13), 0)
        PNL_08_IT1.BorderStyle = BorderStyle.FixedSingle
        ayy = CREATION.LABEL(PNL_08_IT2, PNL_08, "", PAGINATION._10, New CRD(ayy.X, ayy.Y2 + 6, 314, ayy13), 0)
        PNL_08_IT2.BorderStyle = BorderStyle.FixedSingle
        ayy = CREATION.LABEL(PNL_08_IT3, PNL_08, "", PAGINATION._10, New CRD(ayy.X, ayy.Y2 + 6, 314, ayy13), 0)
        PNL_08_IT3.BorderStyle = BorderStyle.FixedSingle
        ayy = CREATION.LABEL(PNL_08_IT4, PNL_08, "", PAGINATION._10, New CRD(ayy.X, ayy.Y2 + 6, 314, ayy13), 0)
        PNL_08_IT4.BorderStyle = BorderStyle.FixedSingle


        ' Icons and item labels all start hidden.
        PNL_08_DEL1.Visible = False
        PNL_08_DEL2.Visible = False
        PNL_08_DEL3.Visible = False
        PNL_08_DEL4.Visible = False

        PNL_08_IT1.Visible = False
        PNL_08_IT2.Visible = False
        PNL_08_IT3.Visible = False
        PNL_08_IT4.Visible = False


        INTERACT._08_AFFICHAGE_DOMAINE(PNL_08_CBX01)

        ' The same selection handler goes on each of the fourteen domain item panels.
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3A1)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3A2)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3A3)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3B1)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3B2)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3C1)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3C2)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3C3)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3D1)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3D2)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3D3)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3E1)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3E2)
        INTERACT._08_SELECTION_ITEM(PNL_DOM_3E3)

        INTERACT._08_SUPPRESSION_ITEM(PNL_08_DEL1)
        INTERACT._08_SUPPRESSION_ITEM(PNL_08_DEL2)
        INTERACT._08_SUPPRESSION_ITEM(PNL_08_DEL3)
        INTERACT._08_SUPPRESSION_ITEM(PNL_08_DEL4)


        ' Both text boxes get character counting, and each has its own counter label created
        ' above.
        INTERACT._XX_DECOMPTE_CARACTERES(PNL_08_TBX01)
        INTERACT._XX_DECOMPTE_CARACTERES(PNL_08_TBX02)

    End Sub


End Class
