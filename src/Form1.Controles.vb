Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run before this body, so every control declared below with As New already
    ''' exists when InitializeComponent runs. Declaring a control does not place it on the form. It
    ''' appears only after it is added to a Controls collection, so code that expects a panel to be
    ''' visible needs that Add to have happened first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " FORM GENERAL VARIABLES "

    '   *** GENERAL FONT ***
    Dim FONTE_BASIQUE As New Font("Times New Roman", 12)
    '   *****************************************************
    '   *** ALL GENERIC T_DATA VARIABLES + SHARED VARIABLES
    '   *****************************************************
    Public DATA_SEQUENCE(23, 48) As Object
    ''' <summary>
    ''' These are upper bounds, not lengths: 24 by 6 by 12, or 1728 Object slots. Every slot is
    ''' Nothing until written, so a read before a write returns Nothing, not zero or an empty
    ''' string. The first dimension, 0 to 23, is the same as in DATA_SEQUENCE, which is 24 by 49, or
    ''' 1176 slots, so one index from 0 to 23 fits both. Both are public, so the structures
    ''' reach them through Form1.
    ''' </summary>
    Public DATA_SEANCE(23, 5, 11) As Object
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparisons, Len and concatenation work on
    ''' it before any name has been stored.
    ''' </summary>
    Public FILENAME As String = ""
    ''' <summary>
    ''' Starts False for each new Form1. As an instance field it is not shared between two
    ''' open forms.
    ''' </summary>
    Public CONFIRMATION As Boolean = False
    '   *****************************************************
    Public TAB_STATS(16, 21, 4) As Windows.Forms.Label
    '   *** variables required for statistics
    '   *****************************************************
    '   *** PAGE - INTERDOMAINES
    '   *****************************************************
    '   *** INTERDOMAIN CALL VARIABLES
    Public question_transversale(12) As String
    '   *****************************************************
    Public percevoir(13) As String
    '   *****************************************************
    Public culture(7) As String
    '   *****************************************************
    Public produire(10) As String
    '   *****************************************************
    Public voix_competence(21) As String
    '   *****************************************************
    Public voix_capacite(12) As String
    '   *****************************************************
    Public styles_competence(18) As String
    '   *****************************************************
    Public styles_vocable(24) As String
    '   *****************************************************
    Public domaines(5) As String
    '   *****************************************************
    Public projet_musical(11) As String
    '   *****************************************************
    Public continent(4) As String
    '   *****************************************************
    Public aire_d_influence(23) As String
    '   *****************************************************
    Public periode_esthetique(6) As String
    '   *****************************************************
    Public socle(26) As String
    '   *****************************************************
    Public b2i(29) As String
    '   *****************************************************
    Public hda(18) As String
    '   *****************************************************
    '   *** PAGE - DISCIPLINARY
    '   *****************************************************
    '   *** DOMAIN CALL VARIABLES
    Public domaine_1_A(6), domaine_1_B(5), domaine_1_C(2) As String
    ''' <summary>
    ''' When several arrays share one Dim line, the closing As String applies to every name on it.
    ''' Each number is an upper bound, so domaine_2_A holds 10 strings and domaine_2_B holds 7.
    ''' </summary>
    Public domaine_2_A(9), domaine_2_B(6) As String
    ''' <summary>
    ''' Upper bounds 9, 6 and 2 give 10, 7 and 3 strings.
    ''' </summary>
    Public domaine_3_A(9), domaine_3_B(6), domaine_3_C(2) As String
    ''' <summary>
    ''' Upper bounds 5, 6 and 5 give 6, 7 and 6 strings.
    ''' </summary>
    Public domaine_4_A(5), domaine_4_B(6), domaine_4_C(5) As String
    ''' <summary>
    ''' Upper bounds 3, 9 and 4 give 4, 10 and 5 strings.
    ''' </summary>
    Public domaine_5_A(3), domaine_5_B(9), domaine_5_C(4) As String
    '   *** DISTRICT CALL VARIABLES
    Public domaine_1_vocable(18), domaine_2_vocable(16), domaine_3_vocable(16), domaine_4_vocable(23), domaine_5_vocable(18) As String
    '   *****************************************************

    '   *** Divided timeline panels / detailed for a better organization:
    Friend WithEvents PNL_00 As New System.Windows.Forms.Panel ''' > menu main access (title - program title)
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this field. Assigning a different Panel to it later
    ''' moves those handlers to the new instance and unhooks the old one. Assigning Nothing unhooks
    ''' them all.
    ''' </summary>
    Friend WithEvents PNL_01 As New System.Windows.Forms.Panel ''' > menu main access (analysis - analysis tool)
    Friend WithEvents PNL_02 As New System.Windows.Forms.Panel ''' > menu main access (musical analysis assistant)
    Friend WithEvents PNL_03 As New System.Windows.Forms.Panel ''' > menu main access (advanced statistics - statistics generator)
    Friend WithEvents PNL_04 As New System.Windows.Forms.Panel ''' > menu main access (management section - musical game management)
    Friend WithEvents PNL_05 As New System.Windows.Forms.Panel ''' > menu main access (disciplinary planning - knowledge and skills)
    Friend WithEvents PNL_06 As New System.Windows.Forms.Panel ''' > menu main access (domain interface - interdomain classification)
    Friend WithEvents PNL_07 As New System.Windows.Forms.Panel ''' > menu main access (statistical data log - journal seanced)
    Friend WithEvents PNL_08 As New System.Windows.Forms.Panel ''' > menu main access (votes and assessments)
    ''' <summary>
    ''' Together with PNL_00 above, this makes ten top-level panels, PNL_00 to PNL_09. Each is a
    ''' separate field, so switching between them means naming each one. No array or index reaches
    ''' them.
    ''' </summary>
    Friend WithEvents PNL_09 As New System.Windows.Forms.Panel ''' > menu main access (professional file)

#End Region

#Region " PNL_01 MAIN MENU GENERAL VARIABLES "
    ''' <summary>
    ''' This single title label stands apart from the MA and MB series below.
    ''' </summary>
    Friend WithEvents PNL_00_M00 As New System.Windows.Forms.Label ''' > Display title - PROGRAM_TITLE

    ''' <summary>
    ''' The MA series has four labels, 01 to 04. The MB series below has six, 01 to 06, so code that
    ''' treats both series alike must allow for the different counts.
    ''' </summary>
    Friend WithEvents PNL_00_MA01 As New System.Windows.Forms.Label ''' > Display string text - series_A (ANALYSIS - FRENCH TITLE 1 / ENGLISH TITLE 1)
    Friend WithEvents PNL_00_MA02 As New System.Windows.Forms.Label ''' > Display string text - series_B (ANALYSIS - FRENCH TITLE 2 / ENGLISH TITLE 2)
    Friend WithEvents PNL_00_MA03 As New System.Windows.Forms.Label ''' > Display string text - series_C (ANALYSIS - FRENCH TITLE 3 / ENGLISH TITLE 3)
    Friend WithEvents PNL_00_MA04 As New System.Windows.Forms.Label ''' > Display string text - series_D (ANALYSIS - FRENCH TITLE 4 / ENGLISH TITLE 4)

    ''' <summary>
    ''' Six labels, MB01 to MB06, two more than the MA series.
    ''' </summary>
    Friend WithEvents PNL_00_MB01 As New System.Windows.Forms.Label ''' > Display string text - series_A (ANALYSIS - FRENCH TITLE_1 / ENGLISH TITLE_1)
    Friend WithEvents PNL_00_MB02 As New System.Windows.Forms.Label ''' > Display string text - series_B (ANALYSIS - FRENCH TITLE_2 / ENGLISH TITLE_2)
    Friend WithEvents PNL_00_MB03 As New System.Windows.Forms.Label ''' > Display string text - series_C (ANALYSIS - FRENCH TITLE_3 / ENGLISH TITLE_3)
    Friend WithEvents PNL_00_MB04 As New System.Windows.Forms.Label ''' > Display string text - series_D (ANALYSIS - FRENCH TITLE_4 / ENGLISH TITLE_4)
    Friend WithEvents PNL_00_MB05 As New System.Windows.Forms.Label ''' > Display string text - series_E (ANALYSIS - FRENCH TITLE_5 / ENGLISH TITLE_5)
    Friend WithEvents PNL_00_MB06 As New System.Windows.Forms.Label ''' > Display string text - series_F (ANALYSIS - FRENCH TITLE_6 / ENGLISH TITLE_6)

#End Region

#Region " PNL_02 DOMAIN HINT GENERAL VARIABLES "
    ''' <summary>
    ''' Twenty-four labels, LB00 to LB23, one for each index from 0 to 23. The F and BD panels below
    ''' come in the same count. These are separate fields, not an array, so a loop over them needs
    ''' its own mapping from index to control.
    ''' </summary>
    Friend WithEvents PNL_01_LB00 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB01 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB02 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB03 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB04 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB05 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB06 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB07 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB08 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB09 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB10 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB11 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB12 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB13 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB14 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB15 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB16 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB17 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB18 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB19 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB20 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB21 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB22 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    Friend WithEvents PNL_01_LB23 As New System.Windows.Forms.Label ''' > Display string text - general_tips (NAAB)
    ''' <summary>
    ''' Twenty-four panels, F00 to F23, matching the LB00 to LB23 labels above in count and
    ''' numbering.
    ''' </summary>
    Friend WithEvents F00 As New System.Windows.Forms.Panel
    Friend WithEvents F01 As New System.Windows.Forms.Panel
    Friend WithEvents F02 As New System.Windows.Forms.Panel
    Friend WithEvents F03 As New System.Windows.Forms.Panel
    Friend WithEvents F04 As New System.Windows.Forms.Panel
    Friend WithEvents F05 As New System.Windows.Forms.Panel
    Friend WithEvents F06 As New System.Windows.Forms.Panel
    Friend WithEvents F07 As New System.Windows.Forms.Panel
    Friend WithEvents F08 As New System.Windows.Forms.Panel
    Friend WithEvents F09 As New System.Windows.Forms.Panel
    Friend WithEvents F10 As New System.Windows.Forms.Panel
    Friend WithEvents F11 As New System.Windows.Forms.Panel
    Friend WithEvents F12 As New System.Windows.Forms.Panel
    Friend WithEvents F13 As New System.Windows.Forms.Panel
    Friend WithEvents F14 As New System.Windows.Forms.Panel
    Friend WithEvents F15 As New System.Windows.Forms.Panel
    Friend WithEvents F16 As New System.Windows.Forms.Panel
    Friend WithEvents F17 As New System.Windows.Forms.Panel
    Friend WithEvents F18 As New System.Windows.Forms.Panel
    Friend WithEvents F19 As New System.Windows.Forms.Panel
    Friend WithEvents F20 As New System.Windows.Forms.Panel
    Friend WithEvents F21 As New System.Windows.Forms.Panel
    Friend WithEvents F22 As New System.Windows.Forms.Panel
    Friend WithEvents F23 As New System.Windows.Forms.Panel
    ''' <summary>
    ''' Twenty-four panels, BD00 to BD23, the same count and numbering as the F series.
    ''' </summary>
    Friend WithEvents BD00 As New System.Windows.Forms.Panel
    Friend WithEvents BD01 As New System.Windows.Forms.Panel
    Friend WithEvents BD02 As New System.Windows.Forms.Panel
    Friend WithEvents BD03 As New System.Windows.Forms.Panel
    Friend WithEvents BD04 As New System.Windows.Forms.Panel
    Friend WithEvents BD05 As New System.Windows.Forms.Panel
    Friend WithEvents BD06 As New System.Windows.Forms.Panel
    Friend WithEvents BD07 As New System.Windows.Forms.Panel
    Friend WithEvents BD08 As New System.Windows.Forms.Panel
    Friend WithEvents BD09 As New System.Windows.Forms.Panel
    Friend WithEvents BD10 As New System.Windows.Forms.Panel
    Friend WithEvents BD11 As New System.Windows.Forms.Panel
    Friend WithEvents BD12 As New System.Windows.Forms.Panel
    Friend WithEvents BD13 As New System.Windows.Forms.Panel
    Friend WithEvents BD14 As New System.Windows.Forms.Panel
    Friend WithEvents BD15 As New System.Windows.Forms.Panel
    Friend WithEvents BD16 As New System.Windows.Forms.Panel
    Friend WithEvents BD17 As New System.Windows.Forms.Panel
    Friend WithEvents BD18 As New System.Windows.Forms.Panel
    Friend WithEvents BD19 As New System.Windows.Forms.Panel
    Friend WithEvents BD20 As New System.Windows.Forms.Panel
    Friend WithEvents BD21 As New System.Windows.Forms.Panel
    Friend WithEvents BD22 As New System.Windows.Forms.Panel
    Friend WithEvents BD23 As New System.Windows.Forms.Panel


    ''' <summary>
    ''' The three menu entries are PictureBoxes, not Buttons. They cannot be reached with Tab and
    ''' cannot be the form's AcceptButton or CancelButton, so they respond to the mouse through
    ''' Click.
    ''' </summary>
    Friend WithEvents PNL_01_MENU As New System.Windows.Forms.Panel
    Friend WithEvents PNL_01_MENU_BT1 As New System.Windows.Forms.PictureBox
    Friend WithEvents PNL_01_MENU_BT2 As New System.Windows.Forms.PictureBox
    Friend WithEvents PNL_01_MENU_BT3 As New System.Windows.Forms.PictureBox
#End Region

#Region " PNL_02 ANALYSIS MUSICAL VARIABLES "
    ''' <summary>
    ''' Forty-four panels, PNL01 to PNL44, numbered from 1 rather than 0.
    ''' </summary>
    Friend WithEvents PNL_02_PNL01 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL02 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL03 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL04 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL05 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL06 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL07 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL08 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL09 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL10 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL11 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL12 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL13 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL14 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL15 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL16 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL17 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL18 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL19 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL20 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL21 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL22 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL23 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL24 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL25 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL26 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL27 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL28 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL29 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL30 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL31 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL32 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL33 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL34 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL35 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL36 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL37 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL38 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL39 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL40 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL41 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL42 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL43 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNL44 As New System.Windows.Forms.Panel

    ''' <summary>
    ''' Twelve panels, PNLB01 to PNLB12, numbered from 1.
    ''' </summary>
    Friend WithEvents PNL_02_PNLB01 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB02 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB03 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB04 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB05 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB06 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB07 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB08 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB09 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB10 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB11 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_02_PNLB12 As New System.Windows.Forms.Panel

    ''' <summary>
    ''' INFA1 to INFA6 are six labels. The INFB series below also has six, so the two series pair up
    ''' by number.
    ''' </summary>
    Friend WithEvents PNL_02_INFA1 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)

    Friend WithEvents PNL_02_INFA2 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)

    Friend WithEvents PNL_02_INFA3 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)

    Friend WithEvents PNL_02_INFA4 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)

    Friend WithEvents PNL_02_INFA5 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)

    Friend WithEvents PNL_02_INFA6 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)

    ''' >>>>>>>>> >>>>>>>>> >>>>>>>>>

    Friend WithEvents PNL_02_INFB1 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)
    ''' <summary>
    ''' Together with INFB1 just above, this series runs from 1 to 6, the same count as INFA.
    ''' </summary>
    Friend WithEvents PNL_02_INFB2 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)
    Friend WithEvents PNL_02_INFB3 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)
    Friend WithEvents PNL_02_INFB4 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)
    Friend WithEvents PNL_02_INFB5 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)
    Friend WithEvents PNL_02_INFB6 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (TEXT)

    ''' >>>>>>>>> >>>>>>>>> >>>>>>>>>

    Friend WithEvents PNL_02_INFNIV As New System.Windows.Forms.Label ''' > Display string text - MUSICAL CRITERIA (NIVEAU)

#End Region

