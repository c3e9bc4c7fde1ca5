Imports Xunit

Public Class FormatTests

    ''' <summary>
    ''' The captions of all columns in collection order, so a whole header row can be compared at
    ''' once.
    ''' </summary>
    Private Shared Function Kopf(ByVal liste As DataGridView) As String()
        Return liste.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray()
    End Function

    ''' <summary>Clicks the ribbon's button with this text or tool tip (a tab header, a panel's launcher).</summary>
    Private Shared Sub RibbonKlick(ByVal fenster As Global.Aufgaben4.Aufgaben4, ByVal text As String)
        ' Among the controls Alle returns, only ToolStrips are searched. The first button whose
        ' text or tool tip matches is clicked, and First throws if none matches.
        Alle(fenster.Ribbon1).OfType(Of ToolStrip).SelectMany(Function(l) l.Items.OfType(Of ToolStripButton)).First(Function(k) k.Text = text OrElse k.ToolTipText = text).PerformClick()
    End Sub

    <Fact>
    Public Sub SchriftAusDialogToolbarUndRibbon()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   ' The dialog's font is preset to 14-pt DejaVu Serif before the Schriftart
                   ' command, so OK takes that font.
                   fenster.FontDialog1.Font = New Font("DejaVu Serif", 14)
                   Antworte(DialogResult.OK)
                   fenster.SchriftartToolStripMenuItem.PerformClick()
                   ' The chosen font reaches DataGridView4's default style and also shows in the
                   ' ribbon's font combo.
                   Assert.Equal({"DejaVu Serif", "14"}, {fenster.DataGridView4.DefaultCellStyle.Font.Name, CStr(fenster.DataGridView4.DefaultCellStyle.Font.Size)})
                   Assert.Equal("DejaVu Serif", fenster.RibbonComboBox1.SelectedItem.Text)

                   ' Picking a family in the toolbar combo applies it to the grids at once.
                   fenster.ToolStripComboBox1.SelectedItem = "DejaVu Sans Mono"
                   Assert.Equal("DejaVu Sans Mono", fenster.DataGridView1.DefaultCellStyle.Font.Name)
                   ' a size box holding no number leaves the fonts as they are
                   fenster.ToolStripComboBox2.Text = "groß"
                   fenster.ToolStripComboBox1.SelectedItem = "DejaVu Serif"
                   Assert.Equal("DejaVu Sans Mono", fenster.DataGridView1.DefaultCellStyle.Font.Name)

                   ' Selecting an entry from the ribbon combo's own drop-down items applies the
                   ' family to the grids, as the toolbar combo does.
                   fenster.RibbonComboBox1.SelectedItem = fenster.RibbonComboBox1.DropDownItems.First(Function(i) i.Text = "DejaVu Sans")
                   ' the family from the font box, the size the size box shows (14 from the dialog), no style
                   Dim schrift = fenster.DataGridView5.DefaultCellStyle.Font
                   Assert.Equal({"DejaVu Sans", "14", "Regular"}, {schrift.Name, CStr(schrift.Size), schrift.Style.ToString()})

                   fenster.FontDialog1.Font = New Font("DejaVu Serif", 16)
                   Antworte(DialogResult.OK)
                   ' Opens the Format tab, then the launcher whose text or tool tip is "Schrift".
                   ' The preset 16 pt reaches DataGridView5, and the family and size show in both
                   ' ribbon text boxes.
                   RibbonKlick(fenster, "Format")
                   RibbonKlick(fenster, "Schrift")
                   Assert.Equal("16", CStr(fenster.DataGridView5.DefaultCellStyle.Font.Size))
                   Assert.Equal({"DejaVu Serif", "16"}, {fenster.RibbonComboBox1.TextBoxText, fenster.RibbonComboBox2.TextBoxText})
               End Sub)
    End Sub

    <Fact>
    Public Sub SchriftfarbeUndKopffarbeDesOffenenTabs()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.ColorDialog1.Color = Color.Red
                   Antworte(DialogResult.OK)
                   fenster.SchriftfarbeToolStripMenuItem.PerformClick()
                   ' InheritedStyle gives the effective color after the grid, column and row
                   ' styles are merged, so it catches a color set on the grid's default style.
                   Assert.Equal(Color.Red.ToArgb(), fenster.DataGridView4.Rows(0).Cells(0).InheritedStyle.ForeColor.ToArgb())
                   ' Tab index 1 holds DataGridView3, so the header color goes only to that grid.
                   ' The DataGridView1 check makes sure other grids stay untouched.
                   fenster.TabControl1.SelectedIndex = 1
                   fenster.ColorDialog1.Color = Color.Yellow
                   Antworte(DialogResult.OK)
                   fenster.HintergrunfarbeToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.Yellow.ToArgb(), fenster.DataGridView3.ColumnHeadersDefaultCellStyle.BackColor.ToArgb())
                   Assert.NotEqual(Color.Yellow.ToArgb(), fenster.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor.ToArgb())
                   ' RibbonButton34 resets the text to black and turns visual-style headers back
                   ' on for DataGridView3.
                   fenster.RibbonButton34.PerformClick()
                   Assert.Equal(Color.Black.ToArgb(), fenster.DataGridView4.Rows(0).Cells(0).InheritedStyle.ForeColor.ToArgb())
                   Assert.True(fenster.DataGridView3.EnableHeadersVisualStyles)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpaltenUndTabUmbenennenSpalteAusblendenUndStandard()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   ' One answer per column. An empty answer keeps that caption, so only the first
                   ' and third captions change.
                   Antworte("Was", "", "Wann", "", "")
                   fenster.ÜberschriftenumbenennenToolStripMenuItem.PerformClick()
                   Assert.Equal({"Was", "Datum", "Wann", "Status", "Detail"}, Kopf(fenster.DataGridView1))
                   ' Tab index 2 holds DataGridView4, and the renaming below acts on the grid of
                   ' the open tab, as the expected captions show.
                   fenster.TabControl1.SelectedIndex = 2
                   Antworte("", "Tag", "", "", "Notiz")
                   fenster.SpaltenUmbenennenToolStripMenuItem1.PerformClick()
                   Assert.Equal({"Aufgabe", "Tag", "Uhrzeit", "Status", "Notiz"}, Kopf(fenster.DataGridView4))
                   Antworte("Keller")
                   fenster.TabulatorUmbenennenToolStripMenuItem.PerformClick()
                   Assert.Equal("Keller", fenster.prioc.Text)

                   ' Column 1 (Datum) is made current. The delete command only hides it, and only
                   ' after Yes; the No answer leaves it visible.
                   fenster.DataGridView4.CurrentCell = fenster.DataGridView4(1, 0)
                   Antworte(DialogResult.No)
                   fenster.SpalteLöschenToolStripMenuItem.PerformClick()
                   Assert.True(fenster.DataGridView4.Columns(1).Visible)
                   Antworte(DialogResult.Yes)
                   fenster.SpalteLöschenToolStripMenuItem.PerformClick()
                   Assert.False(fenster.DataGridView4.Columns(1).Visible)

                   ' The default settings bring back the hidden column, the captions of every
                   ' grid, the tab title and a 12-pt Arial font.
                   fenster.StandardeinstellungToolStripMenuItem1.PerformClick()
                   Assert.True(fenster.DataGridView4.Columns(1).Visible)
                   Assert.Equal({"Aufgabe", "Datum", "Uhrzeit", "Status", "Detail"}, Kopf(fenster.DataGridView4))
                   Assert.Equal({"Aufgabe", "Datum", "Uhrzeit", "Status", "Detail"}, Kopf(fenster.DataGridView1))
                   Assert.Equal("Prio C", fenster.prioc.Text)
                   ' New Font(...).Name gives the family the system actually uses for Arial, so
                   ' the check still holds where Arial is not installed.
                   Assert.Equal(New Font("Arial", 12).Name, fenster.DataGridView1.DefaultCellStyle.Font.Name)
                   Assert.Equal(12, fenster.DataGridView1.DefaultCellStyle.Font.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnglischUndZurückNachDeutsch()
        Ui.Run(Sub()
                   LetzteListe("")
                   Dim fenster = Hauptfenster()
                   fenster.DataGridView1.Rows.Add("Brötchen", "15.12.2026", "10:00", "Erstellt", "")
                   ' RibbonButton44 switches the interface to English. The status text is rebuilt
                   ' with the current row count, 1 here.
                   fenster.RibbonButton44.PerformClick()
                   Assert.Equal({"File", "Edit", "Save as", "Default settings", "Check for update"},
                                {fenster.ToolStripDropDownButton1.Text, fenster.ToolStripDropDownButton2.Text, fenster.SpeichernUnterToolStripMenuItem.Text, fenster.StandardeinstellungToolStripMenuItem1.Text, fenster.UpdatePrüfenToolStripMenuItem.Text})
                   Assert.Equal({"Task", "Date", "Time", "Status", "Detail"}, Kopf(fenster.DataGridView5))
                   Assert.Equal({"Number of tasks: 1", "Done", "New task", "Exit"}, {fenster.ToolStripStatusLabel5.Text, fenster.Erledigt.Text, fenster.neueadresse.Text, fenster.RibbonButton35.Text})

                   ' Switching back to German restores the menu texts and the column caption.
                   fenster.DeutschToolStripMenuItem.PerformClick()
                   Assert.Equal({"Datei", "Bearbeiten", "Speichern unter", "Aufgabe"}, {fenster.ToolStripDropDownButton1.Text, fenster.ToolStripDropDownButton2.Text, fenster.SpeichernUnterToolStripMenuItem.Text, fenster.Column1.HeaderText})
               End Sub)
    End Sub

    <Fact>
    Public Sub GespeicherteSpracheGiltBeimStart()
        ' The language is stored in the current user's registry before the window is built, so the
        ' start-up reads "englisch" and builds an English window.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Sprache", "englisch")
        Try
            Ui.Run(Sub()
                       LetzteListe("")
                       Dim fenster = Hauptfenster()
                       Assert.Equal({"Taskmanager 4", "File", "Task"}, {fenster.Text, fenster.ToolStripDropDownButton1.Text, fenster.Column1.HeaderText})
                   End Sub)
        Finally
            ' Writes "deutsch" back in the Finally, so later tests start in German even when an
            ' assertion fails.
            Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Sprache", "deutsch")
        End Try
    End Sub
End Class
