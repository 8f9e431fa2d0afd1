Imports System.IO

''' <summary>
''' Covers banner navigation, saving and reopening a course, and the confirmation asked before
''' closing or quitting a changed course.
''' </summary>
Public Class ParcoursTests

    <Fact>
    Public Sub Le_bandeau_mene_aux_vues_du_parcours_avec_leurs_chiffres()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   Dim ciblage As New EMC.CIBLAGE()
                   f.DATA_SEQUENCE(0, 20) = 1
                   f.DATA_SEQUENCE(6, 1) = 2
                   f.DATA_SEQUENCE(6, 27) = True

                   Ui.Clic(f.PNL_00_MA02)
                   ' Each banner click is checked by the target panel reaching child index 0,
                   ' which is the front of the form's z-order.
                   Assert.Equal(0, f.Controls.GetChildIndex(f.PNL_02))
                   Assert.Equal(Color.DarkSeaGreen, f.PNL_02_PNL01.BackColor)
                   Assert.Equal(Color.WhiteSmoke, f.PNL_02_PNL02.BackColor)

                   Ui.Clic(f.PNL_00_MA03)
                   Assert.Equal(0, f.Controls.GetChildIndex(f.PNL_03))
                   Assert.True(ciblage.ID_to_PUCE(0).Visible)
                   Assert.False(ciblage.ID_to_PUCE(1).Visible)

                   Ui.Clic(f.PNL_00_MA04)
                   Assert.Equal(0, f.Controls.GetChildIndex(f.PNL_04))
                   ' The label is kept so the test can show that changing the combo selection
                   ' moves it into PNL_04_STAT_01, and that this panel is brought to the front.
                   Dim cellule As Label = ciblage.ID_to_LB_STAT(0, 1, 1)
                   Assert.Equal("1", cellule.Text)
                   Assert.Equal("1", ciblage.ID_to_LB_STAT(0, 1, 4).Text)
                   Assert.Equal("0", ciblage.ID_to_LB_STAT(0, 1, 0).Text)
                   f.PNL_04_CBX1.SelectedIndex = 1
                   Assert.Same(f.PNL_04_STAT_01, cellule.Parent)
                   Assert.Equal(0, f.PNL_04.Controls.GetChildIndex(f.PNL_04_STAT_01))

                   ' PNL_00_M00 brings the form back to PNL_01.
                   Ui.Clic(f.PNL_00_M00)
                   Assert.Equal(0, f.Controls.GetChildIndex(f.PNL_01))
               End Sub)
    End Sub

    <Fact>
    Public Sub Un_parcours_enregistre_se_rouvre_a_l_identique()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   ' The question holds XML special characters and ¤, which other slots here use
                   ' to join values, so the test checks that they come back unchanged.
                   f.DATA_SEQUENCE(0, 0) = "Question <& ¤>"
                   f.DATA_SEQUENCE(0, 1) = 3
                   ' Slots get string arrays (one of them holding a single empty string),
                   ' booleans, an integer and a Double (1980D), so each kind must come back
                   ' unchanged after the reopen.
                   f.DATA_SEQUENCE(1, 15) = New String() {"1A1-bruit ou musique", "1A2-par fusion de timbres"}
                   f.DATA_SEQUENCE(1, 17) = New String() {"1AV-Mixage"}
                   f.DATA_SEQUENCE(1, 40) = New String() {""}
                   f.DATA_SEQUENCE(2, 24) = True
                   f.DATA_SEQUENCE(2, 36) = 1980D
                   f.DATA_SEQUENCE(2, 39) = "0¤3"
                   f.DATA_SEQUENCE(23, 48) = 6
                   f.DATA_SEANCE(23, 5, 2) = "Evaluation¤Projet musical"
                   f.DATA_SEANCE(23, 5, 7) = "Autre"
                   Dim avant = Photo(f)

                   f.FILENAME = Path.Combine(Path.GetTempPath(), "emc-essai.emc")
                   Assert.True(New EMC.DATABASE()._DATA_WRITE())
                   Ui.NouveauParcours()
                   ' A new course must differ from the snapshot; otherwise the later equality
                   ' would say nothing about the reopen.
                   Assert.NotEqual(avant, Photo(f))
                   Assert.True(New EMC.DATABASE()._DATA_OPEN())
                   Assert.Equal(avant, Photo(f))

                   ' A file that lacks the expected content and a file that is not XML must both
                   ' make _DATA_OPEN return False; an exception would fail the test.
                   File.WriteAllText(f.FILENAME, "<PARCOURS><SEQUENCE_1></SEQUENCE_1></PARCOURS>")
                   Assert.False(New EMC.DATABASE()._DATA_OPEN())
                   File.WriteAllText(f.FILENAME, "pas du XML")
                   Assert.False(New EMC.DATABASE()._DATA_OPEN())
               End Sub)
    End Sub

    ''' <summary>Every slot as text, arrays joined, as the file holds them.</summary>
    Private Function Photo(ByVal f As EMC.Form1) As String
        Dim texte As New Text.StringBuilder
        For Each valeur As Object In f.DATA_SEQUENCE
            ' Arrays are wrapped in brackets and joined with '|'. For example, {""} gives '[]',
            ' which differs from an empty string, and CStr turns a slot holding Nothing into ''.
            texte.Append(If(TypeOf valeur Is String(), "[" & String.Join("|", CType(valeur, String())) & "]", CStr(valeur))).Append(";")
        Next
        For Each valeur As Object In f.DATA_SEANCE
            texte.Append(CStr(valeur)).Append(";")
        Next
        Return texte.ToString()
    End Function

    <Fact>
    Public Sub Fermer_un_parcours_modifie_demande_d_abord()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   ' With CONFIRMATION True, Close must ask first, and Cancel keeps the course
                   ' panel on screen.
                   f.CONFIRMATION = True
                   Dim question As String = Nothing
                   Ui.AvecDialogue(Sub() f.FermerToolStripMenuItem.PerformClick(), Sub(d) question = d.Text, DialogResult.Cancel)
                   Assert.Equal("Demande de confirmation", question)
                   Assert.True(f.PNL_01.Visible)
                   ' Yes, then Save As cancelled: the course stays, still unsaved, on Close as on New.
                   f.DATA_SEQUENCE(0, 0) = "Comment la voix raconte"
                   Ui.AvecDialogue(Sub() f.FermerToolStripMenuItem.PerformClick(), Sub(d) Return, DialogResult.Yes, DialogResult.Cancel)
                   Assert.True(f.PNL_01.Visible)
                   Assert.True(f.CONFIRMATION)
                   Ui.AvecDialogue(Sub() f.CréerUnParcoursToolStripMenuItem.PerformClick(), Sub(d) Return, DialogResult.Yes, DialogResult.Cancel)
                   Assert.Equal("Comment la voix raconte", f.DATA_SEQUENCE(0, 0))
                   ' Answering No drops the changes: the course closes, CONFIRMATION goes back to
                   ' False and Imprimer is disabled.
                   Ui.AvecDialogue(Sub() f.FermerToolStripMenuItem.PerformClick(), Sub(d) Return, DialogResult.No)
                   Assert.False(f.PNL_01.Visible)
                   Assert.False(f.CONFIRMATION)
                   Assert.False(f.ImprimerToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Quitter_un_parcours_modifie_demande_d_abord()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   f.CONFIRMATION = True
                   Dim questions As Integer = 0
                   ' Both the menu item and a direct Close must ask; Cancel keeps the form open
                   ' and not disposed each time, so the count reaches 2.
                   Ui.AvecDialogue(Sub() f.QuitterToolStripMenuItem.PerformClick(), Sub(d) questions += 1, DialogResult.Cancel)
                   Ui.AvecDialogue(Sub() f.Close(), Sub(d) questions += 1, DialogResult.Cancel)
                   Assert.Equal(2, questions)
                   Assert.False(f.IsDisposed)
                   Assert.True(f.Visible)
               End Sub)
    End Sub

End Class
