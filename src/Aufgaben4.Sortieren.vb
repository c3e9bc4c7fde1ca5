' Menu handlers for a ribbon form that keeps tasks in four grids: they save the first grid's list,
' recolour column headers, move the selected row one place up or down, and forward other menu
' items to shared handlers. The grid handlers read TabControl1.SelectedIndex into the class-level
' field tapindex, and the value 0 to 3 picks DataGridView1, 3, 4 or 5. A row move copies the first
' five cell values, inserts the copy at the target position and removes the original, then plays a
' click sound unless RibbonButton43 is checked. Saving reuses the path shown in
' ToolStripStatusLabel1 or falls back to the Speichern unter handler. Most handlers run under On
' Error Resume Next, so a failing statement is skipped and does not raise.
Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    'Sprache bestimmt die Sprache für die MessageBoxes
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        ' With Resume Next, each failing statement is skipped and the next one runs. The registry
        ' values below are written only after the list was saved here; Speichern unter writes its own.
        On Error Resume Next
        ' An empty status label means no file path is known yet, so there is nothing to save to
        ' without asking.
        If ToolStripStatusLabel1.Text <> "" Then
            'Übergeben wird der DateiPfad an den FileDialog
            SaveFileDialog1.FileName = ToolStripStatusLabel1.Text
            'Rausspeichern
            With SaveFileDialog1
                .Filter = "Textdateien (*.txt)|*.txt|Worddateien (*.doc)|*.doc|Alle Dateien (*.*)|*.*"
                ' When GridboxSave reports failure, the settings and both registry values are left
                ' unchanged.
                If Not GridboxSave(DataGridView1, SaveFileDialog1.FileName) Then Exit Sub
                ' Persists the application's user settings together with the list.
                My.Settings.Save()
            End With
        Else
            'Wenn ToolStripStatusLabel leer ist dann gilt Speichern als Speichern unter und es wird der FileDialog aufgerufen
            SpeichernUnterToolStripMenuItem_Click(sender, e)
            Exit Sub
        End If
        'Neuen Pfad in Registry Speichern
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Dateiname", SaveFileDialog1.FileName)
        ' The class-level language value langu is written on every successful save, alongside the
        ' path.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Sprache", langu)

    End Sub

    ''' <summary>
    ''' Has no Handles clause; when called, it behaves exactly like the Speichern menu item.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SpeichernToolStripMenuItem_Click(sender, e)
    End Sub


    Private Sub HintergrunfarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HintergrunfarbeToolStripMenuItem.Click
        On Error Resume Next
        ' Cancel leaves the header colours as they are.
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' tapindex is a class-level field shared with the move handlers; tab indices 0 to 3 map to
        ' DataGridView1, 3, 4 and 5, and any other index changes nothing.
        tapindex = TabControl1.SelectedIndex
        Select Case tapindex
            Case 0
                ' With header visual styles on, the system theme paints the headers and the
                ' BackColor below would not show, so they are switched off first.
                DataGridView1.EnableHeadersVisualStyles = False
                DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = ColorDialog1.Color
            Case 1
                DataGridView3.EnableHeadersVisualStyles = False
                DataGridView3.ColumnHeadersDefaultCellStyle.BackColor = ColorDialog1.Color
            Case 2
                DataGridView4.EnableHeadersVisualStyles = False
                DataGridView4.ColumnHeadersDefaultCellStyle.BackColor = ColorDialog1.Color
            Case 3
                DataGridView5.EnableHeadersVisualStyles = False
                DataGridView5.ColumnHeadersDefaultCellStyle.BackColor = ColorDialog1.Color
        End Select


    End Sub

    Private Sub NachUntenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachUntenToolStripMenuItem.Click
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        Select Case tapindex
            Case 0
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                ' Index of the selected row; the copy, insert and remove steps below all use this
                ' one position.
                rindex = DataGridView1.CurrentRow.Index
                ' With the new-row line at the end, RowCount - 2 is the last task: for 4 tasks
                ' RowCount is 5 and the last task has index 3, so it cannot move further down.
                If rindex = DataGridView1.RowCount - 2 Then Exit Sub
                wert1 = DataGridView1.CurrentRow.Cells(0).Value
                wert2 = DataGridView1.CurrentRow.Cells(1).Value
                wert3 = DataGridView1.CurrentRow.Cells(2).Value
                wert4 = DataGridView1.CurrentRow.Cells(3).Value
                wert5 = DataGridView1.CurrentRow.Cells(4).Value
                ' Only the values of cells 0 to 4 are carried over. Inserting at rindex + 2 places
                ' the copy under the row below: for rindex 1 the copy lands at 3, giving original,
                ' neighbour, copy.
                DataGridView1.Rows.Insert(rindex + 2, wert1, wert2, wert3, wert4, wert5)
                ' Removing the original after the insert is safe because the insert happened below
                ' it, so rindex still points at the original; afterwards the neighbour sits at 1
                ' and the copy at 2.
                DataGridView1.Rows.RemoveAt(rindex)
                ' Selecting the moved row keeps it current, so repeated clicks keep moving the
                ' same task down.
                DataGridView1.CurrentCell = DataGridView1(0, rindex + 1)
            ' Cases 1 to 3 repeat the same steps for DataGridView3, 4 and 5; a change to one case
            ' has to be made in all four, and in the upward handler too.
            Case 1
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                rindex = DataGridView3.CurrentRow.Index
                If rindex = DataGridView3.RowCount - 2 Then Exit Sub
                wert1 = DataGridView3.CurrentRow.Cells(0).Value
                wert2 = DataGridView3.CurrentRow.Cells(1).Value
                wert3 = DataGridView3.CurrentRow.Cells(2).Value
                wert4 = DataGridView3.CurrentRow.Cells(3).Value
                wert5 = DataGridView3.CurrentRow.Cells(4).Value
                DataGridView3.Rows.Insert(rindex + 2, wert1, wert2, wert3, wert4, wert5)
                DataGridView3.Rows.RemoveAt(rindex)
                DataGridView3.CurrentCell = DataGridView3(0, rindex + 1)
            Case 2
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                rindex = DataGridView4.CurrentRow.Index
                If rindex = DataGridView4.RowCount - 2 Then Exit Sub
                wert1 = DataGridView4.CurrentRow.Cells(0).Value
                wert2 = DataGridView4.CurrentRow.Cells(1).Value
                wert3 = DataGridView4.CurrentRow.Cells(2).Value
                wert4 = DataGridView4.CurrentRow.Cells(3).Value
                wert5 = DataGridView4.CurrentRow.Cells(4).Value
                DataGridView4.Rows.Insert(rindex + 2, wert1, wert2, wert3, wert4, wert5)
                DataGridView4.Rows.RemoveAt(rindex)
                DataGridView4.CurrentCell = DataGridView4(0, rindex + 1)
            Case 3
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                rindex = DataGridView5.CurrentRow.Index
                If rindex = DataGridView5.RowCount - 2 Then Exit Sub
                wert1 = DataGridView5.CurrentRow.Cells(0).Value
                wert2 = DataGridView5.CurrentRow.Cells(1).Value
                wert3 = DataGridView5.CurrentRow.Cells(2).Value
                wert4 = DataGridView5.CurrentRow.Cells(3).Value
                wert5 = DataGridView5.CurrentRow.Cells(4).Value
                DataGridView5.Rows.Insert(rindex + 2, wert1, wert2, wert3, wert4, wert5)
                DataGridView5.Rows.RemoveAt(rindex)
                DataGridView5.CurrentCell = DataGridView5(0, rindex + 1)
        End Select
        ' A checked RibbonButton43 silences the click; Background mode starts the sound and
        ' returns at once.
        If RibbonButton43.Checked = True Then Exit Sub
        My.Computer.Audio.Play(My.Resources.button_34, AudioPlayMode.Background)

    End Sub

    Private Sub NachObenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachObenToolStripMenuItem.Click
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        Select Case tapindex
            Case 0
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                rindex = DataGridView1.CurrentRow.Index
                ' Row 0 has no row above it, and the new-row line holds no task, so nothing moves.
                If rindex = 0 OrElse DataGridView1.CurrentRow.IsNewRow Then Exit Sub
                wert1 = DataGridView1.CurrentRow.Cells(0).Value
                wert2 = DataGridView1.CurrentRow.Cells(1).Value
                wert3 = DataGridView1.CurrentRow.Cells(2).Value
                wert4 = DataGridView1.CurrentRow.Cells(3).Value
                wert5 = DataGridView1.CurrentRow.Cells(4).Value
                ' Inserting at rindex - 1 pushes both the row above and the original down by one:
                ' for rindex 2 the copy lands at 1 and the original moves to 3.
                DataGridView1.Rows.Insert(rindex - 1, wert1, wert2, wert3, wert4, wert5)
                ' The original now sits at rindex + 1 because of the insert above it, so that
                ' index is removed, not rindex.
                DataGridView1.Rows.RemoveAt(rindex + 1)
                ' The copy at rindex - 1 becomes current, so repeated clicks keep moving the same
                ' task up.
                DataGridView1.CurrentCell = DataGridView1(0, rindex - 1)
            Case 1
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                rindex = DataGridView3.CurrentRow.Index
                If rindex = 0 OrElse DataGridView3.CurrentRow.IsNewRow Then Exit Sub
                wert1 = DataGridView3.CurrentRow.Cells(0).Value
                wert2 = DataGridView3.CurrentRow.Cells(1).Value
                wert3 = DataGridView3.CurrentRow.Cells(2).Value
                wert4 = DataGridView3.CurrentRow.Cells(3).Value
                wert5 = DataGridView3.CurrentRow.Cells(4).Value
                DataGridView3.Rows.Insert(rindex - 1, wert1, wert2, wert3, wert4, wert5)
                DataGridView3.Rows.RemoveAt(rindex + 1)
                DataGridView3.CurrentCell = DataGridView3(0, rindex - 1)
            Case 2
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                rindex = DataGridView4.CurrentRow.Index
                If rindex = 0 OrElse DataGridView4.CurrentRow.IsNewRow Then Exit Sub
                wert1 = DataGridView4.CurrentRow.Cells(0).Value
                wert2 = DataGridView4.CurrentRow.Cells(1).Value
                wert3 = DataGridView4.CurrentRow.Cells(2).Value
                wert4 = DataGridView4.CurrentRow.Cells(3).Value
                wert5 = DataGridView4.CurrentRow.Cells(4).Value
                DataGridView4.Rows.Insert(rindex - 1, wert1, wert2, wert3, wert4, wert5)
                DataGridView4.Rows.RemoveAt(rindex + 1)
                DataGridView4.CurrentCell = DataGridView4(0, rindex - 1)
            Case 3
                Dim rindex As Integer
                Dim wert1 As Object
                Dim wert2 As Object
                Dim wert3 As Object
                Dim wert4 As Object
                Dim wert5 As Object
                rindex = DataGridView5.CurrentRow.Index
                If rindex = 0 OrElse DataGridView5.CurrentRow.IsNewRow Then Exit Sub
                wert1 = DataGridView5.CurrentRow.Cells(0).Value
                wert2 = DataGridView5.CurrentRow.Cells(1).Value
                wert3 = DataGridView5.CurrentRow.Cells(2).Value
                wert4 = DataGridView5.CurrentRow.Cells(3).Value
                wert5 = DataGridView5.CurrentRow.Cells(4).Value
                DataGridView5.Rows.Insert(rindex - 1, wert1, wert2, wert3, wert4, wert5)
                DataGridView5.Rows.RemoveAt(rindex + 1)
                DataGridView5.CurrentCell = DataGridView5(0, rindex - 1)
        End Select
        ' Same sound rule as the downward move; the guards at the top exit before this point.
        If RibbonButton43.Checked = True Then Exit Sub
        My.Computer.Audio.Play(My.Resources.button_34, AudioPlayMode.Background)
    End Sub

    Private Sub NeueAdresseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeueAdresseToolStripMenuItem1.Click
        On Error Resume Next
        ' The new-entry logic lives in neueadresse_Click; this menu item only forwards to it.
        neueadresse_Click(sender, e)
    End Sub

    Private Sub NachUntenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachUntenToolStripMenuItem1.Click
        On Error Resume Next
        ' A second menu entry that runs the same downward move, so both entries behave
        ' identically.
        Call NachUntenToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub NachObenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachObenToolStripMenuItem1.Click
        On Error Resume Next
        ' A second menu entry that runs the same upward move.
        Call NachObenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click
        ' Closes the form without calling the save handler first.
        Me.Close()
    End Sub

End Class
