''' <summary>
''' Keeps the lesson-planning data for 24 sequences, each with six sessions, in the arrays
''' Form1.DATA_SEQUENCE (49 slots per sequence) and Form1.DATA_SEANCE (8 slots per session), and
''' moves it between those arrays, the form's controls and an XML file. The init methods write
''' default values. The MODIF handlers copy a control's state into the slot of the sequence whose
''' index is in PNL_00_MB01.Tag, and the AFF methods push those slots back into the controls.
''' _DATA_OPEN and _DATA_WRITE map every slot to a fixed element or attribute under SEQUENCE_1 to
''' SEQUENCE_24. In memory, list slots hold String arrays; on disk they become ¤-joined text plus a
''' count attribute. The two statistics methods read the arrays only and recolour or relabel the
''' summary panels.
''' </summary>
Public Structure DATABASE

    ''' <summary>
    ''' Translator shared by every method here: OBJET_to_VAR turns a control into a pair holding its
    ''' value at (0) and its slot number at (1), LISTBOX_to_ID and ID_to_DOMAINE refill domain list
    ''' boxes, ID_to_PNL_DOM_TABLEAU finds the list boxes for a panel group or a three-character
    ''' code, and ID_to_LB_STAT and ID_to_PNL_STAT find the statistics controls.
    ''' </summary>
    Private CIBLAGE As CIBLAGE

#Region "DATA : Variables générales"

    ''' <summary>
    ''' Resets all 24 sequences and all six sessions of each to the empty state. It writes the same
    ''' values that _DATA_INIT_SEQUENCE writes for one id, so a new slot or a changed default has to
    ''' be edited in both. The default kinds are -1 for combo-box indexes, "" for text and list
    ''' slots, False for check boxes, 1870 for slots 34 to 36, True for slot 38 and 3 for slot 48.
    ''' </summary>
    Public Sub _DATA_INIT_PRIMAIRE()
        Dim SEQ As Integer
        Dim SEANCE As Integer
        ' The range 0 to 23 is the first dimension of both arrays and matches the SEQUENCE_1 to
        ' SEQUENCE_24 elements that _DATA_OPEN and _DATA_WRITE expect. A larger count would need
        ' changes in all of them.
        For SEQ = 0 To 23
            ' Slot 0 is the text of PNL_05_TBX01. Slots 1 to 14 are combo-box indexes, and -1
            ' clears the selection when _DATA_SEQUENCE_AFF assigns it to SelectedIndex.
            Form1.DATA_SEQUENCE(SEQ, 0) = ""
            Form1.DATA_SEQUENCE(SEQ, 1) = -1
            Form1.DATA_SEQUENCE(SEQ, 2) = -1
            Form1.DATA_SEQUENCE(SEQ, 3) = -1
            Form1.DATA_SEQUENCE(SEQ, 4) = -1
            Form1.DATA_SEQUENCE(SEQ, 5) = -1
            Form1.DATA_SEQUENCE(SEQ, 6) = -1
            Form1.DATA_SEQUENCE(SEQ, 7) = -1
            Form1.DATA_SEQUENCE(SEQ, 8) = -1
            Form1.DATA_SEQUENCE(SEQ, 9) = -1
            Form1.DATA_SEQUENCE(SEQ, 10) = -1
            Form1.DATA_SEQUENCE(SEQ, 11) = -1
            Form1.DATA_SEQUENCE(SEQ, 12) = -1
            Form1.DATA_SEQUENCE(SEQ, 13) = -1
            Form1.DATA_SEQUENCE(SEQ, 14) = -1
            ' Slots 15, 16 and 17, like slot 40, are list slots. "" marks them empty here, while
            ' the edit handlers store String arrays. Readers call .length late-bound, which gives
            ' 0 for "" and the item count for an array, so both forms work.
            Form1.DATA_SEQUENCE(SEQ, 15) = ""
            Form1.DATA_SEQUENCE(SEQ, 16) = ""
            Form1.DATA_SEQUENCE(SEQ, 17) = ""
            Form1.DATA_SEQUENCE(SEQ, 18) = ""
            Form1.DATA_SEQUENCE(SEQ, 19) = ""
            Form1.DATA_SEQUENCE(SEQ, 20) = -1
            Form1.DATA_SEQUENCE(SEQ, 21) = ""
            ' Slots 22 to 33 are the twelve check boxes PNL_07_CHK01 to CHK12, in order.
            Form1.DATA_SEQUENCE(SEQ, 22) = False
            Form1.DATA_SEQUENCE(SEQ, 23) = False
            Form1.DATA_SEQUENCE(SEQ, 24) = False
            Form1.DATA_SEQUENCE(SEQ, 25) = False
            Form1.DATA_SEQUENCE(SEQ, 26) = False
            Form1.DATA_SEQUENCE(SEQ, 27) = False
            Form1.DATA_SEQUENCE(SEQ, 28) = False
            Form1.DATA_SEQUENCE(SEQ, 29) = False
            Form1.DATA_SEQUENCE(SEQ, 30) = False
            Form1.DATA_SEQUENCE(SEQ, 31) = False
            Form1.DATA_SEQUENCE(SEQ, 32) = False
            Form1.DATA_SEQUENCE(SEQ, 33) = False
            ' Slots 34 to 36 go straight into PNL_07_NUM1 to NUM3 .Value, so these defaults must
            ' lie inside those controls' Minimum and Maximum, or displaying a fresh sequence
            ' throws.
            Form1.DATA_SEQUENCE(SEQ, 34) = 1870
            Form1.DATA_SEQUENCE(SEQ, 35) = 1870
            Form1.DATA_SEQUENCE(SEQ, 36) = 1870
            Form1.DATA_SEQUENCE(SEQ, 37) = ""
            ' Slot 38 True means PNL_07_RDBT1 is on and the indexes in slot 39 refer to
            ' PNL_07_LST1; False means RDBT2 and LST2.
            Form1.DATA_SEQUENCE(SEQ, 38) = True
            Form1.DATA_SEQUENCE(SEQ, 39) = ""
            Form1.DATA_SEQUENCE(SEQ, 40) = ""
            Form1.DATA_SEQUENCE(SEQ, 41) = ""
            Form1.DATA_SEQUENCE(SEQ, 42) = -1
            Form1.DATA_SEQUENCE(SEQ, 43) = ""
            Form1.DATA_SEQUENCE(SEQ, 44) = -1
            Form1.DATA_SEQUENCE(SEQ, 45) = -1
            Form1.DATA_SEQUENCE(SEQ, 46) = -1
            Form1.DATA_SEQUENCE(SEQ, 47) = -1
            ' Slot 48 is the session count shown in PNL_09_NUM1.
            Form1.DATA_SEQUENCE(SEQ, 48) = 3

            ' Session slot 0 is a combo-box index (-1 for none). Slots 1 to 7 are text, and slot 2
            ' holds the activity names joined with ¤.
            For SEANCE = 0 To 5
                Form1.DATA_SEANCE(SEQ, SEANCE, 0) = -1
                Form1.DATA_SEANCE(SEQ, SEANCE, 1) = ""
                Form1.DATA_SEANCE(SEQ, SEANCE, 2) = ""
                Form1.DATA_SEANCE(SEQ, SEANCE, 3) = ""
                Form1.DATA_SEANCE(SEQ, SEANCE, 4) = ""
                Form1.DATA_SEANCE(SEQ, SEANCE, 5) = ""
                Form1.DATA_SEANCE(SEQ, SEANCE, 6) = ""
                Form1.DATA_SEANCE(SEQ, SEANCE, 7) = ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Resets a single sequence (ID 0 to 23) and its six sessions to the same defaults as
    ''' _DATA_INIT_PRIMAIRE, leaving every other sequence untouched. An ID outside 0 to 23 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Sub _DATA_INIT_SEQUENCE(ByVal ID As Integer)
        Form1.DATA_SEQUENCE(ID, 0) = ""
        Form1.DATA_SEQUENCE(ID, 1) = -1
        Form1.DATA_SEQUENCE(ID, 2) = -1
        Form1.DATA_SEQUENCE(ID, 3) = -1
        Form1.DATA_SEQUENCE(ID, 4) = -1
        Form1.DATA_SEQUENCE(ID, 5) = -1
        Form1.DATA_SEQUENCE(ID, 6) = -1
        Form1.DATA_SEQUENCE(ID, 7) = -1
        Form1.DATA_SEQUENCE(ID, 8) = -1
        Form1.DATA_SEQUENCE(ID, 9) = -1
        Form1.DATA_SEQUENCE(ID, 10) = -1
        Form1.DATA_SEQUENCE(ID, 11) = -1
        Form1.DATA_SEQUENCE(ID, 12) = -1
        Form1.DATA_SEQUENCE(ID, 13) = -1
        Form1.DATA_SEQUENCE(ID, 14) = -1
        Form1.DATA_SEQUENCE(ID, 15) = ""
        Form1.DATA_SEQUENCE(ID, 16) = ""
        Form1.DATA_SEQUENCE(ID, 17) = ""
        Form1.DATA_SEQUENCE(ID, 18) = ""
        Form1.DATA_SEQUENCE(ID, 19) = ""
        Form1.DATA_SEQUENCE(ID, 20) = -1
        Form1.DATA_SEQUENCE(ID, 21) = ""
        Form1.DATA_SEQUENCE(ID, 22) = False
        Form1.DATA_SEQUENCE(ID, 23) = False
        Form1.DATA_SEQUENCE(ID, 24) = False
        Form1.DATA_SEQUENCE(ID, 25) = False
        Form1.DATA_SEQUENCE(ID, 26) = False
        Form1.DATA_SEQUENCE(ID, 27) = False
        Form1.DATA_SEQUENCE(ID, 28) = False
        Form1.DATA_SEQUENCE(ID, 29) = False
        Form1.DATA_SEQUENCE(ID, 30) = False
        Form1.DATA_SEQUENCE(ID, 31) = False
        Form1.DATA_SEQUENCE(ID, 32) = False
        Form1.DATA_SEQUENCE(ID, 33) = False
        Form1.DATA_SEQUENCE(ID, 34) = 1870
        Form1.DATA_SEQUENCE(ID, 35) = 1870
        Form1.DATA_SEQUENCE(ID, 36) = 1870
        Form1.DATA_SEQUENCE(ID, 37) = ""
        Form1.DATA_SEQUENCE(ID, 38) = True
        Form1.DATA_SEQUENCE(ID, 39) = ""
        Form1.DATA_SEQUENCE(ID, 40) = ""
        Form1.DATA_SEQUENCE(ID, 41) = ""
        Form1.DATA_SEQUENCE(ID, 42) = -1
        Form1.DATA_SEQUENCE(ID, 43) = ""
        Form1.DATA_SEQUENCE(ID, 44) = -1
        Form1.DATA_SEQUENCE(ID, 45) = -1
        Form1.DATA_SEQUENCE(ID, 46) = -1
        Form1.DATA_SEQUENCE(ID, 47) = -1
        Form1.DATA_SEQUENCE(ID, 48) = 3

        Dim SEANCE As Integer
        For SEANCE = 0 To 5
            Form1.DATA_SEANCE(ID, SEANCE, 0) = -1
            Form1.DATA_SEANCE(ID, SEANCE, 1) = ""
            Form1.DATA_SEANCE(ID, SEANCE, 2) = ""
            Form1.DATA_SEANCE(ID, SEANCE, 3) = ""
            Form1.DATA_SEANCE(ID, SEANCE, 4) = ""
            Form1.DATA_SEANCE(ID, SEANCE, 5) = ""
            Form1.DATA_SEANCE(ID, SEANCE, 6) = ""
            Form1.DATA_SEANCE(ID, SEANCE, 7) = ""
        Next
    End Sub

