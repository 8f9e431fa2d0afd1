#Region "ENUM"
''' <summary>
''' Members number from 0 in order, so none is the default of an unset variable.
''' </summary>
Public Enum PAGINATION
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
End Enum
''' <summary>
''' TITRE is 0 and thus the default value; inserting members renumbers every later one.
''' </summary>
Public Enum MEP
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
    STATS_SOUSTITRE
    DIAGRAMME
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
#End Region
