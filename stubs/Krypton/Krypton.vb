' A small stand-in for the Krypton Toolkit UI library (ComponentFactory.Krypton.Toolkit), which no
' package registry serves here. It is built on plain Windows Forms controls and holds only the
' types and members this program uses. Palettes keep the values the designers give them but are
' not drawn: the controls look like the plain Windows Forms controls they are built on.
'
' Rules kept from the real library:
' - On every control with Values, Text and Values.Text are one value (Values reads and writes the
'   control's own Text); KryptonGroupBox.Values.Heading is its Text, the group box caption.
' - A KryptonCheckButton toggles on click; in a KryptonCheckSet at most one button is checked, and
'   clicking the checked one leaves it checked.
' - A KryptonDropButton shows its KryptonContextMenu below itself when clicked. The menu is shown
'   as a ContextMenuStrip built from its items each time it opens.

Namespace ComponentFactory.Krypton.Toolkit

#Region "Enums"

    Public Enum InheritBool
        Inherit = 0
        [True] = 1
        [False] = 2
    End Enum

    <Flags>
    Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        TopBottom = 3
        Left = 4
        TopLeft = 5
        BottomLeft = 6
        TopBottomLeft = 7
        Right = 8
        TopRight = 9
        BottomRight = 10
        TopBottomRight = 11
        LeftRight = 12
        TopLeftRight = 13
        BottomLeftRight = 14
        All = 15
        Inherit = 16
    End Enum

    Public Enum PaletteRelativeAlign
        Inherit = -1
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum PaletteGraphicsHint
        Inherit = -1
        None = 0
        AntiAlias = 1
    End Enum

    Public Enum ButtonStyle
        Standalone = 0
        Alternate = 1
        LowProfile = 2
    End Enum

    Public Enum LabelStyle
        NormalControl = 0
        BoldControl = 1
        ItalicControl = 2
        TitleControl = 3
        NormalPanel = 4
        BoldPanel = 5
        ItalicPanel = 6
        TitlePanel = 7
    End Enum

    ' The real enum has many more members; these keep the real numbers, which the designers rely on
    ' where they cast a number (CType(57, PaletteBackStyle) is PanelClient).
    Public Enum PaletteBackStyle
        ButtonStandalone = 0
        ButtonAlternate = 1
        ButtonLowProfile = 2
        GridBackgroundList = 43
        GridBackgroundSheet = 44
        HeaderSecondary = 50
        PanelClient = 57
        PanelAlternate = 58
    End Enum

    ' As above: CType(1, PaletteBorderStyle) is ButtonAlternate.
    Public Enum PaletteBorderStyle
        ButtonStandalone = 0
        ButtonAlternate = 1
        ButtonLowProfile = 2
        HeaderSecondary = 47
    End Enum

#End Region

#Region "Palettes (values kept, not drawn)"

    Public Class PaletteBack
        Public Property Color1 As Color = Color.Empty
        Public Property Color2 As Color = Color.Empty
        Public Property Draw As InheritBool = InheritBool.Inherit
    End Class

    Public Class PaletteBorder
        Public Property Color1 As Color = Color.Empty
        Public Property Draw As InheritBool = InheritBool.Inherit
        Public Property DrawBorders As PaletteDrawBorders = PaletteDrawBorders.Inherit
        Public Property GraphicsHint As PaletteGraphicsHint = PaletteGraphicsHint.Inherit
        Public Property Rounding As Integer = -1
        Public Property Width As Integer = -1
    End Class

    Public Class PaletteContentText
        Public Property Font As Font
        Public Property Color1 As Color = Color.Empty
        Public Property TextH As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property TextV As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property MultiLine As InheritBool = InheritBool.Inherit
    End Class

    Public Class PaletteContentImage
        Public Property ImageH As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
    End Class

    Public Class PaletteContent
        Public ReadOnly Property ShortText As New PaletteContentText()
        Public ReadOnly Property LongText As New PaletteContentText()
        Public ReadOnly Property Image As New PaletteContentImage()
    End Class

    Public Class PaletteDouble
        Public ReadOnly Property Back As New PaletteBack()
        Public ReadOnly Property Border As New PaletteBorder()
    End Class

    Public Class PaletteTriple
        Public ReadOnly Property Back As New PaletteBack()
        Public ReadOnly Property Border As New PaletteBorder()
        Public ReadOnly Property Content As New PaletteContent()
    End Class

    Public Class PaletteTripleRedirect
        Inherits PaletteTriple
    End Class

