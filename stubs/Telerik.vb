' Stand-in for Telerik UI for WinForms (Telerik.WinControls.*), which no registry serves here.
' A small replacement on plain Windows Forms with only the types and members that HD Studio 13
' uses. Theme names, colours and transitions are accepted and do nothing.
Imports System.ComponentModel

Namespace Telerik.WinControls

    Public Enum ElementVisibility
        Visible
        Hidden
        Collapsed
    End Enum

    ''' <summary>
    ''' An element drawn inside a Rad control (tile, live tile frame, status label). The owning
    ''' control shows it as a label, and a click on that label raises the element's Click.
    ''' </summary>
    Public Class RadItem
        Inherits Component

        Public Property Name As String
        Public Property Text As String = ""
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property BackColor As Color = Color.Empty
        Public Property Visibility As ElementVisibility
        Public Property AutoSize As Boolean = True
        Public Property Bounds As Rectangle
        Public Property Margin As Padding
        Public Property Image As Image
        Public Property BackgroundImage As Image
        Public Property BackgroundImageLayout As ImageLayout
        Public Property ImageAlignment As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property TextAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property TextImageRelation As TextImageRelation
        Public Property TextWrap As Boolean
        Public Property Alignment As ContentAlignment
        Public ReadOnly Property Items As New List(Of RadItem)

        Public Event Click As EventHandler

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' The label that shows this element. An element with items (a live tile) shows their text.
        ''' </summary>
        Friend Function CreateView() As Label
            Dim View As New Label With {.AutoSize = AutoSize, .Text = Text, .Image = Image,
                                        .ImageAlign = ImageAlignment, .TextAlign = TextAlignment,
                                        .Margin = New Padding(4), .Cursor = Cursors.Hand}
            If Items.Count > 0 Then View.Text = String.Join(" · ", Items.Select(Function(Frame) Frame.Text))
            If Not AutoSize Then View.Size = Bounds.Size
            If Not BackColor.IsEmpty Then
                View.BackColor = BackColor
                View.ForeColor = Color.White
            End If
            AddHandler View.Click, Sub() PerformClick()
            Return View
        End Function
    End Class

    Public Class RootRadElement
        Public Property MinSize As Size
        Public Property Padding As Padding
    End Class

    ''' <summary>
    ''' The base of the container controls: a panel with a theme name and a root element.
    ''' </summary>
    Public Class RadControl
        Inherits Panel
        Implements ISupportInitialize

        Public Property ThemeName As String
        Public ReadOnly Property RootElement As New RootRadElement

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.Themes

    Public Class TelerikMetroBlueTheme
        Inherits Component
    End Class

End Namespace

Namespace Telerik.WinControls.Enumerations

    Public Enum ToggleState
        Off
        [On]
        Indeterminate
    End Enum

End Namespace

Namespace Telerik.WinControls.UI.Data

    Public Class PositionChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub PositionChangedEventHandler(ByVal sender As Object, ByVal e As PositionChangedEventArgs)

End Namespace

