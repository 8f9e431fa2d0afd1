' Shows one record of Form1.DATA_SEQUENCE as a single tall page of headed sections. Form3_Load
' builds every control once through the CREATION helpers, with all titles and value labels created
' at the same spot. FORM3_MISE_A_JOUR, given a sequence index, then fills and places those
' controls. It walks the sections from top to bottom with a running Y, and FORMAT_STRING sizes
' each label to its measured text height, places it at Y and returns the new bottom edge. Many
' record columns are indexes into Form1 lookup lists. The panels GRP_1, GRP_2 and GRP_3 enter the
' flow only when their flags are set.
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

#Region "DECLARATION DES CONTROLES"

    '***** DECLARATION DES CONTROLES ********************************************************************************
    Public CREATION As CREATION
    '----------------------------------------------------------
    Public T_00 As New Label                        '---' QUESTION TRANSVERSALE
    ''' <summary>
    ''' Section titles whose text comes from TXT(1) to TXT(14) in Form3_Load; each update re-places
    ''' them centred with FORMAT_STRING, 10 pixels below the previous content.
    ''' </summary>
    Public T_01, T_02, T_03, T_04, T_05, T_06, T_07, T_08, T_09, T_10, T_11, T_12, T_13, T_14 As New Label
    '-------------------------------------------------
    Public L_01, L_02, L_03, L_04, L_05, L_06, L_07, L_08, L_09, L_10, L_11, L_12, L_13, L_14, L_15, L_16, L_17, L_18, L_19, L_20, L_21, L_22, L_23, L_24 As New Label
    '----------------------------------------------------------------------------------
    Public GRP_1, GRP_2, GRP_3 As New Panel
    '---------------------------------------
    Public GRP_1_01, GRP_1_02, GRP_1_03, GRP_1_04, GRP_1_05, GRP_1_06, GRP_1_07 As New PictureBox
    ''' <summary>
    ''' Captions under the seven period bars of GRP_1; the update turns a caption black when its
    ''' period flag is set and gray otherwise.
    ''' </summary>
    Public GRP_1_01T, GRP_1_02T, GRP_1_03T, GRP_1_04T, GRP_1_05T, GRP_1_06T, GRP_1_07T As New Label
    ''' <summary>
    ''' GRP_2_01 is the creation-year marker and GRP_2_02 the span bar, both positioned on the 1870
    ''' to 2010 axis of GRP_2 by the update.
    ''' </summary>
    Public GRP_2_01, GRP_2_02 As New Panel
    ''' <summary>
    ''' Caption lines under the GRP_2 axis: the first gets the creation year, the second the musical
    ''' current with its years when a span is given.
    ''' </summary>
    Public GRP_2_01T, GRP_2_02T As New Label
    ''' <summary>
    ''' Receives a bitmap composed of map layers on each update, or Nothing when the first territory
    ''' code is empty.
    ''' </summary>
    Public GRP_3_CARTE As New PictureBox
    ''' <summary>
    ''' Lists the selected continents or areas beside GRP_3_CARTE; its measured height decides
    ''' whether GRP_3 grows past the map.
    ''' </summary>
    Public GRP_3_LB As New Label