#End Region

#Region "Values (one value with the owner's Text)"

    ' Values of labels, check boxes and radio buttons: a button's values and an extra text.
    Public Class LabelValues
        Inherits ButtonValues

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property ExtraText As String = ""
    End Class

    ' Values of buttons (and, through LabelValues, of labels). Text is the owner's Text.
    Public Class ButtonValues
        Private ReadOnly mOwner As Control

        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub

        Public Property Text As String
            Get
                Return mOwner.Text
            End Get
            Set(value As String)
                mOwner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return OwnerImage.GetImage(mOwner)
            End Get
            Set(value As Image)
                OwnerImage.SetImage(mOwner, value)
            End Set
        End Property
    End Class

    ' Values of a group box. Heading is the owner's Text, its caption.
    Public Class CaptionValues
        Private ReadOnly mOwner As Control

        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub

        Public Property Heading As String
            Get
                Return mOwner.Text
            End Get
            Set(value As String)
                mOwner.Text = value
            End Set
        End Property
    End Class

    ' Values.Image shows as the owner control's own Image, to the left of its text.
    Friend Module OwnerImage
        Function GetImage(owner As Control) As Image
            If TypeOf owner Is Label Then Return DirectCast(owner, Label).Image
            If TypeOf owner Is ButtonBase Then Return DirectCast(owner, ButtonBase).Image
            Return Nothing
        End Function

        Sub SetImage(owner As Control, value As Image)
            If TypeOf owner Is Label Then
                DirectCast(owner, Label).Image = value
                DirectCast(owner, Label).ImageAlign = ContentAlignment.MiddleLeft
            ElseIf TypeOf owner Is ButtonBase Then
                Dim btn = DirectCast(owner, ButtonBase)
                btn.Image = value
                btn.TextImageRelation = If(value Is Nothing, TextImageRelation.Overlay, TextImageRelation.ImageBeforeText)
            End If
        End Sub
    End Module

#End Region

