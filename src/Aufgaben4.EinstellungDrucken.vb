' Holds the task form's display settings and printing commands, applied to the four grids
' DataGridView1, 3, 4 and 5. The font, colour and default-reset handlers change the grids' fonts,
' colours, column widths, visibility and header texts. Printing and preview both ask for the
' orientation into the shared format field, set PrintDocument1's landscape flag, then pass the
' document to the printer or the preview dialog. Each PrintPage event goes to alles, which draws
' the grids one after another as ruled tables. alles keeps its place in Static variables, so the
' pages of one job must be requested in order, and a job left unfinished carries its position into
' the next.
Imports System.Drawing.Printing
Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Applies the dialog font to DataGridView1, 3 and 4 only; DataGridView5 keeps its font. The
    ''' font name is also put into RibbonComboBox1, whose selected item text alles reads as the
    ''' print font name.
    ''' </summary>
    Private Sub SchriftartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchriftartToolStripMenuItem.Click
        FontDialog1.ShowDialog()
        ' The combo text is converted to Integer before the On Error statement below, so text that
        ' is not a number ends the handler with an error before any font is set.
        Dim schriftst As Integer = ToolStripComboBox2.Text
        DataGridView1.DefaultCellStyle.Font = FontDialog1.Font
        DataGridView3.DefaultCellStyle.Font = FontDialog1.Font
        DataGridView4.DefaultCellStyle.Font = FontDialog1.Font
        ' From here on a failing combo or ribbon update is skipped, so the remaining updates still
        ' run.
        On Error Resume Next
        ToolStripComboBox1.Text = FontDialog1.Font.Name
        ' Font.Size is a Single, so a size such as 10.5 appears as "10.5", not rounded.
        ToolStripComboBox2.Text = FontDialog1.Font.Size
        Dim Item1 As New RibbonLabel
        Item1.Text = FontDialog1.Font.Name
        RibbonComboBox1.SelectedItem = Item1
        Dim Item2 As New RibbonLabel
        Item2.Text = FontDialog1.Font.Size
        RibbonComboBox2.SelectedItem = Item2
    End Sub

    ''' <summary>
    ''' Restores the default look: all nine columns shown, header and tab texts in the current
    ''' language, fixed widths, Arial 12, black text (dark grey in DataGridView5), and the five
    ''' spalte…aus settings emptied. Because of On Error Resume Next, a step that fails, such as a
    ''' grid with fewer than nine columns, is skipped and later steps still run.
    ''' </summary>
    Private Sub StandardeinstellungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim i As Object
        For i = 0 To 8
            DataGridView1.Columns.Item(i).visible = True
        Next
        For i = 0 To 8
            DataGridView3.Columns.Item(i).visible = True
        Next
        For i = 0 To 8
            DataGridView4.Columns.Item(i).visible = True
        Next
        For i = 0 To 8
            DataGridView5.Columns.Item(i).visible = True
        Next

        On Error Resume Next

        ' For a langu value other than "deutsch" or "englisch", header and tab texts stay as they
        ' are; widths, fonts and colours are still reset.
        If langu = "deutsch" Then
            Column1.HeaderText = "Aufgabe"
            Column2.HeaderText = "Datum"
            Column3.HeaderText = "Uhrzeit"
            Column4.HeaderText = "Status"
            Column5.HeaderText = "Detail"
            ' Each tab is selected in turn so its caption can be set through SelectedTab. The
            ' sequence ends on prioa, so after a reset the Prio A tab is the one in front.
            TabControl1.SelectedTab = Erledigt
            TabControl1.SelectedTab.Text = "Erledigt"
            TabControl1.SelectedTab = prioc
            TabControl1.SelectedTab.Text = "Prio C"
            TabControl1.SelectedTab = priob
            TabControl1.SelectedTab.Text = "Prio B"
            TabControl1.SelectedTab = prioa
            TabControl1.SelectedTab.Text = "Prio A"
            With DataGridView3
                .Columns.Item(0).HeaderCell.Value = "Aufgabe"
                .Columns.Item(1).HeaderCell.Value = "Datum"
                .Columns.Item(2).HeaderCell.Value = "Uhrzeit"
                .Columns.Item(3).HeaderCell.Value = "Status"
                .Columns.Item(4).HeaderCell.Value = "Detail"
            End With
            With DataGridView4
                .Columns.Item(0).HeaderCell.Value = "Aufgabe"
                .Columns.Item(1).HeaderCell.Value = "Datum"
                .Columns.Item(2).HeaderCell.Value = "Uhrzeit"
                .Columns.Item(3).HeaderCell.Value = "Status"
                .Columns.Item(4).HeaderCell.Value = "Detail"
            End With
            With DataGridView5
                .Columns.Item(0).HeaderCell.Value = "Aufgabe"
                .Columns.Item(1).HeaderCell.Value = "Datum"
                .Columns.Item(2).HeaderCell.Value = "Uhrzeit"
                .Columns.Item(3).HeaderCell.Value = "Status"
                .Columns.Item(4).HeaderCell.Value = "Detail"
            End With
        ElseIf langu = "englisch" Then
            Column1.HeaderText = "Task"
            Column2.HeaderText = "Date"
            Column3.HeaderText = "Time"
            Column4.HeaderText = "Status"
            Column5.HeaderText = "Detail"
            TabControl1.SelectedTab = Erledigt
            TabControl1.SelectedTab.Text = "Done"
            TabControl1.SelectedTab = prioc
            TabControl1.SelectedTab.Text = "Prio C"
            TabControl1.SelectedTab = priob
            TabControl1.SelectedTab.Text = "Prio B"
            TabControl1.SelectedTab = prioa
            TabControl1.SelectedTab.Text = "Prio A"
            With DataGridView3
                .Columns.Item(0).HeaderCell.Value = "Task"
                .Columns.Item(1).HeaderCell.Value = "Date"
                .Columns.Item(2).HeaderCell.Value = "Time"
                .Columns.Item(3).HeaderCell.Value = "Status"
                .Columns.Item(4).HeaderCell.Value = "Detail"
            End With
            With DataGridView4
                .Columns.Item(0).HeaderCell.Value = "Task"
                .Columns.Item(1).HeaderCell.Value = "Date"
                .Columns.Item(2).HeaderCell.Value = "Time"
                .Columns.Item(3).HeaderCell.Value = "Status"
                .Columns.Item(4).HeaderCell.Value = "Detail"
            End With
            With DataGridView5
                .Columns.Item(0).HeaderCell.Value = "Task"
                .Columns.Item(1).HeaderCell.Value = "Date"
                .Columns.Item(2).HeaderCell.Value = "Time"
                .Columns.Item(3).HeaderCell.Value = "Status"
                .Columns.Item(4).HeaderCell.Value = "Detail"
            End With

        End If

        ' These widths also become the printed cell widths, because alles reads Columns().Width.
        ' For example, five columns starting at the 25 margin end at 25 + 175 + 170 + 170 + 150 +
        ' 170 = 860.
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

        On Error Resume Next
        Dim fontfamily As String = "Arial"
        Dim groesse As Integer = 12

        ' A new Font is built for each grid rather than shared.
        DataGridView1.DefaultCellStyle.Font = New Font(fontfamily, groesse, System.Drawing.FontStyle.Regular)
        DataGridView3.DefaultCellStyle.Font = New Font(fontfamily, groesse, System.Drawing.FontStyle.Regular)
        DataGridView4.DefaultCellStyle.Font = New Font(fontfamily, groesse, System.Drawing.FontStyle.Regular)
        DataGridView5.DefaultCellStyle.Font = New Font(fontfamily, groesse, System.Drawing.FontStyle.Regular)

        ' Only the toolbar combos are updated here. RibbonComboBox1, which alles uses for the
        ' print font, keeps its previous selection.
        ToolStripComboBox1.Text = "Arial"
        ToolStripComboBox2.Text = "12"

        DataGridView1.DefaultCellStyle.ForeColor = Drawing.Color.Black
        DataGridView3.DefaultCellStyle.ForeColor = Drawing.Color.Black
        DataGridView4.DefaultCellStyle.ForeColor = Drawing.Color.Black
        ' DataGridView5 alone gets dark grey; the font colour handler later sets it to the same
        ' colour as the other grids.
        DataGridView5.DefaultCellStyle.ForeColor = Drawing.Color.DarkGray
        DataGridView1.EnableHeadersVisualStyles = True
        DataGridView3.EnableHeadersVisualStyles = True
        DataGridView4.EnableHeadersVisualStyles = True
        DataGridView5.EnableHeadersVisualStyles = True
        For i = 0 To 8
            DataGridView1.Columns.Item(i).Visible = True
            DataGridView3.Columns.Item(i).Visible = True
            DataGridView4.Columns.Item(i).Visible = True
            DataGridView5.Columns.Item(i).Visible = True
        Next

        ' Only columns 0 to 4 have a spalte…aus setting here. All five are set to empty strings at
        ' the same time as the columns are made visible.
        My.Settings.spalte0aus = ""
        My.Settings.spalte1aus = ""
        My.Settings.spalte2aus = ""
        My.Settings.spalte3aus = ""
        My.Settings.spalte4aus = ""
    End Sub

    Private Sub Ändern_Click(sender As System.Object, e As System.EventArgs) Handles ÄnderncontextMenuItem.Click
        ' Sets the Detail caption first, then runs the edit handler with the same sender and
        ' arguments.
        On Error Resume Next
        Detail.Text = "Aufgabe ändern"
        adresseändern_Click(sender, e)
    End Sub

    Private Sub Löschen_Click(sender As System.Object, e As System.EventArgs) Handles LöschencontextMenuItem.Click
        On Error Resume Next
        ' tapindex is written before adresselöschen_Click runs, so it holds the tab that was in
        ' front when the menu item was chosen.
        tapindex = TabControl1.SelectedIndex
        adresselöschen_Click(sender, e)
    End Sub

    Private Sub HilfeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HilfeToolStripMenuItem.Click
        ' Opens the help file on its index page, with the form as parent.
        Help.ShowHelp(Me, "Aufgaben.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub SchriftfarbeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SchriftfarbeToolStripMenuItem.Click
        On Error Resume Next
        Dim farbDialog As New ColorDialog()
        ' Cancel leaves the font colours as they are. OK sets all four grids to the colour chosen,
        ' including DataGridView5, whose default is dark grey.
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        DataGridView1.DefaultCellStyle.ForeColor = ColorDialog1.Color
        DataGridView3.DefaultCellStyle.ForeColor = ColorDialog1.Color
        DataGridView4.DefaultCellStyle.ForeColor = ColorDialog1.Color
        DataGridView5.DefaultCellStyle.ForeColor = ColorDialog1.Color
    End Sub

    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        On Error Resume Next
        ' The toolbar button goes the same way as the preview menu item, including the orientation
        ' prompt.
        SeitenansichtToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs)
        DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        On Error Resume Next
        ' Cancelling the print dialog leaves everything unchanged. The orientation prompt only
        ' appears after OK, and its default answer is 1 (landscape).
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            With Me.PrintDocument1
                On Error Resume Next
                format = InputBox("Querformat = 1" & vbNewLine & vbNewLine & "Hochformat = 2", "Druckformat", 1)
                ' An answer of 1 selects landscape and 2 selects portrait.
                If format = 1 Then
                    PrintDocument1.DefaultPageSettings.Landscape = True
                End If
                If format = 2 Then
                    PrintDocument1.DefaultPageSettings.Landscape = False
                End If
                ' InputBox returns an empty string on Cancel, which ends the handler without
                ' printing.
                If format = "" Then Exit Sub
                ' The document gets a clone of the dialog's printer settings, not the dialog's own
                ' object.
                .PrinterSettings = DirectCast(PrintDialog1.PrinterSettings.Clone(), Printing.PrinterSettings)
                PrintDocument1_PrintPage(sender, e)
                ' Print raises PrintPage repeatedly, one page per call, for as long as alles
                ' leaves e.HasMorePages True.
                .Print()
            End With
        End If
    End Sub

    Private Sub SeitenansichtToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SeitenansichtToolStripMenuItem.Click
        On Error Resume Next
        ' The prompt language follows langu. For any other value no prompt is shown, and format
        ' keeps whatever the last print or preview stored.
        Select Case langu
            Case "deutsch"
                format = InputBox("Querformat = 1" & vbNewLine & vbNewLine & "Hochformat = 2", "Druckformat", 1)
            Case "englisch"
                format = InputBox("Landscape = 1" & vbNewLine & vbNewLine & "Portrait = 2", "Page orientation", 1)
        End Select
        On Error Resume Next
        If format = 1 Then
            PrintDocument1.DefaultPageSettings.Landscape = True
        End If
        If format = 2 Then
            PrintDocument1.DefaultPageSettings.Landscape = False
        End If
        If format = "" Then Exit Sub
        ' The preview renders through the same PrintPage handler. IsPreview is True there, so the
        ' point scaling in PrintDocument1_PrintPage is not applied.
        PrintPreviewDialog1.Document = Me.PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        On Error Resume Next
        ' On paper Mono places strings in points whatever the page unit, so a printed page is
        ' drawn in points scaled to hundredths of an inch, where lines and strings meet on both
        ' platforms; reset first, as Mono hands every page the same Graphics. alles draws the four
        ' grids and sets e.HasMorePages.
        If Not PrintDocument1.PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.Graphics.ResetTransform()
            ' 0.72 points is one hundredth of an inch. For example, pagebottom 775 becomes 775 ×
            ' 0.72 = 558 points, which is 7.75 inches down the page.
            e.Graphics.ScaleTransform(0.72F, 0.72F)
        End If
        alles(sender, e)
    End Sub
    ''' <summary>
    ''' Draws, from (25, 25), each grid's header row and then its rows. Each visible column gets a
    ''' black rectangle with its text laid out by sf, moving right by that column's width. The page
    ''' ends once the top edge reaches pagebottom. The return value is always Nothing.
    ''' </summary>
    Private Function alles(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) As Object

        On Error Resume Next
        Dim leftmargin As Integer = 25
        Dim topmargin As Integer = 25
        Dim pagebottom As Integer
        Dim schriftname As String
        Dim headerfont, cellFont As Font
        Dim spaltenbreite() As Integer
        Dim MorePages As Boolean
        Dim spalte As Integer
        ' The page is checked only after a row is drawn, so the last row can reach past this
        ' bound. For example, a row starting at 770 with height 22 is still drawn and ends at 792.
        pagebottom = 775
        ' Only the font name comes from the ribbon selection; header and cell text always print at
        ' size 12, whatever size the grids show.
        schriftname = RibbonComboBox1.SelectedItem.Text
        headerfont = New Font(schriftname, 12, System.Drawing.FontStyle.Bold)
        cellFont = New Font(schriftname, 12, System.Drawing.FontStyle.Regular)
        ' RowToPrint is the index of the next row within the current grid. It is Static, so the
        ' next page carries on from the same row.
        Static RowToPrint As Integer = 0
        ' Liste is the grid RowToPrint belongs to, 0 to 3 for DataGridView1, 3, 4 and 5. A page
        ' goes on with that grid and skips the grids before it; when the last grid is done, the
        ' next print starts again with the first.
        Static Liste As Integer = 0
        ' MorePages stays False when the current grid's rows run out on this page.
        MorePages = False

        ' spaltenbreite is sized from DataGridView1's column count and is reused for the other three
        ' grids, so each grid is read only up to that many column widths.
        ReDim spaltenbreite(DataGridView1.Columns.Count - 1)

        For i = 0 To spaltenbreite.Length - 1
            spaltenbreite(i) = DataGridView1.Columns(i).Width()
        Next
        ' The loop stops at Rows.Count - 1, so a grid's last row is never printed. A grid with one
        ' row or none prints nothing, not even its header.
        While Liste = 0 AndAlso RowToPrint < DataGridView1.Rows.Count - 1

            ' The header is drawn only before a grid's first row, so a page that continues a grid
            ' starts directly with rows.
            If RowToPrint = 0 Then
                For spalte = 0 To DataGridView1.Columns.Count - 1
                    If DataGridView1.Columns(spalte).Visible = True Then
                        Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView1.ColumnHeadersHeight)
                        e.Graphics.DrawRectangle(Pens.Black, cr)
                        e.Graphics.DrawString(DataGridView1.Columns(spalte).HeaderText, headerfont, Brushes.Black, cr, sf)
                        leftmargin = leftmargin + spaltenbreite(spalte)
                    End If
                Next
                leftmargin = 25
                topmargin = topmargin + DataGridView1.ColumnHeadersHeight()
            End If

            For spalte = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns(spalte).Visible = True Then
                    Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView1.Rows(RowToPrint).Height)
                    e.Graphics.DrawRectangle(Pens.Black, cr)
                    ' A cell whose Value is Nothing makes ToString fail. On Error Resume Next then
                    ' skips the DrawString, leaving an empty box, and still moves leftmargin on.
                    e.Graphics.DrawString(DataGridView1.Rows(RowToPrint).Cells(spalte).Value.ToString(), cellFont, Brushes.Black, cr, sf)
                    leftmargin = leftmargin + spaltenbreite(spalte)
                End If
            Next
            leftmargin = 25
            topmargin = topmargin + DataGridView1.Rows(RowToPrint).Height()
            RowToPrint = RowToPrint + 1
            ' topmargin accumulates header and row heights. Once it reaches 775, the page is
            ' closed and RowToPrint already points at the next row.
            If topmargin >= pagebottom Then
                MorePages = True
                Exit While

            End If
        End While
        ' A full page only sets HasMorePages, and Liste stays on this grid, so the loops below
        ' don't run. Otherwise the next grid starts at row 0 on the same page, directly below at
        ' the current topmargin.
        If MorePages = True Then
            e.HasMorePages = True
        ElseIf Liste = 0 Then
            RowToPrint = 0
            Liste = 1
        End If

        ' Widths are now read from DataGridView3. If that grid has fewer columns, the failing
        ' reads are skipped and those entries keep DataGridView1's widths.
        For i = 0 To spaltenbreite.Length - 1
            spaltenbreite(i) = DataGridView3.Columns(i).Width()
        Next
        ' Runs in the same call right after DataGridView1 finishes, or at the top of a new page
        ' when Liste is already 1. Headers, rows and page checks work as for the first grid.
        While Liste = 1 AndAlso RowToPrint < DataGridView3.Rows.Count - 1

            If RowToPrint = 0 Then
                For spalte = 0 To DataGridView3.Columns.Count - 1
                    If DataGridView3.Columns(spalte).Visible = True Then
                        Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView3.ColumnHeadersHeight)
                        e.Graphics.DrawRectangle(Pens.Black, cr)
                        e.Graphics.DrawString(DataGridView3.Columns(spalte).HeaderText, headerfont, Brushes.Black, cr, sf)
                        leftmargin = leftmargin + spaltenbreite(spalte)
                    End If
                Next
                leftmargin = 25
                topmargin = topmargin + DataGridView3.ColumnHeadersHeight()
            End If

            For spalte = 0 To DataGridView3.Columns.Count - 1
                If DataGridView3.Columns(spalte).Visible = True Then
                    Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView3.Rows(RowToPrint).Height)
                    e.Graphics.DrawRectangle(Pens.Black, cr)
                    e.Graphics.DrawString(DataGridView3.Rows(RowToPrint).Cells(spalte).Value.ToString(), cellFont, Brushes.Black, cr, sf)
                    leftmargin = leftmargin + spaltenbreite(spalte)
                End If
            Next
            leftmargin = 25
            topmargin = topmargin + DataGridView3.Rows(RowToPrint).Height()
            RowToPrint = RowToPrint + 1
            If topmargin >= pagebottom Then
                MorePages = True
                Exit While
            End If
        End While
        If MorePages = True Then
            e.HasMorePages = True
        ElseIf Liste = 1 Then
            RowToPrint = 0
            Liste = 2
        End If

        For i = 0 To spaltenbreite.Length - 1
            spaltenbreite(i) = DataGridView4.Columns(i).Width()
        Next
        ' DataGridView4 follows DataGridView3 the same way, using the same margins and the same
        ' 775 bound.
        While Liste = 2 AndAlso RowToPrint < DataGridView4.Rows.Count - 1

            If RowToPrint = 0 Then
                For spalte = 0 To DataGridView4.Columns.Count - 1
                    If DataGridView4.Columns(spalte).Visible = True Then
                        Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView4.ColumnHeadersHeight)
                        e.Graphics.DrawRectangle(Pens.Black, cr)
                        e.Graphics.DrawString(DataGridView4.Columns(spalte).HeaderText, headerfont, Brushes.Black, cr, sf)
                        leftmargin = leftmargin + spaltenbreite(spalte)
                    End If
                Next
                leftmargin = 25
                topmargin = topmargin + DataGridView4.ColumnHeadersHeight()
            End If

            For spalte = 0 To DataGridView4.Columns.Count - 1
                If DataGridView4.Columns(spalte).Visible = True Then
                    Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView4.Rows(RowToPrint).Height)
                    e.Graphics.DrawRectangle(Pens.Black, cr)
                    e.Graphics.DrawString(DataGridView4.Rows(RowToPrint).Cells(spalte).Value.ToString(), cellFont, Brushes.Black, cr, sf)
                    leftmargin = leftmargin + spaltenbreite(spalte)
                End If
            Next
            leftmargin = 25
            topmargin = topmargin + DataGridView4.Rows(RowToPrint).Height()
            RowToPrint = RowToPrint + 1
            If topmargin >= pagebottom Then
                MorePages = True
                Exit While

            End If

        End While
        If MorePages = True Then
            e.HasMorePages = True
        ElseIf Liste = 2 Then
            RowToPrint = 0
            Liste = 3
        End If

        For i = 0 To spaltenbreite.Length - 1
            spaltenbreite(i) = DataGridView5.Columns(i).Width()
        Next
        ' DataGridView5 is the last grid printed. Its header also appears only before its first
        ' row.
        While Liste = 3 AndAlso RowToPrint < DataGridView5.Rows.Count - 1

            If RowToPrint = 0 Then
                For spalte = 0 To DataGridView5.Columns.Count - 1
                    If DataGridView5.Columns(spalte).Visible = True Then
                        Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView5.ColumnHeadersHeight)
                        e.Graphics.DrawRectangle(Pens.Black, cr)
                        e.Graphics.DrawString(DataGridView5.Columns(spalte).HeaderText, headerfont, Brushes.Black, cr, sf)
                        leftmargin = leftmargin + spaltenbreite(spalte)
                    End If
                Next
                leftmargin = 25
                topmargin = topmargin + DataGridView5.ColumnHeadersHeight()
            End If

            For spalte = 0 To DataGridView5.Columns.Count - 1
                If DataGridView5.Columns(spalte).Visible = True Then
                    Dim cr As New Rectangle(leftmargin, topmargin, spaltenbreite(spalte), DataGridView5.Rows(RowToPrint).Height)
                    e.Graphics.DrawRectangle(Pens.Black, cr)
                    e.Graphics.DrawString(DataGridView5.Rows(RowToPrint).Cells(spalte).Value.ToString(), cellFont, Brushes.Black, cr, sf)
                    leftmargin = leftmargin + spaltenbreite(spalte)
                End If
            Next
            leftmargin = 25
            topmargin = topmargin + DataGridView5.Rows(RowToPrint).Height()
            RowToPrint = RowToPrint + 1
            If topmargin >= pagebottom Then
                MorePages = True
                Exit While

            End If
        End While
        If MorePages = True Then
            e.HasMorePages = True
        ElseIf Liste = 3 Then
            RowToPrint = 0
            Liste = 0
        End If

        ' PrintDocument1_PrintPage ignores this result; alles works only through e.Graphics and
        ' e.HasMorePages.
        Return Nothing
    End Function

End Class
