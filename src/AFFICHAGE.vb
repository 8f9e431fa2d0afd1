Public Structure AFFICHAGE
    Private CIBLAGE As CIBLAGE
    Private DATABASE As DATABASE
#Region "MOUSEHOVER LABEL RETOUR"
    Public Sub _LABEL_MOUSEHOVER(ByVal sender As Label, ByVal e As System.EventArgs)
        ' Only these nine labels react. MA01 and MB01 never change colour. The list here and in
        ' _LABEL_MOUSELEAVE must stay the same, or a label can stay blue.
        If sender Is Form1.PNL_00_M00 Or sender Is Form1.PNL_00_MA02 Or sender Is Form1.PNL_00_MA03 Or sender Is Form1.PNL_00_MA04 Or sender Is Form1.PNL_00_MB02 Or sender Is Form1.PNL_00_MB03 Or sender Is Form1.PNL_00_MB04 Or sender Is Form1.PNL_00_MB05 Or sender Is Form1.PNL_00_MB06 Then
            sender.ForeColor = Color.RoyalBlue
            End If
    End Sub
#End Region
#Region "MOUSELEAVE LABEL RETOUR"
    Public Sub _LABEL_MOUSELEAVE(ByVal sender As Label, ByVal e As System.EventArgs)
        If sender Is Form1.PNL_00_M00 Or sender Is Form1.PNL_00_MA02 Or sender Is Form1.PNL_00_MA03 Or sender Is Form1.PNL_00_MA04 Or sender Is Form1.PNL_00_MB02 Or sender Is Form1.PNL_00_MB03 Or sender Is Form1.PNL_00_MB04 Or sender Is Form1.PNL_00_MB05 Or sender Is Form1.PNL_00_MB06 Then
            sender.ForeColor = Color.Black
            End If
    End Sub