#End Region

    ''' <summary>
    ''' Creates every control once and gives them their widths and fixed contents; vertical
    ''' placement of titles, value labels and panels is left to FORM3_MISE_A_JOUR.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The form takes the same height as Form1 before any width-based sizes are computed below.
        Me.Height = Form1.Height
        Me.Icon = My.Resources.icone
        Me.ShowIcon = True

        Dim LARGE As Integer
        Dim HAUT As Integer
        ' TXT(21) gives 22 slots, 0 to 21: slots 0 to 14 are the section titles, slots 15 to 21
        ' the GRP_1 period captions.
        Dim TXT(21) As String

        ' With a form 800 wide, LARGE is 770, so titles span x 0 to 770.
        LARGE = Me.Width - 30           'LARGEUR DES TITRES ET TEXTES
        ' HAUT is LARGE less the 24-pixel indent of value labels: with LARGE 770, HAUT is 746 and
        ' a value label spans 24 to 770, ending on the same right edge as the titles.
        HAUT = LARGE - 24               'LARGEUR DES LEGENDES ET VALEURS

        TXT(00) = "QUESTION TRANSVERSALE"
        ' Chr(13) & Chr(10) splits this title over two lines; FORMAT_STRING measures both lines
        ' when it sizes T_01.
        TXT(01) = "PERCEVOIR ET CONSTRUIRE UNE CULTURE" & Chr(13) & Chr(10) & "1.1 Ecouter, explorer et caractériser le sonore et le musical"
        TXT(02) = "PERCEVOIR ET CONSTRUIRE UNE CULTURE" & Chr(13) & Chr(10) & "1.2 Ecouter et étudier les oeuvres pour construire une culture"
        TXT(03) = "PRODUIRE DE LA MUSIQUE" & Chr(13) & Chr(10) & "2.1 Interpréter et créer la musique"
        TXT(04) = "DOMAINE DE LA VOIX ET DU GESTE"
        TXT(05) = "DOMAINE DES STYLES"
        TXT(06) = "AUTRE(s) DOMAINE(s)"
        TXT(07) = "OEUVRE DE REFERENCE"
        TXT(08) = "PROJET MUSICAL"
        TXT(09) = "CADRES GEOGRAPHIQUES, CULTURELS ET HISTORIQUES"
        TXT(10) = "COMPETENCES ASSOCIEES"
        TXT(11) = "OEUVRE COMPLEMENTAIRE"
        TXT(12) = "HISTOIRE DES ARTS"
        TXT(13) = "SOCLE COMMUN"
        TXT(14) = "B.2i."
        ' TXT(15) to TXT(21) become the GRP_1 captions from left to right, matching bars GRP_1_01
        ' to GRP_1_07.
        TXT(15) = "Antiquité (ou référence)"
        TXT(16) = "Moyen-Âge"
        TXT(17) = "Renaissance"
        TXT(18) = "Baroque"
        TXT(19) = "Classique"
        TXT(20) = "Romantique"
        TXT(21) = "XXe et XXIe siècles"
        '***** DECLARATION DES CONTROLES **********************************************************************************
        '------------------------------------------------------------------------------------------------------------------

        CREATION.LABEL(T_00, Me, TXT(00), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(T_01, Me, TXT(01), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        ' Every title is created at the same position; only FORMAT_STRING in FORM3_MISE_A_JOUR
        ' moves it down the page, so the titles overlap until that method runs.
        CREATION.LABEL(T_02, Me, TXT(02), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        CREATION.LABEL(T_03, Me, TXT(03), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(T_04, Me, TXT(04), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        CREATION.LABEL(T_05, Me, TXT(05), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        CREATION.LABEL(T_06, Me, TXT(06), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(T_07, Me, TXT(07), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(T_08, Me, TXT(08), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        CREATION.LABEL(T_09, Me, TXT(09), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(T_10, Me, TXT(10), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(T_11, Me, TXT(11), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(T_12, Me, TXT(12), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        CREATION.LABEL(T_13, Me, TXT(13), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        CREATION.LABEL(T_14, Me, TXT(14), PAGINATION.TITRE_LIGNE, New CRD(0, 6, LARGE, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        '***** DECLARATION DES CONTROLES **********************************************************************************
        '------------------------------------------------------------------------------------------------------------------
        CREATION.LABEL(L_01, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0) : L_01.Font = New Font(L_01.Font.FontFamily, 12, FontStyle.Bold)
        ' Value labels start empty, indented by 24 and HAUT wide; L_01 alone uses a 12-point bold
        ' font, set just after its creation.
        CREATION.LABEL(L_02, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_03, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_04, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_05, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_06, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_07, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_08, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_09, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_10, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_11, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_12, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_13, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_14, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        CREATION.LABEL(L_15, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_16, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_17, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_18, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_19, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_20, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_21, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_22, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_23, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        CREATION.LABEL(L_24, Me, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 6, HAUT, 0), 0)
        '----------------------------------------------------------------------------------------------------------------------------- 
        'GRP_1
        '-----
        CREATION.PANEL(GRP_1, Me, PAGINATION.PANNEAU_TEXTE_LIGT, New CRD(0, 6, LARGE, 100), BorderStyle.None, False)
        'GRP_2
        '-----
        CREATION.PANEL(GRP_2, Me, PAGINATION.PANNEAU_TEXTE_LIGT, New CRD(0, 6, LARGE, 130), BorderStyle.None, False)
        'GRP_3
        '-----
        CREATION.PANEL(GRP_3, Me, PAGINATION.PANNEAU_TEXTE_LIGT, New CRD(24, 6, HAUT, 250), BorderStyle.None, False)

        '=============================================================================

        CREATION.LABEL(New Label, GRP_1, "Musique savante occidentale", PAGINATION.VALEUR_LIGNE, New CRD(24, 0, 300, 21), 0)
        '--------------------------
        CREATION.LABEL(GRP_1_01T, GRP_1, TXT(15), PAGINATION.VALEUR_LIGNE, New CRD(24, 21, 146, 21), 0)
        ' The CRD values read as x, y, width and height here: each caption starts where the
        ' previous one ends, 24 + 146 = 170, then 170 + 90 = 260.
        CREATION.LABEL(GRP_1_02T, GRP_1, TXT(16), PAGINATION.VALEUR_LIGNE, New CRD(170, 21, 90, 21), 0)
        CREATION.LABEL(GRP_1_03T, GRP_1, TXT(17), PAGINATION.VALEUR_LIGNE, New CRD(260, 21, 90, 21), 0)
        CREATION.LABEL(GRP_1_04T, GRP_1, TXT(18), PAGINATION.VALEUR_LIGNE, New CRD(350, 21, 90, 21), 0)
        CREATION.LABEL(GRP_1_05T, GRP_1, TXT(19), PAGINATION.VALEUR_LIGNE, New CRD(440, 21, 90, 21), 0)
        CREATION.LABEL(GRP_1_06T, GRP_1, TXT(20), PAGINATION.VALEUR_LIGNE, New CRD(530, 21, 90, 21), 0)
        ' The last caption is 160 wide instead of 90, so the row ends at 620 + 160 = 780.
        CREATION.LABEL(GRP_1_07T, GRP_1, TXT(21), PAGINATION.VALEUR_LIGNE, New CRD(620, 21, 160, 21), 0)
        '--------------------------
        CREATION.PICTUREBOX(GRP_1_01, GRP_1, New CRD(22, 69, 38, 10), Color.Transparent, My.Resources.CHR1, BorderStyle.None)
        ' Tile repeats the control's BackgroundImage across the bar's width instead of stretching
        ' it, so bars of any width share the same pattern.
        GRP_1_01.BackgroundImageLayout = ImageLayout.Tile
        ' The bars at y 69 follow each other with one-pixel gaps: 22 + 38 = 60 and the next starts
        ' at 61, then 61 + 457 = 518 and the next starts at 519.
        CREATION.PICTUREBOX(GRP_1_02, GRP_1, New CRD(61, 69, 457, 10), Color.Transparent, My.Resources.CHR2, BorderStyle.None)
        GRP_1_02.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(GRP_1_03, GRP_1, New CRD(519, 69, 44, 10), Color.Transparent, My.Resources.CHR3, BorderStyle.None)
        GRP_1_03.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(GRP_1_04, GRP_1, New CRD(564, 69, 66, 10), Color.Transparent, My.Resources.CHR4, BorderStyle.None)
        GRP_1_04.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(GRP_1_05, GRP_1, New CRD(631, 69, 22, 10), Color.Transparent, My.Resources.CHR5, BorderStyle.None)
        GRP_1_05.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(GRP_1_06, GRP_1, New CRD(654, 69, 43, 10), Color.Transparent, My.Resources.CHR6, BorderStyle.None)
        GRP_1_06.BackgroundImageLayout = ImageLayout.Tile
        CREATION.PICTUREBOX(GRP_1_07, GRP_1, New CRD(698, 69, 48, 10), Color.Transparent, My.Resources.CHR7, BorderStyle.None)
        GRP_1_07.BackgroundImageLayout = ImageLayout.Tile
        '--------------------------
        GRP_1_01.Visible = False
        ' All seven bars start hidden; the update shows each one only when its period flag in
        ' columns 27 to 33 is True.
        GRP_1_02.Visible = False
        GRP_1_03.Visible = False
        GRP_1_04.Visible = False
        GRP_1_05.Visible = False
        GRP_1_06.Visible = False
        GRP_1_07.Visible = False

        '=============================================================================

        CREATION.LABEL(New Label, GRP_1, "476", PAGINATION.LEGENDE_SMALL, New CRD(46, 42, 30, 15), 9.75)
        '--------------------------
        CREATION.LABEL(New Label, GRP_1, "1500", PAGINATION.LEGENDE_SMALL, New CRD(499, 42, 40, 15), 9.75)
        ' Year legends sit at y 42, just above the bars at y 69.
        CREATION.LABEL(New Label, GRP_1, "1600", PAGINATION.LEGENDE_SMALL, New CRD(544, 42, 40, 15), 9.75)
        CREATION.LABEL(New Label, GRP_1, "1800", PAGINATION.LEGENDE_SMALL, New CRD(634, 42, 40, 15), 9.75)
        CREATION.LABEL(New Label, GRP_1, "1900", PAGINATION.LEGENDE_SMALL, New CRD(679, 42, 40, 15), 9.75)
        '--------------------------
        CREATION.PICTUREBOX(New PictureBox, GRP_1, New CRD(-1, 36, 776, 52), Color.Transparent, My.Resources.CHR0A, BorderStyle.None)
        '________________________________________________________________________________________________________________________________________________

        CREATION.LABEL(New Label, GRP_2, "Musiques Jazz, Rock, Rap, slam, etc.", PAGINATION.VALEUR_LIGNE, New CRD(24, 0, 300, 21), 0)
        '--------------------------
        CREATION.PANEL(GRP_2_01, GRP_2, PAGINATION.MARQUE_CERCLE, New CRD(33, 82, 7, 7), BorderStyle.None, False)
        ' The span bar starts with width 0, so it draws nothing until the update gives it a start
        ' and an end year.
        CREATION.PANEL(GRP_2_02, GRP_2, PAGINATION.PANNEAU_TEXTE_LIGT, New CRD(36, 78, 0, 15), BorderStyle.FixedSingle, False) : GRP_2_02.BackColor = Color.DarkSeaGreen
        ' Two caption labels side by side under the axis, at x 24 and x 324, each 300 wide.
        CREATION.LABEL(GRP_2_01T, GRP_2, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 100, 300, 24), 0)
        CREATION.LABEL(GRP_2_02T, GRP_2, "", PAGINATION.VALEUR_LIGNE, New CRD(324, 100, 300, 24), 0)
        '--------------------------
        CREATION.LABEL(New Label, GRP_2, "1870", PAGINATION.LEGENDE_SMALL, New CRD(17, 28, 40, 15), 9.75)
        ' Axis legends: 1870 sits at x 17 and 2010 at x 687, so 140 years span 670 pixels, the
        ' same scale as PIXEL_PAR_AN in the update.
        CREATION.LABEL(New Label, GRP_2, "1900", PAGINATION.LEGENDE_SMALL, New CRD(160, 28, 40, 15), 9.75)
        CREATION.LABEL(New Label, GRP_2, "1945", PAGINATION.LEGENDE_SMALL, New CRD(377, 28, 40, 15), 9.75)
        CREATION.LABEL(New Label, GRP_2, "1980", PAGINATION.LEGENDE_SMALL, New CRD(543, 28, 40, 15), 9.75)
        CREATION.LABEL(New Label, GRP_2, "2000", PAGINATION.LEGENDE_SMALL, New CRD(639, 28, 40, 15), 9.75)
        CREATION.LABEL(New Label, GRP_2, "2010", PAGINATION.LEGENDE_SMALL, New CRD(687, 28, 40, 15), 9.75)
    
        ' Event captions set between the year legends; the crisis caption has two lines and so is
        ' 30 high instead of 15.
        CREATION.LABEL(New Label, GRP_2, "1e G.M.", PAGINATION.LEGENDE_SMALL, New CRD(234, 43, 50, 15), 9.75)
        CREATION.LABEL(New Label, GRP_2, "Crise" & Chr(13) & Chr(10) & "de 1929", PAGINATION.LEGENDE_SMALL, New CRD(292, 28, 50, 30), 9.75)
        CREATION.LABEL(New Label, GRP_2, "2e G.M.", PAGINATION.LEGENDE_SMALL, New CRD(345, 43, 50, 15), 9.75)
        CREATION.LABEL(New Label, GRP_2, "Trente Glorieuses", PAGINATION.LEGENDE_SMALL, New CRD(402, 43, 120, 15), 9.75)
        '--------------------------
        CREATION.PICTUREBOX(New PictureBox, GRP_2, New CRD(-1, 30, 776, 63), Color.Transparent, My.Resources.CHR0B, BorderStyle.None)
        '________________________________________________________________________________________________________________________________________________

        CREATION.LABEL(New Label, GRP_3, "Musique du monde", PAGINATION.VALEUR_LIGNE, New CRD(0, 0, 300, 21), 0)
        '--------------------------
        CREATION.LABEL(GRP_3_LB, GRP_3, "", PAGINATION.VALEUR_LIGNE, New CRD(24, 21, GRP_3.Width - 360, 166), 0)
        '--------------------------
        CREATION.PICTUREBOX(GRP_3_CARTE, GRP_3, New CRD(GRP_3.Width - 336, 21, 336, 166), Color.White, Nothing, BorderStyle.FixedSingle)


    End Sub

    '$$$$ ******************************************************************************************************************************
    '$$$$ MISE A JOUR DES CONTROL **********************************************************************************************
    Public Sub FORM3_MISE_A_JOUR(ByVal ID_SEQUENCE As Integer)

        ' Running top edge for the page; each FORMAT_STRING call returns the bottom of the label
        ' it placed, and that becomes the next Y.
        Dim Y As Integer = 0
        Dim TXT As String = ""

        ' Clears every value label so a column left empty in this record shows no text from the
        ' previously displayed record.
        L_01.Text = "" : L_02.Text = "" : L_03.Text = "" : L_04.Text = "" : L_05.Text = "" : L_06.Text = ""
        L_07.Text = "" : L_08.Text = "" : L_09.Text = "" : L_10.Text = "" : L_11.Text = "" : L_12.Text = ""
        L_13.Text = "" : L_14.Text = "" : L_15.Text = "" : L_16.Text = "" : L_17.Text = "" : L_18.Text = ""
        L_19.Text = "" : L_20.Text = "" : L_21.Text = "" : L_22.Text = "" : L_23.Text = "" : L_24.Text = ""
        '-------------
        GRP_1.Visible = False
        GRP_2.Visible = False
        GRP_3.Visible = False

        ' Every title follows this pattern: a 10-pixel gap above, then centred text, with its
        ' height recomputed from its current width.
        Y = FORMAT_STRING(T_00, T_00.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---' QUESTION TRANSVERSALE
        ' Column 0 is free text compared with ""; columns compared with > 0 hold list indexes
        ' where 0 means that nothing was chosen.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 0) <> "" Then Y = FORMAT_STRING(L_01, Form1.DATA_SEQUENCE(ID_SEQUENCE, 0).ToString, Y)
        ' Column 1 indexes Form1.question_transversale; the caption and the entry share L_02 as
        ' two lines, and L_02 is skipped when no index is set.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 1) > 0 Then TXT = "Champ d'action de la question transversale :" & Chr(13) & Chr(10) & Form1.question_transversale(Form1.DATA_SEQUENCE(ID_SEQUENCE, 1)) : Y = FORMAT_STRING(L_02, TXT, Y)
        Y = FORMAT_STRING(T_01, T_01.Text, Y + 10, ContentAlignment.MiddleCenter)                          '1.1 Ecoute, exploration et caractérisation du sonore et du musical
        ' Columns 2 and 3 are two optional indexes into Form1.percevoir, each wrapped in the same
        ' sentence and given its own label.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 2) > 0 Then Y = FORMAT_STRING(L_03, "L'élève apprend " & Form1.percevoir(Form1.DATA_SEQUENCE(ID_SEQUENCE, 2)) & ".", Y)
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 3) > 0 Then Y = FORMAT_STRING(L_04, "L'élève apprend " & Form1.percevoir(Form1.DATA_SEQUENCE(ID_SEQUENCE, 3)) & ".", Y)
        Y = FORMAT_STRING(T_02, T_02.Text, Y + 10, ContentAlignment.MiddleCenter)                          '1.2 Ecoute et étude des oeuvres pour contruire une culture
        ' Columns 4 and 5 use Form1.culture in the same way as the percevoir pair above.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 4) > 0 Then Y = FORMAT_STRING(L_05, "L'élève apprend " & Form1.culture(Form1.DATA_SEQUENCE(ID_SEQUENCE, 4)) & ".", Y)
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 5) > 0 Then Y = FORMAT_STRING(L_06, "L'élève apprend " & Form1.culture(Form1.DATA_SEQUENCE(ID_SEQUENCE, 5)) & ".", Y)
        Y = FORMAT_STRING(T_03, T_03.Text, Y + 10, ContentAlignment.MiddleCenter)                          '2.1 Interprétation et création de la musique
        ' Columns 6 and 7 use Form1.produire in the same way.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 6) > 0 Then Y = FORMAT_STRING(L_07, "L'élève apprend " & Form1.produire(Form1.DATA_SEQUENCE(ID_SEQUENCE, 6)) & ".", Y)
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 7) > 0 Then Y = FORMAT_STRING(L_08, "L'élève apprend " & Form1.produire(Form1.DATA_SEQUENCE(ID_SEQUENCE, 7)) & ".", Y)
        Y = FORMAT_STRING(T_04, T_04.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---' DOMAINE DE LA VOIX ET DU GESTE
        ' Columns 8 and 10 are two optional indexes into voix_competence; either one alone is
        ' enough to build the sentence.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 8) > 0 Or Form1.DATA_SEQUENCE(ID_SEQUENCE, 10) > 0 Then
            TXT = "L'élève apprend à mobiliser son corps pour s'exprimer avec " & Chr(13) & Chr(10)
            ' Each chosen entry goes on its own line with a "- " prefix and a closing CRLF, so the
            ' label ends with a line break.
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 8) > 0 Then TXT = TXT & "- " & Form1.voix_competence(Form1.DATA_SEQUENCE(ID_SEQUENCE, 8)) & "." & Chr(13) & Chr(10)
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 10) > 0 Then TXT = TXT & "- " & Form1.voix_competence(Form1.DATA_SEQUENCE(ID_SEQUENCE, 10)) & "." & Chr(13) & Chr(10)
        Else : TXT = ""
        End If
        ' Unlike most value labels, L_09 is placed even when TXT is empty, so its height is
        ' measured from an empty string.
        Y = FORMAT_STRING(L_09, TXT, Y)
        '---' and / ou
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 9) > 0 Or Form1.DATA_SEQUENCE(ID_SEQUENCE, 11) > 0 Then
            ' Columns 9 and 11 give the same kind of list built from voix_capacite, shown in L_10.
            TXT = "L'élève est capable " & Chr(13) & Chr(10)
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 9) > 0 Then TXT = TXT & "- " & Form1.voix_capacite(Form1.DATA_SEQUENCE(ID_SEQUENCE, 9)) & "." & Chr(13) & Chr(10)
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 11) > 0 Then TXT = TXT & "- " & Form1.voix_capacite(Form1.DATA_SEQUENCE(ID_SEQUENCE, 11)) & "." & Chr(13) & Chr(10)
        Else : TXT = ""
        End If
        ' L_10 is also placed even when empty, just like L_09.
        Y = FORMAT_STRING(L_10, TXT, Y)
        Y = FORMAT_STRING(T_05, T_05.Text, Y + 10, ContentAlignment.MiddleCenter)                          '- DOMAINE DES STYLES
        ' Column 12 indexes styles_competence; the entry can hold a "[ n ]" placeholder that is
        ' replaced before display.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 12) > 0 Then
            Dim RES As String = Form1.styles_competence(Form1.DATA_SEQUENCE(ID_SEQUENCE, 12))
            ' Because of the ElseIf chain, only the first placeholder kind found is replaced; the
            ' searched token ends with a space that is replaced as well.
            If RES.Contains("[ 1 ]") Then
                RES = RES.Replace("[ 1 ] ", "selon sa fonction, sa place dans la société, ses usages ")
            ElseIf RES.Contains("[ 2 ]") Then
                RES = RES.Replace("[ 2 ] ", "dans une aire géographique")
            ElseIf RES.Contains("[ 3 ]") Then
                RES = RES.Replace("[ 3 ] ", "dans le temps")
            End If
            ' L_11 is placed only when a style entry exists; otherwise the next title follows
            ' straight after the T_05 title.
            Y = FORMAT_STRING(L_11, "L'élève apprend progressivement à distinguer, identifier et situer " & RES & ".", Y)
        End If
        '---
        Y = FORMAT_STRING(T_06, T_06.Text, Y + 10, ContentAlignment.MiddleCenter)                          '- AUTRE(s) DOMAINE(s)
        ' TEXTE collects three optional blocks, from columns 15, 16 and 17, into the single label
        ' L_12.
        Dim TEXTE As String = ""                                            '- DOMAINES TIMBRE, DYNAMIQUE, ESPACE, TEMPS, RYTHME, SUCCESIF, FORME
        '---' DOMAINE DU TIMBRE ET DE L'ESPACE
        If IsArray(Form1.DATA_SEQUENCE(ID_SEQUENCE, 15)) Then
            ' An empty first element skips the whole block, even when later elements are filled.
            Dim RESA As Array = Form1.DATA_SEQUENCE(ID_SEQUENCE, 15)
            If RESA.Length > 0 Then
                If RESA(0) <> "" Then
                    Dim TRANCHE As String = ""
                    ' The character at index 1 of the first element picks one header for the whole
                    ' block; a letter outside A to E leaves the header line empty.
                    Select Case RESA(0).Substring(1, 1)
                        Case "A" : TRANCHE = "DOMAINE DU TIMBRE ET DE L'ESPACE"
                        Case "B" : TRANCHE = "DOMAINE DE LA DYNAMIQUE"
                        Case "C" : TRANCHE = "DOMAINE DU TEMPS ET DU RYTHME"
                        Case "D" : TRANCHE = "DOMAINE DU SUCCESSIF ET DU SIMULTANE"
                        Case "E" : TRANCHE = "DOMAINE DE LA FORME"
                    End Select : TEXTE = TEXTE & Chr(13) & Chr(10) & TRANCHE & Chr(13) & Chr(10)
                    For Each ELEM As String In RESA
                        ' Each element is shown from index 4 onward: an element 10 characters long
                        ' shows its last 6.
                        TEXTE = TEXTE & "- " & ELEM.Substring(4, ELEM.Length - 4) & Chr(13) & Chr(10)
                    Next
                End If
            End If
        End If
        '---
        '---' DOMAINE DE LA DYNAMIQUE
        If IsArray(Form1.DATA_SEQUENCE(ID_SEQUENCE, 16)) Then
            ' Column 16 is handled exactly like column 15, and its block is appended after it in
            ' TEXTE.
            Dim RESB As Array = Form1.DATA_SEQUENCE(ID_SEQUENCE, 16)
            If RESB.Length > 0 Then
                If RESB(0) <> "" Then
                    Dim TRANCHE As String = ""
                    ' As above, only RESB(0) decides the header for every element of this block.
                    Select Case RESB(0).Substring(1, 1)
                        Case "A" : TRANCHE = "DOMAINE DU TIMBRE ET DE L'ESPACE"
                        Case "B" : TRANCHE = "DOMAINE DE LA DYNAMIQUE"
                        Case "C" : TRANCHE = "DOMAINE DU TEMPS ET DU RYTHME"
                        Case "D" : TRANCHE = "DOMAINE DU SUCCESSIF ET DU SIMULTANE"
                        Case "E" : TRANCHE = "DOMAINE DE LA FORME"
                    End Select : TEXTE = TEXTE & Chr(13) & Chr(10) & TRANCHE & Chr(13) & Chr(10)
                    For Each ELEM As String In RESB
                        TEXTE = TEXTE & "- " & ELEM.Substring(4, ELEM.Length - 4) & Chr(13) & Chr(10)
                    Next
                End If
            End If
        End If
        '---
        '---' VOCABULAIRE DE REFERENCE
        If IsArray(Form1.DATA_SEQUENCE(ID_SEQUENCE, 17)) Then
            ' Column 17 holds vocabulary items that are joined on one line instead of listed.
            Dim RESO As Array = Form1.DATA_SEQUENCE(ID_SEQUENCE, 17)
            If RESO.Length > 0 Then
                If RESO(0) <> "" Then
                    TEXTE = TEXTE & Chr(13) & Chr(10) & "VOCABULAIRE DE REFERENCE : " & Chr(13) & Chr(10)
                    For Each ELEM As String In RESO
                        ' Items are joined with ", " after their first four characters are
                        ' dropped.
                        TEXTE = TEXTE & ELEM.Substring(4, ELEM.Length - 4) & ", "
                    Next
                    ' Only the comma of the last separator is removed: items a and b give "a, b, "
                    ' and then "a, b " with a trailing space.
                    TEXTE = TEXTE.Remove(TEXTE.Length - 2, 1)
                End If
            End If
        End If
        '---
        Y = FORMAT_STRING(L_12, TEXTE, Y)
        '---
        Y = FORMAT_STRING(T_07, T_07.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---' OEUVRE DE REFERENCE
        ' Column 19 is free text for the reference work.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 19) <> "" Then Y = FORMAT_STRING(L_13, Form1.DATA_SEQUENCE(ID_SEQUENCE, 19).ToString, Y)
        Y = FORMAT_STRING(T_08, T_08.Text, Y + 10, ContentAlignment.MiddleCenter)                          '- PROJET MUSICAL
        ' Column 20 indexes Form1.projet_musical and column 21 adds free text below it in L_15.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 20) > 0 Then Y = FORMAT_STRING(L_14, Form1.projet_musical(Form1.DATA_SEQUENCE(ID_SEQUENCE, 20)), Y)
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 21) <> "" Then Y = FORMAT_STRING(L_15, Form1.DATA_SEQUENCE(ID_SEQUENCE, 21).ToString, Y)
        '-------------
        Y = FORMAT_STRING(T_09, T_09.Text, Y + 10, ContentAlignment.MiddleCenter)                          '- CADRES GEOGRAPHIQUES, CULTURELS ET HISTORIQUES
        ' Columns 22 and 23 are oral and written flags; when both are False, no tradition line is
        ' shown.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 22) = True Or Form1.DATA_SEQUENCE(ID_SEQUENCE, 23) = True Then
            ' X(0) and X(1) act as bit values 1 and 2, so their sum in X(2) names the combination.
            Dim X As Integer() = {0, 0, 0}
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 22) = True Then X(0) = 1               'TRADITION ORALE
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 23) = True Then X(1) = 2               'TRADITION ECRITE
            ' Oral alone gives 1, written alone gives 2, and both give 1 + 2 = 3, which selects
            ' the mixed wording; 0 cannot occur inside this If.
            X(2) = X(0) + X(1)
            Select Case X(2)
                Case 1 : TXT = "Musique de tradition orale"
                Case 2 : TXT = "Musique de tradition écrite"
                Case 3 : TXT = "Musique de tradition mixte (orale et écrite)"
            End Select
            ' L_16 is placed only inside this If, so without either flag it keeps the empty text
            ' set at the top.
            Y = FORMAT_STRING(L_16, TXT, Y)
        End If
        '--------------------------------------------------------------------------------------------------------
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 24) = True Then              '---' MUSIQUE SAVANTE OCCIDENTALE
            '".. TIMELINE .." #################################################################################
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 27) = True Then GRP_1_01.Visible = True : GRP_1_01T.ForeColor = Color.Black Else GRP_1_01.Visible = False : GRP_1_01T.ForeColor = Color.Gray
            ' Flags 27 to 33 drive bars GRP_1_01 to GRP_1_07 one by one; every bar is set both
            ' ways, so no state carries over from the previous record.
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 28) = True Then GRP_1_02.Visible = True : GRP_1_02T.ForeColor = Color.Black Else GRP_1_02.Visible = False : GRP_1_02T.ForeColor = Color.Gray
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 29) = True Then GRP_1_03.Visible = True : GRP_1_03T.ForeColor = Color.Black Else GRP_1_03.Visible = False : GRP_1_03T.ForeColor = Color.Gray
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 30) = True Then GRP_1_04.Visible = True : GRP_1_04T.ForeColor = Color.Black Else GRP_1_04.Visible = False : GRP_1_04T.ForeColor = Color.Gray
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 31) = True Then GRP_1_05.Visible = True : GRP_1_05T.ForeColor = Color.Black Else GRP_1_05.Visible = False : GRP_1_05T.ForeColor = Color.Gray
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 32) = True Then GRP_1_06.Visible = True : GRP_1_06T.ForeColor = Color.Black Else GRP_1_06.Visible = False : GRP_1_06T.ForeColor = Color.Gray
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 33) = True Then GRP_1_07.Visible = True : GRP_1_07T.ForeColor = Color.Black Else GRP_1_07.Visible = False : GRP_1_07T.ForeColor = Color.Gray
            ' The panel is moved to the running Y and Y passes its full height plus a 10-pixel
            ' gap.
            GRP_1.Visible = True : GRP_1.Location = New Point(GRP_1.Location.X, Y) : Y = Y + GRP_1.Height + 10
        End If
        '--------------------------------------------------------------------------------------------------------
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 25) = True Then              '---' MUSIQUE SOCIALES
            ' Years become offsets from 1870, the left end of the axis: 1945 gives 75.
            Dim DEG0 As Integer = Form1.DATA_SEQUENCE(ID_SEQUENCE, 34) - 1870
            Dim DEG1 As Integer = Form1.DATA_SEQUENCE(ID_SEQUENCE, 35) - 1870
            Dim DEG2 As Integer = Form1.DATA_SEQUENCE(ID_SEQUENCE, 36) - 1870
            ' 4.78571428571429 is 670 / 140, the pixel width of the 1870 to 2010 axis divided by
            ' its years.
            Dim PIXEL_PAR_AN As Decimal = 4.78571428571429D
            '.. TIMELINE ..
            GRP_2_01T.Text = "Année de création : " & Form1.DATA_SEQUENCE(ID_SEQUENCE, 34).ToString : GRP_2_01.Location = New Point(33 + (DEG0 * PIXEL_PAR_AN), GRP_2_01.Location.Y)
            ' The bar and its caption are reset first, so a record without a current or span
            ' leaves no bar from the previous record.
            GRP_2_02T.Text = "" : GRP_2_02.Width = 0
            ' Column 37 names the musical current; columns 35 and 36 are its start and end years.
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 37) <> "" Then
                TXT = "Courant musical : " & Form1.DATA_SEQUENCE(ID_SEQUENCE, 37).ToString
                ' When start and end years are equal, the bar keeps the zero width set above. Only
                ' the caption is built.
                If DEG1 <> DEG2 Then
                    TXT = TXT & " (" & Form1.DATA_SEQUENCE(ID_SEQUENCE, 35).ToString & " - " & Form1.DATA_SEQUENCE(ID_SEQUENCE, 36).ToString & ")"
                    ' The bar starts at 36 + start offset × scale: for 1945, 36 + 75 × 4.7857 ≈
                    ' 395.
                    GRP_2_02.Location = New Point(36 + (DEG1 * PIXEL_PAR_AN), GRP_2_02.Location.Y)
                    ' Width runs to the end year's x plus one pixel: for 1980, 36 + 110 × 4.7857 ≈
                    ' 562.4, less 395, plus 1, gives about 168.
                    GRP_2_02.Width = 36 + (DEG2 * PIXEL_PAR_AN) - GRP_2_02.Location.X + 1
                End If
                ' The caption is set even when the years are equal, with no year range appended.
                GRP_2_02T.Text = TXT
            End If
            ' As for GRP_1, the panel is moved to Y and Y then passes its height plus 10.
            GRP_2.Visible = True : GRP_2.Location = New Point(GRP_2.Location.X, Y) : Y = Y + GRP_2.Height + 10
        End If
        '--------------------------------------------------------------------------------------------------------
        'GRP_3_LB
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 26) = True Then              '---' MUSIQUE DU MONDE
            ' TEXTE is reused here for the territory list; the map is cleared so a record without
            ' territories shows an empty frame.
            TEXTE = "" : GRP_3_CARTE.Image = Nothing
            Dim TER() As String
            ' Column 39 holds territory codes separated by "¤": "3¤7" gives {"3", "7"}, and a
            ' value without the separator becomes a one-element array.
            If Form1.DATA_SEQUENCE(ID_SEQUENCE, 39).ToString.Contains("¤") Then TER = Form1.DATA_SEQUENCE(ID_SEQUENCE, 39).ToString.Split("¤"c) Else ReDim TER(0) : TER(0) = Form1.DATA_SEQUENCE(ID_SEQUENCE, 39).ToString
            ' Both branches above give at least one element, so this test always passes.
            If TER.Length > 0 Then
                ' An empty first code skips the drawing, so GRP_3_CARTE stays blank.
                If TER(0) <> "" Then
                    ' The bitmap is 2 pixels smaller each way than the PictureBox, which was
                    ' created with a FixedSingle border.
                    Dim BITMAP As New Bitmap(GRP_3_CARTE.Width - 2, GRP_3_CARTE.Height - 2)
                    Dim Gxx As Graphics = Graphics.FromImage(BITMAP)
                    Gxx.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                    Gxx.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                    ' Column 38 chooses the layer set: True gives continents, codes 0 to 4, and
                    ' False gives musical areas, codes 0 to 23.
                    If Form1.DATA_SEQUENCE(ID_SEQUENCE, 38) = True Then
                        '############################################################################################################
                        TEXTE = "par ensembles continentaux" & Chr(13) & Chr(10)
                        '**************************************************************
                        For Each NATION As String In TER
                            ' Each code draws its layer stretched over the whole bitmap and adds
                            ' one list line; codes outside the cases are ignored, and a repeated
                            ' code is drawn and listed twice.
                            Select Case NATION
                                ' Code n draws MAP_0(n+1)0 and lists Form1.continent(n), so layers
                                ' stack in the order the codes appear.
                                Case "0" : Gxx.DrawImage(My.Resources.MAP_010, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.continent(0) & Chr(13) & Chr(10)
                                Case "1" : Gxx.DrawImage(My.Resources.MAP_020, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.continent(1) & Chr(13) & Chr(10)
                                Case "2" : Gxx.DrawImage(My.Resources.MAP_030, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.continent(2) & Chr(13) & Chr(10)
                                Case "3" : Gxx.DrawImage(My.Resources.MAP_040, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.continent(3) & Chr(13) & Chr(10)
                                Case "4" : Gxx.DrawImage(My.Resources.MAP_050, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.continent(4) & Chr(13) & Chr(10)
                            End Select
                        Next
                        ' MAP_000 is drawn last, so it lies over every selected layer.
                        Gxx.DrawImage(My.Resources.MAP_000, 0, 0, BITMAP.Width, BITMAP.Height)
                        '############################################################################################################
                    Else
                        '############################################################################################################
                        TEXTE = "par aires musicales d'influence" & Chr(13) & Chr(10)
                        '**************************************************************
                        For Each NATION As String In TER
                            Select Case NATION
                                ' Code n draws layer MAP_1xx with xx = n + 1 and lists
                                ' Form1.aire_d_influence(n), from code 0 with MAP_101 up to code
                                ' 23 with MAP_124.
                                Case "0" : Gxx.DrawImage(My.Resources.MAP_101, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(0) & Chr(13) & Chr(10)
                                Case "1" : Gxx.DrawImage(My.Resources.MAP_102, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(1) & Chr(13) & Chr(10)
                                Case "2" : Gxx.DrawImage(My.Resources.MAP_103, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(2) & Chr(13) & Chr(10)
                                Case "3" : Gxx.DrawImage(My.Resources.MAP_104, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(3) & Chr(13) & Chr(10)
                                Case "4" : Gxx.DrawImage(My.Resources.MAP_105, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(4) & Chr(13) & Chr(10)
                                Case "5" : Gxx.DrawImage(My.Resources.MAP_106, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(5) & Chr(13) & Chr(10)
                                Case "6" : Gxx.DrawImage(My.Resources.MAP_107, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(6) & Chr(13) & Chr(10)
                                Case "7" : Gxx.DrawImage(My.Resources.MAP_108, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(7) & Chr(13) & Chr(10)
                                Case "8" : Gxx.DrawImage(My.Resources.MAP_109, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(8) & Chr(13) & Chr(10)
                                Case "9" : Gxx.DrawImage(My.Resources.MAP_110, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(9) & Chr(13) & Chr(10)
                                Case "10" : Gxx.DrawImage(My.Resources.MAP_111, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(10) & Chr(13) & Chr(10)
                                Case "11" : Gxx.DrawImage(My.Resources.MAP_112, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(11) & Chr(13) & Chr(10)
                                Case "12" : Gxx.DrawImage(My.Resources.MAP_113, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(12) & Chr(13) & Chr(10)
                                Case "13" : Gxx.DrawImage(My.Resources.MAP_114, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(13) & Chr(13) & Chr(10)
                                Case "14" : Gxx.DrawImage(My.Resources.MAP_115, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(14) & Chr(13) & Chr(10)
                                Case "15" : Gxx.DrawImage(My.Resources.MAP_116, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(15) & Chr(13) & Chr(10)
                                Case "16" : Gxx.DrawImage(My.Resources.MAP_117, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(16) & Chr(13) & Chr(10)
                                Case "17" : Gxx.DrawImage(My.Resources.MAP_118, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(17) & Chr(13) & Chr(10)
                                Case "18" : Gxx.DrawImage(My.Resources.MAP_119, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(18) & Chr(13) & Chr(10)
                                Case "19" : Gxx.DrawImage(My.Resources.MAP_120, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(19) & Chr(13) & Chr(10)
                                Case "20" : Gxx.DrawImage(My.Resources.MAP_121, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(20) & Chr(13) & Chr(10)
                                Case "21" : Gxx.DrawImage(My.Resources.MAP_122, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(21) & Chr(13) & Chr(10)
                                Case "22" : Gxx.DrawImage(My.Resources.MAP_123, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(22) & Chr(13) & Chr(10)
                                Case "23" : Gxx.DrawImage(My.Resources.MAP_124, 0, 0, BITMAP.Width, BITMAP.Height) : TEXTE = TEXTE & "- " & Form1.aire_d_influence(23) & Chr(13) & Chr(10)
                            End Select
                        Next
                        ' The same MAP_000 layer is drawn last in this branch too.
                        Gxx.DrawImage(My.Resources.MAP_000, 0, 0, BITMAP.Width, BITMAP.Height)
                        '############################################################################################################
                    End If
                    '############################################################################################################
                    GRP_3_CARTE.Image = BITMAP
                End If
            End If
            '******************************************************************************************************************
            Dim T3 As Integer = FORMAT_STRING(GRP_3_LB, TEXTE, GRP_3_LB.Location.Y) : GRP_3_LB.Size = New Size(GRP_3_LB.Width, GRP_3_LB.Height)
            ' T3 is the text's bottom edge inside GRP_3, and the text starts at y 21. The text
            ' height is compared with the map's height (166). The panel grows to fit the text, and
            ' the map is centred beside it, only when the text is taller.
            If (T3 - GRP_3_LB.Location.Y) > GRP_3_CARTE.Height Then
                ' Example: text from y 21 to T3 271 is 250 high, more than 166, so GRP_3 becomes
                ' 271 high.
                GRP_3.Height = T3
                ' The map is centred against the text: 21 + (250 − 166) / 2 = 63.
                GRP_3_CARTE.Location = New Point(GRP_3_CARTE.Location.X, GRP_3_LB.Location.Y + ((T3 - GRP_3_LB.Location.Y - GRP_3_CARTE.Height) / 2))
            Else
                ' When the text is shorter, the panel ends at the map's bottom, 21 + 166 = 187,
                ' and the map goes back to the top, aligned with the text.
                GRP_3.Height = GRP_3_CARTE.Location.Y + GRP_3_CARTE.Height
                GRP_3_CARTE.Location = New Point(GRP_3_CARTE.Location.X, GRP_3_LB.Location.Y)
            End If

            ' FORMAT_STRING has already put this text in the label; the assignment sets the same
            ' value again.
            GRP_3_LB.Text = TEXTE
            ' Unlike GRP_1 and GRP_2, no 10-pixel gap is added here; the next title adds its own
            ' gap.
            GRP_3.Visible = True : GRP_3.Location = New Point(GRP_3.Location.X, Y) : Y = Y + GRP_3.Height
        End If
        '-------------
        Y = FORMAT_STRING(T_10, T_10.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---' COMPETENCES ASSOCIEES
        ' Column 40 holds the associated competences as coded strings, with the same letter at
        ' index 1 and text from index 4 as above.
        If IsArray(Form1.DATA_SEQUENCE(ID_SEQUENCE, 40)) Then
            Dim LST As Array = Form1.DATA_SEQUENCE(ID_SEQUENCE, 40)
            If LST.Length > 0 Then
                Dim CMP As String = ""
                ' An empty first element skips the whole list, and L_17 keeps the empty text set
                ' at the top.
                If LST(0) <> "" Then
                    ' TRALARG starts as "*", which no header equals, so the first element always
                    ' writes a header.
                    Dim TRANCHE As String = "" : Dim TRALARG As String = "*"
                    For Each ELEMENT As String In LST
                        ' Unlike the blocks for columns 15 and 16, each element picks its own
                        ' domain; an unknown letter keeps the previous element's TRANCHE.
                        Select Case ELEMENT.Substring(1, 1)
                            Case "A" : TRANCHE = "DOMAINE DU TIMBRE ET DE L'ESPACE"
                            Case "B" : TRANCHE = "DOMAINE DE LA DYNAMIQUE"
                            Case "C" : TRANCHE = "DOMAINE DU TEMPS ET DU RYTHME"
                            Case "D" : TRANCHE = "DOMAINE DU SUCCESSIF ET DU SIMULTANE"
                            Case "E" : TRANCHE = "DOMAINE DE LA FORME"
                        End Select
                        ' A header is written only when the domain changes: letters A, A, C give
                        ' header A, two items, header C, one item.
                        If TRANCHE <> TRALARG Then CMP = CMP & Chr(13) & Chr(10) & TRANCHE & Chr(13) & Chr(10) : TRALARG = TRANCHE
                        CMP = CMP & "- " & ELEMENT.Substring(4, ELEMENT.Length - 4) & Chr(13) & Chr(10)
                    Next

                    ' The whole grouped list goes into the single label L_17.
                    Y = FORMAT_STRING(L_17, CMP, Y)
                End If
            End If
        End If
        '-------------
        Y = FORMAT_STRING(T_11, T_11.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---' OEUVRE COMPLEMENTAIRE 
        ' Column 41 is free text for the complementary work.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 41) <> "" Then Y = FORMAT_STRING(L_18, Form1.DATA_SEQUENCE(ID_SEQUENCE, 41).ToString, Y)
        '-------------
        Y = FORMAT_STRING(T_12, T_12.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---' HISTOIRE DES ARTS
        ' Column 42 indexes Form1.hda and column 43 adds free text in L_20.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 42) > 0 Then Y = FORMAT_STRING(L_19, Form1.hda(Form1.DATA_SEQUENCE(ID_SEQUENCE, 42)).ToString, Y)
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 43) <> "" Then Y = FORMAT_STRING(L_20, Form1.DATA_SEQUENCE(ID_SEQUENCE, 43).ToString, Y)
        '-------------
        Y = FORMAT_STRING(T_13, T_13.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---' SOCLE COMMUN
        ' Columns 44 and 45 are two optional indexes into Form1.socle, each with its own label.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 44) > 0 Then Y = FORMAT_STRING(L_21, Form1.socle(Form1.DATA_SEQUENCE(ID_SEQUENCE, 44)).ToString, Y)
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 45) > 0 Then Y = FORMAT_STRING(L_22, Form1.socle(Form1.DATA_SEQUENCE(ID_SEQUENCE, 45)).ToString, Y)
        '-------------
        Y = FORMAT_STRING(T_14, T_14.Text, Y + 10, ContentAlignment.MiddleCenter)                          '---- B2i
        ' Columns 46 and 47 are two optional indexes into Form1.b2i; after these, Y is not used
        ' again.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 46) > 0 Then Y = FORMAT_STRING(L_23, Form1.b2i(Form1.DATA_SEQUENCE(ID_SEQUENCE, 46)).ToString, Y)
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 47) > 0 Then Y = FORMAT_STRING(L_24, Form1.b2i(Form1.DATA_SEQUENCE(ID_SEQUENCE, 47)).ToString, Y)

    End Sub
    '$$$$ MISE A JOUR DES CONTROL **********************************************************************************************
    '$$$$ ******************************************************************************************************************************

    '%%%% ***************************************************************************************************************
    '%%%% ****************************************************************************************************************************
    Private Function FORMAT_STRING(ByVal OBJ As Label, ByVal TXT As String, ByVal LOC_Y As Integer, Optional ByVal ALIGNE As ContentAlignment = ContentAlignment.TopLeft)
        ' Measures with a Graphics built from the label's own window handle, so the label's handle
        ' is created if it does not exist yet.
        Dim GR As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(OBJ.Handle)
        ' Height is measured with the label's own font, wrapped at the label's current width.
        Dim HT As Single = GR.MeasureString(TXT, OBJ.Font, OBJ.Width).Height
        ' Only Y changes; the X and width set in Form3_Load stay, so the text wraps within those
        ' bounds.
        OBJ.Location = New Point(OBJ.Location.X, LOC_Y)
        ' The Single height is rounded to whole pixels when it becomes the label's height.
        OBJ.Size = New Size(OBJ.Width, (HT))
        OBJ.Text = TXT : OBJ.TextAlign = ALIGNE
        ' The new bottom edge is the top plus the measured height: LOC_Y 100 and HT 37.6 give
        ' 137.6, stored back into the Integer LOC_Y as 138.
        LOC_Y = LOC_Y + HT
        ' With no As clause the function returns Object; callers assign the result to their
        ' Integer Y.
        Return LOC_Y
    End Function
    '%%%% ****************************************************************************************************************************
    '%%%% ***************************************************************************************************************************


End Class
