' Stand-in for the Office-style ribbon control library the designer of Aufgaben 4 uses (no
' registry serves it). A plain working ribbon built from Windows Forms tool strips, with only the
' members the project calls: tab headers, the selected tab's panels, an orb menu and a quick
' access toolbar; buttons, combo boxes, labels, separators, groups and button lists.
Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace System.Windows.Forms

    Public Enum RibbonOrbStyle
        Office_2007
        Office_2010
    End Enum

    Public Enum RibbonTheme
        Blue
    End Enum

    Public Enum RibbonPanelFlowDirection
        Bottom
        Right
    End Enum

    Public Enum RibbonElementSizeMode
        None
        DropDown
        Compact
        Medium
        Large
    End Enum

    Public Enum RibbonArrowDirection
        Down
        Left
    End Enum

    Public Enum RibbonButtonStyle
        Normal
        DropDown
    End Enum

    Public Class RibbonForm
        Inherits Form
    End Class

    ''' <summary>A list of ribbon items that tells its owner when an item is added.</summary>
    Public Class RibbonItemCollection
        Inherits Collection(Of RibbonItem)
        Friend Changed As Action

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonItem)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    ''' <summary>Base of every ribbon element; View is the tool strip item that shows it.</summary>
    Public MustInherit Class RibbonItem
        Private _text As String
        Private _image, _smallImage As Image
        Private _enabled As Boolean = True
        Private _checked As Boolean
        Friend View As ToolStripItem
        Friend Klein As Boolean

        Public Property Value As String
        Public Property ToolTipTitle As String
        ''' <summary>
        ''' MaxSizeMode and MinSizeMode are only stored here, and every item keeps one size, unlike
        ''' the library, which switches items between these size modes as the ribbon narrows.
        ''' </summary>
        Public Property MaxSizeMode As RibbonElementSizeMode
        Public Property MinSizeMode As RibbonElementSizeMode

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Zeigen()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                Zeigen()
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return _smallImage
            End Get
            Set(ByVal value As Image)
                _smallImage = value
                Zeigen()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Zeigen()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                Zeigen()
            End Set
        End Property

        ''' <summary>Creates the tool strip item that shows this element.</summary>
        Friend MustOverride Function Erzeugen() As ToolStripItem

        Friend Function Darstellen(ByVal klein As Boolean) As ToolStripItem
            Me.Klein = klein
            View = Erzeugen()
            Zeigen()
            Return View
        End Function

        ''' <summary>Shows the current text, picture and state on the view.</summary>
        Friend Overridable Sub Zeigen()
            If View Is Nothing Then Return
            View.Text = _text
            View.Enabled = _enabled
            If Not TypeOf View Is ToolStripComboBox Then View.Image = If(Klein AndAlso _smallImage IsNot Nothing, _smallImage, _image)
            If TypeOf View Is ToolStripButton Then CType(View, ToolStripButton).Checked = _checked
            If TypeOf View Is ToolStripMenuItem Then CType(View, ToolStripMenuItem).Checked = _checked
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonItem
        Public Event Click As EventHandler
        Public Property CheckOnClick As Boolean
        Public Property Style As RibbonButtonStyle
        Public Property DropDownArrowDirection As RibbonArrowDirection
        Public ReadOnly Property DropDownItems As New RibbonItemCollection

        ''' <summary>What a mouse click on the button does: toggle when CheckOnClick, then Click.</summary>
        Public Sub PerformClick()
            If CheckOnClick Then Checked = Not Checked
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Function Erzeugen() As ToolStripItem
            Dim ansicht As ToolStripItem
            If DropDownItems.Count > 0 Then
                Dim split As New ToolStripSplitButton
                For Each eintrag As RibbonItem In DropDownItems
                    split.DropDownItems.Add(Menueeintrag(eintrag))
                Next
                AddHandler split.ButtonClick, Sub() PerformClick()
                ansicht = split
            ElseIf Klein Then
                ansicht = New ToolStripButton With {.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText}
                AddHandler ansicht.Click, Sub() PerformClick()
            Else
                ansicht = New ToolStripButton With {.TextImageRelation = TextImageRelation.ImageAboveText}
                AddHandler ansicht.Click, Sub() PerformClick()
            End If
            Return ansicht
        End Function

        ''' <summary>A menu entry for an element of a drop-down or of the orb menu.</summary>
        Friend Shared Function Menueeintrag(ByVal eintrag As RibbonItem) As ToolStripItem
            If TypeOf eintrag Is RibbonSeparator Then Return New ToolStripSeparator
            Dim menue As New ToolStripMenuItem
            eintrag.Klein = True
            eintrag.View = menue
            eintrag.Zeigen()
            Dim knopf = TryCast(eintrag, RibbonButton)
            If knopf IsNot Nothing Then AddHandler menue.Click, Sub() knopf.PerformClick()
            Return menue
        End Function
    End Class

    Public Class RibbonOrbMenuItem
        Inherits RibbonButton
    End Class

    Public Class RibbonLabel
        Inherits RibbonItem

        Friend Overrides Function Erzeugen() As ToolStripItem
            Return New ToolStripLabel
        End Function
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem

        Friend Overrides Function Erzeugen() As ToolStripItem
            Return New ToolStripSeparator
        End Function
    End Class

    Public Class RibbonComboBox
        Inherits RibbonItem
        Public Event TextBoxTextChanged As EventHandler
        Public ReadOnly Property DropDownItems As New RibbonItemCollection
        Public Property DrawIconsBar As Boolean
        Public Property TextBoxWidth As Integer = 100
        Private _textBoxText As String
        Private _selectedItem As RibbonItem
        Private _waehlt As Boolean

        Public Sub New()
            DropDownItems.Changed = AddressOf Auflisten
        End Sub

        Public Property TextBoxText As String
            Get
                Return _textBoxText
            End Get
            Set(ByVal value As String)
                _textBoxText = value
                Zeigen()
            End Set
        End Property

        ''' <summary>The chosen item; an item from outside the list is kept and shown as well.</summary>
        Public Property SelectedItem As RibbonItem
            Get
                Return _selectedItem
            End Get
            Set(ByVal value As RibbonItem)
                _selectedItem = value
                If value IsNot Nothing Then _textBoxText = value.Text
                Zeigen()
                RaiseEvent TextBoxTextChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The Value of the selected item; setting it selects the item with that Value.</summary>
        Public Property SelectedValue As String
            Get
                Return If(_selectedItem Is Nothing, Nothing, _selectedItem.Value)
            End Get
            Set(ByVal value As String)
                For Each eintrag As RibbonItem In DropDownItems
                    If eintrag.Value = value Then SelectedItem = eintrag
                Next
            End Set
        End Property

        Friend Overrides Function Erzeugen() As ToolStripItem
            Dim box As New ToolStripComboBox
            AddHandler box.SelectedIndexChanged,
                Sub()

                    If Not _waehlt AndAlso box.SelectedIndex >= 0 Then SelectedItem = DropDownItems(box.SelectedIndex)
                End Sub
            View = box
            Auflisten()
            Return box
        End Function

        Private Sub Auflisten()
            Dim box = TryCast(View, ToolStripComboBox)
            If box Is Nothing Then Return
            _waehlt = True
            box.Items.Clear()
            For Each eintrag As RibbonItem In DropDownItems
                box.Items.Add(eintrag.Text)
            Next
            _waehlt = False
            Zeigen()
        End Sub

        Friend Overrides Sub Zeigen()
            MyBase.Zeigen()
            Dim box = TryCast(View, ToolStripComboBox)
            If box Is Nothing Then Return
            _waehlt = True
            box.SelectedIndex = DropDownItems.IndexOf(_selectedItem)
            box.Text = _textBoxText
            _waehlt = False
        End Sub
    End Class

    Public Class RibbonItemGroup
        Inherits RibbonItem
        Public ReadOnly Property Items As New RibbonItemCollection

        ''' <summary>
        ''' A group makes no view of its own; the panel lines its Items up on its tool strip, unlike
        ''' the library's RibbonItemGroup, which draws them as one bordered row.
        ''' </summary>
        Friend Overrides Function Erzeugen() As ToolStripItem
            Return Nothing
        End Function
    End Class

    Public Class RibbonButtonList
        Inherits RibbonItem
        Public ReadOnly Property Buttons As New RibbonItemCollection
        ''' <summary>
        ''' These layout settings are only stored; the panel puts the Buttons one after another on
        ''' its tool strip, unlike the library's RibbonButtonList, which draws them as its own
        ''' gallery with scroll buttons.
        ''' </summary>
        Public Property ButtonsSizeMode As RibbonElementSizeMode
        Public Property FlashIntervall As Integer
        Public Property FlowToBottom As Boolean
        Public Property ItemsSizeInDropwDownMode As Size

        Friend Overrides Function Erzeugen() As ToolStripItem
            Return Nothing
        End Function
    End Class

    Public Class RibbonPanel
        Private _text As String
        Private _titel As ToolStripLabel
        Public Event ButtonMoreClick As EventHandler
        Public ReadOnly Property Items As New RibbonItemCollection
        Public Property FlowsTo As RibbonPanelFlowDirection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If _titel IsNot Nothing Then _titel.Text = value
            End Set
        End Property

        ''' <summary>A tool strip with the panel's items, its title and its launcher button.</summary>
        Friend Function Darstellen() As ToolStrip
            Dim leiste As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .AutoSize = True}
            Einreihen(leiste, Items)
            leiste.Items.Add(New ToolStripSeparator)
            _titel = New ToolStripLabel(_text) With {.ForeColor = SystemColors.GrayText}
            leiste.Items.Add(_titel)
            Dim mehr As New ToolStripButton("↘") With {.ToolTipText = _text}
            AddHandler mehr.Click, Sub() RaiseEvent ButtonMoreClick(Me, EventArgs.Empty)
            leiste.Items.Add(mehr)
            Return leiste
        End Function

        Private Shared Sub Einreihen(ByVal leiste As ToolStrip, ByVal liste As IEnumerable(Of RibbonItem))
            For Each eintrag As RibbonItem In liste
                If TypeOf eintrag Is RibbonItemGroup Then
                    Einreihen(leiste, CType(eintrag, RibbonItemGroup).Items)
                ElseIf TypeOf eintrag Is RibbonButtonList Then
                    Einreihen(leiste, CType(eintrag, RibbonButtonList).Buttons)
                Else
                    leiste.Items.Add(eintrag.Darstellen(False))
                End If
            Next
        End Sub
    End Class

    Public Class RibbonTab
        Private _text As String
        Friend Kopf As ToolStripButton
        Public ReadOnly Property Panels As New List(Of RibbonPanel)

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Kopf IsNot Nothing Then Kopf.Text = value
            End Set
        End Property
    End Class

    Public Class RibbonOrbDropDown
        Public ReadOnly Property MenuItems As New RibbonItemCollection
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderRoundness As Integer
        Public Property Location As Point
        Public Property Size As Size
        Public Property TabIndex As Integer
        Public Property Name As String
    End Class

    Public Class RibbonQuickAccessToolbar
        Private _visible As Boolean = True
        Friend Ansichten As New List(Of ToolStripItem)
        Public ReadOnly Property Items As New RibbonItemCollection
        Public ReadOnly Property DropDownButtonItems As New RibbonItemCollection

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                For Each ansicht In Ansichten
                    ansicht.Visible = value
                Next
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The ribbon: a head strip with the orb menu, the quick access buttons and the tab headers,
    ''' and below it the panels of the selected tab side by side.
    ''' </summary>
    Public Class Ribbon
        Inherits Control
        Private _orbText As String
        Private ReadOnly _kopf As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .ShowItemToolTips = False}
        Private ReadOnly _flaeche As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        Private _orb As ToolStripDropDownButton
        Public ReadOnly Property Tabs As New List(Of RibbonTab)
        Public ReadOnly Property OrbDropDown As New RibbonOrbDropDown
        Public ReadOnly Property QuickAcessToolbar As New RibbonQuickAccessToolbar
        ''' <summary>
        ''' Minimized is only stored in this stub and the panels stay shown, unlike the library's
        ''' Ribbon, which collapses to its tab headers when it is set.
        ''' </summary>
        Public Property Minimized As Boolean
        Public Property OrbImage As Image
        ''' <summary>
        ''' OrbStyle, and ThemeColor below, are only stored; the look comes from the tool strips'
        ''' own renderer, unlike the library, which draws its orb and colours from them.
        ''' </summary>
        Public Property OrbStyle As RibbonOrbStyle
        Public Property RibbonTabFont As Font
        Public Property TabsMargin As Padding
        Public Property ThemeColor As RibbonTheme

        Public Sub New()
            Dock = DockStyle.Top
            Height = 100
            Controls.Add(_flaeche)
            Controls.Add(_kopf)
        End Sub

        Public Property OrbText As String
            Get
                Return _orbText
            End Get
            Set(ByVal value As String)
                _orbText = value
                If _orb IsNot Nothing Then _orb.Text = value
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If _orb IsNot Nothing Then Return
            _orb = New ToolStripDropDownButton(_orbText) With {.Font = New Font(Font, FontStyle.Bold)}
            For Each eintrag As RibbonItem In OrbDropDown.MenuItems
                _orb.DropDownItems.Add(RibbonButton.Menueeintrag(eintrag))
            Next
            _kopf.Items.Add(_orb)
            For Each eintrag As RibbonItem In QuickAcessToolbar.Items
                Dim ansicht = eintrag.Darstellen(True)
                ansicht.Visible = QuickAcessToolbar.Visible
                QuickAcessToolbar.Ansichten.Add(ansicht)
                _kopf.Items.Add(ansicht)
            Next
            _kopf.Items.Add(New ToolStripSeparator)
            For Each tab As RibbonTab In Tabs
                Dim diese = tab
                tab.Kopf = New ToolStripButton(tab.Text)
                AddHandler tab.Kopf.Click, Sub() Waehlen(diese)
                _kopf.Items.Add(tab.Kopf)
            Next
            If Tabs.Count > 0 Then Waehlen(Tabs(0))
        End Sub

        ''' <summary>Shows the panels of the given tab.</summary>
        Private Sub Waehlen(ByVal tab As RibbonTab)
            For Each t As RibbonTab In Tabs
                t.Kopf.Checked = t Is tab
            Next
            _flaeche.Controls.Clear()
            For Each panel As RibbonPanel In tab.Panels
                _flaeche.Controls.Add(panel.Darstellen())
            Next
        End Sub
    End Class

End Namespace