#End Region

#Region "Gestion des données"

#Region "Séquences"

    ''' <summary>
    ''' Shared change handler for the sequence editing controls. It identifies the sender by
    ''' reference (Is), not by type, and chooses a branch: the panel-06 delete buttons re-read both
    ''' domain lists, the panel-08 delete buttons re-read one list, the panel-07 radios switch
    ''' lists, the panel-07 lists store selected indexes, and any other control goes through
    ''' CIBLAGE.OBJET_to_VAR. Every call sets Form1.CONFIRMATION to True first. The EventArgs are
    ''' not read.
    ''' </summary>
    Public Sub _DATA_SEQUENCE_MODIF(ByVal sender As Object, ByVal e As System.EventArgs)
        '************************************
        'ATTRIBUTION DES DONNEES
        '************************************
        Form1.CONFIRMATION = True
        ' The index of the sequence being edited comes from the Tag of PNL_00_MB01 through
        ' late-bound conversion to Integer. It must be set before any editing control fires, and
        ' it must lie in 0 to 23.
        Dim ID_SEQUENCE As Integer = Form1.PNL_00_MB01.Tag

        Dim valeur As Object

        '################################ PANEL 06 #######################################
        If sender Is Form1.PNL_06_DEL1 Or sender Is Form1.PNL_06_DEL2 Or _
        sender Is Form1.PNL_06_DEL3 Or sender Is Form1.PNL_06_DEL4 Or _
        sender Is Form1.PNL_06_DEL5 Then

            ' The domain lists are copied item by item into a growing String array, in list order.
            ' An empty list is stored as a one-element array {""} rather than "", and erase_test
            ' records that at least one of the two domain lists is empty.
            Dim buffer As String()
            Dim erase_test As Boolean
            'DOMAINE 1
            buffer = Nothing
            erase_test = False
            If Form1.PNL_06_LSTTEMP1.Items.Count > 0 Then
                Dim COUNTER As Integer
                For COUNTER = 0 To Form1.PNL_06_LSTTEMP1.Items.Count - 1
                    ReDim Preserve buffer(COUNTER)
                    buffer(COUNTER) = Form1.PNL_06_LSTTEMP1.Items(COUNTER)
                Next
            Else
                ReDim buffer(0)
                buffer(0) = ""
                erase_test = True
            End If
            ' Each call replaces the slot with a new array. _DATA_WRITE later writes the array
            ' length as AT1, so {""} is saved with AT1 = 1 and empty text, and _DATA_OPEN reads it
            ' back as {""}.
            Form1.DATA_SEQUENCE(ID_SEQUENCE, 15) = buffer

            'DOMAINE 2
            buffer = Nothing
            If Form1.PNL_06_LSTTEMP2.Items.Count > 0 Then
                Dim COUNTER As Integer
                For COUNTER = 0 To Form1.PNL_06_LSTTEMP2.Items.Count - 1
                    ReDim Preserve buffer(COUNTER)
                    buffer(COUNTER) = Form1.PNL_06_LSTTEMP2.Items(COUNTER)
                Next
            Else
                ReDim buffer(0)
                buffer(0) = ""
                erase_test = True
            End If
            ' Same rule for the second domain list in slot 16. erase_test stays True if the first
            ' list was already empty.
            Form1.DATA_SEQUENCE(ID_SEQUENCE, 16) = buffer

            'VOCABULAIRE
            If erase_test = True Then
                ' When either domain list ended up empty, slot 17 takes the vocabulary that the
                ' screen kept in PNL_06_LSTTEMP3, as PNL_06_VOC1's own handler stores it.
                Form1.DATA_SEQUENCE(ID_SEQUENCE, 17) = CIBLAGE.OBJET_to_VAR(Form1.PNL_06_VOC1)(0)
            End If

            '################################ PANEL 08 #######################################
        ElseIf sender Is Form1.PNL_08_DEL1 Or sender Is Form1.PNL_08_DEL2 Or _
        sender Is Form1.PNL_08_DEL3 Or sender Is Form1.PNL_08_DEL4 Then
            ' Panel 08 keeps a single chosen-domain list in slot 40, with the same {""} convention
            ' for an empty list and no follow-up on the vocabulary slot.
            Dim buffer As String()
            buffer = Nothing
            If Form1.PNL_08_LSTTEMP1.Items.Count > 0 Then
                Dim COUNTER As Integer
                For COUNTER = 0 To Form1.PNL_08_LSTTEMP1.Items.Count - 1
                    ReDim Preserve buffer(COUNTER)
                    buffer(COUNTER) = Form1.PNL_08_LSTTEMP1.Items(COUNTER)
                Next
            Else
                ReDim buffer(0)
                buffer(0) = ""
            End If
            Form1.DATA_SEQUENCE(ID_SEQUENCE, 40) = buffer
            '################################ PANEL 07 #######################################
        ElseIf sender Is Form1.PNL_07_RDBT1 Or sender Is Form1.PNL_07_RDBT2 Then

            ' Switching list blanks the stored indexes and both list selections, so indexes chosen
            ' in one list are never read back against the other list.
            Form1.DATA_SEQUENCE(ID_SEQUENCE, 38) = Form1.PNL_07_RDBT1.Checked
            Form1.DATA_SEQUENCE(ID_SEQUENCE, 39) = ""
            Form1.PNL_07_LST1.ClearSelected()
            Form1.PNL_07_LST2.ClearSelected()

        ElseIf sender Is Form1.PNL_07_LST1 Or sender Is Form1.PNL_07_LST2 Then
            ' Builds the ¤-joined selected indexes of the list that raised the event. For example,
            ' selecting rows 1 and 4 gives "1¤4", and no selection gives "". _DATA_SEQUENCE_AFF
            ' splits this string again and reselects the rows in the list that slot 38 picks.
            Dim buffer As String = ""
            If sender.SelectedIndices.Count > 0 Then
                Dim y As Object
                For y = 0 To sender.SelectedIndices.Count - 1
                    buffer = buffer & sender.SelectedIndices(y).ToString
                    If y < sender.SelectedIndices.Count - 1 Then
                        buffer = buffer & "¤"
                    End If
                Next
            End If

            Form1.DATA_SEQUENCE(ID_SEQUENCE, 39) = buffer

            '################################ DEFAUT #######################################
        Else
            ' The default branch expects OBJET_to_VAR to return the new value at (0) and the
            ' DATA_SEQUENCE slot number at (1). That number must be 0 to 48, or the assignment
            ' throws.
            valeur = CIBLAGE.OBJET_to_VAR(sender)

            Dim y As Integer = valeur(1)

            ' For slot 17, valeur(0) must be convertible to String(), because the declaration just
            ' below casts it and throws otherwise. Later readers call .length and Items.AddRange
            ' on this slot.
            If valeur(1) = 17 Then
                Dim items As String() = valeur(0)
                Form1.DATA_SEQUENCE(ID_SEQUENCE, y) = valeur(0)
            Else
                Form1.DATA_SEQUENCE(ID_SEQUENCE, y) = valeur(0)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Pushes the sequence whose index is in PNL_00_MB01.Tag into panels 05 to 09, then shows
    ''' session 0 through _DATA_SEANCE_AFF. Setting a control here can raise its change handler,
    ''' which writes the same value back into DATA_SEQUENCE. Values whose slot a handler would
    ''' overwrite are therefore copied to locals before the controls are set.
    ''' </summary>
    Public Sub _DATA_SEQUENCE_AFF()
        Dim ID_SEQUENCE As Integer = Form1.PNL_00_MB01.Tag

        ' Argument 0 selects the first domain panel, 1 the second and 2 the panel-08 lists. With
        ' an empty code each result is walked below as a set of ListBoxes. Later, called with a
        ' three-character code, the result's first element is the list box that holds that code's
        ' entries.
        Dim LST_PNLDOM1 As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, "")
        Dim LST_PNLDOM2 As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(1, "")
        Dim LST_PNLDOM3 As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(2, "")
        Dim lst As ListBox = Nothing
        Dim SEQUENCE As Integer

        '************************************
        'AFFICHAGE DES DONNEES
        '************************************
        Form1.PNL_05_TBX01.Text = Form1.DATA_SEQUENCE(ID_SEQUENCE, 0)
        ' SelectedIndex accepts -1 for no selection. A stored index at or above the combo's item
        ' count throws. After _DATA_OPEN the slots hold strings such as "-1", which late binding
        ' converts to Integer.
        Form1.PNL_05_CBX01.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 1)
        Form1.PNL_05_CBX02.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 2)
        Form1.PNL_05_CBX03.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 3)
        Form1.PNL_05_CBX04.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 4)
        Form1.PNL_05_CBX05.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 5)
        Form1.PNL_05_CBX06.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 6)
        Form1.PNL_05_CBX07.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 7)
        Form1.PNL_05_CBX08.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 8)
        Form1.PNL_05_CBX09.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 9)
        Form1.PNL_05_CBX10.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 10)
        Form1.PNL_05_CBX11.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 11)
        Form1.PNL_05_CBX12.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 12)

        '################################ PANEL 06 #######################################
        'Liaison domaines
        Dim COUNTER2 As Integer
        ' The two domain-link combos use slots 13 and 14. The "Afficher ce domaine" button appears
        ' only when the index is above 0, so both -1 and 0 hide it.
        For COUNTER2 = 0 To 1
            Dim cbx As System.Windows.Forms.ComboBox = Nothing
            Dim btn As System.Windows.Forms.Button = Nothing
            Select Case COUNTER2
                Case 0
                    cbx = Form1.PNL_06_CBX01
                    btn = Form1.PNL_06_BT1
                Case 1
                    cbx = Form1.PNL_06_CBX02
                    btn = Form1.PNL_06_BT2
            End Select

            cbx.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 13 + COUNTER2)
            If cbx.SelectedIndex > 0 Then
                btn.Visible = True
                btn.Text = "Afficher ce domaine"
            Else
                btn.Visible = False
            End If
        Next

        ' The choice panels of panel 06 start hidden every time a sequence is shown, whatever
        ' state they were in before.
        Form1.PNL_06_CHX_DOM1.Visible = False
        Form1.PNL_06_CHX_DOM2.Visible = False

        ' Every source list is cleared and refilled with its full domain before the chosen entries
        ' are removed from it below. Without the Clear, showing sequences one after another would
        ' pile up duplicate entries.
        For Each lst In LST_PNLDOM1
            lst.Items.Clear()
            lst.Items.AddRange(CIBLAGE.ID_to_DOMAINE(CIBLAGE.LISTBOX_to_ID(lst)))
        Next

        For Each lst In LST_PNLDOM2
            lst.Items.Clear()
            lst.Items.AddRange(CIBLAGE.ID_to_DOMAINE(CIBLAGE.LISTBOX_to_ID(lst)))
        Next

        ' All three chosen-item lists are emptied so that the previous sequence's choices never
        ' remain.
        Form1.PNL_06_LSTTEMP1.Items.Clear()
        Form1.PNL_06_LSTTEMP2.Items.Clear()
        Form1.PNL_06_LSTTEMP3.Items.Clear()
        'Domaine 1
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 15).length > 0 Then
            Form1.PNL_06_LSTTEMP1.Items.AddRange(Form1.DATA_SEQUENCE(ID_SEQUENCE, 15))
            ' An emptied list is stored as {""}; that entry is not an item of the list.
            Form1.PNL_06_LSTTEMP1.Items.Remove("")

            ' Each chosen item holds a three-character code at positions 0 to 2 and its entry text
            ' from position 4. The code picks the source list, and the first source entry with the
            ' same text is removed, so a chosen entry never shows in both lists. If nothing
            ' matches, POS stays -1 and nothing is removed. An item shorter than four characters
            ' would throw in Substring.
            For Each ITEM_DOM As String In Form1.PNL_06_LSTTEMP1.Items
                If ITEM_DOM <> "" Then
                    Dim CT As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, ITEM_DOM.Substring(0, 3))
                    Dim POS As Integer = -1

                    Dim counter5 As Object
                    For counter5 = 0 To CT(0).items.count - 1
                        If ITEM_DOM.Substring(4, ITEM_DOM.Length - 4).ToString = CT(0).items(counter5).ToString Then
                            POS = counter5
                            Exit For
                        End If
                    Next

                    If POS >= 0 Then CT(0).Items.RemoveAt(POS)
                End If
            Next
        End If

        'Domaine 2
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 16).length > 0 Then
            Form1.PNL_06_LSTTEMP2.Items.AddRange(Form1.DATA_SEQUENCE(ID_SEQUENCE, 16))
            ' An emptied list is stored as {""}; that entry is not an item of the list.
            Form1.PNL_06_LSTTEMP2.Items.Remove("")

            ' Same removal for the second domain list. The group argument is again 0, so the
            ' three-character code alone decides which source list loses the entry.
            For Each ITEM_DOM As String In Form1.PNL_06_LSTTEMP2.Items
                If ITEM_DOM <> "" Then
                    Dim CT As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, ITEM_DOM.Substring(0, 3))
                    Dim POS As Integer = -1

                    Dim counter5 As Object
                    For counter5 = 0 To CT(0).items.count - 1
                        If ITEM_DOM.Substring(4, ITEM_DOM.Length - 4).ToString = CT(0).items(counter5).ToString Then
                            POS = counter5
                            Exit For
                        End If
                    Next

                    If POS >= 0 Then CT(0).Items.RemoveAt(POS)
                End If
            Next
        End If

        'Vocabulaire
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 17).length > 0 Then
            Form1.PNL_06_LSTTEMP3.Items.AddRange(Form1.DATA_SEQUENCE(ID_SEQUENCE, 17))
            ' An emptied list is stored as {""}; that entry is not an item of the list.
            Form1.PNL_06_LSTTEMP3.Items.Remove("")

            ' Same removal for the vocabulary items in slot 17, using the same code-and-text
            ' layout of each item.
            For Each ITEM_DOM As String In Form1.PNL_06_LSTTEMP3.Items
                If ITEM_DOM <> "" Then
                    Dim CT As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, ITEM_DOM.Substring(0, 3))
                    Dim POS As Integer = -1

                    Dim counter5 As Object
                    For counter5 = 0 To CT(0).items.count - 1
                        If ITEM_DOM.Substring(4, ITEM_DOM.Length - 4).ToString = CT(0).items(counter5).ToString Then
                            POS = counter5
                            Exit For
                        End If
                    Next

                    If POS >= 0 Then CT(0).Items.RemoveAt(POS)
                End If
            Next
        End If

        '################################ PANEL 07 #######################################
        Form1.PNL_07_TBX01.Text = Form1.DATA_SEQUENCE(ID_SEQUENCE, 19)
        ' Slot 20 is also read by _DATA_DIVERSITE_PROJETS, where values 1 to 11 are counted as
        ' activity categories 0 to 10.
        Form1.PNL_07_CBX01.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 20)
        Form1.PNL_07_TBX02.Text = Form1.DATA_SEQUENCE(ID_SEQUENCE, 21)

        ' After _DATA_OPEN these slots hold the strings "True" or "False", and Checked receives
        ' them through late-bound conversion.
        Form1.PNL_07_CHK01.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 22)
        Form1.PNL_07_CHK02.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 23)
        Form1.PNL_07_CHK03.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 24)
        Form1.PNL_07_CHK04.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 25)
        Form1.PNL_07_CHK05.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 26)
        Form1.PNL_07_CHK06.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 27)
        Form1.PNL_07_CHK07.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 28)
        Form1.PNL_07_CHK08.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 29)
        Form1.PNL_07_CHK09.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 30)
        Form1.PNL_07_CHK10.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 31)
        Form1.PNL_07_CHK11.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 32)
        Form1.PNL_07_CHK12.Checked = Form1.DATA_SEQUENCE(ID_SEQUENCE, 33)

        ' Setting NUM2 can raise NUM3, whose handler stores it, so the end year is read first.
        Dim annee_fin As Object = Form1.DATA_SEQUENCE(ID_SEQUENCE, 36)
        Form1.PNL_07_NUM1.Value = Form1.DATA_SEQUENCE(ID_SEQUENCE, 34)
        Form1.PNL_07_NUM2.Value = Form1.DATA_SEQUENCE(ID_SEQUENCE, 35)
        Form1.PNL_07_NUM3.Value = annee_fin

        Form1.PNL_07_TBX03.Text = Form1.DATA_SEQUENCE(ID_SEQUENCE, 37)

        ' Slot 39 is copied before the radio buttons are set. If the radio change raises
        ' _DATA_SEQUENCE_MODIF, its radio branch blanks slot 39 and clears both lists, and the
        ' stored indexes would be lost.
        Dim domaine_d As Object = Form1.DATA_SEQUENCE(ID_SEQUENCE, 39)


        ' A value of "True" or "False" loaded from the file compares equal to True or False
        ' through late binding, so loaded and edited sequences take the same branch.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 38) = True Then
            Form1.PNL_07_RDBT1.Checked = True
        Else
            Form1.PNL_07_RDBT2.Checked = True
        End If

        Form1.PNL_07_LST1.ClearSelected()
        Form1.PNL_07_LST2.ClearSelected()

        ' Slot 38 picks the list that receives the saved indexes, the same list that the LST
        ' branch of _DATA_SEQUENCE_MODIF read them from.
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 38) = True Then
            lst = Form1.PNL_07_LST1
        Else
            lst = Form1.PNL_07_LST2
        End If

        ' For example, "2¤5" splits into {"2","5"}, and the For Each with an Integer loop variable
        ' converts each piece, selecting rows 2 and 5. A single "3" goes through the one-element
        ' branch and selects row 3. A non-numeric piece, or a row past the end of the list,
        ' throws.
        If domaine_d <> "" Then
            Dim items As Object() = Nothing


            If domaine_d.ToString.Contains("¤") Then
                items = domaine_d.ToString.Split("¤")
            Else
                ReDim items(0)
                items(0) = domaine_d.ToString
            End If


            If items.Length > 0 Then
                For Each itemx As Integer In items
                    lst.SetSelected(itemx, True)
                Next
            End If


        End If

        '################################ PANEL 08 #######################################
        For Each lst In LST_PNLDOM3
            ' The panel-08 source lists are rebuilt the same way as panel 06. Entries returned as
            ' Nothing are skipped.
            If lst IsNot Nothing Then

                lst.Items.Clear()
                lst.Items.AddRange(CIBLAGE.ID_to_DOMAINE(CIBLAGE.LISTBOX_to_ID(lst)))
            End If
        Next

        ' Slot 40 is restored with the same {""} handling and removal from source lists as panel
        ' 06. The source list is found with group 0 and the item's three-character code.
        Form1.PNL_08_LSTTEMP1.Items.Clear()
        If Form1.DATA_SEQUENCE(ID_SEQUENCE, 40).length > 0 Then
            Form1.PNL_08_LSTTEMP1.Items.AddRange(Form1.DATA_SEQUENCE(ID_SEQUENCE, 40))
            ' An emptied list is stored as {""}; that entry is not an item of the list.
            Form1.PNL_08_LSTTEMP1.Items.Remove("")

            For Each ITEM_DOM As String In Form1.PNL_08_LSTTEMP1.Items
                If ITEM_DOM <> "" Then
                    Dim CT As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, ITEM_DOM.Substring(0, 3))
                    Dim POS As Integer = -1

                    Dim counter5 As Object
                    For counter5 = 0 To CT(0).items.count - 1
                        If ITEM_DOM.Substring(4, ITEM_DOM.Length - 4).ToString = CT(0).items(counter5).ToString Then
                            POS = counter5
                            Exit For
                        End If
                    Next

                    If POS >= 0 Then CT(0).Items.RemoveAt(POS)
                End If
            Next
        End If
        ' The panel-08 combo and choice panel are not stored in any slot, so they are reset on
        ' every display.
        Form1.PNL_08_CBX01.SelectedIndex = -1
        Form1.PNL_08_CHX_DOM.Visible = False


        'Partie F
        Form1.PNL_08_TBX01.Text = Form1.DATA_SEQUENCE(ID_SEQUENCE, 41)
        ' Part F fields come from slots 41 to 47: two text boxes and five combo-box indexes.
        Form1.PNL_08_CBX02.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 42)
        Form1.PNL_08_TBX02.Text = Form1.DATA_SEQUENCE(ID_SEQUENCE, 43)
        Form1.PNL_08_CBX03.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 44)
        Form1.PNL_08_CBX04.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 45)
        Form1.PNL_08_CBX05.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 46)
        Form1.PNL_08_CBX06.SelectedIndex = Form1.DATA_SEQUENCE(ID_SEQUENCE, 47)

        '################################ PANEL 09 #######################################
        'Nombre et organisation des séances
        Form1.PNL_09_NUM1.Value = Form1.DATA_SEQUENCE(ID_SEQUENCE, 48)

        ' Session buttons mark the active session by being disabled, which is how
        ' _DATA_SEANCE_MODIF finds it. This loop disables BT1 and enables BT2 to BT6, so every
        ' display starts on session 1.
        Form1.PNL_09_BT1.Enabled = False
        For SEQUENCE = 1 To 6
            Dim btn As Button = Nothing
            Select Case SEQUENCE
                Case 1
                    btn = Form1.PNL_09_BT1
                Case 2
                    btn = Form1.PNL_09_BT2
                Case 3
                    btn = Form1.PNL_09_BT3
                Case 4
                    btn = Form1.PNL_09_BT4
                Case 5
                    btn = Form1.PNL_09_BT5
                Case 6
                    btn = Form1.PNL_09_BT6
            End Select

            ' Only the BT1 pass highlights the button, moves the marker PNL_09_L1 to 15 pixels
            ' right of its X, relabels the header and loads the session. The other five passes
            ' only enable the button and paint it white.
            If btn Is Form1.PNL_09_BT1 Then
                btn.Enabled = False
                btn.BackColor = Color.LightSteelBlue
                Form1.PNL_09_L1.Location = New Point(btn.Location.X + 15, Form1.PNL_09_L1.Location.Y)

                ' SEQUENCE is the 1-based loop counter, so the label reads n°1 while
                ' _DATA_SEANCE_AFF receives the 0-based index 0.
                Form1.PNL_09_LB01.Text = "Structuration" & vbCrLf & "de la séance n°" & SEQUENCE.ToString
                _DATA_SEANCE_AFF(SEQUENCE - 1)
            Else
                btn.Enabled = True
                btn.BackColor = Color.White
            End If
        Next
    End Sub
