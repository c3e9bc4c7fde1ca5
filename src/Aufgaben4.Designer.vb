<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Aufgaben4
    Inherits System.Windows.Forms.RibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Aufgaben4))
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.neueadresse = New System.Windows.Forms.Button()
		Me.adresseändern = New System.Windows.Forms.Button()
		Me.adresselöschen = New System.Windows.Forms.Button()
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.NeueAdresseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ÄnderncontextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.LöschencontextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SpalteLöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.SortierencontextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NachObenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NachUntenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NachRechtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NachLinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.TabulatorUmbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SpaltenUmbenennenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
		Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
		Me.FontDialog1 = New System.Windows.Forms.FontDialog()
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
		Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
		Me.Ribbon1 = New System.Windows.Forms.Ribbon()
		Me.RibbonSeparator2 = New System.Windows.Forms.RibbonSeparator()
		Me.RibbonSeparator3 = New System.Windows.Forms.RibbonSeparator()
		Me.RibbonTab1 = New System.Windows.Forms.RibbonTab()
		Me.RibbonPanel1 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonPanel2 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonPanel3 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonTab2 = New System.Windows.Forms.RibbonTab()
		Me.RibbonPanel4 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonPanel5 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonPanel6 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonComboBox1 = New System.Windows.Forms.RibbonComboBox()
		Me.RibbonComboBox2 = New System.Windows.Forms.RibbonComboBox()
		Me.RibbonPanel8 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonItemGroup1 = New System.Windows.Forms.RibbonItemGroup()
		Me.RibbonTab3 = New System.Windows.Forms.RibbonTab()
		Me.RibbonPanel7 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonComboBox5 = New System.Windows.Forms.RibbonComboBox()
		Me.RibbonPanel13 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonButtonList2 = New System.Windows.Forms.RibbonButtonList()
		Me.RibbonPanel14 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonPanel9 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonTab4 = New System.Windows.Forms.RibbonTab()
		Me.RibbonPanel10 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonPanel11 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonPanel12 = New System.Windows.Forms.RibbonPanel()
		Me.RibbonSeparator1 = New System.Windows.Forms.RibbonSeparator()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.prioa = New System.Windows.Forms.TabPage()
		Me.DataGridView1 = New System.Windows.Forms.DataGridView()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.ListBox5 = New System.Windows.Forms.ListBox()
		Me.DataGridView2 = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.priob = New System.Windows.Forms.TabPage()
		Me.DataGridView3 = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.TextBox2 = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.ListBox9 = New System.Windows.Forms.ListBox()
		Me.prioc = New System.Windows.Forms.TabPage()
		Me.DataGridView4 = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.TextBox3 = New System.Windows.Forms.TextBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.ListBox16 = New System.Windows.Forms.ListBox()
		Me.Erledigt = New System.Windows.Forms.TabPage()
		Me.DataGridView5 = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
		Me.ListBox1 = New System.Windows.Forms.ListBox()
		Me.PictureBox3 = New System.Windows.Forms.PictureBox()
		Me.PictureBox2 = New System.Windows.Forms.PictureBox()
		Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
		Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SpeichernUnterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SeitenansichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.WindowsKontakteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.OutlookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
		Me.NeueAdresseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ÄndernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SpalteLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SortierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NachObenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.NachUntenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
		Me.SchriftartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SchriftfarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.HintergrunfarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
		Me.ÜberschriftenumbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
		Me.ErinnerungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.TonAusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SpracheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.EnglischToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
		Me.StandardeinstellungToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripDropDownButton()
		Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.UpdatePrüfenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.DonationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NeuToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.ÖffnenToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.SpeichernToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
		Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
		Me.RibbonButton25 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton26 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton30 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton31 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton33 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton34 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton35 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton32 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton38 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton39 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton17 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton29 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton36 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton37 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton2 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton3 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton4 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton5 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton6 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton7 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton8 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton9 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton52 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton53 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton10 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton11 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton12 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton13 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton14 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton45 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton46 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton47 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton42 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton51 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton55 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton44 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton15 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton16 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton49 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton50 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton48 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton54 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton40 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton41 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton43 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton18 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton19 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton20 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton21 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton22 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton23 = New System.Windows.Forms.RibbonButton()
		Me.RibbonOrbMenuItem1 = New System.Windows.Forms.RibbonOrbMenuItem()
		Me.RibbonOrbMenuItem2 = New System.Windows.Forms.RibbonOrbMenuItem()
		Me.RibbonOrbMenuItem3 = New System.Windows.Forms.RibbonOrbMenuItem()
		Me.RibbonOrbMenuItem4 = New System.Windows.Forms.RibbonOrbMenuItem()
		Me.RibbonOrbMenuItem5 = New System.Windows.Forms.RibbonOrbMenuItem()
		Me.RibbonButton1 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton24 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton27 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton28 = New System.Windows.Forms.RibbonButton()
		Me.RibbonButton56 = New System.Windows.Forms.RibbonButton()
		Me.ToolStrip1.SuspendLayout()
		Me.StatusStrip1.SuspendLayout()
		Me.ContextMenuStrip1.SuspendLayout()
		Me.ToolStrip2.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.TabControl1.SuspendLayout()
		Me.prioa.SuspendLayout()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.priob.SuspendLayout()
		CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.prioc.SuspendLayout()
		CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Erledigt.SuspendLayout()
		CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ToolStrip1
		'
		resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton4, Me.ToolStripDropDownButton5})
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.Stretch = True
		'
		'StatusStrip1
		'
		resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
		Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
		Me.StatusStrip1.Name = "StatusStrip1"
		'
		'ToolStripStatusLabel1
		'
		resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
		Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
		Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripStatusLabel1.DoubleClickEnabled = True
		Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
		Me.ToolStripStatusLabel1.Spring = True
		'
		'ToolStripStatusLabel2
		'
		resources.ApplyResources(Me.ToolStripStatusLabel2, "ToolStripStatusLabel2")
		Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
		Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
		Me.ToolStripStatusLabel2.DoubleClickEnabled = True
		Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
		'
		'ToolStripStatusLabel5
		'
		resources.ApplyResources(Me.ToolStripStatusLabel5, "ToolStripStatusLabel5")
		Me.ToolStripStatusLabel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
		Me.ToolStripStatusLabel5.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
		Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
		'
		'ToolStripStatusLabel3
		'
		resources.ApplyResources(Me.ToolStripStatusLabel3, "ToolStripStatusLabel3")
		Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
		Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
		'
		'ToolStripStatusLabel4
		'
		resources.ApplyResources(Me.ToolStripStatusLabel4, "ToolStripStatusLabel4")
		Me.ToolStripStatusLabel4.DoubleClickEnabled = True
		Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
		'
		'neueadresse
		'
		resources.ApplyResources(Me.neueadresse, "neueadresse")
		Me.neueadresse.Name = "neueadresse"
		Me.neueadresse.UseVisualStyleBackColor = True
		'
		'adresseändern
		'
		resources.ApplyResources(Me.adresseändern, "adresseändern")
		Me.adresseändern.Name = "adresseändern"
		Me.adresseändern.UseVisualStyleBackColor = True
		'
		'adresselöschen
		'
		resources.ApplyResources(Me.adresselöschen, "adresselöschen")
		Me.adresselöschen.Name = "adresselöschen"
		Me.adresselöschen.UseVisualStyleBackColor = True
		'
		'ContextMenuStrip1
		'
		Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeueAdresseToolStripMenuItem, Me.ÄnderncontextMenuItem, Me.LöschencontextMenuItem, Me.SpalteLöschenToolStripMenuItem1, Me.SortierencontextMenuItem, Me.TabulatorUmbenennenToolStripMenuItem, Me.SpaltenUmbenennenToolStripMenuItem1})
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
		'
		'NeueAdresseToolStripMenuItem
		'
		Me.NeueAdresseToolStripMenuItem.Name = "NeueAdresseToolStripMenuItem"
		resources.ApplyResources(Me.NeueAdresseToolStripMenuItem, "NeueAdresseToolStripMenuItem")
		'
		'ÄnderncontextMenuItem
		'
		Me.ÄnderncontextMenuItem.Name = "ÄnderncontextMenuItem"
		resources.ApplyResources(Me.ÄnderncontextMenuItem, "ÄnderncontextMenuItem")
		'
		'LöschencontextMenuItem
		'
		Me.LöschencontextMenuItem.Name = "LöschencontextMenuItem"
		resources.ApplyResources(Me.LöschencontextMenuItem, "LöschencontextMenuItem")
		'
		'SpalteLöschenToolStripMenuItem1
		'
		Me.SpalteLöschenToolStripMenuItem1.Name = "SpalteLöschenToolStripMenuItem1"
		resources.ApplyResources(Me.SpalteLöschenToolStripMenuItem1, "SpalteLöschenToolStripMenuItem1")
		'
		'SortierencontextMenuItem
		'
		Me.SortierencontextMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NachObenToolStripMenuItem, Me.NachUntenToolStripMenuItem, Me.NachRechtsToolStripMenuItem, Me.NachLinksToolStripMenuItem})
		Me.SortierencontextMenuItem.Name = "SortierencontextMenuItem"
		resources.ApplyResources(Me.SortierencontextMenuItem, "SortierencontextMenuItem")
		'
		'NachObenToolStripMenuItem
		'
		Me.NachObenToolStripMenuItem.Name = "NachObenToolStripMenuItem"
		resources.ApplyResources(Me.NachObenToolStripMenuItem, "NachObenToolStripMenuItem")
		'
		'NachUntenToolStripMenuItem
		'
		Me.NachUntenToolStripMenuItem.Name = "NachUntenToolStripMenuItem"
		resources.ApplyResources(Me.NachUntenToolStripMenuItem, "NachUntenToolStripMenuItem")
		'
		'NachRechtsToolStripMenuItem
		'
		Me.NachRechtsToolStripMenuItem.Name = "NachRechtsToolStripMenuItem"
		resources.ApplyResources(Me.NachRechtsToolStripMenuItem, "NachRechtsToolStripMenuItem")
		'
		'NachLinksToolStripMenuItem
		'
		Me.NachLinksToolStripMenuItem.Name = "NachLinksToolStripMenuItem"
		resources.ApplyResources(Me.NachLinksToolStripMenuItem, "NachLinksToolStripMenuItem")
		'
		'TabulatorUmbenennenToolStripMenuItem
		'
		Me.TabulatorUmbenennenToolStripMenuItem.Name = "TabulatorUmbenennenToolStripMenuItem"
		resources.ApplyResources(Me.TabulatorUmbenennenToolStripMenuItem, "TabulatorUmbenennenToolStripMenuItem")
		'
		'SpaltenUmbenennenToolStripMenuItem1
		'
		Me.SpaltenUmbenennenToolStripMenuItem1.Name = "SpaltenUmbenennenToolStripMenuItem1"
		resources.ApplyResources(Me.SpaltenUmbenennenToolStripMenuItem1, "SpaltenUmbenennenToolStripMenuItem1")
		'
		'ToolStrip2
		'
		resources.ApplyResources(Me.ToolStrip2, "ToolStrip2")
		Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripButton, Me.ÖffnenToolStripButton, Me.SpeichernToolStripButton, Me.ToolStripButton14, Me.DruckenToolStripButton, Me.ToolStripButton5, Me.ToolStripSeparator3, Me.ToolStripButton6, Me.ToolStripSeparator4, Me.ToolStripButton7, Me.ToolStripSeparator5, Me.ToolStripButton8, Me.ToolStripButton12, Me.ToolStripSeparator6, Me.ToolStripButton13, Me.ToolStripComboBox1, Me.ToolStripComboBox2, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11})
		Me.ToolStrip2.Name = "ToolStrip2"
		Me.ToolStrip2.Stretch = True
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
		'
		'ToolStripComboBox1
		'
		resources.ApplyResources(Me.ToolStripComboBox1, "ToolStripComboBox1")
		Me.ToolStripComboBox1.DropDownWidth = 125
		Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
		'
		'ToolStripComboBox2
		'
		resources.ApplyResources(Me.ToolStripComboBox2, "ToolStripComboBox2")
		Me.ToolStripComboBox2.DropDownWidth = 45
		Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
		'
		'Panel1
		'
		resources.ApplyResources(Me.Panel1, "Panel1")
		Me.Panel1.BackColor = System.Drawing.Color.Transparent
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Name = "Panel1"
		'
		'Label3
		'
		resources.ApplyResources(Me.Label3, "Label3")
		Me.Label3.ForeColor = System.Drawing.SystemColors.AppWorkspace
		Me.Label3.Name = "Label3"
		'
		'Label2
		'
		resources.ApplyResources(Me.Label2, "Label2")
		Me.Label2.ForeColor = System.Drawing.SystemColors.AppWorkspace
		Me.Label2.Name = "Label2"
		'
		'Label1
		'
		resources.ApplyResources(Me.Label1, "Label1")
		Me.Label1.ForeColor = System.Drawing.Color.CornflowerBlue
		Me.Label1.Name = "Label1"
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'PrintPreviewDialog1
		'
		resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
		Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'Timer2
		'
		Me.Timer2.Enabled = True
		Me.Timer2.Interval = 35000
		'
		'Ribbon1
		'
		Me.Ribbon1.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.Ribbon1, "Ribbon1")
		Me.Ribbon1.Minimized = False
		Me.Ribbon1.Name = "Ribbon1"
		Me.Ribbon1.OrbDropDown.BackColor = System.Drawing.SystemColors.Control
		Me.Ribbon1.OrbDropDown.BorderRoundness = 8
		Me.Ribbon1.OrbDropDown.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ribbon1.OrbDropDown.Location = CType(resources.GetObject("Ribbon1.OrbDropDown.Location"), System.Drawing.Point)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton25)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton26)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton30)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton31)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonSeparator2)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton33)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton34)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton35)
		Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.RibbonButton32)
		Me.Ribbon1.OrbDropDown.Name = ""
		Me.Ribbon1.OrbDropDown.Size = CType(resources.GetObject("Ribbon1.OrbDropDown.Size"), System.Drawing.Size)
		Me.Ribbon1.OrbDropDown.TabIndex = CType(resources.GetObject("Ribbon1.OrbDropDown.TabIndex"), Integer)
		Me.Ribbon1.OrbImage = Nothing
		Me.Ribbon1.OrbStyle = System.Windows.Forms.RibbonOrbStyle.Office_2010
		Me.Ribbon1.OrbText = "Datei"
		Me.Ribbon1.QuickAcessToolbar.DropDownButtonItems.Add(Me.RibbonButton38)
		Me.Ribbon1.QuickAcessToolbar.DropDownButtonItems.Add(Me.RibbonSeparator3)
		Me.Ribbon1.QuickAcessToolbar.DropDownButtonItems.Add(Me.RibbonButton39)
		Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.RibbonButton17)
		Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.RibbonButton29)
		Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.RibbonButton36)
		Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.RibbonButton37)
		Me.Ribbon1.RibbonTabFont = New System.Drawing.Font("Trebuchet MS", 9.0!)
		Me.Ribbon1.Tabs.Add(Me.RibbonTab1)
		Me.Ribbon1.Tabs.Add(Me.RibbonTab2)
		Me.Ribbon1.Tabs.Add(Me.RibbonTab3)
		Me.Ribbon1.Tabs.Add(Me.RibbonTab4)
		Me.Ribbon1.TabsMargin = New System.Windows.Forms.Padding(12, 26, 20, 0)
		Me.Ribbon1.ThemeColor = System.Windows.Forms.RibbonTheme.Blue
		'
		'RibbonTab1
		'
		Me.RibbonTab1.Panels.Add(Me.RibbonPanel1)
		Me.RibbonTab1.Panels.Add(Me.RibbonPanel2)
		Me.RibbonTab1.Panels.Add(Me.RibbonPanel3)
		resources.ApplyResources(Me.RibbonTab1, "RibbonTab1")
		'
		'RibbonPanel1
		'
		Me.RibbonPanel1.Items.Add(Me.RibbonButton2)
		Me.RibbonPanel1.Items.Add(Me.RibbonButton3)
		Me.RibbonPanel1.Items.Add(Me.RibbonButton4)
		Me.RibbonPanel1.Items.Add(Me.RibbonButton56)
		resources.ApplyResources(Me.RibbonPanel1, "RibbonPanel1")
		'
		'RibbonPanel2
		'
		Me.RibbonPanel2.Items.Add(Me.RibbonButton5)
		Me.RibbonPanel2.Items.Add(Me.RibbonButton6)
		Me.RibbonPanel2.Items.Add(Me.RibbonButton7)
		resources.ApplyResources(Me.RibbonPanel2, "RibbonPanel2")
		'
		'RibbonPanel3
		'
		Me.RibbonPanel3.Items.Add(Me.RibbonButton8)
		Me.RibbonPanel3.Items.Add(Me.RibbonButton9)
		Me.RibbonPanel3.Items.Add(Me.RibbonButton52)
		Me.RibbonPanel3.Items.Add(Me.RibbonButton53)
		resources.ApplyResources(Me.RibbonPanel3, "RibbonPanel3")
		'
		'RibbonTab2
		'
		Me.RibbonTab2.Panels.Add(Me.RibbonPanel4)
		Me.RibbonTab2.Panels.Add(Me.RibbonPanel5)
		Me.RibbonTab2.Panels.Add(Me.RibbonPanel6)
		Me.RibbonTab2.Panels.Add(Me.RibbonPanel8)
		resources.ApplyResources(Me.RibbonTab2, "RibbonTab2")
		'
		'RibbonPanel4
		'
		Me.RibbonPanel4.Items.Add(Me.RibbonButton10)
		Me.RibbonPanel4.Items.Add(Me.RibbonButton11)
		Me.RibbonPanel4.Items.Add(Me.RibbonButton12)
		resources.ApplyResources(Me.RibbonPanel4, "RibbonPanel4")
		'
		'RibbonPanel5
		'
		Me.RibbonPanel5.Items.Add(Me.RibbonButton13)
		Me.RibbonPanel5.Items.Add(Me.RibbonButton14)
		resources.ApplyResources(Me.RibbonPanel5, "RibbonPanel5")
		'
		'RibbonPanel6
		'
		Me.RibbonPanel6.Items.Add(Me.RibbonComboBox1)
		Me.RibbonPanel6.Items.Add(Me.RibbonComboBox2)
		resources.ApplyResources(Me.RibbonPanel6, "RibbonPanel6")
		'
		'RibbonComboBox1
		'
		Me.RibbonComboBox1.DrawIconsBar = False
		Me.RibbonComboBox1.TextBoxText = "Arial"
		'
		'RibbonComboBox2
		'
		Me.RibbonComboBox2.DrawIconsBar = False
		Me.RibbonComboBox2.DropDownItems.Add(Me.RibbonButton45)
		Me.RibbonComboBox2.DropDownItems.Add(Me.RibbonButton46)
		Me.RibbonComboBox2.DropDownItems.Add(Me.RibbonButton47)
		Me.RibbonComboBox2.TextBoxText = "10"
		'
		'RibbonPanel8
		'
		Me.RibbonPanel8.Items.Add(Me.RibbonItemGroup1)
		resources.ApplyResources(Me.RibbonPanel8, "RibbonPanel8")
		'
		'RibbonItemGroup1
		'
		Me.RibbonItemGroup1.Items.Add(Me.RibbonButton42)
		Me.RibbonItemGroup1.Items.Add(Me.RibbonButton44)
		'
		'RibbonTab3
		'
		Me.RibbonTab3.Panels.Add(Me.RibbonPanel7)
		Me.RibbonTab3.Panels.Add(Me.RibbonPanel13)
		Me.RibbonTab3.Panels.Add(Me.RibbonPanel14)
		Me.RibbonTab3.Panels.Add(Me.RibbonPanel9)
		resources.ApplyResources(Me.RibbonTab3, "RibbonTab3")
		'
		'RibbonPanel7
		'
		Me.RibbonPanel7.Items.Add(Me.RibbonButton15)
		Me.RibbonPanel7.Items.Add(Me.RibbonComboBox5)
		resources.ApplyResources(Me.RibbonPanel7, "RibbonPanel7")
		'
		'RibbonComboBox5
		'
		Me.RibbonComboBox5.DrawIconsBar = False
		Me.RibbonComboBox5.DropDownItems.Add(Me.RibbonButton16)
		Me.RibbonComboBox5.DropDownItems.Add(Me.RibbonButton49)
		Me.RibbonComboBox5.DropDownItems.Add(Me.RibbonButton50)
		Me.RibbonComboBox5.Enabled = False
		Me.RibbonComboBox5.TextBoxText = "15 min"
		Me.RibbonComboBox5.TextBoxWidth = 60
		'
		'RibbonPanel13
		'
		Me.RibbonPanel13.FlowsTo = System.Windows.Forms.RibbonPanelFlowDirection.Right
		Me.RibbonPanel13.Items.Add(Me.RibbonButtonList2)
		resources.ApplyResources(Me.RibbonPanel13, "RibbonPanel13")
		'
		'RibbonButtonList2
		'
		Me.RibbonButtonList2.Buttons.Add(Me.RibbonButton48)
		Me.RibbonButtonList2.Buttons.Add(Me.RibbonButton54)
		Me.RibbonButtonList2.Buttons.Add(Me.RibbonButton40)
		Me.RibbonButtonList2.Buttons.Add(Me.RibbonButton41)
		Me.RibbonButtonList2.ButtonsSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
		Me.RibbonButtonList2.FlashIntervall = 100
		Me.RibbonButtonList2.FlowToBottom = False
		Me.RibbonButtonList2.ItemsSizeInDropwDownMode = New System.Drawing.Size(7, 4)
		Me.RibbonButtonList2.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.DropDown
		Me.RibbonButtonList2.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		'
		'RibbonPanel14
		'
		Me.RibbonPanel14.Items.Add(Me.RibbonButton43)
		resources.ApplyResources(Me.RibbonPanel14, "RibbonPanel14")
		'
		'RibbonPanel9
		'
		Me.RibbonPanel9.Items.Add(Me.RibbonButton18)
		resources.ApplyResources(Me.RibbonPanel9, "RibbonPanel9")
		'
		'RibbonTab4
		'
		Me.RibbonTab4.Panels.Add(Me.RibbonPanel10)
		Me.RibbonTab4.Panels.Add(Me.RibbonPanel11)
		Me.RibbonTab4.Panels.Add(Me.RibbonPanel12)
		resources.ApplyResources(Me.RibbonTab4, "RibbonTab4")
		'
		'RibbonPanel10
		'
		Me.RibbonPanel10.Items.Add(Me.RibbonButton19)
		resources.ApplyResources(Me.RibbonPanel10, "RibbonPanel10")
		'
		'RibbonPanel11
		'
		Me.RibbonPanel11.Items.Add(Me.RibbonButton20)
		Me.RibbonPanel11.Items.Add(Me.RibbonButton21)
		resources.ApplyResources(Me.RibbonPanel11, "RibbonPanel11")
		'
		'RibbonPanel12
		'
		Me.RibbonPanel12.Items.Add(Me.RibbonButton22)
		resources.ApplyResources(Me.RibbonPanel12, "RibbonPanel12")
		'
		'Label4
		'
		resources.ApplyResources(Me.Label4, "Label4")
		Me.Label4.Name = "Label4"
		'
		'GroupBox1
		'
		resources.ApplyResources(Me.GroupBox1, "GroupBox1")
		Me.GroupBox1.Controls.Add(Me.TabControl1)
		Me.GroupBox1.Controls.Add(Me.ProgressBar1)
		Me.GroupBox1.Controls.Add(Me.ListBox1)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.TabStop = False
		'
		'TabControl1
		'
		Me.TabControl1.AllowDrop = True
		resources.ApplyResources(Me.TabControl1, "TabControl1")
		Me.TabControl1.ContextMenuStrip = Me.ContextMenuStrip1
		Me.TabControl1.Controls.Add(Me.prioa)
		Me.TabControl1.Controls.Add(Me.priob)
		Me.TabControl1.Controls.Add(Me.prioc)
		Me.TabControl1.Controls.Add(Me.Erledigt)
		Me.TabControl1.HotTrack = True
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		'
		'prioa
		'
		Me.prioa.BackColor = System.Drawing.Color.SeaShell
		Me.prioa.Controls.Add(Me.DataGridView1)
		Me.prioa.Controls.Add(Me.TextBox1)
		Me.prioa.Controls.Add(Me.Label6)
		Me.prioa.Controls.Add(Me.ListBox5)
		Me.prioa.Controls.Add(Me.DataGridView2)
		resources.ApplyResources(Me.prioa, "prioa")
		Me.prioa.Name = "prioa"
		'
		'DataGridView1
		'
		Me.DataGridView1.AllowDrop = True
		Me.DataGridView1.AllowUserToOrderColumns = True
		resources.ApplyResources(Me.DataGridView1, "DataGridView1")
		Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Window
		Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.Color.Aquamarine
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
		Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
		Me.DataGridView1.Name = "DataGridView1"
		Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle5.BackColor = System.Drawing.Color.Cyan
		DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
		Me.DataGridView1.RowHeadersVisible = False
		Me.DataGridView1.RowTemplate.DividerHeight = 1
		Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'Column1
		'
		Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.Column1.FillWeight = 0.4901872!
		resources.ApplyResources(Me.Column1, "Column1")
		Me.Column1.Name = "Column1"
		'
		'Column2
		'
		Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.Column2.DefaultCellStyle = DataGridViewCellStyle4
		Me.Column2.FillWeight = 0.4869013!
		resources.ApplyResources(Me.Column2, "Column2")
		Me.Column2.Name = "Column2"
		'
		'Column3
		'
		Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column3.FillWeight = 0.4869013!
		resources.ApplyResources(Me.Column3, "Column3")
		Me.Column3.Name = "Column3"
		'
		'Column4
		'
		Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column4.FillWeight = 0.4869013!
		resources.ApplyResources(Me.Column4, "Column4")
		Me.Column4.Name = "Column4"
		'
		'Column5
		'
		Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.Column5.FillWeight = 0.9967141!
		resources.ApplyResources(Me.Column5, "Column5")
		Me.Column5.Name = "Column5"
		'
		'TextBox1
		'
		resources.ApplyResources(Me.TextBox1, "TextBox1")
		Me.TextBox1.Name = "TextBox1"
		'
		'Label6
		'
		resources.ApplyResources(Me.Label6, "Label6")
		Me.Label6.ForeColor = System.Drawing.Color.Red
		Me.Label6.Name = "Label6"
		'
		'ListBox5
		'
		Me.ListBox5.AllowDrop = True
		resources.ApplyResources(Me.ListBox5, "ListBox5")
		Me.ListBox5.FormattingEnabled = True
		Me.ListBox5.Name = "ListBox5"
		'
		'DataGridView2
		'
		resources.ApplyResources(Me.DataGridView2, "DataGridView2")
		Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
		Me.DataGridView2.Name = "DataGridView2"
		'
		'DataGridViewTextBoxColumn1
		'
		resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
		Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
		'
		'DataGridViewTextBoxColumn2
		'
		resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
		Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
		'
		'DataGridViewTextBoxColumn3
		'
		resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
		Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
		'
		'DataGridViewTextBoxColumn4
		'
		resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
		Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
		'
		'DataGridViewTextBoxColumn5
		'
		resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
		Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
		'
		'DataGridViewTextBoxColumn6
		'
		resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
		Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
		'
		'priob
		'
		Me.priob.BackColor = System.Drawing.Color.LightYellow
		Me.priob.Controls.Add(Me.DataGridView3)
		Me.priob.Controls.Add(Me.TextBox2)
		Me.priob.Controls.Add(Me.Label9)
		Me.priob.Controls.Add(Me.ListBox9)
		resources.ApplyResources(Me.priob, "priob")
		Me.priob.Name = "priob"
		'
		'DataGridView3
		'
		Me.DataGridView3.AllowDrop = True
		Me.DataGridView3.AllowUserToOrderColumns = True
		resources.ApplyResources(Me.DataGridView3, "DataGridView3")
		Me.DataGridView3.BackgroundColor = System.Drawing.SystemColors.Window
		Me.DataGridView3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle10.BackColor = System.Drawing.Color.Aquamarine
		DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
		Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11})
		Me.DataGridView3.ContextMenuStrip = Me.ContextMenuStrip1
		Me.DataGridView3.Name = "DataGridView3"
		Me.DataGridView3.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle11.BackColor = System.Drawing.Color.Cyan
		DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
		Me.DataGridView3.RowHeadersVisible = False
		Me.DataGridView3.RowTemplate.DividerHeight = 1
		Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'DataGridViewTextBoxColumn7
		'
		Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn7.FillWeight = 0.4901872!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
		Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
		'
		'DataGridViewTextBoxColumn8
		'
		Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
		Me.DataGridViewTextBoxColumn8.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
		Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
		'
		'DataGridViewTextBoxColumn9
		'
		Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn9.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
		Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
		'
		'DataGridViewTextBoxColumn10
		'
		Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn10.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
		Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
		Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		'
		'DataGridViewTextBoxColumn11
		'
		Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn11.FillWeight = 0.9967141!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
		Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
		'
		'TextBox2
		'
		resources.ApplyResources(Me.TextBox2, "TextBox2")
		Me.TextBox2.Name = "TextBox2"
		'
		'Label9
		'
		resources.ApplyResources(Me.Label9, "Label9")
		Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label9.Name = "Label9"
		'
		'ListBox9
		'
		Me.ListBox9.AllowDrop = True
		resources.ApplyResources(Me.ListBox9, "ListBox9")
		Me.ListBox9.FormattingEnabled = True
		Me.ListBox9.Name = "ListBox9"
		'
		'prioc
		'
		Me.prioc.BackColor = System.Drawing.Color.Honeydew
		Me.prioc.Controls.Add(Me.DataGridView4)
		Me.prioc.Controls.Add(Me.TextBox3)
		Me.prioc.Controls.Add(Me.Label13)
		Me.prioc.Controls.Add(Me.PictureBox3)
		Me.prioc.Controls.Add(Me.PictureBox2)
		Me.prioc.Controls.Add(Me.ListBox16)
		resources.ApplyResources(Me.prioc, "prioc")
		Me.prioc.Name = "prioc"
		'
		'DataGridView4
		'
		Me.DataGridView4.AllowDrop = True
		Me.DataGridView4.AllowUserToOrderColumns = True
		resources.ApplyResources(Me.DataGridView4, "DataGridView4")
		Me.DataGridView4.BackgroundColor = System.Drawing.SystemColors.Window
		Me.DataGridView4.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle12.BackColor = System.Drawing.Color.Aquamarine
		DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
		Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
		Me.DataGridView4.ContextMenuStrip = Me.ContextMenuStrip1
		Me.DataGridView4.Name = "DataGridView4"
		Me.DataGridView4.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle8.BackColor = System.Drawing.Color.Cyan
		DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
		DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView4.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
		Me.DataGridView4.RowHeadersVisible = False
		Me.DataGridView4.RowTemplate.DividerHeight = 1
		Me.DataGridView4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'DataGridViewTextBoxColumn12
		'
		Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn12.FillWeight = 0.4901872!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
		Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
		'
		'DataGridViewTextBoxColumn13
		'
		Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle13
		Me.DataGridViewTextBoxColumn13.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
		Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
		'
		'DataGridViewTextBoxColumn14
		'
		Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn14.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
		Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
		'
		'DataGridViewTextBoxColumn15
		'
		Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn15.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
		Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
		'
		'DataGridViewTextBoxColumn16
		'
		Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn16.FillWeight = 0.9967141!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
		Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
		'
		'TextBox3
		'
		resources.ApplyResources(Me.TextBox3, "TextBox3")
		Me.TextBox3.Name = "TextBox3"
		'
		'Label13
		'
		resources.ApplyResources(Me.Label13, "Label13")
		Me.Label13.ForeColor = System.Drawing.Color.Green
		Me.Label13.Name = "Label13"
		'
		'ListBox16
		'
		Me.ListBox16.AllowDrop = True
		resources.ApplyResources(Me.ListBox16, "ListBox16")
		Me.ListBox16.FormattingEnabled = True
		Me.ListBox16.Name = "ListBox16"
		'
		'Erledigt
		'
		Me.Erledigt.Controls.Add(Me.DataGridView5)
		resources.ApplyResources(Me.Erledigt, "Erledigt")
		Me.Erledigt.ForeColor = System.Drawing.SystemColors.ControlDark
		Me.Erledigt.Name = "Erledigt"
		'
		'DataGridView5
		'
		Me.DataGridView5.AllowDrop = True
		Me.DataGridView5.AllowUserToOrderColumns = True
		resources.ApplyResources(Me.DataGridView5, "DataGridView5")
		Me.DataGridView5.BackgroundColor = System.Drawing.SystemColors.Window
		Me.DataGridView5.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.Color.Aquamarine
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
		Me.DataGridView5.ContextMenuStrip = Me.ContextMenuStrip1
		Me.DataGridView5.Name = "DataGridView5"
		Me.DataGridView5.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle6.BackColor = System.Drawing.Color.Cyan
		DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
		DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DataGridView5.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
		Me.DataGridView5.RowHeadersVisible = False
		Me.DataGridView5.RowTemplate.DividerHeight = 1
		Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		'
		'DataGridViewTextBoxColumn17
		'
		Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn17.FillWeight = 0.4901872!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
		Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
		'
		'DataGridViewTextBoxColumn18
		'
		Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle3
		Me.DataGridViewTextBoxColumn18.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18")
		Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
		'
		'DataGridViewTextBoxColumn19
		'
		Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn19.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn19, "DataGridViewTextBoxColumn19")
		Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
		'
		'DataGridViewTextBoxColumn20
		'
		Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn20.FillWeight = 0.4869013!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn20, "DataGridViewTextBoxColumn20")
		Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
		'
		'DataGridViewTextBoxColumn21
		'
		Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.DataGridViewTextBoxColumn21.FillWeight = 0.9967141!
		resources.ApplyResources(Me.DataGridViewTextBoxColumn21, "DataGridViewTextBoxColumn21")
		Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
		'
		'ProgressBar1
		'
		resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
		Me.ProgressBar1.Name = "ProgressBar1"
		'
		'ListBox1
		'
		Me.ListBox1.FormattingEnabled = True
		resources.ApplyResources(Me.ListBox1, "ListBox1")
		Me.ListBox1.Name = "ListBox1"
		'
		'PictureBox3
		'
		Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		resources.ApplyResources(Me.PictureBox3, "PictureBox3")
		Me.PictureBox3.Name = "PictureBox3"
		Me.PictureBox3.TabStop = False
		'
		'PictureBox2
		'
		Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		resources.ApplyResources(Me.PictureBox2, "PictureBox2")
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.TabStop = False
		'
		'ToolStripDropDownButton1
		'
		Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.SpeichernUnterToolStripMenuItem, Me.SeitenansichtToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.ToolStripSeparator1, Me.BeendenToolStripMenuItem1})
		resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
		Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
		'
		'NeuToolStripMenuItem
		'
		Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
		resources.ApplyResources(Me.NeuToolStripMenuItem, "NeuToolStripMenuItem")
		'
		'ÖffnenToolStripMenuItem
		'
		Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
		resources.ApplyResources(Me.ÖffnenToolStripMenuItem, "ÖffnenToolStripMenuItem")
		'
		'SpeichernToolStripMenuItem
		'
		Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
		resources.ApplyResources(Me.SpeichernToolStripMenuItem, "SpeichernToolStripMenuItem")
		'
		'SpeichernUnterToolStripMenuItem
		'
		Me.SpeichernUnterToolStripMenuItem.Name = "SpeichernUnterToolStripMenuItem"
		resources.ApplyResources(Me.SpeichernUnterToolStripMenuItem, "SpeichernUnterToolStripMenuItem")
		'
		'SeitenansichtToolStripMenuItem
		'
		Me.SeitenansichtToolStripMenuItem.Name = "SeitenansichtToolStripMenuItem"
		resources.ApplyResources(Me.SeitenansichtToolStripMenuItem, "SeitenansichtToolStripMenuItem")
		'
		'ImportToolStripMenuItem
		'
		Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WindowsKontakteToolStripMenuItem, Me.OutlookToolStripMenuItem})
		Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
		resources.ApplyResources(Me.ImportToolStripMenuItem, "ImportToolStripMenuItem")
		'
		'WindowsKontakteToolStripMenuItem
		'
		Me.WindowsKontakteToolStripMenuItem.Name = "WindowsKontakteToolStripMenuItem"
		resources.ApplyResources(Me.WindowsKontakteToolStripMenuItem, "WindowsKontakteToolStripMenuItem")
		'
		'OutlookToolStripMenuItem
		'
		Me.OutlookToolStripMenuItem.Name = "OutlookToolStripMenuItem"
		resources.ApplyResources(Me.OutlookToolStripMenuItem, "OutlookToolStripMenuItem")
		'
		'ExportToolStripMenuItem
		'
		Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
		resources.ApplyResources(Me.ExportToolStripMenuItem, "ExportToolStripMenuItem")
		'
		'DruckenToolStripMenuItem
		'
		Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
		resources.ApplyResources(Me.DruckenToolStripMenuItem, "DruckenToolStripMenuItem")
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
		'
		'BeendenToolStripMenuItem1
		'
		Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
		resources.ApplyResources(Me.BeendenToolStripMenuItem1, "BeendenToolStripMenuItem1")
		'
		'ToolStripDropDownButton2
		'
		Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeueAdresseToolStripMenuItem1, Me.ÄndernToolStripMenuItem, Me.LöschenToolStripMenuItem, Me.SpalteLöschenToolStripMenuItem, Me.SortierenToolStripMenuItem, Me.ToolStripSeparator7})
		resources.ApplyResources(Me.ToolStripDropDownButton2, "ToolStripDropDownButton2")
		Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
		'
		'NeueAdresseToolStripMenuItem1
		'
		Me.NeueAdresseToolStripMenuItem1.Name = "NeueAdresseToolStripMenuItem1"
		resources.ApplyResources(Me.NeueAdresseToolStripMenuItem1, "NeueAdresseToolStripMenuItem1")
		'
		'ÄndernToolStripMenuItem
		'
		Me.ÄndernToolStripMenuItem.Name = "ÄndernToolStripMenuItem"
		resources.ApplyResources(Me.ÄndernToolStripMenuItem, "ÄndernToolStripMenuItem")
		'
		'LöschenToolStripMenuItem
		'
		Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
		resources.ApplyResources(Me.LöschenToolStripMenuItem, "LöschenToolStripMenuItem")
		'
		'SpalteLöschenToolStripMenuItem
		'
		Me.SpalteLöschenToolStripMenuItem.Name = "SpalteLöschenToolStripMenuItem"
		resources.ApplyResources(Me.SpalteLöschenToolStripMenuItem, "SpalteLöschenToolStripMenuItem")
		'
		'SortierenToolStripMenuItem
		'
		Me.SortierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NachObenToolStripMenuItem1, Me.NachUntenToolStripMenuItem1})
		Me.SortierenToolStripMenuItem.Name = "SortierenToolStripMenuItem"
		resources.ApplyResources(Me.SortierenToolStripMenuItem, "SortierenToolStripMenuItem")
		'
		'NachObenToolStripMenuItem1
		'
		Me.NachObenToolStripMenuItem1.Name = "NachObenToolStripMenuItem1"
		resources.ApplyResources(Me.NachObenToolStripMenuItem1, "NachObenToolStripMenuItem1")
		'
		'NachUntenToolStripMenuItem1
		'
		Me.NachUntenToolStripMenuItem1.Name = "NachUntenToolStripMenuItem1"
		resources.ApplyResources(Me.NachUntenToolStripMenuItem1, "NachUntenToolStripMenuItem1")
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
		'
		'ToolStripDropDownButton3
		'
		Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchriftartToolStripMenuItem, Me.SchriftfarbeToolStripMenuItem, Me.HintergrunfarbeToolStripMenuItem, Me.ToolStripSeparator9, Me.ÜberschriftenumbenennenToolStripMenuItem})
		resources.ApplyResources(Me.ToolStripDropDownButton3, "ToolStripDropDownButton3")
		Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
		'
		'SchriftartToolStripMenuItem
		'
		Me.SchriftartToolStripMenuItem.Name = "SchriftartToolStripMenuItem"
		resources.ApplyResources(Me.SchriftartToolStripMenuItem, "SchriftartToolStripMenuItem")
		'
		'SchriftfarbeToolStripMenuItem
		'
		Me.SchriftfarbeToolStripMenuItem.Name = "SchriftfarbeToolStripMenuItem"
		resources.ApplyResources(Me.SchriftfarbeToolStripMenuItem, "SchriftfarbeToolStripMenuItem")
		'
		'HintergrunfarbeToolStripMenuItem
		'
		Me.HintergrunfarbeToolStripMenuItem.Name = "HintergrunfarbeToolStripMenuItem"
		resources.ApplyResources(Me.HintergrunfarbeToolStripMenuItem, "HintergrunfarbeToolStripMenuItem")
		'
		'ToolStripSeparator9
		'
		Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
		resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
		'
		'ÜberschriftenumbenennenToolStripMenuItem
		'
		Me.ÜberschriftenumbenennenToolStripMenuItem.Name = "ÜberschriftenumbenennenToolStripMenuItem"
		resources.ApplyResources(Me.ÜberschriftenumbenennenToolStripMenuItem, "ÜberschriftenumbenennenToolStripMenuItem")
		'
		'ToolStripDropDownButton4
		'
		Me.ToolStripDropDownButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ErinnerungToolStripMenuItem, Me.TonAusToolStripMenuItem, Me.SpracheToolStripMenuItem, Me.ToolStripSeparator8, Me.StandardeinstellungToolStripMenuItem1})
		resources.ApplyResources(Me.ToolStripDropDownButton4, "ToolStripDropDownButton4")
		Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
		'
		'ErinnerungToolStripMenuItem
		'
		Me.ErinnerungToolStripMenuItem.CheckOnClick = True
		Me.ErinnerungToolStripMenuItem.Name = "ErinnerungToolStripMenuItem"
		resources.ApplyResources(Me.ErinnerungToolStripMenuItem, "ErinnerungToolStripMenuItem")
		'
		'TonAusToolStripMenuItem
		'
		Me.TonAusToolStripMenuItem.CheckOnClick = True
		Me.TonAusToolStripMenuItem.Name = "TonAusToolStripMenuItem"
		resources.ApplyResources(Me.TonAusToolStripMenuItem, "TonAusToolStripMenuItem")
		'
		'SpracheToolStripMenuItem
		'
		Me.SpracheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglischToolStripMenuItem})
		Me.SpracheToolStripMenuItem.Name = "SpracheToolStripMenuItem"
		resources.ApplyResources(Me.SpracheToolStripMenuItem, "SpracheToolStripMenuItem")
		'
		'DeutschToolStripMenuItem
		'
		Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
		resources.ApplyResources(Me.DeutschToolStripMenuItem, "DeutschToolStripMenuItem")
		'
		'EnglischToolStripMenuItem
		'
		Me.EnglischToolStripMenuItem.Name = "EnglischToolStripMenuItem"
		resources.ApplyResources(Me.EnglischToolStripMenuItem, "EnglischToolStripMenuItem")
		'
		'ToolStripSeparator8
		'
		Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
		resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
		'
		'StandardeinstellungToolStripMenuItem1
		'
		Me.StandardeinstellungToolStripMenuItem1.Name = "StandardeinstellungToolStripMenuItem1"
		resources.ApplyResources(Me.StandardeinstellungToolStripMenuItem1, "StandardeinstellungToolStripMenuItem1")
		'
		'ToolStripDropDownButton5
		'
		Me.ToolStripDropDownButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButton5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem, Me.UpdatePrüfenToolStripMenuItem, Me.DonationToolStripMenuItem, Me.ToolStripSeparator2, Me.InfoToolStripMenuItem})
		resources.ApplyResources(Me.ToolStripDropDownButton5, "ToolStripDropDownButton5")
		Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
		'
		'HilfeToolStripMenuItem
		'
		Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
		resources.ApplyResources(Me.HilfeToolStripMenuItem, "HilfeToolStripMenuItem")
		'
		'UpdatePrüfenToolStripMenuItem
		'
		Me.UpdatePrüfenToolStripMenuItem.Name = "UpdatePrüfenToolStripMenuItem"
		resources.ApplyResources(Me.UpdatePrüfenToolStripMenuItem, "UpdatePrüfenToolStripMenuItem")
		'
		'DonationToolStripMenuItem
		'
		Me.DonationToolStripMenuItem.Name = "DonationToolStripMenuItem"
		resources.ApplyResources(Me.DonationToolStripMenuItem, "DonationToolStripMenuItem")
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
		'
		'InfoToolStripMenuItem
		'
		Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
		resources.ApplyResources(Me.InfoToolStripMenuItem, "InfoToolStripMenuItem")
		'
		'NeuToolStripButton
		'
		Me.NeuToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		resources.ApplyResources(Me.NeuToolStripButton, "NeuToolStripButton")
		Me.NeuToolStripButton.Name = "NeuToolStripButton"
		'
		'ÖffnenToolStripButton
		'
		Me.ÖffnenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		resources.ApplyResources(Me.ÖffnenToolStripButton, "ÖffnenToolStripButton")
		Me.ÖffnenToolStripButton.Name = "ÖffnenToolStripButton"
		'
		'SpeichernToolStripButton
		'
		Me.SpeichernToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		resources.ApplyResources(Me.SpeichernToolStripButton, "SpeichernToolStripButton")
		Me.SpeichernToolStripButton.Name = "SpeichernToolStripButton"
		'
		'ToolStripButton14
		'
		Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton14.Image = My.Resources.Resources.speichernunter2
		resources.ApplyResources(Me.ToolStripButton14, "ToolStripButton14")
		Me.ToolStripButton14.Name = "ToolStripButton14"
		'
		'DruckenToolStripButton
		'
		Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		resources.ApplyResources(Me.DruckenToolStripButton, "DruckenToolStripButton")
		Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
		'
		'ToolStripButton5
		'
		Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton5.Image = My.Resources.Resources.seitenansicht
		resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
		Me.ToolStripButton5.Name = "ToolStripButton5"
		'
		'ToolStripButton6
		'
		Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton6.Image = My.Resources.Resources.neu
		resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
		Me.ToolStripButton6.Name = "ToolStripButton6"
		'
		'ToolStripButton7
		'
		Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton7.Image = My.Resources.Resources.bearbeiten
		resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
		Me.ToolStripButton7.Name = "ToolStripButton7"
		'
		'ToolStripButton8
		'
		Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton8.Image = My.Resources.Resources.löschen
		resources.ApplyResources(Me.ToolStripButton8, "ToolStripButton8")
		Me.ToolStripButton8.Name = "ToolStripButton8"
		'
		'ToolStripButton12
		'
		Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		resources.ApplyResources(Me.ToolStripButton12, "ToolStripButton12")
		Me.ToolStripButton12.Name = "ToolStripButton12"
		'
		'ToolStripButton13
		'
		Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		resources.ApplyResources(Me.ToolStripButton13, "ToolStripButton13")
		Me.ToolStripButton13.Name = "ToolStripButton13"
		'
		'ToolStripButton9
		'
		Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton9.Image = My.Resources.Resources.text
		resources.ApplyResources(Me.ToolStripButton9, "ToolStripButton9")
		Me.ToolStripButton9.Name = "ToolStripButton9"
		'
		'ToolStripButton10
		'
		Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton10.Image = My.Resources.Resources.hilfe
		resources.ApplyResources(Me.ToolStripButton10, "ToolStripButton10")
		Me.ToolStripButton10.Name = "ToolStripButton10"
		'
		'ToolStripButton11
		'
		Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton11.Image = My.Resources.Resources.exit1
		resources.ApplyResources(Me.ToolStripButton11, "ToolStripButton11")
		Me.ToolStripButton11.Name = "ToolStripButton11"
		'
		'RibbonButton25
		'
		Me.RibbonButton25.Image = My.Resources.Resources.newdocument32
		Me.RibbonButton25.SmallImage = My.Resources.Resources.newdocument32
		resources.ApplyResources(Me.RibbonButton25, "RibbonButton25")
		'
		'RibbonButton26
		'
		Me.RibbonButton26.Image = My.Resources.Resources.open32
		Me.RibbonButton26.SmallImage = My.Resources.Resources.open32
		resources.ApplyResources(Me.RibbonButton26, "RibbonButton26")
		'
		'RibbonButton30
		'
		Me.RibbonButton30.Image = CType(resources.GetObject("RibbonButton30.Image"), System.Drawing.Image)
		Me.RibbonButton30.SmallImage = My.Resources.Resources.save32
		resources.ApplyResources(Me.RibbonButton30, "RibbonButton30")
		'
		'RibbonButton31
		'
		Me.RibbonButton31.Image = CType(resources.GetObject("RibbonButton31.Image"), System.Drawing.Image)
		Me.RibbonButton31.SmallImage = My.Resources.Resources.saveas32
		resources.ApplyResources(Me.RibbonButton31, "RibbonButton31")
		'
		'RibbonButton33
		'
		Me.RibbonButton33.Image = CType(resources.GetObject("RibbonButton33.Image"), System.Drawing.Image)
		Me.RibbonButton33.SmallImage = My.Resources.Resources.Actions_document_print_icon
		resources.ApplyResources(Me.RibbonButton33, "RibbonButton33")
		'
		'RibbonButton34
		'
		Me.RibbonButton34.Image = CType(resources.GetObject("RibbonButton34.Image"), System.Drawing.Image)
		Me.RibbonButton34.SmallImage = My.Resources.Resources._1453578846_Pinion
		resources.ApplyResources(Me.RibbonButton34, "RibbonButton34")
		'
		'RibbonButton35
		'
		Me.RibbonButton35.Image = CType(resources.GetObject("RibbonButton35.Image"), System.Drawing.Image)
		Me.RibbonButton35.SmallImage = My.Resources.Resources.exit3
		resources.ApplyResources(Me.RibbonButton35, "RibbonButton35")
		'
		'RibbonButton32
		'
		Me.RibbonButton32.Image = CType(resources.GetObject("RibbonButton32.Image"), System.Drawing.Image)
		Me.RibbonButton32.SmallImage = CType(resources.GetObject("RibbonButton32.SmallImage"), System.Drawing.Image)
		'
		'RibbonButton38
		'
		Me.RibbonButton38.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonButton38.Image = CType(resources.GetObject("RibbonButton38.Image"), System.Drawing.Image)
		Me.RibbonButton38.SmallImage = CType(resources.GetObject("RibbonButton38.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton38, "RibbonButton38")
		'
		'RibbonButton39
		'
		Me.RibbonButton39.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonButton39.Image = CType(resources.GetObject("RibbonButton39.Image"), System.Drawing.Image)
		Me.RibbonButton39.SmallImage = CType(resources.GetObject("RibbonButton39.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton39, "RibbonButton39")
		'
		'RibbonButton17
		'
		Me.RibbonButton17.Image = CType(resources.GetObject("RibbonButton17.Image"), System.Drawing.Image)
		Me.RibbonButton17.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton17.SmallImage = My.Resources.Resources.öffnen2
		resources.ApplyResources(Me.RibbonButton17, "RibbonButton17")
		'
		'RibbonButton29
		'
		Me.RibbonButton29.Image = CType(resources.GetObject("RibbonButton29.Image"), System.Drawing.Image)
		Me.RibbonButton29.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton29.SmallImage = My.Resources.Resources.speichern
		resources.ApplyResources(Me.RibbonButton29, "RibbonButton29")
		'
		'RibbonButton36
		'
		Me.RibbonButton36.Image = CType(resources.GetObject("RibbonButton36.Image"), System.Drawing.Image)
		Me.RibbonButton36.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton36.SmallImage = My.Resources.Resources.speichernunter1
		resources.ApplyResources(Me.RibbonButton36, "RibbonButton36")
		'
		'RibbonButton37
		'
		Me.RibbonButton37.Image = My.Resources.Resources.exit3
		Me.RibbonButton37.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton37.SmallImage = My.Resources.Resources.exit5
		resources.ApplyResources(Me.RibbonButton37, "RibbonButton37")
		'
		'RibbonButton2
		'
		Me.RibbonButton2.Image = My.Resources.Resources.open32
		Me.RibbonButton2.SmallImage = CType(resources.GetObject("RibbonButton2.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton2, "RibbonButton2")
		'
		'RibbonButton3
		'
		Me.RibbonButton3.Image = My.Resources.Resources.Actions_document_print_icon
		Me.RibbonButton3.SmallImage = CType(resources.GetObject("RibbonButton3.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton3, "RibbonButton3")
		'
		'RibbonButton4
		'
		Me.RibbonButton4.Image = My.Resources.Resources.printpreview32
		Me.RibbonButton4.SmallImage = CType(resources.GetObject("RibbonButton4.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton4, "RibbonButton4")
		'
		'RibbonButton5
		'
		Me.RibbonButton5.Image = My.Resources.Resources._1453578593_Add
		Me.RibbonButton5.SmallImage = CType(resources.GetObject("RibbonButton5.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton5, "RibbonButton5")
		'
		'RibbonButton6
		'
		Me.RibbonButton6.Image = My.Resources.Resources._1453578603_Pencil
		Me.RibbonButton6.SmallImage = CType(resources.GetObject("RibbonButton6.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton6, "RibbonButton6")
		'
		'RibbonButton7
		'
		Me.RibbonButton7.Image = My.Resources.Resources._1453578606_Delete
		Me.RibbonButton7.SmallImage = CType(resources.GetObject("RibbonButton7.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton7, "RibbonButton7")
		'
		'RibbonButton8
		'
		Me.RibbonButton8.Image = My.Resources.Resources._1453578722_down
		Me.RibbonButton8.SmallImage = CType(resources.GetObject("RibbonButton8.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton8, "RibbonButton8")
		'
		'RibbonButton9
		'
		Me.RibbonButton9.Image = My.Resources.Resources._1453578622_top
		Me.RibbonButton9.SmallImage = CType(resources.GetObject("RibbonButton9.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton9, "RibbonButton9")
		'
		'RibbonButton52
		'
		Me.RibbonButton52.Image = CType(resources.GetObject("RibbonButton52.Image"), System.Drawing.Image)
		Me.RibbonButton52.SmallImage = CType(resources.GetObject("RibbonButton52.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton52, "RibbonButton52")
		'
		'RibbonButton53
		'
		Me.RibbonButton53.Image = CType(resources.GetObject("RibbonButton53.Image"), System.Drawing.Image)
		Me.RibbonButton53.SmallImage = CType(resources.GetObject("RibbonButton53.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton53, "RibbonButton53")
		'
		'RibbonButton10
		'
		Me.RibbonButton10.Image = My.Resources.Resources.stylechange32
		Me.RibbonButton10.SmallImage = CType(resources.GetObject("RibbonButton10.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton10, "RibbonButton10")
		'
		'RibbonButton11
		'
		Me.RibbonButton11.Image = My.Resources.Resources._1455325967_Brush2
		Me.RibbonButton11.SmallImage = CType(resources.GetObject("RibbonButton11.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton11, "RibbonButton11")
		'
		'RibbonButton12
		'
		Me.RibbonButton12.Image = My.Resources.Resources._1455325936_Fill
		Me.RibbonButton12.SmallImage = CType(resources.GetObject("RibbonButton12.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton12, "RibbonButton12")
		'
		'RibbonButton13
		'
		Me.RibbonButton13.Image = My.Resources.Resources.table2
		Me.RibbonButton13.SmallImage = CType(resources.GetObject("RibbonButton13.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton13, "RibbonButton13")
		'
		'RibbonButton14
		'
		Me.RibbonButton14.Image = My.Resources.Resources.table41
		Me.RibbonButton14.SmallImage = CType(resources.GetObject("RibbonButton14.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton14, "RibbonButton14")
		'
		'RibbonButton45
		'
		Me.RibbonButton45.Image = CType(resources.GetObject("RibbonButton45.Image"), System.Drawing.Image)
		Me.RibbonButton45.SmallImage = CType(resources.GetObject("RibbonButton45.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton45, "RibbonButton45")
		Me.RibbonButton45.Value = "10"
		'
		'RibbonButton46
		'
		Me.RibbonButton46.Image = CType(resources.GetObject("RibbonButton46.Image"), System.Drawing.Image)
		Me.RibbonButton46.SmallImage = CType(resources.GetObject("RibbonButton46.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton46, "RibbonButton46")
		Me.RibbonButton46.Value = "12"
		'
		'RibbonButton47
		'
		Me.RibbonButton47.Image = CType(resources.GetObject("RibbonButton47.Image"), System.Drawing.Image)
		Me.RibbonButton47.SmallImage = CType(resources.GetObject("RibbonButton47.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton47, "RibbonButton47")
		Me.RibbonButton47.Value = "14"
		'
		'RibbonButton42
		'
		Me.RibbonButton42.DropDownItems.Add(Me.RibbonButton51)
		Me.RibbonButton42.DropDownItems.Add(Me.RibbonButton55)
		Me.RibbonButton42.Image = CType(resources.GetObject("RibbonButton42.Image"), System.Drawing.Image)
		Me.RibbonButton42.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton42.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
		Me.RibbonButton42.SmallImage = CType(resources.GetObject("RibbonButton42.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton42, "RibbonButton42")
		'
		'RibbonButton51
		'
		Me.RibbonButton51.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonButton51.Image = CType(resources.GetObject("RibbonButton51.Image"), System.Drawing.Image)
		Me.RibbonButton51.SmallImage = CType(resources.GetObject("RibbonButton51.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton51, "RibbonButton51")
		'
		'RibbonButton55
		'
		Me.RibbonButton55.Image = CType(resources.GetObject("RibbonButton55.Image"), System.Drawing.Image)
		Me.RibbonButton55.SmallImage = CType(resources.GetObject("RibbonButton55.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton55, "RibbonButton55")
		'
		'RibbonButton44
		'
		Me.RibbonButton44.Image = CType(resources.GetObject("RibbonButton44.Image"), System.Drawing.Image)
		Me.RibbonButton44.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton44.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
		Me.RibbonButton44.SmallImage = CType(resources.GetObject("RibbonButton44.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton44, "RibbonButton44")
		'
		'RibbonButton15
		'
		Me.RibbonButton15.CheckOnClick = True
		Me.RibbonButton15.Image = My.Resources.Resources._1453764965_Bell
		Me.RibbonButton15.SmallImage = CType(resources.GetObject("RibbonButton15.SmallImage"), System.Drawing.Image)
		'
		'RibbonButton16
		'
		Me.RibbonButton16.Image = CType(resources.GetObject("RibbonButton16.Image"), System.Drawing.Image)
		Me.RibbonButton16.SmallImage = CType(resources.GetObject("RibbonButton16.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton16, "RibbonButton16")
		Me.RibbonButton16.Value = "1"
		'
		'RibbonButton49
		'
		Me.RibbonButton49.Image = CType(resources.GetObject("RibbonButton49.Image"), System.Drawing.Image)
		Me.RibbonButton49.SmallImage = CType(resources.GetObject("RibbonButton49.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton49, "RibbonButton49")
		Me.RibbonButton49.Value = "2"
		'
		'RibbonButton50
		'
		Me.RibbonButton50.Image = CType(resources.GetObject("RibbonButton50.Image"), System.Drawing.Image)
		Me.RibbonButton50.SmallImage = CType(resources.GetObject("RibbonButton50.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton50, "RibbonButton50")
		Me.RibbonButton50.Value = "3"
		'
		'RibbonButton48
		'
		Me.RibbonButton48.Image = CType(resources.GetObject("RibbonButton48.Image"), System.Drawing.Image)
		Me.RibbonButton48.SmallImage = CType(resources.GetObject("RibbonButton48.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton48, "RibbonButton48")
		'
		'RibbonButton54
		'
		Me.RibbonButton54.Image = CType(resources.GetObject("RibbonButton54.Image"), System.Drawing.Image)
		Me.RibbonButton54.SmallImage = CType(resources.GetObject("RibbonButton54.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton54, "RibbonButton54")
		'
		'RibbonButton40
		'
		Me.RibbonButton40.Image = CType(resources.GetObject("RibbonButton40.Image"), System.Drawing.Image)
		Me.RibbonButton40.SmallImage = CType(resources.GetObject("RibbonButton40.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton40, "RibbonButton40")
		'
		'RibbonButton41
		'
		Me.RibbonButton41.Image = CType(resources.GetObject("RibbonButton41.Image"), System.Drawing.Image)
		Me.RibbonButton41.SmallImage = CType(resources.GetObject("RibbonButton41.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton41, "RibbonButton41")
		'
		'RibbonButton43
		'
		Me.RibbonButton43.CheckOnClick = True
		Me.RibbonButton43.Image = My.Resources.Resources._1453764859_Music
		Me.RibbonButton43.SmallImage = CType(resources.GetObject("RibbonButton43.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton43, "RibbonButton43")
		'
		'RibbonButton18
		'
		Me.RibbonButton18.Image = My.Resources.Resources._1453578846_Pinion
		Me.RibbonButton18.SmallImage = CType(resources.GetObject("RibbonButton18.SmallImage"), System.Drawing.Image)
		'
		'RibbonButton19
		'
		Me.RibbonButton19.Image = My.Resources.Resources._1453578612_Help
		Me.RibbonButton19.SmallImage = CType(resources.GetObject("RibbonButton19.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton19, "RibbonButton19")
		'
		'RibbonButton20
		'
		Me.RibbonButton20.Image = My.Resources.Resources.update
		Me.RibbonButton20.SmallImage = CType(resources.GetObject("RibbonButton20.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton20, "RibbonButton20")
		'
		'RibbonButton21
		'
		Me.RibbonButton21.Image = My.Resources.Resources.spende3
		Me.RibbonButton21.SmallImage = CType(resources.GetObject("RibbonButton21.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton21, "RibbonButton21")
		'
		'RibbonButton22
		'
		Me.RibbonButton22.Image = My.Resources.Resources._1453864843_Info
		Me.RibbonButton22.SmallImage = CType(resources.GetObject("RibbonButton22.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton22, "RibbonButton22")
		'
		'RibbonButton23
		'
		Me.RibbonButton23.Image = CType(resources.GetObject("RibbonButton23.Image"), System.Drawing.Image)
		Me.RibbonButton23.SmallImage = CType(resources.GetObject("RibbonButton23.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton23, "RibbonButton23")
		'
		'RibbonOrbMenuItem1
		'
		Me.RibbonOrbMenuItem1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonOrbMenuItem1.Image = My.Resources.Resources.newdocument32
		Me.RibbonOrbMenuItem1.SmallImage = My.Resources.Resources.newdocument32
		resources.ApplyResources(Me.RibbonOrbMenuItem1, "RibbonOrbMenuItem1")
		'
		'RibbonOrbMenuItem2
		'
		Me.RibbonOrbMenuItem2.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonOrbMenuItem2.Image = My.Resources.Resources.open32
		Me.RibbonOrbMenuItem2.SmallImage = My.Resources.Resources.open32
		resources.ApplyResources(Me.RibbonOrbMenuItem2, "RibbonOrbMenuItem2")
		'
		'RibbonOrbMenuItem3
		'
		Me.RibbonOrbMenuItem3.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonOrbMenuItem3.Image = My.Resources.Resources.save32
		Me.RibbonOrbMenuItem3.SmallImage = My.Resources.Resources.save32
		resources.ApplyResources(Me.RibbonOrbMenuItem3, "RibbonOrbMenuItem3")
		'
		'RibbonOrbMenuItem4
		'
		Me.RibbonOrbMenuItem4.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonOrbMenuItem4.Image = My.Resources.Resources.saveas32
		Me.RibbonOrbMenuItem4.SmallImage = My.Resources.Resources.saveas32
		resources.ApplyResources(Me.RibbonOrbMenuItem4, "RibbonOrbMenuItem4")
		'
		'RibbonOrbMenuItem5
		'
		Me.RibbonOrbMenuItem5.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
		Me.RibbonOrbMenuItem5.Image = My.Resources.Resources.Actions_document_print_icon
		Me.RibbonOrbMenuItem5.SmallImage = My.Resources.Resources.Actions_document_print_icon
		resources.ApplyResources(Me.RibbonOrbMenuItem5, "RibbonOrbMenuItem5")
		'
		'RibbonButton1
		'
		Me.RibbonButton1.Image = CType(resources.GetObject("RibbonButton1.Image"), System.Drawing.Image)
		Me.RibbonButton1.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton1.SmallImage = CType(resources.GetObject("RibbonButton1.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton1, "RibbonButton1")
		Me.RibbonButton1.ToolTipTitle = "de"
		Me.RibbonButton1.Value = ""
		'
		'RibbonButton24
		'
		Me.RibbonButton24.Image = CType(resources.GetObject("RibbonButton24.Image"), System.Drawing.Image)
		Me.RibbonButton24.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton24.SmallImage = CType(resources.GetObject("RibbonButton24.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton24, "RibbonButton24")
		'
		'RibbonButton27
		'
		Me.RibbonButton27.DropDownItems.Add(Me.RibbonButton28)
		Me.RibbonButton27.Image = CType(resources.GetObject("RibbonButton27.Image"), System.Drawing.Image)
		Me.RibbonButton27.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
		Me.RibbonButton27.SmallImage = CType(resources.GetObject("RibbonButton27.SmallImage"), System.Drawing.Image)
		Me.RibbonButton27.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
		resources.ApplyResources(Me.RibbonButton27, "RibbonButton27")
		'
		'RibbonButton28
		'
		Me.RibbonButton28.Image = CType(resources.GetObject("RibbonButton28.Image"), System.Drawing.Image)
		Me.RibbonButton28.SmallImage = CType(resources.GetObject("RibbonButton28.SmallImage"), System.Drawing.Image)
		resources.ApplyResources(Me.RibbonButton28, "RibbonButton28")
		'
		'RibbonButton56
		'
		Me.RibbonButton56.Image = My.Resources.Resources.save32
		Me.RibbonButton56.SmallImage = My.Resources.Resources.save32
		'
		'$this
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Ribbon1)
		Me.Controls.Add(Me.ToolStrip2)
		Me.Controls.Add(Me.adresselöschen)
		Me.Controls.Add(Me.adresseändern)
		Me.Controls.Add(Me.neueadresse)
		Me.Controls.Add(Me.ToolStrip1)
		Me.Controls.Add(Me.StatusStrip1)
		Me.Controls.Add(Me.Label4)
		Me.Name = "Aufgaben4"
		Me.ToolStrip1.ResumeLayout(False)
		Me.ToolStrip1.PerformLayout()
		Me.StatusStrip1.ResumeLayout(False)
		Me.StatusStrip1.PerformLayout()
		Me.ContextMenuStrip1.ResumeLayout(False)
		Me.ToolStrip2.ResumeLayout(False)
		Me.ToolStrip2.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.TabControl1.ResumeLayout(False)
		Me.prioa.ResumeLayout(False)
		Me.prioa.PerformLayout()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.priob.ResumeLayout(False)
		Me.priob.PerformLayout()
		CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.prioc.ResumeLayout(False)
		Me.prioc.PerformLayout()
		CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Erledigt.ResumeLayout(False)
		CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents neueadresse As System.Windows.Forms.Button
    Friend WithEvents adresseändern As System.Windows.Forms.Button
    Friend WithEvents adresselöschen As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeueAdresseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÄnderncontextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschencontextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpalteLöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortierencontextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachObenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachUntenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpaltenUmbenennenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Ribbon1 As System.Windows.Forms.Ribbon
    Friend WithEvents RibbonTab1 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel1 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel3 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonTab2 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel4 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel5 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel6 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonTab3 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel7 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel9 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonTab4 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel10 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel11 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel12 As System.Windows.Forms.RibbonPanel
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernUnterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeitenansichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsKontakteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutlookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BeendenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeueAdresseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÄndernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpalteLöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachObenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachUntenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SchriftartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchriftfarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HintergrunfarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÜberschriftenumbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErinnerungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TonAusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglischToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StandardeinstellungToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatePrüfenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ÖffnenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SpeichernToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RibbonButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton3 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton4 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton5 As System.Windows.Forms.RibbonButton
    Friend BT_venden As New System.Windows.Forms.Button
End Class