#End Region
#Region "MOUSECLICK LABEL RETOUR"
    Public Sub _LABEL_MOUSECLICK(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The clicked label is disabled because its screen is now shown. Each branch re-enables
        ' every other band label, so exactly one stays disabled.
        sender.enabled = False
        If sender Is Form1.PNL_00_M00 Then
            'code pour afficher tous les projets encore en cours
            _PNL_01_RAFRAICHISSEMENT()
            Form1.PNL_01.BringToFront()
            'gestion de la structure de la bande de retour
            Form1.PNL_00_MA01.Visible = True
            Form1.PNL_00_MA02.Visible = True
            Form1.PNL_00_MA03.Visible = True
            Form1.PNL_00_MA04.Visible = True
            Form1.PNL_00_MB01.Visible = False
            Form1.PNL_00_MB02.Visible = False
            Form1.PNL_00_MB03.Visible = False
            Form1.PNL_00_MB04.Visible = False
            Form1.PNL_00_MB05.Visible = False
            Form1.PNL_00_MB06.Visible = False
            'activiation des labels de la bande débloquante
            Form1.PNL_00_MA02.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_MA04.Enabled = True
            Form1.PNL_00_MB02.Enabled = True
            Form1.PNL_00_MB03.Enabled = True
            Form1.PNL_00_MB04.Enabled = True
            Form1.PNL_00_MB05.Enabled = True
            Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MA02 Then
            'code pour afficher toutes les projets existants
            DATABASE._DATA_DIVERSITE_PROJETS()
            Form1.PNL_02.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_M00.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_MA04.Enabled = True
            Form1.PNL_00_MB02.Enabled = True
            Form1.PNL_00_MB03.Enabled = True
            Form1.PNL_00_MB04.Enabled = True
            Form1.PNL_00_MB05.Enabled = True
            Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MA03 Then
                'code pour afficher le planning stratégique commun
                _PNL_03_RAFRAICHISSEMENT()
                Form1.PNL_03.BringToFront()
                'activiation des labels de la bande débloquante
                Form1.PNL_00_MA02.Enabled = True
                Form1.PNL_00_M00.Enabled = True
                Form1.PNL_00_MA04.Enabled = True
                Form1.PNL_00_MB02.Enabled = True
                Form1.PNL_00_MB03.Enabled = True
                Form1.PNL_00_MB04.Enabled = True
                Form1.PNL_00_MB05.Enabled = True
                Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MA04 Then
            'code pour afficher les statistiques
            DATABASE._DATA_STATISTIQUES() 'on récupère et analyse les informations stockées en BDD pour les analyser
            ' Opening statistics always resets the selector to its first entry.
            Form1.PNL_04_CBX1.SelectedIndex = 0
            Form1.PNL_04_CBX1.Focus()
            Form1.PNL_04.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_MA02.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_M00.Enabled = True
            Form1.PNL_00_MB02.Enabled = True
            Form1.PNL_00_MB03.Enabled = True
            Form1.PNL_00_MB04.Enabled = True
            Form1.PNL_00_MB05.Enabled = True
            Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MB02 Then
            'code pour accéder au menu de caractérisation des projets
            Form1.PNL_05.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_MA02.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_MA04.Enabled = True
            Form1.PNL_00_M00.Enabled = True
            Form1.PNL_00_MB03.Enabled = True
            Form1.PNL_00_MB04.Enabled = True
            Form1.PNL_00_MB05.Enabled = True
            Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MB03 Then
            'code pour accéder au menu de caractérisation des domaines
            Form1.PNL_06.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_MA02.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_MA04.Enabled = True
            Form1.PNL_00_MB02.Enabled = True
            Form1.PNL_00_M00.Enabled = True
            Form1.PNL_00_MB04.Enabled = True
            Form1.PNL_00_MB05.Enabled = True
            Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MB04 Then
            'code pour accéder au menu de caractérisation des efforts
            Form1.PNL_07.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_MA02.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_MA04.Enabled = True
            Form1.PNL_00_MB02.Enabled = True
            Form1.PNL_00_MB03.Enabled = True
            Form1.PNL_00_M00.Enabled = True
            Form1.PNL_00_MB05.Enabled = True
            Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MB05 Then
            'code pour accéder au menu de caractérisation des puces d'efforts
            Form1.PNL_08.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_MA02.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_MA04.Enabled = True
            Form1.PNL_00_MB02.Enabled = True
            Form1.PNL_00_MB03.Enabled = True
            Form1.PNL_00_MB04.Enabled = True
            Form1.PNL_00_M00.Enabled = True
            Form1.PNL_00_MB06.Enabled = True
        ElseIf sender Is Form1.PNL_00_MB06 Then
            'code pour définir le niveau d'exigence des séquences d'effort
            Form1.PNL_09.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_MA02.Enabled = True
            Form1.PNL_00_MA03.Enabled = True
            Form1.PNL_00_MA04.Enabled = True
            Form1.PNL_00_MB02.Enabled = True
            Form1.PNL_00_MB03.Enabled = True
            Form1.PNL_00_MB04.Enabled = True
            Form1.PNL_00_MB05.Enabled = True
            Form1.PNL_00_M00.Enabled = True
        End If
    End Sub
#End Region
#Region "INIT BANDEAU"
    ''' <summary>
    ''' Start state: sequence list in front with its own return label disabled. The thematic band is
    ''' shown and the dynamic band is hidden but enabled, ready for when a sequence is opened.
    ''' </summary>
    Public Sub _INIT_BANDEAU()
        Form1.PNL_01.BringToFront() 'passage du panel des sequences en avant plan
        Form1.PNL_00_M00.Enabled = False 'desactivation du label de retour du panel des sequences
        'affichage des labels du bandeau de retour adaptés
        Form1.PNL_00_MA01.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau thematique
        Form1.PNL_00_MA02.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau thematique
        Form1.PNL_00_MA03.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau thematique
        Form1.PNL_00_MA04.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau thematique
        'tag des labels du bandeau thématique adaptés
        Form1.PNL_00_MA02.Enabled = True 'création du tag de renvoi à la liste des séquences
        Form1.PNL_00_MA03.Enabled = True 'création du tag de renvoi au planning stratégique
        Form1.PNL_00_MA04.Enabled = True 'création du tag de renvoi aux statistiques
        Form1.PNL_00_MB01.Visible = False 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
        Form1.PNL_00_MB02.Visible = False 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
        Form1.PNL_00_MB03.Visible = False 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
        Form1.PNL_00_MB04.Visible = False 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
        Form1.PNL_00_MB05.Visible = False 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
        Form1.PNL_00_MB06.Visible = False 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
        'tag des labels du bandeau dynamique adaptés
        Form1.PNL_00_MB02.Enabled = True 'création du tag de renvoi aux menu de définition des projets
        Form1.PNL_00_MB03.Enabled = True 'création du tag de renvoi aux menu de définition des domaines
        Form1.PNL_00_MB04.Enabled = True 'création du tag de renvoi aux menu de définition des objectifs
        Form1.PNL_00_MB05.Enabled = True 'création du tag de renvoi aux menu de définition des puces d'effort par objectif
        Form1.PNL_00_MB06.Enabled = True 'création du tag de renvoi au menu de définition de l'intensité des séances
    End Sub
#End Region
#Region "MOUSEHOVER PICTUREBOX"
    Public Sub _PICTUREBOX_MOUSEHOVER(ByVal sender As PictureBox, ByVal e As System.EventArgs)
        If sender Is Form1.PNL_01_MENU_BT1 Then 'bouton de modification d'une séquence
            sender.BackgroundImage = My.Resources.plume_ON
        ElseIf sender Is Form1.PNL_01_MENU_BT2 Or sender Is Form1.PNL_06_DEL1 Or sender Is Form1.PNL_06_DEL2 Or sender Is Form1.PNL_06_DEL3 Or sender Is Form1.PNL_06_DEL4 Or sender Is Form1.PNL_06_DEL5 Or sender Is Form1.PNL_08_DEL1 Or sender Is Form1.PNL_08_DEL2 Or sender Is Form1.PNL_08_DEL3 Or sender Is Form1.PNL_08_DEL4 Then 'bouton de suppression d'une séquence
            sender.BackgroundImage = My.Resources.gomme_ON
        ElseIf sender Is Form1.PNL_01_MENU_BT3 Then 'bouton d'affichage d'une séquence
            sender.BackgroundImage = My.Resources.loupe_ON
        End If
    End Sub
#End Region
#Region "MOUSELEAVE PICTUREBOX"
    Public Sub _PICTUREBOX_MOUSELEAVE(ByVal sender As PictureBox, ByVal e As System.EventArgs)
        If sender Is Form1.PNL_01_MENU_BT1 Then 'bouton de modification d'une séquence
            sender.BackgroundImage = My.Resources.plume_OFF
        ElseIf sender Is Form1.PNL_01_MENU_BT2 Or sender Is Form1.PNL_06_DEL1 Or sender Is Form1.PNL_06_DEL2 Or sender Is Form1.PNL_06_DEL3 Or sender Is Form1.PNL_06_DEL4 Or sender Is Form1.PNL_06_DEL5 Or sender Is Form1.PNL_08_DEL1 Or sender Is Form1.PNL_08_DEL2 Or sender Is Form1.PNL_08_DEL3 Or sender Is Form1.PNL_08_DEL4 Then 'bouton de suppression d'une séquence
            sender.BackgroundImage = My.Resources.gomme_OFF
        ElseIf sender Is Form1.PNL_01_MENU_BT3 Then 'bouton d'affichage d'une séquence
            sender.BackgroundImage = My.Resources.loupe_OFF
        End If
    End Sub
#End Region
#Region "PICTUREBOX_MOUSECLICK"
    Public Sub _PICTUREBOX_MOUSECLICK(ByVal sender As PictureBox, ByVal e As System.EventArgs)
        Dim result As DialogResult 'création de la variable de contrôle de confirmation de suppression par la MessageBox
        If sender Is Form1.PNL_01_MENU_BT1 Then 'bouton de modification d'une séquence
            ' The sequence id travels in the button's Tag. It is copied to MB01.Tag so the dynamic
            ' band keeps the selected sequence.
            Form1.PNL_00_MB01.Text = CIBLAGE.ID_to_NAME_SEQUENCE(CInt(sender.Tag))
            Form1.PNL_00_MB01.Tag = sender.Tag
            ' Data is loaded and panels 06 and 08 are rebuilt before PNL_05 comes to the front.
            _DATA_SEQUENCE_RAFRAICHISSEMENT()

            'GESTION DE LA STRUCTURE DE LA BANDE DE RETOUR
            Form1.PNL_00_MA01.Visible = False 'masquage des container de label horizontaux du bandeau thematique du bandeau thematique
            Form1.PNL_00_MA02.Visible = False 'masquage des container de label horizontaux du bandeau thematique du bandeau thematique
            Form1.PNL_00_MA03.Visible = False 'masquage des container de label horizontaux du bandeau thematique du bandeau thematique
            Form1.PNL_00_MA04.Visible = False 'masquage des container de label horizontaux du bandeau thematique du bandeau thematique
            'affichage des labels du bandeau de retour adaptés
            Form1.PNL_00_MB01.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
            Form1.PNL_00_MB02.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
            Form1.PNL_00_MB03.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
            Form1.PNL_00_MB04.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
            Form1.PNL_00_MB05.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
            Form1.PNL_00_MB06.Visible = True 'ajout des container de label horizontaux du bandeau thematique du bandeau dynamique
            Form1.PNL_05.BringToFront()
            'activiation des labels de la bande débloquante
            Form1.PNL_00_M00.Enabled = True
            ' MB02 leads to PNL_05, which is already shown, so it is disabled. M00 is the way back
            ' to the list.
            Form1.PNL_00_MB02.Enabled = False


        ElseIf sender Is Form1.PNL_01_MENU_BT2 Then 'bouton de suppression d'une séquence
            ' Button2 is the default, so pressing Enter cancels the deletion.
            result = MessageBox.Show("Souhaitez-vous réellement effacer cette séquence ?" & vbCrLf & "En confirmant cette action, cette saisie sera définitivement perdue.",
                             "Demande de confirmation",
                             MessageBoxButtons.OKCancel,
                             MessageBoxIcon.Warning,
                             MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.OK Then
                ' The list is redrawn right after the reset, so the bars reflect the cleared
                ' sequence.
                DATABASE._DATA_INIT_SEQUENCE(CInt(sender.Tag))
                _PNL_01_RAFRAICHISSEMENT()
            Else
                Exit Sub
            End If

        ElseIf sender Is Form1.PNL_01_MENU_BT3 Then 'bouton de visualisation rapide d'une séquence
            ' Closing the default instance disposes it. The next reference to Form3 builds a new
            ' one, so each preview starts from a fresh form.
            If Form3.Visible = True Then
                Form3.Close()
            End If
            Dim id_seq As Integer = CInt(sender.Tag)
            ' Line breaks in the sequence name become ", " and the name is lower-cased for the
            ' title bar.
            Form3.Text = "VISUALISATION RAPIDE DE LA SEQUENCE - " & CIBLAGE.ID_to_NAME_SEQUENCE(id_seq).ToString().Replace(vbCrLf, ", ").ToLower
            ' Centred horizontally on Form1 and top-aligned with it. Form1 at X = 100, width 1200,
            ' and Form3 width 600 give X = 400.
            Form3.Location = New Point(Form1.Location.X + ((Form1.Width - Form3.Width) / 2), Form1.Location.Y)
            Form3.Show()
            Form3.BringToFront()
            ' The update runs after Show, so it fills a form that is already displayed.
            Form3.FORM3_MISE_A_JOUR(id_seq)
        End If
    End Sub
#End Region
#Region "PRISE DE POINTAGE PICTUREBOX"
    ''' <summary>
    ''' Moves the shared three-button menu onto the clicked sheet's bottom strip. The three buttons
    ''' are retagged so later clicks act on that sequence. A sheet at Y = 200 with height 150 puts
    ''' the menu at Y = 316.
    ''' </summary>
    Public Sub _FEUILLET_MOUSECLICK(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim id_seq As Integer = CInt(sender.tag)
        Dim point_clic As Panel = CIBLAGE.ID_to_FEUILLET(id_seq)
        Form1.PNL_01_MENU.Location = New Point(point_clic.Location.X, point_clic.Location.Y + point_clic.Height - 34)
        Form1.PNL_01_MENU_BT1.Tag = sender.tag
        Form1.PNL_01_MENU_BT2.Tag = sender.tag
        Form1.PNL_01_MENU_BT3.Tag = sender.tag
    End Sub
#End Region
#Region "BOUTON AFFICHER ET CACHER UN DOMAINE"
    ''' <summary>
    ''' The button's own text is its state. The two domain panels are never shown together, and the
    ''' other button's text is reset to match.
    ''' </summary>
    Public Sub _BT_DOMAINE_AFF(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim id_bt As Integer, id_cbx As Integer
        Dim items(2) As Object, items_suiv As Object = Nothing

        'conditions sur l'identification du bouton et sur les actions à apporter
        If sender.text = "Afficher ce domaine" Then
            If sender Is Form1.PNL_06_BT1 Then
                id_bt = 1
                id_cbx = Form1.PNL_06_CBX01.SelectedIndex
            ElseIf sender Is Form1.PNL_06_BT2 Then
                id_bt = 2
                id_cbx = Form1.PNL_06_CBX02.SelectedIndex
            End If

            Select Case id_bt
                Case 1
                    items(0) = Form1.PNL_06_CHX_DOM1
                    items(1) = Form1.PNL_06_CHX_DOM2
                    items(2) = Form1.PNL_06_BT2
                    ' Indexes 1 to 5 pick a sub-panel. _BT_DOMAINE_SELECT hides the button at
                    ' index 0, so it cannot be clicked there.
                    Select Case id_cbx
                        Case 1 'cas ou l'on choisit "CHOIX SPECIFIQUES"
                            items_suiv = Form1.PNL_CHX_DOM1_PNL1
                        Case 2 'cas ou l'on choisit "CONTROLE D'INTENSITE ET VOLUME"
                            items_suiv = Form1.PNL_CHX_DOM1_PNL2
                        Case 3 'cas ou l'on choisit "POLARISATION MONOVALENTE"
                            items_suiv = Form1.PNL_CHX_DOM1_PNL3
                        Case 4 'cas ou l'on choisit "POLARISATION MULTIVALENTE"
                            items_suiv = Form1.PNL_CHX_DOM1_PNL4
                        Case 5 'cas ou l'on choisit "OPTION VARIEE"
                            items_suiv = Form1.PNL_CHX_DOM1_PNL5
                    End Select
                Case 2
                    items(0) = Form1.PNL_06_CHX_DOM2
                    items(1) = Form1.PNL_06_CHX_DOM1
                    items(2) = Form1.PNL_06_BT1
                    Select Case id_cbx
                        Case 1 'cas ou l'on choisit "CHOIX SPECIFIQUES"
                            items_suiv = Form1.PNL_CHX_DOM2_PNL1
                        Case 2 'cas ou l'on choisit "CONTROLE D'INTENSITE ET VOLUME"
                            items_suiv = Form1.PNL_CHX_DOM2_PNL2
                        Case 3 'cas ou l'on choisit "POLARISATION MONOVALENTE"
                            items_suiv = Form1.PNL_CHX_DOM2_PNL3
                        Case 4 'cas ou l'on choisit "POLARISATION MULTIVALENTE"
                            items_suiv = Form1.PNL_CHX_DOM2_PNL4
                        Case 5 'cas ou l'on choisit "OPTION VARIEE"
                            items_suiv = Form1.PNL_CHX_DOM2_PNL5
                    End Select
            End Select

            'action en utilisant les tableaux
            items(0).Visible = True
            items(1).Visible = False
            items_suiv.BringToFront()
            items(0).BringToFront()
            sender.text = "Cacher ce domaine"
            items(2).text = "Afficher ce domaine"
        Else
            items(0) = Form1.PNL_06_CHX_DOM1
            items(1) = Form1.PNL_06_CHX_DOM2
            items(0).Visible = False
            items(1).Visible = False
            Form1.PNL_06_BT1.Text = "Afficher ce domaine"
            Form1.PNL_06_BT2.Text = "Afficher ce domaine"
        End If
    End Sub
#End Region
#Region "BOUTON D'AFFICHAGE MENU PAR DOMAINE"
    ''' <summary>
    ''' Any combo change resets both buttons and hides both panels, so a panel is never left open
    ''' with an outdated choice.
    ''' </summary>
    Public Sub _BT_DOMAINE_SELECT(ByVal sender As ComboBox, ByVal e As System.EventArgs)
        Dim bt As Button
        If sender Is Form1.PNL_06_CBX01 Or sender Is Form1.PNL_06_CBX02 Then 'cas des menu combobox des projets
            bt = Nothing
            If sender Is Form1.PNL_06_CBX01 Then
                bt = Form1.PNL_06_BT1
            ElseIf sender Is Form1.PNL_06_CBX02 Then
                bt = Form1.PNL_06_BT2
            End If
            Form1.PNL_06_BT1.Text = "Afficher ce domaine"
            Form1.PNL_06_BT2.Text = "Afficher ce domaine"
            Form1.PNL_06_CHX_DOM1.Visible = False
            Form1.PNL_06_CHX_DOM2.Visible = False

            Select Case sender.SelectedIndex
                Case 0 'choix de "PROJET IMPOSE" et "NE COMPTENT PAS"
                    bt.Visible = False
                Case Else 'choix d'un projet structurel ou d'une analyse
                    bt.Visible = True
            End Select
        ElseIf sender Is Form1.PNL_08_CBX01 Then 'cas des menus combobox des domaines
            ' Index 0 hides the choice container. Indexes 1 to 5 raise the matching sub-panel and
            ' then show the container.
            Select Case sender.SelectedIndex
                Case 0 'choix de "OPTION IMPOSEE"
                    Form1.PNL_08_CHX_DOM.Visible = False
                Case Else
                    Select Case sender.SelectedIndex
                        Case 1 'choix de "CHOIX SPECIFIQUES"
                            Form1.PNL_CHX_DOM3_PNL1.BringToFront()
                        Case 2 'choix de "CONTROLE D'INTENSITE ET VOLUME"
                            Form1.PNL_CHX_DOM3_PNL2.BringToFront()
                        Case 3 'choix de "POLARISATION MONOVALENTE"
                            Form1.PNL_CHX_DOM3_PNL3.BringToFront()
                        Case 4 'choix de "POLARISATION MULTIVALENTE"
                            Form1.PNL_CHX_DOM3_PNL4.BringToFront()
                        Case 5 'choix de "OPTION VARIEE"
                            Form1.PNL_CHX_DOM3_PNL5.BringToFront()
                    End Select
                    Form1.PNL_08_CHX_DOM.Visible = True
                    Form1.PNL_08_CHX_DOM.BringToFront()
            End Select
        End If
    End Sub
#End Region
#Region "BOX CHECK OU RADIO BUTTON CHANGE LA VALEUR"
    ''' <summary>
    ''' Each checkbox shows its control while checked. The radio pair shows one list and hides the
    ''' other.
    ''' </summary>
    Public Sub _CHECKBOX_STATECHANGED(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim buffer As Object = Nothing, buffer_sup As Object = Nothing
        If sender Is Form1.PNL_07_CHK03 Then 'connexion du radiobutton CHK03 avec le controle adapté
            buffer = Form1.PNL_07_PNL1
        ElseIf sender Is Form1.PNL_07_CHK04 Then 'connexion du radiobutton CHK04 avec le controle adapté
            buffer = Form1.PNL_07_PNL2
        ElseIf sender Is Form1.PNL_07_CHK05 Then 'connexion du radiobutton CHK05 avec le controle adapté
            buffer = Form1.PNL_07_PNL3
        ElseIf sender Is Form1.PNL_07_CHK06 Then 'connexion du radiobutton CHK06 avec le controle adapté
            buffer = Form1.PNL_07_PB1
        ElseIf sender Is Form1.PNL_07_CHK07 Then 'connexion du radiobutton CHK07 avec le controle adapté
            buffer = Form1.PNL_07_PB2
        ElseIf sender Is Form1.PNL_07_CHK08 Then 'connexion du radiobutton CHK08 avec le controle adapté
            buffer = Form1.PNL_07_PB3
        ElseIf sender Is Form1.PNL_07_CHK09 Then 'connexion du radiobutton CHK09 avec le controle adapté
            buffer = Form1.PNL_07_PB4
        ElseIf sender Is Form1.PNL_07_CHK10 Then 'connexion du radiobutton CHK10 avec le controle adapté
            buffer = Form1.PNL_07_PB5
        ElseIf sender Is Form1.PNL_07_CHK11 Then 'connexion du radiobutton CHK11 avec le controle adapté
            buffer = Form1.PNL_07_PB6
        ElseIf sender Is Form1.PNL_07_CHK12 Then 'connexion du radiobutton CHK12 avec le controle adapté
            buffer = Form1.PNL_07_PB7
        ElseIf sender Is Form1.PNL_07_RDBT1 Then 'connexion du radiobutton RDBT1 puis RDBT2 avec le controle adapté
            buffer = Form1.PNL_07_LST1
            buffer_sup = Form1.PNL_07_LST2
        ElseIf sender Is Form1.PNL_07_RDBT2 Then 'rappel...
            buffer = Form1.PNL_07_LST2
            buffer_sup = Form1.PNL_07_LST1
        End If
        buffer.Visible = sender.Checked 'affectation de la valeur de la checkbox au masquage ou non de l'objet
        If Not buffer_sup Is Nothing Then
            buffer_sup.Visible = Not sender.Checked 'en cas de connexion de radiobutton, affectation de la valeur inverse de la checkbox au masquage ou non de l'objet
            ' Only the radio pair redraws the map, using the list tied to the sender.
            _07_AFFICHAGE_MAP(buffer, e) 'mise à jour de l'affichage de la carte après masquage de la listbox
        End If
    End Sub
#End Region
#Region "MISE A JOUR DE LA DATE DE L'EFFORT"
    ''' <summary>
    ''' The three values become offsets from 1870 and are scaled by sep pixels per unit. NUM1 = 1900
    ''' gives d1 = 30, and 33 + 30 × sep = 176.57, placed at X = 177.
    ''' </summary>
    Public Sub _NUMUPDOWN_CHANGED(ByVal sender As NumericUpDown, ByVal e As System.EventArgs)
        Dim d1 As Integer = Convert.ToInt32(Form1.PNL_07_NUM1.Value - 1870)
        Dim p1 As Integer = Convert.ToInt32(Form1.PNL_07_NUM2.Value - 1870)
        Dim p2 As Integer = Convert.ToInt32(Form1.PNL_07_NUM3.Value - 1870)
        Dim sep As Decimal = 4.78571428571429D
        If sender Is Form1.PNL_07_NUM1 Then
            Form1.PNL_07_DATE.Location = New Point(Convert.ToInt32(33 + d1 * sep), Form1.PNL_07_DATE.Location.Y)
        ElseIf sender Is Form1.PNL_07_NUM2 Or sender Is Form1.PNL_07_NUM3 Then
            ' The end value is raised to the start value so the period never ends before it
            ' begins.
            If Form1.PNL_07_NUM3.Value < Form1.PNL_07_NUM2.Value Then
                Form1.PNL_07_NUM3.Value = Form1.PNL_07_NUM2.Value
                p2 = Convert.ToInt32(Form1.PNL_07_NUM3.Value - 1870)
            End If
            ' The period bar starts at 36 px while the date marker starts at 33 px. p1 = 30 and p2
            ' = 50 give X = 180 and width 36 + 239.29 − 180 + 1, rounded to 96.
            Form1.PNL_07_PERIODE.Location = New Point(Convert.ToInt32(36 + p1 * sep), Form1.PNL_07_PERIODE.Location.Y)
            ' Equal start and end values draw no bar at all.
            If p2 - p1 = 0 Then
                Form1.PNL_07_PERIODE.Width = 0
            Else
                Form1.PNL_07_PERIODE.Width = Convert.ToInt32(36 + p2 * sep - Form1.PNL_07_PERIODE.Location.X + 1)
            End If
        End If
    End Sub

#End Region
#Region "DENOMBREMENT DES CARACTERES"
    Public Sub _DECOMPTE_CARACTR(ByVal sender As TextBox, ByVal e As System.EventArgs)
        Dim lbl As Label = Nothing
        If sender Is Form1.PNL_07_TBX01 Then
            lbl = Form1.PNL_07_LB01
        ElseIf sender Is Form1.PNL_07_TBX02 Then
            lbl = Form1.PNL_07_LB02
        ElseIf sender Is Form1.PNL_08_TBX01 Then
            lbl = Form1.PNL_08_LB01
        ElseIf sender Is Form1.PNL_08_TBX02 Then
            lbl = Form1.PNL_08_LB02
        End If
        ' Shows the count against the box's limit, for example "12 / 200 caractères".
        lbl.Text = sender.Text.Length.ToString & " / " & sender.MaxLength.ToString & " caractères"
    End Sub
#End Region
#Region "SHOWING AND HIDING PANEL INFOBULLE"
    ''' <summary>
    ''' Coordinates are in the parent's client space, so each bubble must share its icon's parent to
    ''' line up.
    ''' </summary>
    Public Sub _SHOW_INFOBULLE(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim point_aff As System.Drawing.Point = New Point(0, 0), lbl As Label = Nothing
        If sender Is Form1.PNL_06_INFO Then 'passage de la souris sur le logo du panel des domaines
            lbl = Form1.PNL_06_INFOBULLE
            ' The bubble sits 4 px above the icon, its right edge 60 px past the icon's right
            ' edge. Icon X = 500, width 20 and bubble width 300 give X = 280.
            point_aff = New Point(sender.Location.X - lbl.Width + sender.Width + 60, sender.Location.Y - lbl.Height - 4)
        ElseIf sender Is Form1.PNL_03_INF1 Or sender Is Form1.PNL_03_INF2 Or sender Is Form1.PNL_03_INF3 Or sender Is Form1.PNL_03_INF4 Or sender Is Form1.PNL_03_INF5 Or sender Is Form1.PNL_03_INF6 Or sender Is Form1.PNL_03_INF7 Or sender Is Form1.PNL_03_INF8 Then 'passage de la souris sur les logos des séances
            lbl = Form1.PNL_03_INFOBULLE
            ' The session icons carry their own bubble text in Tag.
            lbl.Text = CStr(sender.Tag)
            ' Placed to the right of the icon with a 5 px gap, top-aligned with it.
            point_aff = New Point(sender.Location.X + sender.Width + 6 - 1, sender.Location.Y)
        End If
        lbl.Location = point_aff 'application du point d'affichage au panel d'infos
        lbl.Visible = True
        lbl.BringToFront()
    End Sub

    Public Sub _HIDE_INFOBULLE(ByVal sender As Label, ByVal e As System.EventArgs)
        Dim lbl As Label = Nothing
        If sender Is Form1.PNL_06_INFO Then 'passage de la souris sur le logo du panel des domaines
            lbl = Form1.PNL_06_INFOBULLE
        ElseIf sender Is Form1.PNL_03_INF1 Or sender Is Form1.PNL_03_INF2 Or sender Is Form1.PNL_03_INF3 Or sender Is Form1.PNL_03_INF4 Or sender Is Form1.PNL_03_INF5 Or sender Is Form1.PNL_03_INF6 Or sender Is Form1.PNL_03_INF7 Or sender Is Form1.PNL_03_INF8 Then 'passage de la souris sur les logos des séances
            lbl = Form1.PNL_03_INFOBULLE
        End If
        lbl.Visible = False
    End Sub
#End Region
#Region "RAFRAICHISSEMENT DE LA STRUCTURE GRAPHIQUE DU PANEL DES PROJETS"
    Public Sub _PNL_01_RAFRAICHISSEMENT()
        Dim emp_label As Label = Nothing, emp_panel As Panel = Nothing
        'gestion des boutons de commande
        'mise à jour du point de lancement des boutons d'états
        Form1.PNL_01_MENU.Location = New Point(Form1.F00.Location.X, Form1.F00.Location.Y + Form1.F00.Height - 34)
        Form1.PNL_01_MENU_BT1.Tag = Form1.PNL_01_LB00.Tag
        Form1.PNL_01_MENU_BT2.Tag = Form1.PNL_01_LB00.Tag
        Form1.PNL_01_MENU_BT3.Tag = Form1.PNL_01_LB00.Tag

        'gestion des bandeaux de pourcentage
        For k = 0 To 23
            Select Case k
                Case 0
                    emp_label = Form1.PNL_01_LB00
                    emp_panel = Form1.BD00
                Case 1
                    emp_label = Form1.PNL_01_LB01
                    emp_panel = Form1.BD01
                Case 2
                    emp_label = Form1.PNL_01_LB02
                    emp_panel = Form1.BD02
                Case 3
                    emp_label = Form1.PNL_01_LB03
                    emp_panel = Form1.BD03
                Case 4
                    emp_label = Form1.PNL_01_LB04
                    emp_panel = Form1.BD04
                Case 5
                    emp_label = Form1.PNL_01_LB05
                    emp_panel = Form1.BD05
                Case 6
                    emp_label = Form1.PNL_01_LB06
                    emp_panel = Form1.BD06
                Case 7
                    emp_label = Form1.PNL_01_LB07
                    emp_panel = Form1.BD07
                Case 8
                    emp_label = Form1.PNL_01_LB08
                    emp_panel = Form1.BD08
                Case 9
                    emp_label = Form1.PNL_01_LB09
                    emp_panel = Form1.BD09
                Case 10
                    emp_label = Form1.PNL_01_LB10
                    emp_panel = Form1.BD10
                Case 11
                    emp_label = Form1.PNL_01_LB11
                    emp_panel = Form1.BD11
                Case 12
                    emp_label = Form1.PNL_01_LB12
                    emp_panel = Form1.BD12
                Case 13
                    emp_label = Form1.PNL_01_LB13
                    emp_panel = Form1.BD13
                Case 14
                    emp_label = Form1.PNL_01_LB14
                    emp_panel = Form1.BD14
                Case 15
                    emp_label = Form1.PNL_01_LB15
                    emp_panel = Form1.BD15
                Case 16
                    emp_label = Form1.PNL_01_LB16
                    emp_panel = Form1.BD16
                Case 17
                    emp_label = Form1.PNL_01_LB17
                    emp_panel = Form1.BD17
                Case 18
                    emp_label = Form1.PNL_01_LB18
                    emp_panel = Form1.BD18
                Case 19
                    emp_label = Form1.PNL_01_LB19
                    emp_panel = Form1.BD19
                Case 20
                    emp_label = Form1.PNL_01_LB20
                    emp_panel = Form1.BD20
                Case 21
                    emp_label = Form1.PNL_01_LB21
                    emp_panel = Form1.BD21
                Case 22
                    emp_label = Form1.PNL_01_LB22
                    emp_panel = Form1.BD22
                Case 23
                    emp_label = Form1.PNL_01_LB23
                    emp_panel = Form1.BD23
            End Select

            ' Ten criteria are tested and data_pourcent is incremented after every one of them,
            ' whether or not it passed. So the divisor is always 10 and percent is always a
            ' multiple of 10. For example, 7 criteria met gives 70.
            Dim data_check As Integer = 0, data_pourcent As Integer = 0 'récupération des données sur l'état de renseignement de la base de données
            If Form1.DATA_SEQUENCE(k, 1) > 0 Then 'controle de la proposition des objectifs
                data_check += 1
            End If
            data_pourcent += 1
            If Form1.DATA_SEQUENCE(k, 2) > 0 Or Form1.DATA_SEQUENCE(k, 3) > 0 Then 'proposition des intensités
                data_check += 1
            End If
            data_pourcent += 1
            If Form1.DATA_SEQUENCE(k, 4) > 0 Or Form1.DATA_SEQUENCE(k, 5) > 0 Then 'proposition des volumes
                data_check += 1
            End If
            data_pourcent += 1
            If Form1.DATA_SEQUENCE(k, 8) > 0 Or Form1.DATA_SEQUENCE(k, 10) > 0 Then 'choix de la polarisation multivalente
                data_check += 1
            End If
            data_pourcent += 1
            If Form1.DATA_SEQUENCE(k, 12) > 0 Then 'choix de la polarisation monovalente
                data_check += 1
            End If
            data_pourcent += 1
            ' Columns 15 and 16 count only when they hold an array. A plain value there does not
            ' count as filled.
            If IsArray(Form1.DATA_SEQUENCE(k, 15)) Or IsArray(Form1.DATA_SEQUENCE(k, 16)) Then 'choix de la polarisation space ou time
                data_check += 1
            End If
            data_pourcent += 1
            If Form1.DATA_SEQUENCE(k, 19) <> "" Then 'choix de la durée max des séances
                data_check += 1
            End If
            data_pourcent += 1
            ' Both conditions must hold: column 20 positive and column 21 non-empty. Either one
            ' alone does not count.
            If Form1.DATA_SEQUENCE(k, 20) > 0 And Form1.DATA_SEQUENCE(k, 21) <> "" Then 'choix de la durée max des séances et de sa valeurG
                data_check += 1
            End If
            data_pourcent += 1
            If Form1.DATA_SEQUENCE(k, 24) = True Or Form1.DATA_SEQUENCE(k, 25) = True Or Form1.DATA_SEQUENCE(k, 26) = True Then 'cas ou il y a un nom proposé
                data_check += 1
            End If
            data_pourcent += 1
            If Form1.DATA_SEQUENCE(k, 41) <> "" Then 'validation de la séquence par le MGP
                data_check += 1
            End If
            data_pourcent += 1
            ' data_check / data_pourcent is an exact tenth here, so CInt has no rounding case to
            ' settle. A value of 0.7 becomes 70.
            Dim percent As Integer = CInt((data_check / data_pourcent) * 100) 'calcul du pourcentage de renseignement par sequence
            Dim col As Color = Color.Transparent, niv As Integer = 0 'detection du pourcentage d'information par sequence
            ' Bands: 0 is transparent, 10–20 crimson (level 1), 30–40 orange (2), 50–70 yellow
            ' (3), 80–90 yellow-green (4), and 100 sea green (5). With 7 of 10 met the bar is
            ' yellow at level 3.
            If percent = 0 Then : col = Color.Transparent : niv = 0
            ElseIf percent > 0 And percent < 25 Then : col = Color.Crimson : niv = 1
            ElseIf percent >= 25 And percent < 50 Then : col = Color.Orange : niv = 2
            ElseIf percent >= 50 And percent < 75 Then : col = Color.Yellow : niv = 3
            ElseIf percent >= 75 And percent < 100 Then : col = Color.YellowGreen : niv = 4
            ElseIf percent = 100 Then : col = Color.SeaGreen : niv = 5
            End If

            ' The bar grows by fifths of the label width plus 2. For a label 148 px wide, each
            ' level adds 30 px, so level 3 is 90 px and level 5 is 150 px.
            emp_panel.Size = New Size(CInt(niv * ((emp_label.Width + 2) / 5)), emp_panel.Height)
            emp_panel.BackColor = col 'determiner la coloration du bandeau d'information
            Dim ancienne_police As Font = emp_label.Font
            ' "Aucune saisie" appears only when the name is empty and no criterion is met. An
            ' unnamed sequence with any criterion met shows "Séquence non nommée" instead.
            If Form1.DATA_SEQUENCE(k, 0) = "" And percent = 0 Then 'mise à jour de l'information en fonction de la valeur trouvée
                emp_label.Text = "Aucune saisie" & vbCrLf & "sur cette séquence"
                ' A new Font is built on each refresh. It keeps the current family and size and
                ' only switches the style between italic and bold.
                emp_label.Font = New Font(emp_label.Font.FontFamily, emp_label.Font.Size, FontStyle.Italic)
            Else
                If Form1.DATA_SEQUENCE(k, 0) <> "" Then
                    emp_label.Text = Form1.DATA_SEQUENCE(k, 0)
                Else
                    emp_label.Text = "Séquence non nommée"
                End If
                emp_label.Font = New Font(emp_label.Font.FontFamily, emp_label.Font.Size, FontStyle.Bold)
            End If
            If emp_label.Parent IsNot Nothing AndAlso ancienne_police IsNot emp_label.Parent.Font Then ancienne_police.Dispose()
        Next
    End Sub
#End Region
#Region "BULLE D'AFFICHAGE DU PANEL 02"
    ''' <summary>
    ''' The Tag has the form "rank¤level". An empty Tag shows nothing. The level picks the six rows
    ''' 6 × level to 6 × level + 5 of DATA_SEQUENCE.
    ''' </summary>
    Public Sub _02_PNL_MOUSEHOVER(ByVal sender As Panel, ByVal e As System.EventArgs) 'fonction d'affichage du pointeur
        If sender.Tag <> "" Then
            Dim data() As String, cpt_a As Integer, buff As Object, k As Integer, lb_a, lb_b As Label, niv As String
            niv = "Séquence(s) concernée(s), NIVEAU "
            data = sender.Tag.ToString.Split("¤"c)
            ' The Tag rank is zero-based, while column 20 is compared one-based. Tag "2¤1" looks
            ' for "3" in rows 6 to 11 and labels the level CINQUIEME.
            data(0) = CDbl(data(0) + 1) 'mise à jour durang
            cpt_a = 0
            Select Case data(1) 'mise à jour du niveau
                Case 0 : niv &= "SIXIEME"
                Case 1 : niv &= "CINQUIEME"
                Case 2 : niv &= "QUATRIEME"
                Case 3 : niv &= "TROISIEME"
            End Select
            Form1.PNL_02_INFNIV.Text = niv
            For k = 0 To 5 'pointage des informations
                ' Matches are found by comparing text with column 20, so the stored value must
                ' convert to the same string as the rank.
                If CStr(data(0)) = Form1.DATA_SEQUENCE(CInt(k + (data(1) * 6)), 20) Then 'detection de la durée disponible pour le projet
                    buff = Form1.DATA_SEQUENCE(CInt(k + (data(1) * 6)), 21)
                    lb_a = Nothing : lb_b = Nothing
                    ' Matches fill the info slots in order, so the n-th match goes to slot n.
                    ' There are at most six, one per row of the level.
                    Select Case cpt_a
                        Case 0 : lb_a = Form1.PNL_02_INFA1 : lb_b = Form1.PNL_02_INFB1
                        Case 1 : lb_a = Form1.PNL_02_INFA2 : lb_b = Form1.PNL_02_INFB2
                        Case 2 : lb_a = Form1.PNL_02_INFA3 : lb_b = Form1.PNL_02_INFB3
                        Case 3 : lb_a = Form1.PNL_02_INFA4 : lb_b = Form1.PNL_02_INFB4
                        Case 4 : lb_a = Form1.PNL_02_INFA5 : lb_b = Form1.PNL_02_INFB5
                        Case 5 : lb_a = Form1.PNL_02_INFA6 : lb_b = Form1.PNL_02_INFB6
                    End Select
                    ' The number shown is the sequence's position within its level (1–6), not its
                    ' row in DATA_SEQUENCE.
                    lb_a.Text = "Séquence" & vbCrLf & "n° " & (k + 1).ToString
                    lb_b.Text = CStr(buff)
                    Form1.PNL_02_INFNIV.Visible = True
                    lb_a.Visible = True
                    lb_b.Visible = True
                    cpt_a += 1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hides the level line and all six slot pairs and clears their text, so the next hover starts
    ''' from blank slots.
    ''' </summary>
    Public Sub _02_PNL_MOUSELEAVE()
        Form1.PNL_02_INFNIV.Visible = False
        Form1.PNL_02_INFA1.Visible = False : Form1.PNL_02_INFB1.Visible = False
        Form1.PNL_02_INFA2.Visible = False : Form1.PNL_02_INFB2.Visible = False
        Form1.PNL_02_INFA3.Visible = False : Form1.PNL_02_INFB3.Visible = False
        Form1.PNL_02_INFA4.Visible = False : Form1.PNL_02_INFB4.Visible = False
        Form1.PNL_02_INFA5.Visible = False : Form1.PNL_02_INFB5.Visible = False
        Form1.PNL_02_INFA6.Visible = False : Form1.PNL_02_INFB6.Visible = False
        Form1.PNL_02_INFNIV.Text = ""
        Form1.PNL_02_INFA1.Text = "" : Form1.PNL_02_INFB1.Text = ""
        Form1.PNL_02_INFA2.Text = "" : Form1.PNL_02_INFB2.Text = ""
        Form1.PNL_02_INFA3.Text = "" : Form1.PNL_02_INFB3.Text = ""
        Form1.PNL_02_INFA4.Text = "" : Form1.PNL_02_INFB4.Text = ""
        Form1.PNL_02_INFA5.Text = "" : Form1.PNL_02_INFB5.Text = ""
        Form1.PNL_02_INFA6.Text = "" : Form1.PNL_02_INFB6.Text = ""
    End Sub
#End Region
#Region "PLANIFICATION STRATEGIQUE COMMUNE"
    ''' <summary>
    ''' Builds a boolean grid indexed by level (0–3, six sequences each), column (0–11, from
    ''' DATA_SEQUENCE(k, 1)) and marker (0–7). It then places one puce per true cell.
    ''' </summary>
    Public Sub _PNL_03_RAFRAICHISSEMENT()
        'gestion de présence des informations
        Dim data_aff(3, 11, 7) As Boolean
        For k = 0 To 23
            Dim CONTROL As Boolean = True, i As Integer, j As Integer
            Select Case k
                Case 0 To 5 'set up de la seance A12-14
                    i = 0
                Case 6 To 11
                    i = 1
                Case 12 To 17
                    i = 2
                Case 18 To 23
                    i = 3
            End Select
            ' Only values 1 to 12 map to a column (j = value − 1). Any other value, including 0 or
            ' empty, leaves the whole sequence out of the grid.
            Select Case Form1.DATA_SEQUENCE(k, 1)
                Case 1 : j = 0
                Case 2 : j = 1
                Case 3 : j = 2
                Case 4 : j = 3
                Case 5 : j = 4
                Case 6 : j = 5
                Case 7 : j = 6
                Case 8 : j = 7
                Case 9 : j = 8
                Case 10 : j = 9
                Case 11 : j = 10
                Case 12 : j = 11
                Case Else
                    CONTROL = False
            End Select
            If CONTROL = True Then
                ' Markers 0 to 6 come from columns 27 to 33. Marker 7 is set when column 25 or
                ' column 26 is True.
                If Form1.DATA_SEQUENCE(k, 27) = True Then
                    data_aff(i, j, 0) = True
                End If
                If Form1.DATA_SEQUENCE(k, 28) = True Then
                    data_aff(i, j, 1) = True
                End If
                If Form1.DATA_SEQUENCE(k, 29) = True Then
                    data_aff(i, j, 2) = True
                End If
                If Form1.DATA_SEQUENCE(k, 30) = True Then
                    data_aff(i, j, 3) = True
                End If
                If Form1.DATA_SEQUENCE(k, 31) = True Then
                    data_aff(i, j, 4) = True
                End If
                If Form1.DATA_SEQUENCE(k, 32) = True Then
                    data_aff(i, j, 5) = True
                End If
                If Form1.DATA_SEQUENCE(k, 33) = True Then
                    data_aff(i, j, 6) = True
                End If
                ' The grid is boolean, so two sequences of the same level and column with the same
                ' marker produce a single puce.
                If Form1.DATA_SEQUENCE(k, 25) = True Or Form1.DATA_SEQUENCE(k, 26) = True Then
                    data_aff(i, j, 7) = True
                End If
            End If
        Next
        'gestion d'affichage des informations
        Dim npuce As Integer
        Dim buffer As Panel
        ' 384 = 4 levels × 12 columns × 8 markers, which is the most cells that can be true. Every
        ' puce is hidden first so that none from an earlier refresh stays on screen.
        For j = 0 To 383 'suppression de toutes les puces
            buffer = CIBLAGE.ID_to_PUCE(j)
            buffer.Visible = False
        Next
        npuce = 0
        'affichage des puces éventuelles
        For k = 0 To 7
            For i = 0 To 3
                For j = 0 To 11
                    If data_aff(i, j, k) = CBool(True) Then
                        buffer = CIBLAGE.ID_to_PUCE(npuce)
                        buffer.Visible = True
                        buffer.BringToFront()
                        ' The X slot is i + 4 × k, giving 32 X positions (4 levels per marker
                        ' block). Level 2 with marker 3 uses X slot 14 and the Y slot of column j,
                        ' plus a 3/5 px offset.
                        buffer.Location = New Point(Form1.PNL_03_TAB_COORDX(i + 4 * k) + 3, Form1.PNL_03_TAB_COORDY(j) + 5)
                        npuce += 1
                    End If
                Next j
            Next i
        Next k
    End Sub
#End Region
#Region "GESTION DES COMBO BOX"
#Region "COMBOBOX PNL_04"
    ''' <summary>
    ''' Indexes 0 to 16 map to the seventeen statistics panels.
    ''' </summary>
    Public Sub _04_SELECTION_REF_STAT(ByVal sender As ComboBox, ByVal e As System.EventArgs)
        Dim index As Integer = sender.SelectedIndex
        Dim pnl As Panel = Nothing
        Select Case index
            Case 0 : pnl = Form1.PNL_04_STAT_00
            Case 1 : pnl = Form1.PNL_04_STAT_01
            Case 2 : pnl = Form1.PNL_04_STAT_02
            Case 3 : pnl = Form1.PNL_04_STAT_03
            Case 4 : pnl = Form1.PNL_04_STAT_04
            Case 5 : pnl = Form1.PNL_04_STAT_05
            Case 6 : pnl = Form1.PNL_04_STAT_06
            Case 7 : pnl = Form1.PNL_04_STAT_07
            Case 8 : pnl = Form1.PNL_04_STAT_08
            Case 9 : pnl = Form1.PNL_04_STAT_09
            Case 10 : pnl = Form1.PNL_04_STAT_10
            Case 11 : pnl = Form1.PNL_04_STAT_11
            Case 12 : pnl = Form1.PNL_04_STAT_12
            Case 13 : pnl = Form1.PNL_04_STAT_13
            Case 14 : pnl = Form1.PNL_04_STAT_14
            Case 15 : pnl = Form1.PNL_04_STAT_15
            Case 16 : pnl = Form1.PNL_04_STAT_16
        End Select
        pnl.BringToFront()
    End Sub
#End Region
#Region "COMBOBOX PROJET"
    ''' <summary>
    ''' Temp list items are a 3-character code, one separator character, then the display text from
    ''' index 4. The first character of the code ("1" or "2") names the domain group.
    ''' </summary>
    Public Sub _06_RAFRAICHISSEMENT_ITEMS()
        Dim item_lb As Label = Nothing, item_pc As PictureBox = Nothing, cpt_a, cpt_b, cpt_c As Integer, tabitem(4, 1) As String, cpt_g, cpt_h As Integer
        cpt_a = Form1.PNL_06_LSTTEMP1.Items.Count
        cpt_b = Form1.PNL_06_LSTTEMP2.Items.Count
        cpt_c = Form1.PNL_06_LSTTEMP3.Items.Count
        cpt_g = 0 : cpt_h = 0
        Dim ecart As Integer = Form1.PNL_06_DEL1.Height, vide As Integer
        ' vide is taken from the raw item counts before the empty-first-item correction below.
        vide = cpt_a + cpt_b
        ' A list whose first item is an empty string is treated as empty.
        If cpt_a > 0 Then
            If Form1.PNL_06_LSTTEMP1.Items(0) = "" Then
                cpt_a = 0
            End If
        End If
        If cpt_b > 0 Then
            If Form1.PNL_06_LSTTEMP2.Items(0) = "" Then
                cpt_b = 0
            End If
        End If
        If cpt_c > 0 Then
            If Form1.PNL_06_LSTTEMP3.Items(0) = "" Then
                cpt_c = 0
            End If
        End If
        ' Below 5 entries across both lists every domain checkbox stays enabled. At 5 or more they
        ' are all disabled, which matches the five label slots.
        If vide < 5 Then 'détermine le statut "masquage" ou "affichage" d'une checkbox
            Form1.PNL_DOM_1A1.Enabled = True : Form1.PNL_DOM_1A2.Enabled = True : Form1.PNL_DOM_1A3.Enabled = True
            Form1.PNL_DOM_1B1.Enabled = True : Form1.PNL_DOM_1B2.Enabled = True
            Form1.PNL_DOM_1C1.Enabled = True : Form1.PNL_DOM_1C2.Enabled = True : Form1.PNL_DOM_1C3.Enabled = True
            Form1.PNL_DOM_1D1.Enabled = True : Form1.PNL_DOM_1D2.Enabled = True : Form1.PNL_DOM_1D3.Enabled = True
            Form1.PNL_DOM_1E1.Enabled = True : Form1.PNL_DOM_1E2.Enabled = True : Form1.PNL_DOM_1E3.Enabled = True
            Form1.PNL_DOM_2A1.Enabled = True : Form1.PNL_DOM_2A2.Enabled = True : Form1.PNL_DOM_2A3.Enabled = True
            Form1.PNL_DOM_2B1.Enabled = True : Form1.PNL_DOM_2B2.Enabled = True
            Form1.PNL_DOM_2C1.Enabled = True : Form1.PNL_DOM_2C2.Enabled = True : Form1.PNL_DOM_2C3.Enabled = True
            Form1.PNL_DOM_2D1.Enabled = True : Form1.PNL_DOM_2D2.Enabled = True : Form1.PNL_DOM_2D3.Enabled = True
            Form1.PNL_DOM_2E1.Enabled = True : Form1.PNL_DOM_2E2.Enabled = True : Form1.PNL_DOM_2E3.Enabled = True
        Else
            Form1.PNL_DOM_1A1.Enabled = False : Form1.PNL_DOM_1A2.Enabled = False : Form1.PNL_DOM_1A3.Enabled = False
            Form1.PNL_DOM_1B1.Enabled = False : Form1.PNL_DOM_1B2.Enabled = False
            Form1.PNL_DOM_1C1.Enabled = False : Form1.PNL_DOM_1C2.Enabled = False : Form1.PNL_DOM_1C3.Enabled = False
            Form1.PNL_DOM_1D1.Enabled = False : Form1.PNL_DOM_1D2.Enabled = False : Form1.PNL_DOM_1D3.Enabled = False
            Form1.PNL_DOM_1E1.Enabled = False : Form1.PNL_DOM_1E2.Enabled = False : Form1.PNL_DOM_1E3.Enabled = False
            Form1.PNL_DOM_2A1.Enabled = False : Form1.PNL_DOM_2A2.Enabled = False : Form1.PNL_DOM_2A3.Enabled = False
            Form1.PNL_DOM_2B1.Enabled = False : Form1.PNL_DOM_2B2.Enabled = False
            Form1.PNL_DOM_2C1.Enabled = False : Form1.PNL_DOM_2C2.Enabled = False : Form1.PNL_DOM_2C3.Enabled = False
            Form1.PNL_DOM_2D1.Enabled = False : Form1.PNL_DOM_2D2.Enabled = False : Form1.PNL_DOM_2D3.Enabled = False
            Form1.PNL_DOM_2E1.Enabled = False : Form1.PNL_DOM_2E2.Enabled = False : Form1.PNL_DOM_2E3.Enabled = False
        End If
        ' When list 1 is empty, group "1" entries in LSTTEMP3 are sent back to their tables. The
        ' loop walks from the end so that RemoveAt never shifts an item still to be visited.
        If cpt_a = 0 Then 'détermine le statut "masquage" ou "affichage" d'une sélection de domaines
            Form1.PNL_DOM_1AV.Enabled = False : Form1.PNL_DOM_1BV.Enabled = False : Form1.PNL_DOM_1CV.Enabled = False : Form1.PNL_DOM_1DV.Enabled = False : Form1.PNL_DOM_1EV.Enabled = False
            Dim nb_temp As Integer = Form1.PNL_06_LSTTEMP3.Items.Count
            For k = 1 To nb_temp 'gestion des items temporaires vers les tableaux
                Dim buff1 As String = Form1.PNL_06_LSTTEMP3.Items.Item(nb_temp - k).ToString
                If buff1.Substring(0, 1) = "1" Then
                    Dim buff_final As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, buff1.Substring(0, 3))
                    buff_final(0).items.add(buff1.Substring(4, buff1.Length - 4))
                    Form1.PNL_06_LSTTEMP3.Items.RemoveAt(nb_temp - k)
                End If
            Next
        Else
            Form1.PNL_DOM_1AV.Enabled = True : Form1.PNL_DOM_1BV.Enabled = True : Form1.PNL_DOM_1CV.Enabled = True : Form1.PNL_DOM_1DV.Enabled = True : Form1.PNL_DOM_1EV.Enabled = True
        End If
        If cpt_b = 0 Then 'détermine le statut "masquage" ou "affichage" d'une sélection de domaines
            Form1.PNL_DOM_2AV.Enabled = False : Form1.PNL_DOM_2BV.Enabled = False : Form1.PNL_DOM_2CV.Enabled = False : Form1.PNL_DOM_2DV.Enabled = False : Form1.PNL_DOM_2EV.Enabled = False
            Dim nb_temp As Integer = Form1.PNL_06_LSTTEMP3.Items.Count
            For k = 1 To nb_temp 'gestion des items temporaires vers les tableaux
                Dim buff1 As String = Form1.PNL_06_LSTTEMP3.Items.Item(nb_temp - k).ToString
                If buff1.Substring(0, 1) = "2" Then
                    Dim buff_final As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, buff1.Substring(0, 3))
                    buff_final(0).items.add(buff1.Substring(4, buff1.Length - 4))
                    Form1.PNL_06_LSTTEMP3.Items.RemoveAt(nb_temp - k)
                End If
            Next
        Else
            Form1.PNL_DOM_2AV.Enabled = True : Form1.PNL_DOM_2BV.Enabled = True : Form1.PNL_DOM_2CV.Enabled = True : Form1.PNL_DOM_2DV.Enabled = True : Form1.PNL_DOM_2EV.Enabled = True
        End If
        ' With nothing chosen, both combos unlock and the helper controls hide. Otherwise a combo
        ' stays locked while its own list has entries.
        If vide = 0 Then 'détermine le statut "masquage" ou "affichage" de deux panels de combobox ainsi que leurs contenus
            Form1.PNL_06_LB1.Visible = False
            Form1.PNL_06_LB2.Visible = False
            Form1.PNL_06_VOC1.Visible = False
            Form1.PNL_06_INFO.Visible = False
            Form1.PNL_06_CBX01.Enabled = True
            Form1.PNL_06_CBX02.Enabled = True
        Else
            Form1.PNL_06_LB1.Visible = True
            Form1.PNL_06_LB2.Visible = True
            Form1.PNL_06_VOC1.Visible = True
            Form1.PNL_06_INFO.Visible = True
            If cpt_a = 0 Then
                Form1.PNL_06_CBX01.Enabled = True
            Else
                Form1.PNL_06_CBX01.Enabled = False
            End If
            If cpt_b = 0 Then
                Form1.PNL_06_CBX02.Enabled = True
            Else
                Form1.PNL_06_CBX02.Enabled = False
            End If
        End If
        For k = 0 To 4 'gestion des tableaux depuis les items des comboBox
            Dim buff1 As String = ""
            Select Case k
                Case 0 : buff1 = Form1.PNL_06_IT1.Text
                Case 1 : buff1 = Form1.PNL_06_IT2.Text
                Case 2 : buff1 = Form1.PNL_06_IT3.Text
                Case 3 : buff1 = Form1.PNL_06_IT4.Text
                Case 4 : buff1 = Form1.PNL_06_IT5.Text
            End Select
            tabitem(k, 0) = buff1 'operation de transfert vers le tableau global
        Next

        ' The five slots are filled from list 1 first, then from list 2. With cpt_a = 2 and cpt_b
        ' = 2, slots 0–1 come from list 1, slots 2–3 from list 2, and slot 4 is cleared and
        ' hidden.
        For k = 0 To 4 'gestion des labels du bandeau par leurs pointeurs
            Select Case k
                Case 0 : item_lb = Form1.PNL_06_IT1 : item_pc = Form1.PNL_06_DEL1
                Case 1 : item_lb = Form1.PNL_06_IT2 : item_pc = Form1.PNL_06_DEL2
                Case 2 : item_lb = Form1.PNL_06_IT3 : item_pc = Form1.PNL_06_DEL3
                Case 3 : item_lb = Form1.PNL_06_IT4 : item_pc = Form1.PNL_06_DEL4
                Case 4 : item_lb = Form1.PNL_06_IT5 : item_pc = Form1.PNL_06_DEL5
            End Select
            If k < (cpt_a) Then
                item_lb.Text = Form1.PNL_06_LSTTEMP1.Items(k).ToString.Substring(4, Form1.PNL_06_LSTTEMP1.Items(k).ToString.Length - 4)
                ' The delete icon's Tag keeps only the 3-character code, not the display text.
                item_pc.Tag = Form1.PNL_06_LSTTEMP1.Items(k).ToString.Substring(0, 3)
                For j = 0 To 4
                    If tabitem(j, 0) = item_lb.Text Then
                        Exit For
                    End If
                Next
                item_lb.Visible = True
                item_pc.Visible = True
            ElseIf (k - (cpt_a)) < cpt_b Then
                item_lb.Text = Form1.PNL_06_LSTTEMP2.Items(k - (cpt_a)).ToString.Substring(4, Form1.PNL_06_LSTTEMP2.Items(k - (cpt_a)).ToString.Length - 4)
                item_pc.Tag = Form1.PNL_06_LSTTEMP2.Items(k - (cpt_a)).ToString.Substring(0, 3)
                For j = 0 To 4
                    If tabitem(j, 0) = item_lb.Text Then
                        Exit For
                    End If
                Next
                item_lb.Visible = True
                item_pc.Visible = True
            Else
                item_lb.Text = ""
                item_pc.Tag = ""
                item_lb.Visible = False
                item_pc.Visible = False
            End If
        Next

        'gestion de la longueur des espaces de texte
        Select Case cpt_a
            Case 0
                cpt_h = Form1.PNL_06_DEL1.Location.Y
                cpt_g = 0
            Case 1
                cpt_h = Form1.PNL_06_DEL2.Location.Y
                cpt_g = ecart * 1
            Case 2
                cpt_h = Form1.PNL_06_DEL3.Location.Y
                cpt_g = ecart * 2 + 6
            Case 3
                cpt_h = Form1.PNL_06_DEL4.Location.Y
                cpt_g = ecart * 3 + 12
            Case 4
                cpt_h = Form1.PNL_06_DEL5.Location.Y
                cpt_g = ecart * 4 + 18
            Case 5
                cpt_h = 0
                cpt_g = ecart * 5 + 24
        End Select
        Form1.PNL_06_DOM1.Height = cpt_g
        Select Case cpt_b
            Case 0 : cpt_g = 0
            Case 1 : cpt_g = ecart * 1
            Case 2 : cpt_g = ecart * 2 + 6
            Case 3 : cpt_g = ecart * 3 + 12
            Case 4 : cpt_g = ecart * 4 + 18
            Case 5 : cpt_g = ecart * 5 + 24
        End Select
        Form1.PNL_06_DOM2.Height = cpt_g
        ' DOM2 starts at the Y of the first slot not used by list 1. With five entries in list 1,
        ' cpt_h is 0.
        Form1.PNL_06_DOM2.Location = New Point(Form1.PNL_06_DOM2.Location.X, cpt_h)

        'gestion du voc1
        Form1.PNL_06_VOC1.Items.Clear()
        For Each item As String In Form1.PNL_06_LSTTEMP3.Items
            Form1.PNL_06_VOC1.Items.Add(item.Substring(4, item.Length - 4))
        Next
    End Sub
