' Declares the event-bound controls of the Aufgaben4 ribbon form and connects four menu, toolbar
' and grid events to actions. These actions show Info, close the form, or forward to
' adresseändern_Click and neueadresse_Click, so those commands can be reached from more than one
' control. The forwarding handlers pass their own sender and e through unchanged. Each handler
' starts with On Error Resume Next, so a runtime error inside the call is dropped and the event
' returns normally without any message.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows

Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Friend WithEvents lets handlers in this class attach through a Handles clause; assigning a
    ''' new control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents RibbonComboBox5 As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonButton16 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton49 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton50 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton52 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton53 As System.Windows.Forms.RibbonButton
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Each column object belongs to at most one grid; a grid shows it only once it sits in that
    ''' grid's Columns collection.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabulatorUmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Erledigt As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NachRechtsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachLinksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RibbonButton32 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButtonList2 As System.Windows.Forms.RibbonButtonList
    Friend WithEvents RibbonButton48 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton54 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton40 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton41 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton1 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton17 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton24 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton29 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton36 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton37 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton38 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton39 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonSeparator3 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonPanel8 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonItemGroup1 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents RibbonButton42 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton44 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton51 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton55 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton18 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton27 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton28 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton56 As System.Windows.Forms.RibbonButton

    ''' <summary>
    ''' Menu command that shows Info; a window that is already open is not opened a second time by
    ''' this call.
    ''' </summary>
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
' If Show throws, the error is discarded and the Sub simply ends.
On Error Resume Next
        Info.Show()
    End Sub

    ''' <summary>
    ''' Toolbar command that closes this form.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
On Error Resume Next
        ' Close raises FormClosing first, so a handler there can still cancel it; any exception is
        ' ignored because of the line above.
        Me.Close()
    End Sub

    ''' <summary>
    ''' DoubleClick fires for a double-click anywhere on the grid, including headers and empty
    ''' space, so the forwarded handler cannot assume a row was clicked.
    ''' </summary>
    Private Sub DataGridView1_doubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
On Error Resume Next
        ' The grid, not a button, arrives as sender, so adresseändern_Click gets the same
        ' arguments as the grid's own event.
        adresseändern_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Toolbar shortcut for the new-address command.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
On Error Resume Next
        ' ToolStripButton6 is passed on as sender; with On Error Resume Next, an error thrown
        ' inside neueadresse_Click ends that call without reaching the user.
        neueadresse_Click(sender, e)


    End Sub
End Class
