' STAND-IN for Krypton Toolkit (ComponentFactory.Krypton.Toolkit), which no registry serves here.
' A small replacement built on Windows Forms' own controls, with only the types and members that
' the program calls. Palettes and styling members are held and draw nothing of their own.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteBackStyle
        GroupBackLowProfile
        GroupBackNoBorder
        GroupClient
        TrackBarThumb
    End Enum

    Public Enum PaletteBorderStyle
        GroupBorderLowProfile
        GroupBoxCustom3
        InputControlStandalone
    End Enum

    Public Enum PaletteColorStyle
        Solid
        Linear
    End Enum

    <Flags()> Public Enum PaletteDrawBorders
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
        All = 15
    End Enum

    Public Enum LabelStyle
        NormalControl
        TitleControl
        TitlePanel
    End Enum

    Public Enum PaletteMode
        [Global]
        ProfessionalSystem
    End Enum

    Public Enum PaletteTrackBarSize
        Small
        Medium
        Large
    End Enum

    Public Enum PaletteImageStyle
        CenterScale
    End Enum

    ''' <summary>A border's held styling.</summary>
    Public Class PaletteBorder
        ''' <summary>
        ''' Border settings are only held in this stub; Krypton draws the border from these colours,
        ''' edges and rounding.
        ''' </summary>
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property DrawBorders As PaletteDrawBorders = PaletteDrawBorders.All
        Public Property Rounding As Integer
    End Class

    ''' <summary>A background whose Color1 is the colour the owner shows.</summary>
    Public Class PaletteBack
        Private ReadOnly shown As Control
        Private barva As Color

        Public Sub New(ByVal shown As Control)
            Me.shown = shown
        End Sub

        Public Property Color1 As Color
            Get
                Return barva
            End Get
            Set(ByVal value As Color)
                barva = value
                If shown IsNot Nothing Then shown.BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' Color2 and ColorStyle are only held, so a Linear style shows flat Color1 here, whereas
        ''' Krypton paints a gradient from Color1 to Color2.
        ''' </summary>
        Public Property Color2 As Color
        Public Property ColorStyle As PaletteColorStyle
    End Class

    Public Class PaletteTripleState
        Public ReadOnly Property Back As PaletteBack
        Public ReadOnly Property Border As New PaletteBorder

        Public Sub New(ByVal shown As Control)
            Back = New PaletteBack(shown)
        End Sub
    End Class

    Public Class PaletteFormState
        Inherits PaletteTripleState
        Public ReadOnly Property Header As New PaletteTripleState(Nothing)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class

    ''' <summary>A panel's state: Color1 is its back colour and Image its background picture.</summary>
    Public Class PalettePanelState
        Private ReadOnly panel As Control

        Public Sub New(ByVal panel As Control)
            Me.panel = panel
        End Sub

        Public Property Color1 As Color
            Get
                Return panel.BackColor
            End Get
            Set(ByVal value As Color)
                panel.BackColor = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return panel.BackgroundImage
            End Get
            Set(ByVal value As Image)
                panel.BackgroundImage = value
                ' Zoom is set whatever ImageStyle holds; in Krypton, ImageStyle decides how the
                ' image is placed.
                panel.BackgroundImageLayout = ImageLayout.Zoom
            End Set
        End Property

        Public Property ImageStyle As PaletteImageStyle
    End Class

    ''' <summary>The text, extra text and image a control shows.</summary>
    Public Class ButtonValues
        Private ReadOnly owner As Control
        Private ReadOnly setImage As Action(Of Image)
        Private obrázek As Image
        Private extra As String = ""

        Public Sub New(ByVal owner As Control, ByVal setImage As Action(Of Image))
            Me.owner = owner
            Me.setImage = setImage
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = value
            End Set
        End Property

        Public Property ExtraText As String
            Get
                Return extra
            End Get
            Set(ByVal value As String)
                extra = value
                owner.Invalidate()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return obrázek
            End Get
            Set(ByVal value As Image)
                obrázek = value
                If setImage IsNot Nothing Then setImage(value)
            End Set
        End Property
    End Class

    Public Class KryptonForm
        Inherits Form
        ''' <summary>
        ''' StateInactive is only held; Krypton uses it to paint the form's frame while the form is
        ''' inactive.
        ''' </summary>
        Public ReadOnly Property StateInactive As New PaletteFormState
    End Class

    ''' <summary>
    ''' KryptonManager holds and applies nothing here, whereas in Krypton it chooses the global
    ''' palette used by Krypton controls.
    ''' </summary>
    Public Class KryptonManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property StateCommon As PalettePanelState

        Public Sub New()
            StateCommon = New PalettePanelState(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A framed container whose children live in Panel.</summary>
    Public Class KryptonGroup
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property StateCommon As PaletteTripleState
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle

        Public Sub New()
            StateCommon = New PaletteTripleState(Panel)
            Padding = New Padding(1)
            BackColor = SystemColors.ControlDark
            Controls.Add(Panel)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            Panel.Bounds = DisplayRectangle
            MyBase.OnResize(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public ReadOnly Property Values As ButtonValues
        Private styl As LabelStyle

        Public Sub New()
            Values = New ButtonValues(Me, Nothing)
            BackColor = Color.Transparent
        End Sub

        Public Property LabelStyle As LabelStyle
            Get
                Return styl
            End Get
            Set(ByVal value As LabelStyle)
                styl = value
                ' Every style but NormalControl gives the same bold 12-point font here; Krypton
                ' takes each style's font from its palette.
                If value <> LabelStyle.NormalControl Then Font = New Font(Font.FontFamily, 12.0!, FontStyle.Bold)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Values.ExtraText <> "" Then
                Dim šířka As Integer = TextRenderer.MeasureText(Text, Font).Width
                TextRenderer.DrawText(e.Graphics, Values.ExtraText, Control.DefaultFont, New Point(šířka + 4, 8), ForeColor)
            End If
        End Sub
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel
        Public ReadOnly Property Values As ButtonValues

        Public Sub New()
            Values = New ButtonValues(Me, Nothing)
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button
        Public ReadOnly Property Values As ButtonValues

        Public Sub New()
            Values = New ButtonValues(Me, Sub(i) Image = i)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox
        Public ReadOnly Property Values As ButtonValues

        Public Sub New()
            Values = New ButtonValues(Me, Sub(i) Image = i)
        End Sub
    End Class

    ''' <summary>A push-style check button; inside a KryptonCheckSet a click only checks it.</summary>
    Public Class KryptonCheckButton
        Inherits CheckBox
        Public ReadOnly Property Values As ButtonValues
        Friend CheckSet As KryptonCheckSet

        Public Sub New()
            Values = New ButtonValues(Me, Sub(i) Image = i)
            Appearance = Appearance.Button
            AutoCheck = False
            TextAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Checked = CheckSet IsNot Nothing OrElse Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>Keeps one of its check buttons checked: checking one unchecks the others.</summary>
    Public Class KryptonCheckSet
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property CheckButtons As New CheckButtonCollection(Me)
        Private zvolené As KryptonCheckButton

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property CheckedButton As KryptonCheckButton
            Get
                Return zvolené
            End Get
            Set(ByVal value As KryptonCheckButton)
                zvolené = value
                If value IsNot Nothing Then value.Checked = True
                For Each tlačítko As KryptonCheckButton In CheckButtons
                    If tlačítko IsNot value Then tlačítko.Checked = False
                Next
            End Set
        End Property

        Friend Sub Změněno(ByVal sender As Object, ByVal e As EventArgs)
            Dim tlačítko As KryptonCheckButton = DirectCast(sender, KryptonCheckButton)
            If tlačítko.Checked AndAlso tlačítko IsNot zvolené Then CheckedButton = tlačítko
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Class CheckButtonCollection
            Inherits ObjectModel.Collection(Of KryptonCheckButton)
            Private ReadOnly sada As KryptonCheckSet

            Friend Sub New(ByVal sada As KryptonCheckSet)
                Me.sada = sada
            End Sub

            Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonCheckButton)
                MyBase.InsertItem(index, item)
                item.CheckSet = sada
                AddHandler item.CheckedChanged, AddressOf sada.Změněno
            End Sub
        End Class
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
    End Class

    Public Class KryptonMaskedTextBox
        Inherits MaskedTextBox
    End Class

    Public Class KryptonRichTextBox
        Inherits RichTextBox
    End Class

    Public Class KryptonListBox
        Inherits ListBox
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown
    End Class

    Public Class KryptonTrackBar
        Inherits TrackBar
        Public Property BackStyle As PaletteBackStyle
        Public Property DrawBackground As Boolean
        Public Property PaletteMode As PaletteMode
        ''' <summary>
        ''' TrackBarSize, BackStyle and DrawBackground are only held; in Krypton, TrackBarSize sets
        ''' the track and thumb size.
        ''' </summary>
        Public Property TrackBarSize As PaletteTrackBarSize

        Public Sub New()
            AutoSize = False
            TickStyle = TickStyle.None
        End Sub
    End Class

    Public Class KryptonBorderEdge
        Inherits Control
        ''' <summary>
        ''' Orientation is only held; the edge here is just its bounds filled with ControlDark,
        ''' whereas Krypton draws a line along the orientation.
        ''' </summary>
        Public Property Orientation As Orientation

        Public Sub New()
            BackColor = SystemColors.ControlDark
        End Sub
    End Class

    ''' <summary>A command whose Execute event runs when a menu item bound to it is chosen.</summary>
    Public Class KryptonCommand
        Inherits Component
        Public Event Execute As EventHandler
        Public Property Text As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub PerformExecute()
            RaiseEvent Execute(Me, EventArgs.Empty)
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        Inherits Component
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
        Public Property Text As String = ""
        Public Property KryptonCommand As KryptonCommand
    End Class

    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)
    End Class

    ''' <summary>A drop-down menu shown as a ContextMenuStrip; choosing an item executes its command.</summary>
    Public Class KryptonContextMenu
        Inherits Component
        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Only KryptonContextMenuItem entries nested in a KryptonContextMenuItems group become
        ''' menu entries, caller is ignored and True is always returned; a new ContextMenuStrip is
        ''' built on each call.
        ''' </summary>
        Public Function Show(ByVal caller As Control, ByVal screenPt As Point) As Boolean
            Dim nabídka As New ContextMenuStrip
            For Each skupina As KryptonContextMenuItems In Items.OfType(Of KryptonContextMenuItems)()
                For Each položka As KryptonContextMenuItem In skupina.Items.OfType(Of KryptonContextMenuItem)()
                    Dim příkaz As KryptonCommand = položka.KryptonCommand
                    nabídka.Items.Add(položka.Text, Nothing, Sub() If příkaz IsNot Nothing Then příkaz.PerformExecute())
                Next
            Next
            nabídka.Show(screenPt)
            Return True
        End Function
    End Class

    ''' <summary>A button whose arrow part opens its KryptonContextMenu; the rest raises Click.</summary>
    Public Class KryptonDropButton
        Inherits KryptonButton
        Public Property KryptonContextMenu As KryptonContextMenu
        Private Const ŠířkaŠipky As Integer = 18
        Private naŠipce As Boolean

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            naŠipce = e.X >= Width - ŠířkaŠipky
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If naŠipce AndAlso KryptonContextMenu IsNot Nothing Then
                naŠipce = False
                KryptonContextMenu.Show(Me, PointToScreen(New Point(0, Height)))
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = Width - ŠířkaŠipky
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 4)
            e.Graphics.FillPolygon(Brushes.Black, New Point() {New Point(x + 5, Height \ 2 - 2), New Point(x + 13, Height \ 2 - 2), New Point(x + 9, Height \ 2 + 2)})
        End Sub
    End Class

End Namespace
