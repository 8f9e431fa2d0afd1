Imports System.Threading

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

    ''' <summary>Runs action; the first dialog it opens is handed to reponse, then closed.</summary>
    Public Sub AvecDialogue(ByVal action As Action, ByVal reponse As Action(Of Form), Optional ByVal resultat As DialogResult = DialogResult.Cancel)
        Dim minuteur As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler minuteur.Tick, Sub()
                                      For Each f As Form In Application.OpenForms
                                          If f.Modal Then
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
