' Builds the contents of the PNL_02 panel of Form1 in one routine, INIT_PNL02, using the CREATION
' helpers. Each control is placed from the CRD that the previous helper call returned. Entries of
' projet_musical, read from index 1, become group headings and one row label per entry, and the Y
' of each row label is kept in INF_YPOS. That array then positions several things: an 11-row grid
' of four square cells per row, three bordered bracket labels spanning row ranges, thin link
' lines, and a hidden title with two columns of six hidden info labels on the right. Each of the
' 44 cells is finally passed to INTERACT._02_INFO_COMPLEMENTAIRE, so the grid must exist before
' that step.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Panel 02 initialisation"
    '---------------------------------------------------------------------------------
    'OBJET   :   Initialisation du panel 02 (en version 1x8x8)
    'REMARQUE:   Créé le 16.03.2009
    '---------------------------------------------------------------------------------
    Private Sub INIT_PNL02() '<---------- v01.8
        ' Running position. Each CREATION.LABEL or CREATION.PANEL call whose result is assigned
        ' here becomes the base for the next control through its X, X2, Y or Y2, so moving or
        ' removing an assignment shifts everything placed after it.
        Dim layout As CRD
        Dim Hmin As Integer, Wmin As Integer
        Dim LBL_02_MAND As New Label, LBL_02_OPT As New Label, LBL_02_SI As New Label, _
            LBL_02_PNLA01 As New Label, LBL_02_PNLA02 As New Label, LBL_02_PNLA03 As New Label, LBL_02_PNLA04 As New Label
        Dim PNLA01 As New Panel, PNLA02 As New Panel, PNLA03 As New Panel, PNLA04 As New Panel, PNLB01 As New Panel, PNLB02 As New Panel
        ' Starts with one element (Nothing gives 0 for an Integer) and grows in the loop, so that
        ' INF_YPOS(k) holds the top Y of the row label for projet_musical(k + 1).
        Dim INF_YPOS() As Integer = New Integer() {Nothing}
        'Initialisations
        Wmin = 440
        ' Hmin is both the row label height and the side of each square grid cell. Wmin fixes the
        ' grid's left edge at Wmin + 6 = 446 and the bracket label width.
        Hmin = 38
        '----------- Saisie des libellés dans l'ordre d'affichage
        Dim TAB_LIBELLE(2) As String
        ' Last group heading written. It starts empty, so the first entry produces a heading
        ' unless its own group text is empty.
        Dim layout_MUSIC_VGROUP As String = ""
        '#17.DEB
        '----------- Libellés : Saisie des libellés
        TAB_LIBELLE(0) = "Au moins" & vbCrLf & "deux projets relevant de deux de ces catégories"
        TAB_LIBELLE(1) = "Au moins" & vbCrLf & "un projet relevant de l'une de ces catégories"
        '----------- Libellés catégories de projet : Epreuve / Catégorie de projet
        layout.Y2 = 20
        ' Starts at index 1, so projet_musical(0) is never shown. The grid below reads INF_YPOS(0)
        ' to INF_YPOS(10), which needs at least 12 entries (indexes 0 to 11), otherwise an
        ' IndexOutOfRangeException is raised.
        For i As Integer = 1 To projet_musical.Length - 1
            ' Each entry must contain "-" with at least one character before it. The group is the
            ' text ending two characters before the dash: "AB - CD" has IndexOf("-") = 3 and gives
            ' Substring(0, 2) = "AB". With no dash, IndexOf returns -1 and Substring throws.
            ' Entries of one group must be consecutive to share a single heading.
            If layout_MUSIC_VGROUP <> projet_musical(i).Substring(0, projet_musical(i).IndexOf("-") - 1) Then
                layout_MUSIC_VGROUP = projet_musical(i).Substring(0, projet_musical(i).IndexOf("-") - 1)
                '------- Première épreuve
                Dim LBL_02_EPREUVE As New Label
                ' Heading goes at X 6, 20 below the previous control's Y2, 314 wide. Its returned
                ' CRD becomes the base for the first row label under it.
                layout = CREATION.LABEL(LBL_02_EPREUVE, PNL_02, layout_MUSIC_VGROUP, PAGINATION.P4_TITLE, _
                                        New CRD(6, layout.Y2 + 20, 314, 30), 0)
                '-------
                LBL_02_EPREUVE.TextAlign = ContentAlignment.MiddleLeft
                LBL_02_EPREUVE.BackColor = Color.Transparent
                LBL_02_EPREUVE.BorderStyle = BorderStyle.None
            End If
            '------- Projets éligibles
            Dim LBL_02_MUSICAL_CATEGORY As New Label
            ' Text after the dash and the character following it: for "AB - CD" this is
            ' Substring(3 + 2, 7 - 3 - 2) = Substring(5, 2) = "CD".
            Dim layout_MUSIC_VGROUP_PROJECT As String = projet_musical(i).Substring(projet_musical(i).IndexOf("-") + 2, projet_musical(i).Length - projet_musical(i).IndexOf("-") - 2)
            ' Row label indented to X 50 and placed 2 below the previous control, Hmin high, so
            ' rows under the same heading stack with a 2-pixel gap.
            layout = CREATION.LABEL(LBL_02_MUSICAL_CATEGORY, PNL_02, layout_MUSIC_VGROUP_PROJECT, PAGINATION.P4_INFO_CENTRE, _
                                    New CRD(50, layout.Y2 + 2, 270, Hmin), 0)
            '-------
            LBL_02_MUSICAL_CATEGORY.Font = New Font(LBL_02_MUSICAL_CATEGORY.Font.FontFamily, LBL_02_MUSICAL_CATEGORY.Font.Size, FontStyle.Regular)
            LBL_02_MUSICAL_CATEGORY.TextAlign = ContentAlignment.MiddleLeft
            LBL_02_MUSICAL_CATEGORY.BackColor = Color.OldLace
            ' ReDim Preserve keeps the Y values already stored; slot i - 1 maps entry 1 to slot 0.
            ReDim Preserve INF_YPOS(i - 1)
            INF_YPOS(i - 1) = layout.Y
        Next
        ' Grid row 0 uses four Hmin-square cells at the Y of row label 0. The first cell is at X
        ' 446, and each following cell starts 2 past the returned X2 of the previous cell.
        layout = CREATION.PANEL(PNL_02_PNL01, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(0), Hmin, Hmin), BorderStyle.FixedSingle, False)
        ' Small 20 by 20 marker, 8 right of the cell's X and 29 (6 + 23) above the row's top.
        ' Markers are placed only over rows 0, 4 and 9.
        CREATION.PANEL(PNL_02_PNLB01, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(0) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        ' Column header text at Y 0 above the cell. Its return value is dropped, so layout still
        ' refers to the cell, and the next cell chains from the cell rather than from the header
        ' or marker.
        CREATION.LABEL(LBL_02_PNLA01, PNL_02, "6e", PAGINATION.P4_FIELD, New CRD(layout.X, 0, Hmin, Hmin), 0)
        layout = CREATION.PANEL(PNL_02_PNL02, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(0), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB02, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(0) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        CREATION.LABEL(LBL_02_PNLA02, PNL_02, "5e", PAGINATION.P4_FIELD, New CRD(layout.X, 0, Hmin, Hmin), 0)
        layout = CREATION.PANEL(PNL_02_PNL03, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(0), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB03, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(0) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        CREATION.LABEL(LBL_02_PNLA03, PNL_02, "4e", PAGINATION.P4_FIELD, New CRD(layout.X, 0, Hmin, Hmin), 0)
        layout = CREATION.PANEL(PNL_02_PNL04, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(0), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB04, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(0) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        CREATION.LABEL(LBL_02_PNLA04, PNL_02, "3e", PAGINATION.P4_FIELD, New CRD(layout.X, 0, Hmin, Hmin), 0)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL05, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(1), Hmin, Hmin), BorderStyle.FixedSingle, False)
        ' As in row 0, every further cell in a row starts 2 past the previous cell's X2, and each
        ' row restarts at Wmin + 6. Rows 1 to 3, 5 to 8 and 10 carry neither markers nor headers.
        layout = CREATION.PANEL(PNL_02_PNL06, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(1), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL07, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(1), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL08, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(1), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL09, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(2), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL10, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(2), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL11, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(2), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL12, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(2), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL13, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(3), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL14, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(3), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL15, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(3), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL16, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(3), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL17, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(4), Hmin, Hmin), BorderStyle.FixedSingle, False)
        ' Row 4 repeats the row 0 marker pattern, one marker above each of its four cells.
        CREATION.PANEL(PNL_02_PNLB05, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(4) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL18, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(4), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB06, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(4) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL19, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(4), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB07, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(4) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL20, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(4), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB08, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(4) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL21, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(5), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL22, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(5), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL23, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(5), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL24, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(5), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL25, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(6), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL26, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(6), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL27, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(6), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL28, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(6), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL29, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(7), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL30, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(7), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL31, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(7), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL32, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(7), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL33, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(8), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL34, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(8), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL35, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(8), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL36, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(8), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL37, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(9), Hmin, Hmin), BorderStyle.FixedSingle, False)
        ' Row 9 is the third and last row with markers, PNLB09 to PNLB12.
        CREATION.PANEL(PNL_02_PNLB09, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(9) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL38, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(9), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB10, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(9) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL39, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(9), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB11, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(9) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL40, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(9), Hmin, Hmin), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNL_02_PNLB12, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X + 8, INF_YPOS(9) - 6 - 23, 20, 20), BorderStyle.FixedSingle, False)
        '-------
        layout = CREATION.PANEL(PNL_02_PNL41, PNL_02, PAGINATION.P4_ITEM, New CRD(Wmin + 6, INF_YPOS(10), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL42, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(10), Hmin, Hmin), BorderStyle.FixedSingle, False)
        layout = CREATION.PANEL(PNL_02_PNL43, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(10), Hmin, Hmin), BorderStyle.FixedSingle, False)
        ' PNL_02_PNL44 is the last control whose CRD is kept in layout before the info title
        ' below, so the title's X is taken from this cell's X2.
        layout = CREATION.PANEL(PNL_02_PNL44, PNL_02, PAGINATION.P4_ITEM, New CRD(layout.X2 + 2, INF_YPOS(10), Hmin, Hmin), BorderStyle.FixedSingle, False)
        '-------
        CREATION.LABEL(LBL_02_MAND, PNL_02, TAB_LIBELLE(0), PAGINATION.P4_COMPLEMENT, New CRD(326, INF_YPOS(0), Wmin - 320 - 6, INF_YPOS(3) - INF_YPOS(0) + Hmin), 0)
        LBL_02_MAND.BorderStyle = BorderStyle.FixedSingle

        '-------
        CREATION.LABEL(LBL_02_OPT, PNL_02, TAB_LIBELLE(1), PAGINATION.P4_COMPLEMENT, New CRD(326, INF_YPOS(4), Wmin - 320 - 6, INF_YPOS(8) - INF_YPOS(4) + Hmin), 0)
        LBL_02_OPT.BorderStyle = BorderStyle.FixedSingle
        '-------
        CREATION.LABEL(LBL_02_SI, PNL_02, TAB_LIBELLE(1), PAGINATION.P4_COMPLEMENT, New CRD(326, INF_YPOS(9), Wmin - 320 - 6, INF_YPOS(10) - INF_YPOS(9) + Hmin), 0)
        LBL_02_SI.BorderStyle = BorderStyle.FixedSingle
        '----------- Ajoute une ligne pour relier les libellés de droite à gauche
        '------- Première ligne : Libellés A1 à A4
        CREATION.PANEL(PNLA01, PNL_02, PAGINATION.LINK, New CRD(CInt(LBL_02_MAND.Location.X + LBL_02_MAND.Width / 2), INF_YPOS(0) - 20, 1, 20), BorderStyle.FixedSingle, False)
        ' Horizontal segment 200 wide and 1 high, starting at the top of the vertical one, so
        ' PNLA01 has to be placed first.
        CREATION.PANEL(PNLA02, PNL_02, PAGINATION.LINK, New CRD(PNLA01.Location.X, PNLA01.Location.Y, 200, 1), BorderStyle.FixedSingle, False)
        '------- Deuxième ligne : Libellés B1 à B6
        CREATION.PANEL(PNLA03, PNL_02, PAGINATION.LINK, New CRD(CInt(LBL_02_OPT.Location.X + LBL_02_OPT.Width / 2), INF_YPOS(4) - 20, 1, 20), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNLA04, PNL_02, PAGINATION.LINK, New CRD(PNLA03.Location.X, PNLA03.Location.Y, 200, 1), BorderStyle.FixedSingle, False)
        '------- Troisième ligne : Libellé C1
        CREATION.PANEL(PNLB01, PNL_02, PAGINATION.LINK, New CRD(CInt(LBL_02_SI.Location.X + LBL_02_SI.Width / 2), INF_YPOS(9) - 20, 1, 20), BorderStyle.FixedSingle, False)
        CREATION.PANEL(PNLB02, PNL_02, PAGINATION.LINK, New CRD(PNLB01.Location.X, PNLB01.Location.Y, 200, 1), BorderStyle.FixedSingle, False)

        '-------
        layout = CREATION.LABEL(PNL_02_INFNIV, PNL_02, "", PAGINATION.TITLE, New CRD(layout.X2 + 20, 6, 389, 28), 0)
        ' INFA1 to INFA6 stack downward in a 74-wide column, each one 6 below the previous one's
        ' Y2.
        layout = CREATION.LABEL(PNL_02_INFA1, PNL_02, "", PAGINATION.P4_INFO, New CRD(layout.X, layout.Y2 + 6, 74, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFA2, PNL_02, "", PAGINATION.P4_INFO, New CRD(layout.X, layout.Y2 + 6, 74, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFA3, PNL_02, "", PAGINATION.P4_INFO, New CRD(layout.X, layout.Y2 + 6, 74, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFA4, PNL_02, "", PAGINATION.P4_INFO, New CRD(layout.X, layout.Y2 + 6, 74, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFA5, PNL_02, "", PAGINATION.P4_INFO, New CRD(layout.X, layout.Y2 + 6, 74, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFA6, PNL_02, "", PAGINATION.P4_INFO, New CRD(layout.X, layout.Y2 + 6, 74, 91), 0)

        ' Shifts right of the A column by 6 and resets Y2 to 6 above INFA1, so INFB1 gets the same
        ' top as INFA1 and each B label sits beside its A label. When X2 is X plus width, 74 + 6 +
        ' 309 = 389, the title's width.
        layout.X = layout.X2 + 6
        layout.Y2 = PNL_02_INFA1.Location.Y - 6
        layout = CREATION.LABEL(PNL_02_INFB1, PNL_02, "", PAGINATION.P4_TITLE, New CRD(layout.X, layout.Y2 + 6, 309, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFB2, PNL_02, "", PAGINATION.P4_TITLE, New CRD(layout.X, layout.Y2 + 6, 309, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFB3, PNL_02, "", PAGINATION.P4_TITLE, New CRD(layout.X, layout.Y2 + 6, 309, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFB4, PNL_02, "", PAGINATION.P4_TITLE, New CRD(layout.X, layout.Y2 + 6, 309, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFB5, PNL_02, "", PAGINATION.P4_TITLE, New CRD(layout.X, layout.Y2 + 6, 309, 91), 0)
        layout = CREATION.LABEL(PNL_02_INFB6, PNL_02, "", PAGINATION.P4_TITLE, New CRD(layout.X, layout.Y2 + 6, 309, 91), 0)

        ' The title and all twelve info labels start hidden; nothing in this routine shows them
        ' again.
        PNL_02_INFA1.Visible = False
        PNL_02_INFA2.Visible = False
        PNL_02_INFA3.Visible = False
        PNL_02_INFA4.Visible = False
        PNL_02_INFA5.Visible = False
        PNL_02_INFA6.Visible = False
        PNL_02_INFB1.Visible = False
        PNL_02_INFB2.Visible = False
        PNL_02_INFB3.Visible = False
        PNL_02_INFB4.Visible = False
        PNL_02_INFB5.Visible = False
        PNL_02_INFB6.Visible = False
        PNL_02_INFNIV.Visible = False
        '----------- Info-bulle pour le panneau
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL01)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL02)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL03)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL04)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL05)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL06)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL07)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL08)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL09)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL10)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL11)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL12)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL13)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL14)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL15)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL16)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL17)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL18)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL19)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL20)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL21)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL22)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL23)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL24)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL25)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL26)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL27)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL28)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL29)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL30)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL31)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL32)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL33)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL34)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL35)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL36)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL37)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL38)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL39)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL40)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL41)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL42)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL43)
        INTERACT._02_INFO_COMPLEMENTAIRE(PNL_02_PNL44)
    End Sub

#End Region

End Class