#Region " PNL_03 NOTES EVENT MUSICAL VARIABLES "

    '''    >>>  VARIABLES - PANEL_3 - 03 / 23

    Friend WithEvents PNL_03_INFOBULLE As New System.Windows.Forms.Label ''' > Display string text - INFO BULLE (TEXT)

    ''' <summary>
    ''' INF1 to INF4 and INF5 to INF8 are separate blocks of four labels, eight in all.
    ''' </summary>
    Friend WithEvents PNL_03_INF1 As New System.Windows.Forms.Label ''' > Display string text - NAME OF NOTE 1 (ROOT)
    Friend WithEvents PNL_03_INF2 As New System.Windows.Forms.Label ''' > Display data string - NAME OF NOTE 2 (FLAT)
    Friend WithEvents PNL_03_INF3 As New System.Windows.Forms.Label ''' > Display data string - NAME OF NOTE 3 (NATURAL)
    Friend WithEvents PNL_03_INF4 As New System.Windows.Forms.Label ''' > Display data string - NAME OF NOTE 4 (SHARP)

    Friend WithEvents PNL_03_INF5 As New System.Windows.Forms.Label ''' > Display data string - (CLEF) / TYPE OF CLEF 
    Friend WithEvents PNL_03_INF6 As New System.Windows.Forms.Label ''' > Display data string - (LINE 1) CLEF 2D.
    Friend WithEvents PNL_03_INF7 As New System.Windows.Forms.Label ''' > Display data string - (LINE 2) CLEF 2D.
    Friend WithEvents PNL_03_INF8 As New System.Windows.Forms.Label ''' > Display data string - (N/A)

    '''    >>>  TABLE - PANEL_3 - 03 / 23

    Public PNL_03_TAB_COORDY(0) As Integer ''' > Construit tableau du placement des lignes sur le pnl / tableau de coordonnée Y - Clés
    ''' <summary>
    ''' Both coordinate tables use upper bound 0, so each holds exactly one Integer, 0, until it is
    ''' resized. A ReDim without Preserve wipes that element and anything stored before. Because the
    ''' tables are Public, code outside the form can read them before they are filled.
    ''' </summary>
    Public PNL_03_TAB_COORDX(0) As Integer ''' > Construit tableau du placement des lignes sur le pnl / tableau de coordonnée X - Clés

    '''    >>>  GRAPHIC ELEMENTS - PANEL_3 - 03 / 23

    Public PNL_03_PUCE001 As New Panel ''' >  note "Do" (_______________) / Partition
    ''' <summary>
    ''' These note panels are declared Public without WithEvents, unlike the Friend WithEvents
    ''' controls elsewhere in the class. No Handles clause can name them, so any click or paint
    ''' handling has to be attached with AddHandler. Public also exposes them outside the assembly,
    ''' not just inside it as Friend does.
    ''' </summary>
    Public PNL_03_PUCE002 As New Panel ''' >  note "Re" (_______________) / Partition
    Public PNL_03_PUCE003 As New Panel ''' >  note "Mi" (_______________) / Partition
    Public PNL_03_PUCE004 As New Panel ''' >  note "Fa" (_______________) / Partition
    Public PNL_03_PUCE005 As New Panel ''' >  note "Sol" (_______________) / Partition
    Public PNL_03_PUCE006 As New Panel ''' >  note "La" (_______________) / Partition
    Public PNL_03_PUCE007 As New Panel ''' >  note "Lab" (_______________) / Partition
    Public PNL_03_PUCE008 As New Panel ''' >  note "Si b" (_______________)  / Partition
    Public PNL_03_PUCE009 As New Panel ''' >  note "Si" (_______________) / Partition
    Public PNL_03_PUCE010 As New Panel ''' >  note "Si #" (_______________) / Partition
    Public PNL_03_PUCE011 As New Panel ''' >  note "Do #" (_______________) / Partition
    Public PNL_03_PUCE012 As New Panel ''' >  note "Ré #" (_______________) / Partition
    Public PNL_03_PUCE013 As New Panel ''' >  note "Ré b" (_______________) / Partition
    Public PNL_03_PUCE014 As New Panel ''' >  note "Mi b" (_______________) / Partition
    Public PNL_03_PUCE015 As New Panel ''' >  note "Fa #" (_______________) / Partition
    Public PNL_03_PUCE016 As New Panel ''' >  note "Sol #" (_______________)  / Partition
    Public PNL_03_PUCE017 As New Panel ''' >  note "Sol b" (_______________) / Partition


    '''  > NOTES 8M / 23*3

    Public PNL_03_PUCE018 As New Panel ''' >  note "Do" (_______________)
    ''' <summary>
    ''' This block starts with PUCE018, declared just above, and runs to PUCE089: 8 rows of 9, or 72
    ''' panels. Numbering continues straight on from the previous block without gaps. Inserting a
    ''' row here would mean renaming every later panel to keep the sequence unbroken.
    ''' </summary>
    Public PNL_03_PUCE019 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE020 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE021 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE022 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE023 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE024 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE025 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE026 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Second row of nine: 027 to 035.
    ''' </summary>
    Public PNL_03_PUCE027 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE028 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE029 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE030 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE031 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE032 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE033 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE034 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE035 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Third row of nine: 036 to 044.
    ''' </summary>
    Public PNL_03_PUCE036 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE037 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE038 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE039 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE040 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE041 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE042 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE043 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE044 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Fourth row of nine: 045 to 053.
    ''' </summary>
    Public PNL_03_PUCE045 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE046 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE047 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE048 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE049 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE050 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE051 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE052 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE053 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Fifth row of nine: 054 to 062.
    ''' </summary>
    Public PNL_03_PUCE054 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE055 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE056 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE057 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE058 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE059 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE060 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE061 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE062 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Sixth row of nine: 063 to 071.
    ''' </summary>
    Public PNL_03_PUCE063 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE064 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE065 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE066 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE067 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE068 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE069 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE070 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE071 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Seventh row of nine: 072 to 080.
    ''' </summary>
    Public PNL_03_PUCE072 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE073 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE074 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE075 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE076 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE077 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE078 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE079 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE080 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Eighth and last row of nine: 081 to 089.
    ''' </summary>
    Public PNL_03_PUCE081 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE082 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE083 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE084 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE085 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE086 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE087 As New Panel ''' >  note "Lab" (_______________)
    Public PNL_03_PUCE088 As New Panel ''' >  note "Si b" (_______________)
    Public PNL_03_PUCE089 As New Panel ''' >  note "Si" (_______________)

    '''  > NOTES 7M / 23*3

    Public PNL_03_PUCE090 As New Panel ''' >  note "Do" (_______________)
    ''' <summary>
    ''' This block starts with PUCE090, declared just above, and runs to PUCE166: 11 rows of 7, or
    ''' 77 panels.
    ''' </summary>
    Public PNL_03_PUCE091 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE092 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE093 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE094 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE095 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE096 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Second row of seven: 097 to 103.
    ''' </summary>
    Public PNL_03_PUCE097 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE098 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE099 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE100 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE101 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE102 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE103 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Third row of seven: 104 to 110.
    ''' </summary>
    Public PNL_03_PUCE104 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE105 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE106 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE107 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE108 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE109 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE110 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Fourth row of seven: 111 to 117.
    ''' </summary>
    Public PNL_03_PUCE111 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE112 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE113 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE114 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE115 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE116 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE117 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Fifth row of seven: 118 to 124.
    ''' </summary>
    Public PNL_03_PUCE118 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE119 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE120 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE121 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE122 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE123 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE124 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Sixth row of seven: 125 to 131.
    ''' </summary>
    Public PNL_03_PUCE125 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE126 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE127 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE128 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE129 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE130 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE131 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Seventh row of seven: 132 to 138.
    ''' </summary>
    Public PNL_03_PUCE132 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE133 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE134 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE135 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE136 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE137 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE138 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Eighth row of seven: 139 to 145.
    ''' </summary>
    Public PNL_03_PUCE139 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE140 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE141 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE142 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE143 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE144 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE145 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Ninth row of seven: 146 to 152.
    ''' </summary>
    Public PNL_03_PUCE146 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE147 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE148 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE149 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE150 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE151 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE152 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Tenth row of seven: 153 to 159.
    ''' </summary>
    Public PNL_03_PUCE153 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE154 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE155 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE156 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE157 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE158 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE159 As New Panel ''' >  note "Si" (_______________)

    ''' <summary>
    ''' Eleventh and last row of seven: 160 to 166.
    ''' </summary>
    Public PNL_03_PUCE160 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE161 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE162 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE163 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE164 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE165 As New Panel ''' >  note "La" (_______________)
    Public PNL_03_PUCE166 As New Panel ''' >  note "Si" (_______________)

    '''  > NOTES 6M / 23*3

    Public PNL_03_PUCE167 As New Panel ''' >  note "Do" (_______________)
    ''' <summary>
    ''' This block starts with PUCE167, declared just above, and runs to PUCE262: 16 rows of 6, or
    ''' 96 panels.
    ''' </summary>
    Public PNL_03_PUCE168 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE169 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE170 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE171 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE172 As New Panel ''' >  note "La" (_______________) 

    ''' <summary>
    ''' Second row of six: 173 to 178.
    ''' </summary>
    Public PNL_03_PUCE173 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE174 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE175 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE176 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE177 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE178 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Third row of six: 179 to 184.
    ''' </summary>
    Public PNL_03_PUCE179 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE180 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE181 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE182 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE183 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE184 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Fourth row of six: 185 to 190.
    ''' </summary>
    Public PNL_03_PUCE185 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE186 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE187 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE188 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE189 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE190 As New Panel ''' >  note "La " (_______________)

    ''' <summary>
    ''' Fifth row of six: 191 to 196.
    ''' </summary>
    Public PNL_03_PUCE191 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE192 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE193 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE194 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE195 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE196 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Sixth row of six: 197 to 202.
    ''' </summary>
    Public PNL_03_PUCE197 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE198 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE199 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE200 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE201 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE202 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Seventh row of six: 203 to 208.
    ''' </summary>
    Public PNL_03_PUCE203 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE204 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE205 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE206 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE207 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE208 As New Panel ''' >  note "La" (_______________) 

    ''' <summary>
    ''' Eighth row of six: 209 to 214.
    ''' </summary>
    Public PNL_03_PUCE209 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE210 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE211 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE212 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE213 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE214 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Ninth row of six: 215 to 220.
    ''' </summary>
    Public PNL_03_PUCE215 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE216 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE217 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE218 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE219 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE220 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Tenth row of six: 221 to 226.
    ''' </summary>
    Public PNL_03_PUCE221 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE222 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE223 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE224 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE225 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE226 As New Panel ''' >  note "La" (_______________) 

    ''' <summary>
    ''' Eleventh row of six: 227 to 232.
    ''' </summary>
    Public PNL_03_PUCE227 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE228 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE229 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE230 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE231 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE232 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Twelfth row of six: 233 to 238.
    ''' </summary>
    Public PNL_03_PUCE233 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE234 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE235 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE236 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE237 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE238 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Thirteenth row of six: 239 to 244.
    ''' </summary>
    Public PNL_03_PUCE239 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE240 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE241 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE242 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE243 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE244 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Fourteenth row of six: 245 to 250.
    ''' </summary>
    Public PNL_03_PUCE245 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE246 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE247 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE248 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE249 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE250 As New Panel ''' >  note "La" (_______________) 

    ''' <summary>
    ''' Fifteenth row of six: 251 to 256.
    ''' </summary>
    Public PNL_03_PUCE251 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE252 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE253 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE254 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE255 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE256 As New Panel ''' >  note "La" (_______________)

    ''' <summary>
    ''' Sixteenth and last row of six: 257 to 262.
    ''' </summary>
    Public PNL_03_PUCE257 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE258 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE259 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE260 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE261 As New Panel ''' >  note "Sol" (_______________)
    Public PNL_03_PUCE262 As New Panel ''' >  note "La" (_______________)

    '''  > NOTES 5M / 23*3

    Public PNL_03_PUCE263 As New Panel ''' >  note "Do" (_______________)
    ''' <summary>
    ''' This block starts with PUCE263, declared just above, and runs to PUCE384, or 122 panels.
    ''' That is 24 full rows of 5, from 263 to 382, plus the two panels in the last row.
    ''' </summary>
    Public PNL_03_PUCE264 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE265 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE266 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE267 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Second row of five: 268 to 272.
    ''' </summary>
    Public PNL_03_PUCE268 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE269 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE270 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE271 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE272 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Third row of five: 273 to 277.
    ''' </summary>
    Public PNL_03_PUCE273 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE274 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE275 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE276 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE277 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Fourth row of five: 278 to 282.
    ''' </summary>
    Public PNL_03_PUCE278 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE279 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE280 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE281 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE282 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Fifth row of five: 283 to 287.
    ''' </summary>
    Public PNL_03_PUCE283 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE284 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE285 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE286 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE287 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Sixth row of five: 288 to 292.
    ''' </summary>
    Public PNL_03_PUCE288 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE289 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE290 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE291 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE292 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Seventh row of five: 293 to 297.
    ''' </summary>
    Public PNL_03_PUCE293 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE294 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE295 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE296 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE297 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Eighth row of five: 298 to 302.
    ''' </summary>
    Public PNL_03_PUCE298 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE299 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE300 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE301 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE302 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Ninth row of five: 303 to 307.
    ''' </summary>
    Public PNL_03_PUCE303 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE304 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE305 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE306 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE307 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Tenth row of five: 308 to 312.
    ''' </summary>
    Public PNL_03_PUCE308 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE309 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE310 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE311 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE312 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Eleventh row of five: 313 to 317.
    ''' </summary>
    Public PNL_03_PUCE313 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE314 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE315 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE316 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE317 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Twelfth row of five: 318 to 322.
    ''' </summary>
    Public PNL_03_PUCE318 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE319 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE320 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE321 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE322 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Thirteenth row of five: 323 to 327.
    ''' </summary>
    Public PNL_03_PUCE323 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE324 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE325 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE326 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE327 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Fourteenth row of five: 328 to 332.
    ''' </summary>
    Public PNL_03_PUCE328 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE329 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE330 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE331 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE332 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Fifteenth row of five: 333 to 337.
    ''' </summary>
    Public PNL_03_PUCE333 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE334 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE335 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE336 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE337 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Sixteenth row of five: 338 to 342.
    ''' </summary>
    Public PNL_03_PUCE338 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE339 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE340 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE341 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE342 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Seventeenth row of five: 343 to 347.
    ''' </summary>
    Public PNL_03_PUCE343 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE344 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE345 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE346 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE347 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Eighteenth row of five: 348 to 352.
    ''' </summary>
    Public PNL_03_PUCE348 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE349 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE350 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE351 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE352 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Nineteenth row of five: 353 to 357.
    ''' </summary>
    Public PNL_03_PUCE353 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE354 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE355 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE356 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE357 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Twentieth row of five: 358 to 362.
    ''' </summary>
    Public PNL_03_PUCE358 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE359 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE360 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE361 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE362 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Twenty-first row of five: 363 to 367.
    ''' </summary>
    Public PNL_03_PUCE363 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE364 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE365 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE366 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE367 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Twenty-second row of five: 368 to 372.
    ''' </summary>
    Public PNL_03_PUCE368 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE369 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE370 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE371 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE372 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Twenty-third row of five: 373 to 377.
    ''' </summary>
    Public PNL_03_PUCE373 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE374 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE375 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE376 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE377 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' Twenty-fourth row of five: 378 to 382.
    ''' </summary>
    Public PNL_03_PUCE378 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE379 As New Panel ''' >  note "Re" (_______________)
    Public PNL_03_PUCE380 As New Panel ''' >  note "Mi" (_______________)
    Public PNL_03_PUCE381 As New Panel ''' >  note "Fa" (_______________)
    Public PNL_03_PUCE382 As New Panel ''' >  note "Sol" (_______________)

    ''' <summary>
    ''' This row declares only two panels, 383 and 384, which end the PUCE numbering. Code that
    ''' walks rows of five must stop at 384.
    ''' </summary>
    Public PNL_03_PUCE383 As New Panel ''' >  note "Do" (_______________)
    Public PNL_03_PUCE384 As New Panel ''' >  note "Re" (_______________)

#End Region

#Region " PNL_04 MUSICAL GAME MANAGEMENT VARIABLES "

    '''    >>>  VARIABLES - PANEL_4 - 04 / 23

    Friend WithEvents PNL_04_CBX1 As New System.Windows.Forms.ComboBox ''' > Combo Box MESURES

    ''' <summary>
    ''' The labels are named LB{row}_{column}_{slot}. Each row and column pair has five labels,
    ''' slots 0 to 4, whose roles are given by the comments on each line. Rows differ in width, so
    ''' any loop over this grid needs the last column of each row, not one shared bound. Row 0 runs
    ''' from column 0 to 11: 12 groups, 60 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB0_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-0 / TEMPS
    Friend WithEvents PNL_04_LB0_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-0 / Mesure n° 
    Friend WithEvents PNL_04_LB0_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-0
    Friend WithEvents PNL_04_LB0_0_3 As New System.Windows.Forms.Label ''' > Label Note 3-0
    Friend WithEvents PNL_04_LB0_0_4 As New System.Windows.Forms.Label ''' > Label Note 4-0

    Friend WithEvents PNL_04_LB0_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-1 / TEMPS
    Friend WithEvents PNL_04_LB0_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-1 / Mesure n° 
    Friend WithEvents PNL_04_LB0_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-1
    Friend WithEvents PNL_04_LB0_1_3 As New System.Windows.Forms.Label ''' > Label Note 3-1
    Friend WithEvents PNL_04_LB0_1_4 As New System.Windows.Forms.Label ''' > Label Note 4-1

    Friend WithEvents PNL_04_LB0_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-2 / TEMPS
    Friend WithEvents PNL_04_LB0_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-2 / Mesure n° 
    Friend WithEvents PNL_04_LB0_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-2
    Friend WithEvents PNL_04_LB0_2_3 As New System.Windows.Forms.Label ''' > Label Note 3-2
    Friend WithEvents PNL_04_LB0_2_4 As New System.Windows.Forms.Label ''' > Label Note 4-2
    Friend WithEvents PNL_04_LB0_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-3 / TEMPS
    Friend WithEvents PNL_04_LB0_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-3 / Mesure n° 
    Friend WithEvents PNL_04_LB0_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-3
    Friend WithEvents PNL_04_LB0_3_3 As New System.Windows.Forms.Label ''' > Label Note 3-3
    Friend WithEvents PNL_04_LB0_3_4 As New System.Windows.Forms.Label ''' > Label Note 4-3
    Friend WithEvents PNL_04_LB0_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-4 / TEMPS
    Friend WithEvents PNL_04_LB0_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-4 / Mesure n° 
    Friend WithEvents PNL_04_LB0_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-4
    Friend WithEvents PNL_04_LB0_4_3 As New System.Windows.Forms.Label ''' > Label Note 3-4
    Friend WithEvents PNL_04_LB0_4_4 As New System.Windows.Forms.Label ''' > Label Note 4-4
    Friend WithEvents PNL_04_LB0_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-5 / TEMPS
    Friend WithEvents PNL_04_LB0_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-5 / Mesure n° 
    Friend WithEvents PNL_04_LB0_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-5
    Friend WithEvents PNL_04_LB0_5_3 As New System.Windows.Forms.Label ''' > Label Note 3-5
    Friend WithEvents PNL_04_LB0_5_4 As New System.Windows.Forms.Label ''' > Label Note 4-5
    Friend WithEvents PNL_04_LB0_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-6 / TEMPS
    Friend WithEvents PNL_04_LB0_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-6 / Mesure n° 
    Friend WithEvents PNL_04_LB0_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-6
    Friend WithEvents PNL_04_LB0_6_3 As New System.Windows.Forms.Label ''' > Label Note 3-6
    Friend WithEvents PNL_04_LB0_6_4 As New System.Windows.Forms.Label ''' > Label Note 4-6
    Friend WithEvents PNL_04_LB0_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-7 / TEMPS
    Friend WithEvents PNL_04_LB0_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-7 / Mesure n° 
    Friend WithEvents PNL_04_LB0_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-7
    Friend WithEvents PNL_04_LB0_7_3 As New System.Windows.Forms.Label ''' > Label Note 3-7
    Friend WithEvents PNL_04_LB0_7_4 As New System.Windows.Forms.Label ''' > Label Note 4-7
    Friend WithEvents PNL_04_LB0_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-8 / TEMPS
    Friend WithEvents PNL_04_LB0_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-8 / Mesure n° 
    Friend WithEvents PNL_04_LB0_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-8
    Friend WithEvents PNL_04_LB0_8_3 As New System.Windows.Forms.Label ''' > Label Note 3-8
    Friend WithEvents PNL_04_LB0_8_4 As New System.Windows.Forms.Label ''' > Label Note 4-8
    Friend WithEvents PNL_04_LB0_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-9 / TEMPS
    Friend WithEvents PNL_04_LB0_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-9 / Mesure n° 
    Friend WithEvents PNL_04_LB0_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-9
    Friend WithEvents PNL_04_LB0_9_3 As New System.Windows.Forms.Label ''' > Label Note 3-9
    Friend WithEvents PNL_04_LB0_9_4 As New System.Windows.Forms.Label ''' > Label Note 4-9
    Friend WithEvents PNL_04_LB0_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-10 / TEMPS
    Friend WithEvents PNL_04_LB0_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-10 / Mesure n° 
    Friend WithEvents PNL_04_LB0_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-10
    Friend WithEvents PNL_04_LB0_10_3 As New System.Windows.Forms.Label ''' > Label Note 3-10
    Friend WithEvents PNL_04_LB0_10_4 As New System.Windows.Forms.Label ''' > Label Note 4-10
    Friend WithEvents PNL_04_LB0_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 0-11 / TEMPS
    Friend WithEvents PNL_04_LB0_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-11 / Mesure n° 
    Friend WithEvents PNL_04_LB0_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-11
    Friend WithEvents PNL_04_LB0_11_3 As New System.Windows.Forms.Label ''' > Label Note 3-11
    Friend WithEvents PNL_04_LB0_11_4 As New System.Windows.Forms.Label ''' > Label Note 4-11

    ''' <summary>
    ''' Row 1 runs from column 0 to 12: 13 groups, 65 labels, one column more than row 0.
    ''' </summary>
    Friend WithEvents PNL_04_LB1_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-0 / TEMPS
    Friend WithEvents PNL_04_LB1_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-0 / Mesure n° 
    Friend WithEvents PNL_04_LB1_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-0
    Friend WithEvents PNL_04_LB1_0_3 As New System.Windows.Forms.Label ''' > Label Note 3-0
    Friend WithEvents PNL_04_LB1_0_4 As New System.Windows.Forms.Label ''' > Label Note 4-0

    Friend WithEvents PNL_04_LB1_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-1 / TEMPS
    Friend WithEvents PNL_04_LB1_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-1 / Mesure n° 
    Friend WithEvents PNL_04_LB1_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-1
    Friend WithEvents PNL_04_LB1_1_3 As New System.Windows.Forms.Label ''' > Label Note 3-1
    Friend WithEvents PNL_04_LB1_1_4 As New System.Windows.Forms.Label ''' > Label Note 4-1

    Friend WithEvents PNL_04_LB1_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-2 / TEMPS
    Friend WithEvents PNL_04_LB1_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-2 / Mesure n° 
    Friend WithEvents PNL_04_LB1_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-2
    Friend WithEvents PNL_04_LB1_2_3 As New System.Windows.Forms.Label ''' > Label Note 3-2
    Friend WithEvents PNL_04_LB1_2_4 As New System.Windows.Forms.Label ''' > Label Note 4-2
    Friend WithEvents PNL_04_LB1_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-3 / TEMPS
    Friend WithEvents PNL_04_LB1_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-3 / Mesure n° 
    Friend WithEvents PNL_04_LB1_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-3
    Friend WithEvents PNL_04_LB1_3_3 As New System.Windows.Forms.Label ''' > Label Note 3-3
    Friend WithEvents PNL_04_LB1_3_4 As New System.Windows.Forms.Label ''' > Label Note 4-3
    Friend WithEvents PNL_04_LB1_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-4 / TEMPS
    Friend WithEvents PNL_04_LB1_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-4 / Mesure n° 
    Friend WithEvents PNL_04_LB1_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-4
    Friend WithEvents PNL_04_LB1_4_3 As New System.Windows.Forms.Label ''' > Label Note 3-4
    Friend WithEvents PNL_04_LB1_4_4 As New System.Windows.Forms.Label ''' > Label Note 4-4
    Friend WithEvents PNL_04_LB1_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-5 / TEMPS
    Friend WithEvents PNL_04_LB1_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-5 / Mesure n° 
    Friend WithEvents PNL_04_LB1_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-5
    Friend WithEvents PNL_04_LB1_5_3 As New System.Windows.Forms.Label ''' > Label Note 3-5
    Friend WithEvents PNL_04_LB1_5_4 As New System.Windows.Forms.Label ''' > Label Note 4-5
    Friend WithEvents PNL_04_LB1_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-6 / TEMPS
    Friend WithEvents PNL_04_LB1_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-6 / Mesure n° 
    Friend WithEvents PNL_04_LB1_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-6
    Friend WithEvents PNL_04_LB1_6_3 As New System.Windows.Forms.Label ''' > Label Note 3-6
    Friend WithEvents PNL_04_LB1_6_4 As New System.Windows.Forms.Label ''' > Label Note 4-6
    Friend WithEvents PNL_04_LB1_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-7 / TEMPS
    Friend WithEvents PNL_04_LB1_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-7 / Mesure n° 
    Friend WithEvents PNL_04_LB1_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-7
    Friend WithEvents PNL_04_LB1_7_3 As New System.Windows.Forms.Label ''' > Label Note 3-7
    Friend WithEvents PNL_04_LB1_7_4 As New System.Windows.Forms.Label ''' > Label Note 4-7
    Friend WithEvents PNL_04_LB1_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-8 / TEMPS
    Friend WithEvents PNL_04_LB1_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-8 / Mesure n° 
    Friend WithEvents PNL_04_LB1_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-8
    Friend WithEvents PNL_04_LB1_8_3 As New System.Windows.Forms.Label ''' > Label Note 3-8
    Friend WithEvents PNL_04_LB1_8_4 As New System.Windows.Forms.Label ''' > Label Note 4-8
    Friend WithEvents PNL_04_LB1_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-9 / TEMPS
    Friend WithEvents PNL_04_LB1_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-9 / Mesure n° 
    Friend WithEvents PNL_04_LB1_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-9
    Friend WithEvents PNL_04_LB1_9_3 As New System.Windows.Forms.Label ''' > Label Note 3-9
    Friend WithEvents PNL_04_LB1_9_4 As New System.Windows.Forms.Label ''' > Label Note 4-9
    Friend WithEvents PNL_04_LB1_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-10 / TEMPS
    Friend WithEvents PNL_04_LB1_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-10 / Mesure n° 
    Friend WithEvents PNL_04_LB1_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-10
    Friend WithEvents PNL_04_LB1_10_3 As New System.Windows.Forms.Label ''' > Label Note 3-10
    Friend WithEvents PNL_04_LB1_10_4 As New System.Windows.Forms.Label ''' > Label Note 4-10
    Friend WithEvents PNL_04_LB1_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-11 / TEMPS
    Friend WithEvents PNL_04_LB1_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-11 / Mesure n° 
    Friend WithEvents PNL_04_LB1_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-11
    Friend WithEvents PNL_04_LB1_11_3 As New System.Windows.Forms.Label ''' > Label Note 3-11
    Friend WithEvents PNL_04_LB1_11_4 As New System.Windows.Forms.Label ''' > Label Note 4-11
    Friend WithEvents PNL_04_LB1_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 1-12 / TEMPS
    Friend WithEvents PNL_04_LB1_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 1-12 / Mesure n° 
    Friend WithEvents PNL_04_LB1_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-12
    Friend WithEvents PNL_04_LB1_12_3 As New System.Windows.Forms.Label ''' > Label Note 3-12
    Friend WithEvents PNL_04_LB1_12_4 As New System.Windows.Forms.Label ''' > Label Note 4-12

    ''' <summary>
    ''' Row 2 runs from column 0 to 6: 7 groups, 35 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB2_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 2-0 / TEMPS
    Friend WithEvents PNL_04_LB2_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 2-0 / Mesure n° 
    Friend WithEvents PNL_04_LB2_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-0
    Friend WithEvents PNL_04_LB2_0_3 As New System.Windows.Forms.Label ''' > Label Note 3-0
    Friend WithEvents PNL_04_LB2_0_4 As New System.Windows.Forms.Label ''' > Label Note 4-0

    Friend WithEvents PNL_04_LB2_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 2-1 / TEMPS
    Friend WithEvents PNL_04_LB2_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 2-1 / Mesure n° 
    Friend WithEvents PNL_04_LB2_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-1
    Friend WithEvents PNL_04_LB2_1_3 As New System.Windows.Forms.Label ''' > Label Note 3-1
    Friend WithEvents PNL_04_LB2_1_4 As New System.Windows.Forms.Label ''' > Label Note 4-1

    Friend WithEvents PNL_04_LB2_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 2-2 / TEMPS
    Friend WithEvents PNL_04_LB2_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 2-2 / Mesure n° 
    Friend WithEvents PNL_04_LB2_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-2
    Friend WithEvents PNL_04_LB2_2_3 As New System.Windows.Forms.Label ''' > Label Note 3-2
    Friend WithEvents PNL_04_LB2_2_4 As New System.Windows.Forms.Label ''' > Label Note 4-2
    Friend WithEvents PNL_04_LB2_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 2-3 / TEMPS
    Friend WithEvents PNL_04_LB2_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 2-3 / Mesure n° 
    Friend WithEvents PNL_04_LB2_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-3
    Friend WithEvents PNL_04_LB2_3_3 As New System.Windows.Forms.Label ''' > Label Note 3-3
    Friend WithEvents PNL_04_LB2_3_4 As New System.Windows.Forms.Label ''' > Label Note 4-3
    Friend WithEvents PNL_04_LB2_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 2-4 / TEMPS
    Friend WithEvents PNL_04_LB2_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 2-4 / Mesure n° 
    Friend WithEvents PNL_04_LB2_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-4
    Friend WithEvents PNL_04_LB2_4_3 As New System.Windows.Forms.Label ''' > Label Note 3-4
    Friend WithEvents PNL_04_LB2_4_4 As New System.Windows.Forms.Label ''' > Label Note 4-4
    Friend WithEvents PNL_04_LB2_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 2-5 / TEMPS
    Friend WithEvents PNL_04_LB2_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 2-5 / Mesure n° 
    Friend WithEvents PNL_04_LB2_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-5
    Friend WithEvents PNL_04_LB2_5_3 As New System.Windows.Forms.Label ''' > Label Note 3-5
    Friend WithEvents PNL_04_LB2_5_4 As New System.Windows.Forms.Label ''' > Label Note 4-5
    Friend WithEvents PNL_04_LB2_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 2-6 / TEMPS
    Friend WithEvents PNL_04_LB2_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 2-6 / Mesure n° 
    Friend WithEvents PNL_04_LB2_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 2-6
    Friend WithEvents PNL_04_LB2_6_3 As New System.Windows.Forms.Label ''' > Label Note 3-6
    Friend WithEvents PNL_04_LB2_6_4 As New System.Windows.Forms.Label ''' > Label Note 4-6

    ''' <summary>
    ''' Row 3 runs from column 0 to 9: 10 groups, 50 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB3_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-0 / TEMPS
    Friend WithEvents PNL_04_LB3_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-0 / Mesure n° 
    Friend WithEvents PNL_04_LB3_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-0
    Friend WithEvents PNL_04_LB3_0_3 As New System.Windows.Forms.Label ''' > Label Note 3-0
    Friend WithEvents PNL_04_LB3_0_4 As New System.Windows.Forms.Label ''' > Label Note 4-0

    Friend WithEvents PNL_04_LB3_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-1 / TEMPS
    Friend WithEvents PNL_04_LB3_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-1 / Mesure n° 
    Friend WithEvents PNL_04_LB3_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-1
    Friend WithEvents PNL_04_LB3_1_3 As New System.Windows.Forms.Label ''' > Label Note 3-1
    Friend WithEvents PNL_04_LB3_1_4 As New System.Windows.Forms.Label ''' > Label Note 4-1

    Friend WithEvents PNL_04_LB3_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-2 / TEMPS
    Friend WithEvents PNL_04_LB3_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-2 / Mesure n° 
    Friend WithEvents PNL_04_LB3_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-2
    Friend WithEvents PNL_04_LB3_2_3 As New System.Windows.Forms.Label ''' > Label Note 3-2
    Friend WithEvents PNL_04_LB3_2_4 As New System.Windows.Forms.Label ''' > Label Note 4-2
    Friend WithEvents PNL_04_LB3_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-3 / TEMPS
    Friend WithEvents PNL_04_LB3_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-3 / Mesure n° 
    Friend WithEvents PNL_04_LB3_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-3
    Friend WithEvents PNL_04_LB3_3_3 As New System.Windows.Forms.Label ''' > Label Note 3-3
    Friend WithEvents PNL_04_LB3_3_4 As New System.Windows.Forms.Label ''' > Label Note 4-3
    Friend WithEvents PNL_04_LB3_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-4 / TEMPS
    Friend WithEvents PNL_04_LB3_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-4 / Mesure n° 
    Friend WithEvents PNL_04_LB3_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-4
    Friend WithEvents PNL_04_LB3_4_3 As New System.Windows.Forms.Label ''' > Label Note 3-4
    Friend WithEvents PNL_04_LB3_4_4 As New System.Windows.Forms.Label ''' > Label Note 4-4
    Friend WithEvents PNL_04_LB3_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-5 / TEMPS
    Friend WithEvents PNL_04_LB3_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-5 / Mesure n° 
    Friend WithEvents PNL_04_LB3_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-5
    Friend WithEvents PNL_04_LB3_5_3 As New System.Windows.Forms.Label ''' > Label Note 3-5
    Friend WithEvents PNL_04_LB3_5_4 As New System.Windows.Forms.Label ''' > Label Note 4-5
    Friend WithEvents PNL_04_LB3_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-6 / TEMPS
    Friend WithEvents PNL_04_LB3_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-6 / Mesure n° 
    Friend WithEvents PNL_04_LB3_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-6
    Friend WithEvents PNL_04_LB3_6_3 As New System.Windows.Forms.Label ''' > Label Note 3-6
    Friend WithEvents PNL_04_LB3_6_4 As New System.Windows.Forms.Label ''' > Label Note 4-6
    Friend WithEvents PNL_04_LB3_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-7 / TEMPS
    Friend WithEvents PNL_04_LB3_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-7 / Mesure n° 
    Friend WithEvents PNL_04_LB3_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-7
    Friend WithEvents PNL_04_LB3_7_3 As New System.Windows.Forms.Label ''' > Label Note 3-7
    Friend WithEvents PNL_04_LB3_7_4 As New System.Windows.Forms.Label ''' > Label Note 4-7
    Friend WithEvents PNL_04_LB3_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-8 / TEMPS
    Friend WithEvents PNL_04_LB3_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-8 / Mesure n° 
    Friend WithEvents PNL_04_LB3_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-8
    Friend WithEvents PNL_04_LB3_8_3 As New System.Windows.Forms.Label ''' > Label Note 3-8
    Friend WithEvents PNL_04_LB3_8_4 As New System.Windows.Forms.Label ''' > Label Note 4-8
    Friend WithEvents PNL_04_LB3_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 3-9 / TEMPS
    Friend WithEvents PNL_04_LB3_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 3-9 / Mesure n° 
    Friend WithEvents PNL_04_LB3_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 3-9
    Friend WithEvents PNL_04_LB3_9_3 As New System.Windows.Forms.Label ''' > Label Note 3-9
    Friend WithEvents PNL_04_LB3_9_4 As New System.Windows.Forms.Label ''' > Label Note 4-9

    ''' <summary>
    ''' Row 4 runs from column 0 to 20: 21 groups, 105 labels. This is the widest row in the grid.
    ''' </summary>
    Friend WithEvents PNL_04_LB4_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-0 / TEMPS
    Friend WithEvents PNL_04_LB4_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-0 / Mesure n° 
    Friend WithEvents PNL_04_LB4_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-0
    Friend WithEvents PNL_04_LB4_0_3 As New System.Windows.Forms.Label ''' > Label Note 4-0
    Friend WithEvents PNL_04_LB4_0_4 As New System.Windows.Forms.Label ''' > Label Note 4-0

    Friend WithEvents PNL_04_LB4_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-1 / TEMPS
    Friend WithEvents PNL_04_LB4_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-1 / Mesure n° 
    Friend WithEvents PNL_04_LB4_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-1
    Friend WithEvents PNL_04_LB4_1_3 As New System.Windows.Forms.Label ''' > Label Note 4-1
    Friend WithEvents PNL_04_LB4_1_4 As New System.Windows.Forms.Label ''' > Label Note 4-1

    Friend WithEvents PNL_04_LB4_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-2 / TEMPS
    Friend WithEvents PNL_04_LB4_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-2 / Mesure n° 
    Friend WithEvents PNL_04_LB4_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-2
    Friend WithEvents PNL_04_LB4_2_3 As New System.Windows.Forms.Label ''' > Label Note 4-2
    Friend WithEvents PNL_04_LB4_2_4 As New System.Windows.Forms.Label ''' > Label Note 4-2
    Friend WithEvents PNL_04_LB4_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-3 / TEMPS
    Friend WithEvents PNL_04_LB4_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-3 / Mesure n° 
    Friend WithEvents PNL_04_LB4_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-3
    Friend WithEvents PNL_04_LB4_3_3 As New System.Windows.Forms.Label ''' > Label Note 4-3
    Friend WithEvents PNL_04_LB4_3_4 As New System.Windows.Forms.Label ''' > Label Note 4-3
    Friend WithEvents PNL_04_LB4_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-4 / TEMPS
    Friend WithEvents PNL_04_LB4_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-4 / Mesure n° 
    Friend WithEvents PNL_04_LB4_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-4
    Friend WithEvents PNL_04_LB4_4_3 As New System.Windows.Forms.Label ''' > Label Note 4-4
    Friend WithEvents PNL_04_LB4_4_4 As New System.Windows.Forms.Label ''' > Label Note 4-4
    Friend WithEvents PNL_04_LB4_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-5 / TEMPS
    Friend WithEvents PNL_04_LB4_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-5 / Mesure n° 
    Friend WithEvents PNL_04_LB4_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-5
    Friend WithEvents PNL_04_LB4_5_3 As New System.Windows.Forms.Label ''' > Label Note 4-5
    Friend WithEvents PNL_04_LB4_5_4 As New System.Windows.Forms.Label ''' > Label Note 4-5
    Friend WithEvents PNL_04_LB4_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-6 / TEMPS
    Friend WithEvents PNL_04_LB4_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-6 / Mesure n° 
    Friend WithEvents PNL_04_LB4_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-6
    Friend WithEvents PNL_04_LB4_6_3 As New System.Windows.Forms.Label ''' > Label Note 4-6
    Friend WithEvents PNL_04_LB4_6_4 As New System.Windows.Forms.Label ''' > Label Note 4-6
    Friend WithEvents PNL_04_LB4_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-7 / TEMPS
    Friend WithEvents PNL_04_LB4_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-7 / Mesure n° 
    Friend WithEvents PNL_04_LB4_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-7
    Friend WithEvents PNL_04_LB4_7_3 As New System.Windows.Forms.Label ''' > Label Note 4-7
    Friend WithEvents PNL_04_LB4_7_4 As New System.Windows.Forms.Label ''' > Label Note 4-7
    Friend WithEvents PNL_04_LB4_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-8 / TEMPS
    Friend WithEvents PNL_04_LB4_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-8 / Mesure n° 
    Friend WithEvents PNL_04_LB4_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-8
    Friend WithEvents PNL_04_LB4_8_3 As New System.Windows.Forms.Label ''' > Label Note 4-8
    Friend WithEvents PNL_04_LB4_8_4 As New System.Windows.Forms.Label ''' > Label Note 4-8


    ''' <summary>
    ''' Row 4 continues after a blank gap. Columns 9 to 20 belong to the same row as columns 0 to 8
    ''' above.
    ''' </summary>
    Friend WithEvents PNL_04_LB4_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-9 / TEMPS
    Friend WithEvents PNL_04_LB4_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-9 / Mesure n° 
    Friend WithEvents PNL_04_LB4_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-9
    Friend WithEvents PNL_04_LB4_9_3 As New System.Windows.Forms.Label ''' > Label Note 4-9
    Friend WithEvents PNL_04_LB4_9_4 As New System.Windows.Forms.Label ''' > Label Note 4-9

    Friend WithEvents PNL_04_LB4_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-10 / TEMPS
    Friend WithEvents PNL_04_LB4_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-10 / Mesure n° 
    Friend WithEvents PNL_04_LB4_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-10
    Friend WithEvents PNL_04_LB4_10_3 As New System.Windows.Forms.Label ''' > Label Note 4-10
    Friend WithEvents PNL_04_LB4_10_4 As New System.Windows.Forms.Label ''' > Label Note 4-10
    Friend WithEvents PNL_04_LB4_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-11 / TEMPS
    Friend WithEvents PNL_04_LB4_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-11 / Mesure n° 
    Friend WithEvents PNL_04_LB4_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-11
    Friend WithEvents PNL_04_LB4_11_3 As New System.Windows.Forms.Label ''' > Label Note 4-11
    Friend WithEvents PNL_04_LB4_11_4 As New System.Windows.Forms.Label ''' > Label Note 4-11

    Friend WithEvents PNL_04_LB4_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-12 / TEMPS
    Friend WithEvents PNL_04_LB4_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-12 / Mesure n° 
    Friend WithEvents PNL_04_LB4_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-12
    Friend WithEvents PNL_04_LB4_12_3 As New System.Windows.Forms.Label ''' > Label Note 4-12
    Friend WithEvents PNL_04_LB4_12_4 As New System.Windows.Forms.Label ''' > Label Note 4-12

    Friend WithEvents PNL_04_LB4_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-13 / TEMPS
    Friend WithEvents PNL_04_LB4_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-13 / Mesure n° 
    Friend WithEvents PNL_04_LB4_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-13
    Friend WithEvents PNL_04_LB4_13_3 As New System.Windows.Forms.Label ''' > Label Note 4-13
    Friend WithEvents PNL_04_LB4_13_4 As New System.Windows.Forms.Label ''' > Label Note 4-13

    Friend WithEvents PNL_04_LB4_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-14 / TEMPS
    Friend WithEvents PNL_04_LB4_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-14 / Mesure n° 
    Friend WithEvents PNL_04_LB4_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-14
    Friend WithEvents PNL_04_LB4_14_3 As New System.Windows.Forms.Label ''' > Label Note 4-14
    Friend WithEvents PNL_04_LB4_14_4 As New System.Windows.Forms.Label ''' > Label Note 4-14

    Friend WithEvents PNL_04_LB4_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-15 / TEMPS
    Friend WithEvents PNL_04_LB4_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-15 / Mesure n° 
    Friend WithEvents PNL_04_LB4_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-15
    Friend WithEvents PNL_04_LB4_15_3 As New System.Windows.Forms.Label ''' > Label Note 4-15
    Friend WithEvents PNL_04_LB4_15_4 As New System.Windows.Forms.Label ''' > Label Note 4-15

    Friend WithEvents PNL_04_LB4_16_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-16 / TEMPS
    Friend WithEvents PNL_04_LB4_16_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-16 / Mesure n° 
    Friend WithEvents PNL_04_LB4_16_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-16
    Friend WithEvents PNL_04_LB4_16_3 As New System.Windows.Forms.Label ''' > Label Note 4-16
    Friend WithEvents PNL_04_LB4_16_4 As New System.Windows.Forms.Label ''' > Label Note 4-16

    Friend WithEvents PNL_04_LB4_17_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-17 / TEMPS
    Friend WithEvents PNL_04_LB4_17_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-17 / Mesure n° 
    Friend WithEvents PNL_04_LB4_17_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-17
    Friend WithEvents PNL_04_LB4_17_3 As New System.Windows.Forms.Label ''' > Label Note 4-17
    Friend WithEvents PNL_04_LB4_17_4 As New System.Windows.Forms.Label ''' > Label Note 4-17

    Friend WithEvents PNL_04_LB4_18_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-18 / TEMPS
    Friend WithEvents PNL_04_LB4_18_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-18 / Mesure n° 
    Friend WithEvents PNL_04_LB4_18_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-18
    Friend WithEvents PNL_04_LB4_18_3 As New System.Windows.Forms.Label ''' > Label Note 4-18
    Friend WithEvents PNL_04_LB4_18_4 As New System.Windows.Forms.Label ''' > Label Note 4-18

    Friend WithEvents PNL_04_LB4_19_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-19 / TEMPS
    Friend WithEvents PNL_04_LB4_19_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-19 / Mesure n° 
    Friend WithEvents PNL_04_LB4_19_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-19
    Friend WithEvents PNL_04_LB4_19_3 As New System.Windows.Forms.Label ''' > Label Note 4-19
    Friend WithEvents PNL_04_LB4_19_4 As New System.Windows.Forms.Label ''' > Label Note 4-19

    Friend WithEvents PNL_04_LB4_20_0 As New System.Windows.Forms.Label ''' > Label Time > Note 4-20 / TEMPS
    Friend WithEvents PNL_04_LB4_20_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 4-20 / Mesure n° 
    Friend WithEvents PNL_04_LB4_20_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 4-20
    Friend WithEvents PNL_04_LB4_20_3 As New System.Windows.Forms.Label ''' > Label Note 4-20
    Friend WithEvents PNL_04_LB4_20_4 As New System.Windows.Forms.Label ''' > Label Note 4-20

    ''' <summary>
    ''' Row 5 runs from column 0 to 17: 18 groups, 90 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB5_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-0 / TEMPS
    Friend WithEvents PNL_04_LB5_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-0 / Mesure n° 
    Friend WithEvents PNL_04_LB5_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-0
    Friend WithEvents PNL_04_LB5_0_3 As New System.Windows.Forms.Label ''' > Label Note 5-0
    Friend WithEvents PNL_04_LB5_0_4 As New System.Windows.Forms.Label ''' > Label Note 4-0

    Friend WithEvents PNL_04_LB5_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-1 / TEMPS
    Friend WithEvents PNL_04_LB5_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-1 / Mesure n° 
    Friend WithEvents PNL_04_LB5_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-1
    Friend WithEvents PNL_04_LB5_1_3 As New System.Windows.Forms.Label ''' > Label Note 5-1
    Friend WithEvents PNL_04_LB5_1_4 As New System.Windows.Forms.Label ''' > Label Note 5-1

    Friend WithEvents PNL_04_LB5_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-2 / TEMPS
    Friend WithEvents PNL_04_LB5_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-2 / Mesure n° 
    Friend WithEvents PNL_04_LB5_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-2
    Friend WithEvents PNL_04_LB5_2_3 As New System.Windows.Forms.Label ''' > Label Note 5-2
    Friend WithEvents PNL_04_LB5_2_4 As New System.Windows.Forms.Label ''' > Label Note 5-2
    Friend WithEvents PNL_04_LB5_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-3 / TEMPS
    Friend WithEvents PNL_04_LB5_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-3 / Mesure n° 
    Friend WithEvents PNL_04_LB5_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-3
    Friend WithEvents PNL_04_LB5_3_3 As New System.Windows.Forms.Label ''' > Label Note 5-3
    Friend WithEvents PNL_04_LB5_3_4 As New System.Windows.Forms.Label ''' > Label Note 5-3
    Friend WithEvents PNL_04_LB5_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-4 / TEMPS
    Friend WithEvents PNL_04_LB5_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-4 / Mesure n° 
    Friend WithEvents PNL_04_LB5_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-4
    Friend WithEvents PNL_04_LB5_4_3 As New System.Windows.Forms.Label ''' > Label Note 5-4
    Friend WithEvents PNL_04_LB5_4_4 As New System.Windows.Forms.Label ''' > Label Note 5-4
    Friend WithEvents PNL_04_LB5_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-5 / TEMPS
    Friend WithEvents PNL_04_LB5_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-5 / Mesure n° 
    Friend WithEvents PNL_04_LB5_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-5
    Friend WithEvents PNL_04_LB5_5_3 As New System.Windows.Forms.Label ''' > Label Note 5-5
    Friend WithEvents PNL_04_LB5_5_4 As New System.Windows.Forms.Label ''' > Label Note 5-5
    Friend WithEvents PNL_04_LB5_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-6 / TEMPS
    Friend WithEvents PNL_04_LB5_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-6 / Mesure n° 
    Friend WithEvents PNL_04_LB5_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-6
    Friend WithEvents PNL_04_LB5_6_3 As New System.Windows.Forms.Label ''' > Label Note 5-6
    Friend WithEvents PNL_04_LB5_6_4 As New System.Windows.Forms.Label ''' > Label Note 5-6
    Friend WithEvents PNL_04_LB5_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-7 / TEMPS
    Friend WithEvents PNL_04_LB5_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-7 / Mesure n° 
    Friend WithEvents PNL_04_LB5_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-7
    Friend WithEvents PNL_04_LB5_7_3 As New System.Windows.Forms.Label ''' > Label Note 5-7
    Friend WithEvents PNL_04_LB5_7_4 As New System.Windows.Forms.Label ''' > Label Note 5-7
    Friend WithEvents PNL_04_LB5_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-8 / TEMPS
    Friend WithEvents PNL_04_LB5_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-8 / Mesure n° 
    Friend WithEvents PNL_04_LB5_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-8
    Friend WithEvents PNL_04_LB5_8_3 As New System.Windows.Forms.Label ''' > Label Note 5-8
    Friend WithEvents PNL_04_LB5_8_4 As New System.Windows.Forms.Label ''' > Label Note 5-8

    ''' <summary>
    ''' Row 5 continues here with columns 9 to 17.
    ''' </summary>
    Friend WithEvents PNL_04_LB5_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-9 / TEMPS
    Friend WithEvents PNL_04_LB5_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-9 / Mesure n° 
    Friend WithEvents PNL_04_LB5_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-9
    Friend WithEvents PNL_04_LB5_9_3 As New System.Windows.Forms.Label ''' > Label Note 5-9
    Friend WithEvents PNL_04_LB5_9_4 As New System.Windows.Forms.Label ''' > Label Note 5-9

    Friend WithEvents PNL_04_LB5_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-10 / TEMPS
    Friend WithEvents PNL_04_LB5_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-10 / Mesure n° 
    Friend WithEvents PNL_04_LB5_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-10
    Friend WithEvents PNL_04_LB5_10_3 As New System.Windows.Forms.Label ''' > Label Note 5-10
    Friend WithEvents PNL_04_LB5_10_4 As New System.Windows.Forms.Label ''' > Label Note 5-10
    Friend WithEvents PNL_04_LB5_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-11 / TEMPS
    Friend WithEvents PNL_04_LB5_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-11 / Mesure n° 
    Friend WithEvents PNL_04_LB5_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-11
    Friend WithEvents PNL_04_LB5_11_3 As New System.Windows.Forms.Label ''' > Label Note 5-11
    Friend WithEvents PNL_04_LB5_11_4 As New System.Windows.Forms.Label ''' > Label Note 5-11

    Friend WithEvents PNL_04_LB5_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-12 / TEMPS
    Friend WithEvents PNL_04_LB5_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-12 / Mesure n° 
    Friend WithEvents PNL_04_LB5_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-12
    Friend WithEvents PNL_04_LB5_12_3 As New System.Windows.Forms.Label ''' > Label Note 5-12
    Friend WithEvents PNL_04_LB5_12_4 As New System.Windows.Forms.Label ''' > Label Note 5-12

    Friend WithEvents PNL_04_LB5_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-13 / TEMPS
    Friend WithEvents PNL_04_LB5_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-13 / Mesure n° 
    Friend WithEvents PNL_04_LB5_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-13
    Friend WithEvents PNL_04_LB5_13_3 As New System.Windows.Forms.Label ''' > Label Note 5-13
    Friend WithEvents PNL_04_LB5_13_4 As New System.Windows.Forms.Label ''' > Label Note 5-13

    Friend WithEvents PNL_04_LB5_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-14 / TEMPS
    Friend WithEvents PNL_04_LB5_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-14 / Mesure n° 
    Friend WithEvents PNL_04_LB5_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-14
    Friend WithEvents PNL_04_LB5_14_3 As New System.Windows.Forms.Label ''' > Label Note 5-14
    Friend WithEvents PNL_04_LB5_14_4 As New System.Windows.Forms.Label ''' > Label Note 5-14

    Friend WithEvents PNL_04_LB5_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-15 / TEMPS
    Friend WithEvents PNL_04_LB5_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-15 / Mesure n° 
    Friend WithEvents PNL_04_LB5_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-15
    Friend WithEvents PNL_04_LB5_15_3 As New System.Windows.Forms.Label ''' > Label Note 5-15
    Friend WithEvents PNL_04_LB5_15_4 As New System.Windows.Forms.Label ''' > Label Note 5-15

    Friend WithEvents PNL_04_LB5_16_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-16 / TEMPS
    Friend WithEvents PNL_04_LB5_16_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-16 / Mesure n° 
    Friend WithEvents PNL_04_LB5_16_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-16
    Friend WithEvents PNL_04_LB5_16_3 As New System.Windows.Forms.Label ''' > Label Note 5-16
    Friend WithEvents PNL_04_LB5_16_4 As New System.Windows.Forms.Label ''' > Label Note 5-16

    Friend WithEvents PNL_04_LB5_17_0 As New System.Windows.Forms.Label ''' > Label Time > Note 5-17 / TEMPS
    Friend WithEvents PNL_04_LB5_17_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 5-17 / Mesure n° 
    Friend WithEvents PNL_04_LB5_17_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 5-17
    Friend WithEvents PNL_04_LB5_17_3 As New System.Windows.Forms.Label ''' > Label Note 5-17
    Friend WithEvents PNL_04_LB5_17_4 As New System.Windows.Forms.Label ''' > Label Note 5-17


    ''' <summary>
    ''' Row 6 has no LB6 labels. In their place are 20 panels: letters A to E, each with digits 6
    ''' down to 3. They are declared high digit first, so ordering by declaration is not ordering by
    ''' digit.
    ''' </summary>
    Friend WithEvents PNL_04_PNL6_A6 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_A5 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_A4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_A3 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_B6 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_B5 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_B4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_B3 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_C6 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_C5 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_C4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_C3 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_D6 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_D5 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_D4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_D3 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_E6 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_E5 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_E4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_PNL6_E3 As New System.Windows.Forms.Panel

    ''' <summary>
    ''' There is one label for each panel above, with the same name plus L: 20 labels, in the same
    ''' high-digit-first order.
    ''' </summary>
    Friend WithEvents PNL_04_PNL6_A6L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_A5L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_A4L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_A3L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_B6L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_B5L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_B4L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_B3L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_C6L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_C5L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_C4L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_C3L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_D6L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_D5L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_D4L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_D3L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_E6L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_E5L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_E4L As New System.Windows.Forms.Label
    Friend WithEvents PNL_04_PNL6_E3L As New System.Windows.Forms.Label

    ''' <summary>
    ''' Row 7 follows straight after the row 6 panels and runs from column 0 to 15: 16 groups, 80
    ''' labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB7_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-0 / TEMPS
    Friend WithEvents PNL_04_LB7_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-0 / Mesure n° 
    Friend WithEvents PNL_04_LB7_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-0
    Friend WithEvents PNL_04_LB7_0_3 As New System.Windows.Forms.Label ''' > Label Note 7-0
    Friend WithEvents PNL_04_LB7_0_4 As New System.Windows.Forms.Label ''' > Label Note 7-0

    Friend WithEvents PNL_04_LB7_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-1 / TEMPS
    Friend WithEvents PNL_04_LB7_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-1 / Mesure n° 
    Friend WithEvents PNL_04_LB7_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-1
    Friend WithEvents PNL_04_LB7_1_3 As New System.Windows.Forms.Label ''' > Label Note 7-1
    Friend WithEvents PNL_04_LB7_1_4 As New System.Windows.Forms.Label ''' > Label Note 7-1

    Friend WithEvents PNL_04_LB7_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-2 / TEMPS
    Friend WithEvents PNL_04_LB7_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-2 / Mesure n° 
    Friend WithEvents PNL_04_LB7_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-2
    Friend WithEvents PNL_04_LB7_2_3 As New System.Windows.Forms.Label ''' > Label Note 7-2
    Friend WithEvents PNL_04_LB7_2_4 As New System.Windows.Forms.Label ''' > Label Note 7-2
    Friend WithEvents PNL_04_LB7_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-3 / TEMPS
    Friend WithEvents PNL_04_LB7_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-3 / Mesure n° 
    Friend WithEvents PNL_04_LB7_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-3
    Friend WithEvents PNL_04_LB7_3_3 As New System.Windows.Forms.Label ''' > Label Note 7-3
    Friend WithEvents PNL_04_LB7_3_4 As New System.Windows.Forms.Label ''' > Label Note 7-3
    Friend WithEvents PNL_04_LB7_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-4 / TEMPS
    Friend WithEvents PNL_04_LB7_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-4 / Mesure n° 
    Friend WithEvents PNL_04_LB7_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-4
    Friend WithEvents PNL_04_LB7_4_3 As New System.Windows.Forms.Label ''' > Label Note 7-4
    Friend WithEvents PNL_04_LB7_4_4 As New System.Windows.Forms.Label ''' > Label Note 7-4
    Friend WithEvents PNL_04_LB7_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-5 / TEMPS
    Friend WithEvents PNL_04_LB7_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-5 / Mesure n° 
    Friend WithEvents PNL_04_LB7_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-5
    Friend WithEvents PNL_04_LB7_5_3 As New System.Windows.Forms.Label ''' > Label Note 7-5
    Friend WithEvents PNL_04_LB7_5_4 As New System.Windows.Forms.Label ''' > Label Note 7-5
    Friend WithEvents PNL_04_LB7_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-6 / TEMPS
    Friend WithEvents PNL_04_LB7_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-6 / Mesure n° 
    Friend WithEvents PNL_04_LB7_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-6
    Friend WithEvents PNL_04_LB7_6_3 As New System.Windows.Forms.Label ''' > Label Note 7-6
    Friend WithEvents PNL_04_LB7_6_4 As New System.Windows.Forms.Label ''' > Label Note 7-6
    Friend WithEvents PNL_04_LB7_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-7 / TEMPS
    Friend WithEvents PNL_04_LB7_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-7 / Mesure n° 
    Friend WithEvents PNL_04_LB7_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-7
    Friend WithEvents PNL_04_LB7_7_3 As New System.Windows.Forms.Label ''' > Label Note 7-7
    Friend WithEvents PNL_04_LB7_7_4 As New System.Windows.Forms.Label ''' > Label Note 7-7
    Friend WithEvents PNL_04_LB7_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-8 / TEMPS
    Friend WithEvents PNL_04_LB7_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-8 / Mesure n° 
    Friend WithEvents PNL_04_LB7_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-8
    Friend WithEvents PNL_04_LB7_8_3 As New System.Windows.Forms.Label ''' > Label Note 7-8
    Friend WithEvents PNL_04_LB7_8_4 As New System.Windows.Forms.Label ''' > Label Note 7-8

    Friend WithEvents PNL_04_LB7_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-9 / TEMPS
    Friend WithEvents PNL_04_LB7_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-9 / Mesure n° 
    Friend WithEvents PNL_04_LB7_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-9
    Friend WithEvents PNL_04_LB7_9_3 As New System.Windows.Forms.Label ''' > Label Note 7-9
    Friend WithEvents PNL_04_LB7_9_4 As New System.Windows.Forms.Label ''' > Label Note 7-9

    Friend WithEvents PNL_04_LB7_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-10 / TEMPS
    Friend WithEvents PNL_04_LB7_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-10 / Mesure n° 
    Friend WithEvents PNL_04_LB7_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-10
    Friend WithEvents PNL_04_LB7_10_3 As New System.Windows.Forms.Label ''' > Label Note 7-10
    Friend WithEvents PNL_04_LB7_10_4 As New System.Windows.Forms.Label ''' > Label Note 7-10
    Friend WithEvents PNL_04_LB7_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-11 / TEMPS
    Friend WithEvents PNL_04_LB7_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-11 / Mesure n° 
    Friend WithEvents PNL_04_LB7_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-11
    Friend WithEvents PNL_04_LB7_11_3 As New System.Windows.Forms.Label ''' > Label Note 7-11
    Friend WithEvents PNL_04_LB7_11_4 As New System.Windows.Forms.Label ''' > Label Note 7-11

    Friend WithEvents PNL_04_LB7_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-12 / TEMPS
    Friend WithEvents PNL_04_LB7_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-12 / Mesure n° 
    Friend WithEvents PNL_04_LB7_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-12
    Friend WithEvents PNL_04_LB7_12_3 As New System.Windows.Forms.Label ''' > Label Note 7-12
    Friend WithEvents PNL_04_LB7_12_4 As New System.Windows.Forms.Label ''' > Label Note 7-12

    Friend WithEvents PNL_04_LB7_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-13 / TEMPS
    Friend WithEvents PNL_04_LB7_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-13 / Mesure n° 
    Friend WithEvents PNL_04_LB7_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-13
    Friend WithEvents PNL_04_LB7_13_3 As New System.Windows.Forms.Label ''' > Label Note 7-13
    Friend WithEvents PNL_04_LB7_13_4 As New System.Windows.Forms.Label ''' > Label Note 7-13

    Friend WithEvents PNL_04_LB7_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-14 / TEMPS
    Friend WithEvents PNL_04_LB7_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-14 / Mesure n° 
    Friend WithEvents PNL_04_LB7_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-14
    Friend WithEvents PNL_04_LB7_14_3 As New System.Windows.Forms.Label ''' > Label Note 7-14
    Friend WithEvents PNL_04_LB7_14_4 As New System.Windows.Forms.Label ''' > Label Note 7-14

    Friend WithEvents PNL_04_LB7_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 7-15 / TEMPS
    Friend WithEvents PNL_04_LB7_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 7-15 / Mesure n° 
    Friend WithEvents PNL_04_LB7_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 7-15
    Friend WithEvents PNL_04_LB7_15_3 As New System.Windows.Forms.Label ''' > Label Note 7-15
    Friend WithEvents PNL_04_LB7_15_4 As New System.Windows.Forms.Label ''' > Label Note 7-15

    ''' <summary>
    ''' Row 8 runs from column 0 to 16: 17 groups, 85 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB8_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-0 / TEMPS
    Friend WithEvents PNL_04_LB8_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-0 / Mesure n° 
    Friend WithEvents PNL_04_LB8_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-0
    Friend WithEvents PNL_04_LB8_0_3 As New System.Windows.Forms.Label ''' > Label Note 8-0
    Friend WithEvents PNL_04_LB8_0_4 As New System.Windows.Forms.Label ''' > Label Note 7-0

    Friend WithEvents PNL_04_LB8_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-1 / TEMPS
    Friend WithEvents PNL_04_LB8_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-1 / Mesure n° 
    Friend WithEvents PNL_04_LB8_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-1
    Friend WithEvents PNL_04_LB8_1_3 As New System.Windows.Forms.Label ''' > Label Note 8-1
    Friend WithEvents PNL_04_LB8_1_4 As New System.Windows.Forms.Label ''' > Label Note 8-1

    Friend WithEvents PNL_04_LB8_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-2 / TEMPS
    Friend WithEvents PNL_04_LB8_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-2 / Mesure n° 
    Friend WithEvents PNL_04_LB8_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-2
    Friend WithEvents PNL_04_LB8_2_3 As New System.Windows.Forms.Label ''' > Label Note 8-2
    Friend WithEvents PNL_04_LB8_2_4 As New System.Windows.Forms.Label ''' > Label Note 8-2
    Friend WithEvents PNL_04_LB8_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-3 / TEMPS
    Friend WithEvents PNL_04_LB8_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-3 / Mesure n° 
    Friend WithEvents PNL_04_LB8_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-3
    Friend WithEvents PNL_04_LB8_3_3 As New System.Windows.Forms.Label ''' > Label Note 8-3
    Friend WithEvents PNL_04_LB8_3_4 As New System.Windows.Forms.Label ''' > Label Note 8-3
    Friend WithEvents PNL_04_LB8_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-4 / TEMPS
    Friend WithEvents PNL_04_LB8_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-4 / Mesure n° 
    Friend WithEvents PNL_04_LB8_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-4
    Friend WithEvents PNL_04_LB8_4_3 As New System.Windows.Forms.Label ''' > Label Note 8-4
    Friend WithEvents PNL_04_LB8_4_4 As New System.Windows.Forms.Label ''' > Label Note 8-4
    Friend WithEvents PNL_04_LB8_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-5 / TEMPS
    Friend WithEvents PNL_04_LB8_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-5 / Mesure n° 
    Friend WithEvents PNL_04_LB8_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-5
    Friend WithEvents PNL_04_LB8_5_3 As New System.Windows.Forms.Label ''' > Label Note 8-5
    Friend WithEvents PNL_04_LB8_5_4 As New System.Windows.Forms.Label ''' > Label Note 8-5
    Friend WithEvents PNL_04_LB8_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-6 / TEMPS
    Friend WithEvents PNL_04_LB8_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-6 / Mesure n° 
    Friend WithEvents PNL_04_LB8_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-6
    Friend WithEvents PNL_04_LB8_6_3 As New System.Windows.Forms.Label ''' > Label Note 8-6
    Friend WithEvents PNL_04_LB8_6_4 As New System.Windows.Forms.Label ''' > Label Note 8-6
    Friend WithEvents PNL_04_LB8_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-7 / TEMPS
    Friend WithEvents PNL_04_LB8_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-7 / Mesure n° 
    Friend WithEvents PNL_04_LB8_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-7
    Friend WithEvents PNL_04_LB8_7_3 As New System.Windows.Forms.Label ''' > Label Note 8-7
    Friend WithEvents PNL_04_LB8_7_4 As New System.Windows.Forms.Label ''' > Label Note 8-7
    Friend WithEvents PNL_04_LB8_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-8 / TEMPS
    Friend WithEvents PNL_04_LB8_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-8 / Mesure n° 
    Friend WithEvents PNL_04_LB8_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-8
    Friend WithEvents PNL_04_LB8_8_3 As New System.Windows.Forms.Label ''' > Label Note 8-8
    Friend WithEvents PNL_04_LB8_8_4 As New System.Windows.Forms.Label ''' > Label Note 8-8
    Friend WithEvents PNL_04_LB8_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-9 / TEMPS
    Friend WithEvents PNL_04_LB8_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-9 / Mesure n° 
    Friend WithEvents PNL_04_LB8_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-9
    Friend WithEvents PNL_04_LB8_9_3 As New System.Windows.Forms.Label ''' > Label Note 8-9
    Friend WithEvents PNL_04_LB8_9_4 As New System.Windows.Forms.Label ''' > Label Note 8-9

    Friend WithEvents PNL_04_LB8_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-10 / TEMPS
    Friend WithEvents PNL_04_LB8_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-10 / Mesure n° 
    Friend WithEvents PNL_04_LB8_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-10
    Friend WithEvents PNL_04_LB8_10_3 As New System.Windows.Forms.Label ''' > Label Note 8-10
    Friend WithEvents PNL_04_LB8_10_4 As New System.Windows.Forms.Label ''' > Label Note 8-10
    Friend WithEvents PNL_04_LB8_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-11 / TEMPS
    Friend WithEvents PNL_04_LB8_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-11 / Mesure n° 
    Friend WithEvents PNL_04_LB8_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-11
    Friend WithEvents PNL_04_LB8_11_3 As New System.Windows.Forms.Label ''' > Label Note 8-11
    Friend WithEvents PNL_04_LB8_11_4 As New System.Windows.Forms.Label ''' > Label Note 8-11

    Friend WithEvents PNL_04_LB8_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-12 / TEMPS
    Friend WithEvents PNL_04_LB8_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-12 / Mesure n° 
    Friend WithEvents PNL_04_LB8_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-12
    Friend WithEvents PNL_04_LB8_12_3 As New System.Windows.Forms.Label ''' > Label Note 8-12
    Friend WithEvents PNL_04_LB8_12_4 As New System.Windows.Forms.Label ''' > Label Note 8-12

    Friend WithEvents PNL_04_LB8_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-13 / TEMPS
    Friend WithEvents PNL_04_LB8_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-13 / Mesure n° 
    Friend WithEvents PNL_04_LB8_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-13
    Friend WithEvents PNL_04_LB8_13_3 As New System.Windows.Forms.Label ''' > Label Note 8-13
    Friend WithEvents PNL_04_LB8_13_4 As New System.Windows.Forms.Label ''' > Label Note 8-13

    Friend WithEvents PNL_04_LB8_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-14 / TEMPS
    Friend WithEvents PNL_04_LB8_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-14 / Mesure n° 
    Friend WithEvents PNL_04_LB8_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-14
    Friend WithEvents PNL_04_LB8_14_3 As New System.Windows.Forms.Label ''' > Label Note 8-14
    Friend WithEvents PNL_04_LB8_14_4 As New System.Windows.Forms.Label ''' > Label Note 8-14

    Friend WithEvents PNL_04_LB8_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-15 / TEMPS
    Friend WithEvents PNL_04_LB8_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-15 / Mesure n° 
    Friend WithEvents PNL_04_LB8_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-15
    Friend WithEvents PNL_04_LB8_15_3 As New System.Windows.Forms.Label ''' > Label Note 8-15
    Friend WithEvents PNL_04_LB8_15_4 As New System.Windows.Forms.Label ''' > Label Note 8-15

    Friend WithEvents PNL_04_LB8_16_0 As New System.Windows.Forms.Label ''' > Label Time > Note 8-16 / TEMPS
    Friend WithEvents PNL_04_LB8_16_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 8-16 / Mesure n° 
    Friend WithEvents PNL_04_LB8_16_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 8-16
    Friend WithEvents PNL_04_LB8_16_3 As New System.Windows.Forms.Label ''' > Label Note 8-16
    Friend WithEvents PNL_04_LB8_16_4 As New System.Windows.Forms.Label ''' > Label Note 8-16

    ''' <summary>
    ''' Row 9 runs from column 0 to 19: 20 groups, 100 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB9_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-0 / TEMPS
    Friend WithEvents PNL_04_LB9_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-0 / Mesure n° 
    Friend WithEvents PNL_04_LB9_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-0
    Friend WithEvents PNL_04_LB9_0_3 As New System.Windows.Forms.Label ''' > Label Note 9-0
    Friend WithEvents PNL_04_LB9_0_4 As New System.Windows.Forms.Label ''' > Label Note 9-0

    Friend WithEvents PNL_04_LB9_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-1 / TEMPS
    Friend WithEvents PNL_04_LB9_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-1 / Mesure n° 
    Friend WithEvents PNL_04_LB9_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-1
    Friend WithEvents PNL_04_LB9_1_3 As New System.Windows.Forms.Label ''' > Label Note 9-1
    Friend WithEvents PNL_04_LB9_1_4 As New System.Windows.Forms.Label ''' > Label Note 9-1

    Friend WithEvents PNL_04_LB9_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-2 / TEMPS
    Friend WithEvents PNL_04_LB9_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-2 / Mesure n° 
    Friend WithEvents PNL_04_LB9_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-2
    Friend WithEvents PNL_04_LB9_2_3 As New System.Windows.Forms.Label ''' > Label Note 9-2
    Friend WithEvents PNL_04_LB9_2_4 As New System.Windows.Forms.Label ''' > Label Note 9-2
    Friend WithEvents PNL_04_LB9_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-3 / TEMPS
    Friend WithEvents PNL_04_LB9_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-3 / Mesure n° 
    Friend WithEvents PNL_04_LB9_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-3
    Friend WithEvents PNL_04_LB9_3_3 As New System.Windows.Forms.Label ''' > Label Note 9-3
    Friend WithEvents PNL_04_LB9_3_4 As New System.Windows.Forms.Label ''' > Label Note 9-3
    Friend WithEvents PNL_04_LB9_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-4 / TEMPS
    Friend WithEvents PNL_04_LB9_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-4 / Mesure n° 
    Friend WithEvents PNL_04_LB9_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-4
    Friend WithEvents PNL_04_LB9_4_3 As New System.Windows.Forms.Label ''' > Label Note 9-4
    Friend WithEvents PNL_04_LB9_4_4 As New System.Windows.Forms.Label ''' > Label Note 9-4
    Friend WithEvents PNL_04_LB9_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-5 / TEMPS
    Friend WithEvents PNL_04_LB9_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-5 / Mesure n° 
    Friend WithEvents PNL_04_LB9_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-5
    Friend WithEvents PNL_04_LB9_5_3 As New System.Windows.Forms.Label ''' > Label Note 9-5
    Friend WithEvents PNL_04_LB9_5_4 As New System.Windows.Forms.Label ''' > Label Note 9-5
    Friend WithEvents PNL_04_LB9_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-6 / TEMPS
    Friend WithEvents PNL_04_LB9_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-6 / Mesure n° 
    Friend WithEvents PNL_04_LB9_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-6
    Friend WithEvents PNL_04_LB9_6_3 As New System.Windows.Forms.Label ''' > Label Note 9-6
    Friend WithEvents PNL_04_LB9_6_4 As New System.Windows.Forms.Label ''' > Label Note 9-6
    Friend WithEvents PNL_04_LB9_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-7 / TEMPS
    Friend WithEvents PNL_04_LB9_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-7 / Mesure n° 
    Friend WithEvents PNL_04_LB9_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-7
    Friend WithEvents PNL_04_LB9_7_3 As New System.Windows.Forms.Label ''' > Label Note 9-7
    Friend WithEvents PNL_04_LB9_7_4 As New System.Windows.Forms.Label ''' > Label Note 9-7
    Friend WithEvents PNL_04_LB9_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-8 / TEMPS
    Friend WithEvents PNL_04_LB9_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-8 / Mesure n° 
    Friend WithEvents PNL_04_LB9_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-8
    Friend WithEvents PNL_04_LB9_8_3 As New System.Windows.Forms.Label ''' > Label Note 9-8
    Friend WithEvents PNL_04_LB9_8_4 As New System.Windows.Forms.Label ''' > Label Note 9-8
    Friend WithEvents PNL_04_LB9_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-9 / TEMPS
    Friend WithEvents PNL_04_LB9_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-9 / Mesure n° 
    Friend WithEvents PNL_04_LB9_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-9
    Friend WithEvents PNL_04_LB9_9_3 As New System.Windows.Forms.Label ''' > Label Note 9-9
    Friend WithEvents PNL_04_LB9_9_4 As New System.Windows.Forms.Label ''' > Label Note 9-9


    ''' <summary>
    ''' Row 9 continues after a blank gap with columns 10 to 19.
    ''' </summary>
    Friend WithEvents PNL_04_LB9_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-10 / TEMPS
    Friend WithEvents PNL_04_LB9_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-10 / Mesure n° 
    Friend WithEvents PNL_04_LB9_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-10
    Friend WithEvents PNL_04_LB9_10_3 As New System.Windows.Forms.Label ''' > Label Note 9-10
    Friend WithEvents PNL_04_LB9_10_4 As New System.Windows.Forms.Label ''' > Label Note 9-10
    Friend WithEvents PNL_04_LB9_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-11 / TEMPS
    Friend WithEvents PNL_04_LB9_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-11 / Mesure n° 
    Friend WithEvents PNL_04_LB9_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-11
    Friend WithEvents PNL_04_LB9_11_3 As New System.Windows.Forms.Label ''' > Label Note 9-11
    Friend WithEvents PNL_04_LB9_11_4 As New System.Windows.Forms.Label ''' > Label Note 9-11

    Friend WithEvents PNL_04_LB9_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-12 / TEMPS
    Friend WithEvents PNL_04_LB9_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-12 / Mesure n° 
    Friend WithEvents PNL_04_LB9_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-12
    Friend WithEvents PNL_04_LB9_12_3 As New System.Windows.Forms.Label ''' > Label Note 9-12
    Friend WithEvents PNL_04_LB9_12_4 As New System.Windows.Forms.Label ''' > Label Note 9-12

    Friend WithEvents PNL_04_LB9_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-13 / TEMPS
    Friend WithEvents PNL_04_LB9_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-13 / Mesure n° 
    Friend WithEvents PNL_04_LB9_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-13
    Friend WithEvents PNL_04_LB9_13_3 As New System.Windows.Forms.Label ''' > Label Note 9-13
    Friend WithEvents PNL_04_LB9_13_4 As New System.Windows.Forms.Label ''' > Label Note 9-13

    Friend WithEvents PNL_04_LB9_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-14 / TEMPS
    Friend WithEvents PNL_04_LB9_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-14 / Mesure n° 
    Friend WithEvents PNL_04_LB9_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-14
    Friend WithEvents PNL_04_LB9_14_3 As New System.Windows.Forms.Label ''' > Label Note 9-14
    Friend WithEvents PNL_04_LB9_14_4 As New System.Windows.Forms.Label ''' > Label Note 9-14

    Friend WithEvents PNL_04_LB9_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-15 / TEMPS
    Friend WithEvents PNL_04_LB9_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-15 / Mesure n° 
    Friend WithEvents PNL_04_LB9_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-15
    Friend WithEvents PNL_04_LB9_15_3 As New System.Windows.Forms.Label ''' > Label Note 9-15
    Friend WithEvents PNL_04_LB9_15_4 As New System.Windows.Forms.Label ''' > Label Note 9-15

    Friend WithEvents PNL_04_LB9_16_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-16 / TEMPS
    Friend WithEvents PNL_04_LB9_16_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-16 / Mesure n° 
    Friend WithEvents PNL_04_LB9_16_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-16
    Friend WithEvents PNL_04_LB9_16_3 As New System.Windows.Forms.Label ''' > Label Note 9-16
    Friend WithEvents PNL_04_LB9_16_4 As New System.Windows.Forms.Label ''' > Label Note 9-16

    Friend WithEvents PNL_04_LB9_17_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-17 / TEMPS
    Friend WithEvents PNL_04_LB9_17_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-17 / Mesure n° 
    Friend WithEvents PNL_04_LB9_17_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-17
    Friend WithEvents PNL_04_LB9_17_3 As New System.Windows.Forms.Label ''' > Label Note 9-17
    Friend WithEvents PNL_04_LB9_17_4 As New System.Windows.Forms.Label ''' > Label Note 9-17

    Friend WithEvents PNL_04_LB9_18_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-18 / TEMPS
    Friend WithEvents PNL_04_LB9_18_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-18 / Mesure n° 
    Friend WithEvents PNL_04_LB9_18_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-18
    Friend WithEvents PNL_04_LB9_18_3 As New System.Windows.Forms.Label ''' > Label Note 9-18
    Friend WithEvents PNL_04_LB9_18_4 As New System.Windows.Forms.Label ''' > Label Note 9-18

    Friend WithEvents PNL_04_LB9_19_0 As New System.Windows.Forms.Label ''' > Label Time > Note 9-19 / TEMPS
    Friend WithEvents PNL_04_LB9_19_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 9-19 / Mesure n° 
    Friend WithEvents PNL_04_LB9_19_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 9-19
    Friend WithEvents PNL_04_LB9_19_3 As New System.Windows.Forms.Label ''' > Label Note 9-19
    Friend WithEvents PNL_04_LB9_19_4 As New System.Windows.Forms.Label ''' > Label Note 9-19

    ''' <summary>
    ''' Row 10 runs from column 0 to 18: 19 groups, 95 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB10_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-0 / TEMPS
    Friend WithEvents PNL_04_LB10_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-0 / Mesure n° 
    Friend WithEvents PNL_04_LB10_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-0
    Friend WithEvents PNL_04_LB10_0_3 As New System.Windows.Forms.Label ''' > Label Note 10-0
    Friend WithEvents PNL_04_LB10_0_4 As New System.Windows.Forms.Label ''' > Label Note 10-0

    Friend WithEvents PNL_04_LB10_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-1 / TEMPS
    Friend WithEvents PNL_04_LB10_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-1 / Mesure n° 
    Friend WithEvents PNL_04_LB10_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-1
    Friend WithEvents PNL_04_LB10_1_3 As New System.Windows.Forms.Label ''' > Label Note 10-1
    Friend WithEvents PNL_04_LB10_1_4 As New System.Windows.Forms.Label ''' > Label Note 10-1

    Friend WithEvents PNL_04_LB10_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-2 / TEMPS
    Friend WithEvents PNL_04_LB10_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-2 / Mesure n° 
    Friend WithEvents PNL_04_LB10_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-2
    Friend WithEvents PNL_04_LB10_2_3 As New System.Windows.Forms.Label ''' > Label Note 10-2
    Friend WithEvents PNL_04_LB10_2_4 As New System.Windows.Forms.Label ''' > Label Note 10-2
    Friend WithEvents PNL_04_LB10_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-3 / TEMPS
    Friend WithEvents PNL_04_LB10_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-3 / Mesure n° 
    Friend WithEvents PNL_04_LB10_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-3
    Friend WithEvents PNL_04_LB10_3_3 As New System.Windows.Forms.Label ''' > Label Note 10-3
    Friend WithEvents PNL_04_LB10_3_4 As New System.Windows.Forms.Label ''' > Label Note 10-3
    Friend WithEvents PNL_04_LB10_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-4 / TEMPS
    Friend WithEvents PNL_04_LB10_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-4 / Mesure n° 
    Friend WithEvents PNL_04_LB10_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-4
    Friend WithEvents PNL_04_LB10_4_3 As New System.Windows.Forms.Label ''' > Label Note 10-4
    Friend WithEvents PNL_04_LB10_4_4 As New System.Windows.Forms.Label ''' > Label Note 10-4
    Friend WithEvents PNL_04_LB10_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-5 / TEMPS
    Friend WithEvents PNL_04_LB10_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-5 / Mesure n° 
    Friend WithEvents PNL_04_LB10_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-5
    Friend WithEvents PNL_04_LB10_5_3 As New System.Windows.Forms.Label ''' > Label Note 10-5
    Friend WithEvents PNL_04_LB10_5_4 As New System.Windows.Forms.Label ''' > Label Note 10-5
    Friend WithEvents PNL_04_LB10_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-6 / TEMPS
    Friend WithEvents PNL_04_LB10_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-6 / Mesure n° 
    Friend WithEvents PNL_04_LB10_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-6
    Friend WithEvents PNL_04_LB10_6_3 As New System.Windows.Forms.Label ''' > Label Note 10-6
    Friend WithEvents PNL_04_LB10_6_4 As New System.Windows.Forms.Label ''' > Label Note 10-6
    Friend WithEvents PNL_04_LB10_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-7 / TEMPS
    Friend WithEvents PNL_04_LB10_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-7 / Mesure n° 
    Friend WithEvents PNL_04_LB10_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-7
    Friend WithEvents PNL_04_LB10_7_3 As New System.Windows.Forms.Label ''' > Label Note 10-7
    Friend WithEvents PNL_04_LB10_7_4 As New System.Windows.Forms.Label ''' > Label Note 10-7
    Friend WithEvents PNL_04_LB10_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-8 / TEMPS
    Friend WithEvents PNL_04_LB10_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-8 / Mesure n° 
    Friend WithEvents PNL_04_LB10_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-8
    Friend WithEvents PNL_04_LB10_8_3 As New System.Windows.Forms.Label ''' > Label Note 10-8
    Friend WithEvents PNL_04_LB10_8_4 As New System.Windows.Forms.Label ''' > Label Note 10-8

    Friend WithEvents PNL_04_LB10_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-9 / TEMPS
    Friend WithEvents PNL_04_LB10_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-9 / Mesure n° 
    Friend WithEvents PNL_04_LB10_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-9
    Friend WithEvents PNL_04_LB10_9_3 As New System.Windows.Forms.Label ''' > Label Note 10-9
    Friend WithEvents PNL_04_LB10_9_4 As New System.Windows.Forms.Label ''' > Label Note 10-9

    Friend WithEvents PNL_04_LB10_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-10 / TEMPS
    Friend WithEvents PNL_04_LB10_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-10 / Mesure n° 
    Friend WithEvents PNL_04_LB10_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-10
    Friend WithEvents PNL_04_LB10_10_3 As New System.Windows.Forms.Label ''' > Label Note 10-10
    Friend WithEvents PNL_04_LB10_10_4 As New System.Windows.Forms.Label ''' > Label Note 10-10
    Friend WithEvents PNL_04_LB10_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-11 / TEMPS
    Friend WithEvents PNL_04_LB10_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-11 / Mesure n° 
    Friend WithEvents PNL_04_LB10_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-11
    Friend WithEvents PNL_04_LB10_11_3 As New System.Windows.Forms.Label ''' > Label Note 10-11
    Friend WithEvents PNL_04_LB10_11_4 As New System.Windows.Forms.Label ''' > Label Note 10-11

    Friend WithEvents PNL_04_LB10_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-12 / TEMPS
    Friend WithEvents PNL_04_LB10_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-12 / Mesure n° 
    Friend WithEvents PNL_04_LB10_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-12
    Friend WithEvents PNL_04_LB10_12_3 As New System.Windows.Forms.Label ''' > Label Note 10-12
    Friend WithEvents PNL_04_LB10_12_4 As New System.Windows.Forms.Label ''' > Label Note 10-12

    Friend WithEvents PNL_04_LB10_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-13 / TEMPS
    Friend WithEvents PNL_04_LB10_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-13 / Mesure n° 
    Friend WithEvents PNL_04_LB10_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-13
    Friend WithEvents PNL_04_LB10_13_3 As New System.Windows.Forms.Label ''' > Label Note 10-13
    Friend WithEvents PNL_04_LB10_13_4 As New System.Windows.Forms.Label ''' > Label Note 10-13

    Friend WithEvents PNL_04_LB10_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-14 / TEMPS
    Friend WithEvents PNL_04_LB10_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-14 / Mesure n° 
    Friend WithEvents PNL_04_LB10_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-14
    Friend WithEvents PNL_04_LB10_14_3 As New System.Windows.Forms.Label ''' > Label Note 10-14
    Friend WithEvents PNL_04_LB10_14_4 As New System.Windows.Forms.Label ''' > Label Note 10-14

    Friend WithEvents PNL_04_LB10_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-15 / TEMPS
    Friend WithEvents PNL_04_LB10_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-15 / Mesure n° 
    Friend WithEvents PNL_04_LB10_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-15
    Friend WithEvents PNL_04_LB10_15_3 As New System.Windows.Forms.Label ''' > Label Note 10-15
    Friend WithEvents PNL_04_LB10_15_4 As New System.Windows.Forms.Label ''' > Label Note 10-15

    Friend WithEvents PNL_04_LB10_16_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-16 / TEMPS
    Friend WithEvents PNL_04_LB10_16_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-16 / Mesure n° 
    Friend WithEvents PNL_04_LB10_16_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-16
    Friend WithEvents PNL_04_LB10_16_3 As New System.Windows.Forms.Label ''' > Label Note 10-16
    Friend WithEvents PNL_04_LB10_16_4 As New System.Windows.Forms.Label ''' > Label Note 10-16

    Friend WithEvents PNL_04_LB10_17_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-17 / TEMPS
    Friend WithEvents PNL_04_LB10_17_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-17 / Mesure n° 
    Friend WithEvents PNL_04_LB10_17_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-17
    Friend WithEvents PNL_04_LB10_17_3 As New System.Windows.Forms.Label ''' > Label Note 10-17
    Friend WithEvents PNL_04_LB10_17_4 As New System.Windows.Forms.Label ''' > Label Note 10-17

    Friend WithEvents PNL_04_LB10_18_0 As New System.Windows.Forms.Label ''' > Label Time > Note 10-18 / TEMPS
    Friend WithEvents PNL_04_LB10_18_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 10-18 / Mesure n° 
    Friend WithEvents PNL_04_LB10_18_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 10-18
    Friend WithEvents PNL_04_LB10_18_3 As New System.Windows.Forms.Label ''' > Label Note 10-18
    Friend WithEvents PNL_04_LB10_18_4 As New System.Windows.Forms.Label ''' > Label Note 10-18

    ''' <summary>
    ''' Row 11 runs from column 0 to 18: 19 groups, 95 labels, the same width as row 10.
    ''' </summary>
    Friend WithEvents PNL_04_LB11_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-0 / TEMPS
    Friend WithEvents PNL_04_LB11_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-0 / Mesure n° 
    Friend WithEvents PNL_04_LB11_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-0
    Friend WithEvents PNL_04_LB11_0_3 As New System.Windows.Forms.Label ''' > Label Note 11-0
    Friend WithEvents PNL_04_LB11_0_4 As New System.Windows.Forms.Label ''' > Label Note 10-0

    Friend WithEvents PNL_04_LB11_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-1 / TEMPS
    Friend WithEvents PNL_04_LB11_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-1 / Mesure n° 
    Friend WithEvents PNL_04_LB11_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-1
    Friend WithEvents PNL_04_LB11_1_3 As New System.Windows.Forms.Label ''' > Label Note 11-1
    Friend WithEvents PNL_04_LB11_1_4 As New System.Windows.Forms.Label ''' > Label Note 11-1

    Friend WithEvents PNL_04_LB11_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-2 / TEMPS
    Friend WithEvents PNL_04_LB11_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-2 / Mesure n° 
    Friend WithEvents PNL_04_LB11_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-2
    Friend WithEvents PNL_04_LB11_2_3 As New System.Windows.Forms.Label ''' > Label Note 11-2
    Friend WithEvents PNL_04_LB11_2_4 As New System.Windows.Forms.Label ''' > Label Note 11-2
    Friend WithEvents PNL_04_LB11_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-3 / TEMPS
    Friend WithEvents PNL_04_LB11_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-3 / Mesure n° 
    Friend WithEvents PNL_04_LB11_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-3
    Friend WithEvents PNL_04_LB11_3_3 As New System.Windows.Forms.Label ''' > Label Note 11-3
    Friend WithEvents PNL_04_LB11_3_4 As New System.Windows.Forms.Label ''' > Label Note 11-3
    Friend WithEvents PNL_04_LB11_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-4 / TEMPS
    Friend WithEvents PNL_04_LB11_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-4 / Mesure n° 
    Friend WithEvents PNL_04_LB11_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-4
    Friend WithEvents PNL_04_LB11_4_3 As New System.Windows.Forms.Label ''' > Label Note 11-4
    Friend WithEvents PNL_04_LB11_4_4 As New System.Windows.Forms.Label ''' > Label Note 11-4
    Friend WithEvents PNL_04_LB11_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-5 / TEMPS
    Friend WithEvents PNL_04_LB11_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-5 / Mesure n° 
    Friend WithEvents PNL_04_LB11_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-5
    Friend WithEvents PNL_04_LB11_5_3 As New System.Windows.Forms.Label ''' > Label Note 11-5
    Friend WithEvents PNL_04_LB11_5_4 As New System.Windows.Forms.Label ''' > Label Note 11-5
    Friend WithEvents PNL_04_LB11_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-6 / TEMPS
    Friend WithEvents PNL_04_LB11_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-6 / Mesure n° 
    Friend WithEvents PNL_04_LB11_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-6
    Friend WithEvents PNL_04_LB11_6_3 As New System.Windows.Forms.Label ''' > Label Note 11-6
    Friend WithEvents PNL_04_LB11_6_4 As New System.Windows.Forms.Label ''' > Label Note 11-6
    Friend WithEvents PNL_04_LB11_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-7 / TEMPS
    Friend WithEvents PNL_04_LB11_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-7 / Mesure n° 
    Friend WithEvents PNL_04_LB11_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-7
    Friend WithEvents PNL_04_LB11_7_3 As New System.Windows.Forms.Label ''' > Label Note 11-7
    Friend WithEvents PNL_04_LB11_7_4 As New System.Windows.Forms.Label ''' > Label Note 11-7
    Friend WithEvents PNL_04_LB11_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-8 / TEMPS
    Friend WithEvents PNL_04_LB11_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-8 / Mesure n° 
    Friend WithEvents PNL_04_LB11_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-8
    Friend WithEvents PNL_04_LB11_8_3 As New System.Windows.Forms.Label ''' > Label Note 11-8
    Friend WithEvents PNL_04_LB11_8_4 As New System.Windows.Forms.Label ''' > Label Note 11-8
    Friend WithEvents PNL_04_LB11_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-9 / TEMPS
    Friend WithEvents PNL_04_LB11_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-9 / Mesure n° 
    Friend WithEvents PNL_04_LB11_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-9
    Friend WithEvents PNL_04_LB11_9_3 As New System.Windows.Forms.Label ''' > Label Note 11-9
    Friend WithEvents PNL_04_LB11_9_4 As New System.Windows.Forms.Label ''' > Label Note 11-9

    Friend WithEvents PNL_04_LB11_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-10 / TEMPS
    Friend WithEvents PNL_04_LB11_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-10 / Mesure n° 
    Friend WithEvents PNL_04_LB11_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-10
    Friend WithEvents PNL_04_LB11_10_3 As New System.Windows.Forms.Label ''' > Label Note 11-10
    Friend WithEvents PNL_04_LB11_10_4 As New System.Windows.Forms.Label ''' > Label Note 11-10
    Friend WithEvents PNL_04_LB11_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-11 / TEMPS
    Friend WithEvents PNL_04_LB11_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-11 / Mesure n° 
    Friend WithEvents PNL_04_LB11_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-11
    Friend WithEvents PNL_04_LB11_11_3 As New System.Windows.Forms.Label ''' > Label Note 11-11
    Friend WithEvents PNL_04_LB11_11_4 As New System.Windows.Forms.Label ''' > Label Note 11-11

    Friend WithEvents PNL_04_LB11_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-12 / TEMPS
    Friend WithEvents PNL_04_LB11_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-12 / Mesure n° 
    Friend WithEvents PNL_04_LB11_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-12
    Friend WithEvents PNL_04_LB11_12_3 As New System.Windows.Forms.Label ''' > Label Note 11-12
    Friend WithEvents PNL_04_LB11_12_4 As New System.Windows.Forms.Label ''' > Label Note 11-12

    Friend WithEvents PNL_04_LB11_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-13 / TEMPS
    Friend WithEvents PNL_04_LB11_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-13 / Mesure n° 
    Friend WithEvents PNL_04_LB11_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-13
    Friend WithEvents PNL_04_LB11_13_3 As New System.Windows.Forms.Label ''' > Label Note 11-13
    Friend WithEvents PNL_04_LB11_13_4 As New System.Windows.Forms.Label ''' > Label Note 11-13

    Friend WithEvents PNL_04_LB11_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-14 / TEMPS
    Friend WithEvents PNL_04_LB11_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-14 / Mesure n° 
    Friend WithEvents PNL_04_LB11_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-14
    Friend WithEvents PNL_04_LB11_14_3 As New System.Windows.Forms.Label ''' > Label Note 11-14
    Friend WithEvents PNL_04_LB11_14_4 As New System.Windows.Forms.Label ''' > Label Note 11-14

    Friend WithEvents PNL_04_LB11_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-15 / TEMPS
    Friend WithEvents PNL_04_LB11_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-15 / Mesure n° 
    Friend WithEvents PNL_04_LB11_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-15
    Friend WithEvents PNL_04_LB11_15_3 As New System.Windows.Forms.Label ''' > Label Note 11-15
    Friend WithEvents PNL_04_LB11_15_4 As New System.Windows.Forms.Label ''' > Label Note 11-15

    Friend WithEvents PNL_04_LB11_16_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-16 / TEMPS
    Friend WithEvents PNL_04_LB11_16_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-16 / Mesure n° 
    Friend WithEvents PNL_04_LB11_16_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-16
    Friend WithEvents PNL_04_LB11_16_3 As New System.Windows.Forms.Label ''' > Label Note 11-16
    Friend WithEvents PNL_04_LB11_16_4 As New System.Windows.Forms.Label ''' > Label Note 11-16

    Friend WithEvents PNL_04_LB11_17_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-17 / TEMPS
    Friend WithEvents PNL_04_LB11_17_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-17 / Mesure n° 
    Friend WithEvents PNL_04_LB11_17_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-17
    Friend WithEvents PNL_04_LB11_17_3 As New System.Windows.Forms.Label ''' > Label Note 11-17
    Friend WithEvents PNL_04_LB11_17_4 As New System.Windows.Forms.Label ''' > Label Note 11-17

    Friend WithEvents PNL_04_LB11_18_0 As New System.Windows.Forms.Label ''' > Label Time > Note 11-18 / TEMPS
    Friend WithEvents PNL_04_LB11_18_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 11-18 / Mesure n° 
    Friend WithEvents PNL_04_LB11_18_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 11-18
    Friend WithEvents PNL_04_LB11_18_3 As New System.Windows.Forms.Label ''' > Label Note 11-18
    Friend WithEvents PNL_04_LB11_18_4 As New System.Windows.Forms.Label ''' > Label Note 11-18

    ''' <summary>
    ''' Row 12 runs from column 0 to 10: 11 groups, 55 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB12_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-0 / TEMPS
    Friend WithEvents PNL_04_LB12_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-0 / Mesure n° 
    Friend WithEvents PNL_04_LB12_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-0
    Friend WithEvents PNL_04_LB12_0_3 As New System.Windows.Forms.Label ''' > Label Note 12-0
    Friend WithEvents PNL_04_LB12_0_4 As New System.Windows.Forms.Label ''' > Label Note 11-0

    Friend WithEvents PNL_04_LB12_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-1 / TEMPS
    Friend WithEvents PNL_04_LB12_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-1 / Mesure n° 
    Friend WithEvents PNL_04_LB12_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-1
    Friend WithEvents PNL_04_LB12_1_3 As New System.Windows.Forms.Label ''' > Label Note 12-1
    Friend WithEvents PNL_04_LB12_1_4 As New System.Windows.Forms.Label ''' > Label Note 12-1

    Friend WithEvents PNL_04_LB12_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-2 / TEMPS
    Friend WithEvents PNL_04_LB12_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-2 / Mesure n° 
    Friend WithEvents PNL_04_LB12_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-2
    Friend WithEvents PNL_04_LB12_2_3 As New System.Windows.Forms.Label ''' > Label Note 12-2
    Friend WithEvents PNL_04_LB12_2_4 As New System.Windows.Forms.Label ''' > Label Note 12-2
    Friend WithEvents PNL_04_LB12_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-3 / TEMPS
    Friend WithEvents PNL_04_LB12_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-3 / Mesure n° 
    Friend WithEvents PNL_04_LB12_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-3
    Friend WithEvents PNL_04_LB12_3_3 As New System.Windows.Forms.Label ''' > Label Note 12-3
    Friend WithEvents PNL_04_LB12_3_4 As New System.Windows.Forms.Label ''' > Label Note 12-3
    Friend WithEvents PNL_04_LB12_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-4 / TEMPS
    Friend WithEvents PNL_04_LB12_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-4 / Mesure n° 
    Friend WithEvents PNL_04_LB12_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-4
    Friend WithEvents PNL_04_LB12_4_3 As New System.Windows.Forms.Label ''' > Label Note 12-4
    Friend WithEvents PNL_04_LB12_4_4 As New System.Windows.Forms.Label ''' > Label Note 12-4
    Friend WithEvents PNL_04_LB12_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-5 / TEMPS
    Friend WithEvents PNL_04_LB12_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-5 / Mesure n° 
    Friend WithEvents PNL_04_LB12_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-5
    Friend WithEvents PNL_04_LB12_5_3 As New System.Windows.Forms.Label ''' > Label Note 12-5
    Friend WithEvents PNL_04_LB12_5_4 As New System.Windows.Forms.Label ''' > Label Note 12-5
    Friend WithEvents PNL_04_LB12_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-6 / TEMPS
    Friend WithEvents PNL_04_LB12_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-6 / Mesure n° 
    Friend WithEvents PNL_04_LB12_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-6
    Friend WithEvents PNL_04_LB12_6_3 As New System.Windows.Forms.Label ''' > Label Note 12-6
    Friend WithEvents PNL_04_LB12_6_4 As New System.Windows.Forms.Label ''' > Label Note 12-6
    Friend WithEvents PNL_04_LB12_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-7 / TEMPS
    Friend WithEvents PNL_04_LB12_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-7 / Mesure n° 
    Friend WithEvents PNL_04_LB12_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-7
    Friend WithEvents PNL_04_LB12_7_3 As New System.Windows.Forms.Label ''' > Label Note 12-7
    Friend WithEvents PNL_04_LB12_7_4 As New System.Windows.Forms.Label ''' > Label Note 12-7
    Friend WithEvents PNL_04_LB12_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-8 / TEMPS
    Friend WithEvents PNL_04_LB12_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-8 / Mesure n° 
    Friend WithEvents PNL_04_LB12_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-8
    Friend WithEvents PNL_04_LB12_8_3 As New System.Windows.Forms.Label ''' > Label Note 12-8
    Friend WithEvents PNL_04_LB12_8_4 As New System.Windows.Forms.Label ''' > Label Note 12-8
    Friend WithEvents PNL_04_LB12_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-9 / TEMPS
    Friend WithEvents PNL_04_LB12_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-9 / Mesure n° 
    Friend WithEvents PNL_04_LB12_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-9
    Friend WithEvents PNL_04_LB12_9_3 As New System.Windows.Forms.Label ''' > Label Note 12-9
    Friend WithEvents PNL_04_LB12_9_4 As New System.Windows.Forms.Label ''' > Label Note 12-9

    Friend WithEvents PNL_04_LB12_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 12-10 / TEMPS
    Friend WithEvents PNL_04_LB12_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 12-10 / Mesure n° 
    Friend WithEvents PNL_04_LB12_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 12-10
    Friend WithEvents PNL_04_LB12_10_3 As New System.Windows.Forms.Label ''' > Label Note 12-10
    Friend WithEvents PNL_04_LB12_10_4 As New System.Windows.Forms.Label ''' > Label Note 12-10

    ''' <summary>
    ''' Row 13 runs from column 0 to 17: 18 groups, 90 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB13_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-0 / TEMPS
    Friend WithEvents PNL_04_LB13_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-0 / Mesure n° 
    Friend WithEvents PNL_04_LB13_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-0
    Friend WithEvents PNL_04_LB13_0_3 As New System.Windows.Forms.Label ''' > Label Note 13-0
    Friend WithEvents PNL_04_LB13_0_4 As New System.Windows.Forms.Label ''' > Label Note 12-0

    Friend WithEvents PNL_04_LB13_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-1 / TEMPS
    Friend WithEvents PNL_04_LB13_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-1 / Mesure n° 
    Friend WithEvents PNL_04_LB13_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-1
    Friend WithEvents PNL_04_LB13_1_3 As New System.Windows.Forms.Label ''' > Label Note 13-1
    Friend WithEvents PNL_04_LB13_1_4 As New System.Windows.Forms.Label ''' > Label Note 13-1

    Friend WithEvents PNL_04_LB13_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-2 / TEMPS
    Friend WithEvents PNL_04_LB13_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-2 / Mesure n° 
    Friend WithEvents PNL_04_LB13_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-2
    Friend WithEvents PNL_04_LB13_2_3 As New System.Windows.Forms.Label ''' > Label Note 13-2
    Friend WithEvents PNL_04_LB13_2_4 As New System.Windows.Forms.Label ''' > Label Note 13-2
    Friend WithEvents PNL_04_LB13_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-3 / TEMPS
    Friend WithEvents PNL_04_LB13_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-3 / Mesure n° 
    Friend WithEvents PNL_04_LB13_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-3
    Friend WithEvents PNL_04_LB13_3_3 As New System.Windows.Forms.Label ''' > Label Note 13-3
    Friend WithEvents PNL_04_LB13_3_4 As New System.Windows.Forms.Label ''' > Label Note 13-3
    Friend WithEvents PNL_04_LB13_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-4 / TEMPS
    Friend WithEvents PNL_04_LB13_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-4 / Mesure n° 
    Friend WithEvents PNL_04_LB13_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-4
    Friend WithEvents PNL_04_LB13_4_3 As New System.Windows.Forms.Label ''' > Label Note 13-4
    Friend WithEvents PNL_04_LB13_4_4 As New System.Windows.Forms.Label ''' > Label Note 13-4
    Friend WithEvents PNL_04_LB13_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-5 / TEMPS
    Friend WithEvents PNL_04_LB13_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-5 / Mesure n° 
    Friend WithEvents PNL_04_LB13_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-5
    Friend WithEvents PNL_04_LB13_5_3 As New System.Windows.Forms.Label ''' > Label Note 13-5
    Friend WithEvents PNL_04_LB13_5_4 As New System.Windows.Forms.Label ''' > Label Note 13-5
    Friend WithEvents PNL_04_LB13_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-6 / TEMPS
    Friend WithEvents PNL_04_LB13_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-6 / Mesure n° 
    Friend WithEvents PNL_04_LB13_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-6
    Friend WithEvents PNL_04_LB13_6_3 As New System.Windows.Forms.Label ''' > Label Note 13-6
    Friend WithEvents PNL_04_LB13_6_4 As New System.Windows.Forms.Label ''' > Label Note 13-6
    Friend WithEvents PNL_04_LB13_7_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-7 / TEMPS
    Friend WithEvents PNL_04_LB13_7_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-7 / Mesure n° 
    Friend WithEvents PNL_04_LB13_7_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-7
    Friend WithEvents PNL_04_LB13_7_3 As New System.Windows.Forms.Label ''' > Label Note 13-7
    Friend WithEvents PNL_04_LB13_7_4 As New System.Windows.Forms.Label ''' > Label Note 13-7
    Friend WithEvents PNL_04_LB13_8_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-8 / TEMPS
    Friend WithEvents PNL_04_LB13_8_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-8 / Mesure n° 
    Friend WithEvents PNL_04_LB13_8_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-8
    Friend WithEvents PNL_04_LB13_8_3 As New System.Windows.Forms.Label ''' > Label Note 13-8
    Friend WithEvents PNL_04_LB13_8_4 As New System.Windows.Forms.Label ''' > Label Note 13-8

    Friend WithEvents PNL_04_LB13_9_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-9 / TEMPS
    Friend WithEvents PNL_04_LB13_9_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-9 / Mesure n° 
    Friend WithEvents PNL_04_LB13_9_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-9
    Friend WithEvents PNL_04_LB13_9_3 As New System.Windows.Forms.Label ''' > Label Note 13-9
    Friend WithEvents PNL_04_LB13_9_4 As New System.Windows.Forms.Label ''' > Label Note 13-9

    Friend WithEvents PNL_04_LB13_10_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-10 / TEMPS
    Friend WithEvents PNL_04_LB13_10_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-10 / Mesure n° 
    Friend WithEvents PNL_04_LB13_10_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-10
    Friend WithEvents PNL_04_LB13_10_3 As New System.Windows.Forms.Label ''' > Label Note 13-10
    Friend WithEvents PNL_04_LB13_10_4 As New System.Windows.Forms.Label ''' > Label Note 13-10
    Friend WithEvents PNL_04_LB13_11_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-11 / TEMPS
    Friend WithEvents PNL_04_LB13_11_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-11 / Mesure n° 
    Friend WithEvents PNL_04_LB13_11_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-11
    Friend WithEvents PNL_04_LB13_11_3 As New System.Windows.Forms.Label ''' > Label Note 13-11
    Friend WithEvents PNL_04_LB13_11_4 As New System.Windows.Forms.Label ''' > Label Note 13-11

    Friend WithEvents PNL_04_LB13_12_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-12 / TEMPS
    Friend WithEvents PNL_04_LB13_12_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-12 / Mesure n° 
    Friend WithEvents PNL_04_LB13_12_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-12
    Friend WithEvents PNL_04_LB13_12_3 As New System.Windows.Forms.Label ''' > Label Note 13-12
    Friend WithEvents PNL_04_LB13_12_4 As New System.Windows.Forms.Label ''' > Label Note 13-12

    Friend WithEvents PNL_04_LB13_13_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-13 / TEMPS
    Friend WithEvents PNL_04_LB13_13_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-13 / Mesure n° 
    Friend WithEvents PNL_04_LB13_13_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-13
    Friend WithEvents PNL_04_LB13_13_3 As New System.Windows.Forms.Label ''' > Label Note 13-13
    Friend WithEvents PNL_04_LB13_13_4 As New System.Windows.Forms.Label ''' > Label Note 13-13

    Friend WithEvents PNL_04_LB13_14_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-14 / TEMPS
    Friend WithEvents PNL_04_LB13_14_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-14 / Mesure n° 
    Friend WithEvents PNL_04_LB13_14_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-14
    Friend WithEvents PNL_04_LB13_14_3 As New System.Windows.Forms.Label ''' > Label Note 13-14
    Friend WithEvents PNL_04_LB13_14_4 As New System.Windows.Forms.Label ''' > Label Note 13-14

    Friend WithEvents PNL_04_LB13_15_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-15 / TEMPS
    Friend WithEvents PNL_04_LB13_15_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-15 / Mesure n° 
    Friend WithEvents PNL_04_LB13_15_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-15
    Friend WithEvents PNL_04_LB13_15_3 As New System.Windows.Forms.Label ''' > Label Note 13-15
    Friend WithEvents PNL_04_LB13_15_4 As New System.Windows.Forms.Label ''' > Label Note 13-15

    Friend WithEvents PNL_04_LB13_16_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-16 / TEMPS
    Friend WithEvents PNL_04_LB13_16_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-16 / Mesure n° 
    Friend WithEvents PNL_04_LB13_16_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-16
    Friend WithEvents PNL_04_LB13_16_3 As New System.Windows.Forms.Label ''' > Label Note 13-16
    Friend WithEvents PNL_04_LB13_16_4 As New System.Windows.Forms.Label ''' > Label Note 13-16

    Friend WithEvents PNL_04_LB13_17_0 As New System.Windows.Forms.Label ''' > Label Time > Note 13-17 / TEMPS
    Friend WithEvents PNL_04_LB13_17_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 13-17 / Mesure n° 
    Friend WithEvents PNL_04_LB13_17_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 13-17
    Friend WithEvents PNL_04_LB13_17_3 As New System.Windows.Forms.Label ''' > Label Note 13-17
    Friend WithEvents PNL_04_LB13_17_4 As New System.Windows.Forms.Label ''' > Label Note 13-17

    ''' <summary>
    ''' Row 14 runs from column 0 to 6: 7 groups, 35 labels, the same width as row 2.
    ''' </summary>
    Friend WithEvents PNL_04_LB14_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 14-0 / TEMPS
    Friend WithEvents PNL_04_LB14_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 14-0 / Mesure n° 
    Friend WithEvents PNL_04_LB14_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 14-0
    Friend WithEvents PNL_04_LB14_0_3 As New System.Windows.Forms.Label ''' > Label Note 14-0
    Friend WithEvents PNL_04_LB14_0_4 As New System.Windows.Forms.Label ''' > Label Note 12-0

    Friend WithEvents PNL_04_LB14_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 14-1 / TEMPS
    Friend WithEvents PNL_04_LB14_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 14-1 / Mesure n° 
    Friend WithEvents PNL_04_LB14_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 14-1
    Friend WithEvents PNL_04_LB14_1_3 As New System.Windows.Forms.Label ''' > Label Note 14-1
    Friend WithEvents PNL_04_LB14_1_4 As New System.Windows.Forms.Label ''' > Label Note 14-1

    Friend WithEvents PNL_04_LB14_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 14-2 / TEMPS
    Friend WithEvents PNL_04_LB14_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 14-2 / Mesure n° 
    Friend WithEvents PNL_04_LB14_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 14-2
    Friend WithEvents PNL_04_LB14_2_3 As New System.Windows.Forms.Label ''' > Label Note 14-2
    Friend WithEvents PNL_04_LB14_2_4 As New System.Windows.Forms.Label ''' > Label Note 14-2
    Friend WithEvents PNL_04_LB14_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 14-3 / TEMPS
    Friend WithEvents PNL_04_LB14_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 14-3 / Mesure n° 
    Friend WithEvents PNL_04_LB14_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 14-3
    Friend WithEvents PNL_04_LB14_3_3 As New System.Windows.Forms.Label ''' > Label Note 14-3
    Friend WithEvents PNL_04_LB14_3_4 As New System.Windows.Forms.Label ''' > Label Note 14-3
    Friend WithEvents PNL_04_LB14_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 14-4 / TEMPS
    Friend WithEvents PNL_04_LB14_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 14-4 / Mesure n° 
    Friend WithEvents PNL_04_LB14_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 14-4
    Friend WithEvents PNL_04_LB14_4_3 As New System.Windows.Forms.Label ''' > Label Note 14-4
    Friend WithEvents PNL_04_LB14_4_4 As New System.Windows.Forms.Label ''' > Label Note 14-4
    Friend WithEvents PNL_04_LB14_5_0 As New System.Windows.Forms.Label ''' > Label Time > Note 14-5 / TEMPS
    Friend WithEvents PNL_04_LB14_5_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 14-5 / Mesure n° 
    Friend WithEvents PNL_04_LB14_5_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 14-5
    Friend WithEvents PNL_04_LB14_5_3 As New System.Windows.Forms.Label ''' > Label Note 14-5
    Friend WithEvents PNL_04_LB14_5_4 As New System.Windows.Forms.Label ''' > Label Note 14-5
    Friend WithEvents PNL_04_LB14_6_0 As New System.Windows.Forms.Label ''' > Label Time > Note 14-6 / TEMPS
    Friend WithEvents PNL_04_LB14_6_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 14-6 / Mesure n° 
    Friend WithEvents PNL_04_LB14_6_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 14-6
    Friend WithEvents PNL_04_LB14_6_3 As New System.Windows.Forms.Label ''' > Label Note 14-6
    Friend WithEvents PNL_04_LB14_6_4 As New System.Windows.Forms.Label ''' > Label Note 14-6

    ''' <summary>
    ''' Row 15 is the last and narrowest row, columns 0 to 4: 5 groups, 25 labels. Across rows 0 to
    ''' 15, excluding row 6, there are 213 groups, or 1065 labels.
    ''' </summary>
    Friend WithEvents PNL_04_LB15_0_0 As New System.Windows.Forms.Label ''' > Label Time > Note 15-0 / TEMPS
    Friend WithEvents PNL_04_LB15_0_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 15-0 / Mesure n° 
    Friend WithEvents PNL_04_LB15_0_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 15-0
    Friend WithEvents PNL_04_LB15_0_3 As New System.Windows.Forms.Label ''' > Label Note 15-0
    Friend WithEvents PNL_04_LB15_0_4 As New System.Windows.Forms.Label ''' > Label Note 13-0

    Friend WithEvents PNL_04_LB15_1_0 As New System.Windows.Forms.Label ''' > Label Time > Note 15-1 / TEMPS
    Friend WithEvents PNL_04_LB15_1_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 15-1 / Mesure n° 
    Friend WithEvents PNL_04_LB15_1_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 15-1
    Friend WithEvents PNL_04_LB15_1_3 As New System.Windows.Forms.Label ''' > Label Note 15-1
    Friend WithEvents PNL_04_LB15_1_4 As New System.Windows.Forms.Label ''' > Label Note 15-1

    Friend WithEvents PNL_04_LB15_2_0 As New System.Windows.Forms.Label ''' > Label Time > Note 15-2 / TEMPS
    Friend WithEvents PNL_04_LB15_2_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 15-2 / Mesure n° 
    Friend WithEvents PNL_04_LB15_2_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 15-2
    Friend WithEvents PNL_04_LB15_2_3 As New System.Windows.Forms.Label ''' > Label Note 15-2
    Friend WithEvents PNL_04_LB15_2_4 As New System.Windows.Forms.Label ''' > Label Note 15-2
    Friend WithEvents PNL_04_LB15_3_0 As New System.Windows.Forms.Label ''' > Label Time > Note 15-3 / TEMPS
    Friend WithEvents PNL_04_LB15_3_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 15-3 / Mesure n° 
    Friend WithEvents PNL_04_LB15_3_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 15-3
    Friend WithEvents PNL_04_LB15_3_3 As New System.Windows.Forms.Label ''' > Label Note 15-3
    Friend WithEvents PNL_04_LB15_3_4 As New System.Windows.Forms.Label ''' > Label Note 15-3
    Friend WithEvents PNL_04_LB15_4_0 As New System.Windows.Forms.Label ''' > Label Time > Note 15-4 / TEMPS
    Friend WithEvents PNL_04_LB15_4_1 As New System.Windows.Forms.Label ''' > Label Com/Mes > Note 15-4 / Mesure n° 
    Friend WithEvents PNL_04_LB15_4_2 As New System.Windows.Forms.Label ''' > Label Résultat > Note 15-4
    Friend WithEvents PNL_04_LB15_4_3 As New System.Windows.Forms.Label ''' > Label Note 15-4
    Friend WithEvents PNL_04_LB15_4_4 As New System.Windows.Forms.Label ''' > Label Note 15-4

    ''' <summary>
    ''' There are seventeen panels, STAT_00 to STAT_16. That is the same count as the first
    ''' dimension of TAB_STATS, whose bound of 16 gives 17 slots. TAB_STATS is 17 by 22 by 5, or
    ''' 1870 Label slots, all Nothing until each Label is stored in it.
    ''' </summary>
    Friend WithEvents PNL_04_STAT_00 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_01 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_02 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_03 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_04 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_05 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_06 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_07 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_08 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_09 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_10 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_11 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_12 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_13 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_14 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_15 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_04_STAT_16 As New System.Windows.Forms.Panel

#End Region

#Region " PNL_05 DISCIPLINARY TEACHING VARIABLES "
    ''' <summary>
    ''' This is the panel's only TextBox. As created here it is single-line, with the default
    ''' MaxLength of 32767 characters.
    ''' </summary>
    Friend WithEvents PNL_05_TBX01 As New System.Windows.Forms.TextBox

    ''' <summary>
    ''' Twelve combo boxes, CBX01 to CBX12. As created here each uses the default DropDown style, so
    ''' Text can hold typed text that is not among the items. In that case SelectedIndex is -1, so
    ''' read the index when only listed values should count.
    ''' </summary>
    Friend WithEvents PNL_05_CBX01 As New System.Windows.Forms.ComboBox ''' > Combo Box MESURES
    Friend WithEvents PNL_05_CBX02 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX03 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX04 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX05 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX06 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX07 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX08 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX09 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX10 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX11 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_05_CBX12 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
#End Region

#Region " PNL_06 INTERDOMAIN LINKING VARIABLES "

    ''' <summary>
    ''' DOM1 and DOM2 are two labels, one for each of the two domain choice panels, CHX_DOM1 and
    ''' CHX_DOM2, declared below.
    ''' </summary>
    Friend WithEvents PNL_06_DOM1 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL DOMAIN (CREATE)
    Friend WithEvents PNL_06_DOM2 As New System.Windows.Forms.Label ''' > Display string text - MUSICAL DOMAIN (PERFORM)

    Friend WithEvents PNL_06_INFOBULLE As New System.Windows.Forms.Label ''' > Display string text - INFO BULLE (TEXT)

    ''' <summary>
    ''' INFO stands alone. LB1 and LB2 form a pair, and IT1 to IT5 are five item labels, matching
    ''' the five DEL PictureBoxes below by number.
    ''' </summary>
    Friend WithEvents PNL_06_INFO As New System.Windows.Forms.Label ''' > Label - info 
    Friend WithEvents PNL_06_LB1 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_06_LB2 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_06_IT1 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_06_IT2 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_06_IT3 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_06_IT4 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_06_IT5 As New System.Windows.Forms.Label ''' > Label 

    ''' <summary>
    ''' Two choice panels, one for each of the DOM1 and DOM2 labels above.
    ''' </summary>
    Friend WithEvents PNL_06_CHX_DOM1 As New System.Windows.Forms.Panel ''' > Panel 
    Friend WithEvents PNL_06_CHX_DOM2 As New System.Windows.Forms.Panel ''' > Panel 
    ''' <summary>
    ''' Five PictureBoxes, DEL1 to DEL5, the same count and numbering as IT1 to IT5. PictureBoxes
    ''' cannot be reached with Tab, so they respond to the mouse.
    ''' </summary>
    Friend WithEvents PNL_06_DEL1 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_06_DEL2 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_06_DEL3 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_06_DEL4 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_06_DEL5 As New System.Windows.Forms.PictureBox ''' > error-Del 

    ''' <summary>
    ''' Two Buttons. Unlike the PictureBoxes above, they can take focus and can serve as the form's
    ''' AcceptButton.
    ''' </summary>
    Friend WithEvents PNL_06_BT1 As New System.Windows.Forms.Button ''' > VALIDER 
    Friend WithEvents PNL_06_BT2 As New System.Windows.Forms.Button ''' > VALIDER 

    ''' <summary>
    ''' Two combo boxes in the default DropDown style, so typed text can sit in Text while
    ''' SelectedIndex stays -1.
    ''' </summary>
    Friend WithEvents PNL_06_CBX01 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_06_CBX02 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    ''' <summary>
    ''' As created here the list uses the defaults: single selection, and Sorted False, so items
    ''' stay in insertion order.
    ''' </summary>
    Friend WithEvents PNL_06_VOC1 As New System.Windows.Forms.ListBox ''' > VOCAB
    ''' <summary>
    ''' Three separate ListBoxes, LSTTEMP1 to LSTTEMP3, kept distinct from the VOC1 list above.
    ''' </summary>
    Friend WithEvents PNL_06_LSTTEMP1 As New System.Windows.Forms.ListBox ''' > LSTTEMP - cell-box label - projet
    Friend WithEvents PNL_06_LSTTEMP2 As New System.Windows.Forms.ListBox ''' > LSTTEMP - cell-box label - périodeic
    Friend WithEvents PNL_06_LSTTEMP3 As New System.Windows.Forms.ListBox ''' > LSTTEMP - cell-box label - interdomain

