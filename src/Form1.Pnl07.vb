' Builds the Description panel PNL_07 at run time: two free-text boxes with character counters, a
' project combo, tradition checkboxes, and a chronology area holding three sub-panels for a period
' strip, a timeline from 1870 and geographic list selectors. Each control is made by a CREATION
' helper that takes a parent and a CRD rectangle and returns a CRD, and CRD_Z carries that result
' forward so each control is placed from the edges of the one before. Layout comes first, then
' initial visibility and selection states, and the INTERACT routines receive the finished controls
' last.
Imports System.Windows.Forms
Imports System.Media


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Locals declared with Dim below can be reached after this method returns only through their
    ''' parent's Controls collection, while PNL_07_* controls used without a Dim here, such as
    ''' PNL_07_TBX01 or PNL_07_CHK01, are members of Form1.
    ''' </summary>
    Private Sub INIT_PNL07()
        '
        ' '--------------------------------------------------------------------------
        ' '-- DÉCLARATION : PANEL 07 : Description

        ' '-- LIBELLÉS

        Dim PNL_07_LB_ref As New Label
        Dim PNL_07_LB_prj As New Label
        Dim PNL_07_LB_mus As New Label
        Dim PNL_07_LB_map As New Label

        Dim PNL_07_DATE_LB_18 As New Label
        Dim PNL_07_DATE_LB_19 As New Label
        Dim PNL_07_DATE_LB_20 As New Label

        Dim PNL_07_DATE_LB_19a As New Label
        Dim PNL_07_DATE_LB_20a As New Label
        Dim PNL_07_DATE_LB_17 As New Label
        Dim PNL_07_LB_courant As New Label
        Dim PNL_07_LB_entre As New Label
        Dim PNL_07_LB_et As New Label

        Dim PNL_07_DATE_LB_1870 As New Label
        Dim PNL_07_DATE_LB_1900 As New Label
        Dim PNL_07_DATE_LB_1945 As New Label
        Dim PNL_07_DATE_LB_1980 As New Label
        Dim PNL_07_DATE_LB_2000 As New Label
        Dim PNL_07_DATE_LB_2010 As New Label
        Dim PNL_07_DATE_LB_GM1 As New Label
        Dim PNL_07_DATE_LB_CRISE As New Label
        Dim PNL_07_DATE_LB_GM2 As New Label
        Dim PNL_07_DATE_LB_TR As New Label

        Dim PNL_07_MAP_LB_01 As New Label

        ' '-- CONTENEURS

        Dim PNL_07_MOUVEMENT As New Panel
        Dim PNL_07_CHRONO As New Panel

        Dim PNL_07_DATE_00_1 As New Panel
        Dim PNL_07_DATE_00_2 As New Panel
        Dim PNL_07_DATE_00_3 As New Panel

        '-- CHRONO
        Dim CHR1 As New Panel
        Dim CHR2 As New Panel
        Dim CHR3 As New Panel
        Dim CHR4 As New Panel
        Dim CHR5 As New Panel
        Dim CHR6 As New Panel
        Dim CHR7 As New Panel

        Dim GRAPH01 As New PictureBox
        Dim GRAPH02 As New PictureBox

        ' '-- Définition et initialisation des CRD

        Dim CRD_Z As CRD                                                            ' Zonage

        ' '-- année en cours

        Dim Ye As Integer = My.Computer.Clock.GmtTime.Year                          ' Récupère l'année en cours

        ' '--------------------------------------------------------------------------
        ' '-- CONSTRUCTION DES CONTENEURS

        Dim CHX1(8) As String
        ' CHX1(8) gives upper bound 8, so nine captions, indices 0 to 8. Entries 4 and 5 start
        ' with a space to pad the checkbox text, and the vbCrLf in entries 6 and 7 breaks those
        ' captions onto two lines.
        CHX1(0) = "Oeuvre de référence"
        CHX1(1) = "Projet musical"
        CHX1(2) = "Musique"
        CHX1(3) = "Cadres géographiques, culturels et historiques"
        CHX1(4) = " de tradition orale"
        CHX1(5) = " de tradition écrite"
        CHX1(6) = "savante" & vbCrLf & "occidentale"
        CHX1(7) = "jazz, rock," & vbCrLf & "rap, slam, etc."
        CHX1(8) = "du monde"


        ' '-------------------------------------------------------------------------
        ' '-- ZONE DE SAISIE

        ' '-- Zone de saisie

        CRD_Z = CREATION.TEXTBOX(PNL_07_TBX01, PNL_07, New CRD(112, 6, 389, 97), True, 250)
        ' CRD_Z now holds TBX01's rectangle: its X and Y2 put the counter label 2 px below the
        ' box, and its X2 places the combo further down. The counter text starts at 0 / 250 to
        ' match the 250 passed as the box's limit.
        PNL_07_TBX01.ScrollBars = ScrollBars.Vertical
        CREATION.LABEL(PNL_07_LB01, PNL_07, "0 / 250 caractères", PAGINATION.CREATION_DESCRIPTION_LB01, New CRD(CRD_Z.X, CRD_Z.Y2 + 2, 389, 21))

        ' '-------------------------------------------------------------------------
        ' '-- CONTENEURS

        '-- Enveloppe générale

        CREATION.LABEL(PNL_07_LB_ref, PNL_07, CHX1(0), PAGINATION.CREATION_DESCRIPTION_CHXLB1, New CRD(6, 6, 100, 120))

        '-- Projet musical

        CRD_Z = CREATION.COMBO(PNL_07_CBX01, PNL_07, New CRD(CRD_Z.X2 + 12 + 100, 6, 400, 21), LISTING.projet_musical)
        ' The combo was placed at TBX01's X2 + 12 + 100, and LB_prj below goes at combo X − 6 −
        ' 100. That is X2 + 6, so the 100-wide label sits with a 6 px gap on each side, between
        ' the first text box and the combo.
        CREATION.TEXTBOX(PNL_07_TBX02, PNL_07, New CRD(CRD_Z.X, CRD_Z.Y2 + 2, 400, 70), True, 250)
        PNL_07_TBX02.ScrollBars = ScrollBars.Vertical
        ' LB02 takes LB01's Y rather than TBX02's bottom, so both counters line up even though the
        ' two boxes differ in height (97 and 70 before adding the combo's 21).
        CREATION.LABEL(PNL_07_LB02, PNL_07, "0 / 250 caractères", PAGINATION.CREATION_DESCRIPTION_LB01, New CRD(CRD_Z.X, PNL_07_LB01.Location.Y, 400, 21))

        CREATION.LABEL(PNL_07_LB_prj, PNL_07, CHX1(1), PAGINATION.CREATION_DESCRIPTION_CHXLB1, New CRD(CRD_Z.X - 6 - 100, 6, 100, 120))

        ' LB_mus goes under LB_prj: with that label at y 6 and 120 high, Y is 6 + 120 + 6 = 132.
        ' CRD_Z now holds this label's rectangle for the panel that follows.
        CRD_Z = CREATION.LABEL(PNL_07_LB_mus, PNL_07, CHX1(2).ToUpper(), PAGINATION.CREATION_DESCRIPTION_CHXLB3, New CRD(PNL_07_TBX01.Location.X, PNL_07_LB_prj.Location.Y + PNL_07_LB_prj.Height + 6, 150, 26), 14)
        PNL_07_LB_mus.BorderStyle = Windows.Forms.BorderStyle.FixedSingle

        ' '--- Cadres géographiques ---------------------------------------------------------------------------------------------------------------------------------------------------

        CRD_Z = CREATION.PANEL(PNL_07_MOUVEMENT, PNL_07, PAGINATION.CREATION_DESCRIPTION_PNL2, New CRD(CRD_Z.X + 31, CRD_Z.Y2 + 6, PNL_07_LB_prj.Location.X - (CRD_Z.X + 30), 30), BorderStyle.FixedSingle)
        ' MOUVEMENT starts 31 px right of LB_mus, and its width LB_prj.X − (X + 30) makes it end
        ' at LB_prj.X + 1. CHRONO reuses MOUVEMENT's X and starts 6 px below its Y2.
        CREATION.PANEL(PNL_07_CHRONO, PNL_07, PAGINATION.CREATION_DESCRIPTION_PNL2, New CRD(CRD_Z.X, CRD_Z.Y2 + 6, 870, 416), BorderStyle.FixedSingle)
        ' These three 1 px panels draw a bracket. A vertical line drops 256 px from the bottom of
        ' LB_mus, 15 px in from its left edge.
        CREATION.PANEL(PNL_07_DATE_00_1, PNL_07, PAGINATION.CREATION_DESCRIPTION_PNL23, New CRD(PNL_07_LB_mus.Location.X + 15, PNL_07_LB_mus.Location.Y + PNL_07_LB_mus.Height, 1, 256))
        ' Height / 2 is floating-point division, so an odd height gives a half pixel. With a
        ' height of 30 the tick lands at MOUVEMENT.Y + 15, level with the middle of the panel.
        CREATION.PANEL(PNL_07_DATE_00_2, PNL_07, PAGINATION.CREATION_DESCRIPTION_PNL23, New CRD(PNL_07_DATE_00_1.Location.X, (PNL_07_MOUVEMENT.Location.Y + PNL_07_MOUVEMENT.Height / 2), 16, 1))
        ' The second 16 px tick closes the bracket at the lower end of the vertical line.
        CREATION.PANEL(PNL_07_DATE_00_3, PNL_07, PAGINATION.CREATION_DESCRIPTION_PNL23, New CRD(PNL_07_DATE_00_1.Location.X, PNL_07_DATE_00_1.Location.Y + PNL_07_DATE_00_1.Height, 16, 1))

        ' '--- OEUVRE ---------------------------------------------------------------------------------------------------------------------------------------------------

        CREATION.LABEL(PNL_07_LB_map, PNL_07, CHX1(3), PAGINATION.CREATION_DESCRIPTION_CHXLB1, New CRD(6, PNL_07_LB_mus.Location.Y, 100, 484), 9.75)

        ' '--- CHRONO ---------------------------------------------------------------------------------------------------------------------------------------------------

        CREATION.CHECKBOX(PNL_07_CHK01, PNL_07_MOUVEMENT, CHX1(4), New CRD(36, 0, 150, PNL_07_MOUVEMENT.Height), PAGINATION.CHECKBOX_CENTER_LEFT)
        ' Both tradition checkboxes take MOUVEMENT's full height, so the centre-left alignment
        ' puts their text on the panel's middle line.
        CREATION.CHECKBOX(PNL_07_CHK02, PNL_07_MOUVEMENT, CHX1(5), New CRD(200, 0, 150, PNL_07_MOUVEMENT.Height), PAGINATION.CHECKBOX_CENTER_LEFT)

        ' The 86 px category column matches the x of 86 used by PNL1 to PNL3. Each checkbox's y
        ' falls inside its own panel: 25–85 in 6–96, 135–195 in 102–222, and 290–330 in 228–408.
        ' PNL3 ends 8 px above CHRONO's height of 416.
        CREATION.CHECKBOX(PNL_07_CHK03, PNL_07_CHRONO, CHX1(6), New CRD(0, 25, 86, 60), PAGINATION.CHECKBOX_BOTTOM_CENTER)
        CREATION.CHECKBOX(PNL_07_CHK04, PNL_07_CHRONO, CHX1(7), New CRD(0, 135, 86, 60), PAGINATION.CHECKBOX_BOTTOM_CENTER)
        CREATION.CHECKBOX(PNL_07_CHK05, PNL_07_CHRONO, CHX1(8), New CRD(0, 290, 86, 40), PAGINATION.CHECKBOX_BOTTOM_CENTER)

        CREATION.PANEL(PNL_07_PNL1, PNL_07_CHRONO, PAGINATION.PANEL_DESCRIPTION_GeneralClica, New CRD(86, 6, 776, 90), BorderStyle.FixedSingle)
        CREATION.PANEL(PNL_07_PNL2, PNL_07_CHRONO, PAGINATION.PANEL_DESCRIPTION_GeneralClica, New CRD(86, 102, 776, 120), BorderStyle.FixedSingle)
        CREATION.PANEL(PNL_07_PNL3, PNL_07_CHRONO, PAGINATION.PANEL_DESCRIPTION_GeneralClica, New CRD(86, 228, 776, 180), BorderStyle.FixedSingle)

        ' Seeding X2 with 30 lets the first period checkbox use the same CRD_Z.X2 pattern as the
        ' others. Each later checkbox starts at the X2 returned for the previous one.
        CRD_Z.X2 = 30
        CRD_Z = CREATION.CHECKBOX(PNL_07_CHK06, PNL_07_PNL1, "Antiquité", New CRD(CRD_Z.X2, 3, 100, 30), PAGINATION.CHECKBOX_CENTER_LEFT)
        CRD_Z = CREATION.CHECKBOX(PNL_07_CHK07, PNL_07_PNL1, "Moyen-Âge", New CRD(CRD_Z.X2, 3, 100, 30), PAGINATION.CHECKBOX_CENTER_LEFT)
        CRD_Z = CREATION.CHECKBOX(PNL_07_CHK08, PNL_07_PNL1, "Renaissance", New CRD(CRD_Z.X2, 3, 100, 30), PAGINATION.CHECKBOX_CENTER_LEFT)
        CRD_Z = CREATION.CHECKBOX(PNL_07_CHK09, PNL_07_PNL1, "Baroque", New CRD(CRD_Z.X2, 3, 100, 30), PAGINATION.CHECKBOX_CENTER_LEFT)
        CRD_Z = CREATION.CHECKBOX(PNL_07_CHK10, PNL_07_PNL1, "Classique", New CRD(CRD_Z.X2, 3, 100, 30), PAGINATION.CHECKBOX_CENTER_LEFT)
        CRD_Z = CREATION.CHECKBOX(PNL_07_CHK11, PNL_07_PNL1, "Romantique", New CRD(CRD_Z.X2, 3, 100, 30), PAGINATION.CHECKBOX_CENTER_LEFT)
        CRD_Z = CREATION.CHECKBOX(PNL_07_CHK12, PNL_07_PNL1, "XXe et XXIe siècles", New CRD(CRD_Z.X2, 3, 120, 30), PAGINATION.CHECKBOX_CENTER_LEFT)

        ' '-- Chronologie

        CREATION.PANEL(CHR1, PNL_07_PNL1, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(PNL_07_CHK06.Location.X, 28, 87, 3), BorderStyle.None)
        ' Each strip reuses its checkbox's X and runs from y 28 to 31, inside the y 3–33 band of
        ' the checkboxes. The last strip is 117 wide to follow the wider final checkbox.
        CREATION.PANEL(CHR2, PNL_07_PNL1, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(PNL_07_CHK07.Location.X, 28, 87, 3), BorderStyle.None)
        CREATION.PANEL(CHR3, PNL_07_PNL1, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(PNL_07_CHK08.Location.X, 28, 87, 3), BorderStyle.None)
        CREATION.PANEL(CHR4, PNL_07_PNL1, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(PNL_07_CHK09.Location.X, 28, 87, 3), BorderStyle.None)
        CREATION.PANEL(CHR5, PNL_07_PNL1, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(PNL_07_CHK10.Location.X, 28, 87, 3), BorderStyle.None)
        CREATION.PANEL(CHR6, PNL_07_PNL1, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(PNL_07_CHK11.Location.X, 28, 87, 3), BorderStyle.None)
        CREATION.PANEL(CHR7, PNL_07_PNL1, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(PNL_07_CHK12.Location.X, 28, 117, 3), BorderStyle.None)

        '-- Set des images

        CHR1.BackgroundImage = My.Resources.CHR1
        ' Each CHRn strip shows the image resource of the same number, and the colour bars below
        ' reuse the same resources.
        CHR2.BackgroundImage = My.Resources.CHR2
        CHR3.BackgroundImage = My.Resources.CHR3
        CHR4.BackgroundImage = My.Resources.CHR4
        CHR5.BackgroundImage = My.Resources.CHR5
        CHR6.BackgroundImage = My.Resources.CHR6
        CHR7.BackgroundImage = My.Resources.CHR7

        '-- Set to front

        CHR1.BringToFront()
        ' The strips overlap the bottoms of the checkboxes, so they are raised in z-order to stay
        ' visible over them.
        CHR2.BringToFront()
        CHR3.BringToFront()
        CHR4.BringToFront()
        CHR5.BringToFront()
        CHR6.BringToFront()
        CHR7.BringToFront()

        '-- Les couleurs

        CREATION.PICTUREBOX(PNL_07_PB1, PNL_07_PNL1, New CRD(22, 69, 38, 10), Color.Transparent, My.Resources.CHR1, BorderStyle.None)
        ' The seven bars at y 69 sit end to end with 1 px gaps, for example 22 + 38 = 60 with the
        ' next bar at 61, and 61 + 457 = 518 with the next at 519, ending at 746. Tile layout
        ' repeats the small image across each bar's width.
        PNL_07_PB1.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(PNL_07_PB2, PNL_07_PNL1, New CRD(61, 69, 457, 10), Color.Transparent, My.Resources.CHR2, BorderStyle.None)
        PNL_07_PB2.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(PNL_07_PB3, PNL_07_PNL1, New CRD(519, 69, 44, 10), Color.Transparent, My.Resources.CHR3, BorderStyle.None)
        PNL_07_PB3.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(PNL_07_PB4, PNL_07_PNL1, New CRD(564, 69, 66, 10), Color.Transparent, My.Resources.CHR4, BorderStyle.None)
        PNL_07_PB4.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(PNL_07_PB5, PNL_07_PNL1, New CRD(631, 69, 22, 10), Color.Transparent, My.Resources.CHR5, BorderStyle.None)
        PNL_07_PB5.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(PNL_07_PB6, PNL_07_PNL1, New CRD(654, 69, 43, 10), Color.Transparent, My.Resources.CHR6, BorderStyle.None)
        PNL_07_PB6.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(PNL_07_PB7, PNL_07_PNL1, New CRD(698, 69, 48, 10), Color.Transparent, My.Resources.CHR7, BorderStyle.None)
        PNL_07_PB7.BackgroundImageLayout = ImageLayout.Tile

        ' All seven bars start hidden.
        PNL_07_PB1.Visible = False
        PNL_07_PB2.Visible = False
        PNL_07_PB3.Visible = False
        PNL_07_PB4.Visible = False
        PNL_07_PB5.Visible = False
        PNL_07_PB6.Visible = False
        PNL_07_PB7.Visible = False

        ' '-- Déclaration des date repères

        CREATION.LABEL(PNL_07_DATE_LB_18, PNL_07_PNL1, "476", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(46, 42, 30, 15), 9.75)
        ' The date marks sit at y 42, inside the band GRAPH02 covers from y 36 to 88. GRAPH02
        ' starts at x −1 and is 776 wide, the same width as PNL1.
        CREATION.LABEL(PNL_07_DATE_LB_19, PNL_07_PNL1, "1500", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(499, 42, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_19a, PNL_07_PNL1, "1600", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(544, 42, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_20a, PNL_07_PNL1, "1800", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(634, 42, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_20, PNL_07_PNL1, "1900", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(679, 42, 40, 15), 9.75)
        CREATION.PICTUREBOX(GRAPH02, PNL_07_PNL1, New CRD(-1, 36, 776, 52), Color.Transparent, My.Resources.CHR0A, BorderStyle.None)

        CREATION.LABEL(PNL_07_DATE_LB_17, PNL_07_PNL2, "Année de création :", PAGINATION.CHECKBOX_CENTER_LEFT, New CRD(20, 6, 120, 23), 10)
        ' Ye comes from the GMT clock, so in the hours around the new year it can differ from the
        ' local year. All three year pickers get 1870 and Ye.
        CREATION.NUMUPDOWN(PNL_07_NUM1, PNL_07_PNL2, New CRD(140, 7, 50, 21), 1870, Ye)
        CREATION.LABEL(PNL_07_LB_courant, PNL_07_PNL2, "Courant musical :", PAGINATION.CHECKBOX_CENTER_LEFT, New CRD(200, 6, 110, 23), 10)
        CREATION.TEXTBOX(PNL_07_TBX03, PNL_07_PNL2, New CRD(315, 6, 235, 23), False, 30)
        CREATION.LABEL(PNL_07_LB_entre, PNL_07_PNL2, "entre", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(560, 6, 40, 23), 10)
        CREATION.NUMUPDOWN(PNL_07_NUM2, PNL_07_PNL2, New CRD(600, 7, 50, 21), 1870, Ye)
        CREATION.LABEL(PNL_07_LB_et, PNL_07_PNL2, "et", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(660, 6, 20, 23), 10)
        CREATION.NUMUPDOWN(PNL_07_NUM3, PNL_07_PNL2, New CRD(680, 7, 50, 21), 1870, Ye)

        ' Timeline marks move about 4.8 px per year: 1900 is at 160, 2000 at 639 and 2010 at 687,
        ' so 1945 sits at 160 + 45 × 4.8 ≈ 377. The 1870 label at x 17 is 40 wide and centred near
        ' x 37.
        CREATION.LABEL(PNL_07_DATE_LB_1870, PNL_07_PNL2, "1870", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(17, 48, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_1900, PNL_07_PNL2, "1900", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(160, 48, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_1945, PNL_07_PNL2, "1945", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(377, 48, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_1980, PNL_07_PNL2, "1980", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(543, 48, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_2000, PNL_07_PNL2, "2000", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(639, 48, 40, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_2010, PNL_07_PNL2, "2010", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(687, 48, 40, 15), 9.75)

        CREATION.LABEL(PNL_07_DATE_LB_GM1, PNL_07_PNL2, "1e G.M.", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(234, 63, 50, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_CRISE, PNL_07_PNL2, "Crise" & vbCrLf & "de 1929", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(292, 48, 50, 30), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_GM2, PNL_07_PNL2, "2e G.M.", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(345, 63, 50, 15), 9.75)
        CREATION.LABEL(PNL_07_DATE_LB_TR, PNL_07_PNL2, "Trente Glorieuses", PAGINATION.LABEL_DESCRIPTION_MENU, New CRD(402, 63, 120, 15), 9.75)

        CREATION.PANEL(PNL_07_DATE, PNL_07_PNL2, PAGINATION.CREATION_DESCRIPTION_PNL23, New CRD(33, 102, 7, 7), BorderStyle.None)
        ' The 7×7 marker at x 33 and the period bar at x 36 both start near the 1870 position. The
        ' bar begins with a width of 0, so nothing shows until its width changes.
        CREATION.PANEL(PNL_07_PERIODE, PNL_07_PNL2, PAGINATION.PANEL_DESCRIPTION_Timer, New CRD(36, 98, 0, 15), BorderStyle.FixedSingle)
        PNL_07_PERIODE.BackColor = Color.DarkSeaGreen
        ' GRAPH01 spans PNL2 from x −1 and y 50 to 113, covering the marker and bar rows at y
        ' 98–113.
        CREATION.PICTUREBOX(GRAPH01, PNL_07_PNL2, New CRD(-1, 50, 776, 63), Color.Transparent, My.Resources.CHR0B, BorderStyle.None)

        CREATION.LABEL(PNL_07_MAP_LB_01, PNL_07_PNL3, "Repérage géographique", PAGINATION.CHECKBOX_CENTER_LEFT, New CRD(6, 6, 150, 23))

        CREATION.RADIOBT(PNL_07_RDBT1, PNL_07_PNL3, New CRD(6, 46, 130, 40), "par ensembles" & vbCrLf & "continentaux")
        ' Only RDBT1 is set checked, which matches LST1 being the visible list.
        PNL_07_RDBT1.Checked = True

        CREATION.RADIOBT(PNL_07_RDBT2, PNL_07_PNL3, New CRD(6, 86, 130, 40), "par aires musicales" & vbCrLf & "d'influence")

        ' LST1 and LST2 share the same origin, 146, 36, and LST2 is 135 tall against LST1's 70.
        ' They overlap, so only one is left visible.
        CREATION.LISTBOX(PNL_07_LST1, PNL_07_PNL3, New CRD(146, 36, 280, 70), LISTING.continent)
        PNL_07_LST1.ScrollAlwaysVisible = False

        CREATION.LISTBOX(PNL_07_LST2, PNL_07_PNL3, New CRD(146, 36, 280, 135), LISTING.aire_d_influence)

        ' MultiSimple lets each click toggle one item without Ctrl or Shift, so several regions
        ' can be selected at once.
        PNL_07_LST1.SelectionMode = SelectionMode.MultiSimple
        PNL_07_LST2.SelectionMode = SelectionMode.MultiSimple
        PNL_07_LST2.Visible = False

        ' The three chronology sub-panels start hidden, so only the category checkboxes show in
        ' CHRONO at first.
        PNL_07_PNL1.Visible = False
        PNL_07_PNL2.Visible = False
        PNL_07_PNL3.Visible = False

        CREATION.PICTUREBOX(PNL_07_CARTE, PNL_07_PNL3, New CRD(432, 6, 336, 166), Color.White, Nothing, BorderStyle.FixedSingle)

        ' The bitmap is 2 px smaller on each axis than the picture box to leave room for the 1 px
        ' FixedSingle border on each side: 336×166 gives 334×164.
        Dim bmp As New Bitmap(PNL_07_CARTE.Width - 2, PNL_07_CARTE.Height - 2)
        Dim grp1 As Graphics = Graphics.FromImage(bmp)
        grp1.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        grp1.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' DrawImage with an explicit width and height scales MAP_000 to fill the bitmap, using the
        ' antialias and high-quality compositing settings above.
        grp1.DrawImage(My.Resources.MAP_000, 0, 0, bmp.Width, bmp.Height)
        ' Only the Graphics object is disposed. The bitmap stays alive because it becomes the
        ' picture box's background image.
        grp1.Dispose()
        PNL_07_CARTE.BackgroundImage = bmp

        ' These calls come after every control exists and after the initial Checked and Visible
        ' values are set, so each INTERACT routine gets a control already in its starting state.
        ' One routine is shared by the three category checkboxes, the seven period checkboxes and
        ' the two radio buttons.
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK03)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK04)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK05)

        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK06)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK07)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK08)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK09)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK10)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK11)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_CHK12)

        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_RDBT1)
        INTERACT._07_AFFICHAGE_CHECKED(PNL_07_RDBT2)

        ' Both text boxes that have a 0 / 250 counter go to the same counting routine.
        INTERACT._XX_DECOMPTE_CARACTERES(PNL_07_TBX01)
        INTERACT._XX_DECOMPTE_CARACTERES(PNL_07_TBX02)

        ' All three year pickers, each bounded by 1870 and Ye, go to one routine.
        INTERACT._07_AFFICHAGE_CHRONO2(PNL_07_NUM1)
        INTERACT._07_AFFICHAGE_CHRONO2(PNL_07_NUM2)
        INTERACT._07_AFFICHAGE_CHRONO2(PNL_07_NUM3)

        ' Both overlapping region lists go to the same map routine.
        INTERACT._07_AFFICHAGE_MAP(PNL_07_LST1)
        INTERACT._07_AFFICHAGE_MAP(PNL_07_LST2)


        Dim Couleur As Color

    End Sub

End Class
