' Saves and loads a task list kept in four grids, one per tab, and resets the form to an empty
' list. Save As asks for a file and GridboxSave writes it; only when that succeeds do the path go
' to the status bar and the registry. A list file holds the four tab titles, then four counts,
' then for each grid a header line and its task lines, with cells passed through Feld and
' separated by ";". Opening first resets the form through the New handler, reads cells back
' through Felder, and then applies column widths, font and header colours from the application
' settings. Those settings are stored by GridboxSave on each save, not in the list file.
Option Strict Off
Option Explicit On

Imports System.Linq

Imports System
Imports System.IO
Imports Microsoft.Win32
Imports System.Text

Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Shows the full path of the list last saved or opened; the New handler empties it.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Its text is the grid font name: New sets it to Arial, and opening sets it to the font name
    ''' from the settings.
    ''' </summary>
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Shows the font size as text; New sets it to 12.
    ''' </summary>
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Shared between Save As and config: config builds its own file name from the name last chosen
    ''' in this dialog.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

#Region "Speicher"

    ''' <summary>
    ''' Lets the user pick a file, writes the list there, and then records the file name and the
    ''' current value of langu in the current user's registry.
    ''' </summary>
    Private Sub SpeichernUnterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernUnterToolStripMenuItem.Click
        ' With On Error Resume Next, a step that throws, such as a registry write, is passed over
        ' and the next step runs.
        On Error Resume Next
        With SaveFileDialog1
            .Filter = "Textdokument (*.txt)|*.txt|WordPad-Dokument (*.rtf)|*.rtf|" & _
           "OpenOffice-Dokument (*.odt)|*.odt|Excel-Dokument (*.xlsx)|*.xlsx|Word-Dokument (*.docx)|*.docx|Alle Dateien (*.*)|*.*"
            ' FilterIndex counts from 1, so the dialog opens on the first filter, plain text.
            .FilterIndex = 1

            ' An empty name keeps the name from an earlier save out of the dialog.
            .FileName = ""

            .InitialDirectory = "Pfad"

            .Title = "Speichern unter"

            ' Cancel saves nothing and leaves the shown and the stored file name as they are.
            If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        End With


        ' A list that could not be written is not shown or stored as saved.
        If Not GridboxSave(DataGridView1, SaveFileDialog1.FileName) Then Exit Sub

        ToolStripStatusLabel1.Text = SaveFileDialog1.FileName

        ' Both values go under the same key below HKEY_CURRENT_USER; SetValue creates the key when
        ' it does not exist yet.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Dateiname", SaveFileDialog1.FileName)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Aufgaben", "Sprache", langu)

    End Sub


    ''' <summary>
    ''' Writes the four grids to Filename and then stores the view settings. It returns True only
    ''' when every step, through My.Settings.Save, ran without an exception.
    ''' </summary>
    Function GridboxSave(ByVal Gridbox As DataGridView, ByVal Filename As String) As Boolean
        Dim _StreamWriter As StreamWriter = Nothing
        Dim bSaveResult As Boolean = False

        Try
            Dim i, z, o, p As Integer
            Dim prioatext, priobtext, priocText, erledigttext

            ' Written in code page 1252, the code page the loaders read with, so umlauts survive
            ' a round trip.
            _StreamWriter = New StreamWriter(Filename, False, System.Text.Encoding.GetEncoding(1252))

            ' Each tab is selected in turn to read its title, and prioa is selected last, so prioa
            ' is the tab shown afterwards.
            TabControl1.SelectedTab = prioa
            prioatext = TabControl1.SelectedTab.Text
            TabControl1.SelectedTab = priob
            priobtext = TabControl1.SelectedTab.Text
            TabControl1.SelectedTab = prioc
            priocText = TabControl1.SelectedTab.Text
            TabControl1.SelectedTab = Erledigt
            erledigttext = TabControl1.SelectedTab.Text
            TabControl1.SelectedTab = prioa

            ' One title per line, in the order prioa, priob, prioc, Erledigt, which is the order
            ' the loader reads them back.
            _StreamWriter.Write(prioatext & vbCrLf)
            _StreamWriter.Write(priobtext & vbCrLf)
            _StreamWriter.Write(priocText & vbCrLf)
            _StreamWriter.Write(erledigttext & vbCrLf)



            ' Each count is Rows.Count, while the row loops write rows 0 to Count - 2 and leave
            ' out the last row. Together with the header line, a section therefore has Count
            ' lines. For example, with 4 rows in DataGridView1 the file holds the header and 3
            ' task lines, and the loader reads 4 records for that section, the header line among
            ' them.
            _StreamWriter.Write(DataGridView1.Rows.Count & vbCrLf)
            _StreamWriter.Write(DataGridView3.Rows.Count & vbCrLf)
            _StreamWriter.Write(DataGridView4.Rows.Count & vbCrLf)
            _StreamWriter.Write(DataGridView5.Rows.Count & vbCrLf)


            With DataGridView1.Rows(0).Cells(0)
                ' The header line takes five texts, from Column1 to Column5, and ends with ";"
                ' like every task line.
                _StreamWriter.Write(Column1.HeaderText + ";")
                _StreamWriter.Write(Column2.HeaderText + ";")
                _StreamWriter.Write(Column3.HeaderText + ";")
                _StreamWriter.Write(Column4.HeaderText + ";")
                _StreamWriter.Write(Column5.HeaderText + ";")

                _StreamWriter.Write(vbCrLf)

            End With
            For i = 0 To DataGridView1.Rows.Count - 2


                ' Only cells 0 to 4 are written, so values in the grid's sixth column are not
                ' saved. Feld keeps a ";" inside a cell from splitting it on load.
                _StreamWriter.Write(Feld(DataGridView1.Rows(i).Cells(0).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView1.Rows(i).Cells(1).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView1.Rows(i).Cells(2).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView1.Rows(i).Cells(3).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView1.Rows(i).Cells(4).Value) & ";" & vbCrLf)


            Next i


            With DataGridView3
                ' The other grids take their header texts from their own Columns collection, five
                ' per line.
                _StreamWriter.Write(DataGridView3.Columns(0).HeaderText + ";")
                _StreamWriter.Write(DataGridView3.Columns(1).HeaderText + ";")
                _StreamWriter.Write(DataGridView3.Columns(2).HeaderText + ";")
                _StreamWriter.Write(DataGridView3.Columns(3).HeaderText + ";")
                _StreamWriter.Write(DataGridView3.Columns(4).HeaderText + ";")

                _StreamWriter.Write(vbCrLf)
            End With

            ' Same row range as for DataGridView1: the last row is not written.
            For z = 0 To DataGridView3.Rows.Count - 2


                _StreamWriter.Write(Feld(DataGridView3.Rows(z).Cells(0).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView3.Rows(z).Cells(1).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView3.Rows(z).Cells(2).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView3.Rows(z).Cells(3).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView3.Rows(z).Cells(4).Value) & ";" & vbCrLf)

            Next z

            With DataGridView4
                _StreamWriter.Write(DataGridView4.Columns(0).HeaderText + ";")
                _StreamWriter.Write(DataGridView4.Columns(1).HeaderText + ";")
                _StreamWriter.Write(DataGridView4.Columns(2).HeaderText + ";")
                _StreamWriter.Write(DataGridView4.Columns(3).HeaderText + ";")
                _StreamWriter.Write(DataGridView4.Columns(4).HeaderText + ";")

                _StreamWriter.Write(vbCrLf)
            End With


            For o = 0 To DataGridView4.Rows.Count - 2

                _StreamWriter.Write(Feld(DataGridView4.Rows(o).Cells(0).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView4.Rows(o).Cells(1).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView4.Rows(o).Cells(2).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView4.Rows(o).Cells(3).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView4.Rows(o).Cells(4).Value) & ";" & vbCrLf)

            Next o


            With DataGridView5
                _StreamWriter.Write(DataGridView5.Columns(0).HeaderText + ";")
                _StreamWriter.Write(DataGridView5.Columns(1).HeaderText + ";")
                _StreamWriter.Write(DataGridView5.Columns(2).HeaderText + ";")
                _StreamWriter.Write(DataGridView5.Columns(3).HeaderText + ";")
                _StreamWriter.Write(DataGridView5.Columns(4).HeaderText + ";")

                _StreamWriter.Write(vbCrLf)
            End With

            ' Last section of the file; the loader stops after the fourth count has been read.
            For p = 0 To DataGridView5.Rows.Count - 2


                _StreamWriter.Write(Feld(DataGridView5.Rows(p).Cells(0).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView5.Rows(p).Cells(1).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView5.Rows(p).Cells(2).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView5.Rows(p).Cells(3).Value) & ";")
                _StreamWriter.Write(Feld(DataGridView5.Rows(p).Cells(4).Value) & ";" & vbCrLf)


            Next p

            ' These values are not in the list file. They are kept once for the whole application
            ' and are applied when any list is opened.
            My.Settings.spalte0 = DataGridView1.Columns(0).Width
            My.Settings.spalte1 = DataGridView1.Columns(1).Width
            My.Settings.spalte2 = DataGridView1.Columns(2).Width
            My.Settings.spalte3 = DataGridView1.Columns(3).Width
            My.Settings.spalte4 = DataGridView1.Columns(4).Width

            ' This value is replaced further down by the ribbon combo box's text, so the ribbon's
            ' font name is the one that is saved.
            My.Settings.schrift = ToolStripComboBox1.SelectedItem
            ' Colours are kept as ARGB integers; the loader turns them back with Color.FromArgb.
            My.Settings.farbe = DataGridView1.DefaultCellStyle.ForeColor.ToArgb

            'Hintergrundfarben sichern
            My.Settings.hintergrunda = DataGridView1.ColumnHeadersDefaultCellStyle.BackColor.ToArgb
            My.Settings.hintergrundb = DataGridView3.ColumnHeadersDefaultCellStyle.BackColor.ToArgb
            My.Settings.hintergrundc = DataGridView4.ColumnHeadersDefaultCellStyle.BackColor.ToArgb
            My.Settings.hintergrundd = DataGridView5.ColumnHeadersDefaultCellStyle.BackColor.ToArgb

            ' Stored as the words "ein" or "aus" rather than as a Boolean.
            If RibbonButton15.Checked = True Then
                My.Settings.erinnerung = "ein"
            Else
                My.Settings.erinnerung = "aus"
            End If

            ' Inverted: a checked RibbonButton43 stores "aus", so its checked state means that
            ' sound is off.
            If RibbonButton43.Checked = True Then
                My.Settings.ton = "aus"
            Else
                My.Settings.ton = "ein"
            End If

            My.Settings.schrift = RibbonComboBox1.SelectedItem.Text
            ' Save writes the settings to the user's settings file; without it the values set
            ' above last only for this run.
            My.Settings.Save()
            ' Set last, so an exception anywhere above, in the file or in the settings, leaves the
            ' result False.
            bSaveResult = True

        Catch ex As Exception
            ' The list was not written, or not whole: the user is told, and False goes back.
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        Finally

            ' The writer is Nothing when opening the file failed. Close runs on success and on
            ' failure, and it flushes the buffered text to disk.
            If Not IsNothing(_StreamWriter) Then
                _StreamWriter.Close()
            End If

        End Try
        Return bSaveResult

    End Function

    ''' <summary>
    ''' A cell as a list or export file holds it: a value with ";", a quote or a line break is put
    ''' in quotes, its quotes doubled, so that it reads back as one cell.
    ''' </summary>
    Private Shared Function Feld(ByVal wert As Object) As String
        ' Convert.ToString gives an empty string for Nothing or DBNull, so an empty cell is
        ' written as nothing between two ";".
        Dim text As String = Convert.ToString(wert)
        ' Example: the text a;b is written as "a;b" with quotes around it, and a"b is written as
        ' "a""b".
        If text.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return text
        Return """" & text.Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' The cells of the next task line of a list file, a quoted cell (see Feld) taken whole. A line
    ''' that does not parse as quoted, as a list saved before may hold, is split at each ";".
    ''' </summary>
    Private Shared Function Felder(ByVal zeilen As FileIO.TextFieldParser) As String()
        Try
            ' ReadFields honours quotes by default, so a quoted cell that spans several lines
            ' comes back as one item, and the loader's record counts still match.
            Return zeilen.ReadFields()
        Catch ex As FileIO.MalformedLineException
            ' ErrorLine holds the raw text of the line that failed, and the parser has already
            ' moved past it, so the next call reads the following line.
            Return Split(zeilen.ErrorLine, ";")
        End Try
    End Function


    ''' <summary>
    ''' Writes the header texts of Column1 to Column5, each followed by " ;", to a second file whose
    ''' name is derived from the last Save As name.
    ''' </summary>
    Private Function config(ByVal Gridbox As ListBox, ByVal Filename As String) As Boolean
        Dim _StreamWriter As StreamWriter = Nothing
        Dim bSaveResult As Boolean = False

        Try
            ' Its name is the chosen file name with "2" appended: for liste.txt this is
            ' liste.txt2. It is written with Encoding.Default, not with code page 1252 as in
            ' GridboxSave.
            _StreamWriter = New StreamWriter(SaveFileDialog1.FileName + "2", False, System.Text.Encoding.Default)

            With DataGridView1.Rows(1).Cells(0)
                _StreamWriter.Write(Column1.HeaderText + " ;")
                _StreamWriter.Write(Column2.HeaderText + " ;")
                _StreamWriter.Write(Column3.HeaderText + " ;")
                _StreamWriter.Write(Column4.HeaderText + " ;")
                _StreamWriter.Write(Column5.HeaderText + " ;")

                _StreamWriter.Write(vbCrLf)

            End With


        Catch ex As Exception

        Finally

            If Not IsNothing(_StreamWriter) Then
                _StreamWriter.Close()
            End If

        End Try
    End Function
    ''' <summary>
    ''' Takes the same path as the Save As menu item, dialog included.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        SpeichernUnterToolStripMenuItem_Click(sender, e)

    End Sub
#End Region

#Region "Neu"
    ''' <summary>
    ''' Empties all four grids and resets headers, column widths, fonts, colours and tab titles; the
    ''' open handler runs it before it reads a file.
    ''' </summary>
    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        On Error Resume Next
        DataGridView1.Rows.Clear()
        DataGridView3.Rows.Clear()
        DataGridView4.Rows.Clear()
        DataGridView5.Rows.Clear()
        ToolStripStatusLabel1.Text = ""
        ' Headers follow langu. Only "deutsch" and "englisch" are handled, and any other value
        ' leaves the current header texts in place.
        If langu = "deutsch" Then
            Column1.HeaderText = "Aufgabe"
            Column2.HeaderText = "Datum"
            Column3.HeaderText = "Uhrzeit"
            Column4.HeaderText = "Status"
            Column5.HeaderText = "Detail"

            ' DataGridView1's headers are set through Column1 to Column5, the other grids' headers
            ' through the HeaderCell.Value of their columns.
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

        ElseIf langu = "englisch" Then
            Column1.HeaderText = "Task"
            Column2.HeaderText = "Date"
            Column3.HeaderText = "Time"
            Column4.HeaderText = "Status"
            Column5.HeaderText = "Detail"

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

        End If


        ' Each grid gets six widths, the sixth column included.
        DataGridView1.Columns(0).Width = 175
        DataGridView1.Columns(1).Width = 170
        DataGridView1.Columns(2).Width = 170
        DataGridView1.Columns(3).Width = 150
        DataGridView1.Columns(4).Width = 170
        DataGridView1.Columns(5).Width = 100

        DataGridView3.Columns(0).Width = 175
        DataGridView3.Columns(1).Width = 170
        DataGridView3.Columns(2).Width = 170
        DataGridView3.Columns(3).Width = 150
        DataGridView3.Columns(4).Width = 170
        DataGridView3.Columns(5).Width = 100

        DataGridView4.Columns(0).Width = 175
        DataGridView4.Columns(1).Width = 170
        DataGridView4.Columns(2).Width = 170
        DataGridView4.Columns(3).Width = 150
        DataGridView4.Columns(4).Width = 170
        DataGridView4.Columns(5).Width = 100

        DataGridView5.Columns(0).Width = 175
        DataGridView5.Columns(1).Width = 170
        DataGridView5.Columns(2).Width = 170
        DataGridView5.Columns(3).Width = 150
        DataGridView5.Columns(4).Width = 170
        DataGridView5.Columns(5).Width = 100

        Dim fontfamily As String = "Arial"
        Dim groesse As Integer = 12
        ' The grid font is bold. DefaultCellStyle below sets the same font in regular style, and
        ' that takes precedence for the cells.
        Dim stylefont As System.Drawing.Font = New System.Drawing.Font(fontfamily, groesse, FontStyle.Bold)

        DataGridView1.Font = stylefont
        DataGridView3.Font = stylefont
        DataGridView4.Font = stylefont
        DataGridView5.Font = stylefont

        With DataGridView1.DefaultCellStyle
            .Font = New Font(fontfamily, groesse, FontStyle.Regular)
        End With
        With DataGridView3.DefaultCellStyle
            .Font = New Font(fontfamily, groesse, FontStyle.Regular)
        End With

        With DataGridView4.DefaultCellStyle
            .Font = New Font(fontfamily, groesse, FontStyle.Regular)
        End With
        With DataGridView5.DefaultCellStyle
            .Font = New Font(fontfamily, groesse, FontStyle.Regular)
        End With

        ' Only the combo boxes' texts change here; the fonts above were set directly.
        ToolStripComboBox1.Text = "Arial"
        ToolStripComboBox2.Text = "12"

        DataGridView1.DefaultCellStyle.ForeColor = Color.Black
        DataGridView3.DefaultCellStyle.ForeColor = Color.Black
        DataGridView4.DefaultCellStyle.ForeColor = Color.Black
        DataGridView5.DefaultCellStyle.ForeColor = Color.Black

        ' Rows get a white background; header colours are not reset here.
        DataGridView1.RowsDefaultCellStyle.BackColor() = Color.White
        DataGridView3.RowsDefaultCellStyle.BackColor() = Color.White
        DataGridView4.RowsDefaultCellStyle.BackColor() = Color.White
        DataGridView5.RowsDefaultCellStyle.BackColor() = Color.White


        ' Titles are reset from the last tab to the first, so prioa ends up selected.
        TabControl1.SelectedTab = Erledigt
        TabControl1.SelectedTab.Text = "Erledigt"
        TabControl1.SelectedTab = prioc
        TabControl1.SelectedTab.Text = "Prio C"
        TabControl1.SelectedTab = priob
        TabControl1.SelectedTab.Text = "Prio B"
        TabControl1.SelectedTab = prioa
        TabControl1.SelectedTab.Text = "Prio A"

    End Sub
#End Region


    ''' <summary>
    ''' Keeps the current tab index in tapindex before handing over to neueadresse_Click.
    ''' </summary>
    Private Sub NeueAdresseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeueAdresseToolStripMenuItem.Click
        On Error Resume Next
        tapindex = TabControl1.SelectedIndex
        neueadresse_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Loads a list file written by GridboxSave into the four grids and then applies the stored
    ''' view settings.
    ''' </summary>
    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        ' Any step that throws is skipped and the next one runs, so the settings further down are
        ' applied even when reading the file failed.
        On Error Resume Next

        Dim schrift As String

        Dim background0, background1, background2, background3 As Color


        Using openFileDialog1 As New OpenFileDialog()

            openFileDialog1.Filter = "Textdokument (*.txt)|*.txt|WordPad-Dokument (*.rtf)|*.rtf|" & _
           "OpenOffice Dokument (*.odt)|*.odt|Excel Dokument (*.xlsx)|*.xlsx|Word Dokument (*.docx)|*.docx|Alle Dateien (*.*)|*.*"

            ' On cancel the open list stays as it is and the settings below are not applied.
            If openFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                'Abbrechen
                Return

            End If

            DataGridView1.Rows.Clear()
            DataGridView3.Rows.Clear()
            DataGridView4.Rows.Clear()
            DataGridView5.Rows.Clear()
            ' Reload drops setting changes made since the last save and reads the stored values,
            ' which are applied after the file is read.
            My.Settings.Reload()
            ' New resets headers, widths, fonts and tab titles, so nothing from the previous list
            ' remains before the file is read.
            NeuToolStripMenuItem_Click(sender, e)

            ' If the chosen file no longer exists, the grids stay empty and only the settings are
            ' applied.
            If System.IO.File.Exists(openFileDialog1.FileName) Then

                Dim objStreamReader As StreamReader
                ' The same code page that GridboxSave writes with.
                Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)

                objStreamReader = New StreamReader(openFileDialog1.FileName, enc)


                Dim anzahl1 As String
                Dim anzahl2 As String
                Dim anzahl3 As String
                Dim anzahl4 As String
                Dim prioatext As String
                Dim priobtext As String
                Dim priocText As String
                Dim erledigttext As String


                ToolStripStatusLabel1.Text = Path.GetFullPath(openFileDialog1.FileName)

                ' The first four lines of the file are the tab titles and the next four are the
                ' row counts.
                prioatext = objStreamReader.ReadLine
                priobtext = objStreamReader.ReadLine
                priocText = objStreamReader.ReadLine
                erledigttext = objStreamReader.ReadLine

                ' Titles are applied from the last tab to the first, so prioa is selected when
                ' done.
                TabControl1.SelectedTab = Erledigt
                TabControl1.SelectedTab.Text = erledigttext
                TabControl1.SelectedTab = prioc
                TabControl1.SelectedTab.Text = priocText
                TabControl1.SelectedTab = priob
                TabControl1.SelectedTab.Text = priobtext
                TabControl1.SelectedTab = prioa
                TabControl1.SelectedTab.Text = prioatext

                ' The counts stay strings; with Option Strict Off, the For loops below convert
                ' them to numbers.
                anzahl1 = objStreamReader.ReadLine
                anzahl2 = objStreamReader.ReadLine
                anzahl3 = objStreamReader.ReadLine
                anzahl4 = objStreamReader.ReadLine
                ' The parser continues on the same reader after the eight lines read above, so
                ' those lines have to be read first. TrimWhiteSpace is off so that spaces in cells
                ' stay as saved.
                Dim zeilen As New FileIO.TextFieldParser(objStreamReader) With {.TrimWhiteSpace = False, .Delimiters = {";"}}

                Dim wert_Aa, wert_Ab, wert_Ac, wert_Ad As Integer
                Dim Werte_Aa() As String


                ' Each loop reads exactly as many records as its count says and then the next
                ' section begins. The first record of a section is the header line GridboxSave
                ' wrote, and a wrong count shifts every later record into the wrong grid.
                For wert_Aa = 1 To anzahl1
                    Werte_Aa = Felder(zeilen)
                    ' Every saved line ends with ";", so there is one item more than the cells
                    ' written. For example, "a;b;c;d;e;" gives six items, and the last one is "".
                    ' ReDim Preserve fits them to the grid's columns.
                    ReDim Preserve Werte_Aa(DataGridView1.Columns.Count - 1)
                    DataGridView1.Rows.Add(Werte_Aa)
                Next wert_Aa

                Dim Werte_Ab() As String


                ' Second section, for DataGridView3, read the same way.
                For wert_Ab = 1 To anzahl2
                    Werte_Ab = Felder(zeilen)
                    ReDim Preserve Werte_Ab(DataGridView3.Columns.Count - 1)
                    DataGridView3.Rows.Add(Werte_Ab)

                Next wert_Ab

                Dim Werte_Ac() As String

                For wert_Ac = 1 To anzahl3
                    Werte_Ac = Felder(zeilen)
                    ReDim Preserve Werte_Ac(DataGridView4.Columns.Count - 1)
                    DataGridView4.Rows.Add(Werte_Ac)

                Next wert_Ac

                Dim Werte_Ad() As String

                ' Fourth and last section, for DataGridView5.
                For wert_Ad = 1 To anzahl4
                    Werte_Ad = Felder(zeilen)
                    ReDim Preserve Werte_Ad(DataGridView5.Columns.Count - 1)
                    DataGridView5.Rows.Add(Werte_Ad)

                Next wert_Ad

                ' Closing the reader releases the file, so it can be saved over again.
                objStreamReader.Close()

            End If
        End Using

        ' Both run once the grids are filled, and they also run when the file was missing or could
        ' not be read.
        header_Click(sender, e)
        erinnerung(sender, e)

        ' Only DataGridView1 gets the stored widths; the other grids keep the widths New set.
        DataGridView1.Columns(0).Width = My.Settings.spalte0
        DataGridView1.Columns(1).Width = My.Settings.spalte1
        DataGridView1.Columns(2).Width = My.Settings.spalte2
        DataGridView1.Columns(3).Width = My.Settings.spalte3
        DataGridView1.Columns(4).Width = My.Settings.spalte4

        schrift = My.Settings.schrift

        With DataGridView1.DefaultCellStyle
            ' The size is fixed at 12, and only the font name comes from the settings; only
            ' DataGridView1's cells get this font.
            .Font = New Font(schrift, 12, FontStyle.Regular)
        End With

        ToolStripComboBox1.Text = schrift
        ' The settings hold the colours as text, and CInt turns a saved ARGB number back into an
        ' Integer.
        background0 = Color.FromArgb(CInt(My.Settings.hintergrunda))
        background1 = Color.FromArgb(CInt(My.Settings.hintergrundb))
        background2 = Color.FromArgb(CInt(My.Settings.hintergrundc))
        background3 = Color.FromArgb(CInt(My.Settings.hintergrundd))

        ' A single space marks that no colour is stored, and then the header keeps its default
        ' look. Visual header styles are turned off first, because while they are on the header's
        ' BackColor is not drawn.
        If My.Settings.hintergrunda <> " " Then
            DataGridView1.EnableHeadersVisualStyles = False
            DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = background0
        End If

        If My.Settings.hintergrundb <> " " Then
            DataGridView3.EnableHeadersVisualStyles = False
            DataGridView3.ColumnHeadersDefaultCellStyle.BackColor = background1
        End If
        If My.Settings.hintergrundc <> " " Then
            DataGridView4.EnableHeadersVisualStyles = False
            DataGridView4.ColumnHeadersDefaultCellStyle.BackColor = background2
        End If

        If My.Settings.hintergrundd <> " " Then
            DataGridView5.EnableHeadersVisualStyles = False
            DataGridView5.ColumnHeadersDefaultCellStyle.BackColor = background3
        End If

    End Sub
End Class
