#Region "ENUM"
''' <summary>
''' Members number from 0 in order, so none is the default of an unset variable.
''' </summary>
Public Enum PAGINATION
    ''' <summary>
    ''' Each value is the member's position from 0, so za_19 at the end is 98.
    ''' </summary>
    none
    LABEL_TITRE_1
    LABEL_TITRE_2
    LABEL_TITRE_3
    LABEL_TITRE_4
    LABEL_SOUSTITRE_1
    LABEL_SOUSTITRE_2
    LABEL_CENTER_R
    LABEL_CENTER_I
    LABEL_CENTER_B
    LABEL_LEFT_R
    LABEL_LEFT_I
    LABEL_LEFT_B
    LABEL_RIGHT
    LABEL_INFOBULLE
    LABEL_INFO
    PANEL_BANDEAU
    PANEL_BLANC
    PANEL_TRANSPARENT
    PANEL_SMOKE
    PANEL_LIGHTSTEELBLUE
    PANEL_LIGNENOIRE
    CHECKBOX_TOP_CENTER
    CHECKBOX_BOTTOM_CENTER
    CHECKBOX_CENTER_LEFT
    CENTER
    ''' <summary>
    ''' From here on the names follow ordinal order, capitals before lower case, so an insertion
    ''' that keeps that order renumbers every member after it.
    ''' </summary>
    CREATION_DESCRIPTION_CHXLB1
    CREATION_DESCRIPTION_CHXLB3
    CREATION_DESCRIPTION_LB01
    CREATION_DESCRIPTION_PNL2
    CREATION_DESCRIPTION_PNL23
    LABEL_BLANC_TITRE
    LABEL_BLANC_VOCABAIRE
    LABEL_BROWN_DESCRIPTION
    LABEL_BROWN_QUESTION
    LABEL_BROWN_SOUSTITRE
    LABEL_BROWN_TITRE
    LABEL_DESCRIPTION_MENU
    LABEL_DOCUMENT_VOCABULAIRE_CHAMP
    LABEL_DOCUMENT_VOCABULAIRE_DOMAINE
    LABEL_DOCUMENT_VOCABULAIRE_ENJEU
    LABEL_DOCUMENT_VOCABULAIRE_LEGENDE
    LABEL_DOCUMENT_VOCABULAIRE_SOUSCHAMP
    LABEL_DOCUMENT_VOCABULAIRE_SOUSDOMAINE
    LABEL_DOCUMENT_VOCABULAIRE_VOCABLE
    LABEL_QUESTIONNAIRE
    LABEL_SEANCE_TABLEAU_VALEUR
    LBL01
    LBL02
    LBL03
    LBL10
    LBL15
    LEGENDE_SMALL
    LINK
    MARQUE_CERCLE
    MICRO
    P4_COMPLEMENT
    P4_FIELD
    P4_INFO
    P4_INFO_CENTRE
    P4_ITEM
    P4_TITLE
    PANEL_BLEU
    PANEL_CORNSILK
    PANEL_DESCRIPTION_GeneralClica
    PANEL_DESCRIPTION_Timer
    PANEL_NOIR
    PANNEAU_TEXTE_LIGT
    PARAGRAPH_02
    PARAGRAPH_03
    PARAGRAPH_04
    PARAGRAPH_TITLE_01
    PNL08
    PNL11
    Panel_09_1_label_TITRE_SEANCE_actuelle
    Panel_09_3_texte_nb_seances
    Panel_09_4_mini_panel
    Panel_09_5_texte_selection
    Panel_09_6_ligne_horizontale
    Panel_09_6_texte_informatif
    Paragraphe
    Préconisation
    SMALL
    Scénario_Pédagogique
    TITLE
    TITRE_LIGNE
    VALEUR_LIGNE
    ZONE_01
    ZONE_02
    ''' <summary>
    ''' A leading underscore is allowed because a digit follows it. VB compares names without regard
    ''' to case, so a new member differing only in case would collide.
    ''' </summary>
    _03
    _04
    _10
    _12
    _13
    _19
    chapitre_1
    image_texte
    za_17
    za_19
End Enum
''' <summary>
''' TITRE is 0 and thus the default value; inserting members renumbers every later one.
''' </summary>
Public Enum MEP
    ''' <summary>
    ''' Values run from 0 to 29.
    ''' </summary>
    TITRE
    QUESTION
    PERCEVOIR_CULTURE
    PRODUIRE
    VOIX_GESTE
    STYLES
    DOMAINES
    OEUVRE_REF
    PROJET_MUS
    CADRES_TRADITION
    CADRES_SAVANT
    CADRES_XXE
    CADRES_MONDE
    DOMAINES_ASSOC
    OEUVRE_COMPL
    HDA
    SOCLE
    B2I
    SEANCE_SOUSTITRE
    SEANCE_ELEMENT_SIMPLE
    SEANCE_ELEMENTS_MULTIPLES
    PARCOURS
    DIVERSITE_PROJETS
    DIVERSITE_OEUVRES
    STATS
    ''' <summary>
    ''' STATS_SOUSTITRE is 25 here but 1 in STAT, so converting a number between MEP and STAT does
    ''' not preserve the shared name.
    ''' </summary>
    STATS_SOUSTITRE
    DIAGRAMME
    RIEN
    RIEN_ALINEAS
    RIEN_RETRAIT_GAUCHE
