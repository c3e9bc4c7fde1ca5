' Adds or edits one task row in a grid of the Aufgaben4 form, and moves finished tasks into its
' DataGridView5. The tab selected in Aufgaben4.TabControl1 picks the target grid. The dialog's
' caption picks the mode: "Aufgabe ändern" or "Edit task" replaces the current row, and any other
' caption adds a row. okbutton_Click writes the fields, copies the reminder settings back to the
' ribbon, then calls Abfrage_fertig, which relies on the grid's current row being the row just
' written. Detail_Load fills the form from the ribbon's state, and the two NumericUpDown spinners
' rewrite the time text in ComboBox1.
Imports System.Data.OleDb

Public Class Detail


    ''' <summary>
    ''' Each new row gets five cells in this order: task text (TextBox1), date (TextBox5), time
    ''' (ComboBox1), status (ComboBox3) and detail text (TextBox4). Abfrage_fertig reads cells 0 to
    ''' 4 in the same order. On Error Resume Next skips any failing statement and carries on with
    ''' the next one, so a failed grid step does not stop the reminder settings or the close.
    ''' </summary>
    Private Sub okbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbutton.Click
        On Error Resume Next
        ' tapindex is not declared in this class, so the chosen tab stays visible to other code
        ' after the dialog closes. Tabs 0 to 3 map to DataGridView1, DataGridView3, DataGridView4
        ' and DataGridView5.
        tapindex = Aufgaben4.TabControl1.SelectedIndex


        Select Case tapindex

            Case 0

                ' Editing replaces the whole row rather than changing its cells. The new row is
                ' inserted at the old row's index, which pushes the old row down by one, so the
                ' old row is removed at zeile + 1. For zeile = 2, the new row lands at 2, the old
                ' one moves to 3 and is removed, and row 2 is made current again so Abfrage_fertig
                ' sees the edited row.
                If Me.Text = ("Aufgabe ändern") Then
                    Dim zeile = Aufgaben4.DataGridView1.CurrentRow.Index
                    Aufgaben4.DataGridView1.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView1.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView1.CurrentCell = Aufgaben4.DataGridView1.Item(0, zeile)
                ElseIf Me.Text = ("Edit task") Then
                    Dim zeile = Aufgaben4.DataGridView1.CurrentRow.Index
                    Aufgaben4.DataGridView1.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView1.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView1.CurrentCell = Aufgaben4.DataGridView1.Item(0, zeile)

                Else
                    ' Rows.Add returns the new row's index. That row is made current, so a task
                    ' saved with a finished status is the row that Abfrage_fertig then moves.
                    Dim zeile = Aufgaben4.DataGridView1.Rows.Add(TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView1.CurrentCell = Aufgaben4.DataGridView1.Item(0, zeile)
                End If
            Case 1
                ' Same replace-or-add steps as tab 0, applied to DataGridView3.
                If Me.Text = ("Aufgabe ändern") Then
                    Dim zeile = Aufgaben4.DataGridView3.CurrentRow.Index
                    Aufgaben4.DataGridView3.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView3.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView3.CurrentCell = Aufgaben4.DataGridView3.Item(0, zeile)
                ElseIf Me.Text = ("Edit task") Then
                    Dim zeile = Aufgaben4.DataGridView3.CurrentRow.Index
                    Aufgaben4.DataGridView3.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView3.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView3.CurrentCell = Aufgaben4.DataGridView3.Item(0, zeile)

                Else
                    Dim zeile = Aufgaben4.DataGridView3.Rows.Add(TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView3.CurrentCell = Aufgaben4.DataGridView3.Item(0, zeile)
                End If
            Case 2

                ' Same replace-or-add steps as tab 0, applied to DataGridView4.
                If Me.Text = ("Aufgabe ändern") Then
                    Dim zeile = Aufgaben4.DataGridView4.CurrentRow.Index
                    Aufgaben4.DataGridView4.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView4.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView4.CurrentCell = Aufgaben4.DataGridView4.Item(0, zeile)
                ElseIf Me.Text = ("Edit task") Then
                    Dim zeile = Aufgaben4.DataGridView4.CurrentRow.Index
                    Aufgaben4.DataGridView4.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView4.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView4.CurrentCell = Aufgaben4.DataGridView4.Item(0, zeile)

                Else
                    Dim zeile = Aufgaben4.DataGridView4.Rows.Add(TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView4.CurrentCell = Aufgaben4.DataGridView4.Item(0, zeile)
                End If
            Case 3

                ' Tab 3 shows DataGridView5, the grid that finished tasks are moved into.
                ' Abfrage_fertig has no case for this tab, so rows here stay where they are
                ' whatever their status.
                If Me.Text = ("Aufgabe ändern") Then
                    Dim zeile = Aufgaben4.DataGridView5.CurrentRow.Index
                    Aufgaben4.DataGridView5.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView5.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView5.CurrentCell = Aufgaben4.DataGridView5.Item(0, zeile)
                ElseIf Me.Text = ("Edit task") Then
                    Dim zeile = Aufgaben4.DataGridView5.CurrentRow.Index
                    Aufgaben4.DataGridView5.Rows.Insert(zeile, TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                    Aufgaben4.DataGridView5.Rows.RemoveAt(zeile + 1)
                    Aufgaben4.DataGridView5.CurrentCell = Aufgaben4.DataGridView5.Item(0, zeile)

                Else
                    ' Unlike the other tabs, the added row is not made current.
                    Aufgaben4.DataGridView5.Rows.Add(TextBox1.Text, TextBox5.Text, ComboBox1.Text, ComboBox3.Text, TextBox4.Text)
                End If
        End Select

        ' The reminder check box is copied to RibbonButton15, and the ribbon's reminder-time combo
        ' is enabled only while reminders are on.
        If CheckBox1.Checked = True Then
            Aufgaben4.RibbonButton15.Checked = True
            Aufgaben4.RibbonComboBox5.Enabled = True
        End If

        If CheckBox1.Checked = False Then
            Aufgaben4.RibbonButton15.Checked = False
            Aufgaben4.RibbonComboBox5.Enabled = False
        End If


        ' erinzeit is not declared in this class, so the chosen reminder text outlives the dialog.
        ' Only the three listed texts change RibbonComboBox5; any other text leaves its value as
        ' it was. Detail_Load maps the values "1" to "3" back to items 0 to 2 of ComboBox2.
        erinzeit = ComboBox2.Text

        Select Case erinzeit
            Case "15 min"
                Aufgaben4.RibbonComboBox5.SelectedValue = "1"
            Case "30 min"
                Aufgaben4.RibbonComboBox5.SelectedValue = "2"
            Case "1 Tag"
                Aufgaben4.RibbonComboBox5.SelectedValue = "3"
        End Select

        ' Must run after the row is written and made current, because it works on the current row
        ' of the tab's grid. Its return value is not used.
        Abfrage_fertig()

        Me.Close()
    End Sub
    ''' <summary>
    ''' Moves the current row of the selected tab's grid into DataGridView5 when the status box
    ''' reads "Fertig" or "Finished". The status cell is first rewritten in the language held in
    ''' Aufgaben4.langu, so a task saved as "Finished" while langu is "deutsch" arrives as "Fertig".
    ''' The five cell values are read, added as a new row of DataGridView5, and then the source row
    ''' is removed by its index. Nothing moves when langu is neither "deutsch" nor "englisch", or
    ''' when tab 3 is selected.
    ''' </summary>
    Public Function Abfrage_fertig() As Int32


        On Error Resume Next
        If ComboBox3.Text = "Fertig" OrElse ComboBox3.Text = "Finished" Then
            ' The tab is read again here, so this method does not depend on okbutton_Click having
            ' set tapindex first.
            tapindex = Aufgaben4.TabControl1.SelectedIndex

            If Aufgaben4.langu = "deutsch" Then


                Select Case tapindex
                    Case 0
                        Aufgaben4.DataGridView1.CurrentRow.Cells.Item(3).Value = "Fertig"
                        Dim zeile = Aufgaben4.DataGridView1.CurrentRow.Index
                        Dim aufgabe = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(0).Value
                        Dim datum = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(1).Value
                        Dim zeit = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(2).Value
                        ' The status is read after the rewrite above, so the moved row carries the
                        ' language's own word for finished.
                        Dim status = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(3).Value
                        Dim detailtext = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(4).Value
                        ' The row is added to DataGridView5 before the source row is removed.
                        ' zeile was taken from the source grid, and adding to a different grid
                        ' does not shift it.
                        Aufgaben4.DataGridView5.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                        Aufgaben4.DataGridView1.Rows.RemoveAt(zeile)
                    Case 1
                        Aufgaben4.DataGridView3.CurrentRow.Cells.Item(3).Value = "Fertig"
                        Dim zeile = Aufgaben4.DataGridView3.CurrentRow.Index
                        Dim aufgabe = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(0).Value
                        Dim datum = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(1).Value
                        Dim zeit = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(2).Value
                        Dim status = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(3).Value
                        Dim detailtext = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(4).Value
                        Aufgaben4.DataGridView5.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                        Aufgaben4.DataGridView3.Rows.RemoveAt(zeile)
                    Case 2
                        Aufgaben4.DataGridView4.CurrentRow.Cells.Item(3).Value = "Fertig"
                        Dim zeile = Aufgaben4.DataGridView4.CurrentRow.Index
                        Dim aufgabe = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(0).Value
                        Dim datum = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(1).Value
                        Dim zeit = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(2).Value
                        Dim status = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(3).Value
                        Dim detailtext = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(4).Value
                        Aufgaben4.DataGridView5.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                        Aufgaben4.DataGridView4.Rows.RemoveAt(zeile)
                End Select
            End If

            ' This is checked separately from the German branch; with any other langu value
            ' neither branch runs.
            If Aufgaben4.langu = "englisch" Then

                Select Case tapindex
                    Case 0
                        Aufgaben4.DataGridView1.CurrentRow.Cells.Item(3).Value = "Finished"
                        Dim zeile = Aufgaben4.DataGridView1.CurrentRow.Index
                        Dim aufgabe = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(0).Value
                        Dim datum = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(1).Value
                        Dim zeit = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(2).Value
                        Dim status = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(3).Value
                        Dim detailtext = Aufgaben4.DataGridView1.CurrentRow.Cells.Item(4).Value
                        Aufgaben4.DataGridView5.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                        Aufgaben4.DataGridView1.Rows.RemoveAt(zeile)
                    Case 1
                        Aufgaben4.DataGridView3.CurrentRow.Cells.Item(3).Value = "Finished"
                        Dim zeile = Aufgaben4.DataGridView3.CurrentRow.Index
                        Dim aufgabe = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(0).Value
                        Dim datum = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(1).Value
                        Dim zeit = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(2).Value
                        Dim status = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(3).Value
                        Dim detailtext = Aufgaben4.DataGridView3.CurrentRow.Cells.Item(4).Value
                        Aufgaben4.DataGridView5.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                        Aufgaben4.DataGridView3.Rows.RemoveAt(zeile)
                    Case 2
                        Aufgaben4.DataGridView4.CurrentRow.Cells.Item(3).Value = "Finished"
                        Dim zeile = Aufgaben4.DataGridView4.CurrentRow.Index
                        Dim aufgabe = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(0).Value
                        Dim datum = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(1).Value
                        Dim zeit = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(2).Value
                        Dim status = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(3).Value
                        Dim detailtext = Aufgaben4.DataGridView4.CurrentRow.Cells.Item(4).Value
                        Aufgaben4.DataGridView5.Rows.Add(aufgabe, datum, zeit, status, detailtext)
                        Aufgaben4.DataGridView4.Rows.RemoveAt(zeile)

                End Select


            End If

        End If

        Return ""

    End Function

    ''' <summary>
    ''' Cancel leaves the grids and the ribbon unchanged, since only okbutton_Click writes back.
    ''' </summary>
    Private Sub abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abbrechen.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub TextBox5_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.Click

    End Sub

    Private Sub Detail_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
    End Sub

    ''' <summary>
    ''' Puts the first selected day into the date box, in the short date format of the current
    ''' culture.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
        Me.TextBox5.Text = e.Start.ToShortDateString
    End Sub

    ''' <summary>
    ''' Lets the user pick a picture file, shows it in PictureBox1 and writes its path to TextBox9.
    ''' The first filter entry groups JPG, GIF and BMP only, so PNG files are listed only under
    ''' their own entry or under all files.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        OpenFileDialog1.Filter = "Grafik Dateien |*.jpg; *.gif;*.bmp|JPG Dateien (*.jpg)|*.jpg|Gif Dateien (*.gif)|*.gif|Bitmap Dateien (*.bmp)|*.bmp|PNG Dateien (*.png)|*.png|Alle Dateien (*.*)|*.*"
        ' FileName is cleared first, so the dialog offers no earlier name. Cancel keeps the picture
        ' and its path.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' ImageLocation makes the picture box load the image from that path.
        Me.PictureBox1.ImageLocation = Me.OpenFileDialog1.FileName
        TextBox9.Text = PictureBox1.ImageLocation
        Dim picFile As String = OpenFileDialog1.FileName
        TextBox9.Text = picFile
    End Sub

    ''' <summary>
    ''' FileOk fires while the dialog is still open, before ShowDialog returns OK. The path is
    ''' therefore stored in My.Settings.Bild and saved before PictureBox1_Click loads the image.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        Dim picFile As String = OpenFileDialog1.FileName

        My.Settings.Bild = picFile
        My.Settings.Save()
        TextBox9.Text = picFile


    End Sub

    ''' <summary>
    ''' Fills the time list and copies the reminder state from the Aufgaben4 ribbon into the form.
    ''' </summary>
    Private Sub Detail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
        End Try

        ' Builds 48 entries, two per hour, with unpadded hours: "0:00", "0:30" and so on up to
        ' "23:30". Entry 2h holds h:00, so index 20 selects "10:00".
        For stunde As Integer = 0 To 23

            ComboBox1.Items.Add(stunde & ":00")

            ComboBox1.Items.Add(stunde & ":30")
        Next
        ComboBox1.SelectedIndex = 20
        ' Assigning a Date to Text converts it to a string; TodayDate has no time part, so only
        ' the date appears.
        TextBox5.Text = Me.MonthCalendar1.TodayDate
        ' The edit boxes use the grid's cell font, so the text looks as it will in the grid.
        TextBox1.Font = Aufgaben4.DataGridView1.DefaultCellStyle.Font
        TextBox4.Font = Aufgaben4.DataGridView1.DefaultCellStyle.Font

        TextBox5.Font = Aufgaben4.DataGridView1.DefaultCellStyle.Font
        ComboBox1.Font = Aufgaben4.DataGridView1.DefaultCellStyle.Font

        ' Default reminder time; it is replaced below when the ribbon holds one of the values "1"
        ' to "3".
        ComboBox2.SelectedIndex = 0

        ' CheckBox1 and ComboBox2 follow the ribbon's reminder button; okbutton_Click copies them
        ' back the other way.
        If Aufgaben4.RibbonButton15.Checked = True Then
            CheckBox1.Checked = True
            ComboBox2.Enabled = True
        End If
        If Aufgaben4.RibbonButton15.Checked = False Then
            CheckBox1.Checked = False
            ComboBox2.Enabled = False
        End If

        Select Case Aufgaben4.RibbonComboBox5.SelectedValue

            Case "1"
                ComboBox2.SelectedIndex = 0

            Case "2"
                ComboBox2.SelectedIndex = 1

            Case "3"
                ComboBox2.SelectedIndex = 2
        End Select


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' The menu item reuses the picture handler and passes on its own sender and arguments.
    ''' </summary>
    Private Sub AaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AaToolStripMenuItem.Click

        PictureBox1_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Clears the shown picture and the path box; My.Settings.Bild keeps its last value.
    ''' </summary>
    Private Sub BildLöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildLöschenToolStripMenuItem.Click

        PictureBox1.Image = Nothing
        TextBox9.Text = ""

    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    ''' <summary>
    ''' Selecting a day writes its start date into TextBox5, replacing whatever was typed there.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        TextBox5.Text = e.Start.ToShortDateString
    End Sub

    Private Sub ComboBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseHover

        On Error Resume Next

        Me.NumericUpDown1.Visible = True

        Me.NumericUpDown2.Visible = True
        Dim links
        ' For "10:30" this gives 10 and 30. For an unpadded hour like "9:30" the two characters
        ' are "9:", which is no number, so the hour is its first character alone.
        links = Microsoft.VisualBasic.Left(Me.ComboBox1.Text, 2)
        If Not IsNumeric(links) Then
            links = Microsoft.VisualBasic.Left(Me.ComboBox1.Text, 1)
        End If

        ' The minute is the last two characters, so "9:30" gives 30 and "10:05" gives 05.
        Dim rechts = Microsoft.VisualBasic.Right(Me.ComboBox1.Text, 2)

        ' A changed Value raises the spinners' ValueChanged handlers, which rewrite
        ' ComboBox1.Text. For "9:30", the hour handler first writes "09:30", and then the minute
        ' handler writes "9:30". A value the spinners cannot take makes the assignment fail, and
        ' it is skipped.
        Me.NumericUpDown2.Value = links
        Me.NumericUpDown1.Value = rechts

    End Sub

    ''' <summary>
    ''' Puts the current time at the top of the list, selects it and sets the date to today. Each
    ''' click adds another entry.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error Resume Next
        ComboBox1.Items.Insert(0, TimeValue(Now))
        ComboBox1.SelectedIndex = 0
        TextBox5.Text = Today
    End Sub

    ''' <summary>
    ''' Rebuilds the time text when the hour spinner changes, keeping the last two characters as the
    ''' minutes. Hours 0 to 9 get a leading zero and larger hours are used as they are: with "10:30"
    ''' in the box, hour 7 gives "07:30" and hour 14 gives "14:30".
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged

        Dim rechts = Microsoft.VisualBasic.Right(Me.ComboBox1.Text, 2)

        If Me.NumericUpDown2.Value = "0" Then

            Me.ComboBox1.Text = "00:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "1" Then

            Me.ComboBox1.Text = "01:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "2" Then
            Me.ComboBox1.Text = "02:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "3" Then
            Me.ComboBox1.Text = "03:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "4" Then
            Me.ComboBox1.Text = "04:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "5" Then
            Me.ComboBox1.Text = "05:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "6" Then
            Me.ComboBox1.Text = "06:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "7" Then
            Me.ComboBox1.Text = "07:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "8" Then
            Me.ComboBox1.Text = "08:" & rechts
            Exit Sub
        End If
        If Me.NumericUpDown2.Value = "9" Then

            Me.ComboBox1.Text = "09:" & rechts
            Exit Sub
        End If

        Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":" & rechts

    End Sub

    ''' <summary>
    ''' Rebuilds the time text when the minute spinner changes. Minutes 0 to 9 get a leading zero,
    ''' but the hour is written unpadded, so hour 7 and minute 5 give "7:05".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        On Error Resume Next

        If Me.NumericUpDown1.Value = "0" Then

            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":00"
        ElseIf Me.NumericUpDown1.Value = "1" Then

            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":01"
        ElseIf Me.NumericUpDown1.Value = "2" Then
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":02"
        ElseIf Me.NumericUpDown1.Value = "3" Then
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":03"
        ElseIf Me.NumericUpDown1.Value = "4" Then
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":04"
        ElseIf Me.NumericUpDown1.Value = "5" Then
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":05"
        ElseIf Me.NumericUpDown1.Value = "6" Then
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":06"
        ElseIf Me.NumericUpDown1.Value = "7" Then
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":07"
        ElseIf Me.NumericUpDown1.Value = "8" Then
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":08"
        ElseIf Me.NumericUpDown1.Value = "9" Then

            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":09"
        Else
            Me.ComboBox1.Text = Me.NumericUpDown2.Value & ":" & Me.NumericUpDown1.Value
        End If


        ' TimeValue and CDate of a bare time both give a time on the same base date, so DateDiff
        ' compares times of day only. The result is negative when the chosen time lies ahead of
        ' now: at exactly 10:00, "10:14" gives -14.
        Dim Zeit As DateTime = TimeValue(Now)
        Dim akt = Me.ComboBox1.Text


        On Error Resume Next
        Dim differenz
        differenz = DateDiff(DateInterval.Minute, CDate(akt), Zeit)
        ' Only the exact values -14 and -29 show a notice. Every other difference, and a text that
        ' CDate cannot read, hides Label4.
        Select Case differenz
            Case "-14"
                Label4.Visible = True
                Label4.Text = "Aufgabe ist in 15 Minuten fällig"
                Exit Sub
            Case "-29"
                Label4.Visible = True
                Label4.Text = "Aufgabe ist in 30 Minuten fällig"
                Exit Sub

        End Select

        Label4.Visible = False
    End Sub

    ''' <summary>
    ''' Hovering over the form or GroupBox1 hides the spinners again; hovering over or clicking
    ''' ComboBox1 shows them.
    ''' </summary>
    Private Sub Detail_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        Me.NumericUpDown1.Visible = False

        Me.NumericUpDown2.Visible = False
    End Sub
    Private Sub GroupBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.MouseHover
        Me.NumericUpDown1.Visible = False

        Me.NumericUpDown2.Visible = False
    End Sub
    Private Sub ComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.Click

        Me.NumericUpDown1.Visible = True

        Me.NumericUpDown2.Visible = True

    End Sub

    ''' <summary>
    ''' Click fires after the check state has toggled, so Checked already holds the new value.
    ''' checkein is 0 while reminders are on and 1 while they are off; it is not declared in this
    ''' class, so other code can read it.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click

        If CheckBox1.Checked = True Then
            ComboBox2.Enabled = True
            checkein = 0
            Exit Sub
        End If
        If CheckBox1.Checked = False Then
            ComboBox2.Enabled = False
            checkein = 1
            Aufgaben4.ErinnerungToolStripMenuItem.Checked = True

            erinzeit = ComboBox2.Text

            Select Case erinzeit
                Case "15 min"

                Case "30 min"

                Case "1 Tag"
                    Exit Sub
            End Select

            Exit Sub
        End If

    End Sub

End Class
