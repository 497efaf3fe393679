' Stand-in for the Krypton Toolkit (ComponentFactory.Krypton.Toolkit), which no registry serves.
' Only the types and members the program calls, built on the Windows Forms controls: ButtonSpecs
' appear as plain buttons, headings as labels, context menus as ContextMenuStrips. Palette and
' StateCommon properties that only style are plain holders.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' Everything here is built from Windows Forms controls. Each ButtonSpec owns a real Button,
    ''' and a ButtonSpecCollection, made with its host control, inserts that button into the host as
    ''' each spec is added. The button is docked right unless the host is a FlowLayoutPanel.
    ''' Clicking the button calls PerformClick, which does nothing while Enabled is
    ''' ButtonEnabled.False; otherwise it shows the spec's KryptonContextMenu below the button and
    ''' then raises Click. A KryptonContextMenu builds a new ContextMenuStrip on each Show by asking
    ''' every item to add its ToolStrip items, and KryptonContextMenuItems hands that on to its own
    ''' items.
    ''' </summary>
    Public Enum PaletteButtonSpecStyle
        Generic
        ArrowRight
        RibbonExpand
        RibbonMinimize
    End Enum

    Public Enum ButtonEnabled
        Container
        [True]
        [False]
    End Enum

    <Flags()> Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    Public Enum LabelStyle
        NormalControl
        BoldControl
        ItalicControl
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
        GroupBoxSuper
        ButtonStandalone
    End Enum

    Public Enum VisualOrientation
        Top
        Bottom
    End Enum

    Public Enum PaletteButtonStyle
        Inherit
        FormClose
    End Enum

    Public Enum PaletteRelativeEdgeAlign
        Inherit
        Near
        Far
    End Enum

    Public Enum PaletteImageStyle
        Inherit
        CenterLeft
    End Enum

    ''' <summary>Style holders: nothing is drawn from them.</summary>
    Public Class PaletteBack
        Public Property Color1 As Color
        Public Property Image As Image
        Public Property ImageStyle As PaletteImageStyle
    End Class

    Public Class PaletteBorder
        Public Property DrawBorders As PaletteDrawBorders
    End Class

    Public Class PaletteState
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
    End Class

    Public Class PaletteComboStates
        Public ReadOnly Property ComboBox As New PaletteState
    End Class

    ''' <summary>Text and image of a control, and headings shown as the control's text.</summary>
    Public Class KryptonValues
        Private ReadOnly owner As Control

        Public Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Heading As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return CObj(owner).Image
            End Get
            Set(ByVal value As Image)
                CObj(owner).Image = value
            End Set
        End Property

        Public Property Description As String
    End Class

    ''' <summary>A button shown on a form, header or box; Click also opens its KryptonContextMenu.</summary>
    <ToolboxItem(False)> Public Class ButtonSpec
        Inherits Component

        Public Event Click As EventHandler
        Friend ReadOnly Tlačítko As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlatStyle = FlatStyle.Flat, .Margin = New Padding(1), .MinimumSize = New Size(22, 20)}
        Private _text As String = ""
        Private _type As PaletteButtonSpecStyle
        Private _enabled As ButtonEnabled

        Public Sub New()
            Tlačítko.TextImageRelation = TextImageRelation.ImageBeforeText
            AddHandler Tlačítko.Click, Sub() PerformClick()
        End Sub

        Public Property KryptonContextMenu As KryptonContextMenu
        Public Property UniqueName As String
        Public Property Style As PaletteButtonStyle
        Public Property Edge As PaletteRelativeEdgeAlign

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Zobraz()
            End Set
        End Property

        Public Property Type As PaletteButtonSpecStyle
            Get
                Return _type
            End Get
            Set(ByVal value As PaletteButtonSpecStyle)
                _type = value
                Zobraz()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Tlačítko.Image
            End Get
            Set(ByVal value As Image)
                Tlačítko.Image = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Tlačítko.Visible
            End Get
            Set(ByVal value As Boolean)
                Tlačítko.Visible = value
            End Set
        End Property

        Public Property Enabled As ButtonEnabled
            Get
                Return _enabled
            End Get
            Set(ByVal value As ButtonEnabled)
                _enabled = value
                Tlačítko.Enabled = value <> ButtonEnabled.False
            End Set
        End Property

        ''' <summary>What a click does: opens the menu, then raises Click; nothing when disabled.</summary>
        Public Sub PerformClick()
            If _enabled = ButtonEnabled.False Then Exit Sub
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(Tlačítko)
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Private Sub Zobraz()
            Dim značka As String = ""
            Select Case _type
                Case PaletteButtonSpecStyle.ArrowRight : značka = ChrW(&H25BA)
                Case PaletteButtonSpecStyle.RibbonExpand : značka = ChrW(&H25BC)
                Case PaletteButtonSpecStyle.RibbonMinimize : značka = ChrW(&H25B2)
            End Select
            Tlačítko.Text = If(_text = "", značka, _text)
        End Sub
    End Class

    Public Class ButtonSpecAny
        Inherits ButtonSpec
    End Class

    Public Class ButtonSpecHeaderGroup
        Inherits ButtonSpec
    End Class

    ''' <summary>Puts each added ButtonSpec's button into the host control.</summary>
    Public Class ButtonSpecCollection(Of T As ButtonSpec)
        Inherits Collection(Of T)

        Private ReadOnly host As Control

        Public Sub New(ByVal host As Control)
            Me.host = host
        End Sub

        Public Sub AddRange(ByVal specs As T())
            For Each spec As T In specs
                Add(spec)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If Not TypeOf host Is FlowLayoutPanel Then item.Tlačítko.Dock = DockStyle.Right
            host.Controls.Add(item.Tlačítko)
        End Sub
    End Class

    ''' <summary>The form's ButtonSpecs stand in a strip along its top.</summary>
    Public Class KryptonForm
        Inherits Form

        ''' <summary>
        ''' The form's ButtonSpecs go into this strip inside the client area, which joins the form
        ''' only in OnLoad and takes height from the docked content, whereas Krypton draws a form's
        ''' ButtonSpecs in its title bar.
        ''' </summary>
        Private ReadOnly lišta As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
        Public ReadOnly Property ButtonSpecs As New ButtonSpecCollection(Of ButtonSpecAny)(lišta)

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Added last, the strip is docked first, above the designer's docked controls.
            If ButtonSpecs.Count > 0 AndAlso lišta.Parent Is Nothing Then Controls.Add(lišta)
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class KryptonManager
        Inherits Component
    End Class

    Public Class KryptonPalette
        Inherits Component
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property StateCommon As New PaletteBack

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonGroup
        Inherits Panel

        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(Panel)
        End Sub
    End Class

    ''' <summary>A group box whose caption is Values.Heading; its controls go into Panel.</summary>
    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Values As KryptonValues
        Public Property CaptionStyle As LabelStyle
        Public Property GroupBackStyle As PaletteBackStyle

        Public Sub New()
            Values = New KryptonValues(Me)
            Controls.Add(Panel)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A primary header (heading and ButtonSpecs), a secondary heading below it and the Panel
    ''' that holds the controls.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly záhlaví As New Panel With {.Dock = DockStyle.Top, .Height = 28, .BackColor = SystemColors.ActiveCaption}
        Private ReadOnly nadpis As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .ImageAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly podnadpis As New Label With {.Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly tlačítka As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft, .WrapContents = False}
        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property ButtonSpecs As New ButtonSpecCollection(Of ButtonSpecHeaderGroup)(tlačítka)
        Public ReadOnly Property ValuesPrimary As New KryptonValues(nadpis)
        Public ReadOnly Property ValuesSecondary As New KryptonValues(podnadpis)
        ''' <summary>
        ''' Only stored: the secondary heading stays docked under the primary header whatever this
        ''' holds, while in Krypton the value Bottom moves the secondary header to the foot of the
        ''' group.
        ''' </summary>
        Public Property HeaderPositionSecondary As VisualOrientation

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            nadpis.Font = New Font(nadpis.Font, FontStyle.Bold)
            záhlaví.Controls.Add(nadpis)
            záhlaví.Controls.Add(tlačítka)
            Controls.Add(Panel)
            Controls.Add(podnadpis)
            Controls.Add(záhlaví)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public ReadOnly Property Values As KryptonValues
        Public Property LabelStyle As LabelStyle

        Public Sub New()
            Values = New KryptonValues(Me)
        End Sub
    End Class

    Public Class KryptonHeader
        Inherits KryptonLabel
    End Class

    Public Class KryptonBorderEdge
        Inherits Control
    End Class

    Public Class KryptonButton
        Inherits Button

        Public ReadOnly Property Values As KryptonValues

        Public Sub New()
            Values = New KryptonValues(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    ''' <summary>A button that keeps Checked; a click turns it over.</summary>
    Public Class KryptonCheckButton
        Inherits KryptonButton

        Private _checked As Boolean

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>
    ''' Empty in this stub, so nothing unchecks the other buttons of a set; Krypton's
    ''' KryptonCheckSet keeps only one of its check buttons checked at a time.
    ''' </summary>
    Public Class KryptonCheckSet
        Inherits Component
    End Class

    Public Class KryptonColorButton
        Inherits KryptonButton
    End Class

    Public Class KryptonDropButton
        Inherits KryptonButton

        Public Property KryptonContextMenu As KryptonContextMenu

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(Me)
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public ReadOnly Property Values As KryptonValues

        Public Sub New()
            Values = New KryptonValues(Me)
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox

        Public ReadOnly Property ButtonSpecs As ButtonSpecCollection(Of ButtonSpecAny)

        Public Sub New()
            ButtonSpecs = New ButtonSpecCollection(Of ButtonSpecAny)(Me)
        End Sub
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public ReadOnly Property ButtonSpecs As ButtonSpecCollection(Of ButtonSpecAny)
        Public ReadOnly Property StateCommon As New PaletteComboStates

        Public Sub New()
            ButtonSpecs = New ButtonSpecCollection(Of ButtonSpecAny)(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown
    End Class

    Public Class KryptonTrackBar
        Inherits TrackBar

        Public Sub New()
            ' Keeps the size the designer gives; TrackBar's AutoSize would widen it to 45 px.
            AutoSize = False
        End Sub

        Public Property BackStyle As PaletteBackStyle
        Public Property DrawBackground As Boolean
    End Class

    Public Class KryptonBreadCrumbItem
        Inherits Component
    End Class

    ''' <summary>Builds a ContextMenuStrip from its items each time it is shown.</summary>
    Public Class KryptonContextMenu
        Inherits Component

        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Public Sub Show(ByVal u As Control)
            Dim menu As New ContextMenuStrip
            For Each položka As KryptonContextMenuItemBase In Items
                položka.Přidej(menu.Items)
            Next
            menu.Show(u, New Point(0, u.Height))
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        Inherits Component

        Friend MustOverride Sub Přidej(ByVal položky As ToolStripItemCollection)
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase

        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Friend Overrides Sub Přidej(ByVal položky As ToolStripItemCollection)
            For Each položka As KryptonContextMenuItemBase In Items
                položka.Přidej(položky)
            Next
        End Sub
    End Class

    Public Class KryptonContextMenuHeading
        Inherits KryptonContextMenuItemBase

        Public Property Text As String

        Friend Overrides Sub Přidej(ByVal položky As ToolStripItemCollection)
            Dim nadpis As New ToolStripLabel(Text)
            nadpis.Font = New Font(nadpis.Font, FontStyle.Bold)
            položky.Add(nadpis)
        End Sub
    End Class

    Public Class KryptonContextMenuSeparator
        Inherits KryptonContextMenuItemBase

        Friend Overrides Sub Přidej(ByVal položky As ToolStripItemCollection)
            položky.Add(New ToolStripSeparator)
        End Sub
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase

        Public Event Click As EventHandler
        Public Property Text As String
        Public Property Image As Image

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub Přidej(ByVal položky As ToolStripItemCollection)
            položky.Add(Text, Image, Sub() PerformClick())
        End Sub
    End Class

    ''' <summary>Offers the images of ImageList; picking one sets SelectedIndex.</summary>
    Public Class KryptonContextMenuImageSelect
        Inherits KryptonContextMenuItemBase

        Public Event SelectedIndexChanged As EventHandler
        Public Property ImageList As ImageList
        Private _selectedIndex As Integer = -1

        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(ByVal value As Integer)
                If value = _selectedIndex Then Exit Property
                _selectedIndex = value
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Sub Přidej(ByVal položky As ToolStripItemCollection)
            For i As Integer = 0 To ImageList.Images.Count - 1
                Dim index As Integer = i
                položky.Add("", ImageList.Images(i), Sub() SelectedIndex = index)
            Next
        End Sub
    End Class

    Public Class KryptonMessageBox
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

End Namespace