#End Region
#End Region
#Region "affichage carte"
    ''' <summary>
    ''' The map is a fresh bitmap 2 px smaller than the box in each dimension. Each selected
    ''' option's overlay is drawn in ascending index order. MAP_000 is drawn last, on top of all of
    ''' them.
    ''' </summary>
    Public Sub _07_AFFICHAGE_MAP(ByVal sender As ListBox, ByVal e As System.EventArgs)
        Dim box As PictureBox = Form1.PNL_07_CARTE
        Dim ancienne_image As Image = box.BackgroundImage
        Dim image_carte As Bitmap = New Bitmap(box.Width - 2, box.Height - 2) 'effacement du cache
        Dim GFX As Graphics = Graphics.FromImage(image_carte) 'détermination de la zone de modification
        GFX.CompositingQuality = Drawing2D.CompositingQuality.HighQuality 'persistance de l'image
        GFX.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias 'application des paramètres d'antialising
        If sender Is Form1.PNL_07_LST1 Then 'cas des options simples
            For Each item In Form1.PNL_07_LST1.SelectedIndices
                Select Case item
                    Case 0 'Sollicitations de l'intériorité du focus
                        GFX.DrawImage(My.Resources.MAP_010, 0, 0, image_carte.Width, image_carte.Height)
                    Case 1 'Evasions vers des espaces extérieurs
                        GFX.DrawImage(My.Resources.MAP_020, 0, 0, image_carte.Width, image_carte.Height)
                    Case 2 'Visite et approchement de zones connues ou non
                        GFX.DrawImage(My.Resources.MAP_030, 0, 0, image_carte.Width, image_carte.Height)
                    Case 3 'Approfondissement d'éléments proposés
                        GFX.DrawImage(My.Resources.MAP_040, 0, 0, image_carte.Width, image_carte.Height)
                    Case 4 'Intégration synthétique ordinaire
                        GFX.DrawImage(My.Resources.MAP_050, 0, 0, image_carte.Width, image_carte.Height)
                End Select
            Next
            ' With no selection only MAP_000 is drawn. A sender other than the two lists leaves
            ' the map unchanged.
            GFX.DrawImage(My.Resources.MAP_000, 0, 0, image_carte.Width, image_carte.Height)
            box.BackgroundImage = image_carte
        ElseIf sender Is Form1.PNL_07_LST2 Then 'cas des options parametrées
            For Each item In Form1.PNL_07_LST2.SelectedIndices
                Select Case item
                    Case 0 'Possibilité d'acquérir, d'analyse et d'appliquer le lexique spécifique d'un nouveau domaine, projet ou d'un projet existant
                        GFX.DrawImage(My.Resources.MAP_101, 0, 0, image_carte.Width, image_carte.Height)
                    Case 1 'Possibilité d'acquérir la compréhension et le sens des éléments de langage d'un nouveau domaine, projet ou d'un projet existant
                        GFX.DrawImage(My.Resources.MAP_102, 0, 0, image_carte.Width, image_carte.Height)
                    Case 2 'Possibilité d'acquérir la lecture de la signature d'une nouvelle entité, structure organisationnelle, grand projet national ou international
                        GFX.DrawImage(My.Resources.MAP_103, 0, 0, image_carte.Width, image_carte.Height)
                    Case 3 'Possibilité d'acquérir la lecture de la communication appliquée par une nouvelle entité, structure organisationnelle, grand projet national ou international
                        GFX.DrawImage(My.Resources.MAP_104, 0, 0, image_carte.Width, image_carte.Height)
                    Case 4 'Possibilité d'acquérir les points de force et de faiblesse d'une nouvelle entité, structure organisationnellle, grand projet national ou international
                        GFX.DrawImage(My.Resources.MAP_105, 0, 0, image_carte.Width, image_carte.Height)
                    Case 5 'Possibilité d'acquérir et d'analyser les activités de mise en oeuvre et en relation avec un domaine, projet ou d'un projet existant
                        GFX.DrawImage(My.Resources.MAP_106, 0, 0, image_carte.Width, image_carte.Height)
                    Case 6 'Possibilité d'acquérir les différents cadres techniques de mise en oeuvre et en relation avec un domaine, projet ou d'un projet existant
                        GFX.DrawImage(My.Resources.MAP_107, 0, 0, image_carte.Width, image_carte.Height)
                    Case 7 'Possibilité d'acquérir les cadres juridiques de mise en oeuvre et en relation avec un domaine, projet ou d'un projet existant
                        GFX.DrawImage(My.Resources.MAP_108, 0, 0, image_carte.Width, image_carte.Height)
                    Case 8 'Possibilité d'acquérir le coût de la mise en oeuvre et en relaiton avec un domaine, projet ou d'un projet existant
                        GFX.DrawImage(My.Resources.MAP_109, 0, 0, image_carte.Width, image_carte.Height)
                    Case 9 'Possibilité d'acquérir la connaissance des hommes et des femmes constituant les organes de direction et d'information d'un milieu
                        GFX.DrawImage(My.Resources.MAP_110, 0, 0, image_carte.Width, image_carte.Height)
                    Case 10 'Possibilité d'acquérir la connaissance des hommes et des femmes constituant les organes de commandement et de décision d'un milieu
                        GFX.DrawImage(My.Resources.MAP_111, 0, 0, image_carte.Width, image_carte.Height)
                    Case 11 'Possibilité d'acquérir la connaissance des hommes et des femmes constituant les organes exécutants d'un milieu
                        GFX.DrawImage(My.Resources.MAP_112, 0, 0, image_carte.Width, image_carte.Height)
                    Case 12 'Possiblité acquérir les connexions et connections horizontales ou en liaisons calmes dans un milieu
                        GFX.DrawImage(My.Resources.MAP_113, 0, 0, image_carte.Width, image_carte.Height)
                    Case 13 'Possibilité d'acquérir les connexions et connections horizontales ou en liaisons chaudes dans un milieu
                        GFX.DrawImage(My.Resources.MAP_114, 0, 0, image_carte.Width, image_carte.Height)
                    Case 14 'Possibilité d'acquérir les connexions et connections verticales ascendantes ou en liaison calmes dans un milieu
                        GFX.DrawImage(My.Resources.MAP_115, 0, 0, image_carte.Width, image_carte.Height)
                    Case 15 'Possibilité d'acquérir les connexions et connections verticales ascendantes ou en liaison chaudes dans un milieu
                        GFX.DrawImage(My.Resources.MAP_116, 0, 0, image_carte.Width, image_carte.Height)
                    Case 16 'Possibilité d'acquérir les connexions et connections verticales descendantes ou en liaison calmes dans un milieu
                        GFX.DrawImage(My.Resources.MAP_117, 0, 0, image_carte.Width, image_carte.Height)
                    Case 17 'Possibilité d'acquérir les connexions et connections verticales descendantes ou en liaison chaudes dans un milieu
                        GFX.DrawImage(My.Resources.MAP_118, 0, 0, image_carte.Width, image_carte.Height)
                    Case 18 'Possibilité d'acquérir les sensibilités directes et induites dans un milieu
                        GFX.DrawImage(My.Resources.MAP_119, 0, 0, image_carte.Width, image_carte.Height)
                    Case 19 'Possibilité d'acquérir les hauteurs de vue de tous les participants au milieu
                        GFX.DrawImage(My.Resources.MAP_120, 0, 0, image_carte.Width, image_carte.Height)
                    Case 20 'Possibilité d'acquérir les hauteurs de compétences de tous les participants au milieu
                        GFX.DrawImage(My.Resources.MAP_121, 0, 0, image_carte.Width, image_carte.Height)
                    Case 21 'Possibilité d'acquérir les profondeurs de vue de tous les participants au milieu
                        GFX.DrawImage(My.Resources.MAP_122, 0, 0, image_carte.Width, image_carte.Height)
                    Case 22 'Possibilité d'acquérir les profondeurs de compétences de tous les participants au milieu
                        GFX.DrawImage(My.Resources.MAP_123, 0, 0, image_carte.Width, image_carte.Height)
                    Case 23 'Possiblité d'acquérir les dimensions ou situations cachées de tous les participants
                        GFX.DrawImage(My.Resources.MAP_124, 0, 0, image_carte.Width, image_carte.Height)
                End Select
            Next
            GFX.DrawImage(My.Resources.MAP_000, 0, 0, image_carte.Width, image_carte.Height)
            box.BackgroundImage = image_carte
        End If
        GFX.Dispose()
        If box.BackgroundImage IsNot image_carte Then
            image_carte.Dispose()
        ElseIf ancienne_image IsNot Nothing Then
            ancienne_image.Dispose()
        End If
    End Sub
#End Region
#Region "GESTION DES COMBOBOX"
    ''' <summary>
    ''' Panel 08 has four slots, so its domain checkboxes stay enabled only while fewer than 4
    ''' entries exist.
    ''' </summary>
    Public Sub _08_RAFRAICHISSEMENT_ITEMS()
        Dim item_lb As Label = Nothing, item_pc As PictureBox = Nothing, cpt_a As Integer, prepose As String = Nothing
        cpt_a = Form1.PNL_08_LSTTEMP1.Items.Count
        If cpt_a > 0 Then
            If Form1.PNL_08_LSTTEMP1.Items(0) = "" Then
                cpt_a = 0
            End If
        End If
        If cpt_a < 4 Then 'détermine le statut "masquage" ou "affichage" d'une checkbox
            Form1.PNL_DOM_3A1.Enabled = True : Form1.PNL_DOM_3A2.Enabled = True : Form1.PNL_DOM_3A3.Enabled = True
            Form1.PNL_DOM_3B1.Enabled = True : Form1.PNL_DOM_3B2.Enabled = True
            Form1.PNL_DOM_3C1.Enabled = True : Form1.PNL_DOM_3C2.Enabled = True : Form1.PNL_DOM_3C3.Enabled = True
            Form1.PNL_DOM_3D1.Enabled = True : Form1.PNL_DOM_3D2.Enabled = True : Form1.PNL_DOM_3D3.Enabled = True
            Form1.PNL_DOM_3E1.Enabled = True : Form1.PNL_DOM_3E2.Enabled = True : Form1.PNL_DOM_3E3.Enabled = True
        Else
            Form1.PNL_DOM_3A1.Enabled = False : Form1.PNL_DOM_3A2.Enabled = False : Form1.PNL_DOM_3A3.Enabled = False
            Form1.PNL_DOM_3B1.Enabled = False : Form1.PNL_DOM_3B2.Enabled = False
            Form1.PNL_DOM_3C1.Enabled = False : Form1.PNL_DOM_3C2.Enabled = False : Form1.PNL_DOM_3C3.Enabled = False
            Form1.PNL_DOM_3D1.Enabled = False : Form1.PNL_DOM_3D2.Enabled = False : Form1.PNL_DOM_3D3.Enabled = False
            Form1.PNL_DOM_3E1.Enabled = False : Form1.PNL_DOM_3E2.Enabled = False : Form1.PNL_DOM_3E3.Enabled = False
        End If

        For k = 0 To 3 'gestion des items temporaires vers les tableaux
            Select Case k
                Case 0 : item_lb = Form1.PNL_08_IT1 : item_pc = Form1.PNL_08_DEL1
                Case 1 : item_lb = Form1.PNL_08_IT2 : item_pc = Form1.PNL_08_DEL2
                Case 2 : item_lb = Form1.PNL_08_IT3 : item_pc = Form1.PNL_08_DEL3
                Case 3 : item_lb = Form1.PNL_08_IT4 : item_pc = Form1.PNL_08_DEL4
            End Select
            If k < cpt_a Then
                ' The character at index 1 of the item (A–E) picks the header line from
                ' Form1.domaines(1) to (5). Index 0 of domaines is not used here.
                Dim preref As String = Form1.PNL_08_LSTTEMP1.Items(k).ToString.Substring(1, 1)
                If preref = "A" Then : prepose = Form1.domaines(1) & vbNewLine
                ElseIf preref = "B" Then : prepose = Form1.domaines(2) & vbNewLine
                ElseIf preref = "C" Then : prepose = Form1.domaines(3) & vbNewLine
                ElseIf preref = "D" Then : prepose = Form1.domaines(4) & vbNewLine
                ElseIf preref = "E" Then : prepose = Form1.domaines(5) & vbNewLine
                End If
                item_lb.Text = prepose & Form1.PNL_08_LSTTEMP1.Items(k).ToString.Substring(4, Form1.PNL_08_LSTTEMP1.Items(k).ToString.Length - 4)
                ' Unlike panel 06, the delete icon's Tag here keeps the whole item string.
                item_pc.Tag = Form1.PNL_08_LSTTEMP1.Items(k).ToString
                item_lb.Visible = True
                item_pc.Visible = True
            Else
                item_lb.Text = ""
                item_lb.Visible = False
                item_pc.Tag = ""
                item_pc.Visible = False
            End If
        Next
    End Sub
#End Region
#Region "GESTION DES BUTOONS DE COMMANDE SEANCES"
    ''' <summary>
    ''' Three to six sessions: buttons 4 to 6 follow the count. Other values leave them unchanged,
    ''' and buttons 1 to 3 are never touched.
    ''' </summary>
    Public Sub _09_AFFICHAGE_BOUTONS_SEANCES(ByVal sender As NumericUpDown, ByVal e As System.EventArgs)
        Dim nb_sc As Decimal = sender.Value
        If nb_sc = 3 Then
            Form1.PNL_09_BT4.Visible = False
            Form1.PNL_09_BT5.Visible = False
            Form1.PNL_09_BT6.Visible = False
        ElseIf nb_sc = 4 Then
            Form1.PNL_09_BT4.Visible = True
            Form1.PNL_09_BT5.Visible = False
            Form1.PNL_09_BT6.Visible = False
        ElseIf nb_sc = 5 Then
            Form1.PNL_09_BT4.Visible = True
            Form1.PNL_09_BT5.Visible = True
            Form1.PNL_09_BT6.Visible = False
        ElseIf nb_sc = 6 Then
            Form1.PNL_09_BT4.Visible = True
            Form1.PNL_09_BT5.Visible = True
            Form1.PNL_09_BT6.Visible = True
        End If
    End Sub

    Public Sub _09_SELECTION_SEANCE(ByVal sender As Button, ByVal e As System.EventArgs)
        Dim pointeur As Button = Nothing
        For k = 1 To 6
            Select Case k
                Case 1 : pointeur = Form1.PNL_09_BT1
                Case 2 : pointeur = Form1.PNL_09_BT2
                Case 3 : pointeur = Form1.PNL_09_BT3
                Case 4 : pointeur = Form1.PNL_09_BT4
                Case 5 : pointeur = Form1.PNL_09_BT5
                Case 6 : pointeur = Form1.PNL_09_BT6
            End Select
            ' The chosen button is disabled and tinted while the others are restored. The marker
            ' moves 15 px right of its X, and the session index is passed zero-based (k − 1).
            If sender Is pointeur Then
                pointeur.Enabled = False
                pointeur.BackColor = Color.LightSteelBlue
                Form1.PNL_09_L1.Location = New Point(sender.Location.X + 15, Form1.PNL_09_L1.Location.Y)
                Form1.PNL_09_LB01.Text = "Structuration" & vbCrLf & "de la séance n°" & k.ToString
                _DATA_SEANCE_RAFRAICHISSEMENT(k - 1)
            Else
                pointeur.Enabled = True
                pointeur.BackColor = Color.White
            End If
        Next
    End Sub

    Public Sub _09_SELECTION_LIEU(ByVal sender As ComboBox, ByVal e As System.EventArgs)
        ' Only index 3 needs the free-text box. Any other choice clears it so no old text is kept.
        If sender.SelectedIndex = 3 Then
            Form1.PNL_09_TBX0.Visible = True
        Else
            Form1.PNL_09_TBX0.Visible = False
            Form1.PNL_09_TBX0.Text = ""
        End If
    End Sub

    Public Sub _09_SELECTION_ACTIVITE(ByVal sender As CheckBox, ByVal e As System.EventArgs)
        If sender.Checked = True Then
            ' The checkbox text is the list entry. Unchecking removes the first entry with the
            ' same text, and does nothing if there is none.
            Form1.PNL_09_LST.Items.Add(sender.Text)
        ElseIf sender.Checked = False Then
            Dim buffer As Integer = Form1.PNL_09_LST.Items.IndexOf(sender.Text)
            If buffer > -1 Then
                Form1.PNL_09_LST.Items.RemoveAt(Form1.PNL_09_LST.Items.IndexOf(sender.Text))
            End If
        End If

        _09_AFFICHAGE_ACTIVITES()

    End Sub

    Public Sub _09_SELECTION_ORDRE_ACTIVITES(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender Is Form1.PNL_09_LST Or sender Is Form1.PNL_09_CHK1 Or sender Is Form1.PNL_09_CHK2 Or sender Is Form1.PNL_09_CHK3 Or sender Is Form1.PNL_09_CHK4 Then
            Dim liste As ListBox = Form1.PNL_09_LST
            ' First item: only down is enabled. Last item: only up. Any middle item: both. No
            ' selection or a single item: neither.
            If liste.SelectedIndex = 0 And liste.Items.Count > 1 Then
                Form1.PNL_09_BT_UP.Enabled = False
                Form1.PNL_09_BT_DOWN.Enabled = True
            ElseIf liste.SelectedIndex = liste.Items.Count - 1 And liste.Items.Count > 1 Then
                Form1.PNL_09_BT_UP.Enabled = True
                Form1.PNL_09_BT_DOWN.Enabled = False
            ElseIf liste.SelectedIndex > 0 And liste.SelectedIndex < liste.Items.Count - 1 Then
                Form1.PNL_09_BT_UP.Enabled = True
                Form1.PNL_09_BT_DOWN.Enabled = True
            Else
                Form1.PNL_09_BT_UP.Enabled = False
                Form1.PNL_09_BT_DOWN.Enabled = False
            End If
        ElseIf sender Is Form1.PNL_09_BT_UP Or sender Is Form1.PNL_09_BT_DOWN Then
            Dim buffer As Integer, casted As Button = CType(sender, Button)
            buffer = Form1.PNL_09_LST.SelectedIndex
            If casted Is Form1.PNL_09_BT_UP Then
                ' Moving up inserts a copy one place higher, then removes the original, which has
                ' shifted one place down. [A,B,C] with B selected becomes [B,A,B,C] and then
                ' [B,A,C].
                Form1.PNL_09_LST.Items.Insert(buffer - 1, Form1.PNL_09_LST.Items(buffer))
                Form1.PNL_09_LST.Items.RemoveAt(buffer + 1)
            ElseIf casted Is Form1.PNL_09_BT_DOWN Then
                ' Moving down inserts the copy two places lower, because the original still sits
                ' above it, then removes the original. [A,B,C] with B selected becomes [A,B,C,B]
                ' and then [A,C,B].
                Form1.PNL_09_LST.Items.Insert(buffer + 2, Form1.PNL_09_LST.Items(buffer))
                Form1.PNL_09_LST.Items.RemoveAt(buffer)
            End If
            _09_AFFICHAGE_ACTIVITES()
        End If
    End Sub

    ''' <summary>
    ''' Stacks the chosen activity panels in list order, starting at y = 6 with 6 px between them.
    ''' With heights 100 and 80, they sit at y = 6 and y = 112. Panels not in the list stay hidden.
    ''' </summary>
    Public Sub _09_AFFICHAGE_ACTIVITES()
        Dim object_onto As Object = Nothing, y As Integer
        y = 6
        Form1.PNL_09_PNL_A.Visible = False
        Form1.PNL_09_PNL_B.Visible = False
        Form1.PNL_09_PNL_C.Visible = False
        Form1.PNL_09_PNL_D.Visible = False
        If Form1.PNL_09_LST.Items.Count > 0 Then
            For k = 0 To Form1.PNL_09_LST.Items.Count - 1
                ' Items are matched to panels by checkbox text, so the four checkbox texts must
                ' stay distinct and identical to what _09_SELECTION_ACTIVITE adds.
                Select Case Form1.PNL_09_LST.Items(k)
                    Case Form1.PNL_09_CHK1.Text
                        object_onto = Form1.PNL_09_PNL_A
                    Case Form1.PNL_09_CHK2.Text
                        object_onto = Form1.PNL_09_PNL_B
                    Case Form1.PNL_09_CHK3.Text
                        object_onto = Form1.PNL_09_PNL_C
                    Case Form1.PNL_09_CHK4.Text
                        object_onto = Form1.PNL_09_PNL_D
                End Select
                object_onto.location = New Point(object_onto.location.x, y)
                object_onto.visible = True
                y = y + object_onto.height + 6
            Next
        End If
    End Sub

#End Region

#Region "GESTION DES RAFRAICHISSEMENT/CHARGEMENT DE DONNEES DANS LES PANELS VERS FORM 1"

    ''' <summary>
    ''' The load runs first so panels 06 and 08 are rebuilt from the freshly loaded state.
    ''' </summary>
    Public Sub _DATA_SEQUENCE_RAFRAICHISSEMENT()

        DATABASE._DATA_SEQUENCE_AFF()
        _06_RAFRAICHISSEMENT_ITEMS()
        _08_RAFRAICHISSEMENT_ITEMS()

    End Sub

    ''' <summary>
    ''' ID_SEANCE is zero-based, as passed by _09_SELECTION_SEANCE.
    ''' </summary>
    Public Sub _DATA_SEANCE_RAFRAICHISSEMENT(ByVal ID_SEANCE As Integer)

        DATABASE._DATA_SEANCE_AFF(ID_SEANCE)

    End Sub


#End Region

End Structure
