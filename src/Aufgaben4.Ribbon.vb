' Ribbon event handlers for a task form whose four tabs each hold one grid: tab 0 shows
' DataGridView1, tab 1 DataGridView3, tab 2 DataGridView4 and tab 3 DataGridView5. Most buttons
' pass their sender and arguments on to existing menu handlers, so ribbon and menu run the same
' code. The move buttons copy the current row into the grid of the next or previous tab, remove it
' from its source, and then switch to that tab. The status buttons write a text into column 3 of
' the current row. The handlers share the form fields tapindex (the active tab) and langu (the
' language), and the font combo boxes restyle all four grids together.
Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' The English menu handler runs first, and then these captions are set. Any caption that
    ''' handler also sets is therefore left with the value written here.
    ''' </summary>
    Private Sub RibbonButton36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call EnglischToolStripMenuItem_Click(sender, e)
        RibbonPanel1.Text = "File"
        RibbonPanel2.Text = "Edit task"
        RibbonPanel3.Text = "Sort"
        RibbonPanel5.Text = "Columns"
        RibbonPanel7.Text = "Reminder"
        RibbonPanel9.Text = "Default"
        RibbonPanel8.Text = "Language"
        RibbonPanel10.Text = "Help"
        RibbonPanel14.Text = "Sound"
        RibbonTab4.Text = "Help"

        Ribbon1.OrbText = "File"
        RibbonButton25.Text = "New"
        RibbonButton26.Text = "Open"
        RibbonButton30.Text = "Save"
        RibbonButton31.Text = "Save as..."
        RibbonButton33.Text = "Print"
        RibbonButton34.Text = "Default setting"
        RibbonButton35.Text = "Exit"

        ' One is subtracted because the grid's last row is treated as its blank new-row line and
        ' not as a task. For example, a RowCount of 4 shows "Number of tasks: 3". The counters in
        ' DataGridView1_RowEnter use the same rule.
        ToolStripStatusLabel5.Text = "Number of tasks: " & DataGridView1.RowCount - 1

        ' The Erledigt tab is selected only so that SelectedTab.Text renames it. The next
        ' assignment then switches to prioa, so prioa ends up active no matter which tab the user
        ' had open.
        TabControl1.SelectedTab = Erledigt
        TabControl1.SelectedTab.Text = "Done"
        TabControl1.SelectedTab = prioa

        NachLinksToolStripMenuItem.Text = "To the left"
        NachRechtsToolStripMenuItem.Text = "To the right"
        RibbonPanel8.Text = "Language"
        RibbonButton48.Text = "New"
        RibbonButton54.Text = "In progress"
        RibbonButton40.Text = "Finished"
        RibbonButton41.Text = "For information"
        adresseändern.Text = "Edit task"
    End Sub

    ''' <summary>
    ''' Checked acts as a mute flag. The move handlers play their click sound only while Checked is
    ''' False, and the image shown here matches that state.
    ''' </summary>
    Private Sub RibbonButton43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton43.Click
        If RibbonButton43.Checked = False Then
            RibbonButton43.Image = My.Resources._1453764859_Music
        Else
            RibbonButton43.Image = My.Resources._1453764859_Music2
        End If
    End Sub

    ''' <summary>
    ''' Restores the defaults: it runs the settings menu handler, shows the quick access toolbar
    ''' again (RibbonButton48 hides it), and puts new RibbonLabel items with the texts "Arial" and
    ''' "10" into the two font combo boxes. The combo change handlers read SelectedItem.Text.
    ''' </summary>
    Private Sub RibbonButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call StandardeinstellungToolStripMenuItem_Click(sender, e)
        Ribbon1.QuickAcessToolbar.Visible = True
        Dim font As New RibbonLabel
        font.Text = "Arial"
        RibbonComboBox1.SelectedItem = font
        Dim größe As New RibbonLabel
        größe.Text = "10"
        RibbonComboBox2.SelectedItem = größe
    End Sub

    Private Sub RibbonButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton19.Click
        ' Opens the help file named Aufgaben.chm at its index. The relative name is resolved
        ' against the current working directory.
        Call Help.ShowHelp(Me, "Aufgaben.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub RibbonButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton20.Click
        Call UpdatePrüfenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton21.Click
        Call DonationToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton22.Click
        ' Any exception raised while showing the Info form is ignored.
        On Error Resume Next
        Info.Show()
    End Sub

    ''' <summary>
    ''' The File-orb buttons from here on only forward to the matching menu handlers. A change in
    ''' behaviour therefore belongs in those handlers, not here.
    ''' </summary>
    Private Sub RibbonButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton25.Click
        Call RibbonButton1_Click(sender, e)
    End Sub

    Private Sub RibbonButton26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton26.Click
        Call ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton30.Click
        Call SpeichernToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton31.Click
        Call SpeichernUnterToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub RibbonButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SeitenansichtToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub RibbonButton33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton33.Click
        Call DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ExportToolStripMenuItem_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Runs the same steps as RibbonButton18_Click: the settings handler, the visible quick access
    ''' toolbar, and Arial at size 10 in the combo boxes.
    ''' </summary>
    Private Sub RibbonButton34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton34.Click
        Call StandardeinstellungToolStripMenuItem_Click(sender, e)
        Ribbon1.QuickAcessToolbar.Visible = True
        Dim font As New RibbonLabel
        font.Text = "Arial"
        RibbonComboBox1.SelectedItem = font
        Dim größe As New RibbonLabel
        größe.Text = "10"
        RibbonComboBox2.SelectedItem = größe

    End Sub

    ''' <summary>
    ''' Close is called with errors ignored, so an exception raised while closing does not stop the
    ''' handler.
    ''' </summary>
    Private Sub RibbonButton35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton35.Click
        On Error Resume Next
        Close()
    End Sub

    Private Sub RibbonButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Ausblenden")
    End Sub

    Private Sub RibbonButton38_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call RibbonButton18_Click_1(sender, e)
    End Sub

    Private Sub RibbonButton40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SpeichernUnterToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Detail.Show()
    End Sub

    Private Sub RibbonButton41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' The Detail caption is set before adresseändern_Click runs, so the caption is already in
        ' place when that handler opens or uses the form.
        Detail.Text = "Aufgabe ändern"
        Call adresseändern_Click(sender, e)
    End Sub

    Private Sub RibbonButton42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' The shared tapindex is refreshed first, so it holds the active tab when
        ' adresselöschen_Click runs.
        tapindex = TabControl1.SelectedIndex
        Call adresselöschen_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Two sizes are involved. Label4 always gets the chosen family at size 10, while the grids get
    ''' that family at the size from the second combo box. For example, "Arial" with "12" gives
    ''' Label4 Arial 10 and all four grids Arial 12. Because of On Error Resume Next, a size text
    ''' that cannot convert leaves größe at 0. New Font then rejects size 0 on each grid line, and
    ''' every grid keeps its old font.
    ''' </summary>
    Private Sub RibbonComboBox1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonComboBox1.TextBoxTextChanged

        On Error Resume Next
        Dim font As New Font(RibbonComboBox1.SelectedItem.Text, 10, FontStyle.Regular)

        Dim größe As Single = RibbonComboBox2.SelectedItem.Text


        Label4.Font = font

        DataGridView1.DefaultCellStyle.Font = New Font(font.FontFamily, größe)
        DataGridView3.DefaultCellStyle.Font = New Font(font.FontFamily, größe)
        DataGridView4.DefaultCellStyle.Font = New Font(font.FontFamily, größe)
        DataGridView5.DefaultCellStyle.Font = New Font(font.FontFamily, größe)

    End Sub

    ''' <summary>
    ''' Unlike the family combo handler, this one takes the family from Label4.Font. That works only
    ''' because Label4.Font is assigned the new font first, so the assignment must stay before the
    ''' grid lines.
    ''' </summary>
    Private Sub RibbonComboBox2_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonComboBox2.TextBoxTextChanged
        On Error Resume Next
        Dim font As New Font(RibbonComboBox1.SelectedItem.Text, 10, FontStyle.Regular)
        Dim größe As Single = RibbonComboBox2.SelectedItem.Text
        Label4.Font = font
        DataGridView1.DefaultCellStyle.Font = New Font(Label4.Font.FontFamily, größe)
        DataGridView3.DefaultCellStyle.Font = New Font(Label4.Font.FontFamily, größe)
        DataGridView4.DefaultCellStyle.Font = New Font(Label4.Font.FontFamily, größe)
        DataGridView5.DefaultCellStyle.Font = New Font(Label4.Font.FontFamily, größe)

    End Sub

    ''' <summary>
    ''' The dialog result is not checked. After Cancel, FontDialog1.Font still holds its earlier
    ''' value, and that value is applied to the grids.
    ''' </summary>
    Private Sub RibbonPanel6_ButtonMoreClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonPanel6.ButtonMoreClick
        On Error Resume Next
        FontDialog1.ShowDialog()

        DataGridView1.DefaultCellStyle.Font = FontDialog1.Font
        DataGridView3.DefaultCellStyle.Font = FontDialog1.Font
        DataGridView4.DefaultCellStyle.Font = FontDialog1.Font
        DataGridView5.DefaultCellStyle.Font = FontDialog1.Font

        Dim font As Font = FontDialog1.Font
        ' The chosen family and size are written back into the combo text boxes so that they show
        ' the font now in use. Size is a Single that is implicitly turned into text, for example
        ' 12 becomes "12".
        RibbonComboBox1.TextBoxText = font.Name

        Dim größe As Font = FontDialog1.Font

        RibbonComboBox2.TextBoxText = größe.Size()

    End Sub

    Private Sub RibbonButton48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hides the quick access toolbar. The default-settings buttons show it again.
        Ribbon1.QuickAcessToolbar.Visible = False
    End Sub

    Private Sub RibbonPanel4_ButtonMoreClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonPanel4.ButtonMoreClick
        Call SchriftartToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonPanel11_ButtonMoreClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonPanel11.ButtonMoreClick
        Call DonationToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonPanel10_ButtonMoreClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonPanel10.ButtonMoreClick
        Call Help.ShowHelp(Me, "Aufgaben.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub RibbonPanel2_ButtonMoreClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonPanel2.ButtonMoreClick
        ' Show is called without a position argument, the same as for RibbonPanel3.
        ContextMenuStrip1.Show()
    End Sub

    Private Sub RibbonPanel3_ButtonMoreClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonPanel3.ButtonMoreClick
        ContextMenuStrip1.Show()
    End Sub

    Private Sub DataGridView1_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded

    End Sub

    ''' <summary>
    ''' Only DataGridView1 raises this event, but the counter shown is for whichever tab is active,
    ''' using the tab-to-grid mapping 0→1, 1→3, 2→4, 3→5. Any langu other than "englisch" takes the
    ''' German branch. The other handlers test for "deutsch", so a third value gets German here and
    ''' English there.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        tapindex = TabControl1.SelectedIndex
        Select Case langu
            Case "englisch"
                Select Case tapindex
                    Case 0
                        ToolStripStatusLabel5.Text = "Number of tasks: " & DataGridView1.RowCount - 1
                    Case 1
                        ToolStripStatusLabel5.Text = "Number of tasks: " & DataGridView3.RowCount - 1
                    Case 2
                        ToolStripStatusLabel5.Text = "Number of tasks: " & DataGridView4.RowCount - 1
                    Case 3
                        ToolStripStatusLabel5.Text = "Number of tasks: " & DataGridView5.RowCount - 1
                End Select
            Case Else
                Select Case tapindex
                    Case 0
                        ' The German text includes the tab caption. For example, with tab 2 active
                        ' and DataGridView4.RowCount at 6, it reads "Anzahl " followed by the
                        ' caption and " : 5".
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView1.RowCount - 1
                    Case 1
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView3.RowCount - 1
                    Case 2
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView4.RowCount - 1
                    Case 3
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView5.RowCount - 1
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Moves the current task forward one tab: 0→1, 1→2, 2→3. Tab 3 has no next tab, so it shows a
    ''' message and leaves before the sound plays. On Error Resume Next lets a failing step fall
    ''' through to the next statement, so no failure is reported.
    ''' </summary>
    Private Sub RibbonButton52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton52.Click
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        Select Case tapindex
            Case 0

                ' All five cell values are read before RemoveAt, because the row and its index are
                ' gone afterwards. The target grid takes them in the same order: task, date, time,
                ' status, detail.
                Dim index As Integer = DataGridView1.CurrentRow.Index
                Dim aufgabe As Object = DataGridView1.Item(0, index).Value
                Dim datum As Object = DataGridView1.Item(1, index).Value
                Dim zeit As Object = DataGridView1.Item(2, index).Value
                Dim status As Object = DataGridView1.Item(3, index).Value
                Dim detailtext As Object = DataGridView1.Item(4, index).Value
                DataGridView3.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                DataGridView1.Rows.RemoveAt(index)
                ' Rows.Add inserts the copy just above the new-row line, so RowCount - 2 points at
                ' it. For example, 3 tasks plus the new-row line make 4 rows. After the add there
                ' are 5, and index 3 is the moved task.
                DataGridView3.CurrentCell = DataGridView3.Item(0, DataGridView3.RowCount - 2)

                ' The view switches to the target tab so the moved row is seen selected. This
                ' relies on tab order matching the grid order.
                TabControl1.SelectTab(TabControl1.SelectedIndex + 1)


            Case 1

                Dim index As Integer = DataGridView3.CurrentRow.Index
                Dim aufgabe As Object = DataGridView3.Item(0, index).Value
                Dim datum As Object = DataGridView3.Item(1, index).Value
                Dim zeit As Object = DataGridView3.Item(2, index).Value
                Dim status As Object = DataGridView3.Item(3, index).Value
                Dim detailtext As Object = DataGridView3.Item(4, index).Value
                DataGridView4.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                DataGridView3.Rows.RemoveAt(index)
                ' The following assignment sets the selection again, and that one decides where it
                ' ends. If index + 1 is past the last row, the exception here is ignored.
                DataGridView4.CurrentCell = DataGridView4.Item(0, index + 1)

                DataGridView4.CurrentCell = DataGridView4.Item(0, DataGridView4.RowCount - 2)

                TabControl1.SelectTab(TabControl1.SelectedIndex + 1)

            Case 2

                Dim index As Integer = DataGridView4.CurrentRow.Index
                Dim aufgabe As Object = DataGridView4.Item(0, index).Value
                Dim datum As Object = DataGridView4.Item(1, index).Value
                Dim zeit As Object = DataGridView4.Item(2, index).Value
                Dim status As Object = DataGridView4.Item(3, index).Value
                Dim detailtext As Object = DataGridView4.Item(4, index).Value
                DataGridView5.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                DataGridView4.Rows.RemoveAt(index)
                DataGridView5.CurrentCell = DataGridView5.Item(0, index + 1)
                DataGridView5.CurrentCell = DataGridView5.Item(0, DataGridView5.RowCount - 2)

                TabControl1.SelectTab(TabControl1.SelectedIndex + 1)

            Case 3
                ' Any langu other than "deutsch" gets the English message.
                If langu = "deutsch" Then
                    MsgBox("Ende der Liste")
                Else
                    MsgBox("End of list")
                End If
                Exit Sub
        End Select

        ' This check is reached only after one of the three move branches. The end-of-list case
        ' exits earlier and makes no sound.
        If RibbonButton43.Checked = False Then
            My.Computer.Audio.Play(My.Resources.button_34, AudioPlayMode.Background)
        End If
    End Sub

    ''' <summary>
    ''' The reverse of RibbonButton52: it moves the current task back one tab, 3→2, 2→1, 1→0. Tab 0
    ''' reports the end of the list and skips the sound.
    ''' </summary>
    Private Sub RibbonButton53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton53.Click
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        Select Case tapindex
            Case 3


                Dim index As Integer = DataGridView5.CurrentRow.Index
                Dim aufgabe As Object = DataGridView5.Item(0, index).Value
                Dim datum As Object = DataGridView5.Item(1, index).Value
                Dim zeit As Object = DataGridView5.Item(2, index).Value
                Dim status As Object = DataGridView5.Item(3, index).Value
                Dim detailtext As Object = DataGridView5.Item(4, index).Value
                DataGridView4.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                DataGridView5.Rows.RemoveAt(index)
                ' RowCount - 2 selects the row just appended in the target grid, the same way as
                ' in the forward move.
                DataGridView4.CurrentCell = DataGridView4.Item(0, DataGridView4.RowCount - 2)

                TabControl1.SelectTab(TabControl1.SelectedIndex - 1)

            Case 2

                Dim index As Integer = DataGridView4.CurrentRow.Index
                Dim aufgabe As Object = DataGridView4.Item(0, index).Value
                Dim datum As Object = DataGridView4.Item(1, index).Value
                Dim zeit As Object = DataGridView4.Item(2, index).Value
                Dim status As Object = DataGridView4.Item(3, index).Value
                Dim detailtext As Object = DataGridView4.Item(4, index).Value
                DataGridView3.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                DataGridView4.Rows.RemoveAt(index)
                DataGridView3.CurrentCell = DataGridView3.Item(0, DataGridView3.RowCount - 2)

                TabControl1.SelectTab(TabControl1.SelectedIndex - 1)


            Case 1

                Dim index As Integer = DataGridView3.CurrentRow.Index
                Dim aufgabe As Object = DataGridView3.Item(0, index).Value
                Dim datum As Object = DataGridView3.Item(1, index).Value
                Dim zeit As Object = DataGridView3.Item(2, index).Value
                Dim status As Object = DataGridView3.Item(3, index).Value
                Dim detailtext As Object = DataGridView3.Item(4, index).Value
                DataGridView1.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                DataGridView3.Rows.RemoveAt(index)
                DataGridView1.CurrentCell = DataGridView1.Item(0, DataGridView1.RowCount - 2)

                TabControl1.SelectTab(TabControl1.SelectedIndex - 1)


            Case 0
                If langu = "deutsch" Then
                    MsgBox("Ende der Liste")
                Else
                    MsgBox("End of list")
                End If
                Exit Sub
        End Select

        If RibbonButton43.Checked = False Then
            My.Computer.Audio.Play(My.Resources.button_34, AudioPlayMode.Background)
        End If
    End Sub

    ''' <summary>
    ''' Sets the status column (index 3, matching the order task, date, time, status, detail) of the
    ''' active grid's current row. "Information" is the same in both languages. Tab 3 is not
    ''' covered, so its rows keep their status.
    ''' </summary>
    Private Sub RibbonButton37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        If langu = "deutsch" Then
            Select Case tapindex
                Case 0

                    DataGridView1.CurrentRow.Cells(3).Value = "Information"

                Case 1

                    DataGridView3.CurrentRow.Cells(3).Value = "Information"

                Case 2

                    DataGridView4.CurrentRow.Cells(3).Value = "Information"

                Case Else
                    Exit Select
            End Select
        Else
            Select Case tapindex
                Case 0

                    DataGridView1.CurrentRow.Cells(3).Value = "Information"

                Case 1

                    DataGridView3.CurrentRow.Cells(3).Value = "Information"

                Case 2

                    DataGridView4.CurrentRow.Cells(3).Value = "Information"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Writes "Erstellt" or "New" depending on langu at the moment of the click. Cells written
    ''' earlier keep whatever language they were written in, and tab 3 is left unchanged.
    ''' </summary>
    Private Sub RibbonButton27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        If langu = "deutsch" Then
            Select Case tapindex
                Case 0

                    DataGridView1.CurrentRow.Cells(3).Value = "Erstellt"

                Case 1

                    DataGridView3.CurrentRow.Cells(3).Value = "Erstellt"

                Case 2

                    DataGridView4.CurrentRow.Cells(3).Value = "Erstellt"

                Case Else
                    Exit Select
            End Select
        Else
            Select Case tapindex
                Case 0

                    DataGridView1.CurrentRow.Cells(3).Value = "New"

                Case 1

                    DataGridView3.CurrentRow.Cells(3).Value = "New"

                Case 2

                    DataGridView4.CurrentRow.Cells(3).Value = "New"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Writes "In Arbeit" or "In progress" into column 3 of the current row on tabs 0 to 2. If
    ''' there is no current row, the error is ignored and nothing changes.
    ''' </summary>
    Private Sub RibbonButton28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        If langu = "deutsch" Then
            Select Case tapindex
                Case 0

                    DataGridView1.CurrentRow.Cells(3).Value = "In Arbeit"

                Case 1

                    DataGridView3.CurrentRow.Cells(3).Value = "In Arbeit"

                Case 2

                    DataGridView4.CurrentRow.Cells(3).Value = "In Arbeit"

                Case Else
                    Exit Select
            End Select
        Else
            Select Case tapindex
                Case 0

                    DataGridView1.CurrentRow.Cells(3).Value = "In progress"

                Case 1

                    DataGridView3.CurrentRow.Cells(3).Value = "In progress"

                Case 2

                    DataGridView4.CurrentRow.Cells(3).Value = "In progress"
            End Select
        End If

    End Sub
End Class
