Imports System.IO
Imports System.Text
Imports Xunit

Public Class ListenTests
    ''' <summary>
    ''' A fresh temp name for each test instance; xUnit builds a new instance per test, so tests
    ''' never share a list file. The file is only created when a test writes it.
    ''' </summary>
    Private ReadOnly datei As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")

    ''' <summary>
    ''' Two rows go into Prio A and one row into each other list, so the saved row counts differ
    ''' between the first grid and the rest.
    ''' </summary>
    Private Shared Sub Fuellen(ByVal fenster As Global.Aufgaben4.Aufgaben4)
        fenster.DataGridView1.Rows.Add("Brötchen holen", "15.12.2026", "10:00", "Erstellt", "beim Bäcker")
        fenster.DataGridView1.Rows.Add("Arzt", "16.12.2026", "9:30", "In Arbeit", "")
        fenster.DataGridView3.Rows.Add("Steuer", "20.12.2026", "12:00", "Erstellt", "")
        fenster.DataGridView4.Rows.Add("Keller", "21.12.2026", "14:00", "Information", "")
        fenster.DataGridView5.Rows.Add("Post", "14.12.2026", "8:00", "Fertig", "")
    End Sub

    <Fact>
    Public Sub SpeichernUnterSchreibtDieListeUndÖffnenLiestSieWieder()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   Fuellen(fenster)
                   fenster.prioa.Text = "Privat"
                   fenster.Column1.HeaderText = "Was"
                   Antworte(datei)
                   fenster.SpeichernUnterToolStripMenuItem.PerformClick()

                   ' Layout of a list file: four tab titles, four row counts, then each grid's
                   ' header line followed by its rows. Fields are ';'-separated, with a trailing
                   ' ';'. The counts are Rows.Count including the empty new row, so Prio A's 2
                   ' tasks give "3" and 1 task gives "2". Only the first grid's header shows the
                   ' renamed "Was".
                   Assert.Equal({"Privat", "Prio B", "Prio C", "Erledigt", "3", "2", "2", "2",
                                 "Was;Datum;Uhrzeit;Status;Detail;",
                                 "Brötchen holen;15.12.2026;10:00;Erstellt;beim Bäcker;",
                                 "Arzt;16.12.2026;9:30;In Arbeit;;",
                                 "Aufgabe;Datum;Uhrzeit;Status;Detail;", "Steuer;20.12.2026;12:00;Erstellt;;",
                                 "Aufgabe;Datum;Uhrzeit;Status;Detail;", "Keller;21.12.2026;14:00;Information;;",
                                 "Aufgabe;Datum;Uhrzeit;Status;Detail;", "Post;14.12.2026;8:00;Fertig;;"},
                                File.ReadAllLines(datei, Encoding.GetEncoding(1252)))
                   ' After Save As, the registry's last-list value must hold the chosen path.
                   Assert.Equal(datei, Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Dateiname", Nothing))

                   ' Neu must clear the grids and reset the renamed tab title to its default.
                   fenster.NeuToolStripMenuItem.PerformClick()
                   Assert.Empty(Zeilen(fenster.DataGridView1))
                   Assert.Equal("Prio A", fenster.prioa.Text)

                   Antworte(datei)
                   fenster.ÖffnenToolStripMenuItem.PerformClick()
                   ' Zeilen joins each row's cells with '|', so an empty Detail shows as a
                   ' trailing '|'.
                   Assert.Equal({"Brötchen holen|15.12.2026|10:00|Erstellt|beim Bäcker", "Arzt|16.12.2026|9:30|In Arbeit|"}, Zeilen(fenster.DataGridView1))
                   Assert.Equal({"Steuer|20.12.2026|12:00|Erstellt|"}, Zeilen(fenster.DataGridView3))
                   Assert.Equal({"Keller|21.12.2026|14:00|Information|"}, Zeilen(fenster.DataGridView4))
                   Assert.Equal({"Post|14.12.2026|8:00|Fertig|"}, Zeilen(fenster.DataGridView5))
                   Assert.Equal("Was", fenster.Column1.HeaderText)
                   Assert.Equal("Privat", fenster.prioa.Text)
                   Assert.Equal(datei, fenster.ToolStripStatusLabel1.Text)

                   ' with Prio A empty the other lists are saved and read back all the same
                   fenster.DataGridView1.Rows.Clear()
                   ' No answer is queued, so Speichern must write straight to the path shown in
                   ' the status label without a dialog.
                   fenster.SpeichernToolStripMenuItem.PerformClick()
                   fenster.NeuToolStripMenuItem.PerformClick()
                   Antworte(datei)
                   fenster.ÖffnenToolStripMenuItem.PerformClick()
                   Assert.Empty(Zeilen(fenster.DataGridView1))
                   Assert.Equal({"Steuer|20.12.2026|12:00|Erstellt|"}, Zeilen(fenster.DataGridView3))
                   Assert.Equal("Was", fenster.Column1.HeaderText)

                   ' a semicolon or a line break in a task stays in its cell
                   fenster.DataGridView3.Rows.Add("Brief; Karte", "22.12.2026", "11:00", "Erstellt", "Zeile 1" & vbCrLf & "Zeile 2")
                   fenster.SpeichernToolStripMenuItem.PerformClick()
                   fenster.NeuToolStripMenuItem.PerformClick()
                   Antworte(datei)
                   fenster.ÖffnenToolStripMenuItem.PerformClick()
                   ' After a save and reopen, the quoted cell keeps its semicolon and its CRLF
                   ' inside one cell, and the following list still parses on its own.
                   Assert.Equal({"Steuer|20.12.2026|12:00|Erstellt|", "Brief; Karte|22.12.2026|11:00|Erstellt|Zeile 1" & vbCrLf & "Zeile 2"}, Zeilen(fenster.DataGridView3))
                   Assert.Equal({"Keller|21.12.2026|14:00|Information|"}, Zeilen(fenster.DataGridView4))
               End Sub)
    End Sub

    <Fact>
    Public Sub AbbrechenOderFehlerLassenListeUndRegistryStehen()
        Ui.Run(Sub()
                   ' The registry names a file that does not exist yet, so the window starts empty
                   ' and later asserts can tell whether anything wrote the file.
                   LetzteListe(datei)
                   Dim fenster = Hauptfenster()
                   Fuellen(fenster)
                   Dim letzte = Function() Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Dateiname", Nothing)
                   ' Each command gets its own Cancel queued just before its click, so no answer
                   ' is left over for the next command's dialog.
                   For Each befehl In {fenster.SpeichernUnterToolStripMenuItem, fenster.SpeichernToolStripMenuItem, fenster.ÖffnenToolStripMenuItem}
                       Antworte(DialogResult.Cancel)
                       befehl.PerformClick()
                   Next
                   ' Cancelling any of the three commands must leave the registry, the file system
                   ' and the grid rows as they were.
                   Assert.Equal(datei, letzte())
                   Assert.False(File.Exists(datei))
                   Assert.Equal(2, Zeilen(fenster.DataGridView1).Length)

                   ' a list that cannot be written is reported and not kept as the last list
                   fenster.ToolStripStatusLabel1.Text = Path.Combine(datei, "liste.txt")
                   Antworte(DialogResult.OK)
                   fenster.SpeichernToolStripMenuItem.PerformClick()
                   ' The failure is shown in exactly one message box, answered by the OK queued
                   ' above, and the registry keeps the old path.
                   Assert.Single(Meldungen)
                   Assert.Equal(datei, letzte())
               End Sub)
    End Sub

    <Fact>
    Public Sub StartLädtDieListeAusDerRegistryOderBeginntLeer()
        ' In the hand-written file, the first field is quoted because it contains ';'. Prio B and
        ' Prio C have only header lines, and their counts of "1" mean just the new row.
        File.WriteAllLines(datei, {"Privat", "Beruf", "Prio C", "Erledigt", "2", "1", "1", "2",
                                   "Was;Wann;Uhrzeit;Status;Detail;", """Brötchen; Milch"";15.12.2026;10:00;Erstellt;;",
                                   "Aufgabe;Datum;Uhrzeit;Status;Detail;",
                                   "Aufgabe;Datum;Uhrzeit;Status;Detail;",
                                   "Aufgabe;Datum;Uhrzeit;Status;Detail;", "Post;14.12.2026;8:00;Fertig;;"}, Encoding.GetEncoding(1252))
        ' Set before Ui.Run, because the window reads the last list while Hauptfenster shows it.
        LetzteListe(datei)
        Ui.Run(Sub()
                   Dim fenster = Hauptfenster()
                   Assert.Equal({"Brötchen; Milch|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView1))
                   Assert.Empty(Zeilen(fenster.DataGridView3))
                   Assert.Empty(Zeilen(fenster.DataGridView4))
                   Assert.Equal({"Post|14.12.2026|8:00|Fertig|"}, Zeilen(fenster.DataGridView5))
                   Assert.Equal({"Was", "Wann"}, {fenster.Column1.HeaderText, fenster.Column2.HeaderText})
                   Assert.Equal({"Privat", "Beruf"}, {fenster.prioa.Text, fenster.priob.Text})
                   Assert.Equal(datei, fenster.ToolStripStatusLabel1.Text)
               End Sub)

        ' A last list that names a missing file must give an empty window with default titles,
        ' headers and width and an empty status label.
        LetzteListe(datei & ".fehlt")
        Ui.Run(Sub()
                   Dim fenster = Hauptfenster()
                   Assert.Empty(Zeilen(fenster.DataGridView1))
                   Assert.Empty(Zeilen(fenster.DataGridView5))
                   Assert.Equal({"Prio A", "Aufgabe", "Datum"}, {fenster.prioa.Text, fenster.Column1.HeaderText, fenster.Column2.HeaderText})
                   Assert.Equal(170, fenster.Column2.Width)
                   Assert.Equal("", fenster.ToolStripStatusLabel1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NeuFragtVorherObGespeichertWerdenSoll()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   Fuellen(fenster)
                   ' Cancel on the save question must stop Neu and keep both rows.
                   Antworte(DialogResult.Cancel)
                   fenster.RibbonButton25.PerformClick()
                   Assert.Equal(2, Zeilen(fenster.DataGridView1).Length)
                   ' No must discard the lists without saving, in every grid down to Erledigt.
                   Antworte(DialogResult.No)
                   fenster.RibbonButton25.PerformClick()
                   Assert.Empty(Zeilen(fenster.DataGridView1))
                   Assert.Empty(Zeilen(fenster.DataGridView5))
               End Sub)
    End Sub

    <Fact>
    Public Sub BeendenFragtObGespeichertWerdenSoll()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   ' Cancel on the exit question keeps the window open; No then lets Close dispose
                   ' it.
                   Antworte(DialogResult.Cancel)
                   fenster.Close()
                   Assert.True(fenster.Visible)
                   Antworte(DialogResult.No)
                   fenster.Close()
                   Assert.True(fenster.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub BeendenMitJaSpeichertUndEndetDasProgramm()
        ' Runs the test assembly itself, whose Kind module is the child program, with the list
        ' path and the answer Yes. A child process is used because ending the program stops the
        ' whole process.
        Dim kind As New Process With {.StartInfo = New ProcessStartInfo("mono", """" & New Uri(GetType(Kind).Assembly.CodeBase).LocalPath & """ """ & datei & """ Yes") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}}
        kind.Start()
        ' Reading stderr asynchronously keeps the child from blocking on a full error pipe while
        ' stdout is read to the end.
        kind.BeginErrorReadLine()
        Dim ausgabe = kind.StandardOutput.ReadToEnd()
        Assert.True(kind.WaitForExit(60000))
        ' Kind prints "noch offen" only if Close returns, so its absence shows that the process
        ' ended inside Close.
        Assert.DoesNotContain("noch offen", ausgabe)
        ' Answering Yes must have saved the task to the file named in the status label.
        Assert.Contains("Zahnarzt;15.12.2026;10:00;Erstellt;;", File.ReadAllLines(datei, Encoding.GetEncoding(1252)))
    End Sub
End Class
