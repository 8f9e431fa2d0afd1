' Shared fonts, colours and a page margin, plus helpers that turn sequence indices and combo-box
' selections into French sentences and build StringFormat objects for aligned text drawing. Every
' instance uses the same shared arrays, so their index order must stay consistent wherever they
' are read.
Imports System.Drawing.Printing

Partial Public Structure IMPRESSION
    Const COEFF As Double = 0.37                    'réduction (18/03/2013)
    Private COUNT As Integer
    ''' <summary>
    ''' Shared across all instances. A VB bound of 10000 gives 10001 slots.
    ''' </summary>
    Private Shared TAB_TRANSFERT(10000) As TRANSMISSION
    ''' <summary>
    ''' Index 0, 1 and 2 give 16, 12 and 10 point Times New Roman.
    ''' </summary>
    Private Shared FONTE() As Font = {New Font("Times New Roman", 16, System.Drawing.FontStyle.Regular),
                                      New Font("Times New Roman", 12, System.Drawing.FontStyle.Regular),
                                      New Font("Times New Roman", 10, System.Drawing.FontStyle.Regular)}
    ''' <summary>
    ''' Kept parallel with COULEUR_PEN, so one index gives a matching fill and outline colour.
    ''' </summary>
    Private Shared COULEUR_BRUSH() As Brush = {Brushes.RoyalBlue, Brushes.Black, Brushes.Silver, Brushes.MediumOrchid}
    Private Shared COULEUR_PEN() As Pen = {Pens.RoyalBlue, Pens.Black, Pens.Silver, Pens.MediumOrchid}
    ''' <summary>
    ''' 150 tenths of a millimetre (15 mm) becomes about 59 hundredths of an inch in display units.
    ''' </summary>
    Private Shared MARGES As Integer = PrinterUnitConvert.Convert(150, PrinterUnit.TenthsOfAMillimeter,
                                                                        PrinterUnit.Display)       'marges au format A4

    ''' <summary>
    ''' Six sequences per level. For example, ID 7 falls in 6 To 11 and gives "CINQUIEME, séquence
    ''' n° 2". An ID outside 0 to 23 returns an empty string.
    ''' </summary>
    Private Function RETURN_NOM_SEQUENCE(ByVal ID As Integer)                           'intitule des sequences d'apprentissage
        Dim NOM As String = ""
        Select Case ID
            Case 0 To 5
                NOM = "Niveau SIXIEME, séquence n° " & (ID + 1).ToString
            Case 6 To 11
                NOM = "Niveau CINQUIEME, séquence n° " & (ID - 5).ToString
            Case 12 To 17
                NOM = "Niveau QUATRIEME, séquence n° " & (ID - 11).ToString
            Case 18 To 23
                NOM = "Niveau TROISIEME, séquence n° " & (ID - 17).ToString
        End Select
        Return NOM
    End Function

    ''' <summary>
    ''' NUM 0 or below returns an empty string, so index 0 of each source counts as no selection.
    ''' The prefix is chosen by array identity (Is), not by content, so a copy of a Form1 array gets
    ''' no prefix.
    ''' </summary>
    Private Function RETURN_STRING_CBX(ByVal SOURCE() As String, ByVal NUM As Integer)
        Dim CHAINE As String = ""
        If NUM > 0 Then                                                                 'traitement des ComboBox
            CHAINE = SOURCE(NUM)
            If SOURCE Is Form1.percevoir Or SOURCE Is Form1.culture Or SOURCE Is Form1.produire Then
                CHAINE = "L'élève apprend " & CHAINE
            ElseIf SOURCE Is Form1.voix_competence Then
                CHAINE = "L'élève apprend à mobiliser son corps pour s'exprimer avec " & CHAINE
            ElseIf SOURCE Is Form1.voix_capacite Then
                CHAINE = "L'élève est capable " & CHAINE
            ElseIf SOURCE Is Form1.styles_competence Then
                CHAINE = "L'élève apprend progressivement à distinguer, identifier et situer " & CHAINE
                ' Only the first marker found is replaced, though Replace swaps every occurrence
                ' of that marker.
                If CHAINE.Contains("[ 1 ] ") Then
                    CHAINE = CHAINE.Replace("[ 1 ] ", "selon sa fonction, sa place dans la société, ses usages")
                ElseIf CHAINE.Contains("[ 2 ] ") Then
                    CHAINE = CHAINE.Replace("[ 2 ] ", "dans une aire géographique")
                ElseIf CHAINE.Contains("[ 3 ] ") Then
                    CHAINE = CHAINE.Replace("[ 3 ] ", "dans le temps")
                End If
            End If
        End If
        Return CHAINE
    End Function

    ''' <summary>
    ''' Any alignment not listed keeps the centred default set above.
    ''' </summary>
    Private Function STR_FORMAT(ByVal ALIGNEMENT As ContentAlignment)               'format de persnnalisation de la chaine de caractere
        Dim FORMAT_STR As New StringFormat
        FORMAT_STR.Alignment = StringAlignment.Center                               'centrage au milieu de l'objet visee (TOUT LES TEXTES ICI)
        FORMAT_STR.LineAlignment = StringAlignment.Center
        Select Case ALIGNEMENT
            Case ContentAlignment.MiddleLeft        'milieu a gauche
                FORMAT_STR.Alignment = StringAlignment.Near
                FORMAT_STR.LineAlignment = StringAlignment.Center
            Case ContentAlignment.MiddleCenter      'centrage 
                FORMAT_STR.Alignment = StringAlignment.Center
                FORMAT_STR.LineAlignment = StringAlignment.Center
            Case ContentAlignment.TopCenter         'sommet au centre
                FORMAT_STR.Alignment = StringAlignment.Center
                FORMAT_STR.LineAlignment = StringAlignment.Near
        End Select
        Return FORMAT_STR
    End Function

End Structure
