' Switches the task form between German and English texts, fills the main task grid from the
' user's Windows Contacts folder or from a semicolon-separated file, writes that grid back out as
' a semicolon-separated file and restores the last file and display settings. It also lets rows be
' dragged to a new place in four grids. Several methods share form-level state: langu is set by
' the two language handlers and read by the export and closing messages. fromIndex and dragRect
' are set in MouseDown and read by the MouseMove handlers that start a drag and by the DragDrop
' handlers that remove the source row. A drag therefore always runs in the order MouseDown,
' MouseMove, DragOver, DragDrop.
Imports System.IO
Imports System.Text
Imports System.Linq
Imports System.Collections.Generic
Imports System.Data
Imports Microsoft.VisualBasic.FileIO
Imports System.Xml.Serialization
Imports Microsoft.Win32

Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports Windows_Kontakte





Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm


    ''' <summary>
    ''' With On Error Resume Next, a grid with fewer than five columns only skips the failing header
    ''' assignment, and every later text is still set. ChangeLanguage runs first, so the literal
    ''' texts below are applied after whatever it changes.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        On Error Resume Next
        ' Only the exact value "englisch" is checked elsewhere, so this or any other value gives
        ' the German messages on export and closing.
        langu = "deutsch"

        ChangeLanguage("de-DE")


        ' DataGridView1 sets HeaderText while the other grids set HeaderCell.Value directly; both
        ' end up as the text shown in the column header.
        DataGridView1.Columns(0).HeaderText = "Aufgabe"
        DataGridView1.Columns(1).HeaderText = "Datum"
        DataGridView1.Columns(2).HeaderText = "Uhrzeit"
        DataGridView1.Columns(3).HeaderText = "Status"
        DataGridView1.Columns(4).HeaderText = "Detail"
        With DataGridView3
            .Columns(0).HeaderCell.Value = "Aufgabe"
            .Columns(1).HeaderCell.Value = "Datum"
            .Columns(2).HeaderCell.Value = "Uhrzeit"
            .Columns(3).HeaderCell.Value = "Status"
            .Columns(4).HeaderCell.Value = "Detail"
        End With
        With DataGridView4
            .Columns(0).HeaderCell.Value = "Aufgabe"
            .Columns(1).HeaderCell.Value = "Datum"
            .Columns(2).HeaderCell.Value = "Uhrzeit"
            .Columns(3).HeaderCell.Value = "Status"
            .Columns(4).HeaderCell.Value = "Detail"
        End With
        With DataGridView5
            .Columns(0).HeaderCell.Value = "Aufgabe"
            .Columns(1).HeaderCell.Value = "Datum"
            .Columns(2).HeaderCell.Value = "Uhrzeit"
            .Columns(3).HeaderCell.Value = "Status"
            .Columns(4).HeaderCell.Value = "Detail"
        End With

        ' The label and the window title use the same product name in both languages.
        Label1.Text = "Aufgaben 4"

        Me.Text = "Aufgaben 4"


        NeueAdresseToolStripMenuItem.Text = "Neue Aufgabe"
        ÄnderncontextMenuItem.Text = "Aufgabe ändern"
        LöschencontextMenuItem.Text = "Zeile Löschen"
        SpalteLöschenToolStripMenuItem1.Text = "Spalte löschen"
        SortierencontextMenuItem.Text = "Sortieren"
        NachObenToolStripMenuItem.Text = "Nach oben"
        NachUntenToolStripMenuItem.Text = "Nach unten"
        ÖffnenToolStripButton.ToolTipText = "Öffnen"
        SpeichernToolStripButton.ToolTipText = "Speichern"
        ToolStripButton14.ToolTipText = "Speichern unter"
        DruckenToolStripButton.ToolTipText = "Drucken"
        ToolStripButton5.ToolTipText = "Druckvorschau"
        ToolStripButton6.ToolTipText = "Neue Aufgabe"
        ToolStripButton7.ToolTipText = "Ändern"
        ToolStripButton8.ToolTipText = "Löschen"
        ToolStripButton9.ToolTipText = "Schriftart"
        ToolStripButton10.ToolTipText = "Hilfe"
        ToolStripButton11.ToolTipText = "Beenden"
        ToolStripButton12.ToolTipText = "Nach oben"
        ToolStripButton13.ToolTipText = "Nach unten"
        BeendenToolStripMenuItem1.Text = "Beenden"
        ÄndernToolStripMenuItem.Text = "Ändern"
        SpaltenUmbenennenToolStripMenuItem1.Text = "Überschriften umbenennen"
        TabulatorUmbenennenToolStripMenuItem.Text = "Tab umbenennen"
        ÜberschriftenumbenennenToolStripMenuItem.Text = "Überschriften umbenennen"
        StandardeinstellungToolStripMenuItem1.Text = "Standardeinstellung"

        ' These three controls get task wording like the menu items above, whatever their names
        ' say.
        neueadresse.Text = "Neue Aufgabe"
        adresseändern.Text = "Aufgabe ändern"
        adresselöschen.Text = "Aufgabe löschen"
    End Sub

    
    ''' <summary>
    ''' Mirrors the German handler control by control, so a control added to one handler has to be
    ''' added to the other as well, or it keeps the last language's text.
    ''' </summary>
    Private Sub EnglischToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglischToolStripMenuItem.Click


        On Error Resume Next

        ' Select Case compares strings exactly, so this spelling has to match the "englisch" cases
        ' in SaveGridDataInFile and Aufgaben4_FormClosing.
        langu = "englisch"

        ChangeLanguage("en")

        DataGridView1.Columns(0).HeaderText = "Task"
        DataGridView1.Columns(1).HeaderText = "Date"
        DataGridView1.Columns(2).HeaderText = "Time"
        DataGridView1.Columns(3).HeaderText = "Status"
        DataGridView1.Columns(4).HeaderText = "Detail"

        With DataGridView3
            .Columns(0).HeaderCell.Value = "Task"
            .Columns(1).HeaderCell.Value = "Date"
            .Columns(2).HeaderCell.Value = "Time"
            .Columns(3).HeaderCell.Value = "Status"
            .Columns(4).HeaderCell.Value = "Detail"
        End With
        With DataGridView4
            .Columns(0).HeaderCell.Value = "Task"
            .Columns(1).HeaderCell.Value = "Date"
            .Columns(2).HeaderCell.Value = "Time"
            .Columns(3).HeaderCell.Value = "Status"
            .Columns(4).HeaderCell.Value = "Detail"
        End With
        With DataGridView5
            .Columns(0).HeaderCell.Value = "Task"
            .Columns(1).HeaderCell.Value = "Date"
            .Columns(2).HeaderCell.Value = "Time"
            .Columns(3).HeaderCell.Value = "Status"
            .Columns(4).HeaderCell.Value = "Detail"
        End With
        Label1.Text = "Taskmanager 4"

        Me.Text = "Taskmanager 4"


        NeueAdresseToolStripMenuItem.Text = "New task"
        ÄnderncontextMenuItem.Text = "Change task"
        LöschencontextMenuItem.Text = "Delete row"
        SpalteLöschenToolStripMenuItem1.Text = "Delete column"
        SortierencontextMenuItem.Text = "Sort task"
        NachObenToolStripMenuItem.Text = "To the top"
        NachUntenToolStripMenuItem.Text = "To the bottom"

        ÖffnenToolStripButton.ToolTipText = "Open"
        SpeichernToolStripButton.ToolTipText = "Save"
        ToolStripButton14.ToolTipText = "Save as"
        DruckenToolStripButton.ToolTipText = "Print"
        ToolStripButton5.ToolTipText = "Print preview"
        ToolStripButton6.ToolTipText = "New task"
        ToolStripButton7.ToolTipText = "Change task"
        ToolStripButton8.ToolTipText = "Delete task"
        ToolStripButton9.ToolTipText = "Font"
        ToolStripButton10.ToolTipText = "Help"
        ToolStripButton11.ToolTipText = "Exit"
        ToolStripButton12.ToolTipText = "Up"
        ToolStripButton13.ToolTipText = "Down"
        BeendenToolStripMenuItem1.Text = "Exit"
        ÄndernToolStripMenuItem.Text = "Change"
        SpaltenUmbenennenToolStripMenuItem1.Text = "Rename columns"
        TabulatorUmbenennenToolStripMenuItem.Text = "Rename tab"
        ÜberschriftenumbenennenToolStripMenuItem.Text = "Rename columns"
        StandardeinstellungToolStripMenuItem1.Text = "Default settings"


        neueadresse.Text = "New task"
        adresseändern.Text = "Change task"
        adresselöschen.Text = "Delete task"


    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

    End Sub


    ' Import Windows Contacts

    Private Sub WindowsKontakteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsKontakteToolStripMenuItem.Click
        On Error Resume Next

        ' MsgBox returns a MsgBoxResult; on Cancel the method leaves before the list, the grid or
        ' the progress bar is touched.
        Dim p As Object = MsgBox("Import Windows Contacts now...", MsgBoxStyle.OkCancel, "Windows Contacts")
        If p = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ' A range of 0 to 20 with a step of 2 is filled by ten contacts; with four contacts the
        ' bar stops at 8, and PerformStep never goes past Maximum when there are more than ten.
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 20
        ProgressBar1.Step = 2
        ProgressBar1.Visible = True


        Dim username As String

        ' ListBox1 holds the contact file paths for the loop below and is cleared so that paths
        ' from an earlier import are not read twice.
        ListBox1.Items.Clear()

        username = Environment.UserName

        ' GetFiles lists every file directly in the Contacts folder of the logged-on user,
        ' whatever its extension; subfolders are not searched.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles("C:\Users\" & username & "\Contacts")

            ListBox1.Items.Add(foundFile)

        Next

        Dim name As String
        Dim mobile As String
        Dim email As String

        Dim suche As String


        Dim TelefonArbeit As String
        Dim TelefonPrivat As String
        Dim TelefonMobile As String
        Dim vorname, nachname, str, ort, Geburtstag As String

        Dim unternehmen As String


        Dim i As Integer

        ' Clearing the rows first makes the import replace the grid's tasks instead of appending
        ' to them.
        DataGridView1.Rows.Clear()

        ' Each path is picked up by selecting its list entry and reading SelectedItem, so the list
        ' selection ends on the last contact.
        For i = 0 To ListBox1.Items.Count - 1
            ListBox1.SelectedIndex = i
            suche = ListBox1.SelectedItem
            ' Each field is fetched by its own call, passing a field key, an empty second
            ' argument, the contact file path and "Lesen", and the result is turned into text with
            ' ToString.
            name = Kontakte.Kontakt_LesenUndAndern("VollständigerName", "", suche, "Lesen").ToString()
            TelefonArbeit = Kontakte.Kontakt_LesenUndAndern("TelefonArbeit", "", suche, "Lesen").ToString()
            TelefonPrivat = Kontakte.Kontakt_LesenUndAndern("TelefonPrivat", "", suche, "Lesen").ToString()
            TelefonMobile = Kontakte.Kontakt_LesenUndAndern("TelefonArbeit", "", suche, "Lesen").ToString()
            vorname = Kontakte.Kontakt_LesenUndAndern("Vorname", "", suche, "Lesen").ToString()
            nachname = Kontakte.Kontakt_LesenUndAndern("Nachname", "", suche, "Lesen").ToString()
            str = Kontakte.Kontakt_LesenUndAndern("StrassePriv", "", suche, "Lesen").ToString()
            ort = Kontakte.Kontakt_LesenUndAndern("OrtPriv", "", suche, "Lesen").ToString()
            mobile = Kontakte.Kontakt_LesenUndAndern("Mobile", "", suche, "Lesen").ToString()
            Geburtstag = Kontakte.Kontakt_LesenUndAndern("Geburtstag", "", suche, "Lesen").ToString()
            email = Kontakte.Kontakt_LesenUndAndern("eMail", "", suche, "Lesen").ToString()
            unternehmen = Kontakte.Kontakt_LesenUndAndern("HpPrivat", "", suche, "Lesen").ToString()

            ' The argument order decides which column receives each field and has to match the
            ' column layout of DataGridView1. ReDim Preserve fits the fields to the grid's columns,
            ' so with five columns the last four are dropped.
            Dim felder() As Object = {name, str, ort, TelefonPrivat, mobile, Geburtstag, email, unternehmen, TelefonArbeit}
            ReDim Preserve felder(DataGridView1.Columns.Count - 1)
            DataGridView1.Rows.Add(felder)

            ' One step per contact, matching the step size set above.
            ProgressBar1.PerformStep()

        Next
        ProgressBar1.Visible = False


    End Sub

    ' import und open csv feld

    Private Sub OutlookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutlookToolStripMenuItem.Click
        ' The chosen file replaces the grid content completely: the grid is bound to a new
        ' DataTable instead of receiving rows one by one.
        On Error Resume Next

        Dim datei As String = ""
        Dim feldname As String
        Dim Pfad As String
        Dim i As Integer

        ' RestoreDirectory makes the dialog put the process's current directory back after it
        ' closes.
        OpenFileDialog1.InitialDirectory = "c:\temp\"
        OpenFileDialog1.Filter = "CSV files (*.csv)|*.CSV|All files (*.*)|*.*"
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Import Outlook Contacts"
        ' Cancelling leaves the grid as it was, because the columns are only cleared after a file
        ' has been chosen.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            datei = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        Pfad = System.IO.Path.GetDirectoryName(datei)
        feldname = System.IO.Path.GetFileName(datei)

        ' Removing the existing columns before binding lets the grid build its columns from the
        ' DataTable, so afterwards DataGridView1 has the table's column names as headers.
        DataGridView1.Columns.Clear()

        Dim dTable As New DataTable
        ' The file is read with the system's default encoding, as Datei_laden also does.
        Dim sReader As StreamReader = My.Computer.FileSystem _
                            .OpenTextFileReader(datei, System.Text.Encoding.Default)
        Dim line As String
        ' Ten generic columns are created and the first five are renamed to the task fields. A
        ' line with three fields fills Aufgabe, Datum and Uhrzeit and leaves seven columns empty.
        ' A line with more than ten fields is cut to its first ten.
        For i = 1 To 10
            dTable.Columns.Add("Link " & i)
        Next
        dTable.Columns(0).ColumnName = "Aufgabe"
        dTable.Columns(1).ColumnName = "Datum"
        dTable.Columns(2).ColumnName = "Uhrzeit"
        dTable.Columns(3).ColumnName = "Status"
        dTable.Columns(4).ColumnName = "Detail"

        ' Peek returns -1 at the end of the stream, so the loop reads every line including the
        ' last one.
        Do While sReader.Peek() > -1
            line = sReader.ReadLine()
            ' Quotes are not treated specially here: a quoted value keeps its quote marks, and a
            ' semicolon inside it still splits it into two fields.
            Dim split() As String = line.Split(New Char() {";"c})
            If split.Length > 10 Then ReDim Preserve split(9)
            ' Every line becomes a data row, a header line written by SaveGridDataInFile included;
            ' the column names come only from the fixed names above.
            Dim dRow As DataRow = dTable.NewRow()
            dRow.ItemArray = split
            dTable.Rows.Add(dRow)
        Loop
        sReader.Close()

        ' The tenth table column is dropped before binding, so the grid gets nine columns (Mono
        ' keeps a broken tenth grid column when it is dropped after binding). Whatever stood in
        ' the tenth field is lost. The widths below address columns by index and are unaffected.
        dTable.Columns.RemoveAt(9)
        DataGridView1.DataSource = dTable
        ' The widths can only be set after DataSource is assigned, because the columns exist only
        ' then; columns 5 to 8 keep the grid's default width.
        DataGridView1.Columns(0).Width = 175
        DataGridView1.Columns(1).Width = 170
        DataGridView1.Columns(2).Width = 170
        DataGridView1.Columns(3).Width = 150
        DataGridView1.Columns(4).Width = 170

    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        On Error Resume Next

        ' Filter index 1 preselects the CSV entry of the three filters.
        With SaveFileDialog1
            .Filter = "CSV Dateien (*.csv)|*.csv|Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
            .FilterIndex = 1
            .FileName = ""
            .InitialDirectory = "Pfad"
            .Title = "Speichern unter"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only the chosen path is passed on; the file is written entirely by
                ' SaveGridDataInFile.
                SaveGridDataInFile(SaveFileDialog1.FileName)
            Else
                Exit Sub
            End If

        End With
    End Sub

    Private Sub SaveGridDataInFile(ByRef fName As String)
        On Error Resume Next

        ' One header text per grid column, in the order of the Columns collection, becomes the
        ' first line of the file.
        Dim columnName As String() = _
            (From col As DataGridViewColumn In DataGridView1.Columns _
            Select col.HeaderText).ToArray()


        ' The query is deferred, so the cells are read only when the For Each below enumerates it,
        ' after the file has been opened. The placeholder new row at the bottom is skipped, and
        ' every cell value goes through Feld to become text.
        Dim rowValues As IEnumerable(Of String()) = _
            From row As DataGridViewRow In DataGridView1.Rows _
            Where Not (row.IsNewRow) _
            Select _
            Array.ConvertAll(Of Object, String)(row.Cells.Cast( _
            Of DataGridViewCell).Select(Function(c) c.Value).ToArray(), _
            Function(o) Feld(o))

        ' StreamWriter with a path creates the file or overwrites an existing one and writes
        ' UTF-8; the Using block closes it even when the loop ends early.
        Using w As New System.IO.StreamWriter(fName)


            ' Fields are joined with ";". Feld has put a value with a semicolon, a quote or a line
            ' break in quotes and turned an empty cell into empty text, so each value reads back as
            ' one field.
            w.WriteLine(String.Join(";", columnName))
            ' Each grid row gives one line with the same number of fields as the header line,
            ' because every row has one cell per column.
            For Each line As String() In rowValues
                w.WriteLine(String.Join(";", line))

            Next line
        End Using

        ' The confirmation follows langu; any value but "englisch" gives the German text.
        Select Case langu
            Case "englisch"
                MsgBox("Ok, finished. Database is written to file.")
            Case Else
                MsgBox("Ok, Daten wurden als .csv Datei exportiert.")
        End Select

    End Sub


    ''' <summary>
    ''' The save prompt is shown on every close in the current language. Yes saves and then ends the
    ''' program, No releases the form, and Cancel keeps the form open.
    ''' </summary>
    Private Sub Aufgaben4_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        Select Case langu
            Case "englisch"

                Select Case (MsgBox("Do you want to save?", MsgBoxStyle.YesNoCancel + _
    MsgBoxStyle.Question, "Save?"))
                    Case MsgBoxResult.Yes
                        ' End stops the whole application at once, right after the save handler
                        ' returns, so no later closing code of this or any other form runs.
                        Call SpeichernToolStripMenuItem_Click(sender, e)
                        End
                    Case MsgBoxResult.No
                        ' The form is released while it is closing, and the close then goes on as
                        ' usual.
                        Dispose()
                    Case MsgBoxResult.Cancel
                        ' Setting Cancel aborts the close and keeps the form and its data open.
                        e.Cancel = True
                    ' A YesNoCancel box returns only Yes, No or Cancel, so these branches never do
                    ' anything.
                    Case MsgBoxResult.Abort
                    Case MsgBoxResult.Retry
                    Case MsgBoxResult.Ignore
                    Case Else

                End Select

            Case Else

                Select Case (MsgBox("Sollen Ihre Änderungen gespeichert werden?", MsgBoxStyle.YesNoCancel + _
    MsgBoxStyle.Question, "Speichern?"))
                    Case MsgBoxResult.Yes
                        Call SpeichernToolStripMenuItem_Click(sender, e)
                        End
                    Case MsgBoxResult.No
                        Dispose()
                    Case MsgBoxResult.Cancel
                        e.Cancel = True
                End Select
        End Select

    End Sub


    ''' <summary>
    ''' The toolbar arrows and the status labels below only forward to existing handlers, so a
    ''' button and its menu entry always behave the same.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Call NachObenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Call NachUntenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SpaltenUmbenennenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpaltenUmbenennenToolStripMenuItem1.Click
        Call SpaltenUmbenennenToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Show opens the Info form without blocking this form.
    ''' </summary>
    Private Sub ToolStripStatusLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel4.Click
        Info.Show() ' anzeigen
    End Sub

    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        Call adresseändern_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Clicking the label that shows the loaded file's path forwards to
    ''' ÖffnenToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        Call ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    'Register
    Private Function Datei_laden()
        ' Reloads the file named in the registry into DataGridView1 and then applies the stored
        ' column widths, font and colours; the settings are applied even when no file is found.
        On Error Resume Next
        Dim sr As StreamReader
        ' If the registry value is missing, CStr(Nothing) gives an empty string, File.Exists
        ' returns False and the grid stays empty.
        Dim datei As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Dateiname", Nothing))
        If System.IO.File.Exists(datei) = True Then

            sr = New StreamReader(datei)
            sr.Close()
            ' The status label shows the full path, and clicking it opens a file through the
            ' handler above.
            ToolStripStatusLabel1.Text = IO.Path.GetFullPath(datei)
            ' The whole file is split on CR LF only, so a file with bare LF line ends arrives as a
            ' single line.
            Dim str() As String = Split(My.Computer.FileSystem.ReadAllText(datei, System.Text.Encoding.Default), vbCrLf)
            Dim s As String
            Dim l() As String
            With DataGridView1
                For Each s In str
                    l = s.Split(";")
                    ' Empty lines and lines of only blanks are skipped, so a trailing line break
                    ' adds no empty task.
                    If s.Trim.Length > 0 Then
                        l = s.Split(";")
                        ' The fields are fitted to the grid's column count: with five columns,
                        ' "A;B" becomes A, B and three empty cells, and a line with seven fields
                        ' loses its last two.
                        ReDim Preserve l(DataGridView1.Columns.Count - 1)
                        .Rows.Add(l)
                    End If
                Next
            End With
        End If

        ' The widths come from the settings spalte0 to spalte4, so only the first five columns are
        ' restored.
        DataGridView1.Columns(0).Width = My.Settings.spalte0
        DataGridView1.Columns(1).Width = My.Settings.spalte1
        DataGridView1.Columns(2).Width = My.Settings.spalte2
        DataGridView1.Columns(3).Width = My.Settings.spalte3
        DataGridView1.Columns(4).Width = My.Settings.spalte4

        Dim schriftname As String = My.Settings.schrift

        With DataGridView1.DefaultCellStyle
            ' The font name comes from the settings and is always used at 12 points; a name that
            ' is not installed makes the Font constructor fall back to a default font.
            .Font = New Font(schriftname, 12, FontStyle.Regular)
        End With
        ' The combo box shows the stored name, even when a fallback font is in use.
        ToolStripComboBox1.Text = schriftname

        ' Schriftfarbe
        Dim old_ForeColor As System.Drawing.Color = System.Drawing.Color.FromArgb(My.Settings.farbe)
        Me.DataGridView1.DefaultCellStyle.ForeColor = old_ForeColor

        Dim old_BackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(My.Settings.hintergrunda)
        Me.DataGridView1.RowsDefaultCellStyle.BackColor = old_BackColor

        ' The function is declared without a type and always returns Nothing, so a caller gets no
        ' result from it.
        Return Nothing

    End Function

    ' Drag and Drop

    Private Sub DataGridView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragDrop
        On Error Resume Next
        ' The drag event gives screen coordinates, and HitTest needs client coordinates, so the
        ' point is converted first.
        Dim p As Point = DataGridView1.PointToClient(New Point(e.X, e.Y))
        ' HitTest gives -1 when the drop lands on a header or below the last row, which the
        ' fallback below handles.
        dragIndex = DataGridView1.HitTest(p.X, p.Y).RowIndex
        ' Move is the only effect DragOver allows, so this is the path of every drop accepted from
        ' a row drag.
        If e.Effect = DragDropEffects.Move Then
            Dim rowToMove As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            ' The fallback is taken before RemoveAt, so it counts the moved row and the new-row
            ' line out: four tasks and the new-row line give 3, and after the removal the row is
            ' inserted at 3, as the last task.
            If dragIndex < 0 Then
                dragIndex = DataGridView1.RowCount - 2
            End If
            ' The row has to leave the grid before it can be inserted again, because a row that
            ' still belongs to a grid cannot be added a second time. Dragging row 3 onto row 1
            ' gives r0, r3, r1, r2; dragging row 1 onto row 3 removes it and inserts it at 3,
            ' after the former row 3.
            DataGridView1.Rows.RemoveAt(fromIndex)
            DataGridView1.Rows.Insert(dragIndex, rowToMove)
        End If
        If e.Effect = DragDropEffects.Copy Then
            Dim rowToCopy As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If dragIndex < 0 Then
                dragIndex = DataGridView1.RowCount - 1
            End If
            DataGridView1.Rows.Insert(dragIndex, rowToCopy)
        End If

    End Sub

    ''' <summary>
    ''' Same steps as DataGridView1_DragDrop on DataGridView3. fromIndex is shared by all four grids
    ''' and holds the row pressed in whichever grid last got MouseDown.
    ''' </summary>
    Private Sub DataGridView3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView3.DragDrop
        On Error Resume Next

        Dim p As Point = DataGridView3.PointToClient(New Point(e.X, e.Y))
        dragIndex = DataGridView3.HitTest(p.X, p.Y).RowIndex
        If e.Effect = DragDropEffects.Move Then
            Dim rowToMove As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If dragIndex < 0 Then
                dragIndex = DataGridView3.RowCount - 2
            End If
            DataGridView3.Rows.RemoveAt(fromIndex)
            DataGridView3.Rows.Insert(dragIndex, rowToMove)
        End If
        If e.Effect = DragDropEffects.Copy Then
            Dim rowToCopy As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If dragIndex < 0 Then
                dragIndex = DataGridView3.RowCount - 1
            End If
            DataGridView3.Rows.Insert(dragIndex, rowToCopy)
        End If


    End Sub

    ''' <summary>
    ''' Same drop steps on DataGridView4, using the shared fromIndex from the last MouseDown.
    ''' </summary>
    Private Sub DataGridView4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView4.DragDrop
        On Error Resume Next

        Dim p As Point = DataGridView4.PointToClient(New Point(e.X, e.Y))
        dragIndex = DataGridView4.HitTest(p.X, p.Y).RowIndex
        If e.Effect = DragDropEffects.Move Then
            Dim rowToMove As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If dragIndex < 0 Then
                dragIndex = DataGridView4.RowCount - 2
            End If
            DataGridView4.Rows.RemoveAt(fromIndex)
            DataGridView4.Rows.Insert(dragIndex, rowToMove)
        End If
        If e.Effect = DragDropEffects.Copy Then
            Dim rowToCopy As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If dragIndex < 0 Then
                dragIndex = DataGridView4.RowCount - 1
            End If
            DataGridView4.Rows.Insert(dragIndex, rowToCopy)
        End If


    End Sub

    ''' <summary>
    ''' Same drop steps on DataGridView5, using the shared fromIndex from the last MouseDown.
    ''' </summary>
    Private Sub DataGridView5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView5.DragDrop
        On Error Resume Next

        Dim p As Point = DataGridView5.PointToClient(New Point(e.X, e.Y))
        dragIndex = DataGridView5.HitTest(p.X, p.Y).RowIndex
        If e.Effect = DragDropEffects.Move Then
            Dim rowToMove As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If dragIndex < 0 Then
                dragIndex = DataGridView5.RowCount - 2
            End If
            DataGridView5.Rows.RemoveAt(fromIndex)
            DataGridView5.Rows.Insert(dragIndex, rowToMove)
        End If
        If e.Effect = DragDropEffects.Copy Then
            Dim rowToCopy As DataGridViewRow = CType(e.Data. _
                GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If dragIndex < 0 Then
                dragIndex = DataGridView5.RowCount - 1
            End If
            DataGridView5.Rows.Insert(dragIndex, rowToCopy)
        End If

    End Sub

    Private Sub DataGridView1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragOver
        ' Move is accepted only for a dragged task row; a file or text from another program is
        ' refused, so DragDrop never removes a row for it.
        e.Effect = If(e.Data.GetDataPresent(GetType(DataGridViewRow)), DragDropEffects.Move, DragDropEffects.None)
    End Sub

    ''' <summary>
    ''' Same rule as DataGridView1_DragOver: only a dragged row is accepted, and only as a move.
    ''' </summary>
    Private Sub DataGridView3_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView3.DragOver
        e.Effect = If(e.Data.GetDataPresent(GetType(DataGridViewRow)), DragDropEffects.Move, DragDropEffects.None)
    End Sub

    Private Sub DataGridView4_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView4.DragOver
        e.Effect = If(e.Data.GetDataPresent(GetType(DataGridViewRow)), DragDropEffects.Move, DragDropEffects.None)
    End Sub

    Private Sub DataGridView5_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView5.DragOver
        e.Effect = If(e.Data.GetDataPresent(GetType(DataGridViewRow)), DragDropEffects.Move, DragDropEffects.None)
    End Sub

    ''' <summary>
    ''' One handler serves all four grids and takes the grid from sender, so fromIndex and dragRect
    ''' always describe the last grid pressed.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown, DataGridView3.MouseDown, DataGridView4.MouseDown, DataGridView5.MouseDown
        ' Arms the drag for the MouseMove handlers: the row under the mouse and the system drag
        ' size around the point. Off a row, no drag is armed.
        fromIndex = CType(sender, DataGridView).HitTest(e.X, e.Y).RowIndex
        If fromIndex <> -1 Then
            ' The rectangle is centred on the press point: with a 4 by 4 drag size, a press at
            ' 100, 50 gives a box from 98, 48, and the drag starts only once the mouse leaves it.
            dragRect = New Rectangle(New Point(e.X - SystemInformation.DragSize.Width \ 2, e.Y - SystemInformation.DragSize.Height \ 2), SystemInformation.DragSize)
        Else
            dragRect = Rectangle.Empty
        End If
    End Sub

    ''' <summary>
    ''' The left button is tested with a bit mask, so holding another button at the same time still
    ''' allows a drag. A plain click never leaves dragRect and so does not start a drag.
    ''' </summary>
    Private Sub DataGridView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseMove
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then
            If dragRect <> Rectangle.Empty AndAlso _
                Not dragRect.Contains(e.X, e.Y) Then

                ' Proceed with the drag and drop, passing in the row.
                DataGridView1.DoDragDrop(DataGridView1.Rows(fromIndex), DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same drag start as DataGridView1_MouseMove, for a row of DataGridView3.
    ''' </summary>
    Private Sub DataGridView3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView3.MouseMove
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then
            If dragRect <> Rectangle.Empty AndAlso _
                Not dragRect.Contains(e.X, e.Y) Then

                ' Proceed with the drag and drop, passing in the row.
                DataGridView3.DoDragDrop(DataGridView3.Rows(fromIndex), DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same drag start as DataGridView1_MouseMove, for a row of DataGridView4.
    ''' </summary>
    Private Sub DataGridView4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView4.MouseMove
        If ((e.Button And MouseButtons.Left) = MouseButtons.Left) Then
            If dragRect <> Rectangle.Empty AndAlso _
                Not dragRect.Contains(e.X, e.Y) Then

                ' Proceed with the drag and drop, passing in the row.
                DataGridView4.DoDragDrop(DataGridView4.Rows(fromIndex), DragDropEffects.Move)
            End If
        End If
    End Sub
End Class