Namespace Telerik.WinControls.UI

    Public Enum ContentTransitionType
        FadeIn
        SlideLeft
        SlideRight
        SlideUp
        SlideDown
    End Enum

    Public Class RadTileElement
        Inherits RadItem
        Public Property Column As Integer
    End Class

    Public Class RadLiveTileElement
        Inherits RadTileElement
        Public Property TransitionType As ContentTransitionType
    End Class

    Public Class LiveTileFrameElement
        Inherits RadItem
    End Class

    Public Class RadLabelElement
        Inherits RadItem
    End Class

    Public Class TileGroupElement
        Inherits RadItem
        Public Property AngleTransform As Single
        Public Property CellSize As Size
        Public Property NumberOfColors As Integer
        Public Property SmoothingMode As Drawing2D.SmoothingMode
    End Class

    ''' <summary>
    ''' The tile panel: the tiles of every group, in a row.
    ''' </summary>
    Public Class RadPanorama
        Inherits RadControl

        Public ReadOnly Property Groups As New List(Of RadItem)
        Public Property PanelImage As Image
        Public Property ShowGroups As Boolean

        Public Overrides Sub EndInit()
            Dim Row As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .Padding = New Padding(8)}
            For Each Group In Groups
                For Each Tile In Group.Items
                    Row.Controls.Add(Tile.CreateView())
                Next
            Next
            Controls.Add(Row)
        End Sub
    End Class

    ''' <summary>
    ''' The status strip: a row of labels along the bottom of the form.
    ''' </summary>
    Public Class RadStatusStrip
        Inherits RadControl

        Public ReadOnly Property Items As New List(Of RadItem)

        Public Sub New()
            Dock = DockStyle.Bottom
        End Sub

        Public Sub SetSpring(ByVal Item As RadItem, ByVal Spring As Boolean)
        End Sub

        Public Overrides Sub EndInit()
            Dim Row As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
            For Each Item In Items
                Row.Controls.Add(Item.CreateView())
            Next
            Controls.Add(Row)
        End Sub
    End Class

    Public Class SplitPanel
        Inherits RadControl
        Public ReadOnly Property SizeInfo As New Docking.SplitPanelSizeInfo
    End Class

    Public Class RadSplitContainer
        Inherits SplitPanel
        Public Property Orientation As Orientation
        Public Property SplitterWidth As Integer
        Public Property IsCleanUpTarget As Boolean
    End Class

    Public Class RadGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property ThemeName As String
        Public ReadOnly Property RootElement As New RootRadElement

        Public Property HeaderText As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize

        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(ByVal value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize

        Public Property ThemeName As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize

        Public Property ThemeName As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A button that stays pressed (On) after a click and is released (Off) by the next one.
    ''' </summary>
    Public Class RadToggleButton
        Inherits CheckBox
        Implements ISupportInitialize

        Public Property ThemeName As String

        Public Sub New()
            Appearance = Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Property ToggleState As Enumerations.ToggleState
            Get
                Return If(Checked, Enumerations.ToggleState.On, Enumerations.ToggleState.Off)
            End Get
            Set(ByVal value As Enumerations.ToggleState)
                Checked = (value = Enumerations.ToggleState.On)
            End Set
        End Property

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A number box with arrows that step by Increment; a typed value between steps is kept.
    ''' </summary>
    Public Class RadSpinEditor
        Inherits NumericUpDown

        Public Property ThemeName As String

        Public Property TextAlignment As HorizontalAlignment
            Get
                Return TextAlign
            End Get
            Set(ByVal value As HorizontalAlignment)
                TextAlign = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A track bar whose Scroll event carries ScrollEventArgs.
    ''' </summary>
    Public Class RadTrackBar
        Inherits TrackBar

        Public Property ThemeName As String
        Public Property SlideAreaWidth As Integer
        Public Property SliderAreaColor1 As Color
        Public Property SliderAreaColor2 As Color
        Public Property ThumbWidth As Integer
        Public Property TicksColor As Color

        Public Shadows Event Scroll As ScrollEventHandler

        Protected Overrides Sub OnScroll(ByVal e As EventArgs)
            MyBase.OnScroll(e)
            RaiseEvent Scroll(Me, New ScrollEventArgs(ScrollEventType.ThumbPosition, Value))
        End Sub
    End Class

    ''' <summary>
    ''' A list of text items. SelectedIndexChanged is raised when the user picks an item and when
    ''' SelectedIndex is set from code.
    ''' </summary>
    Public Class RadListControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Property ThemeName As String
        Public Property AutoScroll As Boolean

        Public Shadows Event SelectedIndexChanged As Data.PositionChangedEventHandler

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs)
        End Sub

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.UI.Docking

    Public Enum DockState
        Docked
        TabbedDocument
        Hidden
        AutoHide
        Floating
    End Enum

    Public Enum SplitPanelSizeMode
        Auto
        Absolute
        Relative
        Fill
    End Enum

    Public Class SplitPanelSizeInfo
        Public Property AutoSizeScale As SizeF
        Public Property SplitterCorrection As Size
        Public Property SizeMode As SplitPanelSizeMode
    End Class

    ''' <summary>
    ''' The dock: its split container of tool windows on the left, its main document container
    ''' filling the rest.
    ''' </summary>
    Public Class RadDock
        Inherits RadSplitContainer

        Public Property ActiveWindow As DockWindow
        Public Property MainDocumentContainer As DocumentContainer

        Public Overrides Sub EndInit()
            Padding = RootElement.Padding
            For Each Part As Control In Controls
                Part.Dock = If(Part Is MainDocumentContainer, DockStyle.Fill, DockStyle.Left)
            Next
            MainDocumentContainer.BringToFront()
        End Sub
    End Class

    Public Class DocumentContainer
        Inherits RadSplitContainer
    End Class

    ''' <summary>
    ''' A strip of dock windows; the caption of its window is drawn in the strip's top band.
    ''' </summary>
    Public Class DockTabStrip
        Inherits SplitPanel

        Public Property CanUpdateChildIndex As Boolean
        Public Property SelectedIndex As Integer

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Controls.Count > SelectedIndex Then
                TextRenderer.DrawText(e.Graphics, Controls(SelectedIndex).Text, Font, New Point(6, 8), ForeColor)
            End If
        End Sub
    End Class

    Public Class ToolTabStrip
        Inherits DockTabStrip
    End Class

    Public Class DocumentTabStrip
        Inherits DockTabStrip
    End Class

    Public Class DockWindow
        Inherits Panel
        Public Property Caption As String
        Public Property PreviousDockState As DockState
    End Class

    Public Class ToolWindow
        Inherits DockWindow
    End Class

    Public Class DocumentWindow
        Inherits DockWindow
    End Class

End Namespace
