Imports System.IO
Imports Xunit

Public Class HilfeTests
    ''' <summary>
    ''' Port on which the local update-server.exe listens; the static constructor points the HTTP
    ''' proxy at it and UpdatePruefen passes it to the server.
    ''' </summary>
    Private Const Port As Integer = 18765

    Shared Sub New()
        ' Set once, before any test in the class runs, so that the program's HTTP requests made
        ' under Mono go through the process listening on Port instead of straight to their host.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Port)
    End Sub

    ''' <summary>Runs the update check while the update server stand-in serves this version.</summary>
    Private Shared Sub UpdatePruefen(ByVal version As String, ByVal pruefen As Action(Of Global.Aufgaben4.Aufgaben4))
        ' Runs update-server.exe from the test assembly's folder under mono, with the version it
        ' should report and the port. Its output is redirected so the next line can wait on it.
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(New Uri(GetType(HilfeTests).Assembly.CodeBase).LocalPath), "update-server.exe") & """ " & version & " " & Port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Blocks until the server writes its first line, so the check does not start before
            ' the server is up.
            server.StandardOutput.ReadLine()
            Ui.Run(Sub()
                       ' An empty last list makes the main window open without loading a file.
                       LetzteListe("")
                       Dim fenster = Hauptfenster()
                       pruefen(fenster)
                   End Sub)
        Finally
            ' Killed in Finally so that a failed assertion does not leave the server holding Port
            ' for the next test.
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub NeuereVersionZeigtUpdate1()
        UpdatePruefen("10.0.0.0", Sub(fenster)
                                     fenster.UpdatePrüfenToolStripMenuItem.PerformClick()
                                     Dim hinweis = Global.Aufgaben4.My.MyProject.Forms.Update1
                                     Assert.True(hinweis.Visible)
                                     Assert.Contains("10.0.0.0", hinweis.Label1.Text)
                                 End Sub)
    End Sub

    <Fact>
    Public Sub GleicheVersionIstAktuell()
        ' Serving exactly the program's own version string must give the up-to-date message.
        ' Antworte is queued before the click so the box is answered with OK and its text lands in
        ' Meldungen.
        UpdatePruefen(Global.Aufgaben4.My.MyProject.Application.Info.Version.ToString(),
                      Sub(fenster)
                          Antworte(DialogResult.OK)
                          fenster.RibbonButton20.PerformClick()
                          Assert.Equal({"Version ist aktuell. Kein Update notwendig."}, Meldungen)
                      End Sub)
    End Sub

    <Fact>
    Public Sub InfoSpendeUndHilfe()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.InfoToolStripMenuItem.PerformClick()
                   Assert.True(Global.Aufgaben4.My.MyProject.Forms.Info.Visible)
                   Assert.Contains("Version " & Global.Aufgaben4.My.MyProject.Application.Info.Version.ToString(), Global.Aufgaben4.My.MyProject.Forms.Info.Label1.Text)
                   fenster.DonationToolStripMenuItem.PerformClick()
                   Assert.True(Global.Aufgaben4.My.MyProject.Forms.Dialog1.Visible)
                   fenster.HilfeToolStripMenuItem.PerformClick()
                   ' The help file is looked up next to the program's assembly, not the test
                   ' assembly. Only its first four bytes are checked, against the ITSF signature
                   ' of a compiled HTML help file.
                   Dim hilfe = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Global.Aufgaben4.Aufgaben4).Assembly.CodeBase).LocalPath), "Aufgaben.chm")
                   Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(hilfe), 0, 4))
               End Sub)
    End Sub
End Class