#End Region

#Region " PNL_07 DATA LOG VARIABLES "
    ''' <summary>
    ''' LB01 and LB02 are two labels for this panel.
    ''' </summary>
    Friend WithEvents PNL_07_LB01 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_07_LB02 As New System.Windows.Forms.Label ''' > Label 

    ''' <summary>
    ''' Two panels, DATE and PERIODE, separate from PNL1 to PNL3 below.
    ''' </summary>
    Friend WithEvents PNL_07_DATE As New System.Windows.Forms.Panel ''' > Panel 
    Friend WithEvents PNL_07_PERIODE As New System.Windows.Forms.Panel ''' > Panel 

    ''' <summary>
    ''' Three panels, PNL1 to PNL3.
    ''' </summary>
    Friend WithEvents PNL_07_PNL1 As New System.Windows.Forms.Panel ''' > Panel 
    Friend WithEvents PNL_07_PNL2 As New System.Windows.Forms.Panel ''' > Panel 
    Friend WithEvents PNL_07_PNL3 As New System.Windows.Forms.Panel ''' > Panel 

    ''' <summary>
    ''' Seven PictureBoxes, PB1 to PB7, numbered from 1. They cannot take focus by Tab.
    ''' </summary>
    Friend WithEvents PNL_07_PB1 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_07_PB2 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_07_PB3 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_07_PB4 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_07_PB5 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_07_PB6 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_07_PB7 As New System.Windows.Forms.PictureBox ''' > error-Del 

    ''' <summary>
    ''' Three single-line TextBoxes, TBX01 to TBX03, each with the default MaxLength of 32767.
    ''' </summary>
    Friend WithEvents PNL_07_TBX01 As New System.Windows.Forms.TextBox ''' > Text Box Name input
    Friend WithEvents PNL_07_TBX02 As New System.Windows.Forms.TextBox ''' > Text Box Name input
    Friend WithEvents PNL_07_TBX03 As New System.Windows.Forms.TextBox ''' > Text Box Name input

    ''' <summary>
    ''' This combo box is in the default DropDown style, so typed text is possible while
    ''' SelectedIndex is -1.
    ''' </summary>
    Friend WithEvents PNL_07_CBX01 As New System.Windows.Forms.ComboBox ''' > Combo Box fin

    ''' <summary>
    ''' Twelve CheckBoxes, CHK01 to CHK12. Checking one never clears another, unlike the
    ''' RadioButtons below.
    ''' </summary>
    Friend WithEvents PNL_07_CHK01 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK02 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK03 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK04 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK05 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK06 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK07 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK08 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK09 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK10 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK11 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 
    Friend WithEvents PNL_07_CHK12 As New System.Windows.Forms.CheckBox ''' > BOUTON - Option 

    ''' <summary>
    ''' Day, month and year are three separate controls. Nothing here ties the day's range to the
    ''' month, so the controls themselves accept 31 with month 2. As created here each has the
    ''' NumericUpDown defaults, Minimum 0 and Maximum 100. A four-digit year needs Maximum raised
    ''' before Value is set, or the setter throws ArgumentOutOfRangeException. Value is a Decimal
    ''' and needs converting before integer date arithmetic.
    ''' </summary>
    Friend WithEvents PNL_07_NUM1 As New System.Windows.Forms.NumericUpDown ''' > NumericUpDown (mod_day) controle
    Friend WithEvents PNL_07_NUM2 As New System.Windows.Forms.NumericUpDown ''' > NumericUpDown (mod_month) controle
    Friend WithEvents PNL_07_NUM3 As New System.Windows.Forms.NumericUpDown ''' > NumericUpDown (mod_year) controle

    ''' <summary>
    ''' RadioButtons that share a parent container clear each other automatically when one is
    ''' checked, so exactly one of the pair can be on. That only holds if both end up in the same
    ''' container. Two radio buttons in different containers act independently.
    ''' </summary>
    Friend WithEvents PNL_07_RDBT1 As New System.Windows.Forms.RadioButton ''' > BOUTON - Option 
    Friend WithEvents PNL_07_RDBT2 As New System.Windows.Forms.RadioButton ''' > BOUTON - Option 

    ''' <summary>
    ''' LST1 and LST2 keep items in insertion order as created, because Sorted defaults to False.
    ''' </summary>
    Friend WithEvents PNL_07_LST1 As New System.Windows.Forms.ListBox ''' > Envois de données > LISTE VOCABS
    Friend WithEvents PNL_07_LST2 As New System.Windows.Forms.ListBox

    ''' <summary>
    ''' This single PictureBox is separate from the PB series above.
    ''' </summary>
    Friend WithEvents PNL_07_CARTE As New System.Windows.Forms.PictureBox
#End Region

#Region " PNL_08 GRADING VARIABLES "

    ''' <summary>
    ''' Six combo boxes, CBX01 to CBX06, in the default DropDown style. SelectedIndex is -1 whenever
    ''' Text holds something not in the list.
    ''' </summary>
    Friend WithEvents PNL_08_CBX01 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_08_CBX02 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_08_CBX03 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_08_CBX04 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_08_CBX05 As New System.Windows.Forms.ComboBox ''' > Combo Box fin
    Friend WithEvents PNL_08_CBX06 As New System.Windows.Forms.ComboBox ''' > Combo Box fin

    ''' <summary>
    ''' Two single-line TextBoxes, each with the default MaxLength of 32767 characters.
    ''' </summary>
    Friend WithEvents PNL_08_TBX01 As New System.Windows.Forms.TextBox ''' > Text box entrée données texte et sauvegarde élève
    Friend WithEvents PNL_08_TBX02 As New System.Windows.Forms.TextBox ''' > Text box entrée données texte et sauvegarde élève

    ''' <summary>
    ''' This panel's one choice panel, unlike the two on the interdomain panel.
    ''' </summary>
    Friend WithEvents PNL_08_CHX_DOM As New System.Windows.Forms.Panel ''' > Panel 

    ''' <summary>
    ''' Four PictureBoxes, DEL1 to DEL4, the same count and numbering as IT1 to IT4 below.
    ''' </summary>
    Friend WithEvents PNL_08_DEL1 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_08_DEL2 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_08_DEL3 As New System.Windows.Forms.PictureBox ''' > error-Del 
    Friend WithEvents PNL_08_DEL4 As New System.Windows.Forms.PictureBox ''' > error-Del 

    ''' <summary>
    ''' Four item labels, IT1 to IT4, pairing by number with DEL1 to DEL4.
    ''' </summary>
    Friend WithEvents PNL_08_IT1 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_08_IT2 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_08_IT3 As New System.Windows.Forms.Label ''' > Label 
    Friend WithEvents PNL_08_IT4 As New System.Windows.Forms.Label ''' > Label 

    ''' <summary>
    ''' This single ListBox shares its name pattern with PNL_06_LSTTEMP1 but is a separate control.
    ''' Filling one does not fill the other.
    ''' </summary>
    Friend WithEvents PNL_08_LSTTEMP1 As New System.Windows.Forms.ListBox ''' > LSTTEMP - cell-box label - projet
    Friend WithEvents PNL_08_LB01 As New System.Windows.Forms.Label ''' > Label - DATE
    Friend WithEvents PNL_08_LB02 As New System.Windows.Forms.Label ''' > Label - RESULTAT

#End Region

#Region " PNL_09 KIDS PREFERENCES VARIABLES "

    ''' <summary>
    ''' This control also starts with the default range 0 to 100 and no decimal places. Setting
    ''' Value outside the current Minimum and Maximum throws, so widen the range before assigning a
    ''' larger value.
    ''' </summary>
    Friend WithEvents PNL_09_NUM1 As New System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Six Buttons, BT1 to BT6, numbered from 1.
    ''' </summary>
    Friend WithEvents PNL_09_BT1 As New System.Windows.Forms.Button ''' > VALIDER 
    Friend WithEvents PNL_09_BT2 As New System.Windows.Forms.Button ''' > VALIDER 
    Friend WithEvents PNL_09_BT3 As New System.Windows.Forms.Button ''' > VALIDER 
    Friend WithEvents PNL_09_BT4 As New System.Windows.Forms.Button ''' > VALIDER 
    Friend WithEvents PNL_09_BT5 As New System.Windows.Forms.Button ''' > VALIDER 
    Friend WithEvents PNL_09_BT6 As New System.Windows.Forms.Button ''' > VALIDER 

    Friend WithEvents PNL_09_LB01 As New System.Windows.Forms.Label ''' > Label - mesure 

    ''' <summary>
    ''' A container panel, separate from PNL_A to PNL_D below.
    ''' </summary>
    Friend WithEvents PNL_09_L1 As New System.Windows.Forms.Panel ''' > vocable LIST Panel 
    ''' <summary>
    ''' This combo box is in the default DropDown style, so Text can differ from any listed item.
    ''' </summary>
    Friend WithEvents PNL_09_CBX1 As New System.Windows.Forms.ComboBox ''' > Combo Box MESURES
    Friend WithEvents PNL_09_TBX0 As New System.Windows.Forms.TextBox
    ''' <summary>
    ''' Four independent CheckBoxes, CHK1 to CHK4. Checking one does not clear another.
    ''' </summary>
    Friend WithEvents PNL_09_CHK1 As New System.Windows.Forms.CheckBox
    Friend WithEvents PNL_09_CHK2 As New System.Windows.Forms.CheckBox
    Friend WithEvents PNL_09_CHK3 As New System.Windows.Forms.CheckBox
    Friend WithEvents PNL_09_CHK4 As New System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The list keeps insertion order as created, since Sorted defaults to False. If Sorted is
    ''' turned on, the list reorders its own items and no longer keeps the order set by the buttons
    ''' below.
    ''' </summary>
    Friend WithEvents PNL_09_LST As New System.Windows.Forms.ListBox
    ''' <summary>
    ''' BT_UP and BT_DOWN are a pair of Buttons that sit next to the list above.
    ''' </summary>
    Friend WithEvents PNL_09_BT_UP As New System.Windows.Forms.Button ''' > VALIDER 
    Friend WithEvents PNL_09_BT_DOWN As New System.Windows.Forms.Button ''' > VALIDER 

    ''' <summary>
    ''' Four panels, PNL_A to PNL_D, lettered rather than numbered.
    ''' </summary>
    Friend WithEvents PNL_09_PNL_A As New System.Windows.Forms.Panel
    Friend WithEvents PNL_09_PNL_B As New System.Windows.Forms.Panel
    Friend WithEvents PNL_09_PNL_C As New System.Windows.Forms.Panel
    Friend WithEvents PNL_09_PNL_D As New System.Windows.Forms.Panel


    ''' <summary>
    ''' Five TextBoxes, TBX01 to TBX05. These are separate from TBX0 above, whose name has a single
    ''' digit.
    ''' </summary>
    Friend WithEvents PNL_09_TBX01 As New System.Windows.Forms.TextBox
    Friend WithEvents PNL_09_TBX02 As New System.Windows.Forms.TextBox
    Friend WithEvents PNL_09_TBX03 As New System.Windows.Forms.TextBox
    Friend WithEvents PNL_09_TBX04 As New System.Windows.Forms.TextBox
    Friend WithEvents PNL_09_TBX05 As New System.Windows.Forms.TextBox

