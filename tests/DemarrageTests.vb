''' <summary>
''' Checks a freshly created course: both banner panels are visible, ID_to_FEUILLET returns a sheet
''' for each id from 0 to 23, slot 0 of sequence 23 is empty and slot 48 of sequence 0 holds 3. The
''' About test reads the product name from the AboutBox1 dialog while the menu click is handled.
''' </summary>
Public Class DemarrageTests

    <Fact>
    Public Sub Creer_un_parcours_montre_les_24_feuillets_et_le_bandeau()
        Ui.Run(Sub()
                   Dim f = Ui.NouveauParcours()
                   Assert.True(f.PNL_00.Visible And f.PNL_01.Visible)
                   Assert.Equal(24, Enumerable.Range(0, 24).Count(Function(i) New EMC.CIBLAGE().ID_to_FEUILLET(i) IsNot Nothing))
                   Assert.Equal("", f.DATA_SEQUENCE(23, 0))
                   Assert.Equal(3, f.DATA_SEQUENCE(0, 48))
               End Sub)
    End Sub

    <Fact>
    Public Sub A_propos_montre_le_titre_du_programme()
        Ui.Run(Sub()
                   Dim f = Ui.Principal()
                   Dim titre As String = Nothing
                   Ui.AvecDialogue(Sub() f.AProposToolStripMenuItem.PerformClick(),
                                   Sub(d) titre = CType(d, EMC.AboutBox1).LB_PRODUCT_NAME.Text)
                   Assert.StartsWith("EMC² - Education musicale", titre)
               End Sub)
    End Sub

End Class
