' Handles the task tabs of the Aufgaben4 form, where each tab page has a grid of task rows: tab 0
' shows DataGridView1, tab 1 shows DataGridView3, tab 2 shows DataGridView4 and tab 3 shows
' DataGridView5. Cell 3 of a row holds the task status, written in German or English depending on
' the shared field langu, and cell 0 is what gets shown in the status bar. The shared field
' tapindex records the selected tab, so the status button and the drop handler know which grid is
' the source. Dragging a task onto another tab header copies its first five cells into that tab's
' grid and then removes the row from the source grid. Double-clicking a tab header, or using its
' menu item, renames that tab, and double-clicking grids 3, 4 or 5 hands off to
' adresseändern_Click.
Option Explicit On
Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm
    ''' <summary>
    ''' Status bar label that the click handlers of DataGridView3 and DataGridView4 fill with cell 0
    ''' of the clicked row.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel

#Region "Aufgabe Fertig"

    ''' <summary>
    ''' Marks the current row of the grid on the selected tab as finished by writing the status
    ''' label into cell 3. With tab 3 selected, or with a tab index outside 0 to 2, no grid matches
    ''' and nothing changes.
    ''' </summary>
    Private Sub RibbonButton51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' On Error Resume Next above means a grid with no current row makes the assignment fail
        ' silently, so no status is written.
        tapindex = TabControl1.SelectedIndex
        'Fertig
        Select Case langu
            Case "deutsch"

                Select Case tapindex
                    Case 0
                        DataGridView1.CurrentRow.Cells(3).Value = "Fertig"
                    Case 1
                        DataGridView3.CurrentRow.Cells(3).Value = "Fertig"

                    Case 2
                        DataGridView4.CurrentRow.Cells(3).Value = "Fertig"

                End Select

            ' Same tab-to-grid mapping as the German branch, but with the English status label.
            Case Else

                Select Case tapindex
                    Case 0
                        DataGridView1.CurrentRow.Cells(3).Value = "Finished"
                    Case 1
                        DataGridView3.CurrentRow.Cells(3).Value = "Finished"
                    Case 2
                        DataGridView4.CurrentRow.Cells(3).Value = "Finished"

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Double-clicking a task row in grids 3, 4 or 5 reuses the address-editing handler and passes
    ''' on the grid as sender.
    ''' </summary>
    Private Sub DataGridView3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView3.DoubleClick
        On Error Resume Next
        adresseändern_Click(sender, e)
    End Sub
    Private Sub DataGridView4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView4.DoubleClick
        On Error Resume Next
        adresseändern_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Shows cell 0 of the clicked row in ToolStripStatusLabel2, then reads cell 3 and compares it
    ''' against the status labels for the current language: "Erstellt", "In Arbeit" and "Fertig" in
    ''' German, or "New", "In progress" and "Finished" otherwise.
    ''' </summary>
    Private Sub DataGridView3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView3.Click
        On Error Resume Next


        ' Assigning an Object to Text depends on late binding. With no current row, the error is
        ' skipped by On Error Resume Next and the label keeps its old text.
        ToolStripStatusLabel2.Text = DataGridView3.CurrentRow.Cells(0).Value

        Dim cv As Object = DataGridView3.CurrentRow.Cells(3).Value
        If langu = "deutsch" Then
            Select Case cv
                Case "Erstellt"

                Case "In Arbeit"

                Case "Fertig"

            End Select
        Else
            Select Case cv
                Case "New"

                Case "In progress"

                Case "Finished"

            End Select

        End If


    End Sub
    ''' <summary>
    ''' Same handling as DataGridView3_Click, applied to the grid on tab 2.
    ''' </summary>
    Private Sub DataGridView4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView4.Click
        On Error Resume Next


        ToolStripStatusLabel2.Text = DataGridView4.CurrentRow.Cells(0).Value

        Dim cv As Object = DataGridView4.CurrentRow.Cells(3).Value
        If langu = "deutsch" Then
            Select Case cv
                Case "Erstellt"

                Case "In Arbeit"

                Case "Fertig"

            End Select
        Else
            Select Case cv
                Case "New"

                Case "In progress"

                Case "Finished"

            End Select

        End If


    End Sub

#End Region