#End Region

#Region " CHECK-BOX - MAKING THE LIST OF MULTIPLE OPTION "

    ''' <summary>
    ''' Three domains with five panels each, PNL1 to PNL5, or 15 panels in all. The names differ
    ''' only in the domain digit, so each group is reached by name, not by index.
    ''' </summary>
    Friend WithEvents PNL_CHX_DOM1_PNL1 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM1_PNL2 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM1_PNL3 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM1_PNL4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM1_PNL5 As New System.Windows.Forms.Panel

    ''' <summary>
    ''' Domain 2's five panels, the same shape as domain 1.
    ''' </summary>
    Friend WithEvents PNL_CHX_DOM2_PNL1 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM2_PNL2 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM2_PNL3 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM2_PNL4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM2_PNL5 As New System.Windows.Forms.Panel

    ''' <summary>
    ''' Domain 3's five panels, the same shape as domains 1 and 2.
    ''' </summary>
    Friend WithEvents PNL_CHX_DOM3_PNL1 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM3_PNL2 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM3_PNL3 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM3_PNL4 As New System.Windows.Forms.Panel
    Friend WithEvents PNL_CHX_DOM3_PNL5 As New System.Windows.Forms.Panel

#End Region

#Region " DOMAIN OPTION LISTS OF MULTIPLE CHOICE "

