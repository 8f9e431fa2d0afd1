Public NotInheritable Class AboutBox1
    Private Sub AboutBox1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim Description As String
        ' Starts empty so each block below can be appended with &; paragraphs are separated by two
        ' vbCrLf, and the last block has no trailing break.
        Description = ""

        Description = Description &
        "Logiciel d'aide à la préparation de parcours annuels, séquences et séances" & vbCrLf &
        "en Education musicale et Chant choral (COLLEGE)" & vbCrLf & vbCrLf
        Description = Description &
        "Conformément aux programmes en vigueur en : " & vbCrLf & vbCrLf &
            "- Education musicale (B.O. n°6 - Août 2008)" & vbCrLf &
            "- Histoire des Arts (B.O. n°32 - Août 2008, B.O. n°41 - Novembre 2011)" & vbCrLf &
            "- Socle commun de connaissances et de compétences (B.O. n°29 - Juillet 2006)" & vbCrLf & vbCrLf
        Description = Description &
        "Nota Bene" & vbCrLf &
        "Ce logiciel ne peut se substituer à une lecture attentive et éclairée des programmes précédemment cités." & vbCrLf & vbCrLf
        Description = Description &
        "Conception et développement" & vbCrLf &
        "M. Jean Dupont - Professeur en Education musical et Chant choral," & vbCrLf &
        "Académie de Créteil - contact email : jdupont@academie.example" & vbCrLf & vbCrLf
        Description = Description &
        "Mes très chaleureux et respectueux remerciements vont à" & vbCrLf &
        "Mme Martin et M. Lefèvre - IA-IPR," & vbCrLf &
        "Mme Garnier - Professeur IATICE Académie de Créteil," & vbCrLf &
        "Mesdames et Messieurs les membres du Greid Musique de l'Académie de Créteil," & vbCrLf &
        "pour leur soutien, leur expertise et leurs conseils avisés tout au long du développement de cette application."

        ' Drops the first four characters of the assembly name and appends the rest to Form1's
        ' caption; for example, a ten-character name keeps its last six. A name shorter than four
        ' characters makes Substring throw.
        Me.LB_PRODUCT_NAME.Text = Form1.Text & My.Application.Info.AssemblyName.Substring(4, My.Application.Info.AssemblyName.Length - 4)
        Me.LB_COPYRIGHT.Text = My.Application.Info.Copyright
        Me.LB_DESCRIPTION.Text = Description
        ' The caption is copied from the label after it is set, so both show the same text.
        Me.Text = Me.LB_PRODUCT_NAME.Text

    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
