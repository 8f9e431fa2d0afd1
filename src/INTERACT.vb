''' <summary>
''' Wires Windows Forms controls to their event handlers and moves items between domain lists and
''' the temporary selection lists of panels 06 and 08. Each public method takes one control and
''' attaches handlers, most of them held by the AFFICHAGE field. The private handlers here move the
''' chosen item, then ask AFFICHAGE to redraw the panel. Temporary-list entries have the form
''' ID-text: CIBLAGE turns a source list into that ID, and turns an ID back into its source list.
''' Deletions made with the picture-box buttons also call DATABASE._DATA_SEQUENCE_MODIF.
''' </summary>
Public Structure INTERACT

    Private AFFICHAGE As AFFICHAGE
    Private CIBLAGE As CIBLAGE
    Private DATABASE As DATABASE

    ''' <summary>
    ''' Handlers are attached with AddHandler, so wiring the same control twice makes each handler
    ''' run twice per event; wire each control once.
    ''' </summary>
    Public Sub _00_LABEL(ByVal OBJ As Label)
        AddHandler (OBJ.MouseHover), AddressOf AFFICHAGE._LABEL_MOUSEHOVER
        AddHandler (OBJ.MouseLeave), AddressOf AFFICHAGE._LABEL_MOUSELEAVE
        AddHandler (OBJ.MouseClick), AddressOf AFFICHAGE._LABEL_MOUSECLICK
    End Sub

    Public Sub _01_FEUILLET(ByVal OBJ As Label)
        AddHandler (OBJ.MouseClick), AddressOf AFFICHAGE._FEUILLET_MOUSECLICK
    End Sub

    Public Sub _01_PICTUREBOX(ByVal OBJ As PictureBox)
        AddHandler (OBJ.MouseHover), AddressOf AFFICHAGE._PICTUREBOX_MOUSEHOVER
        AddHandler (OBJ.MouseLeave), AddressOf AFFICHAGE._PICTUREBOX_MOUSELEAVE
        AddHandler (OBJ.MouseClick), AddressOf AFFICHAGE._PICTUREBOX_MOUSECLICK
    End Sub

    Public Sub _02_INFO_COMPLEMENTAIRE(ByVal OBJ As Panel)
        AddHandler (OBJ.MouseHover), AddressOf AFFICHAGE._02_PNL_MOUSEHOVER
        AddHandler (OBJ.MouseLeave), AddressOf AFFICHAGE._02_PNL_MOUSELEAVE
    End Sub

    Public Sub _04_SELECTION_REF_STAT(ByVal OBJ As ComboBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf AFFICHAGE._04_SELECTION_REF_STAT
    End Sub

    Public Sub _06_AFFICHAGE_DOMAINE(ByVal OBJ As ComboBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf AFFICHAGE._BT_DOMAINE_SELECT
    End Sub
    ''' <summary>
    ''' The ComboBox overload reacts to a selection and the Button overload to a click, each with
    ''' its own AFFICHAGE handler.
    ''' </summary>
    Public Sub _06_AFFICHAGE_DOMAINE(ByVal OBJ As Button)
        AddHandler OBJ.Click, AddressOf AFFICHAGE._BT_DOMAINE_AFF
    End Sub

    Public Sub _06_SUPPRESSION_ITEM(ByVal OBJ As PictureBox)
        AddHandler (OBJ.MouseHover), AddressOf AFFICHAGE._PICTUREBOX_MOUSEHOVER
        AddHandler (OBJ.MouseLeave), AddressOf AFFICHAGE._PICTUREBOX_MOUSELEAVE
        ' Hover and leave use the shared picture-box handlers, but the click goes to this
        ' structure's own _06_DELETE_ITEM.
        AddHandler (OBJ.MouseClick), AddressOf _06_DELETE_ITEM
    End Sub
    Public Sub _06_SUPPRESSION_ITEM(ByVal OBJ As ListBox)
        ' Selection changes route into _06_DELETE_ITEM, which only acts when the sender is
        ' Form1.PNL_06_VOC1.
        AddHandler (OBJ.SelectedIndexChanged), AddressOf _06_DELETE_ITEM
    End Sub

    Public Sub _06_SELECTION_ITEM(ByVal OBJ As ListBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf _06_SELECT_ITEM
    End Sub
    ''' <summary>
    ''' Moves the selected item from its source list into a panel-06 temporary list as ID-text,
    ''' removes it from the source, then refreshes.
    ''' </summary>
    Private Sub _06_SELECT_ITEM(ByVal sender As ListBox, ByVal e As System.EventArgs)
        ' Skips changes to no selection, which the removal below can cause.
        If sender.SelectedIndex <> -1 Then
            Dim TXT As String = sender.SelectedItem
            Dim ID As String = CIBLAGE.LISTBOX_to_ID(sender)
            ' The third character of the ID is the domain; "V" entries always go to LSTTEMP3,
            ' whatever their first character.
            Dim DOMAINE As String = ID.Substring(2, 1)

            If DOMAINE = "V" Then
                ' For example, ID "1AB" and text "chat" give "1AB-chat"; the delete handlers later
                ' split entries at fixed positions, treating the ID as three characters.
                Form1.PNL_06_LSTTEMP3.Items.Add(ID & "-" & TXT)
            Else
                Dim LISTE As String = ID.Substring(0, 1)
                ' The string is compared with numeric cases through VB's implicit conversion, so
                ' "1" matches Case 1.
                Select Case LISTE
                    Case 1
                        Form1.PNL_06_LSTTEMP1.Items.Add(ID & "-" & TXT)
                    Case 2
                        Form1.PNL_06_LSTTEMP2.Items.Add(ID & "-" & TXT)
                End Select
            End If
            ' IndexOf finds the first item with equal text, so when texts repeat, the first copy
            ' is removed.
            sender.Items.RemoveAt(sender.Items.IndexOf(TXT))
            AFFICHAGE._06_RAFRAICHISSEMENT_ITEMS()
        End If
    End Sub

    ''' <summary>
    ''' Reverses a selection: either a VOC1 click or a delete button sends the text back to its
    ''' original domain list and drops the temporary entry.
    ''' </summary>
    Private Sub _06_DELETE_ITEM(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim NEW_LISTBOX As ListBox = Nothing
        Dim ENTITE_DOM_D() As Object
        Dim STRING_TEMP As String = ""

        If sender Is Form1.PNL_06_VOC1 Then
            If sender.selectedindex <> -1 Then
                Dim LISTBOX As ListBox = sender
                Dim DELETE_ITEM As Integer = 0
                NEW_LISTBOX = Form1.PNL_06_LSTTEMP3
                ' VOC1 and LSTTEMP3 are read at the same index, so their orders must match; the
                ' LSTTEMP3 entry's first three characters are the ID, and element 0 of CIBLAGE's
                ' array is the original list.
                ENTITE_DOM_D = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, NEW_LISTBOX.Items(LISTBOX.SelectedIndex).substring(0, 3).ToString)
                ' The visible VOC1 text goes back, not the ID-text entry.
                ENTITE_DOM_D(0).Items.Add(LISTBOX.SelectedItem)
                NEW_LISTBOX.Items.RemoveAt(LISTBOX.SelectedIndex)
                ' This branch refreshes without calling DATABASE._DATA_SEQUENCE_MODIF, unlike the
                ' button branch.
                AFFICHAGE._06_RAFRAICHISSEMENT_ITEMS()
            End If
        Else

            Dim DELETE_BUTTON As PictureBox = sender
            Dim TEXT_BOX As Label = Nothing
            Dim INDEX_DELETE_ITEM As Integer = 0
            Dim DELETE_ITEM As Integer = 0
            ' A panel-06 button's Tag holds the bare ID; the temporary entry is rebuilt below from
            ' the Tag and the label text.
            STRING_TEMP = DELETE_BUTTON.Tag
            ENTITE_DOM_D = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, STRING_TEMP)
            ' The button that was clicked picks the label holding the item's text.
            If sender Is Form1.PNL_06_DEL1 Then
                TEXT_BOX = Form1.PNL_06_IT1
                INDEX_DELETE_ITEM = 0
            ElseIf sender Is Form1.PNL_06_DEL2 Then
                TEXT_BOX = Form1.PNL_06_IT2
                INDEX_DELETE_ITEM = 1
            ElseIf sender Is Form1.PNL_06_DEL3 Then
                TEXT_BOX = Form1.PNL_06_IT3
                INDEX_DELETE_ITEM = 2
            ElseIf sender Is Form1.PNL_06_DEL4 Then
                TEXT_BOX = Form1.PNL_06_IT4
                INDEX_DELETE_ITEM = 3
            ElseIf sender Is Form1.PNL_06_DEL5 Then
                TEXT_BOX = Form1.PNL_06_IT5
                INDEX_DELETE_ITEM = 4
            End If

            ' The first character of the ID chooses the temporary list, by the same rule as
            ' _06_SELECT_ITEM.
            Dim STRING_ID_TEMP As String = STRING_TEMP.Substring(0, 1)
            Select Case STRING_ID_TEMP
                Case 1
                    NEW_LISTBOX = Form1.PNL_06_LSTTEMP1
                Case 2
                    NEW_LISTBOX = Form1.PNL_06_LSTTEMP2
            End Select
            'RETRAIT DE LA LISTE DEROULANTE TEMPORAIRE
            For TEMP1 As Integer = 0 To NEW_LISTBOX.Items.Count - 1
                ' Needs an exact match: Tag "1AB" with label text "chat" looks for "1AB-chat".
                If NEW_LISTBOX.Items(TEMP1).ToString = STRING_TEMP & "-" & TEXT_BOX.Text Then
                    DELETE_ITEM = TEMP1
                    Exit For
                End If
            Next
            NEW_LISTBOX.Items.RemoveAt(DELETE_ITEM)
            'AJOUT SE NOUVEL ITEM A LA LISTE D'ORIGINE
            ENTITE_DOM_D(0).Items.Add(TEXT_BOX.Text)
            AFFICHAGE._06_RAFRAICHISSEMENT_ITEMS()
            ' The clicked button is passed on as sender so DATABASE receives the control that made
            ' the change.
            DATABASE._DATA_SEQUENCE_MODIF(sender, e)
        End If
    End Sub

    Public Sub _07_AFFICHAGE_CHRONO2(ByVal OBJ As NumericUpDown)
        AddHandler (OBJ.ValueChanged), AddressOf AFFICHAGE._NUMUPDOWN_CHANGED
    End Sub

    Public Sub _07_AFFICHAGE_CHECKED(ByVal OBJ As CheckBox)
        AddHandler (OBJ.CheckedChanged), AddressOf AFFICHAGE._CHECKBOX_STATECHANGED
    End Sub
    Public Sub _07_AFFICHAGE_CHECKED(ByVal OBJ As RadioButton)
        AddHandler (OBJ.CheckedChanged), AddressOf AFFICHAGE._CHECKBOX_STATECHANGED
    End Sub

    Public Sub _07_AFFICHAGE_MAP(ByVal OBJ As ListBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf AFFICHAGE._07_AFFICHAGE_MAP
    End Sub

    Public Sub _08_AFFICHAGE_DOMAINE(ByVal OBJ As ComboBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf AFFICHAGE._BT_DOMAINE_SELECT
    End Sub
    Public Sub _08_SELECTION_ITEM(ByVal OBJ As ListBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf _08_SELECT_ITEM
    End Sub
    ''' <summary>
    ''' Same move as _06_SELECT_ITEM, but panel 08 has a single temporary list and no domain split.
    ''' </summary>
    Private Sub _08_SELECT_ITEM(ByVal sender As ListBox, ByVal e As System.EventArgs)
        If sender.SelectedIndex <> -1 Then
            Dim TXT As String = sender.SelectedItem
            Dim ID As String = CIBLAGE.LISTBOX_to_ID(sender)
            Form1.PNL_08_LSTTEMP1.Items.Add(ID & "-" & TXT)
            sender.Items.RemoveAt(sender.Items.IndexOf(TXT))
            AFFICHAGE._08_RAFRAICHISSEMENT_ITEMS()
        End If

    End Sub

    Public Sub _08_SUPPRESSION_ITEM(ByVal OBJ As PictureBox)
        AddHandler (OBJ.MouseHover), AddressOf AFFICHAGE._PICTUREBOX_MOUSEHOVER
        AddHandler (OBJ.MouseLeave), AddressOf AFFICHAGE._PICTUREBOX_MOUSELEAVE
        AddHandler (OBJ.MouseClick), AddressOf _08_DELETE_ITEM
    End Sub
    ''' <summary>
    ''' Sends a panel-08 item back to its domain list; here the button's Tag holds the whole ID-text
    ''' entry.
    ''' </summary>
    Private Sub _08_DELETE_ITEM(ByVal sender As PictureBox, ByVal e As System.EventArgs)
        'SUPPRESSION GENERAL DE L ITEM
        Dim DELETE_BUTTON As PictureBox = sender
        Dim NEW_LISTBOX As ListBox = Form1.PNL_08_LSTTEMP1
        Dim TEXT_BOX As Label = Nothing
        Dim DELETE_ITEM As Integer = 0

        ' The first three characters of the Tag are the ID that CIBLAGE maps back to the source
        ' list.
        Dim STRING_TEMP As String = DELETE_BUTTON.Tag.ToString.Substring(0, 3)

        Dim ENTITE_DOM_D() As Object = CIBLAGE.ID_to_PNL_DOM_TABLEAU(0, STRING_TEMP)

        If sender Is Form1.PNL_08_DEL1 Then
            TEXT_BOX = Form1.PNL_08_IT1
        ElseIf sender Is Form1.PNL_08_DEL2 Then
            TEXT_BOX = Form1.PNL_08_IT2
        ElseIf sender Is Form1.PNL_08_DEL3 Then
            TEXT_BOX = Form1.PNL_08_IT3
        ElseIf sender Is Form1.PNL_08_DEL4 Then
            TEXT_BOX = Form1.PNL_08_IT4
        End If


        'RETRAIT DE LA LISTE DEROULANTE TEMPORAIRE
        For TEMP1 As Integer = 0 To NEW_LISTBOX.Items.Count - 1
            ' The temporary entry is matched against the full Tag, not against a label's text.
            If NEW_LISTBOX.Items(TEMP1).ToString = DELETE_BUTTON.Tag.ToString Then
                DELETE_ITEM = TEMP1
                Exit For
            End If
        Next
        NEW_LISTBOX.Items.RemoveAt(DELETE_ITEM)
        'AJOUT SE NOUVEL ITEM A LA LISTE D'ORIGINE
        ENTITE_DOM_D(0).items.add(DELETE_BUTTON.Tag.ToString.Substring(4, DELETE_BUTTON.Tag.ToString.Length - 4))
        AFFICHAGE._08_RAFRAICHISSEMENT_ITEMS()
        DATABASE._DATA_SEQUENCE_MODIF(sender, e)
    End Sub

    Public Sub _09_DEFINITION_NB_SEANCES(ByVal OBJ As NumericUpDown)
        AddHandler (OBJ.ValueChanged), AddressOf AFFICHAGE._09_AFFICHAGE_BOUTONS_SEANCES
    End Sub
    Public Sub _09_SELECTION_SEANCE(ByVal OBJ As Button)
        AddHandler OBJ.Click, AddressOf AFFICHAGE._09_SELECTION_SEANCE
    End Sub
    Public Sub _09_SELECTION_LIEU(ByVal OBJ As ComboBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf AFFICHAGE._09_SELECTION_LIEU
    End Sub
    Public Sub _09_SELECTION_ACTIVITES(ByVal OBJ As CheckBox)
        ' Handlers run in the order they were added, so the activity selection is handled before
        ' the order list is updated.
        AddHandler (OBJ.CheckedChanged), AddressOf AFFICHAGE._09_SELECTION_ACTIVITE
        AddHandler (OBJ.CheckedChanged), AddressOf AFFICHAGE._09_SELECTION_ORDRE_ACTIVITES
    End Sub
    ''' <summary>
    ''' The same ordering handler is shared by the checkboxes, this ListBox and the Button overload
    ''' below.
    ''' </summary>
    Public Sub _09_SELECTION_ORDRE_ACTIVITES(ByVal OBJ As ListBox)
        AddHandler (OBJ.SelectedIndexChanged), AddressOf AFFICHAGE._09_SELECTION_ORDRE_ACTIVITES
    End Sub
    Public Sub _09_SELECTION_ORDRE_ACTIVITES(ByVal OBJ As Button)
        AddHandler OBJ.Click, AddressOf AFFICHAGE._09_SELECTION_ORDRE_ACTIVITES
    End Sub
    Public Sub _XX_DECOMPTE_CARACTERES(ByVal OBJ As TextBox)
        AddHandler (OBJ.TextChanged), AddressOf AFFICHAGE._DECOMPTE_CARACTR
    End Sub
    ''' <summary>
    ''' The tooltip is shown on hover and hidden when the pointer leaves.
    ''' </summary>
    Public Sub _XX_AFFICHAGE_INFOBULLE(ByVal OBJ As Label)
        AddHandler (OBJ.MouseHover), AddressOf AFFICHAGE._SHOW_INFOBULLE
        AddHandler (OBJ.MouseLeave), AddressOf AFFICHAGE._HIDE_INFOBULLE
    End Sub

End Structure
