' Sets up the main form at load time and runs the menu commands that create, open, save, close and
' print a course stored as an .emc file. Startup prepares the panels, banner and list data,
' connects edit handlers to DATABASE, hides every panel and disables the course commands until a
' course exists. The commands share two pieces of state: FILENAME, the current path, and
' CONFIRMATION, the unsaved-changes flag that only the save, close and open paths here clear.
' Before discarding work, New, Open and Close ask the user, run Save As on Yes, and stop if the
' flag is still set afterwards. Panel visibility and menu enabled states are switched together so
' they match whether a course is loaded.
Imports System.Drawing.Image
Imports System.Windows.Forms.Control
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '=================> Variables globales <===================
    '==========================================================

    '==================> Variables publiques <=================

    '==========================================================

    '=====================> Démarrage <========================
    Private Sub DEMARRAGE(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        INIT_BIBLIOTHEQUE()

        INIT_LB_STATS()

        INIT_PANELS()

        INIT_BANDEAU()

        INIT_PNL01()
        INIT_PNL02()
        INIT_PNL03()
        INIT_PNL04()
        INIT_PNL05()
        INIT_PNL06()
        INIT_PNL07()
        INIT_PNL08()
        INIT_PNL09()

        INIT_INTERACTIONS_DATA()

        PNL_00.Visible = False
        PNL_01.Visible = False
        PNL_02.Visible = False
        PNL_03.Visible = False
        PNL_04.Visible = False
        PNL_05.Visible = False
        PNL_06.Visible = False
        PNL_07.Visible = False
        PNL_08.Visible = False
        PNL_09.Visible = False

        ' FILENAME starts as the application folder, not a file, so the open and save dialogs use
        ' it directly as their first initial directory.
        FILENAME = My.Application.Info.DirectoryPath

        ' Close, Save, Save As and Print stay unavailable until New or Open loads a course.
        FermerToolStripMenuItem.Enabled = False
        EnregistrerUnParcoursToolStripMenuItem.Enabled = False
        EnregistrerUnParcoursSousToolStripMenuItem.Enabled = False
        ImprimerToolStripMenuItem.Enabled = False

        ' With AddExtension and DefaultExt set, a name typed without an extension gets .emc
        ' appended, so saved files always match the filter used when reopening.
        FILEDIALOG_SAVE.AddExtension = True
        FILEDIALOG_SAVE.DefaultExt = ".emc"
        FILEDIALOG_SAVE.Filter = "Parcours EMC² (*.emc)|*.emc"
        FILEDIALOG_SAVE.Title = "Enregistrer le parcours ..."
        FILEDIALOG_SAVE.ShowHelp = False
        FILEDIALOG_OPEN.AddExtension = True
        FILEDIALOG_OPEN.DefaultExt = ".emc"
        FILEDIALOG_OPEN.Filter = "Parcours EMC² (*.emc)|*.emc"
        FILEDIALOG_OPEN.Title = "Ouvrir un parcours ..."
        ' Clearing FileName makes the open dialog start with an empty name box.
        FILEDIALOG_OPEN.FileName = ""
        FILEDIALOG_OPEN.ShowHelp = False

    End Sub
    '==========================================================

    ' Each edit is stored by DATABASE; these handlers are added after the display handlers, so
    ' they run after them.
    Private Sub INIT_INTERACTIONS_DATA()

        ' Controls from panels 5 to 8 are routed to the sequence-level handler, and panel 9
        ' controls further down go to the session-level handler.
        For Each OBJ As TextBox In New TextBox() {PNL_05_TBX01, PNL_07_TBX01, PNL_07_TBX02, PNL_07_TBX03, PNL_08_TBX01, PNL_08_TBX02}
            AddHandler OBJ.TextChanged, AddressOf DATABASE._DATA_SEQUENCE_MODIF
        Next
        For Each OBJ As ComboBox In New ComboBox() {PNL_05_CBX01, PNL_05_CBX02, PNL_05_CBX03, PNL_05_CBX04, PNL_05_CBX05, PNL_05_CBX06, PNL_05_CBX07, PNL_05_CBX08, PNL_05_CBX09, PNL_05_CBX10, PNL_05_CBX11, PNL_05_CBX12, PNL_06_CBX01, PNL_06_CBX02, PNL_07_CBX01, PNL_08_CBX02, PNL_08_CBX03, PNL_08_CBX04, PNL_08_CBX05, PNL_08_CBX06}
            AddHandler OBJ.SelectedIndexChanged, AddressOf DATABASE._DATA_SEQUENCE_MODIF
        Next
        ' The list boxes are gathered in an object list because the per-level tables from CIBLAGE
        ' for levels 0, 1 and 2 are merged in with the fixed lists.
        Dim LISTES As New List(Of Object) From {PNL_06_VOC1, PNL_07_LST1, PNL_07_LST2}
        For NIVEAU As Integer = 0 To 2
            LISTES.AddRange(CIBLAGE.ID_to_PNL_DOM_TABLEAU(NIVEAU))
        Next
        For Each OBJ As ListBox In LISTES
            ' Empty slots in those tables are skipped, so only existing list boxes receive the
            ' handler.
            If OBJ IsNot Nothing Then AddHandler OBJ.SelectedIndexChanged, AddressOf DATABASE._DATA_SEQUENCE_MODIF
        Next
        For Each OBJ As CheckBox In New CheckBox() {PNL_07_CHK01, PNL_07_CHK02, PNL_07_CHK03, PNL_07_CHK04, PNL_07_CHK05, PNL_07_CHK06, PNL_07_CHK07, PNL_07_CHK08, PNL_07_CHK09, PNL_07_CHK10, PNL_07_CHK11, PNL_07_CHK12}
            AddHandler OBJ.CheckedChanged, AddressOf DATABASE._DATA_SEQUENCE_MODIF
        Next
        AddHandler PNL_07_RDBT1.CheckedChanged, AddressOf DATABASE._DATA_SEQUENCE_MODIF
        AddHandler PNL_07_RDBT2.CheckedChanged, AddressOf DATABASE._DATA_SEQUENCE_MODIF
        For Each OBJ As NumericUpDown In New NumericUpDown() {PNL_07_NUM1, PNL_07_NUM2, PNL_07_NUM3, PNL_09_NUM1}
            AddHandler OBJ.ValueChanged, AddressOf DATABASE._DATA_SEQUENCE_MODIF
        Next

        AddHandler PNL_09_CBX1.SelectedIndexChanged, AddressOf DATABASE._DATA_SEANCE_MODIF
        For Each OBJ As TextBox In New TextBox() {PNL_09_TBX0, PNL_09_TBX01, PNL_09_TBX02, PNL_09_TBX03, PNL_09_TBX04, PNL_09_TBX05}
            AddHandler OBJ.TextChanged, AddressOf DATABASE._DATA_SEANCE_MODIF
        Next
        For Each OBJ As CheckBox In New CheckBox() {PNL_09_CHK1, PNL_09_CHK2, PNL_09_CHK3, PNL_09_CHK4}
            AddHandler OBJ.CheckedChanged, AddressOf DATABASE._DATA_SEANCE_MODIF
        Next
        ' The up and down buttons count as edits through their Click events, so reordering marks
        ' the session as changed even though no value control fires.
        AddHandler PNL_09_BT_UP.Click, AddressOf DATABASE._DATA_SEANCE_MODIF
        AddHandler PNL_09_BT_DOWN.Click, AddressOf DATABASE._DATA_SEANCE_MODIF

    End Sub

    '=======================> Parcours <=======================
    Private Sub PARCOURS_NEW() Handles CréerUnParcoursToolStripMenuItem.Click

        ' CONFIRMATION is set while there are unsaved changes; with it clear, a new course
        ' replaces the current one without asking.
        If CONFIRMATION = True Then
            ' Button3 is Cancel, so pressing Enter at this prompt leaves the current course
            ' untouched.
            Dim CHK As DialogResult = MessageBox.Show("Vous n'avez pas enregistré le parcours, souhaitez-vous l'enregistrer avant d'en créer un nouveau ?", "Demande de confirmation", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            ' Yes always goes through Save As, even when the course already has a file. If that
            ' save does not complete, the current course is kept.
            If CHK = MsgBoxResult.Yes Then
                PARCOURS_SAVEAS()
                If CONFIRMATION Then Exit Sub
            ElseIf CHK = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' The data is reset before panel 1 is refreshed, so the panels show the empty course and
        ' not leftovers from the previous one.
        DATABASE._DATA_INIT_PRIMAIRE()

        AFFICHAGE._PNL_01_RAFRAICHISSEMENT()

        PNL_00.Visible = True
        PNL_01.Visible = True
        PNL_02.Visible = True
        PNL_03.Visible = True
        PNL_04.Visible = True
        PNL_05.Visible = True
        PNL_06.Visible = True
        PNL_07.Visible = True
        PNL_08.Visible = True
        PNL_09.Visible = True

        FermerToolStripMenuItem.Enabled = True
        ' A new course has no file yet, so Save stays disabled and the first save must go through
        ' Save As, which enables Save once it succeeds.
        EnregistrerUnParcoursToolStripMenuItem.Enabled = False
        EnregistrerUnParcoursSousToolStripMenuItem.Enabled = True
        ImprimerToolStripMenuItem.Enabled = True

        AFFICHAGE._INIT_BANDEAU()

    End Sub

    Private Sub PARCOURS_OPEN() Handles OuvrirUnParcoursToolStripMenuItem.Click

        If CONFIRMATION Then

            Dim CHK As DialogResult = MessageBox.Show("Vous n'avez pas enregistré le parcours, souhaitez-vous l'enregistrer avant d'ouvrir un autre parcours ?", "Demande de confirmation", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)

            ' Same save-first flow as New: Yes runs Save As, and the open is abandoned if the
            ' course is still marked unsaved.
            If CHK = MsgBoxResult.Yes Then
                PARCOURS_SAVEAS()
                If CONFIRMATION Then Exit Sub
            ElseIf CHK = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' When FILENAME names an existing file, the dialog opens in that file's folder; otherwise
        ' FILENAME is used as the folder itself, as at startup.
        FILEDIALOG_OPEN.InitialDirectory = If(System.IO.File.Exists(FILENAME), System.IO.Path.GetDirectoryName(FILENAME), FILENAME)

        Dim CHK2 As DialogResult = FILEDIALOG_OPEN.ShowDialog

        If CHK2 = Windows.Forms.DialogResult.OK Then

            ' The chosen path is placed in FILENAME before _DATA_OPEN runs and the previous value
            ' is restored when it returns False, so a failed open keeps the earlier path.
            Dim OLDFILENAME As String = FILENAME
            FILENAME = FILEDIALOG_OPEN.FileName

            Dim tmp As Object
            tmp = DATABASE._DATA_OPEN()

            If tmp = False Then

                ' On failure, panels and menu states are left as they were, so a course already
                ' open stays usable.
                MessageBox.Show("L'ouverture du parcours n'a pu être effectuée." + vbNewLine + "Le fichier de sauvegarde est peut-être endommagé ou ne correspond pas à la version d'EMC² utilisée.", "Message d'erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                FILENAME = OLDFILENAME

            Else

                AFFICHAGE._PNL_01_RAFRAICHISSEMENT()

                PNL_00.Visible = True
                PNL_01.Visible = True
                PNL_02.Visible = True
                PNL_03.Visible = True
                PNL_04.Visible = True
                PNL_05.Visible = True
                PNL_06.Visible = True
                PNL_07.Visible = True
                PNL_08.Visible = True
                PNL_09.Visible = True

                FermerToolStripMenuItem.Enabled = True
                ' An opened course already has a file, so Save is enabled right away, unlike after
                ' New.
                EnregistrerUnParcoursToolStripMenuItem.Enabled = True
                EnregistrerUnParcoursSousToolStripMenuItem.Enabled = True
                ImprimerToolStripMenuItem.Enabled = True

                AFFICHAGE._INIT_BANDEAU()

            End If

        End If

    End Sub


    Private Sub PARCOURS_SAVE() Handles EnregistrerUnParcoursToolStripMenuItem.Click

        Dim tmp As Object
        ' Writes to the current FILENAME; in this code the Save item is enabled only after a
        ' successful Open or Save As, so FILENAME then names a chosen file.
        tmp = DATABASE._DATA_WRITE()

        If tmp = False Then
            MessageBox.Show("L'enregistrement du parcours n'a pas être effectué pour une raison inconnue.", "Message d'erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("La sauvegarde du parcours a été réalisée avec succès.", "Enregistrement effectué", MessageBoxButtons.OK, MessageBoxIcon.None)
            ' The flag is cleared only on success, so a failed write keeps the save prompts on
            ' later New, Open, Close or Quit.
            CONFIRMATION = False
        End If

    End Sub

    Private Sub PARCOURS_SAVEAS() Handles EnregistrerUnParcoursSousToolStripMenuItem.Click

        FILEDIALOG_SAVE.InitialDirectory = If(System.IO.File.Exists(FILENAME), System.IO.Path.GetDirectoryName(FILENAME), FILENAME)

        Dim CDR As DialogResult

        CDR = FILEDIALOG_SAVE.ShowDialog()

        ' Cancelling the dialog changes nothing and leaves CONFIRMATION set, which is how the
        ' calling commands tell that the save did not complete.
        If CDR = DialogResult.OK Then

            ' The new path becomes current before the write and stays current whatever the write
            ' returns.
            FILENAME = FILEDIALOG_SAVE.FileName

            Dim tmp As Object
            tmp = DATABASE._DATA_WRITE()

            If tmp = False Then
                MessageBox.Show("L'enregistrement du parcours n'a pas être effectué pour une raison inconnue.", "Message d'erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("L'enregistrement a été effectué avec succès.", "", MessageBoxButtons.OK, MessageBoxIcon.None)
                CONFIRMATION = False
                EnregistrerUnParcoursToolStripMenuItem.Enabled = True
            End If

        End If

    End Sub

    Private Sub PARCOURS_CLOSE() Handles FermerToolStripMenuItem.Click

        If CONFIRMATION Then

            Dim CHK As DialogResult = MessageBox.Show("Vous n'avez pas enregistré le parcours, souhaitez-vous l'enregistrer avant de le fermer ?", "Demande de confirmation", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)

            If CHK = MsgBoxResult.Yes Then
                PARCOURS_SAVEAS()
                If CONFIRMATION Then Exit Sub
            ElseIf CHK = MsgBoxResult.Cancel Then
                Exit Sub
            End If

        End If

        ' The data is reset before the panels are hidden, so a later New or Open starts from the
        ' same empty state.
        DATABASE._DATA_INIT_PRIMAIRE()

        PNL_00.Visible = False
        PNL_01.Visible = False
        PNL_02.Visible = False
        PNL_03.Visible = False
        PNL_04.Visible = False
        PNL_05.Visible = False
        PNL_06.Visible = False
        PNL_07.Visible = False
        PNL_08.Visible = False
        PNL_09.Visible = False

        FermerToolStripMenuItem.Enabled = False
        EnregistrerUnParcoursToolStripMenuItem.Enabled = False
        EnregistrerUnParcoursSousToolStripMenuItem.Enabled = False
        ImprimerToolStripMenuItem.Enabled = False

        ' Cleared unconditionally, so once closed, neither Quit nor closing the window asks to
        ' save.
        CONFIRMATION = False

    End Sub

    Private Sub IMPRIMER() Handles ImprimerToolStripMenuItem.Click

        ' Centres Form2 on this form assuming an 800 by 620 window, 10 pixels lower; with a 1000
        ' pixel wide form the left edge lands at Location.X + 100.
        Form2.Location = New Point(Location.X + ((Width - 800) / 2), (10 + Location.Y + ((Height - 620) / 2)))
        ' Form2's panel and enabled states are prepared before the modal ShowDialog, which blocks
        ' until printing is finished.
        Form2._INIT_PANEL()
        Form2._INIT_ELEMENTS_ENABLED()

        Form2.ShowDialog()

    End Sub


    '=> A propos
    Private Sub APROPOS(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposToolStripMenuItem.Click
        ' Centres the about box using its own size, so it needs no fixed dimensions.
        AboutBox1.Location = New Point(Location.X + ((Width - AboutBox1.Width) / 2), Location.Y + ((Height - AboutBox1.Height) / 2))
        AboutBox1.ShowDialog()
        AboutBox1.BringToFront()
    End Sub

    '=> Quitter
    Private Sub QUITTER() Handles QuitterToolStripMenuItem.Click

        If CONFIRMATION = True Then
            Dim CHK As DialogResult = MessageBox.Show("Vous n'avez pas enregistré le parcours, souhaitez-vous l'enregistrer avant de quitter ?", "Demande de confirmation", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)
            If CHK = MsgBoxResult.Yes Then
                ' Save As here is not checked afterwards: Me.Close raises FormClosing, which asks
                ' again if the save was cancelled or failed and the flag is still set.
                PARCOURS_SAVEAS()
            ElseIf CHK = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Closing goes through FORM_CLOSING, which repeats the unsaved check whenever CONFIRMATION
        ' is still set.
        Me.Close()

    End Sub

    Private Sub FORM_CLOSING(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If CONFIRMATION Then

            Dim CHK As DialogResult = MessageBox.Show("Vous n'avez pas enregistré le parcours, souhaitez-vous l'enregistrer avant de quitter ?", "Demande de confirmation", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button3)

            If CHK = MsgBoxResult.Yes Then
                ' The close is cancelled before Save As runs, so the window stays open after
                ' saving; closing it again then passes because a successful save cleared the flag.
                e.Cancel = True
                PARCOURS_SAVEAS()
            ElseIf CHK = MsgBoxResult.Cancel Then
                ' Only No lets the window close while changes are still unsaved.
                e.Cancel = True
            Else
            End If

        End If


    End Sub
End Class
