' Keeps a status-bar count of tasks in step with whichever tab of TabControl1 is selected, and
' passes ribbon and menu clicks of the Aufgaben4 form on to other handlers. The RowEnter handlers
' of DataGridView3, 4 and 5 and the tab control's Click handler repeat one routine four times.
' Each stores the tab index in the shared field tapindex, picks the grid that belongs to that tab,
' and writes that grid's count into ToolStripStatusLabel5 in English or German, chosen by the
' shared field langu. Most other handlers pass their sender and event arguments unchanged to
' another Click handler.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Data.SqlClient

Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Tab index maps to grids as 0 to DataGridView1, 1 to DataGridView3, 2 to DataGridView4 and 3
    ''' to DataGridView5. If another tab is selected, entering a row here reports that tab's grid
    ''' instead. An index outside 0 to 3, such as -1 when no tab is selected, matches no Case and
    ''' leaves the label as it was.
    ''' </summary>
    Private Sub DataGridView3_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.RowEnter
        tapindex = TabControl1.SelectedIndex

        ' Only the exact string "englisch" chooses the English text; any other value of langu,
        ' including an unset one, takes the German branch.
        Select Case langu
            Case "englisch"
                Select Case tapindex
                    Case 0
                        ' Because - binds tighter than &, RowCount - 1 is computed before
                        ' concatenation, so a grid reporting 6 rows gives "Number of tasks: 5".
                        ' Every branch shows one less than RowCount.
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
                        ' The German text embeds the selected tab's caption. SelectedTab is read
                        ' only when the index is 0 to 3, so a tab is selected here.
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
    ''' This is the same tab-to-grid mapping and wording as the DataGridView3 handler. A change to
    ''' either must be repeated in all four copies, including TabControl1_Click.
    ''' </summary>
    Private Sub DataGridView4_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.RowEnter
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
    ''' This is the third copy of the count routine; only the grid whose RowEnter triggers it
    ''' differs, not the grid it reports.
    ''' </summary>
    Private Sub DataGridView5_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.RowEnter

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
    ''' Shows the first cell of this grid's current row in ToolStripStatusLabel2.
    ''' </summary>
    Private Sub DataGridView5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView5.Click
        ' With Resume Next, a failing line is skipped. For example, when CurrentRow is Nothing,
        ' the label keeps its old text and no error reaches the user.
        On Error Resume Next

        ToolStripStatusLabel2.Text = DataGridView5.CurrentRow.Cells(0).Value
        ' Column 3 is compared with German status strings when langu is exactly "deutsch", and
        ' with English strings for any other value.
        Select Case langu
            Case "deutsch"
                Select Case DataGridView5.CurrentRow.Cells(3).Value
                    Case "Erstellt"
                    Case "In Arbeit"
                    Case "Fertig"
                End Select
            Case Else
                Select Case DataGridView5.CurrentRow.Cells(3).Value
                    Case "New"
                    Case "In progress"
                    Case "Finished"
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Recomputes the same count when the tab control is clicked, so the label follows the newly
    ''' selected tab through the same index mapping.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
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
    ''' The menu item hands its own sender and arguments to the ribbon handler, so the target sees
    ''' the menu item, not a ribbon button, as sender.
    ''' </summary>
    Private Sub NachRechtsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachRechtsToolStripMenuItem.Click
        RibbonButton52_Click(sender, e)
    End Sub

    Private Sub NachLinksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachLinksToolStripMenuItem.Click
        RibbonButton53_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. It and the other handlers below without one run only if
    ''' attached with AddHandler or called directly.
    ''' </summary>
    Private Sub RibbonOrbMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub RibbonButton44_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub RibbonButton56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("aa")

    End Sub

    Private Sub RibbonButton57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RibbonButton17_Click(sender, e)

    End Sub

    Private Sub RibbonButton58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RibbonButton36_Click(sender, e)
    End Sub

    Private Sub RibbonButton59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("erstellt")
    End Sub

    Private Sub RibbonButton29_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This handler is wired to RibbonButton48 and calls RibbonButton27_Click. That is a different
    ''' method from RibbonButton27_Click_1 below, whose name differs only by the suffix.
    ''' </summary>
    Private Sub RibbonButton48_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton48.Click
        RibbonButton27_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This handler is wired to RibbonButton54 and calls RibbonButton28_Click, not the suffixed
    ''' RibbonButton28_Click_1 declared further down.
    ''' </summary>
    Private Sub RibbonButton54_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton54.Click
        RibbonButton28_Click(sender, e)
    End Sub

    Private Sub RibbonButton40_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton40.Click
        RibbonButton51_Click(sender, e)
    End Sub

    Private Sub RibbonButton41_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton41.Click
        RibbonButton37_Click(sender, e)
    End Sub

    ''' <summary>
    ''' With no Handles clause, this runs only if called or attached. It passes the event on to
    ''' RibbonButton17_Click, the same target as RibbonButton42's handler.
    ''' </summary>
    Private Sub RibbonButton27_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RibbonButton17_Click(sender, e)
    End Sub

    Private Sub RibbonButton28_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RibbonButton36_Click(sender, e)
    End Sub


    ''' <summary>
    ''' RibbonButton40's wired handler forwards to RibbonButton51_Click. That is a different method
    ''' from this one, which is the handler wired to RibbonButton51 itself.
    ''' </summary>
    Private Sub RibbonButton51_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton51.Click
        MsgBox("hallo")
    End Sub

    ''' <summary>
    ''' This is the handler wired to RibbonButton44. RibbonButton44_Click_1 above, which closes the
    ''' form, has no Handles clause.
    ''' </summary>
    Private Sub RibbonButton44_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton44.Click
        RibbonButton36_Click(sender, e)
    End Sub

    Private Sub RibbonButton42_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton42.Click
        RibbonButton17_Click(sender, e)
    End Sub

    Private Sub RibbonButton37_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton37.Click
        ' Any error raised while the form closes, including one from a closing event handler, is
        ' skipped, so this click never surfaces an exception.
        On Error Resume Next
        Me.Close()

    End Sub

    ''' <summary>
    ''' This is the wired handler for RibbonButton29. The empty RibbonButton29_Click_1 above has no
    ''' Handles clause.
    ''' </summary>
    Private Sub RibbonButton29_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton29.Click
        RibbonButton30_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A click on RibbonButton36 runs RibbonButton31_Click. The handlers of RibbonButton44,
    ''' RibbonButton58 and RibbonButton28_Click_1 call RibbonButton36_Click, a separate method from
    ''' this one.
    ''' </summary>
    Private Sub RibbonButton36_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton36.Click
        RibbonButton31_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A click on RibbonButton17 runs RibbonButton26_Click. Other handlers here call
    ''' RibbonButton17_Click, a separate method from this one.
    ''' </summary>
    Private Sub RibbonButton17_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton17.Click
        RibbonButton26_Click(sender, e)
    End Sub

    Private Sub RibbonButton18_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton18.Click
        ' This calls RibbonButton18_Click, a different method from this one even though both carry
        ' the button's name.
        RibbonButton18_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This is the handler wired to RibbonButton56; it passes the event to
    ''' SpeichernToolStripMenuItem_Click. RibbonButton56_Click, with its message box, has no Handles
    ''' clause.
    ''' </summary>
    Private Sub RibbonButton56_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton56.Click
        SpeichernToolStripMenuItem_Click(sender, e)
    End Sub
End Class
