Imports System.Threading

' One test at a time: a test waiting in a dialog's loop would otherwise let another run inside it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests on one thread with a message loop, as the program runs: the forms' default
''' instances (My.Forms) belong to the thread that first reaches them.
''' </summary>
Public Module Ui
    Private Hote As Control
    Private ReadOnly Fermes As New Collections.Generic.List(Of Form)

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
        f.CONFIRMATION = False
        f.CréerUnParcoursToolStripMenuItem.PerformClick()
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

    ''' <summary>Runs action; the first dialog it opens is handed to reponse, then closed.</summary>
    Public Sub AvecDialogue(ByVal action As Action, ByVal reponse As Action(Of Form), Optional ByVal resultat As DialogResult = DialogResult.Cancel)
        Dim minuteur As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler minuteur.Tick, Sub()
                                      For Each f As Form In Application.OpenForms
                                          If Not f.IsDisposed AndAlso f.Modal AndAlso f.Visible AndAlso Not Fermes.Contains(f) Then
                                              Fermes.Add(f)
                                              minuteur.Stop()
                                              reponse(f)
                                              f.DialogResult = resultat
                                              Return
                                          End If
                                      Next
                                  End Sub
        minuteur.Start()
        action()
        minuteur.Stop()
    End Sub
End Module
