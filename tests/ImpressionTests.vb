Imports System.Drawing.Printing

''' <summary>
''' Prints through Form2 and checks two things: the number of pages counted on the PrintPage event,
''' and the entries left in TAB_TRANSFERT by the last job.
''' </summary>
Public Class ImpressionTests

    ''' <summary>A course with sequence 1 of 6e and sequence 2 of 5e filled, and a session of the first.</summary>
    Private Function ParcoursRempli() As EMC.Form1
        Dim f = Ui.NouveauParcours()
        ' Index 0 of DATA_SEQUENCE prints as sequence 1 of 6e, and index 7 prints as sequence 2 of
        ' 5e, as the titles asserted below show.
        f.DATA_SEQUENCE(0, 0) = "Comment la voix raconte"
        f.DATA_SEQUENCE(0, 2) = 1
        f.DATA_SEQUENCE(0, 19) = "Boléro de Ravel"
        ' The text in slot 3 is what gives sequence 0 a session page; the second test blanks it to
        ' show that the page then disappears.
        f.DATA_SEANCE(0, 0, 2) = "Projet musical"
        f.DATA_SEANCE(0, 0, 3) = "Chant à deux voix"
        f.DATA_SEQUENCE(7, 12) = 2
        f.DATA_SEQUENCE(7, 41) = "Pierre et le loup"
        Return f
    End Function

    ''' <summary>Fichier > Imprimer, then choose in Form2 and press Imprimer; returns the pages printed.</summary>
    Private Function Imprimer(ByVal f As EMC.Form1, ByVal choix As Action(Of EMC.Form2)) As Integer
        Dim pages As Integer = 0
        ' The handler runs once for each PrintPage event, so pages ends as the number of pages
        ' printed, including the last one where HasMorePages is False.
        Dim compte As PrintPageEventHandler = Sub(s, e) pages += 1
        Dim dialogue = EMC.My.MyProject.Forms.Form2
        AddHandler dialogue.PRINT_DOC.PrintPage, compte
        Ui.AvecDialogue(Sub() f.ImprimerToolStripMenuItem.PerformClick(),
                        Sub(d)
                            choix(d)
                            ' Pressing Imprimer only makes sense if the choice made by choix
                            ' leaves the button enabled.
                            Assert.True(dialogue.BT_PRINT.Enabled)
                            dialogue.BT_PRINT.PerformClick()
                        End Sub)
        ' Form2 is the default instance, so the same form serves every call; removing the counter
        ' stops later calls from adding a second one.
        RemoveHandler dialogue.PRINT_DOC.PrintPage, compte
        Return pages
    End Function

    ''' <summary>The entries of the last job, up to its FIN entry.</summary>
    Private Function Entrees() As List(Of EMC.TRANSMISSION)
        ' TAB_TRANSFERT is a non-public shared field, so it is read by reflection, and GetValue
        ' takes Nothing because no instance is needed.
        Dim tableau As EMC.TRANSMISSION() = GetType(EMC.IMPRESSION).GetField("TAB_TRANSFERT", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' The list stops at the first FIN entry, just as IMPRESSION_APPEL stops there, so anything
        ' stored after it is ignored.
        Return tableau.TakeWhile(Function(t) Not t.FIN).ToList()
    End Function

    <Fact>
    Public Sub Imprimer_tout_puis_des_pages_choisies()
        Ui.Run(Sub()
                   Dim f = ParcoursRempli()
                   ' RD01 asks for the full print; the missing title for sequence 2 of 6e shows
                   ' that an empty sequence adds no title.
                   Dim pages = Imprimer(f, Sub(d) d.RD01.Checked = True)
                   Dim titres = Entrees().Where(Function(t) t.PAGINATION = EMC.MEP.TITRE).Select(Function(t) CStr(t.ELEMENT)).ToList()
                   Assert.Contains("Niveau SIXIEME, séquence n° 1", titres)
                   Assert.Contains("Niveau CINQUIEME, séquence n° 2", titres)
                   Assert.Contains("Séances - Niveau SIXIEME, séquence n° 1", titres)
                   Assert.DoesNotContain("Niveau SIXIEME, séquence n° 2", titres)
                   Assert.Contains(Entrees(), Function(t) t.PAGINATION = EMC.MEP.OEUVRE_REF AndAlso t.ELEMENT = "Boléro de Ravel")
                   Assert.Contains(Entrees(), Function(t) t.PAGINATION = EMC.MEP.PARCOURS AndAlso CType(t.ELEMENT, String())(0) = "Comment la voix raconte")
                   ' Only a lower bound is checked, because the page count depends on the page
                   ' margins and on the measured block heights.
                   Assert.True(pages >= 8, pages.ToString())

                   ' Only sequence 2 of 5e (CHK33) and the statistics of the styles (CHK09).
                   pages = Imprimer(f, Sub(d)
                                           d.RD02.Checked = True
                                           ' CHK21 stands for sequence index 1, which was left
                                           ' empty, and it must be disabled in partial mode.
                                           Assert.False(d.CHK21.Enabled)
                                           d.CHK33.Checked = True
                                           d.CHK09.Checked = True
                                       End Sub)
                   Assert.Equal(2, pages)
                   ' A partial print puts sequences before every other block, so the title of
                   ' sequence 7 is the first entry.
                   Assert.Equal("Niveau CINQUIEME, séquence n° 2", Entrees()(0).ELEMENT)
                   Assert.Contains(Entrees(), Function(t) t.PAGINATION = EMC.MEP.OEUVRE_COMPL AndAlso t.ELEMENT = "Pierre et le loup")
                   ' The styles statistic is a '|'-joined string, and only its ending is checked.
                   Assert.Contains(Entrees(), Function(t) t.PAGINATION = EMC.MEP.STATS AndAlso t.ELEMENT.ToString().EndsWith("|0|1|0|0|1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Chaque_sequence_choisie_ouvre_une_page_et_le_travail_finit_a_son_entree_FIN()
        Ui.Run(Sub()
                   Dim f = ParcoursRempli()
                   ' One short sequence: one page, with no blank page before it.
                   Assert.Equal(1, Imprimer(f, Sub(d)
                                                   d.RD02.Checked = True
                                                   d.CHK20.Checked = True
                                               End Sub))
                   ' Two short sequences: the page break puts the second on a page of its own.
                   Assert.Equal(2, Imprimer(f, Sub(d)
                                                   d.RD02.Checked = True
                                                   d.CHK20.Checked = True
                                                   d.CHK33.Checked = True
                                               End Sub))
                   ' A session page only where its sessions hold text.
                   Assert.Equal(1, Imprimer(f, Sub(d)
                                                   d.RD02.Checked = True
                                                   d.CHK26.Checked = True
                                               End Sub))
                   Assert.Equal("Séances - Niveau SIXIEME, séquence n° 1", Entrees()(0).ELEMENT)
                   ' Blanking the only session text leaves session 0 with nothing to print, so
                   ' even the full print must show no title starting with Séances.
                   f.DATA_SEANCE(0, 0, 3) = ""
                   Imprimer(f, Sub(d) d.RD01.Checked = True)
                   Assert.DoesNotContain(Entrees(), Function(t) t.PAGINATION = EMC.MEP.TITRE AndAlso CStr(t.ELEMENT).StartsWith("Séances"))
               End Sub)
    End Sub

End Class
