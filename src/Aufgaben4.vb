' Declares the controls of a form derived from RibbonForm: ribbon buttons, combo boxes, orb menu
' items, separators and panels, plus a tab control with three tab pages, two data grids with six
' text-box columns, list boxes, text boxes, labels, picture boxes, a group box, a status label and
' a progress bar. Each field is WithEvents, so any Handles clause in the class can bind to that
' control's events, and Friend makes it reachable from anywhere in the assembly.
Partial Public Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    Friend WithEvents RibbonButton6 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton7 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton8 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton9 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton10 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton11 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton12 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton13 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton14 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonComboBox1 As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonComboBox2 As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonButton15 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton19 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton20 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton21 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton22 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton23 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonOrbMenuItem1 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem2 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem3 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem4 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem5 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonSeparator1 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonButton25 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton26 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel13 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton30 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton31 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonSeparator2 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonButton33 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton34 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton35 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel14 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton43 As System.Windows.Forms.RibbonButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RibbonButton45 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton46 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton47 As System.Windows.Forms.RibbonButton
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents prioa As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents priob As System.Windows.Forms.TabPage
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListBox9 As System.Windows.Forms.ListBox
    Friend WithEvents prioc As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ListBox16 As System.Windows.Forms.ListBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

End Class
