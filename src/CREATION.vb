''' <summary>
''' Builds Windows Forms screens at run time. Each method takes a control, usually created by the
''' caller or fetched from CIBLAGE by index. It sets the control's position and size from a CRD,
''' applies a fixed style, adds the control to the Controls collection of the object passed as
''' CIBLE, and returns a CRD. LABEL, PANEL, TEXTBOX, PICTUREBOX and LISTBOX are the building blocks.
''' FEUILLET, PANEL_DOMAINE, PANEL_SEANCE and PANEL_STAT combine them into whole panels, placing
''' each next control from the X2 or Y2 of the CRD returned by the previous call. The structure
''' keeps no layout state between calls; it relies on its two fields and on controls and string
''' arrays read directly from FORM1.
''' </summary>
Public Structure CREATION

    ''' <summary>
    ''' Lookup helper used for list contents (LISTES) and for fetching pre-existing controls or
    ''' control arrays by index (ID_to_FEUILLET_LB, ID_to_PNL_DOM_TABLEAU, ID_to_LB_STAT,
    ''' ID_to_PNL_STAT); it is never assigned inside this structure.
    ''' </summary>
    Private CIBLAGE As CIBLAGE
    ''' <summary>
    ''' Receives the label built by FEUILLET once its Tag holds the sheet ID; it is never assigned
    ''' inside this structure.
    ''' </summary>
    Private INTERACT As INTERACT

    ''' <summary>
    ''' Styles a label from the MISE_EN_PAGE preset, places it at COORD and adds it to CIBLE. The
    ''' outer Select groups the presets into three families, each with its own default font size.
    ''' Inner Selects then refine colour, alignment and font style. FONTE_TAILLE overrides the
    ''' family default whenever it is non-zero. Style is applied only after every branch has run, so
    ''' later branches can overwrite earlier choices.
    ''' </summary>
    Public Function LABEL(ByVal OBJ As Label, ByVal CIBLE As Object, ByVal TXT As String, ByVal MISE_EN_PAGE As PAGINATION, ByVal COORD As CRD, Optional ByVal FONTE_TAILLE As Single = Nothing) As Object

        ' These are the fallbacks when MISE_EN_PAGE matches no case: Times New Roman 12 regular,
        ' top-left alignment.
        Dim police As New Font("Times New Roman", 12)
        Dim align As ContentAlignment = ContentAlignment.TopLeft
        ' These three are left unassigned when no case matches, so the label then gets the default
        ' Color value (Color.Empty) for both colours and BorderStyle value 0, which is
        ' BorderStyle.None.
        Dim fond As Color
        Dim traitTexte As Color
        Dim affichageBorder As BorderStyle

        ' CInt lets the enum be compared against the PAGINATION constants in the Case lists. A
        ' value outside the three families falls through with the defaults above.
        Select Case CInt(MISE_EN_PAGE)

            ' Banner-style family: bold, centred, black text in a single-line box unless the inner
            ' Select switches it to a borderless transparent variant.
            Case PAGINATION.LABEL_BROWN_TITRE, PAGINATION.LABEL_BROWN_SOUSTITRE, PAGINATION.LABEL_BROWN_DESCRIPTION, PAGINATION.LABEL_BROWN_QUESTION, PAGINATION.LABEL_BLANC_TITRE, PAGINATION.LABEL_BLANC_VOCABAIRE

                traitTexte = Color.Black
                affichageBorder = BorderStyle.FixedSingle
                align = ContentAlignment.MiddleCenter
                ' For a Single, Nothing is 0, so this test means "no size given". Passing 0
                ' explicitly also picks the default; for example, LABEL_BROWN_TITRE with no size
                ' gives 11 pt bold.
                If FONTE_TAILLE = Nothing Then FONTE_TAILLE = 11

                ' The font must be built after the default size is filled in, otherwise a missing
                ' size would yield a 0-point font.
                police = New Font("Times New Roman", FONTE_TAILLE, FontStyle.Bold)

                ' Picks the background per preset; the two BLANC presets also undo the border and
                ' switch the text colour set just above.
                Select Case CInt(MISE_EN_PAGE)

                    Case PAGINATION.LABEL_BROWN_TITRE
                        fond = Color.RoyalBlue

                    Case PAGINATION.LABEL_BROWN_SOUSTITRE
                        fond = Color.CornflowerBlue

                    Case PAGINATION.LABEL_BROWN_DESCRIPTION
                        fond = Color.LightSteelBlue

                    Case PAGINATION.LABEL_BROWN_QUESTION
                        fond = Color.Thistle

                    ' Transparent background, royal-blue text and no border turn the banner into a
                    ' plain heading while keeping the bold centred font.
                    Case PAGINATION.LABEL_BLANC_TITRE
                        fond = Color.Transparent
                        traitTexte = Color.RoyalBlue
                        affichageBorder = BorderStyle.None

                    ' Same as LABEL_BLANC_TITRE but left-aligned; PANEL_SEANCE uses it for the
                    ' title of each entry panel.
                    Case PAGINATION.LABEL_BLANC_VOCABAIRE
                        fond = Color.Transparent
                        traitTexte = Color.RoyalBlue
                        affichageBorder = BorderStyle.None
                        align = ContentAlignment.MiddleLeft

                End Select

            ' Document/table family: transparent, black, borderless, default 10 pt. Two further
            ' Selects set alignment and then font style; the last two presets also re-add a border
            ' and colour.
            Case PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_SOUSDOMAINE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_DOMAINE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_ENJEU, PAGINATION.LABEL_SEANCE_TABLEAU_VALEUR, PAGINATION.LABEL_QUESTIONNAIRE

                fond = Color.Transparent
                traitTexte = Color.Black
                affichageBorder = BorderStyle.None
                ' Default of 10 pt differs from the 11 pt of the banner family.
                If FONTE_TAILLE = Nothing Then FONTE_TAILLE = 10

                Select Case CInt(MISE_EN_PAGE)

                    ' Centred presets include the grade cells and question text boxes built by
                    ' PANEL_STAT; LEGENDE, CHAMP and ENJEU are left-aligned in the next case.
                    Case PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_SOUSDOMAINE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_DOMAINE, PAGINATION.LABEL_SEANCE_TABLEAU_VALEUR, PAGINATION.LABEL_QUESTIONNAIRE
                        align = ContentAlignment.MiddleCenter

                    Case PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_ENJEU
                        align = ContentAlignment.MiddleLeft

                End Select

                ' Font style by preset: VOCABLE and LEGENDE regular, SOUSDOMAINE and CHAMP italic,
                ' DOMAINE and ENJEU bold. The table and questionnaire presets also change fill and
                ' border here, overriding the family defaults set above.
                Select Case CInt(MISE_EN_PAGE)

                    Case PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE

                        police = New Font("Times New Roman", FONTE_TAILLE, FontStyle.Regular)

                    Case PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_SOUSDOMAINE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP

                        police = New Font("Times New Roman", FONTE_TAILLE, FontStyle.Italic)

                    Case PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_DOMAINE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_ENJEU

                        police = New Font("Times New Roman", FONTE_TAILLE, FontStyle.Bold)

                    ' Value cell: regular text on LemonChiffon with a single-line border.
                    Case PAGINATION.LABEL_SEANCE_TABLEAU_VALEUR

                        police = New Font("Times New Roman", FONTE_TAILLE, FontStyle.Regular)
                        fond = Color.LemonChiffon
                        affichageBorder = BorderStyle.FixedSingle

                    ' Questionnaire label: bold, boxed, on Tan; traitTexte is re-set to black
                    ' although the family already chose black.
                    Case PAGINATION.LABEL_QUESTIONNAIRE

                        police = New Font("Times New Roman", FONTE_TAILLE, FontStyle.Bold)
                        affichageBorder = BorderStyle.FixedSingle
                        fond = Color.Tan
                        traitTexte = Color.Black

                End Select

            ' Single-preset family: transparent, black, borderless, default 10 pt, regular font,
            ' right-aligned.
            Case PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_SOUSCHAMP

                fond = Color.Transparent
                traitTexte = Color.Black
                affichageBorder = BorderStyle.None
                If FONTE_TAILLE = Nothing Then FONTE_TAILLE = 10

                ' Right alignment is what distinguishes this preset from VOCABLE, which is
                ' otherwise styled the same.
                align = ContentAlignment.MiddleRight
                police = New Font("Times New Roman", FONTE_TAILLE, FontStyle.Regular)

        End Select

        'MEP
        OBJ.Location = COORD.LOCATION
        ' Geometry comes straight from COORD; the caller is responsible for computing it relative
        ' to CIBLE's client area.
        OBJ.Size = COORD.SIZE

        ' All style properties are written together after the Select, so callers that want a
        ' border on a borderless preset, as PANEL_STAT does, set BorderStyle again after this call
        ' returns.
        OBJ.BorderStyle = affichageBorder
        OBJ.BackColor = fond
        OBJ.ForeColor = traitTexte
        OBJ.Font = police
        OBJ.Text = TXT
        OBJ.TextAlign = align

        'CONTAIRE
        CIBLE.Controls.Add(OBJ)

        ' COORD is returned unchanged; callers assign it back and read X2 or Y2 to chain the next
        ' control beside or under this one.
        Return COORD

    End Function
    ''' <summary>
    ''' Places a panel and colours it by preset. BORDURE defaults to FixedSingle, so callers wanting
    ''' no border either pass BorderStyle.None or reset it afterwards, as PANEL_STAT does.
    ''' </summary>
    Public Function PANEL(ByVal OBJ As Panel, ByVal CIBLE As Object, ByVal MISE_EN_PAGE As PAGINATION, ByVal COORD As CRD, Optional ByVal BORDURE As BorderStyle = BorderStyle.FixedSingle, Optional ByVal VSCROLL_VISIBLE As Boolean = False) As Object
        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        OBJ.BorderStyle = BORDURE
        ' Only the visibility of the vertical scroll bar is set; AutoScroll is left as the panel
        ' already has it.
        OBJ.VerticalScroll.Visible = VSCROLL_VISIBLE

        ' Background by preset; PANEL_BLANC has no case of its own and reaches Case Else, which
        ' also gives white.
        Select Case CInt(MISE_EN_PAGE)
            Case PAGINATION.PANEL_CORNSILK
                OBJ.BackColor = Color.Cornsilk
            Case PAGINATION.PANEL_SMOKE
                OBJ.BackColor = Color.WhiteSmoke
            Case PAGINATION.PANEL_TRANSPARENT
                OBJ.BackColor = Color.Transparent
            Case PAGINATION.PANEL_BLEU
                OBJ.BackColor = Color.LightSteelBlue
            Case PAGINATION.PANEL_NOIR
                OBJ.BackColor = Color.Black
            ' Any preset not listed above, including PANEL_BLANC, ends up white.
            Case Else
                OBJ.BackColor = Color.White
        End Select

        'CONTAINER
        CIBLE.controls.add(OBJ)
        Return COORD

    End Function
    ''' <summary>
    ''' Places a combo box restricted to picking existing items. When LST is given, it appends the
    ''' items CIBLAGE.LISTES returns for that list.
    ''' </summary>
    Public Function COMBO(ByVal OBJ As ComboBox, ByVal CIBLE As Object, ByVal COORD As CRD, Optional ByVal LST As LISTING = LISTING.none) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        ' DropDownList stops free typing, so the selection is always one of the loaded items or
        ' none.
        OBJ.DropDownStyle = ComboBoxStyle.DropDownList
        ' Items are appended, not replaced, so calling this twice on the same combo with a list
        ' duplicates its entries.
        If Not LST = LISTING.none Then OBJ.Items.AddRange(CIBLAGE.LISTES(LST))

        'CONTAINER
        CIBLE.controls.add(OBJ)
        Return COORD

    End Function
    ''' <summary>
    ''' Places a text box with a light-blue background, 11 pt Times New Roman and a single-line
    ''' border; MULTILIGNE and MAXLENGTH are optional.
    ''' </summary>
    Public Function TEXTBOX(ByVal OBJ As TextBox, ByVal CIBLE As Object, ByVal COORD As CRD, Optional ByVal MULTILIGNE As Boolean = False, Optional ByVal MAXLENGTH As Integer = Nothing) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        OBJ.Multiline = MULTILIGNE
        ' PANEL_SEANCE resets this to White right after the call for its entry boxes.
        OBJ.BackColor = Color.AliceBlue
        OBJ.Font = New Font("Times New Roman", 11, FontStyle.Regular)
        OBJ.BorderStyle = BorderStyle.FixedSingle
        ' The Integer is tested as a Boolean: any non-zero value is applied, while the default
        ' Nothing (0) leaves MaxLength as the control already has it. PANEL_SEANCE passes 300.
        If MAXLENGTH Then OBJ.MaxLength = MAXLENGTH
        'CONTAINER
        CIBLE.controls.add(OBJ)
        Return COORD

    End Function
    ''' <summary>
    ''' Places a picture box whose image, if any, is drawn as a centred background image over
    ''' COULEUR_FOND.
    ''' </summary>
    Public Function PICTUREBOX(ByVal OBJ As PictureBox, ByVal CIBLE As Object, ByVal COORD As CRD, ByVal COULEUR_FOND As Color, Optional ByVal IMAGE As Image = Nothing, Optional ByVal BORDURE As BorderStyle = BorderStyle.FixedSingle) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        ' Without an image the control's existing BackgroundImage and layout are left untouched.
        If Not IsNothing(IMAGE) Then
            OBJ.BackgroundImage = IMAGE
            OBJ.BackgroundImageLayout = ImageLayout.Center
        End If
        OBJ.BackColor = COULEUR_FOND
        ' BORDURE defaults to FixedSingle; PANEL_DOMAINE passes BorderStyle.None for its arrow
        ' images.
        OBJ.BorderStyle = BORDURE

        'CONTAINER
        CIBLE.controls.add(OBJ)
        Return COORD

    End Function
    ''' <summary>
    ''' Places a standard-style button with a WhiteSmoke face and the given caption.
    ''' </summary>
    Public Function BOUTON(ByVal OBJ As Button, ByVal CIBLE As Object, ByVal TXT As String, ByVal COORD As CRD) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        ' FlatStyle.Standard keeps the normal 3-D button look, so the WhiteSmoke colour is painted
        ' on a standard face.
        OBJ.FlatStyle = FlatStyle.Standard
        OBJ.BackColor = Color.WhiteSmoke
        OBJ.Text = TXT

        'CONTAINER
        CIBLE.controls.add(OBJ)

        Return COORD

    End Function
    ''' <summary>
    ''' Places a list box with a permanent vertical scroll bar and no horizontal one, optionally
    ''' appending CIBLAGE.LISTES items as COMBO does.
    ''' </summary>
    Public Function LISTBOX(ByVal OBJ As ListBox, ByVal CIBLE As Object, ByVal COORD As CRD, Optional ByVal LST As LISTING = LISTING.none) As Object

        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        ' Long entries are clipped rather than scrolled sideways.
        OBJ.HorizontalScrollbar = False
        OBJ.ScrollAlwaysVisible = True
        ' PANEL_DOMAINE passes LISTING.none here and relies on the list boxes being filled
        ' elsewhere.
        If Not LST = LISTING.none Then OBJ.Items.AddRange(CIBLAGE.LISTES(LST))

        'CONTAINER
        CIBLE.controls.add(OBJ)

        Return COORD

    End Function
    ''' <summary>
    ''' Places a check box; MISE_EN_PAGE selects how caption and box are arranged, with centre-left
    ''' as the default.
    ''' </summary>
    Public Function CHECKBOX(ByVal OBJ As CheckBox, ByVal CIBLE As Object, ByVal TXT As String, ByVal COORD As CRD, Optional ByVal MISE_EN_PAGE As PAGINATION = PAGINATION.CHECKBOX_CENTER_LEFT) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        OBJ.Text = TXT
        ' Three presets are recognised; any other value leaves TextAlign and CheckAlign as the
        ' control already has them. The centre-left case changes only TextAlign, not CheckAlign.
        If MISE_EN_PAGE = PAGINATION.CHECKBOX_CENTER_LEFT Then
            OBJ.TextAlign = ContentAlignment.MiddleLeft
        ElseIf MISE_EN_PAGE = PAGINATION.CHECKBOX_TOP_CENTER Then
            ' Caption at the top centre with the box at the bottom centre puts the text above the
            ' box.
            OBJ.TextAlign = ContentAlignment.TopCenter
            OBJ.CheckAlign = ContentAlignment.BottomCenter
        ElseIf MISE_EN_PAGE = PAGINATION.CHECKBOX_BOTTOM_CENTER Then
            ' The reverse arrangement: box on top, caption underneath.
            OBJ.TextAlign = ContentAlignment.BottomCenter
            OBJ.CheckAlign = ContentAlignment.TopCenter
        End If

        'CONTAINER
        CIBLE.controls.add(OBJ)

        Return COORD

    End Function
    ''' <summary>
    ''' Places a numeric up-down with step 1, right-aligned 10 pt text, and the given bounds.
    ''' </summary>
    Public Function NUMUPDOWN(ByVal OBJ As NumericUpDown, ByVal CIBLE As Object, ByVal COORD As CRD, Optional ByVal MIN As Decimal = Nothing, Optional ByVal MAX As Decimal = Nothing) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        ' Decimal Nothing is 0, so omitting both bounds gives a range of 0 to 0.
        OBJ.Minimum = MIN
        OBJ.Maximum = MAX
        OBJ.Increment = 1
        ' Font is fixed here regardless of the parent's font.
        OBJ.Font = New Font("Times New Roman", 10, FontStyle.Regular)
        OBJ.TextAlign = HorizontalAlignment.Right

        'CONTAINER
        CIBLE.controls.add(OBJ)

        Return COORD

    End Function
    ''' <summary>
    ''' Places a radio button with its caption; no styling beyond position, size and text.
    ''' </summary>
    Public Function RADIOBT(ByVal OBJ As RadioButton, ByVal CIBLE As Object, ByVal COORD As CRD, ByVal TXT As String) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        OBJ.Text = TXT

        'CONTAINER
        CIBLE.controls.add(OBJ)

        Return COORD

    End Function
    ''' <summary>
    ''' Places a group box with its caption; no styling beyond position, size and text.
    ''' </summary>
    Public Function GROUPBOX(ByVal OBJ As GroupBox, ByVal CIBLE As Object, ByVal COORD As CRD, ByVal TXT As String) As Object

        'MEP
        OBJ.Location = COORD.LOCATION
        OBJ.Size = COORD.SIZE
        OBJ.Text = TXT

        'CONTAINER
        CIBLE.controls.add(OBJ)

        Return COORD

    End Function
    ''' <summary>
    ''' Builds the placeholder sheet for one sequence, identified by ID. The placeholder is an outer
    ''' WhiteSmoke panel OBJ holding the white panel and the label CIBLAGE returns for that ID. The
    ''' label starts with an italic "no entry" text, carries the ID in its Tag, and is then handed
    ''' to INTERACT.
    ''' </summary>
    Public Function FEUILLET(ByVal OBJ As Panel, ByVal ID As Integer, ByVal CIBLE As Object, ByVal COORD As CRD) As Object

        'MEP
        Dim LB As Label = CIBLAGE.ID_to_FEUILLET_LB(ID)
        Dim PNL As Panel = CIBLAGE.ID_to_FEUILLET_BD(ID)

        ' OBJ is placed and added to CIBLE first, since the next two controls use it as their
        ' container.
        PANEL(OBJ, CIBLE, PAGINATION.PANEL_SMOKE, COORD)
        ' Inner panel is positioned at -1,-1 so it starts one pixel outside OBJ's client area.
        PANEL(PNL, OBJ, PAGINATION.PANEL_BLANC, New CRD(-1, -1, 0, 7))
        ' The label is positioned at 0,0 with COORD's width and height, so it fills OBJ; the
        ' VOCABLE preset centres the two-line text.
        LABEL(LB, OBJ, "Aucune saisie" + vbNewLine + "sur cette séquence", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, 0, COORD.WIDTH, COORD.HEIGHT))

        ' The VOCABLE preset is regular, so the font is rebuilt from the label's own family and
        ' size (10 pt unless changed) to make it italic.
        LB.Font = New Font(LB.Font.FontFamily, LB.Font.Size, FontStyle.Italic)

        'CONTAINER
        LB.Tag = ID
        ' Tag is set before this call, so the sheet ID is already on the label when
        ' INTERACT._01_FEUILLET receives it.
        INTERACT._01_FEUILLET(LB)

        Return COORD

    End Function
    ''' <summary>
    ''' Fills one domain-choice panel. It picks the list-box array and colour from OBJ's identity.
    ''' It then lays five stacked sub-panels over OBJ, each with a coloured strip and a
    ''' reference-vocabulary header. Finally it places up to 19 list boxes with, except on
    ''' PNL_08_CHX_DOM, a description label and arrow beside each left-column list. OBJ must be one
    ''' of the three FORM1 panels tested below, since PNL_DOM stays empty otherwise and the loops
    ''' dereference it.
    ''' </summary>
    Public Function PANEL_DOMAINE(ByVal OBJ As Panel, ByVal CIBLE As Object, ByVal COORD As CRD) As Object

        ' Tableau holds 19 slots (0 to 18) and PNL_DOM 5 (0 to 4); Tableau is replaced wholesale
        ' by CIBLAGE's array below.
        Dim Tableau(18), PNL_DOM(4) As Object
        Dim fond As Color = Color.Transparent
        Dim pagination_liste As LISTING = LISTING.none
        ' Seven caption fragments picked by index in the second loop; one item (case 5) joins two
        ' of them.
        Dim texte() As String = {"Les matériaux et leurs caractéristiques", _
                             "se modulent pour construire une musique ", _
                             "en organisant le discours musical", _
                             "en organisant le successif et le simultané du langage", _
                             "Des signaux", _
                             "qui organisent le temps de l'oeuvre", _
                             "se combinent pour construire la forme de la musique"}

        ' Selection is by reference equality with FORM1's panels, giving CIBLAGE index 0, 1 or 2,
        ' a strip colour, and the five FORM1 sub-panels to fill.
        If OBJ Is FORM1.PNL_06_CHX_DOM1 Then

            ' The second loop reads indices 0 to 18 of this array, so it must hold at least 19
            ' elements; a Nothing entry makes that slot be skipped.
            Tableau = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, "")
            fond = Color.DarkSeaGreen
            PNL_DOM(0) = FORM1.PNL_CHX_DOM1_PNL1
            PNL_DOM(1) = FORM1.PNL_CHX_DOM1_PNL2
            PNL_DOM(2) = FORM1.PNL_CHX_DOM1_PNL3
            PNL_DOM(3) = FORM1.PNL_CHX_DOM1_PNL4
            PNL_DOM(4) = FORM1.PNL_CHX_DOM1_PNL5

        ElseIf OBJ Is FORM1.PNL_06_CHX_DOM2 Then

            Tableau = CIBLAGE.ID_to_PNL_DOM_TABLEAU(1, "")
            fond = Color.DarkKhaki
            PNL_DOM(0) = FORM1.PNL_CHX_DOM2_PNL1
            PNL_DOM(1) = FORM1.PNL_CHX_DOM2_PNL2
            PNL_DOM(2) = FORM1.PNL_CHX_DOM2_PNL3
            PNL_DOM(3) = FORM1.PNL_CHX_DOM2_PNL4
            PNL_DOM(4) = FORM1.PNL_CHX_DOM2_PNL5

        ElseIf OBJ Is FORM1.PNL_08_CHX_DOM Then

            Tableau = CIBLAGE.ID_to_PNL_DOM_TABLEAU(2, "")
            fond = Color.BurlyWood
            PNL_DOM(0) = FORM1.PNL_CHX_DOM3_PNL1
            PNL_DOM(1) = FORM1.PNL_CHX_DOM3_PNL2
            PNL_DOM(2) = FORM1.PNL_CHX_DOM3_PNL3
            PNL_DOM(3) = FORM1.PNL_CHX_DOM3_PNL4
            PNL_DOM(4) = FORM1.PNL_CHX_DOM3_PNL5

        End If

        ' OBJ itself is placed first so the five sub-panels below can be added to it.
        PANEL(OBJ, CIBLE, PAGINATION.PANEL_SMOKE, COORD)

        ' First pass: frames and headers for the five sub-panels. The lists are added in the
        ' second pass once each sub-panel exists.
        For Indice As Integer = 0 To 4
            Dim LB_DOM_SYNTH As New Label
            Dim PIC_DOM_VOCAB As New PictureBox
            Dim PIC_DOM_VOCAB_FLECHE As New PictureBox
            Dim IMG As Image = Nothing

            ' Each sub-panel is offset by -1 and made 2 larger than OBJ, so all five share the
            ' same rectangle stacked inside it.
            PANEL(PNL_DOM(Indice), OBJ, PAGINATION.PANEL_SMOKE, New CRD(-1, -1, OBJ.Width + 2, OBJ.Height + 2))

            ' Strip image by sub-panel position: BD_1 for the first through BD_5 for the fifth.
            Select Case Indice

                Case 0
                    IMG = My.Resources.BD_1
                Case 1
                    IMG = My.Resources.BD_2
                Case 2
                    IMG = My.Resources.BD_3
                Case 3
                    IMG = My.Resources.BD_4
                Case 4
                    IMG = My.Resources.BD_5

            End Select

            ' The left strip is 34 wide and 2 taller than the sub-panel, tinted with the colour
            ' chosen for OBJ, with the image centred.
            PICTUREBOX(PIC_DOM_VOCAB_FLECHE, PNL_DOM(Indice), New CRD(-1, -1, 34, PNL_DOM(Indice).height + 2), fond, IMG, BorderStyle.FixedSingle)
            ' The header sits at x 770, the same column as the vocabulary list placed later at y
            ' 42.
            LABEL(LB_DOM_SYNTH, PNL_DOM(Indice), "Vocabulaire de référence", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(770, 4, 230, 20))
            ' The arrow fills y 24 to 42 (24 + 18), directly between the header and the vocabulary
            ' list.
            PICTUREBOX(PIC_DOM_VOCAB, PNL_DOM(Indice), New CRD(770, 24, 230, 18), Color.Transparent, My.Resources.fleche_1, BorderStyle.None)
            ' RotateFlip changes the assigned image object in place, turning the arrow by 90
            ' degrees after it is attached.
            PIC_DOM_VOCAB.BackgroundImage.RotateFlip(RotateFlipType.Rotate90FlipNone)

        Next

        ' Second pass: one list box per non-empty Tableau slot. Slots 3, 6, 10, 14 and 18 are each
        ' sub-panel's vocabulary column; the others are its left-column lists.
        For Indice As Integer = 0 To 18

            ' The Nothing test lets CIBLAGE decide which of the 19 slots exist for this panel.
            If Not IsNothing(Tableau(Indice)) Then

                Dim PNL_DOM_ITEM As New Panel
                Dim LB_DOM_ITEM As New Label
                Dim DESCRIPTION As String = ""
                Dim ITEM_X As Integer
                Dim ITEM_Y As Integer
                Dim ITEM_W As Integer
                Dim ITEM_H As Integer
                Dim ITEM_LIST As LISTING

                ' Layout by slot. Left-column lists sit at x 230, width 534, stacked with 3-pixel
                ' gaps: in the first sub-panel, slot 0 covers y 4 to 99, slot 1 starts at 102 and
                ' ends at 184, and slot 2 starts at 187 and ends at 230.
                Select Case Indice

                    ' Across a sub-panel's row, left edges run: strip at -1 (34 wide), description
                    ' at 40 (160), arrow at 205 (20), list at 230 (534), vocabulary at 770 (230).
                    Case 0
                        ITEM_X = 230
                        ITEM_Y = 4
                        ITEM_W = 534
                        ITEM_H = 95
                        ITEM_LIST = LISTING.domaine_1_A
                        PNL_DOM_ITEM = PNL_DOM(0)
                        DESCRIPTION = texte(0)

                    Case 1
                        ITEM_X = 230
                        ITEM_Y = 102
                        ITEM_W = 534
                        ITEM_H = 82
                        ITEM_LIST = LISTING.domaine_1_B
                        PNL_DOM_ITEM = PNL_DOM(0)
                        DESCRIPTION = texte(1)

                    Case 2
                        ITEM_X = 230
                        ITEM_Y = 187
                        ITEM_W = 534
                        ITEM_H = 43
                        ITEM_LIST = LISTING.domaine_1_C
                        PNL_DOM_ITEM = PNL_DOM(0)
                        DESCRIPTION = texte(2)

                    ' Slots 4 and 5 fill the second sub-panel, which has two left-column lists
                    ' instead of three: y 4 to 138 and 141 to 236.
                    Case 4
                        ITEM_X = 230
                        ITEM_Y = 4
                        ITEM_W = 534
                        ITEM_H = 134
                        ITEM_LIST = LISTING.domaine_2_A
                        PNL_DOM_ITEM = PNL_DOM(1)
                        DESCRIPTION = texte(0)

                    Case 5
                        ITEM_X = 230
                        ITEM_Y = 141
                        ITEM_W = 534
                        ITEM_H = 95
                        ITEM_LIST = LISTING.domaine_2_B
                        PNL_DOM_ITEM = PNL_DOM(1)
                        ' The second sub-panel's lower list covers both middle fragments joined
                        ' with a space.
                        DESCRIPTION = texte(1) + " " + texte(2)

                    Case 7
                        ITEM_X = 230
                        ITEM_Y = 4
                        ITEM_W = 534
                        ITEM_H = 121
                        ITEM_LIST = LISTING.domaine_3_A
                        PNL_DOM_ITEM = PNL_DOM(2)
                        DESCRIPTION = texte(0)

                    Case 8
                        ITEM_X = 230
                        ITEM_Y = 128
                        ITEM_W = 534
                        ITEM_H = 95
                        ITEM_LIST = LISTING.domaine_3_B
                        PNL_DOM_ITEM = PNL_DOM(2)
                        DESCRIPTION = texte(1)

                    Case 9
                        ITEM_X = 230
                        ITEM_Y = 226
                        ITEM_W = 534
                        ITEM_H = 43
                        ITEM_LIST = LISTING.domaine_3_C
                        PNL_DOM_ITEM = PNL_DOM(2)
                        DESCRIPTION = texte(2)

                    Case 11
                        ITEM_X = 230
                        ITEM_Y = 4
                        ITEM_W = 534
                        ITEM_H = 82
                        ITEM_LIST = LISTING.domaine_4_A
                        PNL_DOM_ITEM = PNL_DOM(3)
                        DESCRIPTION = texte(0)

                    Case 12
                        ITEM_X = 230
                        ITEM_Y = 89
                        ITEM_W = 534
                        ITEM_H = 95
                        ITEM_LIST = LISTING.domaine_4_B
                        PNL_DOM_ITEM = PNL_DOM(3)
                        DESCRIPTION = texte(1)

                    Case 13
                        ITEM_X = 230
                        ITEM_Y = 187
                        ITEM_W = 534
                        ITEM_H = 82
                        ITEM_LIST = LISTING.domaine_4_C
                        PNL_DOM_ITEM = PNL_DOM(3)
                        ' This slot uses fragment 3 instead of 2, so the fourth sub-panel's last
                        ' caption differs from the first and third.
                        DESCRIPTION = texte(3)

                    Case 15
                        ITEM_X = 230
                        ITEM_Y = 4
                        ITEM_W = 534
                        ITEM_H = 56
                        ITEM_LIST = LISTING.domaine_5_A
                        PNL_DOM_ITEM = PNL_DOM(4)
                        ' The fifth sub-panel uses fragments 4, 5 and 6, which none of the other
                        ' slots use; its lists end at 60, 197 and 269.
                        DESCRIPTION = texte(4)

                    Case 16
                        ITEM_X = 230
                        ITEM_Y = 63
                        ITEM_W = 534
                        ITEM_H = 134
                        ITEM_LIST = LISTING.domaine_5_B
                        PNL_DOM_ITEM = PNL_DOM(4)
                        DESCRIPTION = texte(5)

                    Case 17
                        ITEM_X = 230
                        ITEM_Y = 200
                        ITEM_W = 534
                        ITEM_H = 69
                        ITEM_LIST = LISTING.domaine_5_C
                        PNL_DOM_ITEM = PNL_DOM(4)
                        DESCRIPTION = texte(6)

                    ' Vocabulary columns: x 770, y 42 to 267, width 230, one per sub-panel;
                    ' DESCRIPTION stays Nothing so no caption or arrow is drawn for them.
                    Case 3
                        ITEM_X = 770
                        ITEM_Y = 42
                        ITEM_W = 230
                        ITEM_H = 225
                        ITEM_LIST = LISTING.domaine_1_vocable
                        PNL_DOM_ITEM = PNL_DOM(0)
                        DESCRIPTION = Nothing

                    Case 6
                        ITEM_X = 770
                        ITEM_Y = 42
                        ITEM_W = 230
                        ITEM_H = 225
                        ITEM_LIST = LISTING.domaine_2_vocable
                        PNL_DOM_ITEM = PNL_DOM(1)
                        DESCRIPTION = Nothing

                    Case 10
                        ITEM_X = 770
                        ITEM_Y = 42
                        ITEM_W = 230
                        ITEM_H = 225
                        ITEM_LIST = LISTING.domaine_3_vocable
                        PNL_DOM_ITEM = PNL_DOM(2)
                        DESCRIPTION = Nothing

                    Case 14
                        ITEM_X = 770
                        ITEM_Y = 42
                        ITEM_W = 230
                        ITEM_H = 225
                        ITEM_LIST = LISTING.domaine_4_vocable
                        PNL_DOM_ITEM = PNL_DOM(3)
                        DESCRIPTION = Nothing

                    Case 18
                        ITEM_X = 770
                        ITEM_Y = 42
                        ITEM_W = 230
                        ITEM_H = 225
                        ITEM_LIST = LISTING.domaine_5_vocable
                        PNL_DOM_ITEM = PNL_DOM(4)
                        DESCRIPTION = Nothing

                End Select

                ' On PNL_08_CHX_DOM every list moves 193 left and narrows by 34. A left-column
                ' list becomes x 37, width 500; a vocabulary list becomes x 577, width 196. Only
                ' the lists move: the header and arrow placed at 770 in the first pass stay where
                ' they are.
                If OBJ Is FORM1.PNL_08_CHX_DOM Then
                    ITEM_X -= 193
                    ITEM_W -= 34
                End If

                ' No LISTING is passed, so the list starts with whatever items the control already
                ' holds.
                LISTBOX(Tableau(Indice), PNL_DOM_ITEM, New CRD(ITEM_X, ITEM_Y, ITEM_W, ITEM_H), LISTING.none)
                ' Sorted is set after creation, so existing items are sorted now and later
                ' additions are inserted in order.
                Tableau(Indice).Sorted = True
                ' Overrides the always-visible scroll bar that LISTBOX sets.
                Tableau(Indice).ScrollAlwaysVisible = False

                ' Not binds tighter than And and Is binds tighter than Not, so this reads as "has
                ' a description and OBJ is not PNL_08_CHX_DOM"; both sides are evaluated.
                If Not IsNothing(DESCRIPTION) And Not OBJ Is FORM1.PNL_08_CHX_DOM Then

                    Dim Pic_ As New PictureBox
                    Dim LB_ As New Label
                    ' The caption spans the list's full height (same Y and ITEM_H), in the
                    ' 160-wide column starting at 40.
                    LABEL(LB_DOM_ITEM, PNL_DOM_ITEM, DESCRIPTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(40, ITEM_Y, 160, ITEM_H))
                    ' The arrow picture also matches the list's Y and height and sits in the
                    ' 20-wide gap just left of the list at 230.
                    PICTUREBOX(Pic_, PNL_DOM_ITEM, New CRD(205, ITEM_Y, 20, ITEM_H), Color.Transparent, My.Resources.fleche_1, BorderStyle.None)

                End If

            End If

        Next

        ' COORD is returned unchanged.
        Return COORD

    End Function
    ''' <summary>
    ''' Builds one of four session-entry panels. OBJ is styled WhiteSmoke, then filled with one
    ''' multiline white text box (two for PNL_09_PNL_B) capped at 300 characters, then given a title
    ''' label at the top left. The text boxes are FORM1's own controls, so their content survives
    ''' rebuilding the panel.
    ''' </summary>
    Public Function PANEL_SEANCE(ByVal OBJ As Panel, ByVal CIBLE As Object, ByVal COORD As CRD) As Object

        Dim LB_TITRE_A As New Label
        Dim LB_TITRE_B As New Label
        Dim LB_TITRE_C As New Label
        Dim LB_TITRE_D As New Label
        Dim LB_TITRE_B1 As New Label
        Dim LB_TITRE_B2 As New Label
        Dim LB_TITRE_B3 As New Label
        Dim LB_TITRE_B4 As New Label
        Dim LB_TITRE_B5 As New Label
        Dim LB_TITRE_B6 As New Label
        ' Margin in pixels used around and between the text boxes and as the title's left offset.
        Dim SOUSPANEL_ESPACE As Integer = 6
        Dim COORD_BOITE As CRD
        ' If OBJ is none of the four FORM1 panels, this stays empty and only a blank title label
        ' is added.
        Dim LABEL_TEXTE As String = ""

        'Mise en page du panel englobant
        PANEL(OBJ, CIBLE, PAGINATION.PANEL_SMOKE, COORD)

        'Mise en forme des contrôles et souspanels de saisie
        If OBJ Is FORM1.PNL_09_PNL_A Then

            'Paramétrage de la première boite
            LABEL_TEXTE = "Projet musical"
            ' The box starts at x 70, below the 25-high title, and extends to 8 pixels from the
            ' right and 6 from the bottom. For OBJ 500 by 200 that is 500-70-6-2 = 422 wide and
            ' 200-26-6 = 168 high.
            COORD_BOITE = TEXTBOX(FORM1.PNL_09_TBX01, OBJ, New CRD(70, 25, OBJ.Width - 70 - SOUSPANEL_ESPACE - 2, OBJ.Height - 26 - SOUSPANEL_ESPACE), True, 300)
            ' Colour and scroll bar are set after TEXTBOX, which would otherwise leave the
            ' AliceBlue background.
            FORM1.PNL_09_TBX01.BackColor = Color.White
            FORM1.PNL_09_TBX01.ScrollBars = ScrollBars.Vertical

        ElseIf OBJ Is FORM1.PNL_09_PNL_B Then

            'Paramétrage de la première boite
            LABEL_TEXTE = "Pratique d'audition"
            ' Two boxes share the height: each is (Height - 26 - 2 x 6) / 2. For OBJ 200 high,
            ' each is (200 - 38) / 2 = 81 high.
            COORD_BOITE = TEXTBOX(FORM1.PNL_09_TBX02, OBJ, New CRD(70, 25, OBJ.Width - 70 - SOUSPANEL_ESPACE - 2, (OBJ.Height - 26 - 2 * SOUSPANEL_ESPACE) / 2), True, 300)
            ' The second box starts 6 below the first's Y2 and copies its width and height;
            ' COORD_BOITE then holds the second box's geometry.
            COORD_BOITE = TEXTBOX(FORM1.PNL_09_TBX03, OBJ, New CRD(70, COORD_BOITE.Y2 + SOUSPANEL_ESPACE, COORD_BOITE.WIDTH, COORD_BOITE.HEIGHT), True, 300)

            'Paramétrage de la seconde boite
            FORM1.PNL_09_TBX02.BackColor = Color.White
            FORM1.PNL_09_TBX02.ScrollBars = ScrollBars.Vertical
            FORM1.PNL_09_TBX03.BackColor = Color.White
            FORM1.PNL_09_TBX03.ScrollBars = ScrollBars.Vertical
            ' The italic caption sits in the 70-wide left margin, aligned with the second box
            ' because COORD_BOITE was overwritten just above.
            LABEL(LB_TITRE_C, OBJ, "Synthèse écrite", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_SOUSDOMAINE, New CRD(0, COORD_BOITE.Y, 70, COORD_BOITE.HEIGHT))

        ElseIf OBJ Is FORM1.PNL_09_PNL_C Then

            'Paramétrage de la première boite
            LABEL_TEXTE = "Evaluation"
            ' Same single-box geometry as PNL_09_PNL_A, for PNL_09_TBX04.
            COORD_BOITE = TEXTBOX(FORM1.PNL_09_TBX04, OBJ, New CRD(70, 25, OBJ.Width - 70 - SOUSPANEL_ESPACE - 2, OBJ.Height - 26 - SOUSPANEL_ESPACE), True, 300)
            FORM1.PNL_09_TBX04.BackColor = Color.White
            FORM1.PNL_09_TBX04.ScrollBars = ScrollBars.Vertical

        ElseIf OBJ Is FORM1.PNL_09_PNL_D Then

            'Paramétrage de la première boite
            LABEL_TEXTE = "Autre activité"
            ' Same single-box geometry again, for PNL_09_TBX05.
            COORD_BOITE = TEXTBOX(FORM1.PNL_09_TBX05, OBJ, New CRD(70, 25, OBJ.Width - 70 - SOUSPANEL_ESPACE - 2, OBJ.Height - 26 - SOUSPANEL_ESPACE), True, 300)
            FORM1.PNL_09_TBX05.BackColor = Color.White
            FORM1.PNL_09_TBX05.ScrollBars = ScrollBars.Vertical

        End If

        ' Title label 150 by 25 at x 6, y 0, in the left-aligned royal-blue heading style.
        LABEL(LB_TITRE_A, OBJ, LABEL_TEXTE, PAGINATION.LABEL_BLANC_VOCABAIRE, New CRD(SOUSPANEL_ESPACE, 0, 150, 25))

        Return COORD

    End Function
    ''' <summary>
    ''' Builds one statistics table chosen by LISTE. Most cases draw a header row of grade columns,
    ''' optional group titles on the left, and one row per question. Each row is a text cell plus
    ''' five cells fetched from CIBLAGE.ID_to_LB_STAT: four grade cells and one item cell. Rows are
    ''' laid down by Y_Q and overlap by one pixel. The returned COORD is that of the last control
    ''' placed, or the input if LISTE matches no case.
    ''' </summary>
    Public Function PANEL_STAT(ByVal OBJ As Panel, ByVal CIBLE As Object, ByVal COORD As CRD, ByVal LISTE As LISTING) As Object

        ' PANEL_BLANC reaches PANEL's Case Else and is white; the border PANEL applies by default
        ' is removed on the next line.
        PANEL(OBJ, CIBLE, PAGINATION.PANEL_BLANC, COORD)
        OBJ.BorderStyle = BorderStyle.None

        'Partie sup : liste des question / Part inf ligne des items
        Dim QUESTION() As String = Nothing
        ' Per-row heights, indexed by row. Its length must cover every row the loop draws, or the
        ' index goes out of range.
        Dim TAILLE() As Integer = Nothing
        ' Starts at 1, so the header cells sit one pixel below the panel's top edge.
        Dim Y_Q As Integer = 1

        'Partie variable
        Dim SOUS_TAG_CHKLST As Integer = 0

        ' SOUS_TAG_CHKLST is the first index into ID_to_LB_STAT for each case: 0 transversal, 1
        ' perceive, 2 culture, 3 produce, 4 voice, 5 styles, 6 bar sums, 7 to 11 the five domain
        ' lists, 12 project, 13 hda, 14 socle, 15 b2i.
        Select Case CInt(LISTE)


            ' Transversal questions: three group titles and 12 row heights, with the question text
            ' indented to x 140 to leave room for the titles.
            Case LISTING.question_transversale

                'Controle des titres du tableau
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label

                SOUS_TAG_CHKLST = 0
                ' Row 0 of FORM1.question_transversale is skipped by the loop below, which starts
                ' at 1; with 12 heights, the array may hold at most 13 elements.
                QUESTION = FORM1.question_transversale
                ' Twelve rows of 27 pixels; a row advances 26 because of the one-pixel overlap.
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                'Conrole ligne 1ere page de tableau
                Dim LB_ENTETE_6e As New Label
                Dim LB_ENTETE_5e As New Label
                Dim LB_ENTETE_4e As New Label
                Dim LB_ENTETE_3e As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_ENTETE_6e, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                ' Each grade header starts one pixel before the previous one's X2, so adjacent
                ' borders share a line.
                COORD = LABEL(LB_ENTETE_5e, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_4e, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_3e, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))

                'Création du titre stat
                Y_Q += 23
                ' A group title spanning n rows of height h is n x h - (n - 1) high, matching the
                ' rows' advance of h - 1 each. For three rows of 27: 81 - 2 = 79 = 27 + 26 + 26.
                COORD = LABEL(LB_TITRE_A, OBJ, "ENJEUX RELEVANT DE LA MUSIQUE", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) - 2))
                ' Five rows: 135 - 4 = 131, starting one pixel above the previous title's Y2 so
                ' the borders overlap as the rows do.
                COORD = LABEL(LB_TITRE_B, OBJ, "LA MUSIQUE EN LIEN A D'AUTRES DOMAINES ARTISTIQUES", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(3) + TAILLE(4) + TAILLE(5) + TAILLE(6) + TAILLE(7) - 4))
                COORD = LABEL(LB_TITRE_C, OBJ, "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(8) + TAILLE(9) + TAILLE(10) - 2))
                ' The LEGENDE preset is borderless, so the titles get their border afterwards.
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_C.BorderStyle = BorderStyle.FixedSingle

                'A chaque question
                For STATS As Integer = 1 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    ' Row index is STATS - 1 because the loop starts at 1. Columns 0 to 3 are the
                    ' grade cells (6e to 3e) and column 4 is the item cell.
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    ' Copied so the title prefixes can be stripped without changing FORM1's array.
                    Dim E_QUESTION As String = QUESTION(STATS)
                    ' These prefixes are removed from the question text because the group title
                    ' column already shows them.
                    Dim TITRE_INTER() As String = {"ENJEUX RELEVANT DE LA MUSIQUE ", "LA MUSIQUE EN LIEN A D'AUTRES DOMAINES ARTISTIQUES : ", "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX : "}

                    'voir si la phrase comporte un titre
                    For Each TITRE As String In TITRE_INTER
                        ' For "ENJEUX RELEVANT DE LA MUSIQUE : x", the first title removes "ENJEUX
                        ' RELEVANT DE LA MUSIQUE " to leave ": x", and the next step then gives
                        ' "x".
                        If E_QUESTION.Contains(TITRE) Then
                            E_QUESTION = E_QUESTION.Replace(TITRE, "")
                            ' Replace removes every ": " in the string, including any that occur
                            ' later in the question itself.
                            If E_QUESTION.Contains(": ") Then E_QUESTION = E_QUESTION.Replace(": ", "")
                        End If
                    Next

                    ' Text cell 704 wide at x 140, one pixel over the 141-wide title column, so
                    ' their borders overlap.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS - 1)))
                    ' A 6-pixel gap separates the text cell from the first grade cell; the grade
                    ' cells then chain with a one-pixel overlap like the headers.
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    ' The item cell is set 6 pixels apart from the 3e cell, forming a separate
                    ' column after the grades.
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))

                    ' The text cell gets its border here; the LEGENDE and VOCABLE presets draw
                    ' none.
                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle

                    ' Advances by height minus 1 so each row's top border lies on the previous
                    ' row's bottom border.
                    Y_Q += TAILLE(STATS - 1) - 1

                Next


            ' Perceive list: a caption at the top left, then full-width rows starting at x 0 with
            ' no group titles.
            Case LISTING.percevoir

                'Titre de la liste
                Dim LB_ELEVE As New Label
                ' The caption sits at 0,0 beside the header cells at x 850, so both share the
                ' first 23-pixel band.
                LABEL(LB_ELEVE, OBJ, "L'élève apprend ...", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP, New CRD(0, 0, 200, 23))

                'Controle ligne 1ere page de tableau
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_A, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_B, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_C, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_D, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 1
                QUESTION = FORM1.percevoir
                ' Thirteen rows; the fourth (index 3) is 39 high for a longer question, the rest
                ' 27.
                TAILLE = New Integer() {27, 27, 27, 39, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                'A chaque question
                For STATS As Integer = 1 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    ' Cells are fetched by (1, STATS - 1, column), so row k of FORM1.percevoir
                    ' uses row k - 1 of the label table.
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    ' Text cell at x 0, 844 wide, ending at the same X as the indented layout (140
                    ' + 704 = 844), so grade columns line up across tables.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 844, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle

                    Y_Q += TAILLE(STATS - 1) - 1

                Next


            ' Produce list: same full-width layout as the perceive list, with table index 3.
            Case LISTING.produire

                'Titre de la liste
                Dim LB_ELEVE As New Label
                LABEL(LB_ELEVE, OBJ, "L'élève apprend ...", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP, New CRD(0, 0, 200, 23))

                'Controle ligne 1ere page de tableau
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_A, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_B, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_C, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_D, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 3
                QUESTION = FORM1.produire
                ' Ten rows; the second (index 1) is 39 high.
                TAILLE = New Integer() {27, 39, 27, 27, 27, 27, 27, 27, 27, 27}

                'A chaque question
                For STATS As Integer = 1 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    ' Same cell chain as the other full-width lists: text at 0 width 844, then the
                    ' grade cells and item cell.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 844, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS - 1) - 1
                Next


            ' Voice list: full-width layout with a wider 600-pixel caption for its longer lead-in
            ' sentence.
            Case LISTING.voix_competence

                'Titre de la liste
                Dim LB_ELEVE As New Label
                ' The caption band is 23 high, the same as the header cells placed at Y_Q 1.
                LABEL(LB_ELEVE, OBJ, "L'élève apprend à mobiliser son corps pour s'exprimer avec ...", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP, New CRD(0, 0, 600, 23))

                'Controle ligne 1ere page de tableau
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_A, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_B, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_C, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_D, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 4
                QUESTION = FORM1.voix_competence
                ' Twenty-one rows of 27, so FORM1.voix_competence may hold at most 22 elements.
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                'A chaque question
                For STATS As Integer = 1 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 844, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS - 1) - 1

                Next

            ' Styles list: caption, header cells, three group titles and indented rows whose text
            ' has its first six characters dropped.
            Case LISTING.styles_competence

                'Titre de la liste et des regroupements
                Dim LB_ELEVE As New Label
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                ' Caption at 0,0, 600 wide, drawn before the headers.
                LABEL(LB_ELEVE, OBJ, "L'élève apprend progressivement à distinguer, identifier et situer ...", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP, New CRD(0, 0, 600, 23))

                'Conrole ligne 1ere page de tableau
                Dim LB_ENTETE_6e As New Label
                Dim LB_ENTETE_5e As New Label
                Dim LB_ENTETE_4e As New Label
                Dim LB_ENTETE_3e As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_ENTETE_6e, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_5e, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_4e, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_3e, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 5
                QUESTION = FORM1.styles_competence
                ' Eighteen rows of 27, grouped 9, 5 and 4 by the titles below.
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                ' Nine rows: 9 x 27 - 8 = 235 high. The VOCABLE preset centres the title text.
                COORD = LABEL(LB_TITRE_A, OBJ, "selon sa fonction, sa place dans la société, ses usages, le contexte", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) + TAILLE(3) + TAILLE(4) + TAILLE(5) + TAILLE(6) + TAILLE(7) + TAILLE(8) - 8))
                COORD = LABEL(LB_TITRE_B, OBJ, "dans une aire géographique", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(9) + TAILLE(10) + TAILLE(11) + TAILLE(12) + TAILLE(13) - 4))
                ' Four rows: 108 - 3 = 105, following the five-row title of 135 - 4 = 131.
                COORD = LABEL(LB_TITRE_C, OBJ, "dans le temps", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(14) + TAILLE(15) + TAILLE(16) + TAILLE(17) - 3))
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_C.BorderStyle = BorderStyle.FixedSingle

                'A chaque question
                For STATS As Integer = 1 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_RESUME As New Label
                    ' Drops the first six characters. A 10-character string keeps its last 4, a
                    ' 6-character one becomes "", and a shorter one makes Substring throw
                    ' ArgumentOutOfRangeException.
                    Dim Result As String = QUESTION(STATS).Substring(6, QUESTION(STATS).Length - 6)
                    ' Shown text is the trimmed Result, not the raw question, in the indented
                    ' 704-wide column.
                    COORD = LABEL(LB_RESUME, OBJ, Result, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))

                    LB_RESUME.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS - 1) - 1

                Next

            ' Bar chart of the five domains. For each domain there is a 192-wide caption at y 524
            ' and four 48-wide grade labels at y 500 directly above it. Each grade label has a
            ' 1-pixel-high bar panel and an empty sum label above it, both fetched from CIBLAGE.
            Case LISTING.domaines

                ' Tracks the right end of the last grade label placed, so the four labels of a
                ' domain follow one another.
                Dim COORD_DIAG As New CRD
                ' Captions by domain index 0 to 4; each is split over two lines.
                Dim LB_POSITION() As String = {"Domaine du" + vbNewLine + "timbre et de l'espace", "Domaine de" + vbNewLine + "la dynamique", "Domaine du" + vbNewLine + "temps et du rythme", "Domaine du" + vbNewLine + "sucessif et du simultané", "Domaine de la" + vbNewLine + "forme"}
                Dim COMPETENCE() As String = {"6e", "5e", "4e", "3e"}

                ' Resetting X2 makes the first caption start at 0 + 6.
                COORD.X2 = 0

                ' Each pass moves right from the previous caption's X2 by 6, so captions sit 6
                ' pixels apart.
                For DOMAINE As Integer = 0 To 4

                    'Construction du modèle de la sous légende
                    Dim LB_DIAG_LEGENDE As Label = New Label
                    Dim LB_DIAG_LEGENDE_DOMAINE As Label = New Label
                    ' A new legend label at 0,0, 1000 by 50, is created on each of the five
                    ' passes, all at the same place.
                    Dim LEGENDE As String = "Remarque : Le nombre au-dessus de chaque bâton de diagramme correspond au nombre d'items issus des domaine et niveau concernés."

                    'Construction de la légende
                    LABEL(LB_DIAG_LEGENDE, OBJ, LEGENDE, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, 0, 1000, 50))

                    'Construction des sous légendes pour chaque domaine
                    COORD = LABEL(LB_DIAG_LEGENDE_DOMAINE, OBJ, LB_POSITION(DOMAINE), PAGINATION.LABEL_BROWN_QUESTION, New CRD(COORD.X2 + 6, 524, 192, 50))
                    ' The LABEL_BROWN_QUESTION preset gives Thistle; this overrides it to
                    ' LightSteelBlue and keeps the bold centred boxed style.
                    LB_DIAG_LEGENDE_DOMAINE.BackColor = Color.LightSteelBlue
                    ' Starting the grade labels at the caption's X and chaining four 48-wide
                    ' labels spans 4 x 48 = 192, the caption's width.
                    COORD_DIAG.X2 = COORD.X                                                                                                                                               'Point de reconstruction pour le positionnement des panels pour le diagramme

                    ' COMP 0 to 3 are the grades 6e to 3e, matching COMPETENCE.
                    For COMP As Integer = 0 To 3

                        'Construction des panels pour le diagramme
                        Dim LB_DIAG_COMP As Label = New Label
                        ' Bars are fetched by (domain, grade), so the same panel is reused if the
                        ' table is rebuilt.
                        Dim PNL_STAT_DOM As Panel = CIBLAGE.ID_to_PNL_STAT(DOMAINE, COMP)
                        ' Sum labels are fetched with table index 6, with the domain and grade as
                        ' row and column.
                        Dim LB_SOMME As Label = CIBLAGE.ID_to_LB_STAT(6, DOMAINE, COMP)

                        ' Unlike the table headers, each grade label starts exactly at the
                        ' previous label's X2, with no overlap.
                        COORD_DIAG = LABEL(LB_DIAG_COMP, OBJ, COMPETENCE(COMP), PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD_DIAG.X2, 500, 48, 23))
                        ' The bar is inset 11 from its grade label and 24 wide. It sits at y 498
                        ' just above the labels at 500 and starts 1 high.
                        PANEL(PNL_STAT_DOM, OBJ, PAGINATION.PANEL_SMOKE, New CRD(LB_DIAG_COMP.Location.X + 11, 498, 24, 1), BorderStyle.FixedSingle)                               'Construction des panels pour le diagramme
                        PNL_STAT_DOM.BackColor = Color.DarkSeaGreen
                        ' Placed from the bar's current Y: 498 - 23 = 475, same X and width as the
                        ' grade label.
                        LABEL(LB_SOMME, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(LB_DIAG_COMP.Location.X, PNL_STAT_DOM.Location.Y - 23, 48, 23))

                    Next

                Next

            ' First domain list: header cells, three group titles and 16 indented rows, read from
            ' index 0 of FORM1.LISTE_A rather than from 1.
            Case LISTING.domaine_1_A

                'Titres des regroupements
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label

                'Controle ligne 1ere page de tableau
                Dim LB_ENTETE_6e As New Label
                Dim LB_ENTETE_5e As New Label
                Dim LB_ENTETE_4e As New Label
                Dim LB_ENTETE_3e As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_ENTETE_6e, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_5e, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_4e, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_3e, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 7
                QUESTION = FORM1.LISTE_A
                ' Sixteen rows grouped 7, 6 and 3 by the titles.
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                ' Seven rows: 7 x 27 - 6 = 183; then six rows, 162 - 5 = 157; then three rows, 81
                ' - 2 = 79.
                COORD = LABEL(LB_TITRE_A, OBJ, "Les matériaux et" + vbNewLine + "leurs caractéristiques", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) + TAILLE(3) + TAILLE(4) + TAILLE(5) + TAILLE(6) - 6))
                COORD = LABEL(LB_TITRE_B, OBJ, "se modulent" + vbNewLine + "pour construire" + vbNewLine + "une musique", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(7) + TAILLE(8) + TAILLE(9) + TAILLE(10) + TAILLE(11) + TAILLE(12) - 5))
                COORD = LABEL(LB_TITRE_C, OBJ, "en organisant" + vbNewLine + "le discours" + vbNewLine + "musical", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(13) + TAILLE(14) + TAILLE(15) - 2))
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_C.BorderStyle = BorderStyle.FixedSingle

                'A chaque question
                For STATS As Integer = 0 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 0)
                    ' The loop runs from 0 here, so row STATS of the list uses row STATS of the
                    ' label table and TAILLE(STATS) directly.
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    ' Indented 704-wide text cell at x 140, beside the 141-wide group titles.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS) - 1

                Next

            ' Second domain list: two group titles over 17 rows from FORM1.LISTE_B, indexed from
            ' 0.
            Case LISTING.domaine_2_A

                'Titres des regroupements
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label

                'Controle ligne 1ere page de tableau
                Dim LB_ENTETE_6e As New Label
                Dim LB_ENTETE_5e As New Label
                Dim LB_ENTETE_4e As New Label
                Dim LB_ENTETE_3e As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_ENTETE_6e, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_5e, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_4e, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_3e, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 8
                QUESTION = FORM1.LISTE_B
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                ' Ten rows: 270 - 9 = 261 high.
                COORD = LABEL(LB_TITRE_A, OBJ, "Les matériaux et" + vbNewLine + "leurs caractéristiques", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) + TAILLE(3) + TAILLE(4) + TAILLE(5) + TAILLE(6) + TAILLE(7) + TAILLE(8) + TAILLE(9) - 9))
                ' Seven rows: 189 - 6 = 183, covering rows 10 to 16, the last of the 17.
                COORD = LABEL(LB_TITRE_B, OBJ, "se modulent pour construire une musique en organisant le discours musical", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(10) + TAILLE(11) + TAILLE(12) + TAILLE(13) + TAILLE(14) + TAILLE(15) + TAILLE(16) - 6))
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle

                'A chaque question
                For STATS As Integer = 0 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS) - 1

                Next

            ' Third domain list: three group titles over 20 rows from FORM1.LISTE_C, indexed from
            ' 0.
            Case LISTING.domaine_3_A

                'Titres des regroupements
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label

                'Controle ligne 1ere page de tableau
                Dim LB_ENTETE_6e As New Label
                Dim LB_ENTETE_5e As New Label
                Dim LB_ENTETE_4e As New Label
                Dim LB_ENTETE_3e As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_ENTETE_6e, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_5e, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_4e, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_3e, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 9
                QUESTION = FORM1.LISTE_C
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                ' Groups of 10, 7 and 3 rows give 261, 183 and 79 pixels.
                COORD = LABEL(LB_TITRE_A, OBJ, "Les matériaux et" + vbNewLine + "leurs caractéristiques", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) + TAILLE(3) + TAILLE(4) + TAILLE(5) + TAILLE(6) + TAILLE(7) + TAILLE(8) + TAILLE(9) - 9))
                COORD = LABEL(LB_TITRE_B, OBJ, "se modulent" + vbNewLine + "pour construire" + vbNewLine + "une musique", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(10) + TAILLE(11) + TAILLE(12) + TAILLE(13) + TAILLE(14) + TAILLE(15) + TAILLE(16) - 6))
                ' Last group spans rows 17 to 19, the end of the 20 heights.
                COORD = LABEL(LB_TITRE_C, OBJ, "en organisant le discours musical selon le temps et le rythme", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(17) + TAILLE(18) + TAILLE(19) - 2))
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_C.BorderStyle = BorderStyle.FixedSingle

                'A chaque question
                For STATS As Integer = 0 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS) - 1

                Next

            ' Fourth domain list: three group titles over 19 rows from FORM1.LISTE_D, indexed from
            ' 0.
            Case LISTING.domaine_4_A

                'Titres des regroupements
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label

                'Controle ligne 1ere page de tableau
                Dim LB_ENTETE_6e As New Label
                Dim LB_ENTETE_5e As New Label
                Dim LB_ENTETE_4e As New Label
                Dim LB_ENTETE_3e As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_ENTETE_6e, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_5e, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_4e, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_3e, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 10
                QUESTION = FORM1.LISTE_D
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                ' Six rows: 162 - 5 = 157; the next group has seven rows (183) and the last six
                ' (157).
                COORD = LABEL(LB_TITRE_A, OBJ, "Les matériaux et" + vbNewLine + "leurs caractéristiques", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) + TAILLE(3) + TAILLE(4) + TAILLE(5) - 5))
                COORD = LABEL(LB_TITRE_B, OBJ, "se modulent" + vbNewLine + "pour construire" + vbNewLine + "une musique", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(6) + TAILLE(7) + TAILLE(8) + TAILLE(9) + TAILLE(10) + TAILLE(11) + TAILLE(12) - 6))
                ' The last group covers rows 13 to 18, the end of the 19 heights.
                COORD = LABEL(LB_TITRE_C, OBJ, "en organisant le successif et le simultané du langage", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(13) + TAILLE(14) + TAILLE(15) + TAILLE(16) + TAILLE(17) + TAILLE(18) - 5))
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_C.BorderStyle = BorderStyle.FixedSingle

                'A chaque question
                For STATS As Integer = 0 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS) - 1

                Next

            ' Fifth domain list: three group titles over 19 rows from FORM1.LISTE_E, indexed from
            ' 0.
            Case LISTING.domaine_5_A

                'Titres des regroupements
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label

                'Controle ligne 1ere page de tableau
                Dim LB_ENTETE_6e As New Label
                Dim LB_ENTETE_5e As New Label
                Dim LB_ENTETE_4e As New Label
                Dim LB_ENTETE_3e As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_ENTETE_6e, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_5e, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_4e, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_ENTETE_3e, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 11
                QUESTION = FORM1.LISTE_E
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                ' Four rows: 108 - 3 = 105.
                COORD = LABEL(LB_TITRE_A, OBJ, "Des signaux", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) + TAILLE(3) - 3))
                ' Ten rows (4 to 13): 270 - 9 = 261; the last group of five rows is 135 - 4 = 131.
                COORD = LABEL(LB_TITRE_B, OBJ, "qui organisent le temps de l'oeuvre", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(4) + TAILLE(5) + TAILLE(6) + TAILLE(7) + TAILLE(8) + TAILLE(9) + TAILLE(10) + TAILLE(11) + TAILLE(12) + TAILLE(13) - 9))
                COORD = LABEL(LB_TITRE_C, OBJ, "se combinent pour construire la forme de la musique", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(14) + TAILLE(15) + TAILLE(16) + TAILLE(17) + TAILLE(18) - 4))
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_C.BorderStyle = BorderStyle.FixedSingle

                'A chaque question
                For STATS As Integer = 0 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS) - 1

                Next

            ' Project list: full-width rows of 39 pixels read from index 1 of
            ' FORM1.projet_musical, no caption or group titles.
            Case LISTING.projet_musical

                'Controle ligne 1ere page de tableau
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_A, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_B, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_C, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_D, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 12
                QUESTION = FORM1.projet_musical
                ' All twelve entries are 39, so each row is 39 high and advances 38.
                TAILLE = New Integer() {39, 39, 39, 39, 39, 39, 39, 39, 39, 39, 39, 39}

                ' Starts at 1 like the other FORM1 lists, skipping element 0; with 12 heights the
                ' array may hold at most 13 elements.
                For STATS As Integer = 1 To QUESTION.Length - 1
                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)

                    ' Full-width text cell at x 0, 844 wide, ending where the indented layouts
                    ' end.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 844, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS - 1) - 1

                Next

            ' hda list: header cells, six group titles of three rows each, and indented rows
            ' showing only the text after the first colon.
            Case LISTING.hda

                Dim LB_TITRE_1 As New Label
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label
                Dim LB_TITRE_E As New Label
                Dim LB_TITRE_F As New Label
                Dim LB_TITRE_G As New Label
                Dim LB_TITRE_H As New Label
                Dim LB_TITRE_I As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_1, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_G, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_H, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_I, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 13
                QUESTION = FORM1.hda
                ' Eighteen rows of 27 in six groups of three.
                TAILLE = New Integer() {27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27, 27}

                ' Each group is 81 - 2 = 79 high, stacked from one title's Y2 minus 1.
                COORD = LABEL(LB_TITRE_A, OBJ, "Arts," + vbNewLine + "créations, cultures", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, Y_Q, 141, TAILLE(0) + TAILLE(1) + TAILLE(2) - 2))
                COORD = LABEL(LB_TITRE_B, OBJ, "Arts," + vbNewLine + "espace, temps", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(3) + TAILLE(4) + TAILLE(5) - 2))
                COORD = LABEL(LB_TITRE_C, OBJ, "Arts," + vbNewLine + "Etats et pouvoir", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(6) + TAILLE(7) + TAILLE(8) - 2))
                COORD = LABEL(LB_TITRE_D, OBJ, "Arts," + vbNewLine + "mythes et religions", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(9) + TAILLE(10) + TAILLE(11) - 2))
                COORD = LABEL(LB_TITRE_E, OBJ, "Arts," + vbNewLine + "techniques, expressions", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(12) + TAILLE(13) + TAILLE(14) - 2))
                COORD = LABEL(LB_TITRE_F, OBJ, "Arts," + vbNewLine + "ruptures, continuités", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(0, COORD.Y2 - 1, 141, TAILLE(15) + TAILLE(16) + TAILLE(17) - 2))

                'a chaque item
                LB_TITRE_A.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_B.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_C.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_D.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_E.BorderStyle = BorderStyle.FixedSingle
                LB_TITRE_F.BorderStyle = BorderStyle.FixedSingle

                For STATS As Integer = 1 To QUESTION.Length - 1

                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    ' Keeps the text after the first ':'. "Titre: texte" has its colon at 5,
                    ' giving Substring(6, 6) = " texte" with the leading space kept. A string with
                    ' no colon gives IndexOf -1, so Substring(0, Length) returns it whole.
                    Dim Result As String = QUESTION(STATS).Substring(QUESTION(STATS).IndexOf(":") + 1, QUESTION(STATS).Length - QUESTION(STATS).IndexOf(":") - 1)
                    ' The trimmed text goes into the indented column beside the group titles.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, Result, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(140, Y_Q, 704, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS - 1) - 1

                Next

            ' Culture list: caption and full-width rows read from index 1 of FORM1.culture, with
            ' table index 2.
            Case LISTING.culture

                'Titre de la liste
                Dim LB_ELEVE As New Label
                LABEL(LB_ELEVE, OBJ, "L'élève apprend ...", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_CHAMP, New CRD(0, 0, 200, 23))

                'Controle ligne 1ere page de tableau
                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_A, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_B, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_C, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_D, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 2
                QUESTION = FORM1.culture
                ' Seven rows; indices 3 to 5 are 39 high for longer questions, the others 27.
                TAILLE = New Integer() {27, 27, 27, 39, 39, 39, 27}

                'A chaque question
                For STATS As Integer = 1 To QUESTION.Length - 1

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 0)
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS - 1, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    Dim E_QUESTION As String = QUESTION(STATS)
                    ' Full-width text cell; the height comes from TAILLE(STATS - 1) to match the
                    ' 0-based row.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, E_QUESTION, PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 844, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS - 1)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS - 1)))

                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS - 1) - 1

                Next

            ' Socle list: seven fixed lines from LISTE_Q rather than from FORM1, in 39-pixel rows.
            Case LISTING.socle

                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_A, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_B, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_C, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_D, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 14
                QUESTION = FORM1.hda
                ' Seven heights of 39, one per entry of LISTE_Q; the loop below runs exactly 0 to
                ' 6.
                TAILLE = New Integer() {39, 39, 39, 39, 39, 39, 39}
                ' The shown row text comes from this array; QUESTION is assigned above but not
                ' read in this case.
                Dim LISTE_Q() As String = {"1- Maîtrise de la langue française", "2- Pratique d'une langue vivante étrangère", "3- Principaux éléments de mathématiques et culture scientifique et technologique", "4- Maîtrise des techniques usuelles de l'information et de la communication", "5- Culture humaniste", "6- Compétences sociales et civiques", "7- Autonomie et initiative"}

                'A chaque question
                For STATS As Integer = 0 To 6

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 0)
                    ' Row index is STATS itself since the loop starts at 0.
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    ' Full-width text cell for each fixed line, 39 high.
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, LISTE_Q(STATS), PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 844, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS) - 1

                Next


            ' b2i list: five fixed lines from LISTE_Q in 39-pixel rows, table index 15.
            Case LISTING.b2i

                Dim LB_TITRE_A As New Label
                Dim LB_TITRE_B As New Label
                Dim LB_TITRE_C As New Label
                Dim LB_TITRE_D As New Label

                'Mise en page et constructions de la liste
                COORD = LABEL(LB_TITRE_A, OBJ, "6e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(850, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_B, OBJ, "5e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_C, OBJ, "4e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                COORD = LABEL(LB_TITRE_D, OBJ, "3e", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, 23))
                Y_Q += 23

                'Partie sup : liste des question / Part inf ligne des items
                SOUS_TAG_CHKLST = 15
                QUESTION = FORM1.hda
                ' Five heights for the five fixed lines; the loop runs 0 to 4.
                TAILLE = New Integer() {39, 39, 39, 39, 39}
                ' The row text comes from this array, not from QUESTION.
                Dim LISTE_Q() As String = {"1- Utiliser son espace de travail", "2- Etre un utilisateur averti des règles et des usages", "3- Composer un document numérique", "4- Chercher et sélectionner des informations pertinentes", "5- Communiquer, échanger et publier"}

                'A chaque question
                For STATS As Integer = 0 To 4

                    'Détermintion des LB
                    Dim LB_6e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 0)
                    ' Cells are fetched by (15, row, column) with row 0 to 4.
                    Dim LB_5e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 1)
                    Dim LB_4e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 2)
                    Dim LB_3e As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 3)
                    Dim LB_ITEM As Label = CIBLAGE.ID_to_LB_STAT(SOUS_TAG_CHKLST, STATS, 4)

                    'Mise en page et constructions de la liste
                    Dim LB_NUM_ITEMS As New Label
                    COORD = LABEL(LB_NUM_ITEMS, OBJ, LISTE_Q(STATS), PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_LEGENDE, New CRD(0, Y_Q, 844, TAILLE(STATS)))
                    COORD = LABEL(LB_6e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_5e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_4e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_3e, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 - 1, Y_Q, 30, TAILLE(STATS)))
                    COORD = LABEL(LB_ITEM, OBJ, "", PAGINATION.LABEL_DOCUMENT_VOCABULAIRE_VOCABLE, New CRD(COORD.X2 + 6, Y_Q, 30, TAILLE(STATS)))
                    LB_NUM_ITEMS.BorderStyle = BorderStyle.FixedSingle
                    LB_6e.BorderStyle = BorderStyle.FixedSingle
                    LB_5e.BorderStyle = BorderStyle.FixedSingle
                    LB_4e.BorderStyle = BorderStyle.FixedSingle
                    LB_3e.BorderStyle = BorderStyle.FixedSingle
                    LB_ITEM.BorderStyle = BorderStyle.FixedSingle
                    Y_Q += TAILLE(STATS) - 1

                Next

        End Select

        ' Returns the COORD of the last control placed in the chosen case, which is no longer the
        ' panel's own COORD once a case has run.
        Return COORD

    End Function

End Structure
