Imports System.Reflection
Imports Xunit

''' <summary>
''' Each test drives the forms only through their controls: it clicks menu items, tool strip and
''' ribbon buttons with PerformClick, sets text boxes, and compares the grid rows. The tab order
''' follows from the asserts: tab 0 holds DataGridView1, tab 1 DataGridView3, tab 2 DataGridView4,
''' and the finished tasks land in DataGridView5.
''' </summary>
Public Class AufgabenTests

    ''' <summary>
    ''' My.Forms hands out the default Detail instance and makes a new one once the last one is
    ''' disposed. The tests therefore call Detail() again after each dialog instead of keeping an
    ''' old, closed form.
    ''' </summary>
    Private Shared Function Detail() As Global.Aufgaben4.Detail
        Return Global.Aufgaben4.My.MyProject.Forms.Detail
    End Function

    ''' <summary>The main window with the tasks A, B and C in Prio A and B current.</summary>
    Private Shared Function MitDreiAufgaben() As Global.Aufgaben4.Aufgaben4
        ' Every task has the same date, time and status, so only the first cell tells the rows
        ' apart. Row 1 (B) is made current because the edit, status, delete and move commands act
        ' on the current row.
        LetzteListe("")
        Dim fenster = Hauptfenster()
        For Each t In {"A", "B", "C"}
            fenster.DataGridView1.Rows.Add(t, "15.12.2026", "10:00", "Erstellt", "")
        Next
        fenster.DataGridView1.CurrentCell = fenster.DataGridView1(0, 1)
        Return fenster
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Private Shared Sub Ausloesen(ByVal ziel As Control, ByVal methode As String, ByVal e As EventArgs)
        ' This looks up the non-public instance method by name, with the runtime type of e as its
        ' one parameter, and invokes it. The control's handlers then run as for a real event,
        ' without a window under the mouse.
        ziel.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(ziel, {e})
    End Sub

    <Fact>
    Public Sub NeueAufgabeLandetImOffenenTab()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   ' With tab 1 selected, the new task must land in DataGridView3, and the first
                   ' list must stay empty.
                   fenster.TabControl1.SelectedIndex = 1
                   fenster.RibbonButton5.PerformClick()
                   Detail().TextBox1.Text = "Steuer"
                   Detail().TextBox5.Text = "20.12.2026"
                   Detail().TextBox4.Text = "Belege"
                   ' The time box comes filled with a time of its own (the current time, see the
                   ' date test below). The expected row uses whatever it holds, not a fixed value.
                   Dim zeit = Detail().ComboBox1.Text
                   Detail().okbutton.PerformClick()
                   ' Each expected row is the five cells (name, date, time, status, text) joined
                   ' by "|".
                   Assert.Equal({"Steuer|20.12.2026|" & zeit & "|Erstellt|Belege"}, Zeilen(fenster.DataGridView3))
                   Assert.Empty(Zeilen(fenster.DataGridView1))

                   ' the toolbar's button fills the status list as well, and a new task saved as
                   ' Fertig goes to Erledigt itself, leaving the selected task where it is
                   fenster.ToolStripButton6.PerformClick()
                   ' The new-task dialog opened from the toolbar starts with the status Erstellt.
                   ' Changing it to Fertig before OK puts Post straight into DataGridView5, while
                   ' Steuer stays alone in DataGridView3.
                   Assert.Equal("Erstellt", Detail().ComboBox3.Text)
                   Detail().TextBox1.Text = "Post"
                   Detail().ComboBox3.Text = "Fertig"
                   Detail().okbutton.PerformClick()
                   Assert.Equal({"Steuer"}, Zeilen(fenster.DataGridView3).Select(Function(z) z.Split("|"c)(0)))
                   Assert.Equal({"Post"}, Zeilen(fenster.DataGridView5).Select(Function(z) z.Split("|"c)(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ÄndernErsetztDieZeileUndFertigVerschiebtNachErledigt()
        Ui.Run(Sub()
                   Dim fenster = MitDreiAufgaben()
                   fenster.adresseändern.PerformClick()
                   ' Opening the edit dialog on the current row B fills name, date, time and
                   ' status from that row's cells.
                   Assert.Equal({"B", "15.12.2026", "10:00", "Erstellt"}, {Detail().TextBox1.Text, Detail().TextBox5.Text, Detail().ComboBox1.Text, Detail().ComboBox3.Text})
                   Detail().TextBox1.Text = "B2"
                   Detail().okbutton.PerformClick()
                   ' OK replaces row 1 in place, so B2 keeps its position between A and C.
                   Assert.Equal({"A|15.12.2026|10:00|Erstellt|", "B2|15.12.2026|10:00|Erstellt|", "C|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView1))

                   fenster.ÄndernToolStripMenuItem.PerformClick()
                   Detail().ComboBox3.Text = "Fertig"
                   Detail().okbutton.PerformClick()
                   ' Saving with Fertig takes the row out of the open list and appends it
                   ' unchanged to DataGridView5.
                   Assert.Equal({"A|15.12.2026|10:00|Erstellt|", "C|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView1))
                   Assert.Equal({"B2|15.12.2026|10:00|Fertig|"}, Zeilen(fenster.DataGridView5))

                   ' a new task's status is one the edit dialog offers too
                   fenster.neueadresse.PerformClick()
                   ' Status index 4 must come back as Information when the same task is edited.
                   ' This ties the new-task list of statuses to the edit dialog's list.
                   Detail().ComboBox3.SelectedIndex = 4
                   Detail().okbutton.PerformClick()
                   fenster.adresseändern.PerformClick()
                   Assert.Equal("Information", Detail().ComboBox3.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatusKnöpfeSetzenDenStatus()
        Ui.Run(Sub()
                   Dim fenster = MitDreiAufgaben()
                   ' Each button writes its status into column 3 of row 1. The last one sets
                   ' Erstellt back, so every step changes the cell.
                   For Each paar In {Tuple.Create(fenster.RibbonButton54, "In Arbeit"), Tuple.Create(fenster.RibbonButton40, "Fertig"),
                                     Tuple.Create(fenster.RibbonButton41, "Information"), Tuple.Create(fenster.RibbonButton48, "Erstellt")}
                       paar.Item1.PerformClick()
                       Assert.Equal(paar.Item2, fenster.DataGridView1(3, 1).Value)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub LöschenFragtVorher()
        Ui.Run(Sub()
                   Dim fenster = MitDreiAufgaben()
                   ' With No the three rows stay; with Yes the current row B goes, and the status
                   ' bar count falls to 2.
                   Antworte(DialogResult.No)
                   fenster.adresselöschen.PerformClick()
                   Assert.Equal(3, Zeilen(fenster.DataGridView1).Length)
                   Antworte(DialogResult.Yes)
                   fenster.adresselöschen.PerformClick()
                   Assert.Equal({"A", "C"}, Zeilen(fenster.DataGridView1).Select(Function(z) z.Split("|"c)(0)))
                   Assert.Equal("Anzahl Prio A : 2", fenster.ToolStripStatusLabel5.Text)

                   ' the task named in the question goes, also when its row is not selected
                   fenster.DataGridView1.CurrentCell = fenster.DataGridView1(0, 1)
                   fenster.DataGridView1.ClearSelection()
                   Antworte(DialogResult.Yes)
                   fenster.adresselöschen.PerformClick()
                   Assert.Equal("C wirklich löschen?", Meldungen.Last())
                   Assert.Equal({"A"}, Zeilen(fenster.DataGridView1).Select(Function(z) z.Split("|"c)(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub NachObenUndNachUntenBisZumEnde()
        Ui.Run(Sub()
                   Dim fenster = MitDreiAufgaben()
                   Dim namen = Function() String.Concat(Zeilen(fenster.DataGridView1).Select(Function(z) z.Split("|"c)(0)))
                   ' ToolStripButton13 moves B down from ABC to ACB. A second click on the last
                   ' row changes nothing.
                   fenster.ToolStripButton13.PerformClick()
                   Assert.Equal("ACB", namen())
                   fenster.ToolStripButton13.PerformClick()
                   Assert.Equal("ACB", namen())
                   ' RibbonButton9 moves B up twice, from index 2 to 0, giving BAC. NachOben on
                   ' the first row then leaves the order as it is.
                   fenster.RibbonButton9.PerformClick()
                   fenster.RibbonButton9.PerformClick()
                   Assert.Equal("BAC", namen())
                   fenster.NachObenToolStripMenuItem.PerformClick()
                   Assert.Equal("BAC", namen())
               End Sub)
    End Sub

    <Fact>
    Public Sub NachRechtsUndLinksBisZumEndeDerListe()
        Ui.Run(Sub()
                   Dim fenster = MitDreiAufgaben()
                   ' RibbonButton52 moves the current task one tab to the right and selects that
                   ' tab.
                   fenster.RibbonButton52.PerformClick()
                   Assert.Equal(1, fenster.TabControl1.SelectedIndex)
                   Assert.Equal({"B|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView3))
                   ' NachRechts and RibbonButton52 move B from tab 1 over tab 2 to DataGridView5.
                   ' A third move past the end leaves one row there, and NachLinks brings B back
                   ' to DataGridView4.
                   fenster.NachRechtsToolStripMenuItem.PerformClick()
                   fenster.RibbonButton52.PerformClick()
                   Assert.Equal({"B|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView5))
                   Antworte(DialogResult.OK)
                   fenster.RibbonButton52.PerformClick()
                   Assert.Equal(1, Zeilen(fenster.DataGridView5).Length)
                   fenster.NachLinksToolStripMenuItem.PerformClick()
                   Assert.Equal({"B|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView4))
                   ' RibbonButton53 on tab 0 moves left from the first tab, and DataGridView1
                   ' keeps its two rows A and C.
                   fenster.TabControl1.SelectedIndex = 0
                   Antworte(DialogResult.OK)
                   fenster.RibbonButton53.PerformClick()
                   Assert.Equal(2, Zeilen(fenster.DataGridView1).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZiehenAufEinenTabOderInDerListeVerschiebtDieZeile()
        Ui.Run(Sub()
                   Dim fenster = MitDreiAufgaben()
                   Dim liste = fenster.DataGridView1
                   ' The mouse goes down 5 pixels inside row 1 (B), and the drop lands 5 pixels
                   ' inside row 2. The drop takes screen coordinates, hence PointToScreen; B and C
                   ' swap to ACB.
                   Dim zelle = liste.GetCellDisplayRectangle(0, 1, False)
                   Ausloesen(liste, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, zelle.X + 5, zelle.Y + 5, 0))
                   Dim ziel = liste.PointToScreen(liste.GetCellDisplayRectangle(0, 2, False).Location + New Size(5, 5))
                   Ausloesen(liste, "OnDragDrop", New DragEventArgs(New DataObject(liste.Rows(1)), 0, ziel.X, ziel.Y, DragDropEffects.Move, DragDropEffects.Move))
                   Assert.Equal("ACB", String.Concat(Zeilen(liste).Select(Function(z) z.Split("|"c)(0))))

                   liste.CurrentCell = liste(0, 0)
                   ' The tab control's drop gets 0,0 as its point, so the target tab comes from
                   ' Cursor.Position, placed over tab 2's header. Row 0 (A) moves to
                   ' DataGridView4, and tab 2 becomes selected.
                   Cursor.Position = fenster.TabControl1.PointToScreen(fenster.TabControl1.GetTabRect(2).Location + New Size(5, 5))
                   Ausloesen(fenster.TabControl1, "OnDragDrop", New DragEventArgs(New DataObject(liste.Rows(0)), 0, 0, 0, DragDropEffects.All, DragDropEffects.Move))
                   Assert.Equal(2, fenster.TabControl1.SelectedIndex)
                   Assert.Equal({"A|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView4))
                   Assert.Equal("CB", String.Concat(Zeilen(liste).Select(Function(z) z.Split("|"c)(0))))

                   ' dropped below the last row, the task becomes the last one
                   Ausloesen(liste, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, liste.GetCellDisplayRectangle(0, 0, False).Y + 5, 0))
                   ziel = liste.PointToScreen(liste.GetCellDisplayRectangle(0, 2, False).Location + New Size(5, 40))
                   Ausloesen(liste, "OnDragDrop", New DragEventArgs(New DataObject(liste.Rows(0)), 0, ziel.X, ziel.Y, DragDropEffects.Move, DragDropEffects.Move))
                   Assert.Equal({"B", "C"}, Zeilen(liste).Select(Function(z) z.Split("|"c)(0)))

                   ' text dragged in from another program is refused, by the list and by the tabs, and
                   ' takes no task away
                   Dim text As New DragEventArgs(New DataObject(DataFormats.Text, "Notiz"), 0, ziel.X, ziel.Y, DragDropEffects.All, DragDropEffects.None)
                   Ausloesen(liste, "OnDragOver", text)
                   Ausloesen(liste, "OnDragDrop", text)
                   Assert.Equal({"B", "C"}, Zeilen(liste).Select(Function(z) z.Split("|"c)(0)))
                   Ausloesen(fenster.TabControl1, "OnDragEnter", text)
                   Assert.Equal(DragDropEffects.None, text.Effect)

                   ' with the new-row line or no row current, a drop on a tab moves nothing
                   For Each aktuell In {liste(0, liste.NewRowIndex), Nothing}
                       fenster.TabControl1.SelectedIndex = 0
                       liste.CurrentCell = aktuell
                       Ausloesen(fenster.TabControl1, "OnDragDrop", New DragEventArgs(New DataObject(liste.Rows(0)), 0, 0, 0, DragDropEffects.All, DragDropEffects.Move))
                       Assert.Equal({"B", "C"}, Zeilen(liste).Select(Function(z) z.Split("|"c)(0)))
                       Assert.Equal({"A|15.12.2026|10:00|Erstellt|"}, Zeilen(fenster.DataGridView4))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DetailSetztDatumUhrzeitBildUndWarntVorDerFälligkeit()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.neueadresse.PerformClick()
                   Dim d = Detail()
                   ' Picking 24.12.2026 in the calendar writes its short date into TextBox5.
                   ' Button2 then sets today's date.
                   Ausloesen(d.MonthCalendar1, "OnDateSelected", New DateRangeEventArgs(#12/24/2026#, #12/24/2026#))
                   Assert.Equal(#12/24/2026#.ToShortDateString(), d.TextBox5.Text)
                   d.Button2.PerformClick()
                   Assert.Equal(CStr(Today), d.TextBox5.Text)
                   ' The time box's first entry must lie within the last minute, so it is the time
                   ' at which the dialog was filled.
                   Assert.InRange(CDate(d.ComboBox1.Items(0)).TimeOfDay.TotalMinutes, Now.TimeOfDay.TotalMinutes - 1, Now.TimeOfDay.TotalMinutes)

                   ' hovering the time box sets the spinners, also for an hour without a leading zero
                   d.NumericUpDown2.Value = 12
                   d.ComboBox1.Text = "9:30"
                   Ausloesen(d.ComboBox1, "OnMouseHover", EventArgs.Empty)
                   Assert.Equal(9D, d.NumericUpDown2.Value)

                   If Now.Second = 0 Then Threading.Thread.Sleep(1000)
                   Dim faellig = Now.AddMinutes(15)
                   ' The spinners hold only hour and minute, so the due check runs only when now
                   ' plus 15 minutes is still today.
                   If faellig.Date = Today Then
                       d.NumericUpDown2.Value = faellig.Hour
                       ' The minute is first set to another value, with Mod 60 so that minute 59
                       ' gives 0, because NumericUpDown raises ValueChanged only on a real change.
                       ' The due minute itself then always fires it, e.g. 10:05 due gives 10:06,
                       ' then 10:05.
                       d.NumericUpDown1.Value = (faellig.Minute + 1) Mod 60
                       d.NumericUpDown1.Value = faellig.Minute
                       ' The expected time has the hour without padding and two-digit minutes,
                       ' e.g. 9:05.
                       Assert.Equal(faellig.Hour & ":" & faellig.ToString("mm"), d.ComboBox1.Text)
                       Assert.True(d.Label4.Visible)
                       Assert.Equal("Aufgabe ist in 15 Minuten fällig", d.Label4.Text)
                   End If

                   ' GetTempFileName creates an empty file and returns its path. The picture menu
                   ' must store that path in TextBox9 and in the Bild setting, and removing the
                   ' picture empties the box.
                   Dim bild = IO.Path.GetTempFileName()
                   Antworte(bild)
                   d.AaToolStripMenuItem.PerformClick()
                   Assert.Equal(bild, d.TextBox9.Text)
                   Assert.Equal(bild, Global.Aufgaben4.My.MySettings.Default.Bild)
                   d.BildLöschenToolStripMenuItem.PerformClick()
                   Assert.Equal("", d.TextBox9.Text)

                   d.TextBox1.Text = "nicht speichern"
                   ' Cancel must dispose the dialog and add no row, even with a name typed in.
                   d.abbrechen.PerformClick()
                   Assert.True(d.IsDisposed)
                   Assert.Empty(Zeilen(fenster.DataGridView1))
               End Sub)
    End Sub
End Class
