Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps on a thread of their own, as the program's UI thread: the program's
''' default form instances (My.Forms) belong to that thread, so every test starts a fresh window.
''' </summary>
Module Ui
    Sub Run(ByVal schritte As Action)
        Dim fehler As Exception = Nothing
        Dim faden As New Thread(Sub()
                                    Try
                                        schritte()
                                    Catch ex As Exception
                                        fehler = ex
                                    Finally
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                            f.Dispose()
                                        Next
                                    End Try
                                End Sub)
        faden.SetApartmentState(ApartmentState.STA)
        faden.Start()
        faden.Join()
        If fehler IsNot Nothing Then Throw New Exception(fehler.ToString())
    End Sub

    ''' <summary>The program's main window, shown as at start.</summary>
    Function Hauptfenster() As Global.Aufgaben4.Aufgaben4
        Dim fenster = Global.Aufgaben4.My.MyProject.Forms.Aufgaben4
        fenster.Show()
        Application.DoEvents()
        Return fenster
    End Function
End Module