#End Region

#Region "Séances"
    ''' <summary>
    ''' Change handler for the session controls of panel 09. It writes into DATA_SEANCE(sequence in
    ''' PNL_00_MB01.Tag, active session, slot), where OBJET_to_VAR supplies the slot at (1) and the
    ''' value at (0), and it sets CONFIRMATION like the sequence handler does.
    ''' </summary>
    Public Sub _DATA_SEANCE_MODIF(ByVal sender As Object, ByVal e As System.EventArgs)
        Form1.CONFIRMATION = True
        Dim ID_SEQUENCE As Integer = Form1.PNL_00_MB01.Tag
        Dim valeur As Object = CIBLAGE.OBJET_to_VAR(sender)
        Dim ID_SEANCE As Integer

        ' The active session is the first disabled button in the order BT1 to BT6. For example, if
        ' BT3 is the first disabled one, ID_SEANCE is 2. If none is disabled, ID_SEANCE keeps the
        ' Integer default 0.
        If Form1.PNL_09_BT1.Enabled = False Then
            ID_SEANCE = 0
        ElseIf Form1.PNL_09_BT2.Enabled = False Then
            ID_SEANCE = 1
        ElseIf Form1.PNL_09_BT3.Enabled = False Then
            ID_SEANCE = 2
        ElseIf Form1.PNL_09_BT4.Enabled = False Then
            ID_SEANCE = 3
        ElseIf Form1.PNL_09_BT5.Enabled = False Then
            ID_SEANCE = 4
        ElseIf Form1.PNL_09_BT6.Enabled = False Then
            ID_SEANCE = 5
        End If

        ' Slot 2 does not take valeur(0). It is rebuilt from PNL_09_LST in list order, joined with
        ' ¤; for example, the items "Evaluation" and "Projet musical" give "Evaluation¤Projet
        ' musical", and an empty list gives "".
        If valeur(1) = 2 Then
            Dim mystring As String = ""
            If Form1.PNL_09_LST.Items.Count > 0 Then
                Dim element2 As Object
                Dim seperateur As String
                For Each element2 In Form1.PNL_09_LST.Items
                    seperateur = "¤"
                    ' The last item is detected by reference (Is), not by position, so the
                    ' separator is dropped for the element that is the same object as the final
                    ' item.
                    If element2 Is Form1.PNL_09_LST.Items(Form1.PNL_09_LST.Items.Count - 1) Then
                        seperateur = ""
                    End If
                    mystring = mystring + element2 + seperateur
                Next
            End If
            Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 2) = mystring
        Else
            ' Every other session slot stores the control's value as returned, with no conversion.
            Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, valeur(1)) = valeur(0)
        End If
    End Sub

    ''' <summary>
    ''' Shows session ID_SEANCE (0 to 5) of the current sequence in panel 09. The combo, text boxes
    ''' and the four activity check boxes are rebuilt from DATA_SEANCE slots 0 to 7.
    ''' </summary>
    Public Sub _DATA_SEANCE_AFF(ByVal ID_SEANCE As Integer)
        Dim ID_SEQUENCE As Integer = Form1.PNL_00_MB01.Tag

        Dim TAB As String()
        TAB = Nothing

        Form1.PNL_09_CBX1.SelectedIndex = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 0)
        Form1.PNL_09_TBX0.Text = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 1)

        ' The activity list is emptied, and slot 2 is split into TAB: on ¤ when it holds one,
        ' otherwise as a one-element array. An empty slot leaves TAB Nothing, and all four boxes
        ' stay unchecked.
        Form1.PNL_09_LST.Items.Clear()
        If Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 2).ToString <> "" Then
            If Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 2).ToString.Contains("¤") Then
                TAB = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 2).ToString.Split("¤")
            Else
                ReDim TAB(0)
                TAB(0) = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 2).ToString
            End If
        End If

        ' All four boxes are cleared first so that a box ticked for the previously shown session
        ' does not stay ticked.
        Form1.PNL_09_CHK1.Checked = False
        Form1.PNL_09_CHK2.Checked = False
        Form1.PNL_09_CHK3.Checked = False
        Form1.PNL_09_CHK4.Checked = False

        ' Only the four exact activity names tick a box; any other stored entry is ignored here.
        If TAB IsNot Nothing Then
            Dim elem As String
            For Each elem In TAB
                Select Case elem
                    Case "Projet musical"
                        Form1.PNL_09_CHK1.Checked = True
                    Case "Pratique d'audition"
                        Form1.PNL_09_CHK2.Checked = True
                    Case "Evaluation"
                        Form1.PNL_09_CHK3.Checked = True
                    Case "Autre activité"
                        Form1.PNL_09_CHK4.Checked = True
                End Select
            Next

        End If

        ' Slots 3 to 7 fill the five text boxes of panel 09 in order.
        Form1.PNL_09_TBX01.Text = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 3)
        Form1.PNL_09_TBX02.Text = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 4)
        Form1.PNL_09_TBX03.Text = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 5)
        Form1.PNL_09_TBX04.Text = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 6)
        Form1.PNL_09_TBX05.Text = Form1.DATA_SEANCE(ID_SEQUENCE, ID_SEANCE, 7)


    End Sub

#End Region

#Region "Ecriture / Lecture"

    ''' <summary>
    ''' Loads Form1.FILENAME into the two data arrays and returns True, or False on any failure; the
    ''' function has no declared type, so the Boolean comes back as Object. Each sequence n is read
    ''' from the element SEQUENCE_(n+1) under the root, using the same element and attribute names
    ''' that _DATA_WRITE produces.
    ''' </summary>
    Public Function _DATA_OPEN()
        Dim TEST As Boolean = True
        Dim XML_doc As New System.Xml.XmlDocument
        ' With no XmlResolver, the document does not fetch external DTDs or entities while
        ' loading.
        XML_doc.XmlResolver = Nothing
        ' A file that cannot be opened or parsed returns False before any slot has changed.
        Try
            XML_doc.Load(Form1.FILENAME)
        Catch ex As Exception
            TEST = False
        End Try

        If TEST = True Then
            Dim SEQUENCE As Integer
            Dim SEANCE As Integer
            Dim root As Xml.XmlNode = XML_doc.DocumentElement

            ' Element lookups by name return Nothing when the element is absent, and the next
            ' .Attributes or .InnerText call throws, which is caught below as False. Sequences
            ' read before that point are already overwritten, and later ones keep their earlier
            ' contents. Every value arrives as a string and is converted late-bound where it is
            ' used.
            Try
                For SEQUENCE = 0 To 23
                    'E01
                    Form1.DATA_SEQUENCE(SEQUENCE, 0) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E01").InnerText
                    ' Renaming an element or attribute here without the same change in _DATA_WRITE
                    ' breaks round-tripping, because each slot is found only by these names.
                    Form1.DATA_SEQUENCE(SEQUENCE, 1) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E01").Attributes("AT1").Value
                    'E02
                    Form1.DATA_SEQUENCE(SEQUENCE, 2) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E02").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 3) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E02").Attributes("AT2").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 4) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E02").Attributes("AT3").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 5) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E02").Attributes("AT4").Value
                    'E03
                    Form1.DATA_SEQUENCE(SEQUENCE, 6) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E03").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 7) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E03").Attributes("AT2").Value
                    'E04
                    Form1.DATA_SEQUENCE(SEQUENCE, 8) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E04").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 9) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E04").Attributes("AT2").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 10) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E04").Attributes("AT3").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 11) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E04").Attributes("AT4").Value

                    'E05
                    Form1.DATA_SEQUENCE(SEQUENCE, 12) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E05").Attributes("AT1").Value

                    'E06
                    Form1.DATA_SEQUENCE(SEQUENCE, 13) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 14) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06").Attributes("AT2").Value

                    'E06 DOM1
                    Dim compte As Integer
                    ' AT1 is the item count written by _DATA_WRITE. A count of 0 restores "", the
                    ' empty marker. A count of 1 keeps the whole text as one element without
                    ' splitting. Any other count splits on ¤; for example, AT1 3 with "x¤y¤z"
                    ' gives {"x","y","z"}. An emptied list saved as {""} has AT1 1 and comes back
                    ' as {""}.
                    compte = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("DOM1").Attributes("AT1").Value

                    Dim M_V As String()
                    M_V = Nothing
                    If compte = 0 Then
                        Form1.DATA_SEQUENCE(SEQUENCE, 15) = ""
                    ElseIf compte = 1 Then
                        ReDim M_V(0)
                        M_V(0) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("DOM1").InnerText
                        Form1.DATA_SEQUENCE(SEQUENCE, 15) = M_V
                    Else
                        M_V = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("DOM1").InnerText.Split("¤")
                        Form1.DATA_SEQUENCE(SEQUENCE, 15) = M_V
                    End If

                    'E06 DOM2
                    Dim compte2 As Integer
                    ' Same count rule for the second domain list in slot 16.
                    compte2 = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("DOM2").Attributes("AT1").Value
                    Dim M_V2 As String()
                    M_V2 = Nothing
                    If compte2 = 0 Then
                        Form1.DATA_SEQUENCE(SEQUENCE, 16) = ""
                    ElseIf compte2 = 1 Then
                        ReDim M_V2(0)
                        M_V2(0) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("DOM2").InnerText
                        Form1.DATA_SEQUENCE(SEQUENCE, 16) = M_V2
                    Else
                        M_V2 = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("DOM2").InnerText.Split("¤")
                        Form1.DATA_SEQUENCE(SEQUENCE, 16) = M_V2
                    End If

                    'E06 VOC
                    Dim compte3 As Integer
                    ' Same count rule for the vocabulary list in slot 17.
                    compte3 = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("VOC").Attributes("AT1").Value
                    Dim M_V3 As String()
                    M_V3 = Nothing
                    If compte3 = 0 Then
                        Form1.DATA_SEQUENCE(SEQUENCE, 17) = ""
                    ElseIf compte3 = 1 Then
                        ReDim M_V3(0)
                        M_V3(0) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("VOC").InnerText
                        Form1.DATA_SEQUENCE(SEQUENCE, 17) = M_V3
                    Else
                        M_V3 = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E06")("VOC").InnerText.Split("¤")
                        Form1.DATA_SEQUENCE(SEQUENCE, 17) = M_V3
                    End If

                    'E07
                    Form1.DATA_SEQUENCE(SEQUENCE, 19) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E07").InnerText
                    'E08
                    Form1.DATA_SEQUENCE(SEQUENCE, 20) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E08").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 21) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E08").InnerText
                    'E09
                    Form1.DATA_SEQUENCE(SEQUENCE, 22) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 23) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09").Attributes("AT2").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 24) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09").Attributes("AT3").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 25) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09").Attributes("AT4").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 26) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09").Attributes("AT5").Value

                    Form1.DATA_SEQUENCE(SEQUENCE, 27) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH1").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 28) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH1").Attributes("AT2").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 29) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH1").Attributes("AT3").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 30) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH1").Attributes("AT4").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 31) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH1").Attributes("AT5").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 32) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH1").Attributes("AT6").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 33) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH1").Attributes("AT7").Value

                    Form1.DATA_SEQUENCE(SEQUENCE, 34) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH2").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 35) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH2").Attributes("AT2").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 36) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH2").Attributes("AT3").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 37) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("CH2").InnerText

                    ' Slot 38 comes back as "True" or "False", and slot 39 as the ¤-joined index
                    ' string written by the panel-07 list branch.
                    Form1.DATA_SEQUENCE(SEQUENCE, 38) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("MAP").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 39) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E09")("MAP").Attributes("AT2").Value
                    'E10
                    Dim compte4 As Integer
                    ' Same count rule for the panel-08 domain list in slot 40.
                    compte4 = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E10")("DOMS").Attributes("AT1").Value
                    Dim M_V4 As String()
                    M_V4 = Nothing
                    If compte4 = 0 Then
                        Form1.DATA_SEQUENCE(SEQUENCE, 40) = ""
                    ElseIf compte4 = 1 Then
                        ReDim M_V4(0)
                        M_V4(0) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E10")("DOMS").InnerText
                        Form1.DATA_SEQUENCE(SEQUENCE, 40) = M_V4
                    Else
                        M_V4 = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E10")("DOMS").InnerText.Split("¤")
                        Form1.DATA_SEQUENCE(SEQUENCE, 40) = M_V4
                    End If
                    'E11
                    Form1.DATA_SEQUENCE(SEQUENCE, 41) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E11").InnerText
                    'E12
                    Form1.DATA_SEQUENCE(SEQUENCE, 42) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E12").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 43) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E12").InnerText
                    'E13
                    Form1.DATA_SEQUENCE(SEQUENCE, 44) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E13").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 45) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E13").Attributes("AT2").Value
                    'E14
                    Form1.DATA_SEQUENCE(SEQUENCE, 46) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E14").Attributes("AT1").Value
                    Form1.DATA_SEQUENCE(SEQUENCE, 47) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("E14").Attributes("AT2").Value

                    'SEANCES
                    Form1.DATA_SEQUENCE(SEQUENCE, 48) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES").Attributes("NB").Value


                    ' Each sequence has the session elements S1 to S6 under SEANCES.
                    For SEANCE = 0 To 5
                        Dim S As String = ""
                        Select Case SEANCE
                            Case 0
                                S = "S1"
                            Case 1
                                S = "S2"
                            Case 2
                                S = "S3"
                            Case 3
                                S = "S4"
                            Case 4
                                S = "S5"
                            Case 5
                                S = "S6"
                        End Select
                        ' The attributes LIEU, LIEU_INFO and ACT_ORDRE fill session slots 0 to 2.
                        ' The children PM, PA/PA1, PA/PA2, EV and AA fill slots 3 to 7.
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 0) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S).Attributes("LIEU").Value
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 1) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S).Attributes("LIEU_INFO").Value
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 2) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S).Attributes("ACT_ORDRE").Value
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 3) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S)("PM").InnerText
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 4) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S)("PA")("PA1").InnerText
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 5) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S)("PA")("PA2").InnerText
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 6) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S)("EV").InnerText
                        Form1.DATA_SEANCE(SEQUENCE, SEANCE, 7) = root("SEQUENCE_" & (SEQUENCE + 1).ToString)("SEANCES")(S)("AA").InnerText
                    Next
                Next

            Catch ex As Exception
                '-" GESTION DES ERREURS ="-
                TEST = False
            End Try
        End If

        ' TEST is False if either the load or the parse failed, and True only when all 24
        ' sequences were read.
        Return TEST
    End Function

    ''' <summary>
    ''' Rewrites Form1.FILENAME completely from the two arrays and returns True, or False if a save
    ''' fails. Nothing from the previous file is kept; the document is rebuilt in memory and saved
    ''' at the end.
    ''' </summary>
    Public Function _DATA_WRITE()
        Dim TEST As Boolean = True

        Dim XML_doc As New System.Xml.XmlDocument
        Dim XML_buffer As String

        ' The document starts as a bare PARCOURS root with a utf-8 declaration, and every
        ' SEQUENCE_n element is appended under it.
        XML_buffer = "<PARCOURS>" & "</PARCOURS>"

        XML_doc.LoadXml("<?xml version=""1.0"" encoding=""utf-8"" ?>" & XML_buffer)

        Try
            ' The empty document is saved and reloaded before anything is built. A path that
            ' cannot be written fails here and returns False before any work is done. Once this
            ' succeeds, the file holds only the empty root, and it still does if the final save
            ' fails.
            XML_doc.Save(Form1.FILENAME)
            XML_doc.Load(Form1.FILENAME)
        Catch ex As Exception
            TEST = False
        End Try

        If TEST = True Then

            '#####################################
            'BOUCLE SEQUENCES
            '#####################################
            Dim SEQUENCE As Integer
            ' One SEQUENCE_(n+1) element is made per sequence index n. Its children E01 to E14 and
            ' SEANCES are appended at the end of the pass, and _DATA_OPEN finds them by name, so
            ' their order does not affect reading.
            For SEQUENCE = 0 To 23
                'Déclaration des modules
                Dim module_sequence As System.Xml.XmlElement
                ' All elements are created from XML_doc so they can be appended to its tree. E06,
                ' E09 and E10 receive the sub-elements DOM1/DOM2/VOC, CH1/CH2/MAP and DOMS
                ' respectively.
                module_sequence = XML_doc.CreateElement("SEQUENCE" & "_" & (SEQUENCE + 1).ToString)
                Dim E01, E02, E03, E04, E05, E06, DOM1, DOM2, VOC, E07, E08, E09, CH1, CH2, MAP, E10, DOMS, E11, E12, E13, E14 As System.Xml.XmlElement

                E01 = XML_doc.CreateElement("E01")
                E02 = XML_doc.CreateElement("E02")
                E03 = XML_doc.CreateElement("E03")
                E04 = XML_doc.CreateElement("E04")
                E05 = XML_doc.CreateElement("E05")
                E06 = XML_doc.CreateElement("E06")
                DOM1 = XML_doc.CreateElement("DOM1")
                DOM2 = XML_doc.CreateElement("DOM2")
                VOC = XML_doc.CreateElement("VOC")
                E07 = XML_doc.CreateElement("E07")
                E08 = XML_doc.CreateElement("E08")
                E09 = XML_doc.CreateElement("E09")
                CH1 = XML_doc.CreateElement("CH1")
                CH2 = XML_doc.CreateElement("CH2")
                MAP = XML_doc.CreateElement("MAP")
                E10 = XML_doc.CreateElement("E10")
                DOMS = XML_doc.CreateElement("DOMS")
                E11 = XML_doc.CreateElement("E11")
                E12 = XML_doc.CreateElement("E12")
                E13 = XML_doc.CreateElement("E13")
                E14 = XML_doc.CreateElement("E14")

                Dim seances As System.Xml.XmlElement
                seances = XML_doc.CreateElement("SEANCES")

                'Assignation des attributs
                E01.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 1))
                E01.InnerText = Form1.DATA_SEQUENCE(SEQUENCE, 0)
                'E02
                E02.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 2))
                E02.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 3))
                E02.SetAttribute("AT3", Form1.DATA_SEQUENCE(SEQUENCE, 4))
                E02.SetAttribute("AT4", Form1.DATA_SEQUENCE(SEQUENCE, 5))
                'E03
                E03.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 6))
                E03.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 7))
                'E04
                E04.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 8))
                E04.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 9))
                E04.SetAttribute("AT3", Form1.DATA_SEQUENCE(SEQUENCE, 10))
                E04.SetAttribute("AT4", Form1.DATA_SEQUENCE(SEQUENCE, 11))
                'E05
                E05.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 12))
                'E06
                E06.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 13))
                E06.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 14))



                ' Each list slot holds either a String array or "". The late-bound .length gives
                ' the element count for both, and that count is what AT1 records.
                Dim lst_D1 As Object = Form1.DATA_SEQUENCE(SEQUENCE, 15)
                Dim str_D1 As String = ""
                Dim lst_D2 As Object = Form1.DATA_SEQUENCE(SEQUENCE, 16)
                Dim str_D2 As String = ""
                Dim lst_D3 As Object = Form1.DATA_SEQUENCE(SEQUENCE, 17)
                Dim str_D3 As String = ""

                ' Items are joined with ¤ and nothing follows the last one. {"a","b","c"} gives
                ' "a¤b¤c" with AT1 3, {""} gives "" with AT1 1, and "" gives "" with AT1 0. An
                ' item containing ¤ would split into more pieces when read back, so items must not
                ' contain it.
                DOM1.SetAttribute("AT1", lst_D1.length)
                If lst_D1.length > 0 Then
                    Dim counter As Object
                    For counter = 0 To lst_D1.length - 1

                        Dim separateur As String = "¤"
                        If counter = lst_D1.length - 1 Then
                            separateur = ""
                        End If
                        str_D1 = str_D1 & lst_D1(counter).ToString & separateur
                    Next
                End If
                'E06 DOM1
                DOM1.InnerText = str_D1

                ' Same serialisation for the second domain list.
                DOM2.SetAttribute("AT1", lst_D2.length)
                If lst_D2.length > 0 Then
                    Dim counter As Object
                    For counter = 0 To lst_D2.length - 1

                        Dim separateur As String = "¤"
                        If counter = lst_D2.length - 1 Then
                            separateur = ""
                        End If
                        str_D2 = str_D2 & lst_D2(counter).ToString & separateur
                    Next
                End If
                'E06 DOM2
                DOM2.InnerText = str_D2

                ' Same serialisation for the vocabulary list.
                VOC.SetAttribute("AT1", lst_D3.length)
                If lst_D3.length > 0 Then
                    Dim counter As Object
                    For counter = 0 To lst_D3.length - 1

                        Dim separateur As String = "¤"
                        If counter = lst_D3.length - 1 Then
                            separateur = ""
                        End If
                        str_D3 = str_D3 & lst_D3(counter).ToString & separateur
                    Next
                End If
                'E06 VOC
                VOC.InnerText = str_D3

                'E07
                E07.InnerText = Form1.DATA_SEQUENCE(SEQUENCE, 19)
                'E08
                E08.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 20))
                E08.InnerText = Form1.DATA_SEQUENCE(SEQUENCE, 21)
                'E09
                E09.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 22))
                E09.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 23))
                E09.SetAttribute("AT3", Form1.DATA_SEQUENCE(SEQUENCE, 24))
                E09.SetAttribute("AT4", Form1.DATA_SEQUENCE(SEQUENCE, 25))
                E09.SetAttribute("AT5", Form1.DATA_SEQUENCE(SEQUENCE, 26))
                'E09 CH1
                CH1.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 27))
                CH1.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 28))
                CH1.SetAttribute("AT3", Form1.DATA_SEQUENCE(SEQUENCE, 29))
                CH1.SetAttribute("AT4", Form1.DATA_SEQUENCE(SEQUENCE, 30))
                CH1.SetAttribute("AT5", Form1.DATA_SEQUENCE(SEQUENCE, 31))
                CH1.SetAttribute("AT6", Form1.DATA_SEQUENCE(SEQUENCE, 32))
                CH1.SetAttribute("AT7", Form1.DATA_SEQUENCE(SEQUENCE, 33))
                'E09 CH2
                CH2.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 34))
                CH2.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 35))
                CH2.SetAttribute("AT3", Form1.DATA_SEQUENCE(SEQUENCE, 36))
                CH2.InnerText = Form1.DATA_SEQUENCE(SEQUENCE, 37)
                'E09 MAP
                MAP.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 38))
                MAP.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 39))
                'E10
                Dim lst_DOMS As Object = Form1.DATA_SEQUENCE(SEQUENCE, 40)
                Dim str_DOMS As String = ""
                DOMS.SetAttribute("AT1", lst_DOMS.length)
                If lst_DOMS.length > 0 Then
                    Dim counter As Object
                    For counter = 0 To lst_DOMS.length - 1

                        Dim separateur As String = "¤"
                        If counter = lst_DOMS.length - 1 Then
                            separateur = ""
                        End If
                        str_DOMS = str_DOMS & lst_DOMS(counter).ToString & separateur
                    Next
                End If

                DOMS.InnerText = str_DOMS
                'E11
                E11.InnerText = Form1.DATA_SEQUENCE(SEQUENCE, 41)
                'E12
                E12.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 42))
                E12.InnerText = Form1.DATA_SEQUENCE(SEQUENCE, 43)
                'E13
                E13.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 44))
                E13.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 45))
                'E14
                E14.SetAttribute("AT1", Form1.DATA_SEQUENCE(SEQUENCE, 46))
                E14.SetAttribute("AT2", Form1.DATA_SEQUENCE(SEQUENCE, 47))
                'SEANCES
                seances.SetAttribute("NB", Form1.DATA_SEQUENCE(SEQUENCE, 48))

                Dim SEANCE As Integer
                ' Each pass creates all six elements S1 to S6 but fills and appends only the one
                ' for its index, so SEANCES ends up with S1 to S6 in order.
                For SEANCE = 0 To 5
                    Dim module_seance As System.Xml.XmlElement = Nothing
                    Dim S1, S2, S3, S4, S5, S6 As System.Xml.XmlElement
                    Dim PM, PA, PA1, PA2, EV, AA As System.Xml.XmlElement
                    S1 = XML_doc.CreateElement("S1")
                    S2 = XML_doc.CreateElement("S2")
                    S3 = XML_doc.CreateElement("S3")
                    S4 = XML_doc.CreateElement("S4")
                    S5 = XML_doc.CreateElement("S5")
                    S6 = XML_doc.CreateElement("S6")
                    PM = XML_doc.CreateElement("PM")
                    PA = XML_doc.CreateElement("PA")
                    PA1 = XML_doc.CreateElement("PA1")
                    PA2 = XML_doc.CreateElement("PA2")
                    EV = XML_doc.CreateElement("EV")
                    AA = XML_doc.CreateElement("AA")

                    ' The element name carries the session index, and _DATA_OPEN looks it up again
                    ' by that name.
                    Select Case SEANCE
                        Case 0
                            module_seance = S1
                        Case 1
                            module_seance = S2
                        Case 2
                            module_seance = S3
                        Case 3
                            module_seance = S4
                        Case 4
                            module_seance = S5
                        Case 5
                            module_seance = S6
                    End Select
                    module_seance.SetAttribute("LIEU", Form1.DATA_SEANCE(SEQUENCE, SEANCE, 0))
                    module_seance.SetAttribute("LIEU_INFO", Form1.DATA_SEANCE(SEQUENCE, SEANCE, 1))
                    module_seance.SetAttribute("ACT_ORDRE", Form1.DATA_SEANCE(SEQUENCE, SEANCE, 2))
                    PM.InnerText = Form1.DATA_SEANCE(SEQUENCE, SEANCE, 3)
                    PA1.InnerText = Form1.DATA_SEANCE(SEQUENCE, SEANCE, 4)
                    PA2.InnerText = Form1.DATA_SEANCE(SEQUENCE, SEANCE, 5)
                    EV.InnerText = Form1.DATA_SEANCE(SEQUENCE, SEANCE, 6)
                    AA.InnerText = Form1.DATA_SEANCE(SEQUENCE, SEANCE, 7)
                    ' PA1 and PA2 are nested under PA because _DATA_OPEN reads them with the path
                    ' (S)("PA")("PA1") and (S)("PA")("PA2").
                    PA.AppendChild(PA1)
                    PA.AppendChild(PA2)
                    module_seance.AppendChild(PM)
                    module_seance.AppendChild(PA)
                    module_seance.AppendChild(EV)
                    module_seance.AppendChild(AA)
                    'Ajout des sous modules à la séance
                    seances.AppendChild(module_seance)

                Next

                'Ajout des sous-modules aux modules E06, E09 et E10
                E06.AppendChild(DOM1)
                E06.AppendChild(DOM2)
                E06.AppendChild(VOC)
                E09.AppendChild(CH1)
                E09.AppendChild(CH2)
                E09.AppendChild(MAP)
                E10.AppendChild(DOMS)

                'Ajout des modules à la séquence
                module_sequence.AppendChild(E01)
                module_sequence.AppendChild(E02)
                module_sequence.AppendChild(E03)
                module_sequence.AppendChild(E04)
                module_sequence.AppendChild(E05)
                module_sequence.AppendChild(E06)
                module_sequence.AppendChild(E07)
                module_sequence.AppendChild(E08)
                module_sequence.AppendChild(E09)
                module_sequence.AppendChild(E10)
                module_sequence.AppendChild(E11)
                module_sequence.AppendChild(E12)
                module_sequence.AppendChild(E13)
                module_sequence.AppendChild(E14)

                'Saisie du modules SEANCES
                module_sequence.AppendChild(seances)

                'Saisie du module_sequence à la racine
                XML_doc.DocumentElement.AppendChild(module_sequence)


            Next

            ' A failure here, such as a locked file, returns False, and the file keeps only the
            ' empty root saved earlier.
            Try
                XML_doc.Save(Form1.FILENAME)
            Catch ex As Exception

                TEST = False

            End Try
        End If

        Return TEST
    End Function
