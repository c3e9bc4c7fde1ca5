' Prepares the task window when it loads and keeps the fonts of its four task grids in step with
' the font pickers. On load it fills the font pickers from the installed font families, sets
' column widths and fonts on the grids, reads the interface language from the registry, loads
' data, may start reminders, and writes a task count to the status bar. Both font boxes apply the
' same rule: the family text of ToolStripComboBox1 and the size text of ToolStripComboBox2 become
' one regular-style font on all four grids. Menu and toolbar handlers mostly forward their sender
' and event arguments to other handlers of this class. The shared langu value picks English or
' German texts, and tapindex maps tabs 0 to 3 onto DataGridView1, 3, 4 and 5.
Imports System.Xml.XPath
Imports System.Security.Cryptography
Imports System.Threading
Partial Public Class Aufgaben4
    Inherits RibbonForm



    ''' <summary>
    ''' On Error Resume Next skips any failing step and carries on, so a missing setting or registry
    ''' value does not stop the form from opening. The language is settled before Datei_laden2 runs
    ''' and before the status count is written, because the count text depends on langu.
    ''' </summary>
    Private Sub Aufgaben4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Reload reads the stored user settings again before erinnerung and schrift are read
        ' further down.
        My.Settings.Reload()

        WindowState = FormWindowState.Normal
        ' The date is converted to text in the current culture's date format.
        ToolStripStatusLabel3.Text = Date.Today
        Timer2.Start()

        Dim schriftFamilie As String
        Dim schriftGroesse As Integer


        ' Each installed family goes into both the toolstrip box and the ribbon box, so both
        ' pickers list the same names in the same order.
        For Each familie As FontFamily In FontFamily.Families
            ToolStripComboBox1.Items.Add(familie.Name)
            Dim item As New RibbonLabel
            item.Text = familie.Name
            RibbonComboBox1.DropDownItems.Add(item)
        Next
        ' Setting the family raises SelectedIndexChanged before any size has been added. The font
        ' the grids end up with therefore comes from the size selection and the explicit font
        ' lines below.
        ToolStripComboBox1.SelectedItem = "Arial"
        ' Step 2 from 8 to 20 gives seven sizes: 8, 10, 12, 14, 16, 18 and 20.
        For i As Integer = 8 To 20 Step 2
            ToolStripComboBox2.Items.Add(i)
            Dim item As New RibbonLabel
            item.Text = i
        Next
        Dim item1 As New RibbonLabel
        item1.Text = "12"

        RibbonComboBox2.SelectedItem = item1
        ' The sizes are 8, 10, 12, 14, 16, 18 and 20, so index 2 selects 12. This also raises
        ' SelectedIndexChanged and reapplies the font to all four grids.
        ToolStripComboBox2.SelectedIndex = 2

        ' All four grids get the same five widths: 175 + 170 + 170 + 150 + 170 = 835 pixels of
        ' columns.
        DataGridView1.Columns(0).Width = 175
        DataGridView1.Columns(1).Width = 170
        DataGridView1.Columns(2).Width = 170
        DataGridView1.Columns(3).Width = 150
        DataGridView1.Columns(4).Width = 170

        DataGridView3.Columns(0).Width = 175
        DataGridView3.Columns(1).Width = 170
        DataGridView3.Columns(2).Width = 170
        DataGridView3.Columns(3).Width = 150
        DataGridView3.Columns(4).Width = 170

        DataGridView4.Columns(0).Width = 175
        DataGridView4.Columns(1).Width = 170
        DataGridView4.Columns(2).Width = 170
        DataGridView4.Columns(3).Width = 150
        DataGridView4.Columns(4).Width = 170

        DataGridView5.Columns(0).Width = 175
        DataGridView5.Columns(1).Width = 170
        DataGridView5.Columns(2).Width = 170
        DataGridView5.Columns(3).Width = 150
        DataGridView5.Columns(4).Width = 170


        ' Arial 12 matches the preselected family and size. Setting it directly means the grids
        ' have this font even if an event-driven pass above was skipped by an error.
        schriftFamilie = "Arial"
        schriftGroesse = 12
        DataGridView1.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)

        DataGridView3.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)

        DataGridView4.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
        DataGridView5.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)

        ' Only the fourth tab's grid gets gray text; the other three keep their default color.
        DataGridView5.DefaultCellStyle.ForeColor = Color.DarkGray

        On Error Resume Next
        ' GetValue returns Nothing when the key or value is absent. In VB, Nothing compared with a
        ' string behaves like an empty string, so a missing value takes the German branch. Only a
        ' stored value equal to "englisch" switches to English.
        Dim sprache As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Sprache", Nothing)
        If sprache = "englisch" Then
            ' Switching to English is done by the English menu item's click handler, and the
            ' English window title is set right after it.
            EnglischToolStripMenuItem_Click(sender, e)
            Me.Text = "Taskmanager 4"
        Else
            ' The Select Case below treats every langu value other than "englisch" as German.
            langu = "deutsch"
        End If

        Datei_laden2(sender, e)
        ' Reminders start only when the stored erinnerung setting equals "ein", and only after the
        ' data has been loaded.
        If My.Settings.erinnerung = "ein" Then
            erinnerung(sender, e)
        End If

        ' The tab index picks which grid is counted, and one is taken off RowCount, so a grid with
        ' 6 rows reports 5. In the German text, & binds more loosely than -, so the subtraction
        ' happens before the concatenation and the label shows a number, not "6-1".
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
        ' The ribbon font box is given a label holding the saved font name after all other setup
        ' has run.
        Dim item2 As New RibbonLabel
        item2.Text = My.Settings.schrift
        RibbonComboBox1.SelectedItem = item2
    End Sub

    ''' <summary>
    ''' A click copies the first cell of the current row to the status bar and compares the status
    ''' column (index 3) with that language's status texts. A German "Erstellt" sets
    ''' RibbonButtonList2 to "erstellt". When there is no current row the error is skipped and
    ''' nothing changes.
    ''' </summary>
    Private Sub DataGridView1_Click(sender As System.Object, e As System.EventArgs) Handles DataGridView1.Click
        On Error Resume Next
        ToolStripStatusLabel2.Text = DataGridView1.CurrentRow.Cells(0).Value
        Select Case langu
            Case "deutsch"
                Select Case DataGridView1.CurrentRow.Cells(3).Value
                    Case "Erstellt"
                        RibbonButtonList2.Value = "erstellt"
                    Case "In Arbeit"

                    Case "Fertig"

                End Select
            Case Else
                Select Case DataGridView1.CurrentRow.Cells(3).Value
                    Case "New"

                    Case "In progress"

                    Case "Finished"

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Runs when the family changes and pairs the new family with whatever size text is currently
    ''' shown.
    ''' </summary>
    Private Sub ToolStripComboBox1_Changed(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Dim schriftFamilie As String
        Dim schriftGroesse As Integer
        ' CInt fails on empty or non-numeric text in ToolStripComboBox2; the error is skipped, the
        ' size stays 0, no font can be made at size 0 and the grids keep their fonts.
        On Error Resume Next
        schriftFamilie = ToolStripComboBox1.Text
        schriftGroesse = CInt(ToolStripComboBox2.Text)
        DataGridView1.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
        DataGridView3.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
        DataGridView4.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
        DataGridView5.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Runs when the size changes, using the same combination as the family handler. It has no
    ''' error skipping, so a size text that CInt cannot convert raises an error here.
    ''' </summary>
    Private Sub ToolStripComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        Dim schriftFamilie As String
        Dim schriftGroesse As Integer
        schriftFamilie = ToolStripComboBox1.Text
        schriftGroesse = CInt(ToolStripComboBox2.Text)
        DataGridView1.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
        DataGridView3.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
        DataGridView4.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
        DataGridView5.DefaultCellStyle.Font = New Font(schriftFamilie, schriftGroesse, FontStyle.Regular)
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        On Error Resume Next
        ' Deleting from the context menu is handled entirely by adresselöschen_Click.
        adresselöschen_Click(sender, e)
    End Sub


    Private Sub ÄndernToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ÄndernToolStripMenuItem.Click
        On Error Resume Next
        ' Detail's caption is set before the edit handler runs, so whatever that handler opens
        ' already carries the edit title.
        Detail.Text = "Aufgabe ändern"
        adresseändern_Click(sender, e)
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only when it is wired up or called elsewhere. For
    ''' the selected tab it asks for five headers in turn, and an empty answer, which is also what
    ''' Cancel returns, keeps the old header. Tab 0 renames through the Column1 to Column5 fields,
    ''' and the other tabs go through Columns(i).HeaderCell.Value.
    ''' </summary>
    Private Sub SpaltenUmbenennenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        On Error Resume Next

        tapindex = TabControl1.SelectedIndex
        Select Case tapindex
            Case 0
                Select Case langu

                    Case "englisch"
                        Dim x As Object
                        x = InputBox("Rename Column 1: ", "Rename", "Task")
                        ' Each GoTo targets the very next line, so it does nothing except skip the
                        ' Else assignment. This has the same effect as the If <> "" form used for
                        ' tabs 2 and 3.
                        If x = "" Then GoTo 11 Else Column1.HeaderText = x
11:                     x = InputBox("Rename Column 2: ", "Rename", "Date")
                        If x = "" Then GoTo 12 Else Column2.HeaderText = x
12:                     x = InputBox("Rename Column 3: ", "Rename", "Time")
                        If x = "" Then GoTo 13 Else Column3.HeaderText = x
13:                     x = InputBox("Rename Column 4: ", "Rename", "Status")
                        If x = "" Then GoTo 14 Else Column4.HeaderText = x
14:                     x = InputBox("Rename Column 5: ", "Rename", "Detail")
                        If x = "" Then GoTo 15 Else Column5.HeaderText = x
15:
                    ' German prompts use an empty dialog title and the German default names
                    ' Aufgabe, Datum, Uhrzeit, Status and Detail.
                    Case Else
                        Dim spalte As Object
                        spalte = InputBox("Spalte 1 umbenennen: ", "", "Aufgabe")
                        If spalte = "" Then GoTo 1 Else Column1.HeaderText = spalte
1:                      spalte = InputBox("Spalte 2 umbenennen: ", "", "Datum")
                        If spalte = "" Then GoTo 2 Else Column2.HeaderText = spalte
2:                      spalte = InputBox("Spalte 3 umbenennen: ", "", "Uhrzeit")
                        If spalte = "" Then GoTo 3 Else Column3.HeaderText = spalte
3:                      spalte = InputBox("Spalte 4 umbenennen: ", "", "Status")
                        If spalte = "" Then GoTo 4 Else Column4.HeaderText = spalte
4:                      spalte = InputBox("Spalte 5 umbenennen: ", "", "Detail")
                        If spalte = "" Then GoTo 5 Else Column5.HeaderText = spalte
5:
                End Select
            ' Tab 1 renames DataGridView3's headers by column index; its labels are numbered
            ' differently from tab 0's so they stay unique within the method.
            Case 1
                With DataGridView3
                    Select Case langu

                        Case "englisch"
                            Dim x1 As Object
                            x1 = InputBox("Rename Column 1: ", "Rename", "Task")
                            If x1 = "" Then GoTo 111 Else .Columns(0).HeaderCell.Value = x1
111:                        x1 = InputBox("Rename Column 2: ", "Rename", "Date")
                            If x1 = "" Then GoTo 112 Else .Columns(1).HeaderCell.Value = x1
112:                        x1 = InputBox("Rename Column 3: ", "Rename", "Time")
                            If x1 = "" Then GoTo 113 Else .Columns(2).HeaderCell.Value = x1
113:                        x1 = InputBox("Rename Column 4: ", "Rename", "Status")
                            If x1 = "" Then GoTo 114 Else .Columns(3).HeaderCell.Value = x1
114:                        x1 = InputBox("Rename Column 5: ", "Rename", "Detail")
                            If x1 = "" Then GoTo 115 Else .Columns(4).HeaderCell.Value = x1
115:
                        Case Else
                            Dim spalte1 As Object
                            spalte1 = InputBox("Spalte 1 umbenennen: ", "", "Aufgabe")
                            If spalte1 = "" Then GoTo 1111 Else .Columns(0).HeaderCell.Value = spalte1
1111:                       spalte1 = InputBox("Spalte 2 umbenennen: ", "", "Datum")
                            If spalte1 = "" Then GoTo 1112 Else .Columns(1).HeaderCell.Value = spalte1
1112:                       spalte1 = InputBox("Spalte 3 umbenennen: ", "", "Uhrzeit")
                            If spalte1 = "" Then GoTo 1113 Else .Columns(2).HeaderCell.Value = spalte1
1113:                       spalte1 = InputBox("Spalte 4 umbenennen: ", "", "Status")
                            If spalte1 = "" Then GoTo 1114 Else .Columns(3).HeaderCell.Value = spalte1
1114:                       spalte1 = InputBox("Spalte 5 umbenennen: ", "", "Detail")
                            If spalte1 = "" Then GoTo 1115 Else .Columns(4).HeaderCell.Value = spalte1
1115:
                    End Select

                End With
            ' Tab 2 renames DataGridView4 with the same rules, written as a plain If <> "" test.
            Case 2
                With DataGridView4
                    Select Case langu

                        Case "englisch"
                            Dim x2 As Object
                            x2 = InputBox("Rename Column 1: ", "Rename", "Task")
                            If x2 <> "" Then .Columns(0).HeaderCell.Value = x2
                            x2 = InputBox("Rename Column 2: ", "Rename", "Date")
                            If x2 <> "" Then .Columns(1).HeaderCell.Value = x2
                            x2 = InputBox("Rename Column 3: ", "Rename", "Time")
                            If x2 <> "" Then .Columns(2).HeaderCell.Value = x2
                            x2 = InputBox("Rename Column 4: ", "Rename", "Status")
                            If x2 <> "" Then .Columns(3).HeaderCell.Value = x2
                            x2 = InputBox("Rename Column 5: ", "Rename", "Detail")
                            If x2 <> "" Then .Columns(4).HeaderCell.Value = x2

                        Case Else
                            Dim spalte2 As Object
                            spalte2 = InputBox("Spalte 1 umbenennen: ", "", "Aufgabe")
                            If spalte2 <> "" Then .Columns(0).HeaderCell.Value = spalte2
                            spalte2 = InputBox("Spalte 2 umbenennen: ", "", "Datum")
                            If spalte2 <> "" Then .Columns(1).HeaderCell.Value = spalte2
                            spalte2 = InputBox("Spalte 3 umbenennen: ", "", "Uhrzeit")
                            If spalte2 <> "" Then .Columns(2).HeaderCell.Value = spalte2
                            spalte2 = InputBox("Spalte 4 umbenennen: ", "", "Status")
                            If spalte2 <> "" Then .Columns(3).HeaderCell.Value = spalte2
                            spalte2 = InputBox("Spalte 5 umbenennen: ", "", "Detail")
                            If spalte2 <> "" Then .Columns(4).HeaderCell.Value = spalte2
                    End Select


                End With
            ' Tab 3 renames DataGridView5 in the same way.
            Case 3
                With DataGridView5
                    Select Case langu
                        Case "englisch"
                            Dim x3 As Object
                            x3 = InputBox("Rename Column 1: ", "Rename", "Task")
                            If x3 <> "" Then .Columns(0).HeaderCell.Value = x3
                            x3 = InputBox("Rename Column 2: ", "Rename", "Date")
                            If x3 <> "" Then .Columns(1).HeaderCell.Value = x3
                            x3 = InputBox("Rename Column 3: ", "Rename", "Time")
                            If x3 <> "" Then .Columns(2).HeaderCell.Value = x3
                            x3 = InputBox("Rename Column 4: ", "Rename", "Status")
                            If x3 <> "" Then .Columns(3).HeaderCell.Value = x3
                            x3 = InputBox("Rename Column 5: ", "Rename", "Detail")
                            If x3 <> "" Then .Columns(4).HeaderCell.Value = x3
                        Case Else
                            Dim spalte3 As Object
                            spalte3 = InputBox("Spalte 1 umbenennen: ", "", "Aufgabe")
                            If spalte3 <> "" Then .Columns(0).HeaderCell.Value = spalte3
                            spalte3 = InputBox("Spalte 2 umbenennen: ", "", "Datum")
                            If spalte3 <> "" Then .Columns(1).HeaderCell.Value = spalte3
                            spalte3 = InputBox("Spalte 3 umbenennen: ", "", "Uhrzeit")
                            If spalte3 <> "" Then .Columns(2).HeaderCell.Value = spalte3
                            spalte3 = InputBox("Spalte 4 umbenennen: ", "", "Status")
                            If spalte3 <> "" Then .Columns(3).HeaderCell.Value = spalte3
                            spalte3 = InputBox("Spalte 5 umbenennen: ", "", "Detail")
                            If spalte3 <> "" Then .Columns(4).HeaderCell.Value = spalte3
                    End Select

                End With
        End Select
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        ' Show opens Info without blocking this form.
        Info.Show()
    End Sub


    ''' <summary>
    ''' Hovering enlarges the label to 14-point italic in dark blue. The sender is cast to Label, so
    ''' this works only while the handler is attached to labels.
    ''' </summary>
    Private Sub Label1_mousehover(sender As System.Object, e As System.EventArgs) Handles Label1.MouseHover
        Dim schrift As New Font("Microsoft Sans Serif", 14, FontStyle.Italic)
        CType(sender, Label).Font = schrift
        Label1.ForeColor = Color.DarkBlue
    End Sub




    ''' <summary>
    ''' Hovering Label2 restyles Label1, not Label2, with a cornflower blue color, and a new Font
    ''' object is created on every hover.
    ''' </summary>
    Private Sub label2_mousehover(sender As System.Object, e As System.EventArgs) Handles Label2.MouseHover
        Dim schrift As New Font("Microsoft Sans Serif", 14, FontStyle.Italic)
        On Error Resume Next
        Label1.Font = schrift
        Label1.ForeColor = Color.CornflowerBlue
    End Sub

    ''' <summary>
    ''' Hovering the panel gives Label1 the same cornflower blue styling as hovering Label2.
    ''' </summary>
    Private Sub Panel1_mousehover(sender As System.Object, e As System.EventArgs) Handles Panel1.MouseHover
        Dim schrift As New Font("Microsoft Sans Serif", 14, FontStyle.Italic)
        On Error Resume Next
        Label1.Font = schrift
        Label1.ForeColor = Color.CornflowerBlue
    End Sub


    Private Sub ToolStripButton10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton10.Click
        ' The help file is named without a folder, and AssociateIndex opens it at its index.
        Help.ShowHelp(Me, "Aufgaben.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub ToolStripButton9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton9.Click
        ' Toolbar button 9 does the same thing as the font menu item by calling its click handler.
        SchriftartToolStripMenuItem_Click(sender, e)
    End Sub


End Class
