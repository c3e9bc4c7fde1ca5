' Handles the task form's column hiding, loading the saved task list at start, the online version
' check, and many ribbon and toolbar buttons that simply forward to existing menu handlers.
' Loading fills four grids from one file in a fixed order, then restores the saved font, header
' colours, and reminder and sound toggles from My.Settings. Several handlers share the fields
' tapindex and langu: tapindex picks which grid a column action targets, and langu picks German or
' English message text. Most handlers run under On Error Resume Next, so a failing line is skipped
' and the next one still runs.
Imports System.IO


Partial Public Class Aufgaben4
	Inherits RibbonForm

	''' <summary>
	''' Starts a row drag once the left button is held and the pointer has left dragRect. An empty
	''' dragRect means no drag is armed and nothing happens. fromIndex selects the row passed to
	''' DoDragDrop as the drag data.
	''' </summary>
	Private Sub DataGridView5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView5.MouseMove
		' The bitwise And tests for the left button even when other buttons are held at the same
		' time.
		If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
			If dragRect <> Rectangle.Empty AndAlso Not dragRect.Contains(e.X, e.Y) Then
				DataGridView5.DoDragDrop(DataGridView5.Rows(fromIndex), DragDropEffects.Move)
			End If
		End If
	End Sub

	''' <summary>
	''' Hides the current column of the grid on the selected tab after a yes/no prompt in the user's
	''' language; the column is not removed. Tabs 0, 1 and 2 map to DataGridView1, DataGridView3 and
	''' DataGridView4, and any other tab does nothing. Then, for each of the first five columns that
	''' is hidden, the matching setting spalte0aus to spalte4aus is set to "ausgeblendet". No
	''' setting is ever set back here, and all three grids write to the same five settings.
	''' </summary>
	Private Sub SpalteLöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpalteLöschenToolStripMenuItem.Click
		' Under Resume Next, a failing line such as a column index the grid lacks is skipped and
		' the handler carries on with the next check.
		On Error Resume Next

		tapindex = TabControl1.SelectedIndex
		Dim c As Integer
		' Declared As Object because they hold either a header text or the MsgBox result compared
		' against vbYes.
		Dim antwort, spaltenname, antwort1, spaltenname1, antwort2, spaltenname2 As Object


		Select Case tapindex

            Case 0
				spaltenname = Me.DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).HeaderText

				' Only "englisch" selects English text; every other value of langu falls back to
				' German.
				Select Case langu

					Case "englisch"
						antwort = MsgBox("Are you sure you want to delete column: " & spaltenname & " ?", vbQuestion + vbYesNo, "Delete")

					Case Else
						antwort = MsgBox("Spalte " & spaltenname & " wirklich löschen?", vbQuestion + vbYesNo, "Löschen")

				End Select

				' Only a Yes hides the column. The sound plays only while RibbonButton43 is
				' unchecked, and Datei_laden2 checks that button when the setting ton is "aus".
				If antwort = vbYes Then
                    Me.DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Visible = False
					If RibbonButton43.Checked = False Then
						My.Computer.Audio.Play(My.Resources.button_43, AudioPlayMode.Background)
					End If
				End If

                Me.DataGridView1.Columns(c - 1).Visible = False


				' Example: after column 2 is hidden, spalte2aus is set. All five columns are
				' checked each time, so a column hidden earlier also has its setting written
				' again.
				If Me.DataGridView1.Columns(0).Visible = False Then
					My.Settings.spalte0aus = "ausgeblendet"
				End If

				If Me.DataGridView1.Columns(1).Visible = False Then
					My.Settings.spalte1aus = "ausgeblendet"
				End If

				If Me.DataGridView1.Columns(2).Visible = False Then
					My.Settings.spalte2aus = "ausgeblendet"
				End If

				If Me.DataGridView1.Columns(3).Visible = False Then
					My.Settings.spalte3aus = "ausgeblendet"
				End If

				If Me.DataGridView1.Columns(4).Visible = False Then
					My.Settings.spalte4aus = "ausgeblendet"
				End If


			' Same steps as tab 0, applied to DataGridView3.
			Case 1
				spaltenname1 = Me.DataGridView3.Columns(DataGridView3.CurrentCell.ColumnIndex).HeaderText


				Select Case langu

					Case "englisch"
						antwort1 = MsgBox("Are you sure you want to delete column: " & spaltenname1 & " ?", vbQuestion + vbYesNo, "Delete")

					Case Else
						antwort1 = MsgBox("Spalte " & spaltenname1 & " wirklich löschen?", vbQuestion + vbYesNo, "Löschen")

				End Select


                If antwort1 = vbYes Then
                    Me.DataGridView3.Columns(DataGridView3.CurrentCell.ColumnIndex).Visible = False
                    If RibbonButton43.Checked = False Then
                        My.Computer.Audio.Play(My.Resources.button_43, AudioPlayMode.Background)
                    End If
                End If


				Me.DataGridView3.Columns(c - 1).Visible = False


				If Me.DataGridView3.Columns(0).Visible = False Then
					My.Settings.spalte0aus = "ausgeblendet"
				End If

				If Me.DataGridView3.Columns(1).Visible = False Then
					My.Settings.spalte1aus = "ausgeblendet"
				End If

				If Me.DataGridView3.Columns(2).Visible = False Then
					My.Settings.spalte2aus = "ausgeblendet"
				End If

				If Me.DataGridView3.Columns(3).Visible = False Then
					My.Settings.spalte3aus = "ausgeblendet"
				End If

				If Me.DataGridView3.Columns(4).Visible = False Then
					My.Settings.spalte4aus = "ausgeblendet"
				End If

			' Same steps as tab 0, applied to DataGridView4.
			Case 2
				spaltenname2 = Me.DataGridView4.Columns(DataGridView4.CurrentCell.ColumnIndex).HeaderText


				Select Case langu

					Case "englisch"
						antwort2 = MsgBox("Are you sure you want to delete column: " & spaltenname2 & " ?", vbQuestion + vbYesNo, "Delete")

					Case Else
						antwort2 = MsgBox("Spalte " & spaltenname2 & " wirklich löschen?", vbQuestion + vbYesNo, "Löschen")

				End Select


                If antwort2 = vbYes Then
                    Me.DataGridView4.Columns(DataGridView4.CurrentCell.ColumnIndex).Visible = False
                    If RibbonButton43.Checked = False Then
                        My.Computer.Audio.Play(My.Resources.button_43, AudioPlayMode.Background)
                    End If
                End If

                Me.DataGridView4.Columns(c - 1).Visible = False


				If Me.DataGridView4.Columns(0).Visible = False Then
					My.Settings.spalte0aus = "ausgeblendet"
				End If

				If Me.DataGridView4.Columns(1).Visible = False Then
					My.Settings.spalte1aus = "ausgeblendet"
				End If

				If Me.DataGridView4.Columns(2).Visible = False Then
					My.Settings.spalte2aus = "ausgeblendet"
				End If

				If Me.DataGridView4.Columns(3).Visible = False Then
					My.Settings.spalte3aus = "ausgeblendet"
				End If

				If Me.DataGridView4.Columns(4).Visible = False Then
					My.Settings.spalte4aus = "ausgeblendet"
				End If


		End Select
	End Sub

    ''' <summary>
    ''' The second menu entry shares the handler above, so both menus behave identically.
    ''' </summary>
    Private Sub SpalteLöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpalteLöschenToolStripMenuItem1.Click
        SpalteLöschenToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Refills all four grids from the file whose path is stored in the registry value Dateiname,
    ''' then applies saved display settings. If that file does not exist, the New and
    ''' default-settings handlers run instead and the settings block is skipped. It has no Handles
    ''' clause and runs only when it is called.
    ''' </summary>
    Private Sub Datei_laden2(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The grids are emptied first so that loaded rows are not appended to rows that are
        ' already there.
        DataGridView1.Rows.Clear()
        DataGridView3.Rows.Clear()
        DataGridView4.Rows.Clear()
        DataGridView5.Rows.Clear()

        NeuToolStripMenuItem_Click(sender, e)

        'einlesen beim laden

        On Error Resume Next
        ' GetValue returns Nothing when the key or value is missing; File.Exists(Nothing) returns
        ' False, so reading is skipped in that case.
        Dim ladendatei As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Dateiname", Nothing)

        If File.Exists(ladendatei) Then


            ' The file is read as Windows-1252 (code page 1252).
            ' Umlauts in saved tasks depend on writing with the same code page.
            Dim windows1252 As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)
            Dim sr As IO.StreamReader = New IO.StreamReader(ladendatei, windows1252)

            ' The status bar shows the absolute path of the loaded file.
            Me.ToolStripStatusLabel1.Text = System.IO.Path.GetFullPath(ladendatei)

            Dim prioatext As String
            Dim priobtext As String
            Dim priocText As String
            Dim erledigttext As String

            Dim anzahl1, anzahl2, anzahl3, anzahl4 As String

            ' File layout, as GridboxSave writes it: four tab titles (prio a, prio b, prio c, Erledigt),
            ' four row counts in the same order, then the rows of each grid in that order.
            prioatext = sr.ReadLine()
            priobtext = sr.ReadLine()
            priocText = sr.ReadLine()
            erledigttext = sr.ReadLine()

            ' Each tab is selected in turn so that its caption can be set through SelectedTab.
            ' prioa comes last, so the form ends up showing that tab.
            Me.TabControl1.SelectedTab = Erledigt
            Me.TabControl1.SelectedTab.Text = erledigttext
            Me.TabControl1.SelectedTab = prioc
            Me.TabControl1.SelectedTab.Text = priocText
            Me.TabControl1.SelectedTab = priob
            Me.TabControl1.SelectedTab.Text = priobtext
            Me.TabControl1.SelectedTab = prioa
            Me.TabControl1.SelectedTab.Text = prioatext


            ' The counts stay strings and are converted to integers by the For statements below.
            ' For example, a count of "0" adds no rows to that grid.
            anzahl1 = sr.ReadLine
            anzahl2 = sr.ReadLine
            anzahl3 = sr.ReadLine
            anzahl4 = sr.ReadLine
            ' The parser wraps the same reader, so it continues at the line after the fourth
            ' count. TrimWhiteSpace = False keeps leading and trailing spaces inside cells.
            Dim zeilen As New FileIO.TextFieldParser(sr) With {.TrimWhiteSpace = False, .Delimiters = {";"}}


            Dim array() As String
            Dim i, x As Integer
            ' Each row line is split into its cells (see Felder) and each piece fills one cell, fitted
            ' to the grid's columns. For example, "A;B;;D" gives five cells, the third and the fifth
            ' empty.
            For i = 1 To anzahl1
                array = Felder(zeilen)
                ' ReDim Preserve resizes the pieces to exactly the column count, so Rows.Add
                ' receives one value per column. For example, seven pieces in a five-column grid
                ' lose the last two, and three pieces gain two cells set to Nothing.
                ReDim Preserve array(DataGridView1.Columns.Count - 1)
                Me.DataGridView1.Rows.Add(array)
            Next i

            ' The grids are filled in the order 1, 3, 4, 5, matching the tab order the delete
            ' handler uses (tabs 0, 1, 2 map to DataGridView1, 3, 4).
            For x = 1 To anzahl2
                array = Felder(zeilen)
                ReDim Preserve array(DataGridView3.Columns.Count - 1)
                Me.DataGridView3.Rows.Add(array)
            Next x

            Dim I2 As Integer
            Dim I3 As Integer

            For I2 = 1 To anzahl3
                array = Felder(zeilen)
                ReDim Preserve array(DataGridView4.Columns.Count - 1)
                Me.DataGridView4.Rows.Add(array)
            Next I2

            For I3 = 1 To anzahl4
                array = Felder(zeilen)
                ReDim Preserve array(DataGridView5.Columns.Count - 1)
                Me.DataGridView5.Rows.Add(array)
            Next I3
            ' Closed here so that the list can be saved to the same file again.
            sr.Close()

        End If

        ' With no file, the list is reset again and the saved display settings below are not
        ' applied.
        If Not File.Exists(ladendatei) Then
            On Error Resume Next
            NeuToolStripMenuItem_Click(sender, e)
        Else

            header_Click(sender, e)


            ' A reminder setting of "ein" checks the reminder button and enables RibbonComboBox5,
            ' matching what RibbonButton15_Click does when the button is checked.
            If My.Settings.erinnerung = "ein" Then

                RibbonButton15.Checked = True
                RibbonComboBox5.Enabled = True
            End If

            ' With sound set to "aus", RibbonButton43 is checked, which stops the delete handler
            ' from playing its sound. RibbonComboBox5 is set to follow the reminder button again
            ' so that its state stays tied to the reminder toggle.
            If My.Settings.ton = "aus" Then

                RibbonButton43.Checked = True
                RibbonComboBox5.Enabled = RibbonButton15.Checked
                RibbonButton43.Image = My.Resources._1453764859_Music2
            End If

            Dim schriftname As String = My.Settings.schrift


            ' Every grid gets the saved font at 12 points. The done grid also gets grey text so
            ' finished tasks stand apart.
            DataGridView1.DefaultCellStyle.Font = New Font(schriftname, 12, FontStyle.Regular)
            DataGridView3.DefaultCellStyle.Font = New Font(schriftname, 12, FontStyle.Regular)
            DataGridView4.DefaultCellStyle.Font = New Font(schriftname, 12, FontStyle.Regular)
            DataGridView5.DefaultCellStyle.Font = New Font(schriftname, 12, FontStyle.Regular)
            DataGridView5.DefaultCellStyle.ForeColor = Color.DarkGray

            ' A new label carrying the font name is made the selected item of RibbonComboBox1.
            Dim temp As RibbonLabel = New RibbonLabel
            temp.Text = schriftname
            RibbonComboBox1.SelectedItem = temp


            ' FromArgb turns each stored integer back into a colour. A stored value of 0 means no
            ' colour was chosen.
            Dim hintergrund1 As Color = System.Drawing.Color.FromArgb(My.Settings.hintergrunda)
            Dim hintergrund2 As Color = System.Drawing.Color.FromArgb(My.Settings.hintergrundb)
            Dim hintergrund3 As Color = System.Drawing.Color.FromArgb(My.Settings.hintergrundc)
            Dim hintergrund4 As Color = System.Drawing.Color.FromArgb(My.Settings.hintergrundd)

            ' Header BackColor only shows when EnableHeadersVisualStyles is False, so a non-zero
            ' setting turns visual styles off. A value of 0 turns them back on and the default
            ' header look is used.
            If My.Settings.hintergrunda <> 0 Then
                Me.DataGridView1.EnableHeadersVisualStyles = False
                Me.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = hintergrund1

            Else
                Me.DataGridView1.EnableHeadersVisualStyles = True
            End If

            If My.Settings.hintergrundb <> 0 Then
                Me.DataGridView3.EnableHeadersVisualStyles = False
                Me.DataGridView3.ColumnHeadersDefaultCellStyle.BackColor = hintergrund2

            Else
                Me.DataGridView3.EnableHeadersVisualStyles = True
            End If

            If My.Settings.hintergrundc <> 0 Then
                Me.DataGridView4.EnableHeadersVisualStyles = False
                Me.DataGridView4.ColumnHeadersDefaultCellStyle.BackColor = hintergrund3

            Else
                Me.DataGridView4.EnableHeadersVisualStyles = True
            End If

            If My.Settings.hintergrundd <> 0 Then
                Me.DataGridView5.EnableHeadersVisualStyles = False
                Me.DataGridView5.ColumnHeadersDefaultCellStyle.BackColor = hintergrund4

            Else
                Me.DataGridView5.EnableHeadersVisualStyles = True
            End If

        End If


        ' With no file, the default-settings handler runs after the New reset above.
        If Not File.Exists(ladendatei) Then
            StandardeinstellungToolStripMenuItem_Click(sender, e)
        End If


    End Sub
    ''' <summary>
    ''' Declared WithEvents, so methods of this class can handle this WebClient's events through
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents vs As Net.WebClient 'Instanz des VerlaufWebClient

    ''' <summary>
    ''' Downloads a version string, compares it with the installed assembly version, and opens
    ''' Update1 when the web version is higher. Otherwise it shows a message in the user's language.
    ''' </summary>
    Private Sub UpdatePrüfenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatePrüfenToolStripMenuItem.Click
        Dim vinstalliert As String
        Dim vaktuellinweb As String
        Dim wc As New System.Net.WebClient 'Instanz des WebClients

        On Error Resume Next

        ' The assembly version text has four dot-separated parts, which the Version comparison
        ' below expects.
        vinstalliert = My.Application.Info.Version.ToString

        ' DownloadString is synchronous and blocks the form until the server answers or the
        ' request fails.
        vaktuellinweb = wc.DownloadString("http://mellezo.lima-city.de/Aufgaben/Version.txt ")
        ' Without the version from the web nothing can be compared; the user is told why.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Update")
            Exit Sub
        End If


        ' The web version is kept in the shared field vaktuell before Update1 is shown.
        vaktuell = vaktuellinweb

        ' Compared as version numbers, part by part, so 10.0.0.0 is newer than 4.0.0.0.
        If New Version(vaktuellinweb) > New Version(vinstalliert) Then

            Update1.Show()

        ElseIf langu = "deutsch" Then

            MsgBox("Version ist aktuell. Kein Update notwendig.", MsgBoxStyle.OkOnly, "Aktuelle Version: " & vinstalliert)
        Else
            MsgBox("Latest version. No update necessary.", MsgBoxStyle.OkOnly, "Version: " & vinstalliert)
        End If

    End Sub

    ''' <summary>
    ''' These toolbar buttons only forward to the matching menu handlers, so any change in behaviour
    ''' belongs in those handlers.
    ''' </summary>
    Private Sub NeuToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripButton.Click
        NeuToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ÖffnenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripButton.Click
        ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SpeichernToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripButton.Click
        SpeichernToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        SpeichernUnterToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub DruckenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub DonationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonationToolStripMenuItem.Click
        On Error Resume Next


        ' Show opens Dialog1 without blocking the task form.
        Dialog1.Show()

    End Sub

    Private Sub ÜberschriftenumbenennenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberschriftenumbenennenToolStripMenuItem.Click
        SpaltenUmbenennenToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub StandardeinstellungToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardeinstellungToolStripMenuItem1.Click
        StandardeinstellungToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Asks whether to save before starting a new list. If DataGridView1 has at most one row, the
    ''' handler does nothing at all and no new list is started. Rows in the other grids are not
    ''' checked.
    ''' </summary>
    Private Sub RibbonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.DataGridView1.Rows.Count > 1 Then

            Select Case langu

                Case "englisch"
                    ' Yes saves and then starts a new list, and No only starts a new list. Cancel,
                    ' or closing the box, leaves everything unchanged.
                    Select Case MsgBox("There are data available. Save before?", vbYesNoCancel + vbQuestion, "Save?")

                        Case vbYes

                            SpeichernToolStripMenuItem_Click(sender, e)
                            NeuToolStripMenuItem_Click(sender, e)

                        Case vbNo
                            NeuToolStripMenuItem_Click(sender, e)

                        Case Else

                    End Select
                Case Else
                    Select Case MsgBox("Es sind Daten vorhanden. Vorher speichern?", vbYesNoCancel + vbQuestion, "Speichern?")

                        Case vbYes

                            SpeichernToolStripMenuItem_Click(sender, e)
                            NeuToolStripMenuItem_Click(sender, e)

                        Case vbNo
                            NeuToolStripMenuItem_Click(sender, e)

                        Case Else

                    End Select
            End Select

        End If
    End Sub

    Private Sub RibbonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton2.Click
        ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton3.Click
        DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton4.Click
        SeitenansichtToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub RibbonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton5.Click

        On Error Resume Next


        neueadresse_Click(sender, e)


    End Sub

    Private Sub RibbonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton6.Click
        On Error Resume Next


        ' The Detail form's caption is set to a fixed German text before the edit handler runs,
        ' whatever langu holds.
        Detail.Text = "Aufgabe ändern"


        adresseändern_Click(sender, e)


    End Sub

    Private Sub RibbonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton7.Click
        On Error Resume Next

        ' The current tab index is stored in the shared tapindex before the delete handler runs.
        tapindex = TabControl1.SelectedIndex


        adresselöschen_Click(sender, e)

        ' BT_venden is disabled after deleting and after moving a row down or up.
        Me.BT_venden.Enabled = False

    End Sub

    Private Sub RibbonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton8.Click
        On Error Resume Next

        NachUntenToolStripMenuItem_Click(sender, e)
        Me.BT_venden.Enabled = False

    End Sub

    Private Sub RibbonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton9.Click
        On Error Resume Next

        NachObenToolStripMenuItem_Click(sender, e)


        Me.BT_venden.Enabled = False

    End Sub

    Private Sub RibbonButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton10.Click
        SchriftartToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub RibbonButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton11.Click

        SchriftfarbeToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub RibbonButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton12.Click

        HintergrunfarbeToolStripMenuItem_Click(sender, e)

    End Sub
    Private Sub RibbonButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton13.Click
        SpaltenUmbenennenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton14.Click

        SpalteLöschenToolStripMenuItem_Click(sender, e)

    End Sub


    ''' <summary>
    ''' Turning the reminder on enables RibbonComboBox5, sets checkein to 1 and runs erinnerung.
    ''' Turning it off disables the box and sets checkein to 0.
    ''' </summary>
    Private Sub RibbonButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton15.Click
        If RibbonButton15.Checked Then
            RibbonComboBox5.Enabled = True
            checkein = 1


            erinnerung(sender, e)

        End If
        ' This is a separate If rather than an Else, so Checked is read again after erinnerung has
        ' run.
        If Not RibbonButton15.Checked Then
            RibbonComboBox5.Enabled = False
            checkein = 0

        End If


    End Sub


    ''' <summary>
    ''' Switches the ribbon panels, the orb menu, the status buttons and the context-menu items to
    ''' German after running the German menu handler.
    ''' </summary>
    Private Sub RibbonButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DeutschToolStripMenuItem_Click(sender, e)

        RibbonPanel1.Text = "Datei"
        RibbonPanel2.Text = "Aufgaben"
        RibbonPanel3.Text = "Sortieren"
        RibbonPanel5.Text = "Spalten"
        RibbonPanel7.Text = "Erinnerung"
        RibbonPanel9.Text = "Standard"
        RibbonPanel8.Text = "Sprache"
        RibbonPanel10.Text = "Hilfe"

        RibbonPanel14.Text = "Ton"
        RibbonTab4.Text = "Hilfe"

        Ribbon1.OrbText = "Datei"
        RibbonButton25.Text = "Neu"
        RibbonButton26.Text = "Öffnen"
        RibbonButton30.Text = "Speichern"
        RibbonButton31.Text = "Speichern unter"
        RibbonButton33.Text = "Drucken"
        RibbonButton34.Text = "Standardeinstellung"
        RibbonButton35.Text = "Beenden"

        RibbonButton48.Text = "Erstellt"
        RibbonButton54.Text = "In Arbeit"
        RibbonButton40.Text = "Fertig"
        RibbonButton41.Text = "Zur Information"
        RibbonButton50.Text = "1 Tag"

        ' Only the Erledigt caption is reset, which overwrites any title loaded from the file. The
        ' tab then returns to prioa without its caption being changed.
        Me.TabControl1.SelectedTab = Erledigt
        Me.TabControl1.SelectedTab.Text = "Erledigt"

        Me.TabControl1.SelectedTab = prioa


        NachLinksToolStripMenuItem.Text = "Nach links"

        NachRechtsToolStripMenuItem.Text = "Nach rechts"

    End Sub


End Class
