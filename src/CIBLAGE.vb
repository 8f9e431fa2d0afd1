Imports System.Windows.Forms.ListBox
Imports System.Windows.Forms.Label
Imports System.Windows.Forms.CheckBox
Imports System.Windows.Forms.Panel

''' <summary>
''' Stateless lookup tables that turn sequence numbers, domain codes and item codes into controls
''' and arrays on the default Form1 instance. The structure has no fields, so any copy behaves the
''' same. Every function is declared without an As clause, so it returns Object and callers rely on
''' late binding to use the result.
''' </summary>
Public Structure CIBLAGE

    ''' <summary>
    ''' Returns the item array on Form1 that backs the given LISTING value. A value not listed below
    ''' returns Nothing.
    ''' </summary>
    Public Function LISTES(ByVal LST As LISTING)

        ' _VALEUR starts as Nothing and is overwritten only by a matching Case. An unknown LISTING
        ' value therefore causes no error here. The problem surfaces later, in the caller, when it
        ' indexes or runs For Each over the Nothing it got back, and For Each over Nothing throws
        ' NullReferenceException.
        Dim _VALEUR() As String = Nothing

        ' Select Case compares the enum's underlying number, so an integer cast to LISTING that
        ' equals no member listed here takes no branch. Each member appears in one Case only,
        ' which means the order of the clauses never changes the result. Each member selects the
        ' Form1 array whose name matches its own, apart from letter case, which VB identifiers
        ' ignore.
        Select Case LST

            Case LISTING.AIRE_D_INFLUENCE
                _VALEUR = Form1.aire_d_influence
            Case LISTING.B2I
                _VALEUR = Form1.b2i
            Case LISTING.CONTINENT
                _VALEUR = Form1.continent
            Case LISTING.CULTURE
                _VALEUR = Form1.culture
            ' The domain sub-lists run from 1_A to 5_C with one gap: domain 2 has only A and B.
            ' This matches the missing "?B3" codes in ID_to_DOMAINE and the two-item B group in
            ' ID_to_PNL_DOM_TABLEAU. A new sub-list has to be added in all three places to be
            ' reachable by code.
            Case LISTING.DOMAINE_1_A
                _VALEUR = Form1.domaine_1_A
            Case LISTING.DOMAINE_1_B
                _VALEUR = Form1.domaine_1_B
            Case LISTING.DOMAINE_1_C
                _VALEUR = Form1.domaine_1_C
            Case LISTING.DOMAINE_2_A
                _VALEUR = Form1.domaine_2_A
            Case LISTING.DOMAINE_2_B
                _VALEUR = Form1.domaine_2_B
            Case LISTING.DOMAINE_3_A
                _VALEUR = Form1.domaine_3_A
            Case LISTING.DOMAINE_3_B
                _VALEUR = Form1.domaine_3_B
            Case LISTING.DOMAINE_3_C
                _VALEUR = Form1.domaine_3_C
            Case LISTING.DOMAINE_4_A
                _VALEUR = Form1.domaine_4_A
            Case LISTING.DOMAINE_4_B
                _VALEUR = Form1.domaine_4_B
            Case LISTING.DOMAINE_4_C
                _VALEUR = Form1.domaine_4_C
            Case LISTING.DOMAINE_5_A
                _VALEUR = Form1.domaine_5_A
            Case LISTING.DOMAINE_5_B
                _VALEUR = Form1.domaine_5_B
            Case LISTING.DOMAINE_5_C
                _VALEUR = Form1.domaine_5_C
            ' These five vocable arrays are the same Form1 members that ID_to_DOMAINE returns for
            ' the level-1 and level-2 V codes. If one function is remapped and the other is not,
            ' the two routes to the same list stop agreeing.
            Case LISTING.DOMAINE_1_VOCABLE
                _VALEUR = Form1.domaine_1_vocable
            Case LISTING.DOMAINE_2_VOCABLE
                _VALEUR = Form1.domaine_2_vocable
            Case LISTING.DOMAINE_3_VOCABLE
                _VALEUR = Form1.domaine_3_vocable
            Case LISTING.DOMAINE_4_VOCABLE
                _VALEUR = Form1.domaine_4_vocable
            Case LISTING.DOMAINE_5_VOCABLE
                _VALEUR = Form1.domaine_5_vocable
            ' ID_to_DOMAINE never reaches DOMAINES or any of the entries after it, so within this
            ' structure this function is the only route to those arrays.
            Case LISTING.DOMAINES
                _VALEUR = Form1.domaines
            Case LISTING.HDA
                _VALEUR = Form1.hda
            Case LISTING.PERCEVOIR
                _VALEUR = Form1.percevoir
            Case LISTING.PERIODE_ESTHETIQUE
                _VALEUR = Form1.periode_esthetique
            Case LISTING.PRODUIRE
                _VALEUR = Form1.produire
            Case LISTING.PROJET_MUSICAL
                _VALEUR = Form1.projet_musical
            Case LISTING.QUESTION_TRANSVERSALE
                _VALEUR = Form1.question_transversale
            Case LISTING.SOCLE
                _VALEUR = Form1.socle
            Case LISTING.STYLES_COMPETENCE
                _VALEUR = Form1.styles_competence
            Case LISTING.STYLES_VOCABLE
                _VALEUR = Form1.styles_vocable
            Case LISTING.VOIX_CAPACITE
                _VALEUR = Form1.voix_capacite
            Case LISTING.VOIX_COMPETENCE
                _VALEUR = Form1.voix_competence

        End Select

        ' The array comes back as Object because the function has no As clause. With Option Strict
        ' Off, a caller can assign it straight to a String() variable, as ID_to_ITEM does with the
        ' result of ID_to_DOMAINE.
        Return _VALEUR

    End Function

    ''' <summary>
    ''' Sequence ID 0 to 23 maps to label PNL_01_LB with a two-digit number equal to the ID. Any
    ''' other ID returns Nothing.
    ''' </summary>
    Public Function ID_to_FEUILLET_LB(ByVal ID As Integer)

        ' Because _objet starts as Nothing, a negative ID or one of 24 and above falls through
        ' every Case and returns Nothing. Setting a property on that result through late binding
        ' then throws NullReferenceException in the caller.
        Dim _objet As Label = Nothing

        ' ID_to_FEUILLET_LB, ID_to_FEUILLET_BD, ID_to_FEUILLET and ID_to_NAME_SEQUENCE all accept
        ' the same 0 to 23 range. For example, ID 9 gives PNL_01_LB09, BD09 and F09, and the
        ' caption "NIVEAU 5e" over "Séquence n°4", because 9 falls in 6 To 11 and 9 Mod 6 is 3.
        Select Case ID
            Case 0
                _objet = Form1.PNL_01_LB00
            Case 1
                _objet = Form1.PNL_01_LB01
            Case 2
                _objet = Form1.PNL_01_LB02
            Case 3
                _objet = Form1.PNL_01_LB03
            Case 4
                _objet = Form1.PNL_01_LB04
            Case 5
                _objet = Form1.PNL_01_LB05
            Case 6
                _objet = Form1.PNL_01_LB06
            Case 7
                _objet = Form1.PNL_01_LB07
            Case 8
                _objet = Form1.PNL_01_LB08
            Case 9
                _objet = Form1.PNL_01_LB09
            ' From ID 10 on, the two digits in the control name are the ID itself. Below 10 a
            ' leading zero is padded in, as in PNL_01_LB05 for ID 5, so the names cannot be built
            ' with a plain ToString of the ID.
            Case 10
                _objet = Form1.PNL_01_LB10
            Case 11
                _objet = Form1.PNL_01_LB11
            Case 12
                _objet = Form1.PNL_01_LB12
            Case 13
                _objet = Form1.PNL_01_LB13
            Case 14
                _objet = Form1.PNL_01_LB14
            Case 15
                _objet = Form1.PNL_01_LB15
            Case 16
                _objet = Form1.PNL_01_LB16
            Case 17
                _objet = Form1.PNL_01_LB17
            Case 18
                _objet = Form1.PNL_01_LB18
            Case 19
                _objet = Form1.PNL_01_LB19
            Case 20
                _objet = Form1.PNL_01_LB20
            Case 21
                _objet = Form1.PNL_01_LB21
            Case 22
                _objet = Form1.PNL_01_LB22
            Case 23
                ' ID 23 is the last case, which is also the top of the 18 To 23 range that
                ' ID_to_NAME_SEQUENCE labels as the 3e level.
                _objet = Form1.PNL_01_LB23
        End Select
        ' The Label is returned typed as Object, so callers reach its Text and other members
        ' through late binding, or else cast it to Label.
        Return _objet

    End Function

    ''' <summary>
    ''' Sequence ID 0 to 23 maps to panel BD with the same two-digit number. Any other ID returns
    ''' Nothing.
    ''' </summary>
    Public Function ID_to_FEUILLET_BD(ByVal ID As Integer)

        ' The result is held in a Panel variable, and the Case pattern is the same as in
        ' ID_to_FEUILLET_LB. An ID outside 0 to 23 leaves it Nothing.
        Dim _objet As Panel = Nothing

        ' For example, ID 16 matches Case 16 and returns BD16. ID 24 or -1 matches no Case, and
        ' the initial Nothing is returned.
        Select Case ID
            Case 0
                _objet = Form1.BD00
            Case 1
                _objet = Form1.BD01
            Case 2
                _objet = Form1.BD02
            Case 3
                _objet = Form1.BD03
            Case 4
                _objet = Form1.BD04
            Case 5
                _objet = Form1.BD05
            Case 6
                _objet = Form1.BD06
            Case 7
                _objet = Form1.BD07
            Case 8
                _objet = Form1.BD08
            Case 9
                _objet = Form1.BD09
            Case 10
                _objet = Form1.BD10
            Case 11
                _objet = Form1.BD11
            Case 12
                _objet = Form1.BD12
            Case 13
                _objet = Form1.BD13
            Case 14
                _objet = Form1.BD14
            Case 15
                _objet = Form1.BD15
            Case 16
                _objet = Form1.BD16
            Case 17
                _objet = Form1.BD17
            Case 18
                _objet = Form1.BD18
            Case 19
                _objet = Form1.BD19
            Case 20
                _objet = Form1.BD20
            Case 21
                _objet = Form1.BD21
            Case 22
                _objet = Form1.BD22
            Case 23
                _objet = Form1.BD23
        End Select
        ' The value is returned as Object holding either a Panel or Nothing, and the caller must
        ' test for Nothing before using panel members.
        Return _objet

    End Function

    ''' <summary>
    ''' Sequence ID 0 to 23 maps to panel F with the same two-digit number. Any other ID returns
    ''' Nothing.
    ''' </summary>
    Public Function ID_to_FEUILLET(ByVal ID As Integer)

        ' Like the BD lookup, _objet is a Panel that stays Nothing for any ID with no Case.
        Dim _objet As Panel = Nothing

        ' F panels and BD panels share the same two-digit numbering. For one ID, ID_to_FEUILLET
        ' and ID_to_FEUILLET_BD return panels whose names differ only in prefix, for example F03
        ' and BD03 for ID 3.
        Select Case ID
            Case 0
                _objet = Form1.F00
            Case 1
                _objet = Form1.F01
            Case 2
                _objet = Form1.F02
            Case 3
                _objet = Form1.F03
            Case 4
                _objet = Form1.F04
            Case 5
                _objet = Form1.F05
            Case 6
                _objet = Form1.F06
            Case 7
                _objet = Form1.F07
            Case 8
                _objet = Form1.F08
            Case 9
                _objet = Form1.F09
            Case 10
                _objet = Form1.F10
            Case 11
                _objet = Form1.F11
            Case 12
                _objet = Form1.F12
            Case 13
                _objet = Form1.F13
            Case 14
                _objet = Form1.F14
            Case 15
                _objet = Form1.F15
            Case 16
                _objet = Form1.F16
            Case 17
                _objet = Form1.F17
            Case 18
                _objet = Form1.F18
            Case 19
                _objet = Form1.F19
            Case 20
                _objet = Form1.F20
            Case 21
                _objet = Form1.F21
            Case 22
                _objet = Form1.F22
            Case 23
                _objet = Form1.F23
        End Select
        ' The value is returned as Object holding a Panel, or Nothing for an ID outside 0 to 23.
        Return _objet

    End Function

    ''' <summary>
    ''' Builds the two-line caption for sequence ID 0 to 23. The level is ID \ 6, giving 6e, 5e, 4e
    ''' and 3e in that order. The sequence number is ID Mod 6 + 1. For example, ID 14 gives "NIVEAU
    ''' 4e" and "Séquence n°3". Outside 0 to 23, both prefixes are returned without a suffix.
    ''' </summary>
    Public Function ID_to_NAME_SEQUENCE(ByVal ID As Integer)

        ' _TXT(1) declares an upper bound of 1, so _TXT has two elements: index 0 for the level
        ' line and index 1 for the sequence line.
        Dim _valeur As String = "", _TXT(1) As String

        ' Both prefixes are written before either Select Case runs, so every ID, valid or not,
        ' yields at least "NIVEAU " and "Séquence n°". The two Select blocks below only append to
        ' these prefixes.
        _TXT(0) = "NIVEAU "
        _TXT(1) = "Séquence n°"

        ' Ranges such as Case 0 To 5 are inclusive, so each boundary value 5, 6, 11, 12, 17 and 18
        ' lands in exactly one block. Trace for ID 21: it falls in 18 To 23, so the first line
        ' becomes "NIVEAU 3e".
        Select Case ID
            Case 0 To 5
                _TXT(0) += "6e"
            Case 6 To 11
                _TXT(0) += "5e"
            Case 12 To 17
                _TXT(0) += "4e"
            Case 18 To 23
                _TXT(0) += "3e"
        End Select

        ' Each Case lists the IDs that share one remainder modulo 6. For ID 21 the remainder is 3,
        ' so the Case 3, 9, 15, 21 branch appends "4", giving "Séquence n°4". An ID such as 24
        ' appears in no list, and nothing is appended.
        Select Case ID

            Case 0, 6, 12, 18
                _TXT(1) += "1"
            Case 1, 7, 13, 19
                _TXT(1) += "2"
            Case 2, 8, 14, 20
                _TXT(1) += "3"
            Case 3, 9, 15, 21
                _TXT(1) += "4"
            Case 4, 10, 16, 22
                _TXT(1) += "5"
            Case 5, 11, 17, 23
                _TXT(1) += "6"
        End Select

        ' vbNewLine puts the level and the sequence number on separate lines of the label.
        _valeur = _TXT(0) & vbNewLine & _TXT(1)

        ' An out-of-range ID returns "NIVEAU " with its trailing space, the line break, then
        ' "Séquence n°" with no number. It never returns Nothing or an empty string, so callers
        ' cannot test for those to detect a bad ID.
        Return _valeur


    End Function

    ''' <summary>
    ''' Returns an array of domain list boxes. With NOM empty, it returns the 19 boxes of one level
    ''' (ID 0, 1 or 2). With NOM set, it returns a one-element array holding the box for that code.
    ''' An ID outside 0 to 2 still gives 19 slots, all Nothing. Passing Nothing for NOM also counts
    ''' as empty, because VB compares Nothing equal to "".
    ''' </summary>
    Public Function ID_to_PNL_DOM_TABLEAU(ByVal ID As Integer, Optional ByVal NOM As String = "")

        ' _VALEUR is Object() so that list boxes and Nothing can sit side by side in its slots.
        ' Under Option Strict, a caller must cast each element to ListBox before using list-box
        ' members.
        Dim _VALEUR() As Object = Nothing

        ' ID matters only in this branch; the NOM branch never reads it. So
        ' ID_to_PNL_DOM_TABLEAU(2, "1C2") still returns the level-1 box PNL_DOM_1C2 in a
        ' one-element array.
        If NOM = "" Then

            ' Fixed slot layout shared by every level: A1 A2 A3 AV at 0 to 3, B1 B2 BV at 4 to 6,
            ' C1 C2 C3 CV at 7 to 10, D1 D2 D3 DV at 11 to 14, E1 E2 E3 EV at 15 to 18. Group B
            ' has only two items before its V slot, so every later index is shifted by one
            ' compared with a plain four-per-group grid.
            ReDim _VALEUR(18)

            ' ID is zero-based while the box names are one-based. ID 0 reads the PNL_DOM_1 boxes,
            ' ID 1 the PNL_DOM_2 boxes and ID 2 the PNL_DOM_3 boxes.
            Select Case ID
                Case 0
                    ' The slot numbers are written with two digits only for alignment: 00 and 0
                    ' are the same integer index.
                    _VALEUR(00) = Form1.PNL_DOM_1A1
                    _VALEUR(01) = Form1.PNL_DOM_1A2
                    _VALEUR(02) = Form1.PNL_DOM_1A3
                    _VALEUR(03) = Form1.PNL_DOM_1AV
                    _VALEUR(04) = Form1.PNL_DOM_1B1
                    _VALEUR(05) = Form1.PNL_DOM_1B2
                    ' Slot 6 holds the B group's V box, right after B2 in slot 5. No level has a
                    ' B3 box, so a B3 slot never exists.
                    _VALEUR(06) = Form1.PNL_DOM_1BV
                    _VALEUR(07) = Form1.PNL_DOM_1C1
                    _VALEUR(08) = Form1.PNL_DOM_1C2
                    _VALEUR(09) = Form1.PNL_DOM_1C3
                    _VALEUR(10) = Form1.PNL_DOM_1CV
                    _VALEUR(11) = Form1.PNL_DOM_1D1
                    _VALEUR(12) = Form1.PNL_DOM_1D2
                    _VALEUR(13) = Form1.PNL_DOM_1D3
                    _VALEUR(14) = Form1.PNL_DOM_1DV
                    _VALEUR(15) = Form1.PNL_DOM_1E1
                    _VALEUR(16) = Form1.PNL_DOM_1E2
                    _VALEUR(17) = Form1.PNL_DOM_1E3
                    _VALEUR(18) = Form1.PNL_DOM_1EV

                ' The level-2 block fills the same 19 slots in the same order as level 1. An index
                ' such as 8, the C2 box, therefore names the same group position for both levels.
                Case 1
                    _VALEUR(00) = Form1.PNL_DOM_2A1
                    _VALEUR(01) = Form1.PNL_DOM_2A2
                    _VALEUR(02) = Form1.PNL_DOM_2A3
                    _VALEUR(03) = Form1.PNL_DOM_2AV
                    _VALEUR(04) = Form1.PNL_DOM_2B1
                    _VALEUR(05) = Form1.PNL_DOM_2B2
                    _VALEUR(06) = Form1.PNL_DOM_2BV
                    _VALEUR(07) = Form1.PNL_DOM_2C1
                    _VALEUR(08) = Form1.PNL_DOM_2C2
                    _VALEUR(09) = Form1.PNL_DOM_2C3
                    _VALEUR(10) = Form1.PNL_DOM_2CV
                    _VALEUR(11) = Form1.PNL_DOM_2D1
                    _VALEUR(12) = Form1.PNL_DOM_2D2
                    _VALEUR(13) = Form1.PNL_DOM_2D3
                    _VALEUR(14) = Form1.PNL_DOM_2DV
                    _VALEUR(15) = Form1.PNL_DOM_2E1
                    _VALEUR(16) = Form1.PNL_DOM_2E2
                    _VALEUR(17) = Form1.PNL_DOM_2E3
                    _VALEUR(18) = Form1.PNL_DOM_2EV

                ' Trace for ID 2: slot 0 gets PNL_DOM_3A1, slot 4 gets PNL_DOM_3B1 and slot 15
                ' gets PNL_DOM_3E1. Five of the nineteen slots stay Nothing, which leaves fourteen
                ' boxes in the array.
                Case 2
                    _VALEUR(00) = Form1.PNL_DOM_3A1
                    _VALEUR(01) = Form1.PNL_DOM_3A2
                    _VALEUR(02) = Form1.PNL_DOM_3A3
                    ' The third level has no V boxes, so slots 3, 6, 10, 14 and 18 are Nothing
                    ' here. The slot positions stay the same as for levels 1 and 2, and callers
                    ' looping over the array must skip the Nothing entries.
                    _VALEUR(03) = Nothing
                    _VALEUR(04) = Form1.PNL_DOM_3B1
                    _VALEUR(05) = Form1.PNL_DOM_3B2
                    _VALEUR(06) = Nothing
                    _VALEUR(07) = Form1.PNL_DOM_3C1
                    _VALEUR(08) = Form1.PNL_DOM_3C2
                    _VALEUR(09) = Form1.PNL_DOM_3C3
                    _VALEUR(10) = Nothing
                    _VALEUR(11) = Form1.PNL_DOM_3D1
                    _VALEUR(12) = Form1.PNL_DOM_3D2
                    _VALEUR(13) = Form1.PNL_DOM_3D3
                    _VALEUR(14) = Nothing
                    _VALEUR(15) = Form1.PNL_DOM_3E1
                    _VALEUR(16) = Form1.PNL_DOM_3E2
                    _VALEUR(17) = Form1.PNL_DOM_3E3
                    _VALEUR(18) = Nothing

            End Select
        Else
            ' ReDim to an upper bound of 0 makes a one-element array. Even a successful match
            ' returns an array rather than the list box itself, so the caller reads element 0.
            ReDim _VALEUR(0)
            ' Only the codes listed below resolve. The third level has no "3AV" to "3EV" boxes, so
            ' those codes, like any unknown code, leave element 0 as Nothing.
            Select Case NOM

                ' Select Case on strings follows the project's Option Compare setting. Under the
                ' default binary comparison, a code such as "1a1", or "1A1" with surrounding
                ' spaces, matches no Case, and element 0 stays Nothing.
                Case "1A1"
                    _VALEUR(0) = Form1.PNL_DOM_1A1
                Case "1A2"
                    _VALEUR(0) = Form1.PNL_DOM_1A2
                Case "1A3"
                    _VALEUR(0) = Form1.PNL_DOM_1A3
                Case "1AV"
                    _VALEUR(0) = Form1.PNL_DOM_1AV

                ' The B group stops at B2 and BV, so a code such as "1B3" falls through like any
                ' unknown code.
                Case "1B1"
                    _VALEUR(0) = Form1.PNL_DOM_1B1
                Case "1B2"
                    _VALEUR(0) = Form1.PNL_DOM_1B2
                Case "1BV"
                    _VALEUR(0) = Form1.PNL_DOM_1BV

                Case "1C1"
                    _VALEUR(0) = Form1.PNL_DOM_1C1
                Case "1C2"
                    _VALEUR(0) = Form1.PNL_DOM_1C2
                Case "1C3"
                    _VALEUR(0) = Form1.PNL_DOM_1C3
                Case "1CV"
                    _VALEUR(0) = Form1.PNL_DOM_1CV

                Case "1D1"
                    _VALEUR(0) = Form1.PNL_DOM_1D1
                Case "1D2"
                    _VALEUR(0) = Form1.PNL_DOM_1D2
                Case "1D3"
                    _VALEUR(0) = Form1.PNL_DOM_1D3
                Case "1DV"
                    _VALEUR(0) = Form1.PNL_DOM_1DV

                Case "1E1"
                    _VALEUR(0) = Form1.PNL_DOM_1E1
                Case "1E2"
                    _VALEUR(0) = Form1.PNL_DOM_1E2
                Case "1E3"
                    _VALEUR(0) = Form1.PNL_DOM_1E3
                Case "1EV"
                    _VALEUR(0) = Form1.PNL_DOM_1EV

                ' The level-2 codes mirror level 1 one for one: nineteen codes in the same group
                ' order as the level-1 block above.
                Case "2A1"
                    _VALEUR(0) = Form1.PNL_DOM_2A1
                Case "2A2"
                    _VALEUR(0) = Form1.PNL_DOM_2A2
                Case "2A3"
                    _VALEUR(0) = Form1.PNL_DOM_2A3
                Case "2AV"
                    _VALEUR(0) = Form1.PNL_DOM_2AV
                Case "2B1"
                    _VALEUR(0) = Form1.PNL_DOM_2B1
                Case "2B2"
                    _VALEUR(0) = Form1.PNL_DOM_2B2
                Case "2BV"
                    _VALEUR(0) = Form1.PNL_DOM_2BV
                Case "2C1"
                    _VALEUR(0) = Form1.PNL_DOM_2C1
                Case "2C2"
                    _VALEUR(0) = Form1.PNL_DOM_2C2
                Case "2C3"
                    _VALEUR(0) = Form1.PNL_DOM_2C3
                Case "2CV"
                    _VALEUR(0) = Form1.PNL_DOM_2CV
                Case "2D1"
                    _VALEUR(0) = Form1.PNL_DOM_2D1
                Case "2D2"
                    _VALEUR(0) = Form1.PNL_DOM_2D2
                Case "2D3"
                    _VALEUR(0) = Form1.PNL_DOM_2D3
                Case "2DV"
                    _VALEUR(0) = Form1.PNL_DOM_2DV
                Case "2E1"
                    _VALEUR(0) = Form1.PNL_DOM_2E1
                Case "2E2"
                    _VALEUR(0) = Form1.PNL_DOM_2E2
                Case "2E3"
                    _VALEUR(0) = Form1.PNL_DOM_2E3
                Case "2EV"
                    _VALEUR(0) = Form1.PNL_DOM_2EV
                ' The level-3 codes go straight from 3A3 to 3B1 with no V code between, fourteen
                ' codes in all.
                Case "3A1"
                    _VALEUR(0) = Form1.PNL_DOM_3A1
                Case "3A2"
                    _VALEUR(0) = Form1.PNL_DOM_3A2
                Case "3A3"
                    _VALEUR(0) = Form1.PNL_DOM_3A3
                Case "3B1"
                    _VALEUR(0) = Form1.PNL_DOM_3B1
                Case "3B2"
                    _VALEUR(0) = Form1.PNL_DOM_3B2
                Case "3C1"
                    _VALEUR(0) = Form1.PNL_DOM_3C1
                Case "3C2"
                    _VALEUR(0) = Form1.PNL_DOM_3C2
                Case "3C3"
                    _VALEUR(0) = Form1.PNL_DOM_3C3
                Case "3D1"
                    _VALEUR(0) = Form1.PNL_DOM_3D1
                Case "3D2"
                    _VALEUR(0) = Form1.PNL_DOM_3D2
                Case "3D3"
                    _VALEUR(0) = Form1.PNL_DOM_3D3
                Case "3E1"
                    _VALEUR(0) = Form1.PNL_DOM_3E1
                Case "3E2"
                    _VALEUR(0) = Form1.PNL_DOM_3E2
                Case "3E3"
                    _VALEUR(0) = Form1.PNL_DOM_3E3

            End Select

        End If

        ' Both branches return an Object() array: 19 elements for a level list, or one element for
        ' a code lookup. A caller can tell the two apart by the array length.
        Return _VALEUR

    End Function

    ''' <summary>
    ''' Splits an item code into a three-character domain code and a numeric index into that
    ''' domain's list. The fourth character is skipped as a separator. For example, "2C3_4" reads
    ''' domaine_3_C(4).
    ''' </summary>
    Public Function ID_to_ITEM(ByVal ID As String)

        ' _LST is typed String(), so the Object returned by ID_to_DOMAINE is converted on
        ' assignment, and a Nothing result becomes a Nothing array. A Nothing ID throws
        ' NullReferenceException at the first Substring call, before any lookup happens.
        Dim _TXT As String = "", _LST() As String

        ' An unknown domain code makes ID_to_DOMAINE return Nothing. Indexing that on the next
        ' line then throws.
        _LST = ID_to_DOMAINE(ID.Substring(0, 3))
        ' The index is everything after position 4. The code must be at least five characters long
        ' with a numeric tail. With exactly four characters, CInt gets an empty string and throws.
        ' With fewer than four, Substring throws.
        _TXT = _LST(CInt(ID.Substring(4, ID.Length - 4)))

        ' Trace for "1A2_0": Substring(0, 3) gives "1A2", which ID_to_DOMAINE maps to domaine_1_B,
        ' and Substring(4, 1) gives "0", so element 0 of that list is returned. The character at
        ' position 3 is never read, so "1A2-0" returns the same text. An index past the end of the
        ' list throws IndexOutOfRangeException.
        Return _TXT

    End Function

    ''' <summary>
    ''' Maps a panel code to the array of item texts behind it. The leading level digit never
    ''' changes the result: "1D2", "2D2" and "3D2" all give the same list.
    ''' </summary>
    Public Function ID_to_DOMAINE(ByVal ID As String)

        ' _LST starts as Nothing and stays Nothing for any code that is not listed. That includes
        ' every "?B3" code, because domain 2 has no C sub-list.
        Dim _LST() As String = Nothing

        ' Matching is exact on the whole string, so only three-character codes can match.
        ' ID_to_ITEM cuts its code to the first three characters before calling, which satisfies
        ' this.
        Select Case ID

            ' Panel letter A to E selects domain number 1 to 5, and the panel's trailing digit 1
            ' to 3 selects sub-list A to C. Letter and digit swap roles between the two naming
            ' schemes. For example, "2D2" gives domaine_4_B, not domaine_2_D.
            Case "1A1", "2A1", "3A1"
                ' Trace for "3A1": the level digit is ignored, A picks domain 1 and the trailing 1
                ' picks sub-list A. The result is domaine_1_A, the same array as for "1A1" and
                ' "2A1".
                _LST = Form1.domaine_1_A
            Case "1A2", "2A2", "3A2"
                _LST = Form1.domaine_1_B
            Case "1A3", "2A3", "3A3"
                _LST = Form1.domaine_1_C
            ' Group B has only the digits 1 and 2, which lead to domaine_2_A and domaine_2_B.
            Case "1B1", "2B1", "3B1"
                _LST = Form1.domaine_2_A
            Case "1B2", "2B2", "3B2"
                _LST = Form1.domaine_2_B

            Case "1C1", "2C1", "3C1"
                _LST = Form1.domaine_3_A
            Case "1C2", "2C2", "3C2"
                _LST = Form1.domaine_3_B
            Case "1C3", "2C3", "3C3"
                _LST = Form1.domaine_3_C

            Case "1D1", "2D1", "3D1"
                _LST = Form1.domaine_4_A
            Case "1D2", "2D2", "3D2"
                _LST = Form1.domaine_4_B
            Case "1D3", "2D3", "3D3"
                _LST = Form1.domaine_4_C

            ' Trace for "2E3": E is the fifth letter, so it picks domain 5, and the digit 3 picks
            ' sub-list C, giving domaine_5_C.
            Case "1E1", "2E1", "3E1"
                _LST = Form1.domaine_5_A
            Case "1E2", "2E2", "3E2"
                _LST = Form1.domaine_5_B
            Case "1E3", "2E3", "3E3"
                _LST = Form1.domaine_5_C

            ' V codes exist only for levels 1 and 2. A third-level V code, or any unknown code,
            ' returns Nothing.
            Case "1AV", "2AV"
                ' For V codes, the letter still picks the domain, but the list is that domain's
                ' vocable array rather than a lettered sub-list. For example, "2CV" gives
                ' domaine_3_vocable.
                _LST = Form1.domaine_1_vocable
            Case "1BV", "2BV"
                _LST = Form1.domaine_2_vocable
            Case "1CV", "2CV"
                _LST = Form1.domaine_3_vocable
            Case "1DV", "2DV"
                _LST = Form1.domaine_4_vocable
            Case "1EV", "2EV"
                _LST = Form1.domaine_5_vocable

        End Select

        ' The array is returned as Object, or Nothing for an unmatched code. ID_to_ITEM indexes it
        ' without a check.
        Return _LST

    End Function

    ''' <summary>
    ''' Inverse of the NOM lookup in ID_to_PNL_DOM_TABLEAU, matched by reference. It returns "" for
    ''' any box that is not a domain list. The third level has no V boxes, so no "3?V" code can come
    ''' out.
    ''' </summary>
    Public Function LISTBOX_to_ID(ByVal OBJET As ListBox)

        ' _ID defaults to "", which is what the caller gets for any list box that none of the
        ' tests below matches.
        Dim _ID As String = ""

        ' Is compares object references, so only the exact controls on Form1's default instance
        ' match. A box on a separately created Form1 returns "". The tests run in a fixed order,
        ' and a box that matches none of them goes through all 52 comparisons.
        If OBJET Is Form1.PNL_DOM_1A1 Then
            _ID = "1A1"
        ElseIf OBJET Is Form1.PNL_DOM_1A2 Then
            _ID = "1A2"
        ElseIf OBJET Is Form1.PNL_DOM_1A3 Then
            _ID = "1A3"
        ElseIf OBJET Is Form1.PNL_DOM_1AV Then
            _ID = "1AV"
        ElseIf OBJET Is Form1.PNL_DOM_1B1 Then
            _ID = "1B1"
        ElseIf OBJET Is Form1.PNL_DOM_1B2 Then
            _ID = "1B2"
        ElseIf OBJET Is Form1.PNL_DOM_1BV Then
            _ID = "1BV"
        ElseIf OBJET Is Form1.PNL_DOM_1C1 Then
            _ID = "1C1"
        ElseIf OBJET Is Form1.PNL_DOM_1C2 Then
            _ID = "1C2"
        ElseIf OBJET Is Form1.PNL_DOM_1C3 Then
            _ID = "1C3"
        ElseIf OBJET Is Form1.PNL_DOM_1CV Then
            _ID = "1CV"
        ElseIf OBJET Is Form1.PNL_DOM_1D1 Then
            _ID = "1D1"
        ElseIf OBJET Is Form1.PNL_DOM_1D2 Then
            _ID = "1D2"
        ElseIf OBJET Is Form1.PNL_DOM_1D3 Then
            _ID = "1D3"
        ElseIf OBJET Is Form1.PNL_DOM_1DV Then
            _ID = "1DV"
        ElseIf OBJET Is Form1.PNL_DOM_1E1 Then
            _ID = "1E1"
        ElseIf OBJET Is Form1.PNL_DOM_1E2 Then
            _ID = "1E2"
        ElseIf OBJET Is Form1.PNL_DOM_1E3 Then
            _ID = "1E3"
        ElseIf OBJET Is Form1.PNL_DOM_1EV Then
            _ID = "1EV"
        ElseIf OBJET Is Form1.PNL_DOM_2A1 Then
            ' The level-2 tests start here, in the same order as level 1, so the codes this chain
            ' returns are exactly the NOM strings that ID_to_PNL_DOM_TABLEAU accepts.
            _ID = "2A1"
        ElseIf OBJET Is Form1.PNL_DOM_2A2 Then
            _ID = "2A2"
        ElseIf OBJET Is Form1.PNL_DOM_2A3 Then
            _ID = "2A3"
        ElseIf OBJET Is Form1.PNL_DOM_2AV Then
            _ID = "2AV"
        ElseIf OBJET Is Form1.PNL_DOM_2B1 Then
            _ID = "2B1"
        ElseIf OBJET Is Form1.PNL_DOM_2B2 Then
            _ID = "2B2"
        ElseIf OBJET Is Form1.PNL_DOM_2BV Then
            _ID = "2BV"
        ElseIf OBJET Is Form1.PNL_DOM_2C1 Then
            _ID = "2C1"
        ElseIf OBJET Is Form1.PNL_DOM_2C2 Then
            _ID = "2C2"
        ElseIf OBJET Is Form1.PNL_DOM_2C3 Then
            _ID = "2C3"
        ElseIf OBJET Is Form1.PNL_DOM_2CV Then
            _ID = "2CV"
        ElseIf OBJET Is Form1.PNL_DOM_2D1 Then
            _ID = "2D1"
        ElseIf OBJET Is Form1.PNL_DOM_2D2 Then
            _ID = "2D2"
        ElseIf OBJET Is Form1.PNL_DOM_2D3 Then
            _ID = "2D3"
        ElseIf OBJET Is Form1.PNL_DOM_2DV Then
            _ID = "2DV"
        ElseIf OBJET Is Form1.PNL_DOM_2E1 Then
            _ID = "2E1"
        ElseIf OBJET Is Form1.PNL_DOM_2E2 Then
            _ID = "2E2"
        ElseIf OBJET Is Form1.PNL_DOM_2E3 Then
            _ID = "2E3"
        ElseIf OBJET Is Form1.PNL_DOM_2EV Then
            _ID = "2EV"
        ElseIf OBJET Is Form1.PNL_DOM_3A1 Then
            _ID = "3A1"
        ElseIf OBJET Is Form1.PNL_DOM_3A2 Then
            _ID = "3A2"
        ElseIf OBJET Is Form1.PNL_DOM_3A3 Then
            _ID = "3A3"
        ElseIf OBJET Is Form1.PNL_DOM_3B1 Then
            ' After 3A3 the chain goes directly to 3B1, because level 3 has no AV box.
            _ID = "3B1"
        ElseIf OBJET Is Form1.PNL_DOM_3B2 Then
            _ID = "3B2"
        ElseIf OBJET Is Form1.PNL_DOM_3C1 Then
            _ID = "3C1"
        ElseIf OBJET Is Form1.PNL_DOM_3C2 Then
            _ID = "3C2"
        ElseIf OBJET Is Form1.PNL_DOM_3C3 Then
            _ID = "3C3"
        ElseIf OBJET Is Form1.PNL_DOM_3D1 Then
            _ID = "3D1"
        ElseIf OBJET Is Form1.PNL_DOM_3D2 Then
            _ID = "3D2"
        ElseIf OBJET Is Form1.PNL_DOM_3D3 Then
            _ID = "3D3"
        ElseIf OBJET Is Form1.PNL_DOM_3E1 Then
            _ID = "3E1"
        ElseIf OBJET Is Form1.PNL_DOM_3E2 Then
            _ID = "3E2"
        ElseIf OBJET Is Form1.PNL_DOM_3E3 Then
            _ID = "3E3"

        End If

        ' The code comes back as Object holding a String. Passing it to ID_to_DOMAINE or to the
        ' NOM argument of ID_to_PNL_DOM_TABLEAU leads back to the mapped list array or to the same
        ' box.
        Return _ID

    End Function

    ''' <summary>
    ''' Reads one input control's current value together with the storage slot it belongs to. The
    ''' result is always a two-element array: element 0 holds the value and element 1 holds an
    ''' enVARC05 to enVARC09 member. Matching is by reference identity against Form1's controls, so
    ''' only these exact instances are recognised. An unknown control leaves both elements Nothing.
    ''' </summary>
    Public Function OBJET_to_VAR(ByVal OBJET)

        ' Both elements stay Nothing until a branch fills them. Because the array is Object(),
        ' element 1 keeps its enum type when boxed. That type is what tells enVARC05.LISTE_1 apart
        ' from enVARC06.LISTE_1 if their underlying numbers happen to coincide.
        Dim _VALEUR(1) As Object

        ' OBJET is untyped, so any object can be passed in; each test is a reference comparison,
        ' and the first match wins. Depending on the branch, element 0 can be a String, an Integer
        ' index, a Boolean, a String() array, or whatever the numeric controls' Value property
        ' returns.
        If OBJET Is Form1.PNL_05_TBX01 Then
            ' The whole Text is taken, line breaks included, with no trimming and no length limit
            ' applied here.
            _VALEUR(0) = Form1.PNL_05_TBX01.Text
            _VALEUR(1) = enVARC05.CONSTITUANTS
        ElseIf OBJET Is Form1.PNL_05_CBX01 Then
            ' The saved value is the selection's position, not its text. If a list's items are
            ' reordered or inserted, previously saved positions will point at different entries.
            _VALEUR(0) = Form1.PNL_05_CBX01.SelectedIndex
            ' SelectedIndex is -1 when the combo box has no selection, and that -1 is stored
            ' unchanged. Setting SelectedIndex back to -1 on a ComboBox clears its selection.
            _VALEUR(1) = enVARC05.LISTE_1
        ElseIf OBJET Is Form1.PNL_05_CBX02 Then
            _VALEUR(0) = Form1.PNL_05_CBX02.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_2
        ElseIf OBJET Is Form1.PNL_05_CBX03 Then
            _VALEUR(0) = Form1.PNL_05_CBX03.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_3
        ElseIf OBJET Is Form1.PNL_05_CBX04 Then
            _VALEUR(0) = Form1.PNL_05_CBX04.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_4
        ElseIf OBJET Is Form1.PNL_05_CBX05 Then
            _VALEUR(0) = Form1.PNL_05_CBX05.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_5
        ElseIf OBJET Is Form1.PNL_05_CBX06 Then
            _VALEUR(0) = Form1.PNL_05_CBX06.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_6
        ElseIf OBJET Is Form1.PNL_05_CBX07 Then
            _VALEUR(0) = Form1.PNL_05_CBX07.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_7
        ElseIf OBJET Is Form1.PNL_05_CBX08 Then
            _VALEUR(0) = Form1.PNL_05_CBX08.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_8
        ElseIf OBJET Is Form1.PNL_05_CBX09 Then
            _VALEUR(0) = Form1.PNL_05_CBX09.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_9
        ElseIf OBJET Is Form1.PNL_05_CBX10 Then
            _VALEUR(0) = Form1.PNL_05_CBX10.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_10
        ElseIf OBJET Is Form1.PNL_05_CBX11 Then
            _VALEUR(0) = Form1.PNL_05_CBX11.SelectedIndex
            _VALEUR(1) = enVARC05.LISTE_11
        ElseIf OBJET Is Form1.PNL_05_CBX12 Then
            _VALEUR(0) = Form1.PNL_05_CBX12.SelectedIndex
            ' PNL_05 combo boxes 01 to 12 map in order to LISTE_1 to LISTE_12 of enVARC05, so the
            ' number in the control name equals the number in the slot name.
            _VALEUR(1) = enVARC05.LISTE_12
        ElseIf OBJET Is Form1.PNL_06_CBX01 Then
            _VALEUR(0) = Form1.PNL_06_CBX01.SelectedIndex
            ' The two PNL_06 combo boxes take enVARC06.LISTE_1 and LISTE_2. The holding-list
            ' branches below take LISTE_3, LISTE_4 and LISTE_5 of the same group.
            _VALEUR(1) = enVARC06.LISTE_1
        ElseIf OBJET Is Form1.PNL_06_CBX02 Then
            _VALEUR(0) = Form1.PNL_06_CBX02.SelectedIndex
            _VALEUR(1) = enVARC06.LISTE_2

        ElseIf OBJET Is Form1.PNL_DOM_1A1 Or
               OBJET Is Form1.PNL_DOM_1A2 Or
               OBJET Is Form1.PNL_DOM_1A3 Or
               OBJET Is Form1.PNL_DOM_1B1 Or
               OBJET Is Form1.PNL_DOM_1B2 Or
               OBJET Is Form1.PNL_DOM_1C1 Or
               OBJET Is Form1.PNL_DOM_1C2 Or
               OBJET Is Form1.PNL_DOM_1C3 Or
               OBJET Is Form1.PNL_DOM_1D1 Or
               OBJET Is Form1.PNL_DOM_1D2 Or
               OBJET Is Form1.PNL_DOM_1D3 Or
               OBJET Is Form1.PNL_DOM_1E1 Or
               OBJET Is Form1.PNL_DOM_1E2 Or
               OBJET Is Form1.PNL_DOM_1E3 Then

            ' For domain list boxes, the value comes from a shared holding list, not from the box
            ' passed in. Every level-1 box below therefore yields the same content and the same
            ' slot.
            Dim _TBL() As String = Nothing

            ' The count is checked first so that an empty list goes to the Else branch. Without
            ' this check, the loop would run from 0 to -1, never execute, and leave _TBL as
            ' Nothing.
            If Form1.PNL_06_LSTTEMP1.Items.Count > 0 Then
                ' Trace with three items: i runs 0, 1 and 2. Each pass grows _TBL by one element
                ' with ReDim Preserve and copies item i, ending with a three-element array in the
                ' holding list's order.
                For i As Integer = 0 To Form1.PNL_06_LSTTEMP1.Items.Count - 1
                    ' The array grows one element per item, so its length always equals the
                    ' holding list's item count.
                    ReDim Preserve _TBL(i)
                    ' Items.Item returns Object, and assigning it to a String element converts it
                    ' implicitly. That relies on Option Strict being off and on each item being a
                    ' string or a value that converts to one.
                    _TBL(i) = Form1.PNL_06_LSTTEMP1.Items.Item(i)
                Next
            Else
                ' An empty holding list is stored as a one-element array containing "". The slot
                ' never receives Nothing or a zero-length array.
                ReDim _TBL(0)
                _TBL(0) = ""
            End If
            ' Element 0 receives the whole _TBL array, so for this branch it is a String(), not a
            ' single string, and the caller must handle it as an array.
            _VALEUR(0) = _TBL
            ' All level-1 domain boxes share enVARC06.LISTE_3. Saving any one of them writes the
            ' whole holding list to that single slot.
            _VALEUR(1) = enVARC06.LISTE_3

        ElseIf OBJET Is Form1.PNL_DOM_2A1 Or
               OBJET Is Form1.PNL_DOM_2A2 Or
               OBJET Is Form1.PNL_DOM_2A3 Or
               OBJET Is Form1.PNL_DOM_2B1 Or
               OBJET Is Form1.PNL_DOM_2B2 Or
               OBJET Is Form1.PNL_DOM_2C1 Or
               OBJET Is Form1.PNL_DOM_2C2 Or
               OBJET Is Form1.PNL_DOM_2C3 Or
               OBJET Is Form1.PNL_DOM_2D1 Or
               OBJET Is Form1.PNL_DOM_2D2 Or
               OBJET Is Form1.PNL_DOM_2D3 Or
               OBJET Is Form1.PNL_DOM_2E1 Or
               OBJET Is Form1.PNL_DOM_2E2 Or
               OBJET Is Form1.PNL_DOM_2E3 Then

            ' Level 2 repeats the level-1 steps with PNL_06_LSTTEMP2 as the source. The empty case
            ' again yields a single "" entry, so a saved empty list looks the same as a list
            ' holding one empty string.
            Dim _TBL() As String = Nothing

            If Form1.PNL_06_LSTTEMP2.Items.Count > 0 Then
                For i As Integer = 0 To Form1.PNL_06_LSTTEMP2.Items.Count - 1
                    ReDim Preserve _TBL(i)
                    _TBL(i) = Form1.PNL_06_LSTTEMP2.Items.Item(i)
                Next
            Else
                ReDim _TBL(0)
                _TBL(0) = ""
            End If
            _VALEUR(0) = _TBL
            ' All level-2 domain boxes share enVARC06.LISTE_4.
            _VALEUR(1) = enVARC06.LISTE_4

        ElseIf OBJET Is Form1.PNL_DOM_1AV Or
               OBJET Is Form1.PNL_DOM_1BV Or
               OBJET Is Form1.PNL_DOM_1CV Or
               OBJET Is Form1.PNL_DOM_1DV Or
               OBJET Is Form1.PNL_DOM_1EV Or
               OBJET Is Form1.PNL_DOM_2AV Or
               OBJET Is Form1.PNL_DOM_2BV Or
               OBJET Is Form1.PNL_DOM_2CV Or
               OBJET Is Form1.PNL_DOM_2DV Or
               OBJET Is Form1.PNL_DOM_2EV Or
               OBJET Is Form1.PNL_06_VOC1 Then

            ' V boxes from both levels, plus PNL_06_VOC1, all draw on PNL_06_LSTTEMP3 and share
            ' the single slot enVARC06.LISTE_5.
            Dim _TBL() As String = Nothing

            ' Ten V boxes plus PNL_06_VOC1 all read PNL_06_LSTTEMP3. Through this function they
            ' cannot be saved with different contents.
            If Form1.PNL_06_LSTTEMP3.Items.Count > 0 Then
                For i As Integer = 0 To Form1.PNL_06_LSTTEMP3.Items.Count - 1
                    ReDim Preserve _TBL(i)
                    _TBL(i) = Form1.PNL_06_LSTTEMP3.Items.Item(i)
                Next
            Else
                ReDim _TBL(0)
                _TBL(0) = ""
            End If
            _VALEUR(0) = _TBL
            _VALEUR(1) = enVARC06.LISTE_5

        ElseIf OBJET Is Form1.PNL_07_TBX01 Then
            ' The PNL_07 text boxes 01, 02 and 03 map to OBJECTIFS_S, ACTIVITES and NOTES, and the
            ' single PNL_07 combo box maps to TACHES.
            _VALEUR(0) = Form1.PNL_07_TBX01.Text
            _VALEUR(1) = enVARC07.OBJECTIFS_S

        ElseIf OBJET Is Form1.PNL_07_CBX01 Then
            ' As with the PNL_05 combo boxes, only the position is kept, and -1 is stored when
            ' nothing is selected.
            _VALEUR(0) = Form1.PNL_07_CBX01.SelectedIndex
            _VALEUR(1) = enVARC07.TACHES
        ElseIf OBJET Is Form1.PNL_07_TBX02 Then
            _VALEUR(0) = Form1.PNL_07_TBX02.Text
            _VALEUR(1) = enVARC07.ACTIVITES

        ElseIf OBJET Is Form1.PNL_07_CHK01 Then
            ' Stores the tick state, not any text of the box.
            _VALEUR(0) = Form1.PNL_07_CHK01.Checked
            ' PNL_07_CHK01 to CHK12 map in order to CONSIGNE_1 to CONSIGNE_12. Element 0 is a
            ' Boolean, True when the box is ticked.
            _VALEUR(1) = enVARC07.CONSIGNE_1
        ElseIf OBJET Is Form1.PNL_07_CHK02 Then
            _VALEUR(0) = Form1.PNL_07_CHK02.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_2
        ElseIf OBJET Is Form1.PNL_07_CHK03 Then
            _VALEUR(0) = Form1.PNL_07_CHK03.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_3
        ElseIf OBJET Is Form1.PNL_07_CHK04 Then
            _VALEUR(0) = Form1.PNL_07_CHK04.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_4
        ElseIf OBJET Is Form1.PNL_07_CHK05 Then
            _VALEUR(0) = Form1.PNL_07_CHK05.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_5
        ElseIf OBJET Is Form1.PNL_07_CHK06 Then
            _VALEUR(0) = Form1.PNL_07_CHK06.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_6
        ElseIf OBJET Is Form1.PNL_07_CHK07 Then
            _VALEUR(0) = Form1.PNL_07_CHK07.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_7
        ElseIf OBJET Is Form1.PNL_07_CHK08 Then
            _VALEUR(0) = Form1.PNL_07_CHK08.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_8
        ElseIf OBJET Is Form1.PNL_07_CHK09 Then
            _VALEUR(0) = Form1.PNL_07_CHK09.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_9
        ElseIf OBJET Is Form1.PNL_07_CHK10 Then
            _VALEUR(0) = Form1.PNL_07_CHK10.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_10
        ElseIf OBJET Is Form1.PNL_07_CHK11 Then
            _VALEUR(0) = Form1.PNL_07_CHK11.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_11
        ElseIf OBJET Is Form1.PNL_07_CHK12 Then
            _VALEUR(0) = Form1.PNL_07_CHK12.Checked
            _VALEUR(1) = enVARC07.CONSIGNE_12

        ElseIf OBJET Is Form1.PNL_07_NUM1 Then
            ' Stores the control's Value as it stands. No rounding or range check is applied here.
            _VALEUR(0) = Form1.PNL_07_NUM1.Value
            ' The three PNL_07 numeric controls map to NUMERIC_1, NUMERIC_2 and NUMERIC_3 in that
            ' order, and each value keeps its own boxed type.
            _VALEUR(1) = enVARC07.NUMERIC_1
        ElseIf OBJET Is Form1.PNL_07_NUM2 Then
            _VALEUR(0) = Form1.PNL_07_NUM2.Value
            _VALEUR(1) = enVARC07.NUMERIC_2
        ElseIf OBJET Is Form1.PNL_07_NUM3 Then
            _VALEUR(0) = Form1.PNL_07_NUM3.Value
            _VALEUR(1) = enVARC07.NUMERIC_3
        ElseIf OBJET Is Form1.PNL_07_TBX03 Then
            _VALEUR(0) = Form1.PNL_07_TBX03.Text
            _VALEUR(1) = enVARC07.NOTES
        ElseIf OBJET Is Form1.PNL_DOM_3A1 Or
               OBJET Is Form1.PNL_DOM_3A2 Or
               OBJET Is Form1.PNL_DOM_3A3 Or
               OBJET Is Form1.PNL_DOM_3B1 Or
               OBJET Is Form1.PNL_DOM_3B2 Or
               OBJET Is Form1.PNL_DOM_3C1 Or
               OBJET Is Form1.PNL_DOM_3C2 Or
               OBJET Is Form1.PNL_DOM_3C3 Or
               OBJET Is Form1.PNL_DOM_3D1 Or
               OBJET Is Form1.PNL_DOM_3D2 Or
               OBJET Is Form1.PNL_DOM_3D3 Or
               OBJET Is Form1.PNL_DOM_3E1 Or
               OBJET Is Form1.PNL_DOM_3E2 Or
               OBJET Is Form1.PNL_DOM_3E3 Then

            ' Level-3 domain boxes save into the enVARC08 group through PNL_08_LSTTEMP1, unlike
            ' levels 1 and 2, which save into enVARC06.
            Dim _TBL() As String = Nothing

            ' Level-3 boxes read PNL_08_LSTTEMP1 under the same count check and copy loop, so no
            ' PNL_06 holding list ever feeds a level-3 save.
            If Form1.PNL_08_LSTTEMP1.Items.Count > 0 Then
                For i As Integer = 0 To Form1.PNL_08_LSTTEMP1.Items.Count - 1
                    ReDim Preserve _TBL(i)
                    _TBL(i) = Form1.PNL_08_LSTTEMP1.Items.Item(i)
                Next
            Else
                ReDim _TBL(0)
                _TBL(0) = ""
            End If
            _VALEUR(0) = _TBL
            _VALEUR(1) = enVARC08.LISTE_1

        ElseIf OBJET Is Form1.PNL_08_TBX01 Then
            _VALEUR(0) = Form1.PNL_08_TBX01.Text
            ' PNL_08_TBX01 goes to REMARQUES and PNL_08_TBX02 to EVALUATIONS; both store the raw
            ' Text.
            _VALEUR(1) = enVARC08.REMARQUES
        ElseIf OBJET Is Form1.PNL_08_CBX02 Then
            _VALEUR(0) = Form1.PNL_08_CBX02.SelectedIndex
            ' The PNL_08 combo boxes start at CBX02 and line up with LISTE_2 to LISTE_6, which
            ' leaves enVARC08.LISTE_1 to the level-3 holding list above.
            _VALEUR(1) = enVARC08.LISTE_2
        ElseIf OBJET Is Form1.PNL_08_TBX02 Then
            _VALEUR(0) = Form1.PNL_08_TBX02.Text
            _VALEUR(1) = enVARC08.EVALUATIONS

        ElseIf OBJET Is Form1.PNL_08_CBX03 Then
            _VALEUR(0) = Form1.PNL_08_CBX03.SelectedIndex
            _VALEUR(1) = enVARC08.LISTE_3
        ElseIf OBJET Is Form1.PNL_08_CBX04 Then
            _VALEUR(0) = Form1.PNL_08_CBX04.SelectedIndex
            _VALEUR(1) = enVARC08.LISTE_4
        ElseIf OBJET Is Form1.PNL_08_CBX05 Then
            _VALEUR(0) = Form1.PNL_08_CBX05.SelectedIndex
            _VALEUR(1) = enVARC08.LISTE_5
        ElseIf OBJET Is Form1.PNL_08_CBX06 Then
            _VALEUR(0) = Form1.PNL_08_CBX06.SelectedIndex
            _VALEUR(1) = enVARC08.LISTE_6

        ElseIf OBJET Is Form1.PNL_09_NUM1 Then
            ' PNL_09_NUM1 is the only PNL_09 numeric control handled here. Its Value is stored in
            ' SEQUENCES without conversion.
            _VALEUR(0) = Form1.PNL_09_NUM1.Value
            _VALEUR(1) = enVARC09.SEQUENCES

        ElseIf OBJET Is Form1.PNL_09_CBX1 Then
            ' Only the selected position of PNL_09_CBX1 is kept for PROFIL, with -1 when nothing
            ' is selected.
            _VALEUR(0) = Form1.PNL_09_CBX1.SelectedIndex
            _VALEUR(1) = enVARC09.PROFIL

        ElseIf OBJET Is Form1.PNL_09_TBX0 Then
            ' PNL_09_TBX0, whose name has a single digit, goes to TITRE. It is a different control
            ' from PNL_09_TBX01, which goes to MEMO1 below.
            _VALEUR(0) = Form1.PNL_09_TBX0.Text
            _VALEUR(1) = enVARC09.TITRE

        ElseIf OBJET Is Form1.PNL_09_CHK1 Or
               OBJET Is Form1.PNL_09_CHK2 Or
               OBJET Is Form1.PNL_09_CHK3 Or
               OBJET Is Form1.PNL_09_CHK4 Or
               OBJET Is Form1.PNL_09_BT_DOWN Or
               OBJET Is Form1.PNL_09_BT_UP Then

            ' These controls report only the MEMOS slot. Element 0 is Nothing, so the caller must
            ' not treat it as the value to store.
            _VALEUR(0) = Nothing
            ' Six controls share this branch: four check boxes and two buttons. The result only
            ' tells the caller which slot the control belongs to.
            _VALEUR(1) = enVARC09.MEMOS

        ElseIf OBJET Is Form1.PNL_09_TBX01 Then
            ' PNL_09_TBX01 to TBX05 map in order to MEMO1 to MEMO5, each storing its raw Text.
            _VALEUR(0) = Form1.PNL_09_TBX01.Text
            _VALEUR(1) = enVARC09.MEMO1

        ElseIf OBJET Is Form1.PNL_09_TBX02 Then
            _VALEUR(0) = Form1.PNL_09_TBX02.Text
            _VALEUR(1) = enVARC09.MEMO2

        ElseIf OBJET Is Form1.PNL_09_TBX03 Then
            _VALEUR(0) = Form1.PNL_09_TBX03.Text
            _VALEUR(1) = enVARC09.MEMO3

        ElseIf OBJET Is Form1.PNL_09_TBX04 Then
            _VALEUR(0) = Form1.PNL_09_TBX04.Text
            _VALEUR(1) = enVARC09.MEMO4

        ElseIf OBJET Is Form1.PNL_09_TBX05 Then
            _VALEUR(0) = Form1.PNL_09_TBX05.Text
            _VALEUR(1) = enVARC09.MEMO5

        End If
        ' If no branch matched, both elements are still Nothing.
        Return _VALEUR

    End Function

    ''' <summary>
    ''' ID 0 to 383 maps to PNL_03_PUCE with a three-digit number equal to ID + 1. For example, ID
    ''' 41 gives PNL_03_PUCE042. Any other ID returns Nothing.
    ''' </summary>
    Public Function ID_to_PUCE(ByVal ID As Integer)

        ' Because _Objet starts as Nothing, any ID below 0 or above 383 returns Nothing. The Cases
        ' cover 384 PNL_03_PUCE panels in all.
        Dim _Objet As Panel = Nothing

        Select Case ID
            ' Every Case adds one to the ID to get the panel number, padded to three digits. ID 0
            ' gives PUCE001 and ID 9 gives PUCE010.
            Case 0
                _Objet = Form1.PNL_03_PUCE001
            Case 1
                _Objet = Form1.PNL_03_PUCE002
            Case 2
                _Objet = Form1.PNL_03_PUCE003
            Case 3
                _Objet = Form1.PNL_03_PUCE004
            Case 4
                _Objet = Form1.PNL_03_PUCE005
            Case 5
                _Objet = Form1.PNL_03_PUCE006
            Case 6
                _Objet = Form1.PNL_03_PUCE007
            Case 7
                _Objet = Form1.PNL_03_PUCE008
            Case 8
                _Objet = Form1.PNL_03_PUCE009
            Case 9
                _Objet = Form1.PNL_03_PUCE010
            Case 10
                _Objet = Form1.PNL_03_PUCE011
            Case 11
                _Objet = Form1.PNL_03_PUCE012
            Case 12
                _Objet = Form1.PNL_03_PUCE013
            Case 13
                _Objet = Form1.PNL_03_PUCE014
            Case 14
                _Objet = Form1.PNL_03_PUCE015
            Case 15
                _Objet = Form1.PNL_03_PUCE016
            Case 16
                _Objet = Form1.PNL_03_PUCE017
            Case 17
                _Objet = Form1.PNL_03_PUCE018
            Case 18
                _Objet = Form1.PNL_03_PUCE019
            Case 19
                _Objet = Form1.PNL_03_PUCE020
            Case 20
                _Objet = Form1.PNL_03_PUCE021
            Case 21
                _Objet = Form1.PNL_03_PUCE022
            Case 22
                _Objet = Form1.PNL_03_PUCE023
            Case 23
                _Objet = Form1.PNL_03_PUCE024
            Case 24
                _Objet = Form1.PNL_03_PUCE025
            Case 25
                _Objet = Form1.PNL_03_PUCE026
            Case 26
                _Objet = Form1.PNL_03_PUCE027
            Case 27
                _Objet = Form1.PNL_03_PUCE028
            Case 28
                _Objet = Form1.PNL_03_PUCE029
            Case 29
                _Objet = Form1.PNL_03_PUCE030
            Case 30
                _Objet = Form1.PNL_03_PUCE031
            Case 31
                _Objet = Form1.PNL_03_PUCE032
            Case 32
                _Objet = Form1.PNL_03_PUCE033
            Case 33
                _Objet = Form1.PNL_03_PUCE034
            Case 34
                _Objet = Form1.PNL_03_PUCE035
            Case 35
                _Objet = Form1.PNL_03_PUCE036
            Case 36
                _Objet = Form1.PNL_03_PUCE037
            Case 37
                _Objet = Form1.PNL_03_PUCE038
            Case 38
                _Objet = Form1.PNL_03_PUCE039
            Case 39
                _Objet = Form1.PNL_03_PUCE040
            Case 40
                _Objet = Form1.PNL_03_PUCE041
            Case 41
                _Objet = Form1.PNL_03_PUCE042
            Case 42
                _Objet = Form1.PNL_03_PUCE043
            Case 43
                _Objet = Form1.PNL_03_PUCE044
            Case 44
                _Objet = Form1.PNL_03_PUCE045
            Case 45
                _Objet = Form1.PNL_03_PUCE046
            Case 46
                _Objet = Form1.PNL_03_PUCE047
            Case 47
                _Objet = Form1.PNL_03_PUCE048
            Case 48
                _Objet = Form1.PNL_03_PUCE049
            Case 49
                _Objet = Form1.PNL_03_PUCE050
            Case 50
                _Objet = Form1.PNL_03_PUCE051
            Case 51
                _Objet = Form1.PNL_03_PUCE052
            Case 52
                _Objet = Form1.PNL_03_PUCE053
            Case 53
                _Objet = Form1.PNL_03_PUCE054
            Case 54
                _Objet = Form1.PNL_03_PUCE055
            Case 55
                _Objet = Form1.PNL_03_PUCE056
            Case 56
                _Objet = Form1.PNL_03_PUCE057
            Case 57
                _Objet = Form1.PNL_03_PUCE058
            Case 58
                _Objet = Form1.PNL_03_PUCE059
            Case 59
                _Objet = Form1.PNL_03_PUCE060
            Case 60
                _Objet = Form1.PNL_03_PUCE061
            Case 61
                _Objet = Form1.PNL_03_PUCE062
            Case 62
                _Objet = Form1.PNL_03_PUCE063
            Case 63
                _Objet = Form1.PNL_03_PUCE064
            Case 64
                _Objet = Form1.PNL_03_PUCE065
            Case 65
                _Objet = Form1.PNL_03_PUCE066
            Case 66
                _Objet = Form1.PNL_03_PUCE067
            Case 67
                _Objet = Form1.PNL_03_PUCE068
            Case 68
                _Objet = Form1.PNL_03_PUCE069
            Case 69
                _Objet = Form1.PNL_03_PUCE070
            Case 70
                _Objet = Form1.PNL_03_PUCE071
            Case 71
                _Objet = Form1.PNL_03_PUCE072
            Case 72
                _Objet = Form1.PNL_03_PUCE073
            Case 73
                _Objet = Form1.PNL_03_PUCE074
            Case 74
                _Objet = Form1.PNL_03_PUCE075
            Case 75
                _Objet = Form1.PNL_03_PUCE076
            Case 76
                _Objet = Form1.PNL_03_PUCE077
            Case 77
                _Objet = Form1.PNL_03_PUCE078
            Case 78
                _Objet = Form1.PNL_03_PUCE079
            Case 79
                _Objet = Form1.PNL_03_PUCE080
            Case 80
                _Objet = Form1.PNL_03_PUCE081
            Case 81
                _Objet = Form1.PNL_03_PUCE082
            Case 82
                _Objet = Form1.PNL_03_PUCE083
            Case 83
                _Objet = Form1.PNL_03_PUCE084
            Case 84
                _Objet = Form1.PNL_03_PUCE085
            Case 85
                _Objet = Form1.PNL_03_PUCE086
            Case 86
                _Objet = Form1.PNL_03_PUCE087
            Case 87
                _Objet = Form1.PNL_03_PUCE088
            Case 88
                _Objet = Form1.PNL_03_PUCE089
            Case 89
                _Objet = Form1.PNL_03_PUCE090
            Case 90
                _Objet = Form1.PNL_03_PUCE091
            Case 91
                _Objet = Form1.PNL_03_PUCE092
            Case 92
                _Objet = Form1.PNL_03_PUCE093
            Case 93
                _Objet = Form1.PNL_03_PUCE094
            Case 94
                _Objet = Form1.PNL_03_PUCE095
            Case 95
                _Objet = Form1.PNL_03_PUCE096
            Case 96
                _Objet = Form1.PNL_03_PUCE097
            Case 97
                _Objet = Form1.PNL_03_PUCE098
            Case 98
                _Objet = Form1.PNL_03_PUCE099
            ' At ID 99 the panel number reaches 100, the first one with no leading zero; the ID +
            ' 1 rule holds unchanged.
            Case 99
                _Objet = Form1.PNL_03_PUCE100
            Case 100
                _Objet = Form1.PNL_03_PUCE101
            Case 101
                _Objet = Form1.PNL_03_PUCE102
            Case 102
                _Objet = Form1.PNL_03_PUCE103
            Case 103
                _Objet = Form1.PNL_03_PUCE104
            Case 104
                _Objet = Form1.PNL_03_PUCE105
            Case 105
                _Objet = Form1.PNL_03_PUCE106
            Case 106
                _Objet = Form1.PNL_03_PUCE107
            Case 107
                _Objet = Form1.PNL_03_PUCE108
            Case 108
                _Objet = Form1.PNL_03_PUCE109
            Case 109
                _Objet = Form1.PNL_03_PUCE110
            Case 110
                _Objet = Form1.PNL_03_PUCE111
            Case 111
                _Objet = Form1.PNL_03_PUCE112
            Case 112
                _Objet = Form1.PNL_03_PUCE113
            Case 113
                _Objet = Form1.PNL_03_PUCE114
            Case 114
                _Objet = Form1.PNL_03_PUCE115
            Case 115
                _Objet = Form1.PNL_03_PUCE116
            Case 116
                _Objet = Form1.PNL_03_PUCE117
            Case 117
                _Objet = Form1.PNL_03_PUCE118
            Case 118
                _Objet = Form1.PNL_03_PUCE119
            Case 119
                _Objet = Form1.PNL_03_PUCE120
            Case 120
                _Objet = Form1.PNL_03_PUCE121
            Case 121
                _Objet = Form1.PNL_03_PUCE122
            Case 122
                _Objet = Form1.PNL_03_PUCE123
            Case 123
                _Objet = Form1.PNL_03_PUCE124
            Case 124
                _Objet = Form1.PNL_03_PUCE125
            Case 125
                _Objet = Form1.PNL_03_PUCE126
            Case 126
                _Objet = Form1.PNL_03_PUCE127
            Case 127
                _Objet = Form1.PNL_03_PUCE128
            Case 128
                _Objet = Form1.PNL_03_PUCE129
            Case 129
                _Objet = Form1.PNL_03_PUCE130
            Case 130
                _Objet = Form1.PNL_03_PUCE131
            Case 131
                _Objet = Form1.PNL_03_PUCE132
            Case 132
                _Objet = Form1.PNL_03_PUCE133
            Case 133
                _Objet = Form1.PNL_03_PUCE134
            Case 134
                _Objet = Form1.PNL_03_PUCE135
            Case 135
                _Objet = Form1.PNL_03_PUCE136
            Case 136
                _Objet = Form1.PNL_03_PUCE137
            Case 137
                _Objet = Form1.PNL_03_PUCE138
            Case 138
                _Objet = Form1.PNL_03_PUCE139
            Case 139
                _Objet = Form1.PNL_03_PUCE140
            Case 140
                _Objet = Form1.PNL_03_PUCE141
            Case 141
                _Objet = Form1.PNL_03_PUCE142
            Case 142
                _Objet = Form1.PNL_03_PUCE143
            Case 143
                _Objet = Form1.PNL_03_PUCE144
            Case 144
                _Objet = Form1.PNL_03_PUCE145
            Case 145
                _Objet = Form1.PNL_03_PUCE146
            Case 146
                _Objet = Form1.PNL_03_PUCE147
            Case 147
                _Objet = Form1.PNL_03_PUCE148
            Case 148
                _Objet = Form1.PNL_03_PUCE149
            Case 149
                _Objet = Form1.PNL_03_PUCE150
            Case 150
                _Objet = Form1.PNL_03_PUCE151
            Case 151
                _Objet = Form1.PNL_03_PUCE152
            Case 152
                _Objet = Form1.PNL_03_PUCE153
            Case 153
                _Objet = Form1.PNL_03_PUCE154
            Case 154
                _Objet = Form1.PNL_03_PUCE155
            Case 155
                _Objet = Form1.PNL_03_PUCE156
            Case 156
                _Objet = Form1.PNL_03_PUCE157
            Case 157
                _Objet = Form1.PNL_03_PUCE158
            Case 158
                _Objet = Form1.PNL_03_PUCE159
            Case 159
                _Objet = Form1.PNL_03_PUCE160
            Case 160
                _Objet = Form1.PNL_03_PUCE161
            Case 161
                _Objet = Form1.PNL_03_PUCE162
            Case 162
                _Objet = Form1.PNL_03_PUCE163
            Case 163
                _Objet = Form1.PNL_03_PUCE164
            Case 164
                _Objet = Form1.PNL_03_PUCE165
            Case 165
                _Objet = Form1.PNL_03_PUCE166
            Case 166
                _Objet = Form1.PNL_03_PUCE167
            Case 167
                _Objet = Form1.PNL_03_PUCE168
            Case 168
                _Objet = Form1.PNL_03_PUCE169
            Case 169
                _Objet = Form1.PNL_03_PUCE170
            Case 170
                _Objet = Form1.PNL_03_PUCE171
            Case 171
                _Objet = Form1.PNL_03_PUCE172
            Case 172
                _Objet = Form1.PNL_03_PUCE173
            Case 173
                _Objet = Form1.PNL_03_PUCE174
            Case 174
                _Objet = Form1.PNL_03_PUCE175
            Case 175
                _Objet = Form1.PNL_03_PUCE176
            Case 176
                _Objet = Form1.PNL_03_PUCE177
            Case 177
                _Objet = Form1.PNL_03_PUCE178
            Case 178
                _Objet = Form1.PNL_03_PUCE179
            Case 179
                _Objet = Form1.PNL_03_PUCE180
            Case 180
                _Objet = Form1.PNL_03_PUCE181
            Case 181
                _Objet = Form1.PNL_03_PUCE182
            Case 182
                _Objet = Form1.PNL_03_PUCE183
            Case 183
                _Objet = Form1.PNL_03_PUCE184
            Case 184
                _Objet = Form1.PNL_03_PUCE185
            Case 185
                _Objet = Form1.PNL_03_PUCE186
            Case 186
                _Objet = Form1.PNL_03_PUCE187
            Case 187
                _Objet = Form1.PNL_03_PUCE188
            Case 188
                _Objet = Form1.PNL_03_PUCE189
            Case 189
                _Objet = Form1.PNL_03_PUCE190
            Case 190
                _Objet = Form1.PNL_03_PUCE191
            Case 191
                _Objet = Form1.PNL_03_PUCE192
            Case 192
                _Objet = Form1.PNL_03_PUCE193
            Case 193
                _Objet = Form1.PNL_03_PUCE194
            Case 194
                _Objet = Form1.PNL_03_PUCE195
            Case 195
                _Objet = Form1.PNL_03_PUCE196
            Case 196
                _Objet = Form1.PNL_03_PUCE197
            Case 197
                _Objet = Form1.PNL_03_PUCE198
            Case 198
                _Objet = Form1.PNL_03_PUCE199
            Case 199
                _Objet = Form1.PNL_03_PUCE200
            Case 200
                _Objet = Form1.PNL_03_PUCE201
            Case 201
                _Objet = Form1.PNL_03_PUCE202
            Case 202
                _Objet = Form1.PNL_03_PUCE203
            Case 203
                _Objet = Form1.PNL_03_PUCE204
            Case 204
                _Objet = Form1.PNL_03_PUCE205
            Case 205
                _Objet = Form1.PNL_03_PUCE206
            Case 206
                _Objet = Form1.PNL_03_PUCE207
            Case 207
                _Objet = Form1.PNL_03_PUCE208
            Case 208
                _Objet = Form1.PNL_03_PUCE209
            Case 209
                _Objet = Form1.PNL_03_PUCE210
            Case 210
                _Objet = Form1.PNL_03_PUCE211
            Case 211
                _Objet = Form1.PNL_03_PUCE212
            Case 212
                _Objet = Form1.PNL_03_PUCE213
            Case 213
                _Objet = Form1.PNL_03_PUCE214
            Case 214
                _Objet = Form1.PNL_03_PUCE215
            Case 215
                _Objet = Form1.PNL_03_PUCE216
            Case 216
                _Objet = Form1.PNL_03_PUCE217
            Case 217
                _Objet = Form1.PNL_03_PUCE218
            Case 218
                _Objet = Form1.PNL_03_PUCE219
            Case 219
                _Objet = Form1.PNL_03_PUCE220
            Case 220
                _Objet = Form1.PNL_03_PUCE221
            Case 221
                _Objet = Form1.PNL_03_PUCE222
            Case 222
                _Objet = Form1.PNL_03_PUCE223
            Case 223
                _Objet = Form1.PNL_03_PUCE224
            Case 224
                _Objet = Form1.PNL_03_PUCE225
            Case 225
                _Objet = Form1.PNL_03_PUCE226
            Case 226
                _Objet = Form1.PNL_03_PUCE227
            Case 227
                _Objet = Form1.PNL_03_PUCE228
            Case 228
                _Objet = Form1.PNL_03_PUCE229
            Case 229
                _Objet = Form1.PNL_03_PUCE230
            Case 230
                _Objet = Form1.PNL_03_PUCE231
            Case 231
                _Objet = Form1.PNL_03_PUCE232
            Case 232
                _Objet = Form1.PNL_03_PUCE233
            Case 233
                _Objet = Form1.PNL_03_PUCE234
            Case 234
                _Objet = Form1.PNL_03_PUCE235
            Case 235
                _Objet = Form1.PNL_03_PUCE236
            Case 236
                _Objet = Form1.PNL_03_PUCE237
            Case 237
                _Objet = Form1.PNL_03_PUCE238
            Case 238
                _Objet = Form1.PNL_03_PUCE239
            Case 239
                _Objet = Form1.PNL_03_PUCE240
            Case 240
                _Objet = Form1.PNL_03_PUCE241
            Case 241
                _Objet = Form1.PNL_03_PUCE242
            Case 242
                _Objet = Form1.PNL_03_PUCE243
            Case 243
                _Objet = Form1.PNL_03_PUCE244
            Case 244
                _Objet = Form1.PNL_03_PUCE245
            Case 245
                _Objet = Form1.PNL_03_PUCE246
            Case 246
                _Objet = Form1.PNL_03_PUCE247
            Case 247
                _Objet = Form1.PNL_03_PUCE248
            Case 248
                _Objet = Form1.PNL_03_PUCE249
            Case 249
                _Objet = Form1.PNL_03_PUCE250
            Case 250
                _Objet = Form1.PNL_03_PUCE251
            Case 251
                _Objet = Form1.PNL_03_PUCE252
            Case 252
                _Objet = Form1.PNL_03_PUCE253
            Case 253
                _Objet = Form1.PNL_03_PUCE254
            Case 254
                _Objet = Form1.PNL_03_PUCE255
            Case 255
                _Objet = Form1.PNL_03_PUCE256
            Case 256
                _Objet = Form1.PNL_03_PUCE257
            Case 257
                _Objet = Form1.PNL_03_PUCE258
            Case 258
                _Objet = Form1.PNL_03_PUCE259
            Case 259
                _Objet = Form1.PNL_03_PUCE260
            Case 260
                _Objet = Form1.PNL_03_PUCE261
            Case 261
                _Objet = Form1.PNL_03_PUCE262
            Case 262
                _Objet = Form1.PNL_03_PUCE263
            Case 263
                _Objet = Form1.PNL_03_PUCE264
            Case 264
                _Objet = Form1.PNL_03_PUCE265
            Case 265
                _Objet = Form1.PNL_03_PUCE266
            Case 266
                _Objet = Form1.PNL_03_PUCE267
            Case 267
                _Objet = Form1.PNL_03_PUCE268
            Case 268
                _Objet = Form1.PNL_03_PUCE269
            Case 269
                _Objet = Form1.PNL_03_PUCE270
            Case 270
                _Objet = Form1.PNL_03_PUCE271
            Case 271
                _Objet = Form1.PNL_03_PUCE272
            Case 272
                _Objet = Form1.PNL_03_PUCE273
            Case 273
                _Objet = Form1.PNL_03_PUCE274
            Case 274
                _Objet = Form1.PNL_03_PUCE275
            Case 275
                _Objet = Form1.PNL_03_PUCE276
            Case 276
                _Objet = Form1.PNL_03_PUCE277
            Case 277
                _Objet = Form1.PNL_03_PUCE278
            Case 278
                _Objet = Form1.PNL_03_PUCE279
            Case 279
                _Objet = Form1.PNL_03_PUCE280
            Case 280
                _Objet = Form1.PNL_03_PUCE281
            Case 281
                _Objet = Form1.PNL_03_PUCE282
            Case 282
                _Objet = Form1.PNL_03_PUCE283
            Case 283
                _Objet = Form1.PNL_03_PUCE284
            Case 284
                _Objet = Form1.PNL_03_PUCE285
            Case 285
                _Objet = Form1.PNL_03_PUCE286
            Case 286
                _Objet = Form1.PNL_03_PUCE287
            Case 287
                _Objet = Form1.PNL_03_PUCE288
            Case 288
                _Objet = Form1.PNL_03_PUCE289
            Case 289
                _Objet = Form1.PNL_03_PUCE290
            Case 290
                _Objet = Form1.PNL_03_PUCE291
            Case 291
                _Objet = Form1.PNL_03_PUCE292
            Case 292
                _Objet = Form1.PNL_03_PUCE293
            Case 293
                _Objet = Form1.PNL_03_PUCE294
            Case 294
                _Objet = Form1.PNL_03_PUCE295
            Case 295
                _Objet = Form1.PNL_03_PUCE296
            Case 296
                _Objet = Form1.PNL_03_PUCE297
            Case 297
                _Objet = Form1.PNL_03_PUCE298
            Case 298
                _Objet = Form1.PNL_03_PUCE299
            Case 299
                _Objet = Form1.PNL_03_PUCE300
            Case 300
                _Objet = Form1.PNL_03_PUCE301
            Case 301
                _Objet = Form1.PNL_03_PUCE302
            Case 302
                _Objet = Form1.PNL_03_PUCE303
            Case 303
                _Objet = Form1.PNL_03_PUCE304
            Case 304
                _Objet = Form1.PNL_03_PUCE305
            Case 305
                _Objet = Form1.PNL_03_PUCE306
            Case 306
                _Objet = Form1.PNL_03_PUCE307
            Case 307
                _Objet = Form1.PNL_03_PUCE308
            Case 308
                _Objet = Form1.PNL_03_PUCE309
            Case 309
                _Objet = Form1.PNL_03_PUCE310
            Case 310
                _Objet = Form1.PNL_03_PUCE311
            Case 311
                _Objet = Form1.PNL_03_PUCE312
            Case 312
                _Objet = Form1.PNL_03_PUCE313
            Case 313
                _Objet = Form1.PNL_03_PUCE314
            Case 314
                _Objet = Form1.PNL_03_PUCE315
            Case 315
                _Objet = Form1.PNL_03_PUCE316
            Case 316
                _Objet = Form1.PNL_03_PUCE317
            Case 317
                _Objet = Form1.PNL_03_PUCE318
            Case 318
                _Objet = Form1.PNL_03_PUCE319
            Case 319
                _Objet = Form1.PNL_03_PUCE320
            Case 320
                _Objet = Form1.PNL_03_PUCE321
            Case 321
                _Objet = Form1.PNL_03_PUCE322
            Case 322
                _Objet = Form1.PNL_03_PUCE323
            Case 323
                _Objet = Form1.PNL_03_PUCE324
            Case 324
                _Objet = Form1.PNL_03_PUCE325
            Case 325
                _Objet = Form1.PNL_03_PUCE326
            Case 326
                _Objet = Form1.PNL_03_PUCE327
            Case 327
                _Objet = Form1.PNL_03_PUCE328
            Case 328
                _Objet = Form1.PNL_03_PUCE329
            Case 329
                _Objet = Form1.PNL_03_PUCE330
            Case 330
                _Objet = Form1.PNL_03_PUCE331
            Case 331
                _Objet = Form1.PNL_03_PUCE332
            Case 332
                _Objet = Form1.PNL_03_PUCE333
            Case 333
                _Objet = Form1.PNL_03_PUCE334
            Case 334
                _Objet = Form1.PNL_03_PUCE335
            Case 335
                _Objet = Form1.PNL_03_PUCE336
            Case 336
                _Objet = Form1.PNL_03_PUCE337
            Case 337
                _Objet = Form1.PNL_03_PUCE338
            Case 338
                _Objet = Form1.PNL_03_PUCE339
            Case 339
                _Objet = Form1.PNL_03_PUCE340
            Case 340
                _Objet = Form1.PNL_03_PUCE341
            Case 341
                _Objet = Form1.PNL_03_PUCE342
            Case 342
                _Objet = Form1.PNL_03_PUCE343
            Case 343
                _Objet = Form1.PNL_03_PUCE344
            Case 344
                _Objet = Form1.PNL_03_PUCE345
            Case 345
                _Objet = Form1.PNL_03_PUCE346
            Case 346
                _Objet = Form1.PNL_03_PUCE347
            Case 347
                _Objet = Form1.PNL_03_PUCE348
            Case 348
                _Objet = Form1.PNL_03_PUCE349
            Case 349
                _Objet = Form1.PNL_03_PUCE350
            Case 350
                _Objet = Form1.PNL_03_PUCE351
            Case 351
                _Objet = Form1.PNL_03_PUCE352
            Case 352
                _Objet = Form1.PNL_03_PUCE353
            Case 353
                _Objet = Form1.PNL_03_PUCE354
            Case 354
                _Objet = Form1.PNL_03_PUCE355
            Case 355
                _Objet = Form1.PNL_03_PUCE356
            Case 356
                _Objet = Form1.PNL_03_PUCE357
            Case 357
                _Objet = Form1.PNL_03_PUCE358
            Case 358
                _Objet = Form1.PNL_03_PUCE359
            Case 359
                _Objet = Form1.PNL_03_PUCE360
            Case 360
                _Objet = Form1.PNL_03_PUCE361
            Case 361
                _Objet = Form1.PNL_03_PUCE362
            Case 362
                _Objet = Form1.PNL_03_PUCE363
            Case 363
                _Objet = Form1.PNL_03_PUCE364
            Case 364
                _Objet = Form1.PNL_03_PUCE365
            Case 365
                _Objet = Form1.PNL_03_PUCE366
            Case 366
                _Objet = Form1.PNL_03_PUCE367
            Case 367
                _Objet = Form1.PNL_03_PUCE368
            Case 368
                _Objet = Form1.PNL_03_PUCE369
            Case 369
                _Objet = Form1.PNL_03_PUCE370
            Case 370
                _Objet = Form1.PNL_03_PUCE371
            Case 371
                _Objet = Form1.PNL_03_PUCE372
            Case 372
                _Objet = Form1.PNL_03_PUCE373
            Case 373
                _Objet = Form1.PNL_03_PUCE374
            Case 374
                _Objet = Form1.PNL_03_PUCE375
            Case 375
                _Objet = Form1.PNL_03_PUCE376
            Case 376
                _Objet = Form1.PNL_03_PUCE377
            Case 377
                _Objet = Form1.PNL_03_PUCE378
            Case 378
                _Objet = Form1.PNL_03_PUCE379
            Case 379
                _Objet = Form1.PNL_03_PUCE380
            Case 380
                _Objet = Form1.PNL_03_PUCE381
            Case 381
                _Objet = Form1.PNL_03_PUCE382
            Case 382
                _Objet = Form1.PNL_03_PUCE383
            ' ID 383 is the last value handled and gives PUCE384; an ID of 384 already returns
            ' Nothing.
            Case 383
                _Objet = Form1.PNL_03_PUCE384
        End Select
        ' The panel is returned as Object, so callers use its members through late binding or cast
        ' it to Panel.
        Return _Objet
    End Function

    ''' <summary>
    ''' Unlike the other lookups here, there is no range check. The three indices go straight into
    ''' Form1.TAB_STATS, so they must lie within its bounds.
    ''' </summary>
    Public Function ID_to_LB_STAT(ByVal ID_LISTE As Integer, ByVal ID_ITEM As Integer, ByVal ID_COL As Integer)

        ' The lookup is a direct array read rather than a Select Case. Whatever the element holds
        ' is returned, including Nothing for an element that was never assigned.
        Dim _objet As Label = Nothing
        ' The indices go in the order list, item, column. An index outside any dimension throws
        ' IndexOutOfRangeException instead of returning Nothing. A caller can check, for example,
        ' ID_LISTE against TAB_STATS.GetUpperBound(0) first.
        _objet = Form1.TAB_STATS(ID_LISTE, ID_ITEM, ID_COL)
        Return _objet

    End Function

    ''' <summary>
    ''' ID_DOMAINE 0 to 4 selects panel letter A to E. ID_NIVEAU 0 to 3 selects the level suffix.
    ''' Any other value returns Nothing.
    ''' </summary>
    Public Function ID_to_PNL_STAT(ByVal ID_DOMAINE As Integer, ByVal ID_NIVEAU As Integer)

        ' _OBJET starts as Nothing and is returned unchanged when either index is out of range,
        ' whichever of the two Select blocks fails to match.
        Dim _OBJET As Panel = Nothing

        ' The outer Select picks the domain letter and the inner one the level suffix. A valid
        ' ID_DOMAINE with ID_NIVEAU 4 reaches the inner Select, matches nothing there, and still
        ' returns Nothing.
        Select Case ID_DOMAINE

            Case 0
                ' The suffix runs backwards: ID_NIVEAU 0 is the 6e panel and 3 is the 3e panel.
                ' This matches the level order in ID_to_NAME_SEQUENCE. For example, (2, 1) gives
                ' PNL_04_PNL6_C5.
                Select Case ID_NIVEAU
                    Case 0
                        _OBJET = Form1.PNL_04_PNL6_A6
                    Case 1
                        _OBJET = Form1.PNL_04_PNL6_A5
                    Case 2
                        _OBJET = Form1.PNL_04_PNL6_A4
                    Case 3
                        _OBJET = Form1.PNL_04_PNL6_A3
                End Select
            ' Trace for (1, 3): outer Case 1 selects the B panels and inner Case 3 gives suffix 3,
            ' so PNL_04_PNL6_B3 is returned.
            Case 1
                Select Case ID_NIVEAU
                    Case 0
                        _OBJET = Form1.PNL_04_PNL6_B6
                    Case 1
                        _OBJET = Form1.PNL_04_PNL6_B5
                    Case 2
                        _OBJET = Form1.PNL_04_PNL6_B4
                    Case 3
                        _OBJET = Form1.PNL_04_PNL6_B3
                End Select
            Case 2
                Select Case ID_NIVEAU
                    Case 0
                        _OBJET = Form1.PNL_04_PNL6_C6
                    Case 1
                        _OBJET = Form1.PNL_04_PNL6_C5
                    Case 2
                        _OBJET = Form1.PNL_04_PNL6_C4
                    Case 3
                        _OBJET = Form1.PNL_04_PNL6_C3
                End Select
            Case 3
                Select Case ID_NIVEAU
                    Case 0
                        _OBJET = Form1.PNL_04_PNL6_D6
                    Case 1
                        _OBJET = Form1.PNL_04_PNL6_D5
                    Case 2
                        _OBJET = Form1.PNL_04_PNL6_D4
                    Case 3
                        _OBJET = Form1.PNL_04_PNL6_D3
                End Select
            ' Domain 4 is the last letter, E. Five letters by four levels gives twenty panels
            ' reachable through this function.
            Case 4
                Select Case ID_NIVEAU
                    Case 0
                        _OBJET = Form1.PNL_04_PNL6_E6
                    Case 1
                        _OBJET = Form1.PNL_04_PNL6_E5
                    Case 2
                        _OBJET = Form1.PNL_04_PNL6_E4
                    Case 3
                        _OBJET = Form1.PNL_04_PNL6_E3
                End Select

        End Select

        ' The panel is returned as Object: a Panel for a valid pair of indices, otherwise Nothing.
        Return _OBJET

    End Function

End Structure
