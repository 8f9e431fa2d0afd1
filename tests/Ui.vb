Imports System.Threading

' One test at a time: a test waiting in a dialog's loop would otherwise let another run inside it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests on one thread with a message loop, as the program runs: the forms' default
''' instances (My.Forms) belong to the thread that first reaches them.
''' </summary>
Public Module Ui
    Private Hote As Control

    Public Sub Run(ByVal action As Action)
        If Hote Is Nothing Then
            Dim pret As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    Hote = New Control()
                                    Hote.CreateControl()
                                    pret.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            pret.WaitOne()
        End If
        Dim erreur As Exception = Nothing
        Hote.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            erreur = ex
                        End Try
                    End Sub)
        If erreur IsNot Nothing Then Throw New Exception(erreur.ToString(), erreur)
    End Sub

    ''' <summary>The main window, loaded as at start.</summary>
    Public Function Principal() As EMC.Form1
        Dim f As EMC.Form1 = EMC.My.MyProject.Forms.Form1
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ''' <summary>The main window with a new, empty course (Fichier > Créer un parcours).</summary>
    Public Function NouveauParcours() As EMC.Form1
        Dim f = Principal()
        ' A previous test may leave changes: the "not saved" question is answered No.
        AvecDialogue(Sub() f.CréerUnParcoursToolStripMenuItem.PerformClick(), Sub(d) Return, DialogResult.No)
        Return f
    End Function

    ''' <summary>A mouse click on a control, through its own MouseClick event.</summary>
    Public Sub Clic(ByVal c As Control)
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ''' <summary>Clicks sequence card ID, then the first button of its menu (edit).</summary>
    Public Sub OuvrirSequence(ByVal f As EMC.Form1, ByVal ID As Integer)
        Clic(New EMC.CIBLAGE().ID_to_FEUILLET_LB(ID))
        Clic(f.PNL_01_MENU_BT1)
    End Sub

    ''' <summary>
    ''' Runs action; each dialog it opens in turn is handed to reponse, then closed with the next of
    ''' resultats (Cancel when none is given).
    ''' </summary>
    Public Sub AvecDialogue(ByVal action As Action, ByVal reponse As Action(Of Form), ByVal ParamArray resultats() As DialogResult)
        If resultats.Length = 0 Then resultats = {DialogResult.Cancel}
        Dim erreur As Exception = Nothing
        Dim fini As Boolean = False
        Dim repondus As New List(Of Form)
        Dim reponseAuDialogue As Action = Sub()
                                              If fini Then Return
                                              For Each f As Form In Application.OpenForms
                                                  If Not f.IsDisposed AndAlso f.Modal AndAlso f.Visible AndAlso Not repondus.Contains(f) Then
                                                      repondus.Add(f)
                                                      fini = repondus.Count = resultats.Length
                                                      Try
                                                          reponse(f)
                                                      Catch ex As Exception
                                                          erreur = ex
                                                      End Try
                                                      If f.Visible Then f.DialogResult = resultats(repondus.Count - 1)
                                                      Return
                                                  End If
                                              Next
                                          End Sub
        ' A watcher thread asks the UI thread, through its message queue, to look for the dialog.
        Dim veille As New Thread(Sub()
                                     While Not fini
                                         Thread.Sleep(100)
                                         If Not fini Then Hote.BeginInvoke(reponseAuDialogue)
                                     End While
                                 End Sub)
        veille.IsBackground = True
        veille.Start()
        action()
        fini = True
        veille.Join()
        If erreur IsNot Nothing Then Throw New Exception(erreur.ToString(), erreur)
    End Sub
End Module
