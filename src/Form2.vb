' Builds and runs a print dialog with a top band and a taller page area. The top band lets the
' user print the whole course or choose pages, pick a printer, and print or cancel; the page area
' holds 67 page boxes and is shown only in page-choice mode. Form2_Load creates the controls once
' through the CREATION helpers. _INIT_PANEL can reset them, and _INIT_ELEMENTS_ENABLED enables
' each sequence's boxes from Form1.DATA_SEQUENCE and Form1.DATA_SEANCE. CHOIX_IMPRESSION resizes
' the form and shows or hides the page groups, while VERIF_SELECTION keeps the print button off in
' page mode until a box is ticked. IMPRIMER passes PRINT_DOC and the page-choice flag to
' IMPRESSION.IMPRIMER, then closes the form.
Imports System.Drawing.Printing

Public Class Form2
    Private CREATION As CREATION
    Private INTERACT As INTERACT
    Private DATABASE As DATABASE
    Private AFFICHAGE As AFFICHAGE
    Private CIBLAGE As CIBLAGE
    Private IMPRESSION As IMPRESSION
    ''' <summary>
    ''' Document handed to IMPRESSION.IMPRIMER; only its PrinterName is set here, so with no printer
    ''' selected it keeps the printer its PrinterSettings already had.
    ''' </summary>
    Public PRINT_DOC As New System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Index in CBX1 of the printer chosen when Imprimer is clicked; it stays -1 until IMPRIMER
    ''' runs, or when nothing is selected in the combo.
    ''' </summary>
    Public IMPRIMANTE_CIBLE As Integer = -1
    Public BT_PRINT As New Button
    Public BT_CANCEL As New Button
    Public CBX1 As New ComboBox
    Public RD01 As New RadioButton
    Public RD02 As New RadioButton
    Public RD03 As New RadioButton
    Public RD04 As New RadioButton
    Public GRP1 As New GroupBox
    Public GRP2 As New GroupBox
    Public GRP3 As New GroupBox
    Public GRP4 As New GroupBox
    Public GRP5 As New GroupBox
    ''' <summary>
    ''' The 67 boxes form three groups: CHK01 to CHK03 in GRP4, CHK04 to CHK19 in GRP5, and CHK20 to
    ''' CHK67 in GRP3 as four year blocks of twelve. Form2_Load finds them by name, so they must
    ''' stay Public with two-digit numbers.
    ''' </summary>
    Public CHK01 As new CheckBox
    Public CHK02 As new CheckBox
    Public CHK03 As new CheckBox
    Public CHK04 As new CheckBox
    Public CHK05 As new CheckBox
    Public CHK06 As new CheckBox
    Public CHK07 As new CheckBox
    Public CHK08 As new CheckBox
    Public CHK09 As new CheckBox
    Public CHK10 As new CheckBox
    Public CHK11 As new CheckBox
    Public CHK12 As new CheckBox
    Public CHK13 As new CheckBox
    Public CHK14 As new CheckBox
    Public CHK15 As new CheckBox
    Public CHK16 As new CheckBox
    Public CHK17 As new CheckBox
    Public CHK18 As new CheckBox
    Public CHK19 As new CheckBox
    Public CHK20 As new CheckBox
    Public CHK21 As new CheckBox
    Public CHK22 As new CheckBox
    Public CHK23 As new CheckBox
    Public CHK24 As new CheckBox
    Public CHK25 As new CheckBox
    Public CHK26 As new CheckBox
    Public CHK27 As new CheckBox
    Public CHK28 As new CheckBox
    Public CHK29 As new CheckBox
    Public CHK30 As new CheckBox
    Public CHK31 As new CheckBox
    Public CHK32 As new CheckBox
    Public CHK33 As new CheckBox
    Public CHK34 As new CheckBox
    Public CHK35 As new CheckBox
    Public CHK36 As new CheckBox
    Public CHK37 As new CheckBox
    Public CHK38 As new CheckBox
    Public CHK39 As new CheckBox
    Public CHK40 As new CheckBox
    Public CHK41 As new CheckBox
    Public CHK42 As new CheckBox
    Public CHK43 As new CheckBox
    Public CHK44 As new CheckBox
    Public CHK45 As new CheckBox
    Public CHK46 As new CheckBox
    Public CHK47 As new CheckBox
    Public CHK48 As new CheckBox
    Public CHK49 As new CheckBox
    Public CHK50 As new CheckBox
    Public CHK51 As new CheckBox
    Public CHK52 As new CheckBox
    Public CHK53 As new CheckBox
    Public CHK54 As new CheckBox
    Public CHK55 As new CheckBox
    Public CHK56 As new CheckBox
    Public CHK57 As new CheckBox
    Public CHK58 As new CheckBox
    Public CHK59 As new CheckBox
    Public CHK60 As new CheckBox
    Public CHK61 As new CheckBox
    Public CHK62 As new CheckBox
    Public CHK63 As new CheckBox
    Public CHK64 As new CheckBox
    Public CHK65 As new CheckBox
    Public CHK66 As new CheckBox
    Public CHK67 As new CheckBox

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form2_Load
    End Sub

    ''' <summary>
    ''' Returns the dialog to print-everything mode: collapsed height, RD01 ticked, printers listed
    ''' again with the system default selected, all page boxes cleared and the print button on.
    ''' </summary>
    Sub _INIT_PANEL()
        Dim I As Integer = 0
        Dim J As Integer = 0
        Me.Height = 140
        ' Once the handlers are attached, ticking RD01 here also runs CHOIX_IMPRESSION, which
        ' collapses the form and hides the page groups as well.
        RD01.Checked = True
        RD03.Checked = True
        ' Clearing first keeps repeated calls from listing each printer twice; SelectedIndex drops
        ' back to -1 until the loop below sets it.
        CBX1.items.clear

        GRP3.Visible = False
        GRP4.Visible = False
        GRP5.Visible = False

        For i = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            CBX1.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(i).ToString)
        Next

        ' A new PrinterSettings names the system default printer, which the loop selects; if no
        ' listed name matches, nothing is selected and IMPRIMER leaves PRINT_DOC's printer
        ' unchanged.
        Dim N As New System.Drawing.Printing.PrinterSettings

        For I = 0 To CBX1.Items.Count - 1
            If N.PrinterName = CBX1.Items.Item(I) Then
                CBX1.SelectedIndex = I
                Exit For
            End If
        Next

        CHK01.Checked = False
        CHK02.Checked = False
        CHK03.Checked = False
        CHK04.Checked = False
        CHK05.Checked = False
        CHK06.Checked = False
        CHK07.Checked = False
        CHK08.Checked = False
        CHK09.Checked = False
        CHK10.Checked = False
        CHK11.Checked = False
        CHK12.Checked = False
        CHK13.Checked = False
        CHK14.Checked = False
        CHK15.Checked = False
        CHK16.Checked = False
        CHK17.Checked = False
        CHK18.Checked = False
        CHK19.Checked = False
        CHK20.Checked = False
        CHK21.Checked = False
        CHK22.Checked = False
        CHK23.Checked = False
        CHK24.Checked = False
        CHK25.Checked = False
        CHK26.Checked = False
        CHK27.Checked = False
        CHK28.Checked = False
        CHK29.Checked = False
        CHK30.Checked = False
        CHK31.Checked = False
        CHK32.Checked = False
        CHK33.Checked = false        
        CHK34.Checked = false        
        CHK35.Checked = false        
        CHK36.Checked = false        
        CHK37.Checked = false        
        CHK38.Checked = false        
        CHK39.Checked = false        
        CHK40.Checked = false        
        CHK41.Checked = false        
        CHK42.Checked = false        
        CHK43.Checked = false        
        CHK44.Checked = false        
        CHK45.Checked = false        
        CHK46.Checked = false        
        CHK47.Checked = false        
        CHK48.Checked = false        
        CHK49.Checked = false        
        CHK50.Checked = false        
        CHK51.Checked = false        
        CHK52.Checked = false        
        CHK53.Checked = false        
        CHK54.Checked = false        
        CHK55.Checked = false        
        CHK56.Checked = false        
        CHK57.Checked = false        
        CHK58.Checked = false        
        CHK59.Checked = false        
        CHK60.Checked = false        
        CHK61.Checked = false        
        CHK62.Checked = false        
        CHK63.Checked = false        
        CHK64.Checked = false        
        CHK65.Checked = false        
        CHK66.Checked = false        
        CHK67.Checked = false

        ' Enabled after the clearing, which runs VERIF_SELECTION and can disable it.
        BT_PRINT.Enabled = True
        BT_PRINT.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Enables each sequence's pair of page boxes according to whether it holds data. X runs over
    ''' 24 sequences, six per year block, so X = 6 * year + row; for X = 7 (year 1, row n° 2) the
    ''' pair is CHK33 in the Séquence column and CHK39 in the Séances column.
    ''' </summary>
    Sub _INIT_ELEMENTS_ENABLED()

        For X = 0 To 23
            Dim OBJ1 As CheckBox = Nothing
            Dim OBJ2 As CheckBox = Nothing
            Dim DATA_REF As Boolean = False
            Dim DATA_OBJ As Boolean = False

            Select Case X
                Case 0
                    OBJ1 = CHK20
                    OBJ2 = CHK26
                Case 1
                    OBJ1 = CHK21
                    OBJ2 = CHK27
                Case 2
                    OBJ1 = CHK22
                    OBJ2 = CHK28
                Case 3
                    OBJ1 = CHK23
                    OBJ2 = CHK29
                Case 4
                    OBJ1 = CHK24
                    OBJ2 = CHK30
                Case 5
                    OBJ1 = CHK25
                    OBJ2 = CHK31
                Case 6
                    OBJ1 = CHK32
                    OBJ2 = CHK38
                Case 7
                    OBJ1 = CHK33
                    OBJ2 = CHK39
                Case 8
                    OBJ1 = CHK34
                    OBJ2 = CHK40
                Case 9
                    OBJ1 = CHK35
                    OBJ2 = CHK41
                Case 10
                    OBJ1 = CHK36
                    OBJ2 = CHK42
                Case 11
                    OBJ1 = CHK37
                    OBJ2 = CHK43
                Case 12
                    OBJ1 = CHK44
                    OBJ2 = CHK50
                Case 13
                    OBJ1 = CHK45
                    OBJ2 = CHK51
                Case 14
                    OBJ1 = CHK46
                    OBJ2 = CHK52
                Case 15
                    OBJ1 = CHK47
                    OBJ2 = CHK53
                Case 16
                    OBJ1 = CHK48
                    OBJ2 = CHK54
                Case 17
                    OBJ1 = CHK49
                    OBJ2 = CHK55
                Case 18
                    OBJ1 = CHK56
                    OBJ2 = CHK62
                Case 19
                    OBJ1 = CHK57
                    OBJ2 = CHK63
                Case 20
                    OBJ1 = CHK58
                    OBJ2 = CHK64
                Case 21
                    OBJ1 = CHK59
                    OBJ2 = CHK65
                Case 22
                    OBJ1 = CHK60
                    OBJ2 = CHK66
                Case 23
                    OBJ1 = CHK61
                    OBJ2 = CHK67
            End Select

            ' Any single field below marks the sequence as filled: a positive number in columns 1
            ' to 5, 8, 10 or 12; an array in 15 or 16; text in 19 or 41; column 20 positive
            ' together with text in 21; or True in 24, 25 or 26.
            If Form1.DATA_SEQUENCE(X, 1) > 0 Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 2) > 0 Or Form1.DATA_SEQUENCE(X, 3) > 0 Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 4) > 0 Or Form1.DATA_SEQUENCE(X, 5) > 0 Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 8) > 0 Or Form1.DATA_SEQUENCE(X, 10) > 0 Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 12) > 0 Then DATA_REF = True
            If IsArray(Form1.DATA_SEQUENCE(X, 15)) Or IsArray(Form1.DATA_SEQUENCE(X, 16)) Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 19) <> "" Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 20) > 0 And Form1.DATA_SEQUENCE(X, 21) <> "" Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 24) = True Or Form1.DATA_SEQUENCE(X, 25) = True Or Form1.DATA_SEQUENCE(X, 26) = True Then DATA_REF = True
            If Form1.DATA_SEQUENCE(X, 41) <> "" Then DATA_REF = True

            ' Column 48 gives the number of séances to scan; at zero the loop does not run and
            ' DATA_OBJ stays False. A séance counts when any of its fields 3 to 7 holds text.
            For W = 0 To Form1.DATA_SEQUENCE(X, 48) - 1
                If Form1.DATA_SEANCE(X, W, 3) <> "" Then DATA_OBJ = True
                If Form1.DATA_SEANCE(X, W, 4) <> "" Then DATA_OBJ = True
                If Form1.DATA_SEANCE(X, W, 5) <> "" Then DATA_OBJ = True
                If Form1.DATA_SEANCE(X, W, 6) <> "" Then DATA_OBJ = True
                If Form1.DATA_SEANCE(X, W, 7) <> "" Then DATA_OBJ = True
            Next

            ' An empty sequence disables both boxes even when its séances hold text; otherwise the
            ' Séances box follows DATA_OBJ. Disabling a box leaves its Checked state as it was.
            If DATA_REF = False Then
                OBJ1.Enabled = DATA_REF
                OBJ2.Enabled = DATA_REF
            Else
                OBJ1.Enabled = DATA_REF
                OBJ2.Enabled = DATA_OBJ
            End If

        Next
    End Sub

    ''' <summary>
    ''' Handles CheckedChanged for RD01 and RD02. Both buttons raise the event when the choice
    ''' switches, so only the one that has just become checked acts.
    ''' </summary>
    Private Sub CHOIX_IMPRESSION(ByVal sender As RadioButton, ByVal e As EventArgs)

        If sender.Checked = True Then
            If sender Is RD01 Then
                ' A height of 140 leaves room for GRP1 alone, which ends at y 94; the 620 used for
                ' RD02 reaches past GRP4 and GRP5, which end at y 578.
                Me.Height = 140

                GRP4.Visible = False
                GRP3.Visible = False
                GRP5.Visible = False

                BT_PRINT.Enabled = True
                BT_PRINT.BackColor = Color.WhiteSmoke

            ElseIf sender Is RD02 Then
                Me.Height = 620

                GRP3.Visible = True
                GRP4.Visible = True
                GRP5.Visible = True

                ' Page mode starts with printing off. Printing comes back only when a box's
                ' CheckedChanged runs VERIF_SELECTION and finds a box ticked.
                BT_PRINT.Enabled = False
                BT_PRINT.BackColor = Color.White

            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared CheckedChanged handler of all 67 boxes. The box that raised the event already carries
    ''' its new state, so a tick enables printing at once, while an untick rescans every box.
    ''' WhiteSmoke marks the button as usable and White as not.
    ''' </summary>
    Private Sub VERIF_SELECTION(ByVal sender As CheckBox, ByVal e As EventArgs)
        BT_PRINT.BackColor = Color.White
        Dim ETAT As Boolean = False

        If sender.Checked = True Then
            ETAT = True
            BT_PRINT.BackColor = Color.WhiteSmoke
        Else
            ' Every box counts, whatever its group, so a box that is disabled but still ticked
            ' keeps printing enabled.
            If CHK01.Checked = True Or CHK02.Checked = True Or CHK03.Checked = True Or CHK04.Checked = True _
                Or CHK05.Checked = True Or CHK06.Checked = True Or CHK07.Checked = True Or CHK08.Checked = True _
                Or CHK09.Checked = True Or CHK10.Checked = True Or CHK11.Checked = True Or CHK12.Checked = True _
                Or CHK13.Checked = True Or CHK14.Checked = True Or CHK15.Checked = True Or CHK16.Checked = True _
                Or CHK17.Checked = True Or CHK18.Checked = True Or CHK19.Checked = True Or CHK20.Checked = True _
                Or CHK21.Checked = True Or CHK22.Checked = True Or CHK23.Checked = True Or CHK24.Checked = True _
                Or CHK25.Checked = True Or CHK26.Checked = True Or CHK27.Checked = True Or CHK28.Checked = True _
                Or CHK29.Checked = True Or CHK30.Checked = True Or CHK31.Checked = True Or CHK32.Checked = True _
                Or CHK33.Checked = True Or CHK34.Checked = True Or CHK35.Checked = True Or CHK36.Checked = True _
                Or CHK37.Checked = True Or CHK38.Checked = True Or CHK39.Checked = True Or CHK40.Checked = True _
                Or CHK41.Checked = True Or CHK42.Checked = True Or CHK43.Checked = True Or CHK44.Checked = True _
                Or CHK45.Checked = True Or CHK46.Checked = True Or CHK47.Checked = True Or CHK48.Checked = True _
                Or CHK49.Checked = True Or CHK50.Checked = True Or CHK51.Checked = True Or CHK52.Checked = True _
                Or CHK53.Checked = True Or CHK54.Checked = True Or CHK55.Checked = True Or CHK56.Checked = True _
                Or CHK57.Checked = True Or CHK58.Checked = True Or CHK59.Checked = True Or CHK60.Checked = True _
                Or CHK61.Checked = True Or CHK62.Checked = True Or CHK63.Checked = True Or CHK64.Checked = True _
                Or CHK65.Checked = True Or CHK66.Checked = True Or CHK67.Checked = True Then
                ETAT = True
                BT_PRINT.BackColor = Color.WhiteSmoke
            End If
        End If

        BT_PRINT.Enabled = ETAT
    End Sub

    Private Sub INTERACTION_RADIOBUTTON(ByVal OBJ As RadioButton)
        AddHandler OBJ.CheckedChanged, AddressOf CHOIX_IMPRESSION
    End Sub

    ''' <summary>
    ''' Called only from Form2_Load behind its once-only guard, so each box gets VERIF_SELECTION a
    ''' single time.
    ''' </summary>
    Private Sub INTERACTION_CHECKBOX(ByVal OBJ As CheckBox)
        AddHandler OBJ.CheckedChanged, AddressOf VERIF_SELECTION
    End Sub

    ''' <summary>
    ''' Places one year block in GRP3 at offset X, Y: a title, two column headers, and six rows 20
    ''' pixels apart from Y + 80. Each row holds a Séquence box at X + 28, a row label at X + 50 and
    ''' a Séances box at X + 92.
    ''' </summary>
    Private Sub CONSTRUCTION_ELEMENTS_SEQUENCE(ByVal X As Integer, ByVal Y As Integer, ByVal ID As Integer)
        Dim NOM As String = ""
        Dim LBL1 As New Label, LBL2 As New Label, LBL3 As New Label, LBL4 As New Label
        Dim LBL5 As New Label, LBL6 As New Label, LBL7 As New Label, LBL8 As New Label
        Dim LBL9 As New Label
        ' The Select Case replaces these locals with the form's own fields, so the placed boxes
        ' are the ones the handlers and _INIT_ELEMENTS_ENABLED reach. An ID outside 0 to 3 leaves
        ' NOM empty and places these fresh boxes instead, which nothing else reaches.
        Dim CHK1 As New CheckBox
        Dim CHK2 As New CheckBox
        Dim CHK3 As New CheckBox
        Dim CHK4 As New CheckBox
        Dim CHK5 As New CheckBox
        Dim CHK6 As New CheckBox
        Dim CHK7 As New CheckBox
        Dim CHK8 As New CheckBox
        Dim CHK9 As New CheckBox
        Dim CHK10 As New CheckBox
        Dim CHK11 As New CheckBox
        Dim CHK12 As New CheckBox

        ' Block ID takes the twelve fields starting at CHK(20 + 12 * ID): the first six form the
        ' Séquence column and the next six the Séances column, matching the pairs in
        ' _INIT_ELEMENTS_ENABLED.
        Select Case ID
            Case 0
                NOM = "SIXIEME"
                CHK1 = CHK20
                CHK2 = CHK21
                CHK3 = CHK22
                CHK4 = CHK23
                CHK5 = CHK24
                CHK6 = CHK25
                CHK7 = CHK26
                CHK8 = CHK27
                CHK9 = CHK28
                CHK10 = CHK29
                CHK11 = CHK30
                CHK12 = CHK31
            Case 1
                NOM = "CINQUIEME"
                CHK1 = CHK32
                CHK2 = CHK33
                CHK3 = CHK34
                CHK4 = CHK35
                CHK5 = CHK36
                CHK6 = CHK37
                CHK7 = CHK38
                CHK8 = CHK39
                CHK9 = CHK40
                CHK10 = CHK41
                CHK11 = CHK42
                CHK12 = CHK43
            Case 2
                NOM = "QUATRIEME"
                CHK1 = CHK44
                CHK2 = CHK45
                CHK3 = CHK46
                CHK4 = CHK47
                CHK5 = CHK48
                CHK6 = CHK49
                CHK7 = CHK50
                CHK8 = CHK51
                CHK9 = CHK52
                CHK10 = CHK53
                CHK11 = CHK54
                CHK12 = CHK55
            Case 3
                NOM = "TROISIEME"
                CHK1 = CHK56
                CHK2 = CHK57
                CHK3 = CHK58
                CHK4 = CHK59
                CHK5 = CHK60
                CHK6 = CHK61
                CHK7 = CHK62
                CHK8 = CHK63
                CHK9 = CHK64
                CHK10 = CHK65
                CHK11 = CHK66
                CHK12 = CHK67
        End Select

        CREATION.LABEL(LBL1, GRP3, NOM, PAGINATION.CENTER, New CRD(X, Y, 130, 25), 14)
        CREATION.LABEL(LBL2, GRP3, "Pages" & vbCrLf & "Séquence", PAGINATION.CENTER, New CRD(X, Y + 30, 70, 40))
        CREATION.LABEL(LBL3, GRP3, "Pages" & vbCrLf & "Séances", PAGINATION.CENTER, New CRD(X + 70, Y + 30, 60, 40))
        CREATION.CHECKBOX(CHK1, GRP3, "", New CRD(X + 28, Y + 80, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK2, GRP3, "", New CRD(X + 28, Y + 100, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK3, GRP3, "", New CRD(X + 28, Y + 120, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK4, GRP3, "", New CRD(X + 28, Y + 140, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK5, GRP3, "", New CRD(X + 28, Y + 160, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK6, GRP3, "", New CRD(X + 28, Y + 180, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.LABEL(LBL4, GRP3, "n° 1", PAGINATION.CENTER, New CRD(X + 50, Y + 80, 34, 20))
        CREATION.LABEL(LBL5, GRP3, "n° 2", PAGINATION.CENTER, New CRD(X + 50, Y + 100, 34, 20))
        CREATION.LABEL(LBL6, GRP3, "n° 3", PAGINATION.CENTER, New CRD(X + 50, Y + 120, 34, 20))
        CREATION.LABEL(LBL7, GRP3, "n° 4", PAGINATION.CENTER, New CRD(X + 50, Y + 140, 34, 20))
        CREATION.LABEL(LBL8, GRP3, "n° 5", PAGINATION.CENTER, New CRD(X + 50, Y + 160, 34, 20))
        CREATION.LABEL(LBL9, GRP3, "n° 6", PAGINATION.CENTER, New CRD(X + 50, Y + 180, 34, 20))
        CREATION.CHECKBOX(CHK7, GRP3, "", New CRD(X + 92, Y + 80, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK8, GRP3, "", New CRD(X + 92, Y + 100, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK9, GRP3, "", New CRD(X + 92, Y + 120, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK10, GRP3, "", New CRD(X + 92, Y + 140, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK11, GRP3, "", New CRD(X + 92, Y + 160, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
        CREATION.CHECKBOX(CHK12, GRP3, "", New CRD(X + 92, Y + 180, 20, 20), PAGINATION.CHECKBOX_CENTER_LEFT)
    End Sub

    ''' <summary>
    ''' Places the fields on the first showing only: the top band (print everything or choose the
    ''' pages, printer, buttons) and, below it, the page choice shown with RD02.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs)
        ' GRP1 gets its parent only in the next line, so this guard stops a second Load on the
        ' same instance from adding every control and handler twice.
        If GRP1.Parent IsNot Nothing Then Exit Sub

        CREATION.GROUPBOX(GRP1, Me, New CRD(6, 4, 776, 90), "Impression")
        CREATION.RADIOBT(RD01, GRP1, New CRD(12, 22, 270, 24), "Imprimer l'ensemble du parcours")
        CREATION.RADIOBT(RD02, GRP1, New CRD(12, 54, 270, 24), "Choisir les pages à imprimer")
        CREATION.LABEL(New Label, GRP1, "Imprimante :", PAGINATION.SMALL, New CRD(300, 22, 270, 20))
        CREATION.COMBO(CBX1, GRP1, New CRD(300, 52, 270, 24))
        CREATION.BOUTON(BT_PRINT, GRP1, "Imprimer", New CRD(590, 18, 170, 30))
        CREATION.BOUTON(BT_CANCEL, GRP1, "Annuler", New CRD(590, 52, 170, 30))

        CREATION.GROUPBOX(GRP3, Me, New CRD(6, 100, 776, 236), "Pages des séquences et des séances")
        ' Blocks sit 190 pixels apart: ANNEE 2 starts at x 410, and its Séances boxes sit at x
        ' 502.
        For ANNEE As Integer = 0 To 3
            CONSTRUCTION_ELEMENTS_SEQUENCE(30 + ANNEE * 190, 20, ANNEE)
        Next

        CREATION.GROUPBOX(GRP4, Me, New CRD(6, 342, 250, 236), "Parcours")
        CREATION.CHECKBOX(CHK01, GRP4, "Parcours annuel", New CRD(12, 30, 230, 24))
        CREATION.CHECKBOX(CHK02, GRP4, "Diversité des projets musicaux", New CRD(12, 60, 230, 24))
        CREATION.CHECKBOX(CHK03, GRP4, "Diversité des oeuvres étudiées", New CRD(12, 90, 230, 24))

        ' The sixteen statistics, in the order of PNL_04_CBX1's items 1 to 16.
        CREATION.GROUPBOX(GRP5, Me, New CRD(262, 342, 520, 236), "Répartition des différents items")
        ' Items 1 to 8 fill the left column and items 9 to 16 a right column 255 pixels over, with
        ' rows 26 pixels apart. For example, ITEM 11 gets box CHK14 at x 263, y 70. Item 0 of the
        ' list is not used.
        For ITEM As Integer = 1 To 16
            CREATION.CHECKBOX(CallByName(Me, "CHK" & (ITEM + 3).ToString("00"), CallType.Get), GRP5, Form1.PNL_04_CBX1.Items(ITEM).ToString, New CRD(8 + ((ITEM - 1) \ 8) * 255, 18 + ((ITEM - 1) Mod 8) * 26, 250, 24))
        Next

        INTERACTION_RADIOBUTTON(RD01)
        INTERACTION_RADIOBUTTON(RD02)
        ' Handlers are attached only after every box has been placed, and each box is fetched by
        ' its two-digit field name.
        For ITEM As Integer = 1 To 67
            INTERACTION_CHECKBOX(CallByName(Me, "CHK" & ITEM.ToString("00"), CallType.Get))
        Next
        AddHandler BT_CANCEL.Click, AddressOf FORMCLOSE
        AddHandler BT_PRINT.Click, AddressOf IMPRIMER
    End Sub

    ''' <summary>
    ''' Prints everything (RD01) or the ticked pages (RD02) on the chosen printer, then closes.
    ''' </summary>
    Private Sub IMPRIMER(sender As Object, e As EventArgs)
        ' The index is read at click time, so a printer changed in the combo after _INIT_PANEL is
        ' used. With -1 the printer name is not set.
        IMPRIMANTE_CIBLE = CBX1.SelectedIndex
        If IMPRIMANTE_CIBLE > -1 Then PRINT_DOC.PrinterSettings.PrinterName = CBX1.Items(IMPRIMANTE_CIBLE).ToString
        ' RD02.Checked tells IMPRESSION whether to print the ticked pages or the whole course; the
        ' form closes once that call returns.
        IMPRESSION.IMPRIMER(PRINT_DOC, RD02.Checked)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel closes the form without setting IMPRIMANTE_CIBLE or touching PRINT_DOC.
    ''' </summary>
    Private Sub FORMCLOSE(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
End Class