End Enum
''' <summary>
''' TITRE is 0, the value of an unset STAT.
''' </summary>
Public Enum STAT
    TITRE
    STATS_SOUSTITRE
    QUESTION_TRANSVERSALE
    PERCEVOIR_1_1
    PERCEVOIR_1_2
    PRODUIRE_2_1
    ''' <summary>
    ''' VOIX_GESTE is 6 here but 4 in MEP, so the shared names do not share values.
    ''' </summary>
    VOIX_GESTE
    STYLES
    DOMAINES_COMPLEMENTAIRES
    TIMBRE_ESPACE
    DYNAMIQUE
    TEMPS_RYTHME
    SUCCESSIF_SIMULTANE
    FORME
    PROJET_MUSICAL
    HDA
    SOCLE_COMMUN
    B2I
End Enum
''' <summary>
''' none is last (35), so an unset variable reads as question_transversale (0), not none.
''' </summary>
Public Enum LISTING
    ''' <summary>
    ''' Apart from none, each member has the name of one of Form1's public String arrays. Nothing
    ''' here ties them together, so renaming one side leaves the other unchanged.
    ''' </summary>
    question_transversale
    percevoir
    culture
    produire
    voix_competence
    voix_capacite
    styles_competence
    styles_vocable
    domaines
    domaine_1_A
    domaine_1_B
    domaine_1_C
    domaine_1_vocable
    ''' <summary>
    ''' Domain 2 has only A and B, with no C, matching Form1's domaine_2 arrays.
    ''' </summary>
    domaine_2_A
    domaine_2_B
    domaine_2_vocable
    domaine_3_A
    domaine_3_B
    domaine_3_C
    domaine_3_vocable
    domaine_4_A
    domaine_4_B
    domaine_4_C
    domaine_4_vocable
    domaine_5_A
    domaine_5_B
    domaine_5_C
    domaine_5_vocable
    projet_musical
    continent
    aire_d_influence
    periode_esthetique
    socle
    b2i
    hda
    none
End Enum
''' <summary>
''' DATA_SEQUENCE slots of PNL_05.
''' </summary>
Public Enum enVARC05
    ''' <summary>
    ''' Explicit values fix each slot, so reordering these lines changes no number. The range 0 to
    ''' 12 fits DATA_SEQUENCE's second dimension, 0 to 48.
    ''' </summary>
    CONSTITUANTS = 0
    LISTE_1 = 1
    LISTE_2 = 2
    LISTE_3 = 3
    LISTE_4 = 4
    LISTE_5 = 5
    LISTE_6 = 6
    LISTE_7 = 7
    LISTE_8 = 8
    LISTE_9 = 9
    LISTE_10 = 10
    LISTE_11 = 11
    LISTE_12 = 12
End Enum
''' <summary>
''' DATA_SEQUENCE slots of PNL_06.
''' </summary>
Public Enum enVARC06
    ''' <summary>
    ''' Numbering continues at 13, after enVARC05's 12. Slot 18 falls unused between this enum and
    ''' enVARC07.
    ''' </summary>
    LISTE_1 = 13
    LISTE_2 = 14
    LISTE_3 = 15
    LISTE_4 = 16
    LISTE_5 = 17
End Enum
''' <summary>
''' DATA_SEQUENCE slots of PNL_07.
''' </summary>
Public Enum enVARC07
    ''' <summary>
    ''' Numbering starts at 19. After NOTES at 37, slots 38 and 39 are left before enVARC08.
    ''' </summary>
    OBJECTIFS_S = 19
    TACHES = 20
    ACTIVITES = 21
    CONSIGNE_1 = 22
    CONSIGNE_2 = 23
    CONSIGNE_3 = 24
    CONSIGNE_4 = 25
    CONSIGNE_5 = 26
    CONSIGNE_6 = 27
    CONSIGNE_7 = 28
    CONSIGNE_8 = 29
    CONSIGNE_9 = 30
    CONSIGNE_10 = 31
    CONSIGNE_11 = 32
    CONSIGNE_12 = 33
    NUMERIC_1 = 34
    NUMERIC_2 = 35
    NUMERIC_3 = 36
    NOTES = 37
End Enum
''' <summary>
''' DATA_SEQUENCE slots of PNL_08.
''' </summary>
Public Enum enVARC08
    LISTE_1 = 40
    ''' <summary>
    ''' REMARQUES sits between LISTE_1 and LISTE_2, so the LISTE values are not consecutive: LISTE_2
    ''' is 42.
    ''' </summary>
    REMARQUES = 41
    LISTE_2 = 42
    EVALUATIONS = 43
    LISTE_3 = 44
    LISTE_4 = 45
    LISTE_5 = 46
    LISTE_6 = 47
End Enum
''' <summary>
''' PNL_09: SEQUENCES is a DATA_SEQUENCE slot, the others DATA_SEANCE slots.
''' </summary>
Public Enum enVARC09
    ''' <summary>
    ''' 48 is the highest index of DATA_SEQUENCE's second dimension. Though declared first, it is
    ''' not the default; PROFIL, with value 0, is.
    ''' </summary>
    SEQUENCES = 48
    ''' <summary>
    ''' These values, 0 to 7, fit DATA_SEANCE's third dimension, 0 to 11, but exceed its second, 0
    ''' to 5.
    ''' </summary>
    PROFIL = 0
    TITRE = 1
    MEMOS = 2
    MEMO1 = 3
    MEMO2 = 4
    MEMO3 = 5
    MEMO4 = 6
    MEMO5 = 7
End Enum
#End Region