#Region " 01 DOMAIN OPTION LISTS OF CHOICE "
    ''' <summary>
    ''' Domain 1 has letters A to E. Letter B has two numbered lists and every other letter has
    ''' three, and each letter also has a ...V list. That makes 5 V lists and 14 numbered lists, 19
    ''' ListBoxes in all.
    ''' </summary>
    Friend WithEvents PNL_DOM_1A1 As New ListBox
    Friend WithEvents PNL_DOM_1A2 As New ListBox
    Friend WithEvents PNL_DOM_1A3 As New ListBox
    Friend WithEvents PNL_DOM_1AV As New ListBox

    Friend WithEvents PNL_DOM_1B1 As New ListBox
    Friend WithEvents PNL_DOM_1B2 As New ListBox
    Friend WithEvents PNL_DOM_1BV As New ListBox

    Friend WithEvents PNL_DOM_1C1 As New ListBox
    Friend WithEvents PNL_DOM_1C2 As New ListBox
    Friend WithEvents PNL_DOM_1C3 As New ListBox
    Friend WithEvents PNL_DOM_1CV As New ListBox

    Friend WithEvents PNL_DOM_1D1 As New ListBox
    Friend WithEvents PNL_DOM_1D2 As New ListBox
    Friend WithEvents PNL_DOM_1D3 As New ListBox
    Friend WithEvents PNL_DOM_1DV As New ListBox

    Friend WithEvents PNL_DOM_1E1 As New ListBox
    Friend WithEvents PNL_DOM_1E2 As New ListBox
    Friend WithEvents PNL_DOM_1E3 As New ListBox
    Friend WithEvents PNL_DOM_1EV As New ListBox

#End Region

#Region " 02 DOMAIN OPTION LISTS OF CHOICE "
    ''' <summary>
    ''' Domain 2 repeats domain 1's shape: letters A to E, two numbered lists for B and three for
    ''' the others, plus one V list per letter, 19 ListBoxes in all.
    ''' </summary>
    Friend WithEvents PNL_DOM_2A1 As New ListBox
    Friend WithEvents PNL_DOM_2A2 As New ListBox
    Friend WithEvents PNL_DOM_2A3 As New ListBox
    Friend WithEvents PNL_DOM_2AV As New ListBox

    Friend WithEvents PNL_DOM_2B1 As New ListBox
    Friend WithEvents PNL_DOM_2B2 As New ListBox
    Friend WithEvents PNL_DOM_2BV As New ListBox

    Friend WithEvents PNL_DOM_2C1 As New ListBox
    Friend WithEvents PNL_DOM_2C2 As New ListBox
    Friend WithEvents PNL_DOM_2C3 As New ListBox
    Friend WithEvents PNL_DOM_2CV As New ListBox

    Friend WithEvents PNL_DOM_2D1 As New ListBox
    Friend WithEvents PNL_DOM_2D2 As New ListBox
    Friend WithEvents PNL_DOM_2D3 As New ListBox
    Friend WithEvents PNL_DOM_2DV As New ListBox

    Friend WithEvents PNL_DOM_2E1 As New ListBox
    Friend WithEvents PNL_DOM_2E2 As New ListBox
    Friend WithEvents PNL_DOM_2E3 As New ListBox
    Friend WithEvents PNL_DOM_2EV As New ListBox

#End Region

#Region " 03 DOMAIN OPTION LISTS OF CHOICE "

    ''' <summary>
    ''' Unlike the domain 1 and 2 blocks, domain 3 declares no ...V list. Code shared across domains
    ''' cannot assume names such as PNL_DOM_3AV exist. The short name ListBox resolves through a
    ''' namespace import, since no qualifier is given here.
    ''' </summary>
    Friend WithEvents PNL_DOM_3A1 As New ListBox
    Friend WithEvents PNL_DOM_3A2 As New ListBox
    Friend WithEvents PNL_DOM_3A3 As New ListBox

    Friend WithEvents PNL_DOM_3B1 As New ListBox
    Friend WithEvents PNL_DOM_3B2 As New ListBox

    Friend WithEvents PNL_DOM_3C1 As New ListBox
    Friend WithEvents PNL_DOM_3C2 As New ListBox
    Friend WithEvents PNL_DOM_3C3 As New ListBox

    Friend WithEvents PNL_DOM_3D1 As New ListBox
    Friend WithEvents PNL_DOM_3D2 As New ListBox
    Friend WithEvents PNL_DOM_3D3 As New ListBox

    Friend WithEvents PNL_DOM_3E1 As New ListBox
    Friend WithEvents PNL_DOM_3E2 As New ListBox
    Friend WithEvents PNL_DOM_3E3 As New ListBox

#End Region

#End Region

End Class
