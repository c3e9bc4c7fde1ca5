' Adds, edits and deletes tasks in four grids, one per tab, and keeps a clock running on the form.
' Each handler reads TabControl1.SelectedIndex into tapindex and maps it to a grid: 0 to
' DataGridView1, 1 to DataGridView3, 2 to DataGridView4 and 3 to DataGridView5. Adding and editing
' both show the Detail form and refill its status list in the language chosen by langu; editing
' then copies the current row's cells into Detail's fields. Deleting asks for confirmation,
' removes the current row and refreshes the task count in ToolStripStatusLabel5, and two toolbar
' buttons reuse these handlers. Timer1 writes the time to two labels on each tick.
Imports System.Threading
Imports System.Security.AccessControl
Imports System.Data.OleDb

Imports Microsoft.Win32



Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Selects the language of every text set here: exactly "englisch" gives English, and any other
    ''' value, Nothing included, falls to the German Case Else branches.
    ''' </summary>
    Public langu As String
    ''' <summary>
    ''' Shows the clock time written by Timer1_Tick, next to ToolStripStatusLabel4.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Opens Detail for a new task, updates the task count for the open tab, then presets Detail's
    ''' time, second combo box and status list.
    ''' </summary>
    Private Sub neueadresse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles neueadresse.Click
        On Error Resume Next
        Detail.Show()
        ' Only indexes 0 to 3 are handled; any other tab index leaves the count label unchanged.
        tapindex = TabControl1.SelectedIndex
        Select Case langu
            Case "englisch"
                Select Case tapindex
                    Case 0
                        ' Arithmetic binds tighter than &, so RowCount - 1 is computed before
                        ' joining: a grid with 5 rows gives "Number of tasks: 4".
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
                        ' The German text also names the open tab, e.g. "Anzahl " & tab text & " :
                        ' 4" for a grid of 5 rows.
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView1.RowCount - 1
                    Case 1
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView3.RowCount - 1
                    Case 2
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView4.RowCount - 1
                    Case 3
                        ToolStripStatusLabel5.Text = "Anzahl " & TabControl1.SelectedTab.Text & " : " & DataGridView5.RowCount - 1
                End Select
        End Select
        On Error Resume Next
        Detail.Show()
        ' The current time goes in at position 0 and is selected below, so Detail opens with the
        ' present time; each click adds one more entry at the top of the list.
        Detail.ComboBox1.Items.Insert(0, TimeValue(Now))
        Detail.ComboBox1.SelectedIndex = 0
        ' Picks the first entry of ComboBox2; the handler sets no items there, so it relies on
        ' entries Detail already holds.
        Detail.ComboBox2.SelectedIndex = 0
        ' Emptied first, so a window still open from an earlier click lists each status once.
        Detail.ComboBox3.Items.Clear()
        Select Case langu
            Case "englisch"
                Detail.ComboBox3.Items.Add("New")
                Detail.ComboBox3.Items.Add("In progress")
                Detail.ComboBox3.Items.Add("Finished")
                Detail.ComboBox3.Items.Add("Cancelled")
                Detail.ComboBox3.Items.Add("Information")
                Detail.Text = "New task"
            Case Else
                Detail.ComboBox3.Items.Add("Erstellt")
                Detail.ComboBox3.Items.Add("In Arbeit")
                Detail.ComboBox3.Items.Add("Fertig")
                Detail.ComboBox3.Items.Add("Abgebrochen")
                Detail.ComboBox3.Items.Add("Information")
                Detail.Text = "Neue Aufgabe"
        End Select
        ' Status "New" or "Erstellt" is the preset for a new task.
        Detail.ComboBox3.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the current row of the open tab's grid into Detail for editing; the title and status
    ''' list follow langu.
    ''' </summary>
    Private Sub adresseändern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adresseändern.Click

        ' Without a current row in the open tab's list there is no task to edit.
        If Choose(TabControl1.SelectedIndex + 1, DataGridView1, DataGridView3, DataGridView4, DataGridView5).CurrentRow Is Nothing Then Exit Sub
        ' This title is set before the error handler is active and is replaced by "Edit task" in
        ' the English branch below.
        Select Case langu
            Case "englisch"
                Detail.Text = "Change task"
            Case Else
                Detail.Text = "Aufgabe ändern"
        End Select
        ' Errors after this point are skipped.
        On Error Resume Next
        Detail.Show()
        ' The same index picks the grid in the Choose check above and in the Select Case below, so
        ' both look at the same list.
        tapindex = TabControl1.SelectedIndex
        ' The status entries are added before column 3 is copied into ComboBox3, so a matching
        ' entry can already be in the list when its text is set; each once, as the list is emptied.
        Detail.ComboBox3.Items.Clear()
        Select Case langu
            Case "englisch"
                Detail.ComboBox3.Items.Add("New")
                Detail.ComboBox3.Items.Add("In progress")
                Detail.ComboBox3.Items.Add("Finished")
                Detail.ComboBox3.Items.Add("Cancelled")
                Detail.ComboBox3.Items.Add("Information")
                Detail.Text = "Edit task"
            Case Else
                Detail.ComboBox3.Items.Add("Erstellt")
                Detail.ComboBox3.Items.Add("In Arbeit")
                Detail.ComboBox3.Items.Add("Fertig")
                Detail.ComboBox3.Items.Add("Abgebrochen")
                Detail.ComboBox3.Items.Add("Information")
        End Select

        ' The four branches differ only in the grid they read; a change to the column layout must
        ' be made in each.
        Select Case tapindex
            Case 0
                Dim spalteAufgabe As Object
                Dim spalteDatum As Object
                Dim spalteZeit As Object
                Dim spalteStatus As Object
                Dim spalteDetail As Object
                Dim spalteBild As Object

                ' Columns 0 to 4 are task, date, time, status and detail. Column 9 holds the image
                ' file path.
                spalteAufgabe = DataGridView1.CurrentRow.Cells(0).Value
                spalteDatum = DataGridView1.CurrentRow.Cells(1).Value
                spalteZeit = DataGridView1.CurrentRow.Cells(2).Value
                spalteStatus = DataGridView1.CurrentRow.Cells(3).Value
                spalteDetail = DataGridView1.CurrentRow.Cells(4).Value
                spalteBild = DataGridView1.CurrentRow.Cells(9).Value
                ' A hidden column is not copied, so the matching Detail field keeps whatever it
                ' held from an earlier opening of the window.
                If DataGridView1.Columns(0).Visible = True Then
                    Detail.TextBox1.Text = spalteAufgabe
                End If
                If DataGridView1.Columns(1).Visible = True Then
                    Detail.TextBox5.Text = spalteDatum
                End If
                If DataGridView1.Columns(2).Visible = True Then
                    Detail.ComboBox1.Text = spalteZeit
                End If
                If DataGridView1.Columns(3).Visible = True Then
                    ' Setting Text shows the stored status even if it is not one of the five
                    ' entries; if it matches one, that entry becomes the selection.
                    Detail.ComboBox3.Text = spalteStatus
                End If
                If DataGridView1.Columns(4).Visible = True Then
                    Detail.TextBox4.Text = spalteDetail
                End If

                ' The path is copied whether or not any column is visible, so TextBox9 always
                ' follows the current row.
                Detail.TextBox9.Text = spalteBild
                ' If the path is empty or no file exists there, FromFile throws, the error is
                ' skipped, and PictureBox1 keeps the image it showed before.
                Detail.PictureBox1.Image = Image.FromFile(CStr(spalteBild))
                ' The tooltip on the picture shows its file path.
                Detail.ToolTip1.SetToolTip(Detail.PictureBox1, CStr(spalteBild))
            ' Same steps as tab 0, reading DataGridView3.
            Case 1
                Dim spalteAufgabe As Object
                Dim spalteDatum As Object
                Dim spalteZeit As Object
                Dim spalteStatus As Object
                Dim spalteDetail As Object
                Dim spalteBild As Object

                spalteAufgabe = DataGridView3.CurrentRow.Cells(0).Value
                spalteDatum = DataGridView3.CurrentRow.Cells(1).Value
                spalteZeit = DataGridView3.CurrentRow.Cells(2).Value
                spalteStatus = DataGridView3.CurrentRow.Cells(3).Value
                spalteDetail = DataGridView3.CurrentRow.Cells(4).Value
                spalteBild = DataGridView3.CurrentRow.Cells(9).Value
                If DataGridView3.Columns(0).Visible = True Then
                    Detail.TextBox1.Text = spalteAufgabe
                End If
                If DataGridView3.Columns(1).Visible = True Then
                    Detail.TextBox5.Text = spalteDatum
                End If
                If DataGridView3.Columns(2).Visible = True Then
                    Detail.ComboBox1.Text = spalteZeit
                End If
                If DataGridView3.Columns(3).Visible = True Then
                    Detail.ComboBox3.Text = spalteStatus
                End If
                If DataGridView3.Columns(4).Visible = True Then
                    Detail.TextBox4.Text = spalteDetail
                End If

                Detail.TextBox9.Text = spalteBild
                Detail.PictureBox1.Image = Image.FromFile(CStr(spalteBild))
                Detail.ToolTip1.SetToolTip(Detail.PictureBox1, CStr(spalteBild))
            ' Same steps as tab 0, reading DataGridView4.
            Case 2
                Dim spalteAufgabe As Object
                Dim spalteDatum As Object
                Dim spalteZeit As Object
                Dim spalteStatus As Object
                Dim spalteDetail As Object
                Dim spalteBild As Object

                spalteAufgabe = DataGridView4.CurrentRow.Cells(0).Value
                spalteDatum = DataGridView4.CurrentRow.Cells(1).Value
                spalteZeit = DataGridView4.CurrentRow.Cells(2).Value
                spalteStatus = DataGridView4.CurrentRow.Cells(3).Value
                spalteDetail = DataGridView4.CurrentRow.Cells(4).Value
                spalteBild = DataGridView4.CurrentRow.Cells(9).Value
                If DataGridView4.Columns(0).Visible = True Then
                    Detail.TextBox1.Text = spalteAufgabe
                End If
                If DataGridView4.Columns(1).Visible = True Then
                    Detail.TextBox5.Text = spalteDatum
                End If
                If DataGridView4.Columns(2).Visible = True Then
                    Detail.ComboBox1.Text = spalteZeit
                End If
                If DataGridView4.Columns(3).Visible = True Then
                    Detail.ComboBox3.Text = spalteStatus
                End If
                If DataGridView4.Columns(4).Visible = True Then
                    Detail.TextBox4.Text = spalteDetail
                End If

                Detail.TextBox9.Text = spalteBild
                Detail.PictureBox1.Image = Image.FromFile(CStr(spalteBild))
                Detail.ToolTip1.SetToolTip(Detail.PictureBox1, CStr(spalteBild))
            ' Same steps as tab 0, reading DataGridView5.
            Case 3
                Dim spalteAufgabe As Object
                Dim spalteDatum As Object
                Dim spalteZeit As Object
                Dim spalteStatus As Object
                Dim spalteDetail As Object
                Dim spalteBild As Object

                spalteAufgabe = DataGridView5.CurrentRow.Cells(0).Value
                spalteDatum = DataGridView5.CurrentRow.Cells(1).Value
                spalteZeit = DataGridView5.CurrentRow.Cells(2).Value
                spalteStatus = DataGridView5.CurrentRow.Cells(3).Value
                spalteDetail = DataGridView5.CurrentRow.Cells(4).Value
                spalteBild = DataGridView5.CurrentRow.Cells(9).Value
                If DataGridView5.Columns(0).Visible = True Then
                    Detail.TextBox1.Text = spalteAufgabe
                End If
                If DataGridView5.Columns(1).Visible = True Then
                    Detail.TextBox5.Text = spalteDatum
                End If
                If DataGridView5.Columns(2).Visible = True Then
                    Detail.ComboBox1.Text = spalteZeit
                End If
                If DataGridView5.Columns(3).Visible = True Then
                    Detail.ComboBox3.Text = spalteStatus
                End If
                If DataGridView5.Columns(4).Visible = True Then
                    Detail.TextBox4.Text = spalteDetail
                End If

                Detail.TextBox9.Text = spalteBild
                Detail.PictureBox1.Image = Image.FromFile(CStr(spalteBild))
                Detail.ToolTip1.SetToolTip(Detail.PictureBox1, CStr(spalteBild))
        End Select
        ' Fonts always come from DataGridView1, whichever tab was open, so the edit fields match
        ' the first grid's cell font.
        Detail.TextBox1.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox4.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox5.Font = DataGridView1.DefaultCellStyle.Font
        Detail.ComboBox1.Font = DataGridView1.DefaultCellStyle.Font
    End Sub

    ''' <summary>
    ''' Asks whether to delete the current task of the open tab, removes that row on Yes, plays a
    ''' sound unless muted, and refreshes the count label.
    ''' </summary>
    Private Sub adresselöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adresselöschen.Click
        Dim umfrage As Object
        Dim daten As Object
        Dim c As Integer

        On Error Resume Next
        ' Errors in this method are skipped, including a missing current row in the chosen grid.
        tapindex = TabControl1.SelectedIndex

        Select Case tapindex
            Case 0
                daten = DataGridView1.CurrentRow.Cells(0).Value
                ' The row deleted is the current row, whose task the question names.
                c = DataGridView1.CurrentRow.Index

                Select Case langu
                    Case "englisch"
                        ' The question uses column 0, the task text, so the user sees which entry
                        ' will go.
                        umfrage = MsgBox("Are you sure you want to delete: " & daten, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete")
                    Case Else
                        umfrage = MsgBox(daten & " wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Löschen")
                End Select
                ' Only the Yes button removes the row; No leaves the grid as it is, though the
                ' sound and count update below still run.
                If umfrage = vbYes Then
                    DataGridView1.Rows.RemoveAt(c)
                End If
            Case 1

                daten = DataGridView3.CurrentRow.Cells(0).Value
                c = DataGridView3.CurrentRow.Index
                Select Case langu
                    Case "englisch"
                        umfrage = MsgBox("Are you sure you want to delete: " & daten, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete")
                    Case Else
                        umfrage = MsgBox(daten & " wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Löschen")
                End Select
                If umfrage = vbYes Then
                    DataGridView3.Rows.RemoveAt(c)
                End If
            Case 2

                daten = DataGridView4.CurrentRow.Cells(0).Value
                c = DataGridView4.CurrentRow.Index
                Select Case langu
                    Case "englisch"
                        umfrage = MsgBox("Are you sure you want to delete: " & daten, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete")
                    Case Else
                        umfrage = MsgBox(daten & " wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Löschen")
                End Select
                If umfrage = vbYes Then
                    DataGridView4.Rows.RemoveAt(c)
                End If
            Case 3

                daten = DataGridView5.CurrentRow.Cells(0).Value
                c = DataGridView5.CurrentRow.Index
                Select Case langu
                    Case "englisch"
                        umfrage = MsgBox("Are you sure you want to delete: " & daten, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete")
                    Case Else
                        umfrage = MsgBox(daten & " wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Löschen")
                End Select
                If umfrage = vbYes Then
                    DataGridView5.Rows.RemoveAt(c)
                End If
        End Select
        ' The sound plays when RibbonButton43 is unchecked, so checking it mutes deletions;
        ' Background returns at once without waiting for playback.
        If RibbonButton43.Checked = False Then
            My.Computer.Audio.Play(My.Resources.button_43, AudioPlayMode.Background)
        End If

        ' The index is read again after the dialog, and the count reflects the grid after removal,
        ' e.g. 6 rows before a confirmed delete show 4.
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
    ''' The toolbar delete button runs the same steps as the ribbon command, passing on its own
    ''' sender and event data.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Call adresselöschen_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The title set here stays only when the open grid has no current row; otherwise
    ''' adresseändern_Click replaces it with the title for langu.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Detail.Text = "Aufgabe ändern"
        Call adresseändern_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Writes the current time to Label3 and ToolStripStatusLabel4 on each tick, so how often it
    ''' refreshes depends on Timer1's interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Setze den Text der Uhrzeit auf die Uhrzeit (TimeValue und Now sind VB-Funktionen!)
        Dim dTime As Date
        ' TimeValue keeps only the time of day from Now and drops the date part.
        dTime = TimeValue(Now)
        ' Assigning a Date to Text converts it with the current culture, so the format shown
        ' follows the system settings.
        Label3.Text = dTime
        ToolStripStatusLabel4.Text = dTime
    End Sub
End Class
