''' <summary>
''' Drives the main window through the Ui helpers to check that a sequence card opens for editing,
''' that each input is written into DATA_SEQUENCE or DATA_SEANCE as soon as it changes, and that it
''' is shown again when the card is reopened. The eraser, the magnifier and Form3's quick view are
''' checked too. Every test runs inside Ui.Run, on the one thread that owns the default form
''' instances. Each test starts with Ui.NouveauParcours, so data left by an earlier test is dropped.
''' Opening another card and then coming back is how the tests force the panels to reload from
''' stored data.
''' </summary>
Public Class SequenceTests

    <Fact>
    Public Sub Un_clic_sur_un_feuillet_puis_sur_la_plume_ouvre_la_sequence()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   ' The card control comes from a new CIBLAGE instance, looked up by sequence ID.
                   Ui.Clic(New EMC.CIBLAGE().ID_to_FEUILLET_LB(7))
                   ' The card click alone already puts ID 7 in the pen button's Tag, before the
                   ' pen is pressed.
                   Assert.Equal(7, CInt(f.PNL_01_MENU_BT1.Tag))
                   Ui.Clic(f.PNL_01_MENU_BT1)
                   Assert.Equal(7, CInt(f.PNL_00_MB01.Tag))
                   Assert.True(f.PNL_00_MB06.Visible)
                   Assert.False(f.PNL_00_MA02.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Chaque_saisie_est_enregistree_puis_rendue_a_l_affichage()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   Ui.OuvrirSequence(f, 7)
                   f.PNL_05_TBX01.Text = "Question"
                   f.PNL_05_CBX01.SelectedIndex = 2
                   f.PNL_06_CBX01.SelectedIndex = 1
                   ' The chosen item leaves PNL_DOM_1A1, so the second selection of index 0 picks
                   ' the next item. That is why slot 15 ends up holding two entries.
                   f.PNL_DOM_1A1.SelectedIndex = 0
                   f.PNL_DOM_1A1.SelectedIndex = 0
                   f.PNL_07_CHK03.Checked = True
                   f.PNL_07_NUM1.Value = 1950
                   f.PNL_08_TBX01.Text = "Remarque"
                   ' The slots used: 0 for the question, 1 and 13 for the two combo indexes, 15
                   ' for the chosen items, 24 for CHK03, 34 for NUM1, and 41 for the remark.
                   Assert.Equal("Question", f.DATA_SEQUENCE(7, 0))
                   Assert.Equal(2, f.DATA_SEQUENCE(7, 1))
                   Assert.Equal(1, f.DATA_SEQUENCE(7, 13))
                   Assert.Equal(2, CType(f.DATA_SEQUENCE(7, 15), String()).Length)
                   Assert.Equal(True, f.DATA_SEQUENCE(7, 24))
                   ' NumericUpDown.Value is a Decimal, so the expected value must be 1950D, not an
                   ' Integer.
                   Assert.Equal(1950D, f.DATA_SEQUENCE(7, 34))
                   Assert.Equal("Remarque", f.DATA_SEQUENCE(7, 41))
                   Assert.True(f.CONFIRMATION)

                   ' The erasers take an item back out of the list.
                   Ui.Clic(f.PNL_06_DEL1)
                   ' One of the two items is left after a single eraser click.
                   Assert.Single(CType(f.DATA_SEQUENCE(7, 15), String()))

                   ' Card 8 has no data, so its empty text and empty list show that card 7's
                   ' values do not carry over into it.
                   Ui.OuvrirSequence(f, 8)
                   Assert.Equal("", f.PNL_05_TBX01.Text)
                   Assert.Equal(0, f.PNL_06_LSTTEMP1.Items.Count)
                   Ui.OuvrirSequence(f, 7)
                   Assert.Equal("Question", f.PNL_05_TBX01.Text)
                   Assert.Equal(2, f.PNL_05_CBX01.SelectedIndex)
                   Assert.Equal(1, f.PNL_06_LSTTEMP1.Items.Count)
                   Assert.True(f.PNL_07_CHK03.Checked)
                   Assert.Equal(1950D, f.PNL_07_NUM1.Value)
                   Assert.Equal("Remarque", f.PNL_08_TBX01.Text)
                   ' A chosen item is no longer offered in its source list.
                   Assert.False(f.PNL_DOM_1A1.Items.Contains(f.PNL_06_LSTTEMP1.Items(0).Substring(4)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Les_activites_d_une_seance_sont_rangees_dans_l_ordre_choisi()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   Ui.OuvrirSequence(f, 2)
                   ' Pressing PNL_00_MB06, which the pen made visible, brings up the session panel
                   ' for sequence 2, session 0.
                   Ui.Clic(f.PNL_00_MB06)
                   f.PNL_09_CHK3.Checked = True
                   f.PNL_09_CHK1.Checked = True
                   ' Field 2 joins the checked activities with "¤" in the order they were checked.
                   ' CHK3 was checked before CHK1, so Evaluation comes first.
                   Assert.Equal("Evaluation¤Projet musical", f.DATA_SEANCE(2, 0, 2))
                   f.PNL_09_LST.SelectedIndex = 1
                   Assert.True(f.PNL_09_BT_UP.Enabled)
                   ' Moving the second entry up swaps the two, and the stored string follows the
                   ' list's new order.
                   f.PNL_09_BT_UP.PerformClick()
                   Assert.Equal("Projet musical¤Evaluation", f.DATA_SEANCE(2, 0, 2))
                   f.PNL_09_TBX01.Text = "Chant"
                   f.PNL_09_CBX1.SelectedIndex = 1
                   Assert.Equal("Chant", f.DATA_SEANCE(2, 0, 3))
                   Assert.Equal(1, f.DATA_SEANCE(2, 0, 0))

                   ' Session 2 is stored apart from session 1.
                   f.PNL_09_BT2.PerformClick()
                   Assert.Equal("", f.PNL_09_TBX01.Text)
                   f.PNL_09_TBX01.Text = "Ecoute"
                   Assert.Equal("Ecoute", f.DATA_SEANCE(2, 1, 3))
                   Assert.Equal("Chant", f.DATA_SEANCE(2, 0, 3))
                   f.PNL_09_NUM1.Value = 5
                   ' NUM1 on the session panel is stored per sequence, in slot 48, not per
                   ' session.
                   Assert.Equal(5D, f.DATA_SEQUENCE(2, 48))
               End Sub)
    End Sub

    <Fact>
    Public Sub La_gomme_efface_la_sequence_apres_confirmation()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   ' The data is written straight into the store, so nothing is opened for editing
                   ' before the eraser is used.
                   f.DATA_SEQUENCE(3, 0) = "A effacer"
                   f.DATA_SEQUENCE(4, 0) = "A garder"
                   Ui.Clic(New EMC.CIBLAGE().ID_to_FEUILLET_LB(3))
                   ' Cancelling the confirmation dialog must leave the stored text as it was.
                   Ui.AvecDialogue(Sub() Ui.Clic(f.PNL_01_MENU_BT2), Sub(d) Return, DialogResult.Cancel)
                   Assert.Equal("A effacer", f.DATA_SEQUENCE(3, 0))
                   Ui.AvecDialogue(Sub() Ui.Clic(f.PNL_01_MENU_BT2), Sub(d) Return, DialogResult.OK)
                   ' OK clears only card 3. Card 4's text is checked right after.
                   Assert.Equal("", f.DATA_SEQUENCE(3, 0))
                   Assert.Equal("A garder", f.DATA_SEQUENCE(4, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub La_loupe_montre_la_sequence_dans_Form3()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   f.DATA_SEQUENCE(5, 0) = "Pourquoi chanter ?"
                   f.DATA_SEQUENCE(5, 1) = 2
                   f.DATA_SEQUENCE(5, 19) = "Boléro"
                   Ui.Clic(New EMC.CIBLAGE().ID_to_FEUILLET_LB(5))
                   Ui.Clic(f.PNL_01_MENU_BT3)
                   ' The magnifier shows Form3's default instance. L_01 shows slot 0 and L_13
                   ' shows slot 19.
                   Dim vue = EMC.My.MyProject.Forms.Form3
                   Assert.True(vue.Visible)
                   Assert.Equal("Pourquoi chanter ?", vue.L_01.Text)
                   Assert.Equal("Boléro", vue.L_13.Text)
                   ' Each label is as tall as its own font needs: a title, a bold line, two lines.
                   Dim tient = Function(l As Label) l.Height >= TextRenderer.MeasureText(l.Text, l.Font, New Size(l.Width, 0), TextFormatFlags.WordBreak).Height
                   ' The needed height is measured with word wrap at the label's own width.
                   Assert.True(tient(vue.T_00))
                   Assert.True(tient(vue.L_01))
                   Assert.True(tient(vue.L_02))
                   vue.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub La_vue_rapide_ne_reprend_pas_les_domaines_dans_la_musique_du_monde()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   f.DATA_SEQUENCE(6, 15) = New String() {"1A1-bruit ou musique"}
                   f.DATA_SEQUENCE(6, 26) = True
                   Dim vue = EMC.My.MyProject.Forms.Form3
                   vue.Show()
                   ' The view is refreshed directly for card 6, without any card click, then read.
                   vue.FORM3_MISE_A_JOUR(6)
                   Assert.Contains("bruit ou musique", vue.L_12.Text)
                   ' The item's text goes into L_12 with its prefix removed. It must not also
                   ' appear in the region text box.
                   Assert.DoesNotContain("bruit ou musique", vue.GRP_3_LB.Text)
                   vue.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub La_vue_rapide_garde_la_liste_des_regions_et_la_carte_dans_leur_cadre()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   f.DATA_SEQUENCE(8, 26) = True
                   f.DATA_SEQUENCE(8, 38) = False
                   ' Around the map's height (166): a list just shorter, just taller, and taller.
                   For n As Integer = 8 To 11
                       ' Slot 39 holds the regions joined by "¤". For n = 8, it is
                       ' "0¤1¤2¤3¤4¤5¤6¤7".
                       f.DATA_SEQUENCE(8, 39) = String.Join("¤", Linq.Enumerable.Range(0, n))
                       Ui.Clic(New EMC.CIBLAGE().ID_to_FEUILLET_LB(8))
                       Ui.Clic(f.PNL_01_MENU_BT3)
                       Dim vue = EMC.My.MyProject.Forms.Form3
                       ' Both the region text and the map must end inside GRP_3's height for every
                       ' list length.
                       Assert.True(vue.GRP_3_LB.Bottom <= vue.GRP_3.Height, n & " régions : le texte dépasse")
                       Assert.True(vue.GRP_3_CARTE.Bottom <= vue.GRP_3.Height, n & " régions : la carte dépasse")
                       vue.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Un_vocabulaire_vide_se_rouvre_et_accueille_un_nouveau_mot()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   Ui.OuvrirSequence(f, 9)
                   f.PNL_06_CBX01.SelectedIndex = 1
                   f.PNL_DOM_1A1.SelectedIndex = 0
                   f.PNL_DOM_1AV.SelectedIndex = 0
                   ' Choosing the domain PNL_DOM_1AV fills slot 17 with its vocabulary words.
                   Assert.NotEqual("", CType(f.DATA_SEQUENCE(9, 17), String())(0))
                   f.PNL_06_VOC1.SelectedIndex = 0
                   ' Taking the only word leaves slot 17 as a one-entry array holding "".
                   Assert.Equal("", CType(f.DATA_SEQUENCE(9, 17), String())(0))
                   Ui.OuvrirSequence(f, 10)
                   Ui.OuvrirSequence(f, 9)
                   ' When the card is reloaded, that blank entry must give an empty list, not a
                   ' blank line.
                   Assert.Equal(0, f.PNL_06_LSTTEMP3.Items.Count)
                   f.PNL_DOM_1AV.SelectedIndex = 0
                   ' Choosing the domain again after the reload offers its word once more.
                   Assert.Equal(1, f.PNL_06_VOC1.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub La_gomme_garde_le_vocabulaire_d_un_domaine_encore_choisi()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   Ui.OuvrirSequence(f, 13)
                   f.PNL_06_CBX01.SelectedIndex = 1
                   f.PNL_DOM_1A1.SelectedIndex = 0
                   f.PNL_DOM_1A1.SelectedIndex = 0
                   f.PNL_DOM_1AV.SelectedIndex = 0
                   ' Two items come from 1A1 and one from 1AV, so the vocabulary word belongs to a
                   ' domain that still has items.
                   Dim mot As String = f.PNL_06_LSTTEMP3.Items(0)
                   Ui.Clic(f.PNL_06_DEL1)
                   ' After one eraser click, the domain still has an item, so the chosen word
                   ' stays in slot 17.
                   Assert.Equal({mot}, CType(f.DATA_SEQUENCE(13, 17), String()))
                   ' Once the domain has no item left, its words go back to their list.
                   Ui.Clic(f.PNL_06_DEL1)
                   Assert.Equal({""}, CType(f.DATA_SEQUENCE(13, 17), String()))
               End Sub)
    End Sub

    <Fact>
    Public Sub Montrer_une_sequence_ne_change_pas_son_annee_de_fin()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   Ui.OuvrirSequence(f, 11)
                   f.PNL_07_NUM2.Value = 1950
                   f.PNL_07_NUM3.Value = 1980
                   ' Reopening card 11 after card 12 sets both year controls again from storage.
                   ' Slot 36 and NUM3 must still hold 1980 afterwards.
                   Ui.OuvrirSequence(f, 12)
                   Ui.OuvrirSequence(f, 11)
                   Assert.Equal(1980D, f.DATA_SEQUENCE(11, 36))
                   Assert.Equal(1980D, f.PNL_07_NUM3.Value)
               End Sub)
    End Sub

End Class
