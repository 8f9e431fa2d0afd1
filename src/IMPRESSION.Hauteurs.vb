' Works out how tall each printable block will be before it is drawn, by measuring its text with
' the page's Graphics object against the margin width. HAUTEUR_BLOC dispatches on the block's
' PAGINATION code. Most codes add a section title measured at full width to body lines measured at
' a narrower width, while a few codes return fixed heights. The result depends on the shape of the
' block's ELEMENT, on lookup lists read from Form1 (domaines, continent, aire_d_influence) and,
' for code 12, on whichever TAB_TRANSFERT entry COUNT currently points at.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing


Partial Public Structure IMPRESSION

    ''' <summary>
    ''' No return type is declared, so the Integer height comes back as Object. Every "HAUTEUR =
    ''' HAUTEUR + ...Height" adds a Single and stores the sum back into an Integer, so the total is
    ''' rounded after each step: 30 + 17.6 gives 48, then 48 + 12.4 gives 60.
    ''' </summary>
    Private Function HAUTEUR_BLOC(ByVal BLOC As TRANSMISSION, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' A PAGINATION code with no matching Case (21, 22, 23 or anything above 26) leaves this at
        ' 0.
        Dim HAUTEUR As Integer = 0

        Select Case BLOC.PAGINATION

            Case 0

                ' Code 0 is the only case that uses FONTE(0). It measures the whole ELEMENT at
                ' full margin width, plus 10 of spacing.
                HAUTEUR = CInt(e.Graphics.MeasureString(BLOC.ELEMENT, FONTE(0), e.MarginBounds.Width).Height + 10)


            Case 1

                ' The title pattern repeated by most cases: a fixed heading measured at full
                ' width, plus 10, converted with CInt before any body line is added.
                HAUTEUR = CInt(e.Graphics.MeasureString("QUESTION TRANSVERSALE", FONTE(1), e.MarginBounds.Width).Height + 10)

                ' Body lines are measured 80 narrower than the margin width, so they wrap earlier
                ' than the title and take the extra height that wrapping costs.
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString("Champ d'investigation de la question transversale", FONTE(1), e.MarginBounds.Width - 80).Height

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height


            Case 2

                HAUTEUR = CInt(e.Graphics.MeasureString("PERCEVOIR ET CONSTRUIRE UNE CULTURE", FONTE(1), e.MarginBounds.Width).Height + 10)

                ' Items 0 and 1 form one optional sub-section, counted with its heading only when
                ' at least one of the two is non-empty. If both are empty, the sub-section adds
                ' nothing.
                If BLOC.ELEMENT(0) <> "" Or BLOC.ELEMENT(1) <> "" Then

                    HAUTEUR = HAUTEUR + e.Graphics.MeasureString("1.1 Ecouter, explorer et caractériser le sonore et le musical", FONTE(1), e.MarginBounds.Width - 80).Height
                    HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                    HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height

                End If

                If BLOC.ELEMENT(2) <> "" Or BLOC.ELEMENT(3) <> "" Then

                    HAUTEUR = HAUTEUR + e.Graphics.MeasureString("1.2 Ecouter et étudier les oeuvres pour construire une culture", FONTE(1), e.MarginBounds.Width - 80).Height
                    HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(2), FONTE(1), e.MarginBounds.Width - 80).Height
                    HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(3), FONTE(1), e.MarginBounds.Width - 80).Height

                End If

            Case 3

                HAUTEUR = CInt(e.Graphics.MeasureString("PRODUIRE DE LA MUSIQUE", FONTE(1), e.MarginBounds.Width).Height + 10)

                ' Unlike code 2, the sub-heading and both items are always counted here, even when
                ' the items are empty.
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString("2.1 Interpréter et créer la musique", FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height

            Case 4

                HAUTEUR = CInt(e.Graphics.MeasureString("DOMAINE DE LA VOIX ET DU GESTE", FONTE(1), e.MarginBounds.Width).Height + 10)

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                ' Items 1 and 3 are measured 120 narrower than the margin rather than 80, so they
                ' wrap sooner than items 0 and 2.
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 120).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(2), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(3), FONTE(1), e.MarginBounds.Width - 120).Height

            Case 5

                HAUTEUR = CInt(e.Graphics.MeasureString("DOMAINE DES STYLES", FONTE(1), e.MarginBounds.Width).Height + 10)

                ' Here ELEMENT is measured as a single value. The cases differ in whether they
                ' treat ELEMENT as one string or index into it, so its shape must match its
                ' PAGINATION code.
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT, FONTE(1), e.MarginBounds.Width - 80).Height

            Case 6

                Dim DOMAINE As String = ""

                HAUTEUR = CInt(e.Graphics.MeasureString("AUTRES DOMAINES", FONTE(1), e.MarginBounds.Width).Height + 10)

                ' When item 0 is not an array, this list adds no height at all. The same guard
                ' protects the second and third lists below.
                If IsArray(BLOC.ELEMENT(0)) Then

                    Dim LISTE1 As Array = BLOC.ELEMENT(0)

                    If LISTE1.Length > 0 AndAlso LISTE1(0) <> "" Then


                        ' The second character of the first skill alone picks the heading for the
                        ' whole list. A letter other than A to E leaves DOMAINE unchanged, and for
                        ' this first list that value is the empty string.
                        Select Case LISTE1(0).ToString.Substring(1, 1)

                            Case "A"
                                DOMAINE = Form1.domaines(1).ToString

                            Case "B"
                                DOMAINE = Form1.domaines(2).ToString
                            Case "C"
                                DOMAINE = Form1.domaines(3).ToString
                            Case "D"
                                DOMAINE = Form1.domaines(4).ToString
                            Case "E"
                                DOMAINE = Form1.domaines(5).ToString

                        End Select

                        HAUTEUR = HAUTEUR + e.Graphics.MeasureString(DOMAINE, FONTE(1), e.MarginBounds.Width - 80).Height

                        ' Each skill is counted as "- " followed by its text from index 4 onward,
                        ' plus 10 per line. A skill shorter than four characters makes Substring
                        ' throw.
                        For Each Skill As String In LISTE1

                            DOMAINE = "- " + Skill.Substring(4, Skill.Length - 4)
                            HAUTEUR = HAUTEUR + e.Graphics.MeasureString(DOMAINE, FONTE(1), e.MarginBounds.Width - 80).Height + 10

                        Next


                    End If
                End If

                '-===================================================================================================================--

                If IsArray(BLOC.ELEMENT(1)) Then

                    Dim LISTE2 As Array = BLOC.ELEMENT(1)

                    If LISTE2.Length > 0 AndAlso LISTE2(0) <> "" Then


                        ' Same heading lookup as the first list. DOMAINE is shared, so an
                        ' unmatched letter here leaves the last "- ..." line of the first list as
                        ' the heading text that gets measured.
                        Select Case LISTE2(0).ToString.Substring(1, 1)

                            Case "A"
                                DOMAINE = Form1.domaines(1).ToString

                            Case "B"
                                DOMAINE = Form1.domaines(2).ToString
                            Case "C"
                                DOMAINE = Form1.domaines(3).ToString
                            Case "D"
                                DOMAINE = Form1.domaines(4).ToString
                            Case "E"
                                DOMAINE = Form1.domaines(5).ToString

                        End Select

                        HAUTEUR = HAUTEUR + e.Graphics.MeasureString(DOMAINE, FONTE(1), e.MarginBounds.Width - 80).Height

                        For Each Skill As String In LISTE2

                            DOMAINE = "- " + Skill.Substring(4, Skill.Length - 4)
                            HAUTEUR = HAUTEUR + e.Graphics.MeasureString(DOMAINE, FONTE(1), e.MarginBounds.Width - 80).Height + 10

                        Next


                    End If
                End If

                '-===================================================================================================================--


                If IsArray(BLOC.ELEMENT(2)) Then

                    Dim LISTE3 As Array = BLOC.ELEMENT(2)

                    If LISTE3.Length > 0 AndAlso LISTE3(0) <> "" Then

                        ' The vocabulary list gets a fixed heading instead of a domain looked up
                        ' from a letter.
                        DOMAINE = "Vocabulaire de référence"

                        HAUTEUR = HAUTEUR + e.Graphics.MeasureString(DOMAINE, FONTE(1), e.MarginBounds.Width - 80).Height

                        DOMAINE = ""

                        For Each Skill As String In LISTE3

                            ' All skills are joined into one comma-separated line instead of one
                            ' line each, so the whole list wraps as a paragraph. For example,
                            ' "ABCDson" and "ABCDrythme" become "son, rythme, ".
                            DOMAINE = DOMAINE + Skill.Substring(4, Skill.Length - 4) + ", "

                        Next

                        ' Removes the final ", " (in the example, "son, rythme"). Because the
                        ' first item was checked non-empty, at least one ", " is present to strip.
                        DOMAINE = DOMAINE.Substring(0, DOMAINE.Length - 2)
                        HAUTEUR = HAUTEUR + e.Graphics.MeasureString(DOMAINE, FONTE(1), e.MarginBounds.Width - 80).Height + 10

                    End If
                End If

            Case 7

                HAUTEUR = CInt(e.Graphics.MeasureString("OEUVRE DE REFERENCE", FONTE(1), e.MarginBounds.Width).Height + 10)

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT, FONTE(1), e.MarginBounds.Width - 80).Height

            Case 8

                HAUTEUR = CInt(e.Graphics.MeasureString("PROJET MUSICAL", FONTE(1), e.MarginBounds.Width).Height + 10)

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height

            Case 9

                HAUTEUR = CInt(e.Graphics.MeasureString("CADRES GEOGRAPHIQUES, CULTURELS ET HISTORIQUES", FONTE(1), e.MarginBounds.Width).Height + 10)

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT, FONTE(1), e.MarginBounds.Width - 80).Height

            Case 10 'niveau
                ' The level and signature blocks (codes 10 and 11) reserve fixed heights of 130
                ' and 120 without measuring any text.
                HAUTEUR = 130

            Case 11 'signature
                HAUTEUR = 120

            Case 12 'rubrique

                Dim [ENUM] As String = ""

                Dim HAUTEUR1 As Integer = 204
                Dim HAUTEUR2 As Integer

                ' This case reads its data from TAB_TRANSFERT(COUNT) rather than from BLOC. COUNT
                ' must therefore point at the entry that matches the block being measured when
                ' this is called.
                Dim Objet = TAB_TRANSFERT(COUNT).ELEMENT

                Dim PARAGRAPHE() As String


                [ENUM] = ""


                ' Objet(1) holds indexes separated by "¤". Without a separator, the whole string
                ' becomes the single index, so "3" still gives one paragraph.
                If Objet(1).ToString.Contains("¤") Then
                    PARAGRAPHE = Objet(1).ToString.Split("¤")
                Else
                    ReDim PARAGRAPHE(0)
                    PARAGRAPHE(0) = Objet(1).ToString
                End If


                ' Objet(0) chooses the list: when True, indexes are looked up in Form1.continent
                ' (0 to 4), otherwise in Form1.aire_d_influence (0 to 23).
                If Objet(0) = True Then

                    If PARAGRAPHE.Length > 0 Then

                        For Each Element As String In PARAGRAPHE

                            ' Matching is exact string comparison, so a piece such as " 2", or an
                            ' index beyond the list's range, matches no Case and adds no line.
                            Select Case Element
                                Case "0"
                                    [ENUM] = [ENUM] + Form1.continent(0).ToString + vbCrLf
                                Case "1"
                                    [ENUM] = [ENUM] + Form1.continent(1).ToString + vbCrLf
                                Case "2"
                                    [ENUM] = [ENUM] + Form1.continent(2).ToString + vbCrLf
                                Case "3"
                                    [ENUM] = [ENUM] + Form1.continent(3).ToString + vbCrLf
                                Case "4"
                                    [ENUM] = [ENUM] + Form1.continent(4).ToString + vbCrLf
                            End Select

                        Next

                    End If

                Else

                    If PARAGRAPHE.Length > 0 Then

                        For Each Element As String In PARAGRAPHE

                            Select Case Element
                                Case "0"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(0).ToString + vbCrLf
                                Case "1"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(1).ToString + vbCrLf
                                Case "2"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(2).ToString + vbCrLf
                                Case "3"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(3).ToString + vbCrLf
                                Case "4"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(4).ToString + vbCrLf
                                Case "5"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(5).ToString + vbCrLf
                                Case "6"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(6).ToString + vbCrLf
                                Case "7"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(7).ToString + vbCrLf
                                Case "8"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(8).ToString + vbCrLf
                                Case "9"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(9).ToString + vbCrLf
                                Case "10"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(10).ToString + vbCrLf
                                Case "11"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(11).ToString + vbCrLf
                                Case "12"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(12).ToString + vbCrLf
                                Case "13"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(13).ToString + vbCrLf
                                Case "14"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(14).ToString + vbCrLf
                                Case "15"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(15).ToString + vbCrLf
                                Case "16"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(16).ToString + vbCrLf
                                Case "17"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(17).ToString + vbCrLf
                                Case "18"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(18).ToString + vbCrLf
                                Case "19"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(19).ToString + vbCrLf
                                Case "20"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(20).ToString + vbCrLf
                                Case "21"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(21).ToString + vbCrLf
                                Case "22"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(22).ToString + vbCrLf
                                Case "23"
                                    [ENUM] = [ENUM] + Form1.aire_d_influence(23).ToString + vbCrLf

                            End Select

                        Next

                    End If

                End If
                ' The joined names are measured in FONTE(2) within the margin width minus 377.49.
                ' Storing the Single result in HAUTEUR2 rounds it to an Integer.
                HAUTEUR2 = e.Graphics.MeasureString([ENUM], FONTE(2), e.MarginBounds.Width - 287.49 - 90).Height

                ' The result is never below 204: a measured list of 150 gives 204, while 260 gives
                ' 260.
                If HAUTEUR1 > HAUTEUR2 Then
                    HAUTEUR = HAUTEUR1
                Else
                    HAUTEUR = HAUTEUR2
                End If



            Case 13

                HAUTEUR = CInt(e.Graphics.MeasureString("DOMAINES ASSOCIES", FONTE(1), e.MarginBounds.Width).Height + 10)

                If IsArray(BLOC.ELEMENT) Then


                    Dim DOMAINES_ASSOCIES As Array = BLOC.ELEMENT

                    ' "***" is a sentinel that no domain heading is expected to equal, so the
                    ' first skill always adds its heading.
                    Dim DOMAINE_GROUPE As String = "***"
                    Dim DOMAINE As String = ""

                    If DOMAINES_ASSOCIES.Length > 0 AndAlso DOMAINES_ASSOCIES(0) <> "" Then

                        For Each Skill As String In DOMAINES_ASSOCIES

                            Select Case Skill.Substring(1, 1)

                                Case "A"
                                    DOMAINE = Form1.domaines(1).ToString
                                Case "B"
                                    DOMAINE = Form1.domaines(2).ToString
                                Case "C"
                                    DOMAINE = Form1.domaines(3).ToString
                                Case "D"
                                    DOMAINE = Form1.domaines(4).ToString
                                Case "E"
                                    DOMAINE = Form1.domaines(5).ToString

                            End Select

                            ' A heading is counted only when the domain differs from the previous
                            ' skill's. Letters A, A, B give two headings and three item lines. An
                            ' unmatched letter keeps the previous DOMAINE, so it adds no heading.
                            If DOMAINE <> DOMAINE_GROUPE Then
                                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(DOMAINE, FONTE(1), e.MarginBounds.Width - 80).Height
                                DOMAINE_GROUPE = DOMAINE
                            End If

                            HAUTEUR = HAUTEUR + e.Graphics.MeasureString("- " + Skill.Substring(4, Skill.Length - 4), FONTE(1), e.MarginBounds.Width - 80).Height + 10


                        Next
                    End If

                End If


            Case 14

                HAUTEUR = CInt(e.Graphics.MeasureString("OEUVRE COMPLEMENTAIRE", FONTE(1), e.MarginBounds.Width).Height + 10)

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT, FONTE(1), e.MarginBounds.Width - 80).Height

            Case 15 'ACTIVITE

                HAUTEUR = CInt(e.Graphics.MeasureString("HISTOIRE DES ARTS", FONTE(1), e.MarginBounds.Width).Height + 10)

                ' Each " : " in item 0 is replaced by a line break, so the parts are measured as
                ' separate lines rather than as one wrapped line.
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0).ToString.Replace(" : ", vbCrLf), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height

            Case 16 'SOCLE

                HAUTEUR = CInt(e.Graphics.MeasureString("SOCLE COMMUN DE COMPETENCES", FONTE(1), e.MarginBounds.Width).Height + 10)

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height

            Case 17

                HAUTEUR = CInt(e.Graphics.MeasureString("B. 2 I.", FONTE(1), e.MarginBounds.Width).Height + 10)

                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height


            Case 18 'PW1 local

                ' Codes 18 to 20 have no title line and no +10 spacing. Their height is only the
                ' sum of the measured items.
                HAUTEUR = e.Graphics.MeasureString(BLOC.ELEMENT, FONTE(1), e.MarginBounds.Width - 80).Height

            Case 19 'PW2 local 

                HAUTEUR = e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height

            Case 20 'veille

                HAUTEUR = e.Graphics.MeasureString(BLOC.ELEMENT(0), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(1), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(2), FONTE(1), e.MarginBounds.Width - 80).Height
                HAUTEUR = HAUTEUR + e.Graphics.MeasureString(BLOC.ELEMENT(3), FONTE(1), e.MarginBounds.Width - 80).Height

            Case 25 'MATIERES BIBLIOGRAPHIQUES

                ' Measured at full margin width with 20 of spacing, not the usual 80-narrower body
                ' width and 10.
                HAUTEUR = CInt(e.Graphics.MeasureString(BLOC.ELEMENT, FONTE(1), e.MarginBounds.Width).Height + 20)


            Case 24 'MATIERES BIBLIOGRAPHIQUES

                ' Only the first "|"-separated field is measured, in FONTE(2) and 155 narrower
                ' than the margin. Any later fields add no height.
                Dim MATIERES As Array = BLOC.ELEMENT.ToString().Split("|")


                HAUTEUR = CInt(e.Graphics.MeasureString(MATIERES(0).ToString, FONTE(2), e.MarginBounds.Width - 155).Height + 10)

            Case 26

                ' Code 26 reserves a fixed 400 without measuring anything.
                HAUTEUR = 400

        End Select

        ' The caller receives the height boxed as Object, because the function declares no return
        ' type.
        Return HAUTEUR

    End Function

End Structure
