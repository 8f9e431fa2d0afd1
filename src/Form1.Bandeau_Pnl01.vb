' Builds two areas of the form in code: a banner strip in PNL_00 and a weekly planning grid in
' PNL_01. Every CREATION call places one control and returns its CRD, and each following control
' is positioned from that CRD's X2, Y or Y2. Because of that chaining, the order of the calls sets
' the layout, and any control whose Location is read later must already exist. The controls are
' form fields shared with the rest of Form1, and the INTERACT calls run only after the controls
' they receive have been created.
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '    #_____________________________________________________________________________________________________REFERENCES##
    '    #___________________________________________________________________________________________________INITIALISATIONS##
    Private Sub INIT_BANDEAU()
        ' TOTAL carries the first row left to right. page_0 first keeps the first label's CRD,
        ' then carries the hidden second row.
        Dim TOTAL As CRD : Dim page_0 As CRD = New CRD
        Dim fleche_1 As New PictureBox
        Dim fleche_2 As New PictureBox
        '    ###_______________________________________________________________________________________________________AFFICHAGE##       
        '    ##### PAGE ACTUELLE
        TOTAL = Me.CREATION.LABEL(PNL_00_M00, PNL_00, "PARCOURS" & vbCrLf & "ANNUEL", PAGINATION.SMALL, New CRD(2, 2, 150, PNL_00.Height - 6), 0.0F)
        ' Saving the first label's CRD gives the hidden row the same Y and HEIGHT, so both rows
        ' sit on one band of PNL_00.
        page_0 = TOTAL
        '    ##### PLAN &  #####  FLECHE
        TOTAL = Me.CREATION.PICTUREBOX(fleche_1, PNL_00, New CRD(TOTAL.X2, TOTAL.Y, 12, TOTAL.HEIGHT), Color.Transparent, My.Resources.fleche_1, 0)
        TOTAL = Me.CREATION.LABEL(PNL_00_MA01, PNL_00, "Outils" & vbCrLf & "d'analyse", PAGINATION.SMALL, New CRD(TOTAL.X2, TOTAL.Y, 110, TOTAL.HEIGHT), 0.0F)
        '    ##### 1er  VOLET  
        TOTAL = Me.CREATION.PICTUREBOX(fleche_2, PNL_00, New CRD(TOTAL.X2, TOTAL.Y, 12, TOTAL.HEIGHT), Color.Transparent, My.Resources.fleche_2, 0)
        ' A 10-pixel gap is added before each of the three 150-wide labels, but not after the
        ' arrows.
        TOTAL = Me.CREATION.LABEL(PNL_00_MA02, PNL_00, "Diversité des" & vbCrLf & "projets musicaux", PAGINATION.SMALL, New CRD(TOTAL.X2 + 10, TOTAL.Y, 150, TOTAL.HEIGHT), 0.0F)
        '    ##### 2eme VOLET  
        TOTAL = Me.CREATION.LABEL(PNL_00_MA03, PNL_00, "Diversité des" & vbCrLf & "oeuvres étudiées", PAGINATION.SMALL, New CRD(TOTAL.X2 + 10, TOTAL.Y, 150, TOTAL.HEIGHT), 0.0F)
        '    ##### 3eme VOLET
        TOTAL = Me.CREATION.LABEL(PNL_00_MA04, PNL_00, "Répartition des" & vbCrLf & "différents items", PAGINATION.SMALL, New CRD(TOTAL.X2 + 10, TOTAL.Y, 150, TOTAL.HEIGHT), 0.0F)
        '    ##### PAGE N°X --> pagination annuelle
        page_0 = Me.CREATION.LABEL(PNL_00_MB01, PNL_00, "NIVEAU Xe" & vbCrLf & "Séquence n°X", PAGINATION.SMALL, New CRD(PNL_00_MA01.Location.X, page_0.Y, 110, page_0.HEIGHT), 0.0F)
        '    ##### 1er ITEM --> objectifs généraux (standards)
        page_0 = Me.CREATION.LABEL(PNL_00_MB02, PNL_00, "I." & vbCrLf & "Objectifs généraux", PAGINATION.SMALL, New CRD(PNL_00_MA02.Location.X - 8, page_0.Y, 130, page_0.HEIGHT), 0.0F)
        '    ##### 2eme ITEM --> compétences et domaines croisés
        page_0 = Me.CREATION.LABEL(PNL_00_MB03, PNL_00, "II." & vbCrLf & "Domaines de compétences", PAGINATION.SMALL, New CRD(page_0.X2 + 2, page_0.Y, 170, page_0.HEIGHT), 0.0F)
        '    ##### 3eme ITEM --> descriptif général du projet
        page_0 = Me.CREATION.LABEL(PNL_00_MB04, PNL_00, "III." & vbCrLf & "Oeuvre de référence et projet", PAGINATION.SMALL, New CRD(page_0.X2 + 2, page_0.Y, 180, page_0.HEIGHT), 0.0F)
        '    ##### 4eme ITEM --> derivatifs
        page_0 = Me.CREATION.LABEL(PNL_00_MB05, PNL_00, "IV." & vbCrLf & "Elements complémentaires", PAGINATION.SMALL, New CRD(page_0.X2 + 2, page_0.Y, 170, page_0.HEIGHT), 0.0F)
        '    ##### 5eme ITEM --> séances
        page_0 = Me.CREATION.LABEL(PNL_00_MB06, PNL_00, "V." & vbCrLf & "Séances", PAGINATION.SMALL, New CRD(page_0.X2 + 2, page_0.Y, 70, page_0.HEIGHT), 0.0F)
        '    ###_______________________________________________________________________________________________________FREEZE##
        PNL_00_MB01.Visible = False
        ' The MB labels share the same Y and height as the MA labels, so hiding them keeps them
        ' from covering the first row at startup.
        PNL_00_MB02.Visible = False
        PNL_00_MB03.Visible = False
        PNL_00_MB04.Visible = False
        PNL_00_MB05.Visible = False
        PNL_00_MB06.Visible = False
        ' M00, MA02 to MA04 and MB02 to MB06 go through INTERACT._00_LABEL; MA01 and MB01 are
        ' never passed to it.
        Me.INTERACT._00_LABEL(PNL_00_M00)
        Me.INTERACT._00_LABEL(PNL_00_MA02)
        Me.INTERACT._00_LABEL(PNL_00_MA03)
        Me.INTERACT._00_LABEL(PNL_00_MA04)
        Me.INTERACT._00_LABEL(PNL_00_MB02)
        Me.INTERACT._00_LABEL(PNL_00_MB03)
        Me.INTERACT._00_LABEL(PNL_00_MB04)
        Me.INTERACT._00_LABEL(PNL_00_MB05)
        Me.INTERACT._00_LABEL(PNL_00_MB06)
    End Sub
    '# INIT PNL01
    Private Sub INIT_PNL01()
        '    #_____________________________________________________________________________________________________REFERENCES##
        Dim FEUILLETS(1, 5) As CRD : Dim TOTAL As CRD : Dim LARG As Integer : Dim HAUT As Integer
        Dim SEQU_01 As New Label : Dim SEQU_02 As New Label : Dim SEQU_03 As New Label : Dim SEQU_04 As New Label : Dim SEQU_05 As New Label : Dim SEQU_06 As New Label
        Dim SEM_06 As New Label : Dim SEM_05 As New Label : Dim SEM_04 As New Label : Dim SEM_03 As New Label : Dim SEM_02 As New Label
        '    ##________________________________________________________________________________________##FEUILLET SEQUENTIEL##
        LARG = (Me.PNL_01.Width - 35 - 36) / 6
        ' The first column starts at X=35, past the 35-wide row headers, and each next header
        ' starts 6 pixels after the previous X2. The text "Séquence n°1" goes into SEQU_06, so the
        ' variable suffixes run opposite to the displayed numbers.
        FEUILLETS(0, 0) = Me.CREATION.LABEL(SEQU_06, PNL_01, "Séquence n°1", PAGINATION.SMALL, New CRD(35, 0, LARG, 25), 0.0F)
        FEUILLETS(0, 1) = Me.CREATION.LABEL(SEQU_05, PNL_01, "Séquence n°2", PAGINATION.SMALL, New CRD(FEUILLETS(0, 0).X2 + 6, 0, LARG, 25), 0.0F)
        FEUILLETS(0, 2) = Me.CREATION.LABEL(SEQU_04, PNL_01, "Séquence n°3", PAGINATION.SMALL, New CRD(FEUILLETS(0, 1).X2 + 6, 0, LARG, 25), 0.0F)
        FEUILLETS(0, 3) = Me.CREATION.LABEL(SEQU_03, PNL_01, "Séquence n°4", PAGINATION.SMALL, New CRD(FEUILLETS(0, 2).X2 + 6, 0, LARG, 25), 0.0F)
        FEUILLETS(0, 4) = Me.CREATION.LABEL(SEQU_02, PNL_01, "Séquence n°5", PAGINATION.SMALL, New CRD(FEUILLETS(0, 3).X2 + 6, 0, LARG, 25), 0.0F)
        FEUILLETS(0, 5) = Me.CREATION.LABEL(SEQU_01, PNL_01, "Séquence n°6", PAGINATION.SMALL, New CRD(FEUILLETS(0, 4).X2 + 6, 0, LARG, 25), 0.0F)
        ' ##___________________________________________________________________________________________##FEUILLET HEBDOMADAIRE##
        HAUT = (Me.PNL_01.Height - 25 - 30) / 4
        ' Row headers sit at X=0 and are 35 wide. The first starts 6 pixels below the column
        ' headers' Y2, and each next one 6 pixels below the previous Y2.
        FEUILLETS(1, 0) = Me.CREATION.LABEL(SEM_06, PNL_01, "6e", PAGINATION.MICRO, New CRD(0, FEUILLETS(0, 0).Y2 + 6, 35, HAUT), 0.0F)
        ' The font is set after CREATION.LABEL, so it is the last font assigned to the label.
        SEM_06.Font = New Font("Times New Roman", 14, FontStyle.Bold)
        FEUILLETS(1, 1) = Me.CREATION.LABEL(SEM_05, PNL_01, "5e", PAGINATION.MICRO, New CRD(0, FEUILLETS(1, 0).Y2 + 6, 35, HAUT), 0.0F)
        SEM_05.Font = New Font("Times New Roman", 14, FontStyle.Bold)
        FEUILLETS(1, 2) = Me.CREATION.LABEL(SEM_04, PNL_01, "4e", PAGINATION.MICRO, New CRD(0, FEUILLETS(1, 1).Y2 + 6, 35, HAUT), 0.0F)
        SEM_04.Font = New Font("Times New Roman", 14, FontStyle.Bold)
        FEUILLETS(1, 3) = Me.CREATION.LABEL(SEM_03, PNL_01, "3e", PAGINATION.MICRO, New CRD(0, FEUILLETS(1, 2).Y2 + 6, 35, HAUT), 0.0F)
        SEM_03.Font = New Font("Times New Roman", 14, FontStyle.Bold)
        ' Bottom-centre alignment places each column title against the grid rows below it.
        SEQU_01.TextAlign = ContentAlignment.BottomCenter : SEQU_02.TextAlign = ContentAlignment.BottomCenter : SEQU_03.TextAlign = ContentAlignment.BottomCenter
        SEQU_04.TextAlign = ContentAlignment.BottomCenter : SEQU_05.TextAlign = ContentAlignment.BottomCenter : SEQU_06.TextAlign = ContentAlignment.BottomCenter
        '    ##_______________________________________________________________________________________________##DEFINITION SEQUENTIELLE##
        Me.CREATION.FEUILLET(Me.F00, 0, PNL_01, New CRD(FEUILLETS(0, 0).X, FEUILLETS(1, 0).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F01, 1, PNL_01, New CRD(FEUILLETS(0, 1).X, FEUILLETS(1, 0).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F02, 2, PNL_01, New CRD(FEUILLETS(0, 2).X, FEUILLETS(1, 0).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F03, 3, PNL_01, New CRD(FEUILLETS(0, 3).X, FEUILLETS(1, 0).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F04, 4, PNL_01, New CRD(FEUILLETS(0, 4).X, FEUILLETS(1, 0).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F05, 5, PNL_01, New CRD(FEUILLETS(0, 5).X, FEUILLETS(1, 0).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F06, 6, PNL_01, New CRD(FEUILLETS(0, 0).X, FEUILLETS(1, 1).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F07, 7, PNL_01, New CRD(FEUILLETS(0, 1).X, FEUILLETS(1, 1).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F08, 8, PNL_01, New CRD(FEUILLETS(0, 2).X, FEUILLETS(1, 1).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F09, 9, PNL_01, New CRD(FEUILLETS(0, 3).X, FEUILLETS(1, 1).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F10, 10, PNL_01, New CRD(FEUILLETS(0, 4).X, FEUILLETS(1, 1).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F11, 11, PNL_01, New CRD(FEUILLETS(0, 5).X, FEUILLETS(1, 1).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F12, 12, PNL_01, New CRD(FEUILLETS(0, 0).X, FEUILLETS(1, 2).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F13, 13, PNL_01, New CRD(FEUILLETS(0, 1).X, FEUILLETS(1, 2).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F14, 14, PNL_01, New CRD(FEUILLETS(0, 2).X, FEUILLETS(1, 2).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F15, 15, PNL_01, New CRD(FEUILLETS(0, 3).X, FEUILLETS(1, 2).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F16, 16, PNL_01, New CRD(FEUILLETS(0, 4).X, FEUILLETS(1, 2).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F17, 17, PNL_01, New CRD(FEUILLETS(0, 5).X, FEUILLETS(1, 2).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F18, 18, PNL_01, New CRD(FEUILLETS(0, 0).X, FEUILLETS(1, 3).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F19, 19, PNL_01, New CRD(FEUILLETS(0, 1).X, FEUILLETS(1, 3).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F20, 20, PNL_01, New CRD(FEUILLETS(0, 2).X, FEUILLETS(1, 3).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F21, 21, PNL_01, New CRD(FEUILLETS(0, 3).X, FEUILLETS(1, 3).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F22, 22, PNL_01, New CRD(FEUILLETS(0, 4).X, FEUILLETS(1, 3).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        Me.CREATION.FEUILLET(Me.F23, 23, PNL_01, New CRD(FEUILLETS(0, 5).X, FEUILLETS(1, 3).Y + 0, FEUILLETS(0, 0).WIDTH, FEUILLETS(1, 0).HEIGHT))
        ' #################################################################################################################### '   
        ' ##___________________________________________________________________________________________________##MENU GENERAL##
        Me.CREATION.PANEL(PNL_01_MENU, PNL_01, 20, (New CRD(F00.Location.X, F00.Location.Y + F00.Height - 34, F00.Width, 34)), BorderStyle.FixedSingle, False)
        ' The panel shares its area with F00, so it is brought to the front to be drawn above it.
        PNL_01_MENU.BringToFront()
        ' Each button is a square with a side of the menu's Height - 5, or 29 for the 34-high
        ' panel. All sit at Y=2; the first starts at X=3 and each next one 4 pixels after the
        ' previous X2.
        TOTAL = Me.CREATION.PICTUREBOX(PNL_01_MENU_BT1, PNL_01_MENU, New CRD(3, 2, PNL_01_MENU.Height - 5, PNL_01_MENU.Height - 5), Color.Transparent, My.Resources.plume_OFF, 0)
        TOTAL = Me.CREATION.PICTUREBOX(PNL_01_MENU_BT2, PNL_01_MENU, New CRD(TOTAL.X2 + 4, 2, PNL_01_MENU.Height - 5, PNL_01_MENU.Height - 5), Color.Transparent, My.Resources.gomme_OFF, 0)
        TOTAL = Me.CREATION.PICTUREBOX(PNL_01_MENU_BT3, PNL_01_MENU, New CRD(TOTAL.X2 + 4, 2, PNL_01_MENU.Height - 5, PNL_01_MENU.Height - 5), Color.Transparent, My.Resources.loupe_OFF, 0)
        ' All three Tags start at 0, matching the _OFF images given above, and are set before the
        ' INTERACT calls that follow.
        PNL_01_MENU_BT1.Tag = 0 : PNL_01_MENU_BT2.Tag = 0 : PNL_01_MENU_BT3.Tag = 0
        ' Stretch makes each background image fill its square button whatever the image's own
        ' size.
        PNL_01_MENU_BT1.BackgroundImageLayout = ImageLayout.Stretch : PNL_01_MENU_BT2.BackgroundImageLayout = ImageLayout.Stretch : PNL_01_MENU_BT3.BackgroundImageLayout = ImageLayout.Stretch
        Me.INTERACT._01_PICTUREBOX(PNL_01_MENU_BT1) : Me.INTERACT._01_PICTUREBOX(PNL_01_MENU_BT2) : Me.INTERACT._01_PICTUREBOX(PNL_01_MENU_BT3)
    End Sub
End Class