#End Region

#End Region

#Region "Gestion des statistiques"

    ''' <summary>
    ''' Splits the 24 sequences into four groups of six (0–5, 6–11, 12–17, 18–23) and counts the
    ''' slot-20 values 1 to 11 of each group into eleven categories. It paints an 11-by-4 grid of
    ''' panels green or grey, then three summary panels per group. The first summary covers
    ''' categories 0 to 3, the second 4 to 8 and the third 9 to 10.
    ''' </summary>
    Public Sub _DATA_DIVERSITE_PROJETS()
        Dim couleurx As Color
        Dim couleury As Color
        Dim couleurz As Color
        Dim SEQUENCE As Integer


        For SEQUENCE = 0 To 3
            ' Because the array is declared with bounds inside the loop, it is allocated again on
            ' every group pass, so each group's counts start at zero.
            Dim ACTIVITES(10) As Integer

            Dim SUB_S As Integer
            'ACTIVITES
            For SUB_S = 0 To 5
                ' The sequence index is SEQUENCE*6+SUB_S; for example, group 2 with SUB_S 3 is
                ' sequence 15. A value of -1, 0 or above 11 matches no Case and is not counted.
                Select Case Form1.DATA_SEQUENCE((SEQUENCE * 6) + SUB_S, 20)
                    Case 1
                        ACTIVITES(0) = ACTIVITES(0) + 1

                    Case 2
                        ACTIVITES(1) = ACTIVITES(1) + 1

                    Case 3
                        ACTIVITES(2) = ACTIVITES(2) + 1

                    Case 4
                        ACTIVITES(3) = ACTIVITES(3) + 1

                    Case 5
                        ACTIVITES(4) = ACTIVITES(4) + 1

                    Case 6
                        ACTIVITES(5) = ACTIVITES(5) + 1

                    Case 7
                        ACTIVITES(6) = ACTIVITES(6) + 1

                    Case 8
                        ACTIVITES(7) = ACTIVITES(7) + 1

                    Case 9
                        ACTIVITES(8) = ACTIVITES(8) + 1

                    Case 10
                        ACTIVITES(9) = ACTIVITES(9) + 1

                    Case 11
                        ACTIVITES(10) = ACTIVITES(10) + 1

                End Select

            Next

            Dim ITM As Integer
            ' The panel number is ITM*4 + SEQUENCE + 1, so category 2 in group 1 lands on
            ' PNL_02_PNL10.
            For ITM = 0 To 10
                Dim pnl As System.Windows.Forms.Panel = Nothing
                Select Case ITM
                    Case 0
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL01
                            Case 1
                                pnl = Form1.PNL_02_PNL02
                            Case 2
                                pnl = Form1.PNL_02_PNL03
                            Case 3
                                pnl = Form1.PNL_02_PNL04
                        End Select
                    Case 1
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL05
                            Case 1
                                pnl = Form1.PNL_02_PNL06
                            Case 2
                                pnl = Form1.PNL_02_PNL07
                            Case 3
                                pnl = Form1.PNL_02_PNL08
                        End Select
                    Case 2
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL09
                            Case 1
                                pnl = Form1.PNL_02_PNL10
                            Case 2
                                pnl = Form1.PNL_02_PNL11
                            Case 3
                                pnl = Form1.PNL_02_PNL12
                        End Select
                    Case 3
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL13
                            Case 1
                                pnl = Form1.PNL_02_PNL14
                            Case 2
                                pnl = Form1.PNL_02_PNL15
                            Case 3
                                pnl = Form1.PNL_02_PNL16
                        End Select
                    Case 4
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL17
                            Case 1
                                pnl = Form1.PNL_02_PNL18
                            Case 2
                                pnl = Form1.PNL_02_PNL19
                            Case 3
                                pnl = Form1.PNL_02_PNL20
                        End Select
                    Case 5
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL21
                            Case 1
                                pnl = Form1.PNL_02_PNL22
                            Case 2
                                pnl = Form1.PNL_02_PNL23
                            Case 3
                                pnl = Form1.PNL_02_PNL24
                        End Select
                    Case 6
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL25
                            Case 1
                                pnl = Form1.PNL_02_PNL26
                            Case 2
                                pnl = Form1.PNL_02_PNL27
                            Case 3
                                pnl = Form1.PNL_02_PNL28
                        End Select
                    Case 7
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL29
                            Case 1
                                pnl = Form1.PNL_02_PNL30
                            Case 2
                                pnl = Form1.PNL_02_PNL31
                            Case 3
                                pnl = Form1.PNL_02_PNL32
                        End Select
                    Case 8
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL33
                            Case 1
                                pnl = Form1.PNL_02_PNL34
                            Case 2
                                pnl = Form1.PNL_02_PNL35
                            Case 3
                                pnl = Form1.PNL_02_PNL36
                        End Select
                    Case 9
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL37
                            Case 1
                                pnl = Form1.PNL_02_PNL38
                            Case 2
                                pnl = Form1.PNL_02_PNL39
                            Case 3
                                pnl = Form1.PNL_02_PNL40
                        End Select
                    Case 10
                        Select Case SEQUENCE
                            Case 0
                                pnl = Form1.PNL_02_PNL41
                            Case 1
                                pnl = Form1.PNL_02_PNL42
                            Case 2
                                pnl = Form1.PNL_02_PNL43
                            Case 3
                                pnl = Form1.PNL_02_PNL44
                        End Select
                End Select

                ' A category that occurs turns its panel green, and its Tag becomes
                ' "category¤group", for example "2¤1". Otherwise the panel is WhiteSmoke and its
                ' Tag is "".
                If ACTIVITES(ITM) > 0 Then
                    pnl.BackColor = Color.DarkSeaGreen
                    pnl.Tag = ITM.ToString & "¤" & SEQUENCE.ToString
                Else
                    pnl.BackColor = Color.WhiteSmoke
                    pnl.Tag = ""
                End If

            Next

            ' TEST_ARR records only whether each of categories 0 to 3 occurs, not how often. For
            ' example, counts {2,0,1,0} become flags {1,0,1,0}, which sum to 2.
            Dim TEST_ARR(3) As Integer

            Dim COUNTER_ARR As Integer
            For COUNTER_ARR = 0 To 3
                If ACTIVITES(COUNTER_ARR) > 0 Then
                    TEST_ARR(COUNTER_ARR) = 1
                Else
                    TEST_ARR(COUNTER_ARR) = 0
                End If

            Next

            ' The first summary colour depends on how many distinct categories among 0 to 3 occur:
            ' none gives WhiteSmoke, one gives Gold, and two or more give DarkSeaGreen, so the
            ' example above is green. The other two colours turn green as soon as any count in
            ' their range is above zero.
            couleurx = Color.WhiteSmoke
            couleury = Color.WhiteSmoke
            couleurz = Color.WhiteSmoke

            'Dispositifs
            If (TEST_ARR(0) + TEST_ARR(1) + TEST_ARR(2) + TEST_ARR(3)) < 1 Then
                couleurx = Color.WhiteSmoke
            ElseIf (TEST_ARR(0) + TEST_ARR(1) + TEST_ARR(2) + TEST_ARR(3)) = 1 Then
                couleurx = Color.Gold
            ElseIf (TEST_ARR(0) + TEST_ARR(1) + TEST_ARR(2) + TEST_ARR(3)) > 1 Then
                couleurx = Color.DarkSeaGreen
            End If

            'Jeux
            If (ACTIVITES(4) + ACTIVITES(5) + ACTIVITES(6) + ACTIVITES(7) + ACTIVITES(8)) < 1 Then
                couleury = Color.WhiteSmoke
            ElseIf (ACTIVITES(4) + ACTIVITES(5) + ACTIVITES(6) + ACTIVITES(7) + ACTIVITES(8)) > 0 Then
                couleury = Color.DarkSeaGreen
            End If

            'Arts
            If (ACTIVITES(9) + ACTIVITES(10)) < 1 Then
                couleurz = Color.WhiteSmoke
            ElseIf (ACTIVITES(9) + ACTIVITES(10)) > 0 Then
                couleurz = Color.DarkSeaGreen
            End If

            ' Group g paints the summary panels B(g+1), B(g+5) and B(g+9); for example, group 1
            ' paints PNLB02, PNLB06 and PNLB10.
            Select Case SEQUENCE
                Case 0
                    Form1.PNL_02_PNLB01.BackColor = couleurx
                    Form1.PNL_02_PNLB05.BackColor = couleury
                    Form1.PNL_02_PNLB09.BackColor = couleurz
                Case 1
                    Form1.PNL_02_PNLB02.BackColor = couleurx
                    Form1.PNL_02_PNLB06.BackColor = couleury
                    Form1.PNL_02_PNLB10.BackColor = couleurz
                Case 2
                    Form1.PNL_02_PNLB03.BackColor = couleurx
                    Form1.PNL_02_PNLB07.BackColor = couleury
                    Form1.PNL_02_PNLB11.BackColor = couleurz
                Case 3
                    Form1.PNL_02_PNLB04.BackColor = couleurx
                    Form1.PNL_02_PNLB08.BackColor = couleury
                    Form1.PNL_02_PNLB12.BackColor = couleurz
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Tallies answers over all 24 sequences into STA(domain, answer, group). The group is the
    ''' sequence index divided into blocks of six, and the way an answer index is derived depends on
    ''' the domain. The loop at the end writes those counts into labels, plus a per-answer total in
    ''' column 4, or a bar chart for domain 6. Index 4 of the third dimension is never incremented;
    ''' the total labels add groups 0 to 3 instead.
    ''' </summary>
    Public Sub _DATA_STATISTIQUES()
        '********************************* DECLARATION DE L'ARRAY STATISTIQUES *********************************
        ' 1ERE DIMENSION : DOMAINES [17]
        ' 2EME DIMENSION : SELON LES REPONSES POSSIBLES [22]
        ' 3EME DIMENSION : ACTIVITES [5]
        Dim STA(16, 21, 4) As Integer

        '###################################################################################################
        ' CALCUL
        '###################################################################################################
        'DECLARATION DES VARIABLES-TEMPORAIRES
        Dim DOMAINE_TEMP As Integer
        Dim ACTIVITE_TEMP As Integer
        ' ID_ACTIVITE is the group index 0 to 3 used as the third STA index. REPONSE_TEMP is the
        ' answer index.
        Dim ID_ACTIVITE As Integer = 0

        'DOMAINES CONCERNES
        Dim CONDITION() As Integer = Nothing
        Dim REPONSE_TEMP As Integer = 0

        ' The outer loop runs over the 17 domain rows and the inner loop over the 24 sequences, so
        ' each sequence is visited once per domain.
        For DOMAINE_TEMP = 0 To 16
            For ACTIVITE_TEMP = 0 To 23
                '####################################
                Select Case ACTIVITE_TEMP
                    ' Sequences come in blocks of six; for example, sequence 13 belongs to group
                    ' 2.
                    Case 0 To 5
                        ID_ACTIVITE = 0
                    Case 6 To 11
                        ID_ACTIVITE = 1
                    Case 12 To 17
                        ID_ACTIVITE = 2
                    Case 18 To 23
                        ID_ACTIVITE = 3
                End Select
                '####################################
                Select Case DOMAINE_TEMP
                    ' CONDITION lists the DATA_SEQUENCE slots read for the domain; for example,
                    ' domain 1 reads slots 2 and 3, and domains 6 to 11 all read the two domain
                    ' lists in slots 15 and 16.
                    Case 0
                        ReDim CONDITION(0)
                        CONDITION(0) = 1
                    Case 1
                        ReDim CONDITION(1)
                        CONDITION(0) = 2
                        CONDITION(1) = 3
                    Case 2
                        ReDim CONDITION(1)
                        CONDITION(0) = 4
                        CONDITION(1) = 5
                    Case 3
                        ReDim CONDITION(1)
                        CONDITION(0) = 6
                        CONDITION(1) = 7
                    Case 4
                        ReDim CONDITION(1)
                        CONDITION(0) = 8
                        CONDITION(1) = 10
                    Case 5
                        ReDim CONDITION(0)
                        CONDITION(0) = 12
                    Case 6
                        ReDim CONDITION(1)
                        CONDITION(0) = 15
                        CONDITION(1) = 16
                    Case 7 To 11
                        ReDim CONDITION(1)
                        CONDITION(0) = 15
                        CONDITION(1) = 16
                    Case 12
                        ReDim CONDITION(0)
                        CONDITION(0) = 20
                    Case 13
                        ReDim CONDITION(0)
                        CONDITION(0) = 42
                    Case 14
                        ReDim CONDITION(1)
                        CONDITION(0) = 44
                        CONDITION(1) = 45
                    Case 15
                        ReDim CONDITION(1)
                        CONDITION(0) = 46
                        CONDITION(1) = 47
                End Select

                Select Case DOMAINE_TEMP
                    ' These domains store combo-box indexes. A stored value k above 0 counts as
                    ' answer k-1, so a slot holding 4 increments STA(domain, 3, group), while 0
                    ' and -1 are skipped. Values must stay at or below 22 to fit the answer
                    ' dimension.
                    Case 0 To 5, 12, 13
                        Dim COND_DOMAINE As Integer
                        For Each COND_DOMAINE In CONDITION
                            REPONSE_TEMP = Form1.DATA_SEQUENCE(ACTIVITE_TEMP, COND_DOMAINE)
                            If REPONSE_TEMP > 0 Then
                                STA(DOMAINE_TEMP, REPONSE_TEMP - 1, ID_ACTIVITE) = STA(DOMAINE_TEMP, REPONSE_TEMP - 1, ID_ACTIVITE) + 1
                            End If
                        Next

                    ' Domain 6 counts every chosen domain item in slots 15 and 16 by the second
                    ' character of its code, A to E, as answers 0 to 4. For example, an item whose
                    ' second character is C increments STA(6, 2, group). "" is not an array and is
                    ' skipped by IsArray.
                    Case 6
                        Dim COND_DOMAINE As Integer
                        For Each COND_DOMAINE In CONDITION
                            If IsArray(Form1.DATA_SEQUENCE(ACTIVITE_TEMP, COND_DOMAINE)) Then
                                Dim LIS_DAT As Object = Form1.DATA_SEQUENCE(ACTIVITE_TEMP, COND_DOMAINE)
                                ' An emptied list stored as {""} has "" as its first element and
                                ' is skipped as a whole.
                                If LIS_DAT(0) <> "" Then
                                    Dim DAT_ELE As Object
                                    For Each DAT_ELE In LIS_DAT
                                        ' A second character outside A to E matches no Case, and
                                        ' REPONSE_TEMP keeps whatever value it held before.
                                        Select Case DAT_ELE.Substring(1, 1)
                                            Case "A"
                                                REPONSE_TEMP = 0
                                            Case "B"
                                                REPONSE_TEMP = 1
                                            Case "C"
                                                REPONSE_TEMP = 2
                                            Case "D"
                                                REPONSE_TEMP = 3
                                            Case "E"
                                                REPONSE_TEMP = 4
                                        End Select
                                        STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) = STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) + 1

                                    Next

                                End If
                            End If
                        Next

                    ' Each of domains 7 to 11 owns one letter and one reference list: 7 uses A and
                    ' LISTE_A, up to 11 with E and LISTE_E. An item counts only when its second
                    ' character is that letter and its text from position 4 equals an entry of the
                    ' list. The entry's position is the answer; for example, in domain 9, text
                    ' equal to LISTE_C(3) increments STA(9, 3, group).
                    Case 7 To 11
                        Dim SEPARATEUR As String = ""
                        Dim LST As String()
                        LST = Nothing
                        Select Case DOMAINE_TEMP - 7
                            Case 0
                                SEPARATEUR = "A"
                                LST = Form1.LISTE_A
                            Case 1
                                SEPARATEUR = "B"
                                LST = Form1.LISTE_B
                            Case 2
                                SEPARATEUR = "C"
                                LST = Form1.LISTE_C
                            Case 3
                                SEPARATEUR = "D"
                                LST = Form1.LISTE_D
                            Case 4
                                SEPARATEUR = "E"
                                LST = Form1.LISTE_E
                        End Select


                        Dim COND_DOMAINE As Integer

                        For Each COND_DOMAINE In CONDITION
                            If IsArray(Form1.DATA_SEQUENCE(ACTIVITE_TEMP, COND_DOMAINE)) Then
                                Dim LT As Object = Form1.DATA_SEQUENCE(ACTIVITE_TEMP, COND_DOMAINE)
                                For Each el As Object In LT
                                    If el <> "" Then
                                        If el.Substring(1, 1) = SEPARATEUR Then
                                            REPONSE_TEMP = -1
                                            ' With no equal entry, REPONSE_TEMP stays -1 and
                                            ' nothing is counted. Each reference list must have at
                                            ' most 22 entries to fit the answer dimension.
                                            For X As Integer = 0 To LST.Length - 1
                                                If LST(X) = el.Substring(4, el.Length - 4) Then
                                                    REPONSE_TEMP = X
                                                    Exit For
                                                End If
                                            Next
                                            If REPONSE_TEMP >= 0 Then STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) = STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) + 1
                                        End If
                                    End If
                                Next
                            End If
                        Next


                    ' Slots 44 and 45 are grouped into seven bands: 1–3, 4–8, 9–12, 13–17, 18–21,
                    ' 22–23 and 24–26 become answers 0 to 6, so a value of 10 counts as answer 2.
                    ' A value above 26 matches no band and reuses the previous REPONSE_TEMP.
                    Case 14
                        'CAS PARTICULIER DES REPONSES
                        Dim COND_DOMAINE As Integer
                        For Each COND_DOMAINE In CONDITION
                            Dim VALEUR_REPONSE As Integer = Form1.DATA_SEQUENCE(ACTIVITE_TEMP, COND_DOMAINE)
                            If VALEUR_REPONSE > 0 Then
                                Select Case VALEUR_REPONSE
                                    Case 1 To 3
                                        REPONSE_TEMP = 0
                                    Case 4 To 8
                                        REPONSE_TEMP = 1
                                    Case 9 To 12
                                        REPONSE_TEMP = 2
                                    Case 13 To 17
                                        REPONSE_TEMP = 3
                                    Case 18 To 21
                                        REPONSE_TEMP = 4
                                    Case 22 To 23
                                        REPONSE_TEMP = 5
                                    Case 24 To 26
                                        REPONSE_TEMP = 6
                                End Select
                                STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) = STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) + 1

                            End If
                        Next

                    ' Slots 46 and 47 are grouped into five bands: 1–6, 7–13, 14–20, 21–25 and
                    ' 26–29 become answers 0 to 4, so a value of 22 counts as answer 3.
                    Case 15
                        'CAS PARTICULIER DES REPONSES
                        Dim COND_DOMAINE As Integer
                        For Each COND_DOMAINE In CONDITION
                            Dim VALEUR_REPONSE As Integer = Form1.DATA_SEQUENCE(ACTIVITE_TEMP, COND_DOMAINE)
                            If VALEUR_REPONSE > 0 Then
                                Select Case VALEUR_REPONSE
                                    Case 1 To 6
                                        REPONSE_TEMP = 0
                                    Case 7 To 13
                                        REPONSE_TEMP = 1
                                    Case 14 To 20
                                        REPONSE_TEMP = 2
                                    Case 21 To 25
                                        REPONSE_TEMP = 3
                                    Case 26 To 29
                                        REPONSE_TEMP = 4
                                End Select
                                STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) = STA(DOMAINE_TEMP, REPONSE_TEMP, ID_ACTIVITE) + 1

                            End If
                        Next
                End Select
            Next
        Next

        ' Domains 0 to 5 and 7 to 15 fill one label per answer and group, and ID_to_LB_STAT
        ' returns Nothing where an answer has no label, which is then skipped. A count above zero
        ' is shown in black and zero in Gainsboro.
        For DOMAINE_TEMP = 0 To 16
            Select Case DOMAINE_TEMP
                Case 0 To 5, 7 To 15
                    'MISE A JOUR DES LABELS
                    Dim COMPTEUR2 As Integer

                    For COMPTEUR2 = 0 To 21

                        Dim COMPTEUR3 As Integer

                        For COMPTEUR3 = 0 To 3

                            Dim label_1 As System.Windows.Forms.Label
                            label_1 = CIBLAGE.ID_to_LB_STAT(DOMAINE_TEMP, COMPTEUR2, COMPTEUR3)

                            If label_1 IsNot Nothing Then
                                Dim A As Integer = STA(DOMAINE_TEMP, COMPTEUR2, COMPTEUR3)
                                label_1.Text = A.ToString
                                If A > 0 Then
                                    label_1.ForeColor = Color.Black
                                Else
                                    label_1.ForeColor = Color.Gainsboro
                                End If

                            End If
                        Next

                        ' Column 4 shows the row total over groups 0 to 3; for example, counts 1,
                        ' 0, 2, 0 show 3.
                        Dim label_2 As System.Windows.Forms.Label
                        label_2 = CIBLAGE.ID_to_LB_STAT(DOMAINE_TEMP, COMPTEUR2, 4)

                        If label_2 IsNot Nothing Then
                            Dim B As Integer = STA(DOMAINE_TEMP, COMPTEUR2, 0) + STA(DOMAINE_TEMP, COMPTEUR2, 1) + STA(DOMAINE_TEMP, COMPTEUR2, 2) + STA(DOMAINE_TEMP, COMPTEUR2, 3)
                            label_2.Text = B.ToString
                            If B > 0 Then
                                label_2.ForeColor = Color.Black
                            Else
                                label_2.ForeColor = Color.Gainsboro
                            End If

                        End If
                    Next
                ' Domain 6 is drawn as a bar chart with five answers times four groups. Each bar
                ' is 14 pixels per count plus 1, with its bottom edge fixed at y 499, and the
                ' count label sits 23 pixels above the bar.
                Case 6
                    Dim COMPTEUR_A As Integer
                    For COMPTEUR_A = 0 To 4
                        Dim COMPTEUR3 As Integer
                        For COMPTEUR3 = 0 To 3

                            Dim label_pnl As System.Windows.Forms.Panel
                            Dim label_lb As System.Windows.Forms.Label
                            label_pnl = CIBLAGE.ID_to_PNL_STAT(COMPTEUR_A, COMPTEUR3)
                            label_lb = CIBLAGE.ID_to_LB_STAT(6, COMPTEUR_A, COMPTEUR3)

                            Dim height_var As Integer = 14
                            Dim temp_var As Integer = STA(6, COMPTEUR_A, COMPTEUR3)

                            ' For example, a count of 3 gives height 43, top 456 and label Y 433.
                            ' A count of 0 leaves a 1-pixel bar with its top at 498.
                            label_pnl.Size = New System.Drawing.Size(label_pnl.Width, height_var * temp_var + 1)
                            label_pnl.Location = New Point(label_pnl.Location.X, 500 - label_pnl.Height - 1)

                            label_lb.Text = temp_var.ToString
                            If temp_var = 0 Then
                                label_lb.ForeColor = Color.Gainsboro
                            Else
                                label_lb.ForeColor = Color.Black
                            End If

                            label_lb.Location = New Point(label_lb.Location.X, label_pnl.Location.Y - 23)
                        Next
                    Next

            End Select
        Next
    End Sub

#End Region
End Structure