#Region "Labels"

    Public Class KryptonLabel
        Inherits Label

        Public Sub New()
            AutoSize = True
            Values = New LabelValues(Me)
        End Sub

        Public ReadOnly Property Values As LabelValues
        Public ReadOnly Property StateCommon As New PaletteContent()
        Public ReadOnly Property StateNormal As New PaletteContent()
    End Class

    ' Raises LinkClicked after Click.
    Public Class KryptonLinkLabel
        Inherits KryptonLabel

        Public Event LinkClicked As EventHandler

        Public Sub New()
            ForeColor = Color.Blue
            Cursor = Cursors.Hand
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent LinkClicked(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class KryptonWrapLabel
        Inherits Label
    End Class

#End Region

#Region "Buttons"

    Public Class KryptonButton
        Inherits Button

        Public Sub New()
            Values = New ButtonValues(Me)
        End Sub

        Public ReadOnly Property Values As ButtonValues
        Public ReadOnly Property StateCommon As New PaletteTripleRedirect()
        Public Property ButtonStyle As ButtonStyle = ButtonStyle.Standalone
    End Class

    ' Toggles Checked on click, before Click is raised. A checked button shows a darker back.
    Public Class KryptonCheckButton
        Inherits KryptonButton

        Private mChecked As Boolean
        Friend CheckSet As KryptonCheckSet

        Public ReadOnly Property StateCheckedPressed As New PaletteTriple()

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If value = mChecked Then Return
                mChecked = value
                If value Then
                    BackColor = SystemColors.ControlDark
                Else
                    ResetBackColor()
                    UseVisualStyleBackColor = True
                End If
                If CheckSet IsNot Nothing Then CheckSet.ButtonChanged(Me)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            ' In a check set the checked button stays checked when clicked again.
            If Not (mChecked AndAlso CheckSet IsNot Nothing) Then Checked = Not mChecked
            MyBase.OnClick(e)
        End Sub
    End Class

    ' Shows its KryptonContextMenu below itself after Click.
    Public Class KryptonDropButton
        Inherits KryptonButton

        Public Property KryptonContextMenu As KryptonContextMenu
        Public Property Splitter As Boolean = True

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If KryptonContextMenu IsNot Nothing Then
                KryptonContextMenu.Show(Me, PointToScreen(New Point(0, Height)))
            End If
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public Sub New()
            AutoSize = True
            Values = New LabelValues(Me)
        End Sub

        Public ReadOnly Property Values As LabelValues
        Public Property LabelStyle As LabelStyle = LabelStyle.NormalControl
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public Sub New()
            AutoSize = True
            Values = New LabelValues(Me)
        End Sub

        Public ReadOnly Property Values As LabelValues
    End Class

#End Region

#Region "Input controls"

    Public Class KryptonTextBox
        Inherits TextBox
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonDataGridView
        Inherits DataGridView
    End Class

#End Region

#Region "Panels and groups"

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PanelBackStyle As PaletteBackStyle = PaletteBackStyle.PanelClient

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The client panel of a KryptonGroup or KryptonGroupBox, docked to fill it.
    Public NotInheritable Class KryptonGroupPanel
        Inherits KryptonPanel

        Friend Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ' Children go into Panel.Controls.
    Public Class KryptonGroup
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly mPanel As New KryptonGroupPanel()

        Public Sub New()
            Controls.Add(mPanel)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Panel As KryptonGroupPanel
            Get
                Return mPanel
            End Get
        End Property

        Public ReadOnly Property StateNormal As New PaletteDouble()
        Public Property GroupBackStyle As PaletteBackStyle = PaletteBackStyle.PanelClient
        Public Property GroupBorderStyle As PaletteBorderStyle = PaletteBorderStyle.HeaderSecondary

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A GroupBox whose caption is Text (= Values.Heading); children go into Panel.Controls.
    ' Panel is declared here, with Content serialization, so that "Handles grp.Panel.Paint" compiles.
    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly mPanel As New KryptonGroupPanel()

        Public Sub New()
            Values = New CaptionValues(Me)
            Controls.Add(mPanel)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Panel As KryptonGroupPanel
            Get
                Return mPanel
            End Get
        End Property

        Public ReadOnly Property Values As CaptionValues

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

#End Region

#Region "Check set"

    ' Keeps at most one of its buttons checked: checking one unchecks the others.
    Public Class KryptonCheckSet
        Inherits Component
        Implements ISupportInitialize

        Private mCheckedButton As KryptonCheckButton

        Public Sub New()
            CheckButtons = New KryptonCheckButtonCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property CheckButtons As KryptonCheckButtonCollection

        ' Setting a button checks it (adding it to the set if needed); Nothing unchecks them all.
        Public Property CheckedButton As KryptonCheckButton
            Get
                Return mCheckedButton
            End Get
            Set(value As KryptonCheckButton)
                If value Is Nothing Then
                    If mCheckedButton IsNot Nothing Then mCheckedButton.Checked = False
                    mCheckedButton = Nothing
                Else
                    If Not CheckButtons.Contains(value) Then CheckButtons.Add(value)
                    value.Checked = True
                    ButtonChanged(value)
                End If
            End Set
        End Property

        ' Called by a member button whose Checked changed, and when a checked button joins.
        Friend Sub ButtonChanged(btn As KryptonCheckButton)
            If btn.Checked Then
                mCheckedButton = btn
                For Each other As KryptonCheckButton In CheckButtons
                    If other IsNot btn Then other.Checked = False
                Next
            ElseIf btn Is mCheckedButton Then
                mCheckedButton = Nothing
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonCheckButtonCollection
        Inherits Collection(Of KryptonCheckButton)

        Private ReadOnly mOwner As KryptonCheckSet

        Friend Sub New(owner As KryptonCheckSet)
            mOwner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As KryptonCheckButton)
            MyBase.InsertItem(index, item)
            item.CheckSet = mOwner
            If item.Checked Then mOwner.ButtonChanged(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As KryptonCheckButton)
            Items(index).CheckSet = Nothing
            MyBase.SetItem(index, item)
            item.CheckSet = mOwner
            If item.Checked Then mOwner.ButtonChanged(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim btn = Items(index)
            MyBase.RemoveItem(index)
            btn.CheckSet = Nothing
            If btn Is mOwner.CheckedButton Then mOwner.ButtonChanged(btn)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each btn As KryptonCheckButton In Items
                btn.CheckSet = Nothing
            Next
            MyBase.ClearItems()
            mOwner.CheckedButton = Nothing
        End Sub
    End Class

#End Region

#Region "Context menu"

    ' Shown as a ContextMenuStrip built from Items each time it opens. Opening may cancel that.
    Public Class KryptonContextMenu
        Inherits Component

        Private mStrip As ContextMenuStrip

        Public Event Opening As CancelEventHandler

        Public ReadOnly Property Items As New KryptonContextMenuCollection()

        ' Shows the menu at a screen point. Returns False when Opening cancelled it or it has no items.
        Public Function Show(caller As Object, screenPt As Point) As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent Opening(Me, e)
            If e.Cancel Then Return False

            If mStrip Is Nothing Then mStrip = New ContextMenuStrip()
            mStrip.Items.Clear()
            For Each item As KryptonContextMenuItemBase In Items
                item.AddTo(mStrip.Items)
            Next
            If mStrip.Items.Count = 0 Then Return False
            mStrip.Show(screenPt)
            Return True
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso mStrip IsNot Nothing Then mStrip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        Inherits Component

        Public Property Tag As Object

        ' Adds the menu strip item(s) that show this item.
        Friend MustOverride Sub AddTo(target As ToolStripItemCollection)
    End Class

    ' A group of items; shown flattened into the menu.
    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase

        Public ReadOnly Property Items As New KryptonContextMenuItemCollection()

        Friend Overrides Sub AddTo(target As ToolStripItemCollection)
            For Each item As KryptonContextMenuItemBase In Items
                item.AddTo(target)
            Next
        End Sub
    End Class

    ' Clicking its menu strip item raises Click with this item as sender.
    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase

        Public Event Click As EventHandler

        Public Property Text As String = "MenuItem"

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub AddTo(target As ToolStripItemCollection)
            Dim tsi As New ToolStripMenuItem(Text)
            AddHandler tsi.Click, Sub(s, e) PerformClick()
            target.Add(tsi)
        End Sub
    End Class

    ' Shown as a checkable menu strip item whose check is copied back to Checked.
    Public Class KryptonContextMenuCheckBox
        Inherits KryptonContextMenuItemBase

        Public Property Text As String = "CheckBox"
        Public Property ExtraText As String = ""
        Public Property Checked As Boolean

        Friend Overrides Sub AddTo(target As ToolStripItemCollection)
            Dim tsi As New ToolStripMenuItem(Text) With {.CheckOnClick = True, .Checked = Checked}
            AddHandler tsi.CheckedChanged, Sub(s, e) Checked = tsi.Checked
            target.Add(tsi)
        End Sub
    End Class

    Public Class KryptonContextMenuCollection
        Inherits Collection(Of KryptonContextMenuItemBase)

        Public Sub AddRange(items As KryptonContextMenuItemBase())
            For Each item As KryptonContextMenuItemBase In items
                Add(item)
            Next
        End Sub
    End Class

    Public Class KryptonContextMenuItemCollection
        Inherits Collection(Of KryptonContextMenuItemBase)

        Public Sub AddRange(items As KryptonContextMenuItemBase())
            For Each item As KryptonContextMenuItemBase In items
                Add(item)
            Next
        End Sub
    End Class

#End Region

End Namespace