#Region "Tab Rename"
    ''' <summary>
    ''' Asks for a new name for the selected tab through an InputBox that is pre-filled with the
    ''' current name. It only reacts when langu is exactly "englisch" or "deutsch"; any other value
    ''' leaves the tab as it is.
    ''' </summary>
    Private Sub TabControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.DoubleClick

        ' old is an Object, so the string concatenation in the prompt is done with late binding.
        Dim old As Object = TabControl1.SelectedTab.Text
        Dim input As Object


        Select Case langu
            Case "englisch"
                input = InputBox("Rename " & old & " Tab Header: ", "Rename", old)
                ' InputBox returns an empty string both on Cancel and on an emptied field, so
                ' either way the tab keeps its old name. A blank but non-empty name such as " " is
                ' still applied.
                If input = "" Then
                Else
                    TabControl1.SelectedTab.Text = input
                End If
            Case "deutsch"
                Dim input2 As Object = InputBox("Tab " & old & " umbenennen: ", "Umbenennen", old)
                If input2 = "" Then
                Else
                    TabControl1.SelectedTab.Text = input2
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The context-menu entry runs exactly the same rename path as a double-click on the tab
    ''' header.
    ''' </summary>
    Private Sub TabulatorUmbenennenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabulatorUmbenennenToolStripMenuItem.Click
        TabControl1_DoubleClick(sender, e)
    End Sub
#End Region

#Region "Drag&Drop A"

    ''' <summary>
    ''' Moves the current task row from the grid of the selected tab to the grid of the tab header
    ''' under the mouse. The order matters: tapindex is captured first, then the header is found,
    ''' then the target tab is selected, then the row is copied and finally removed from its source.
    ''' </summary>
    Private Sub TabControl1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabControl1.DragDrop
        ' The source tab must be recorded here, before the loop below sets SelectedIndex to the
        ' drop target. Otherwise the source and target would look like the same tab and nothing
        ' would move.
        tapindex = TabControl1.SelectedIndex
        Dim point As Point
        Dim str As String = e.Data.GetData(DataFormats.Text)
        On Error Resume Next
        ' GetTabRect returns rectangles in the tab control's client coordinates, so the screen
        ' mouse position is converted before the hit test. With On Error Resume Next active, a
        ' failure from here on skips only the failing statement.
        point = TabControl1.PointToClient(Control.MousePosition)

        Dim i As Integer
        ' Scans each tab header. Only the header that contains the drop point does anything, so a
        ' drop outside every header leaves both the rows and the selection untouched.
        For i = 0 To TabControl1.TabCount - 1

            Dim tabRec As Rectangle = TabControl1.GetTabRect(i)
            If tabRec.Contains(point) Then
                TabControl1.SelectedIndex = i
                ' Only a task moves: with no current row or the new-row line current in the source
                ' grid, nothing is added to the target or removed from the source.
                Dim quelle As DataGridView = Choose(tapindex + 1, DataGridView1, DataGridView3, DataGridView4, DataGridView5)
                If quelle.CurrentRow Is Nothing OrElse quelle.CurrentRow.IsNewRow Then Exit Sub

                ' Each target block below switches on the source tab, and only source tabs
                ' different from the target have a Case. Dropping a row onto its own tab, or onto
                ' a tab index above 3, selects that tab but moves nothing.
                If i = 1 Then

                    Select Case tapindex

                        Case 0

                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            ' The source index is taken while the row is still current. Adding to
                            ' a different grid does not shift it, so RemoveAt later deletes the
                            ' same row whose values were copied.
                            index = DataGridView1.CurrentRow.Index

                            RowData1 = Me.DataGridView1.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView1.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView1.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView1.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView1.CurrentRow.Cells(4).Value

                            ' Only cells 0 to 4 are carried over, in order. Any further columns of
                            ' the source row are lost when the row is removed.
                            DataGridView3.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView1.Rows.RemoveAt(index)
                            ' Makes the moved row current in the target grid. When the grid shows
                            ' the new-row line at the end, added rows go in before it: with 2
                            ' tasks plus that line, RowCount becomes 4 after the add, and RowCount
                            ' - 2 = 2 is the new task.
                            DataGridView3.CurrentCell = DataGridView3(0, DataGridView3.RowCount - 2)

                        Case 2

                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView4.CurrentRow.Index

                            RowData1 = Me.DataGridView4.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView4.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView4.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView4.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView4.CurrentRow.Cells(4).Value

                            DataGridView3.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView4.Rows.RemoveAt(index)
                            DataGridView3.CurrentCell = DataGridView3(0, DataGridView3.RowCount - 2)
                        Case 3


                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView5.CurrentRow.Index

                            RowData1 = Me.DataGridView5.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView5.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView5.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView5.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView5.CurrentRow.Cells(4).Value

                            DataGridView3.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView5.Rows.RemoveAt(index)
                            DataGridView3.CurrentCell = DataGridView3(0, DataGridView3.RowCount - 2)
                    End Select

                End If

                ' Target is tab 2 (DataGridView4), with sources tab 0, 1 or 3. The copy, remove
                ' and select steps match the block above.
                If i = 2 Then

                    Select Case tapindex

                        Case 0

                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView1.CurrentRow.Index

                            RowData1 = Me.DataGridView1.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView1.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView1.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView1.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView1.CurrentRow.Cells(4).Value

                            DataGridView4.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView1.Rows.RemoveAt(index)
                            DataGridView4.CurrentCell = DataGridView4(0, DataGridView4.RowCount - 2)

                        Case 1

                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView3.CurrentRow.Index

                            RowData1 = Me.DataGridView3.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView3.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView3.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView3.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView3.CurrentRow.Cells(4).Value

                            DataGridView4.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView3.Rows.RemoveAt(index)
                            DataGridView4.CurrentCell = DataGridView4(0, DataGridView4.RowCount - 2)
                        Case 3


                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView5.CurrentRow.Index

                            RowData1 = Me.DataGridView5.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView5.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView5.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView5.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView5.CurrentRow.Cells(4).Value

                            DataGridView4.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView5.Rows.RemoveAt(index)
                            DataGridView4.CurrentCell = DataGridView4(0, DataGridView4.RowCount - 2)
                    End Select
                End If

                ' Target is tab 0 (DataGridView1), with sources tab 1, 2 or 3.
                If i = 0 Then

                    Select Case tapindex

                        Case 1

                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView3.CurrentRow.Index

                            RowData1 = Me.DataGridView3.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView3.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView3.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView3.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView3.CurrentRow.Cells(4).Value

                            DataGridView1.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView3.Rows.RemoveAt(index)
                            DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.RowCount - 2)

                        Case 2

                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView4.CurrentRow.Index

                            RowData1 = Me.DataGridView4.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView4.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView4.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView4.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView4.CurrentRow.Cells(4).Value

                            DataGridView1.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView4.Rows.RemoveAt(index)
                            DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.RowCount - 2)

                        Case 3


                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView5.CurrentRow.Index

                            RowData1 = Me.DataGridView5.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView5.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView5.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView5.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView5.CurrentRow.Cells(4).Value

                            DataGridView1.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView5.Rows.RemoveAt(index)
                            DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.RowCount - 2)
                    End Select
                End If

                ' Target is tab 3 (DataGridView5), with sources tab 0, 1 or 2.
                If i = 3 Then
                    Select Case tapindex
                        Case 0

                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView1.CurrentRow.Index

                            RowData1 = Me.DataGridView1.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView1.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView1.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView1.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView1.CurrentRow.Cells(4).Value

                            DataGridView5.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView1.Rows.RemoveAt(index)
                            DataGridView5.CurrentCell = DataGridView5(0, DataGridView5.RowCount - 2)

                        ' Source DataGridView3 on tab 1. A message box is shown before the move,
                        ' and the move goes ahead once it is closed.
                        Case 1
                            MsgBox("von zwei")
                            Dim index As Integer
                            Dim RowData1 As Object = Nothing
                            Dim RowData2 As Object = Nothing
                            Dim RowData3 As Object = Nothing
                            Dim RowData4 As Object = Nothing
                            Dim RowData5 As Object = Nothing

                            index = DataGridView3.CurrentRow.Index

                            RowData1 = Me.DataGridView3.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView3.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView3.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView3.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView3.CurrentRow.Cells(4).Value

                            DataGridView5.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView3.Rows.RemoveAt(index)
                            DataGridView5.CurrentCell = DataGridView5(0, DataGridView5.RowCount - 2)

                        Case 2
                            Dim index As Integer
                            Dim RowData1 As Object
                            Dim RowData2 As Object
                            Dim RowData3 As Object
                            Dim RowData4 As Object
                            Dim RowData5 As Object

                            index = DataGridView4.CurrentRow.Index

                            RowData1 = Me.DataGridView4.CurrentRow.Cells(0).Value
                            RowData2 = Me.DataGridView4.CurrentRow.Cells(1).Value
                            RowData3 = Me.DataGridView4.CurrentRow.Cells(2).Value
                            RowData4 = Me.DataGridView4.CurrentRow.Cells(3).Value
                            RowData5 = Me.DataGridView4.CurrentRow.Cells(4).Value

                            DataGridView5.Rows.Add(RowData1, RowData2, RowData3, RowData4, RowData5)

                            'After that delete it from previous table
                            DataGridView4.Rows.RemoveAt(index)
                            DataGridView5.CurrentCell = DataGridView5(0, DataGridView5.RowCount - 2)
                    End Select
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns the tab page whose header rectangle contains point, or Nothing if no header does.
    ''' The point must already be in TabControl1 client coordinates, as in the drop handler. When
    ''' headers overlap, the lowest index wins.
    ''' </summary>
    Private Function GetTabPageByTab(ByVal point As Point) As TabPage
        Dim i As Integer
        For i = 0 To TabControl1.TabPages.Count - 1

            Dim rect As Rectangle = TabControl1.GetTabRect(i)
            If rect.Contains(point) Then
                Return TabControl1.TabPages(i)
            End If
        Next
        Return Nothing
    End Function

    Private Sub TabControl1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabControl1.DragEnter
        ' Setting Effect is what lets the drop happen. With the default None, DragDrop would never
        ' be raised on the tab control. Only a dragged task row is accepted.
        e.Effect = If(e.Data.GetDataPresent(GetType(DataGridViewRow)), DragDropEffects.All, DragDropEffects.None)
    End Sub

#End Region

    ''' <summary>
    ''' Same double-click hand-off as grids 3 and 4, for the grid on tab 3.
    ''' </summary>
    Private Sub DataGridView5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView5.DoubleClick
        On Error Resume Next
        adresseändern_Click(sender, e)
    End Sub

End Class
