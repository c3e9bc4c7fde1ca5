' Reminders scan three task grids (DataGridView1, DataGridView3, DataGridView4) for entries due
' today and show message boxes in English or German, based on langu and the lead time picked in
' RibbonComboBox5. Two callers start the scan: the Timer2 tick and a menu item. Both run it only
' while RibbonButton15 is checked. All three grids share one layout: column 0 is the task text,
' column 1 the due date and column 2 the due time. Separately, header_Click promotes the first row
' of four grids into their column headers, and ChangeLanguage switches the UI culture and relabels
' buttons, toolbar buttons and menu items from the form's resources.
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources
Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' These toolbar fields are declared here so ChangeLanguage can walk their items; WithEvents
    ''' lets other members attach handlers with Handles clauses.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton5 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SortierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpracheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The method reads every row of the three grids and shows a message only for rows whose date
    ''' is today and whose time fits the chosen lead time. Under On Error Resume Next, a cell that
    ''' cannot be converted does not stop the scan: the failing statement is skipped and execution
    ''' goes on.
    ''' </summary>
    Private Sub erinnerung(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next



        ' TimeValue keeps only the time of day, on the base date. Comparing it with a time-only
        ' cell therefore counts just the minutes within the day.
        Dim jetzt As Object = TimeValue(Now)
        ' The current date is turned into text, cut to its first ten characters and converted back
        ' to a Date at midnight, so the day count below ignores the time of day.
        Dim heute As Date = Strings.Left(DateValue(Now), 10)
        Dim delta As Object
        Dim zeit As Object
        Dim aufgabe As Object
        Dim i As Object
        Dim datum As Object
        Dim uhrzeit As Object
        For i = 0 To DataGridView1.RowCount - 1
            datum = DataGridView1.Item(1, i).Value
            uhrzeit = DataGridView1.Item(2, i).Value
            aufgabe = DataGridView1.Item(0, i).Value

            ' DateDiff by day counts calendar-day boundaries from today to the row's date: 0 means
            ' today, 1 tomorrow and -1 yesterday.
            delta = DateDiff(DateInterval.Day, heute, datum)
            ' The result is the current time minus the due time, in whole minutes. For example, if
            ' the entry is due at 10:15 and it is now 10:01, the result is -14, which triggers the
            ' 15-minute reminder. A result of -29 triggers the 30-minute one. A cell that holds no
            ' time leaves zeit empty instead of at the value of the row before.
            zeit = Nothing
            zeit = DateDiff(DateInterval.Minute, uhrzeit, jetzt)
            ' Rows whose column 1 is empty or not a date, such as a blank row, are skipped here
            ' whatever delta holds.
            If IsDate(datum) = True Then
                ' Only Case 0 exists, so rows due on any other day fall through without a message.
                Select Case delta
                    Case 0
                        If (delta = "") = False Then
                            ' A langu value of "englisch" selects the English texts; any other
                            ' value, including an empty one, selects the German texts.
                            Select Case langu
                                Case "englisch"
                                    ' RibbonComboBox5 holds a single SelectedValue: 1 means a
                                    ' 15-minute warning, 2 a 30-minute warning and 3 a plain
                                    ' due-today notice. At most one of the three checks can match
                                    ' per row.
                                    If (zeit = -14) And (RibbonComboBox5.SelectedValue = 1) Then
                                        ' MsgBox is modal, so the scan waits until the user closes
                                        ' each box before moving to the next row.
                                        MsgBox(aufgabe & " is in 15 Min. due", MsgBoxStyle.Information, "Reminder")
                                    End If
                                    If (zeit = -29) And (RibbonComboBox5.SelectedValue = 2) Then
                                        MsgBox(aufgabe & " is in 30 Min. due", MsgBoxStyle.Information, "Reminder")
                                    End If
                                    ' Value 3 ignores zeit, so every scan shows this notice again
                                    ' for each row due today.
                                    If (RibbonComboBox5.SelectedValue = 3) Then
                                        MsgBox(aufgabe & " is due today", MsgBoxStyle.Information, "Reminder")
                                    End If
                                Case Else
                                    If (zeit = -14) And (RibbonComboBox5.SelectedValue = 1) Then
                                        MsgBox(aufgabe & " ist in 15 Min. fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                                    If (zeit = -29) And (RibbonComboBox5.SelectedValue = 2) Then
                                        MsgBox(aufgabe & " ist in 30 Min. fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                                    If (RibbonComboBox5.SelectedValue = 3) Then
                                        MsgBox(aufgabe & " ist heute fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                            End Select
                        End If
                End Select
            End If
        Next
        ' DataGridView3 goes through the same checks as the first grid, including the reset of
        ' zeit before each row.
        For i = 0 To DataGridView3.RowCount - 1
            datum = DataGridView3.Item(1, i).Value
            uhrzeit = DataGridView3.Item(2, i).Value
            aufgabe = DataGridView3.Item(0, i).Value

            delta = DateDiff(DateInterval.Day, heute, datum)
            zeit = Nothing
            zeit = DateDiff(DateInterval.Minute, uhrzeit, jetzt)
            If IsDate(datum) = True Then
                Select Case delta
                    Case 0
                        If (delta = "") = False Then
                            Select Case langu
                                Case "englisch"
                                    If (zeit = -14) And (RibbonComboBox5.SelectedValue = 1) Then
                                        MsgBox(aufgabe & " is in 15 Min. due", MsgBoxStyle.Information, "Reminder")
                                    End If
                                    If (zeit = -29) And (RibbonComboBox5.SelectedValue = 2) Then
                                        MsgBox(aufgabe & " is in 30 Min. due", MsgBoxStyle.Information, "Reminder")
                                    End If
                                    If (RibbonComboBox5.SelectedValue = 3) Then
                                        MsgBox(aufgabe & " is due today", MsgBoxStyle.Information, "Reminder")
                                    End If
                                Case Else
                                    If (zeit = -14) And (RibbonComboBox5.SelectedValue = 1) Then
                                        MsgBox(aufgabe & " ist in 15 Min. fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                                    If (zeit = -29) And (RibbonComboBox5.SelectedValue = 2) Then
                                        MsgBox(aufgabe & " ist in 30 Min. fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                                    If (RibbonComboBox5.SelectedValue = 3) Then
                                        MsgBox(aufgabe & " ist heute fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                            End Select
                        End If
                End Select
            End If
        Next
        ' DataGridView4 is checked in the same way, so a task due today in all three grids
        ' produces three messages.
        For i = 0 To DataGridView4.RowCount - 1
            datum = DataGridView4.Item(1, i).Value
            uhrzeit = DataGridView4.Item(2, i).Value
            aufgabe = DataGridView4.Item(0, i).Value

            delta = DateDiff(DateInterval.Day, heute, datum)
            zeit = Nothing
            zeit = DateDiff(DateInterval.Minute, uhrzeit, jetzt)
            If IsDate(datum) = True Then
                Select Case delta
                    Case 0
                        If (delta = "") = False Then
                            Select Case langu
                                Case "englisch"
                                    If (zeit = -14) And (RibbonComboBox5.SelectedValue = 1) Then
                                        MsgBox(aufgabe & " is in 15 Min. due", MsgBoxStyle.Information, "Reminder")
                                    End If
                                    If (zeit = -29) And (RibbonComboBox5.SelectedValue = 2) Then
                                        MsgBox(aufgabe & " is in 30 Min. due", MsgBoxStyle.Information, "Reminder")
                                    End If
                                    If (RibbonComboBox5.SelectedValue = 3) Then
                                        MsgBox(aufgabe & " is due today", MsgBoxStyle.Information, "Reminder")
                                    End If
                                Case Else
                                    If (zeit = -14) And (RibbonComboBox5.SelectedValue = 1) Then
                                        MsgBox(aufgabe & " ist in 15 Min. fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                                    If (zeit = -29) And (RibbonComboBox5.SelectedValue = 2) Then
                                        MsgBox(aufgabe & " ist in 30 Min. fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                                    If (RibbonComboBox5.SelectedValue = 3) Then
                                        MsgBox(aufgabe & " ist heute fällig", MsgBoxStyle.Information, "Erinnerung")
                                    End If
                            End Select
                        End If
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' While the bell is on, every tick runs the full check, so a reminder shows again on any later
    ''' tick where the same condition still holds.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If RibbonButton15.Checked = True Then
            erinnerung(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' The menu item runs the same scan on demand, but with RibbonButton15 unchecked it does
    ''' nothing.
    ''' </summary>
    Private Sub ErinnerungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErinnerungToolStripMenuItem.Click
        On Error Resume Next
        If RibbonButton15.Checked = True Then
            erinnerung(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The cell values of row 0 in each grid become that grid's column headers, and then row 0 is
    ''' deleted. Each call uses up one row per grid, so a second call would turn the next data row
    ''' into headers. If a grid has no rows or fewer than five columns, On Error Resume Next skips
    ''' the failing statements and the remaining grids are still handled.
    ''' </summary>
    Private Sub header_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' For DataGridView1, only visible columns get a new header, through the Column1 to Column5
        ' fields. A hidden column keeps its header, although its row-0 value is still lost when
        ' the row is removed.
        If DataGridView1.Columns(0).Visible = True Then Column1.HeaderText = DataGridView1.Rows(0).Cells(0).Value
        If DataGridView1.Columns(1).Visible = True Then Column2.HeaderText = DataGridView1.Rows(0).Cells(1).Value
        If DataGridView1.Columns(2).Visible = True Then Column3.HeaderText = DataGridView1.Rows(0).Cells(2).Value
        If DataGridView1.Columns(3).Visible = True Then Column4.HeaderText = DataGridView1.Rows(0).Cells(3).Value
        If DataGridView1.Columns(4).Visible = True Then Column5.HeaderText = DataGridView1.Rows(0).Cells(4).Value

        ' DataGridView3, DataGridView4 and DataGridView5 get all five headers through their
        ' Columns collections, whether or not the columns are visible.
        DataGridView3.Columns(0).HeaderText = DataGridView3.Rows(0).Cells(0).Value
        DataGridView3.Columns(1).HeaderText = DataGridView3.Rows(0).Cells(1).Value
        DataGridView3.Columns(2).HeaderText = DataGridView3.Rows(0).Cells(2).Value
        DataGridView3.Columns(3).HeaderText = DataGridView3.Rows(0).Cells(3).Value
        DataGridView3.Columns(4).HeaderText = DataGridView3.Rows(0).Cells(4).Value

        DataGridView4.Columns(0).HeaderText = DataGridView4.Rows(0).Cells(0).Value
        DataGridView4.Columns(1).HeaderText = DataGridView4.Rows(0).Cells(1).Value
        DataGridView4.Columns(2).HeaderText = DataGridView4.Rows(0).Cells(2).Value
        DataGridView4.Columns(3).HeaderText = DataGridView4.Rows(0).Cells(3).Value
        DataGridView4.Columns(4).HeaderText = DataGridView4.Rows(0).Cells(4).Value

        DataGridView5.Columns(0).HeaderText = DataGridView5.Rows(0).Cells(0).Value
        DataGridView5.Columns(1).HeaderText = DataGridView5.Rows(0).Cells(1).Value
        DataGridView5.Columns(2).HeaderText = DataGridView5.Rows(0).Cells(2).Value
        DataGridView5.Columns(3).HeaderText = DataGridView5.Rows(0).Cells(3).Value
        DataGridView5.Columns(4).HeaderText = DataGridView5.Rows(0).Cells(4).Value


        ' Removal comes only after all headers are read. Removing first would shift the rows up
        ' and copy the second row into the headers instead.
        DataGridView1.Rows.RemoveAt(0)
        DataGridView3.Rows.RemoveAt(0)
        DataGridView4.Rows.RemoveAt(0)
        DataGridView5.Rows.RemoveAt(0)

    End Sub
    ''' <summary>
    ''' The lang value is a culture name such as "en" or "de". The method relabels controls from the
    ''' form's localized resources for that culture. The reminder texts in erinnerung do not come
    ''' from here; they depend on langu.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        On Error Resume Next
        ' ChangeUICulture sets the UI culture of the current thread, so later resource lookups on
        ' this thread also use lang.
        My.Application.ChangeUICulture(lang)
        ' ComponentResourceManager reads Aufgaben4's resources, where the designer stores property
        ' values under keys of the form Name.Property.
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Aufgaben4))
        For Each c As Button In Controls
            ' For each control, ApplyResources sets every localizable property it finds under the
            ' control's name for that culture, falling back to the neutral resources when the
            ' culture has no entry.
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        ' This loop relabels the top-level drop-down buttons of ToolStrip1; their menu entries are
        ' handled by the loops that follow.
        For Each c As System.Windows.Forms.ToolStripDropDownButton In ToolStrip1.Items
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        ' DropDownItems lists only direct children, so each drop-down button needs its own loop to
        ' relabel its menu entries.
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton1.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton2.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton3.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton4.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton5.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        ' The submenus of Sortieren, Import and Sprache sit one level deeper than the loops above
        ' reach, so each is relabelled here explicitly.
        For Each c As System.Windows.Forms.ToolStripMenuItem In SortierenToolStripMenuItem.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ImportToolStripMenuItem.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In SpracheToolStripMenuItem.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
    End Sub
End Class
