''' <summary>
''' Builds a scrolling container that holds a vertical stack of buttons, each with its own content
''' area kept one pixel below it. The Panel container owns the stack. Buttons and Panels change the
''' stack, and the three settings classes push appearance values onto the existing buttons and
''' areas. Defaults, the layout mode, the button style and the state images all live in shared
''' fields, so every container in the process shares them. A button's constructor reads those shared
''' values, so settings must be set before the button is created, not just before Add. Add wires
''' each button's Click to ArrangeAll, which opens or toggles areas and then calls ReArrange to
''' restack everything from the top.
''' </summary>
Public Class SYVIRELAutoFlowButtonsPanel
    ''' <summary>
    ''' Images used by every graphical button of every container: Main at rest, Over on hover and
    ''' after release, Down while pressed, and Selected on the open button in SingleView. They are
    ''' loaded from the project resources the first time the class is used.
    ''' </summary>
    Private Class StateImages
        Public Shared MainImage As Image = My.Resources.Main
        Public Shared OverImage As Image = My.Resources.Over
        Public Shared DownImage As Image = My.Resources.Down
        Public Shared SelecedImage As Image = My.Resources.Selected
    End Class

    ''' <summary>
    ''' Shared values that constructors and event handlers read and that the settings classes write.
    ''' Because they are Shared, there is one set for the whole process. The mouse and click
    ''' handlers read LayoutVeiw and ButtonsStyle at each event, so changing either through one
    ''' container's Settings changes how the buttons of every container react.
    ''' </summary>
    Private Class PanelVariables
        Public Shared Height As Integer = 300
        Public Shared Width As Integer = 200
        Public Shared LayoutVeiw As LayoutView = LayoutView.SingleView
        Public Shared ButtonsStyle As ButtonsStyle = ButtonsStyle.System

        Public Shared Left As Integer
        Public Shared Top As Integer
        Public Shared BackColor As Color

        Public Shared RightToLeft As RightToLeft

        Public Shared ButtonsBackColor As Color
        Public Shared ButtonsForeColor As Color
        Public Shared ButtonsFont As Font
        Public Shared ButtonsCursor As Cursor

        Public Shared ButtonsRightToLeft As RightToLeft
        Public Shared ButtonsImageAlign As System.Drawing.ContentAlignment
        Public Shared ButtonsImageIndex As Integer
        Public Shared ButtonsImageKey As String
        Public Shared ButtonsImageList As ImageList
        Public Shared ButtonsTextAlign As ContentAlignment
        Public Shared ButtonsTextImageRelation As TextImageRelation
        Public Shared ButtonsLeft As Integer = 0
        Public Shared ButtonsWidth As Integer = 180
        Public Shared ButtonsHeight As Integer = 20


        Public Shared PanelsBackgroundImage As Image
        Public Shared PanelsBackgroundImageLayout As System.Windows.Forms.ImageLayout
        Public Shared PanelsCursor As Cursor
        Public Shared PanelsForeColor As Color
        Public Shared PanelsBackColor As Color
        Public Shared PanelsRightToLeft As RightToLeft
        ''' <summary>
        ''' Stored by PanelsSettings.Left, but the button constructor does not read it; a new area
        ''' takes its Left from the button's Left at construction.
        ''' </summary>
        Public Shared PanelsLeft As Integer = 0
        Public Shared PanelsWidth As Integer = 180
        Public Shared PanelsHeight As Integer = 50
    End Class
    Public Enum LayoutView
        SingleView
        MultiView
    End Enum
    Public Enum ButtonsStyle
        Graphical
        System
    End Enum

    ''' <summary>
    ''' A button that owns a content area. The area joins whatever container the button joins and is
    ''' kept one pixel below the button's bottom edge whenever the button moves or resizes.
    ''' </summary>
    Public Class SYVIRELButton
        Inherits Button
        Public InnerPanel As System.Windows.Forms.Panel
        ''' <summary>
        ''' Add sets this to the stack count at that moment. Insert and Remove do not renumber, so
        ''' Index can differ from the button's current position in the stack.
        ''' </summary>
        Private m_Index As Integer
        Public ReadOnly Property Index As Integer
            Get
                Return m_Index
            End Get
        End Property
        Friend Property FriendIndex As Integer
            Get
                Return m_Index
            End Get
            Set(value As Integer)
                m_Index = value
            End Set
        End Property

        ''' <summary>
        ''' The button's font, colours and cursor, and the area's size, colours, cursor and image
        ''' come from the shared values as they stand now. Later changes reach this button only
        ''' through the settings classes.
        ''' </summary>
        Public Sub New()
            '' Panel Settings
            InnerPanel = New System.Windows.Forms.Panel
            ' Bottom here comes from the button's default location and size. The area is moved
            ' again each time the button's location or size changes.
            InnerPanel.Top = Me.Bottom + 1
            ' Only Top follows the button after this; Left stays as set here or as later set by
            ' PanelsSettings.Left.
            InnerPanel.Left = Me.Left
            InnerPanel.Height = PanelVariables.PanelsHeight
            InnerPanel.Width = PanelVariables.PanelsWidth
            InnerPanel.BackColor = PanelVariables.PanelsBackColor
            InnerPanel.ForeColor = PanelVariables.PanelsForeColor
            InnerPanel.Cursor = PanelVariables.PanelsCursor
            InnerPanel.BackgroundImage = PanelVariables.PanelsBackgroundImage
            Me.Font = PanelVariables.ButtonsFont
            Me.ForeColor = PanelVariables.ButtonsForeColor
            Me.Cursor = PanelVariables.ButtonsCursor
            ' An unset back colour is left alone, so the button keeps its system face.
            If Not PanelVariables.ButtonsBackColor.IsEmpty Then Me.BackColor = PanelVariables.ButtonsBackColor

            If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                ' Without a main image the button keeps the system look, even when the style is
                ' Graphical.
                If StateImages.MainImage Is Nothing Then Exit Sub
                Me.FlatStyle = Windows.Forms.FlatStyle.Flat
                Me.FlatAppearance.BorderSize = 0
                Me.BackgroundImageLayout = Windows.Forms.ImageLayout.Stretch
                Me.BackgroundImage = StateImages.MainImage
            End If
        End Sub
        ''' <summary>
        ''' Puts the area into the same container as the button. When the button is added to a
        ''' container the area is added too, and when the button is removed the area's parent
        ''' becomes Nothing as well.
        ''' </summary>
        Protected Overrides Sub OnParentChanged(e As System.EventArgs)
            MyBase.OnParentChanged(e)
            InnerPanel.Parent = Me.Parent
        End Sub
        ''' <summary>
        ''' Keeps the area under the button. For example, a 20-pixel button moved to Top 72 has its
        ''' area moved to 93.
        ''' </summary>
        Protected Overrides Sub OnLocationChanged(e As System.EventArgs)
            MyBase.OnLocationChanged(e)
            InnerPanel.Top = Me.Bottom + 1
        End Sub

        Protected Overrides Sub OnSizeChanged(e As System.EventArgs)
            MyBase.OnSizeChanged(e)
            InnerPanel.Top = Me.Bottom + 1
        End Sub

        Protected Overrides Sub OnMouseEnter(e As System.EventArgs)
            MyBase.OnMouseEnter(e)
            ' In SingleView the open button's area is visible, so these state handlers leave that
            ' button's Selected image alone. In MultiView the image changes on every button,
            ' whether its area is open or not.
            If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                If PanelVariables.LayoutVeiw = LayoutView.SingleView Then
                    If InnerPanel.Visible = True Then Exit Sub
                End If
                Me.BackgroundImage = StateImages.OverImage
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As System.EventArgs)
            MyBase.OnMouseLeave(e)
            If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                If PanelVariables.LayoutVeiw = LayoutView.SingleView Then
                    If InnerPanel.Visible = True Then Exit Sub
                End If
                Me.BackgroundImage = StateImages.MainImage
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(mevent As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseDown(mevent)
            If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                If PanelVariables.LayoutVeiw = LayoutView.SingleView Then
                    If InnerPanel.Visible = True Then Exit Sub
                End If
                Me.BackgroundImage = StateImages.DownImage
            End If
        End Sub

        ''' <summary>
        ''' Shows Over rather than Main, because the pointer is normally still over the button when
        ''' it is released.
        ''' </summary>
        Protected Overrides Sub OnMouseUp(mevent As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseUp(mevent)
            If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                If PanelVariables.LayoutVeiw = LayoutView.SingleView Then
                    If InnerPanel.Visible = True Then Exit Sub
                End If
                Me.BackgroundImage = StateImages.OverImage
            End If
        End Sub

        ''' <summary>
        ''' MyBase.OnClick raises Click, which runs ArrangeAll first. By the time the check below
        ''' runs, the clicked button's area is already open, so the Selected image is applied.
        ''' Checking before the base call would find the area still hidden on the first click.
        ''' </summary>
        Protected Overrides Sub OnClick(e As System.EventArgs)
            MyBase.OnClick(e)
            If PanelVariables.LayoutVeiw = LayoutView.SingleView Then
                If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then

                    If InnerPanel.Visible = True Then Me.BackgroundImage = StateImages.SelecedImage
                End If
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The container itself. AutoScroll lets tall stacks scroll. InnerFlowButtons holds the stack
    ''' order that ReArrange follows; Controls also holds the areas, and its order is not used for
    ''' layout.
    ''' </summary>
    Public NotInheritable Class Panel
        Inherits System.Windows.Forms.Panel
        ''' <summary>
        ''' In SingleView, the button whose area is open. The first Add sets it, ArrangeAll sets it
        ''' on each opening click, and the LayoutVeiw setter sets it when switching back to
        ''' SingleView.
        ''' </summary>
        Friend PreViewedButton As SYVIRELButton
        Friend InnerFlowButtons As New List(Of SYVIRELButton)

        ''' <summary>
        ''' Each helper keeps a reference to this container. They are created by these field
        ''' initializers before the constructor body runs.
        ''' </summary>
        Dim _Settings As New Settings(Me)
        Dim _ButtonsSettings As New ButtonsSettings(Me)
        Dim _PanelsSettings As New PanelsSettings(Me)
        Dim _Buttons As New Buttons(Me)
        Dim _Panels As New Panels(Me)
        ''' <summary>
        ''' Setting Parent places this container in the parent's Controls. The size comes from the
        ''' shared values, so Settings.Width or Settings.Height set through any container also sizes
        ''' containers created later.
        ''' </summary>
        Public Sub New(Parent As Windows.Forms.Control)
            Me.Parent = Parent
            Me.Width = PanelVariables.Width
            Me.Height = PanelVariables.Height
            Me.Visible = True
            Me.AutoScroll = True
        End Sub
        ''' <summary>
        ''' Click handler for every button. The sender is the button whose area is toggled or
        ''' opened; ReArrange then restacks the buttons.
        ''' </summary>
        Friend Sub ArrangeAll(sender As SYVIRELButton, e As EventArgs)
            ' MultiView toggles only the clicked button's area and leaves every other area as it
            ' is.
            If PanelVariables.LayoutVeiw = LayoutView.MultiView Then
                sender.InnerPanel.Visible = Not sender.InnerPanel.Visible
                sender.InnerPanel.Top = sender.Bottom + 1
            Else
                ' Clicking the button that is already open in SingleView changes nothing and does
                ' not restack.
                If sender.InnerPanel.Visible = True Then Exit Sub
                sender.InnerPanel.Visible = True
                sender.InnerPanel.Top = sender.Bottom + 1
                ' Closes the previously open area and resets its image. This relies on
                ' PreViewedButton being a different button from sender; the LayoutVeiw setter
                ' arranges that by pointing it at the second button before its call.
                PreViewedButton.InnerPanel.Visible = False
                PreViewedButton.InnerPanel.Top = sender.Bottom + 1
                If PanelVariables.LayoutVeiw = LayoutView.SingleView Then
                    If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then PreViewedButton.BackgroundImage = StateImages.MainImage
                End If
                PreViewedButton = sender
            End If
            ' Restacks in both modes, because opening or closing an area changes where every later
            ' button belongs.
            ReArrange()
        End Sub

        Public ReadOnly Property Settings As Settings
            Get
                Return _Settings
            End Get
        End Property
        Public ReadOnly Property ButtonsSettings As ButtonsSettings
            Get
                Return _ButtonsSettings
            End Get
        End Property
        Public ReadOnly Property PanelsSettings As PanelsSettings
            Get
                Return _PanelsSettings
            End Get
        End Property
        Public ReadOnly Property Buttons As Buttons
            Get
                Return _Buttons
            End Get
        End Property

        Public ReadOnly Property Panels As Panels
            Get
                Return _Panels
            End Get
        End Property

        ''' <summary>
        ''' Restacks the buttons and areas as they stand; no area is opened or closed.
        ''' </summary>
        Public Sub ReArrange()
            ' The first button stays at the top of the scrolled content.
            If Buttons.Count > 0 Then InnerFlowButtons.Item(0).Top = AutoScrollPosition.Y
            ' Restacks from the second button down. Each button goes one pixel below the
            ' previous area if that area is visible, otherwise one pixel below the previous
            ' button. Example with 20-pixel buttons and 50-pixel areas: button 0 at 0 ends at
            ' 20; its area at 21 ends at 71; button 1 goes to 72, or to 21 if area 0 is
            ' hidden. A button hidden in a shown container gives its place to the next one.
            For ButtonIndex As Int16 = 1 To (Buttons.Count - 1)
                ' Each button is placed relative to the button already placed earlier in this same
                ' pass, so a single top-to-bottom pass settles the whole stack.
                Dim PreviousButton As SYVIRELButton = InnerFlowButtons.Item(ButtonIndex - 1)
                If PreviousButton IsNot Nothing Then
                    If Visible = True AndAlso PreviousButton.Visible = False Then
                        InnerFlowButtons(ButtonIndex).Top = PreviousButton.Top
                    ElseIf PreviousButton.InnerPanel.Visible = True Then
                        InnerFlowButtons(ButtonIndex).Top = PreviousButton.InnerPanel.Bottom + 1
                    Else
                        InnerFlowButtons(ButtonIndex).Top = PreviousButton.Bottom + 1
                    End If
                End If
                ' Sets the area even when the button's Top did not change. This brings back an
                ' area that was moved elsewhere, as ArrangeAll does with the area it closes.
                InnerFlowButtons(ButtonIndex).InnerPanel.Top = InnerFlowButtons(ButtonIndex).Bottom + 1
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Keeps the stack list and the container's Controls in step. Remove, Hide, SetWidth, SetHeight
    ''' and Insert end with ReArrange; Add and Clear do not.
    ''' </summary>
    Public Class Buttons
        Private _Parent As Panel
        ''' <summary>
        ''' Appends the button at the end of the stack, sized from the shared button values. Its
        ''' font, colours, cursor and look were already fixed by its constructor.
        ''' </summary>
        Public Sub Add(Button As SYVIRELButton)
            If _Parent.Buttons.Count > 0 Then
                Button.FriendIndex = _Parent.Buttons.Count
                ' Example: the last button's area ends at 71, so the new button goes to 72. In
                ' MultiView this position stands even when the last area is hidden.
                Button.Top = (_Parent.InnerFlowButtons.Item(_Parent.Buttons.Count - 1).InnerPanel.Bottom + 1)
                Button.Left = PanelVariables.ButtonsLeft
                Button.Width = PanelVariables.ButtonsWidth
                Button.Height = PanelVariables.ButtonsHeight

                If PanelVariables.LayoutVeiw = LayoutView.SingleView Then
                    ' In SingleView only the open button's area is visible, the first one's until
                    ' a click. The new button goes below that area if the last button owns it, and
                    ' otherwise straight below the last button, whose area is hidden.
                    If _Parent.InnerFlowButtons.Item(_Parent.Buttons.Count - 1) Is _Parent.PreViewedButton Then
                        Button.Top = (_Parent.InnerFlowButtons.Item(_Parent.Buttons.Count - 1).InnerPanel.Bottom + 1)
                    Else
                        Button.Top = (_Parent.InnerFlowButtons.Item(_Parent.Buttons.Count - 1).Bottom + 1)
                    End If
                    ' In SingleView a new button starts closed. In MultiView its area keeps the
                    ' Panel default and stays visible.
                    Button.InnerPanel.Visible = False
                End If

                AddHandler Button.Click, AddressOf _Parent.ArrangeAll
                _Parent.InnerFlowButtons.Add(Button)
                ' Adding to Controls comes last. The parent change it causes puts the area into
                ' the container, already positioned under the button.
                _Parent.Controls.Add(Button)
            Else
                ' The first button sits at the top and becomes the open button. Its area is not
                ' hidden, so in SingleView it starts open.
                Button.FriendIndex = 0
                Button.Top = 0
                Button.Left = PanelVariables.ButtonsLeft
                Button.Width = PanelVariables.ButtonsWidth
                Button.Height = PanelVariables.ButtonsHeight
                AddHandler Button.Click, AddressOf _Parent.ArrangeAll
                _Parent.InnerFlowButtons.Add(Button)
                _Parent.PreViewedButton = Button
                _Parent.Controls.Add(Button)
            End If
        End Sub

        Public Sub Remove(index As Integer)
            ' Looks up the button by its current stack position and then removes it like any
            ' other.
            Remove(_Parent.InnerFlowButtons.Item(index))
        End Sub
        ''' <summary>
        ''' Leaving the container takes the button's area with it, and the stack closes up.
        ''' </summary>
        Public Sub Remove(Button As SYVIRELButton)
            _Parent.InnerFlowButtons.Remove(Button)
            _Parent.Controls.Remove(Button)
            _Parent.ReArrange()
        End Sub
        ''' <summary>
        ''' Hides both the button and its area. ReArrange then lets the next button take the hidden
        ''' button's place.
        ''' </summary>
        Public Sub Hide(Index As Integer)
            If Index >= _Parent.Buttons.Count Then Exit Sub
            _Parent.InnerFlowButtons.Item(Index).Hide()
            _Parent.InnerFlowButtons.Item(Index).InnerPanel.Hide()
            _Parent.ReArrange()
        End Sub
        ''' <summary>
        ''' Counted from the stack list, not from Controls, which also holds one area per button.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return _Parent.InnerFlowButtons.Count
            End Get
        End Property

        Public Sub SetWidth(Index As Integer, Width As Integer)
            If Index >= _Parent.Buttons.Count Then Exit Sub
            _Parent.InnerFlowButtons.Item(Index).Width = Width
            ' Relayout after the size change.
            _Parent.ReArrange()
        End Sub

        ''' <summary>
        ''' Example: button 0's height goes from 20 to 30. OnSizeChanged moves its area from 21 to
        ''' 31, and ReArrange moves button 1 from 72 to 82 when area 0 is visible.
        ''' </summary>
        Public Sub SetHeight(Index As Integer, Height As Integer)
            If Index >= _Parent.Buttons.Count Then Exit Sub
            _Parent.InnerFlowButtons.Item(Index).Height = Height
            _Parent.ReArrange()
        End Sub
        ''' <summary>
        ''' Add places, sizes and wires the button as the last one; it then moves to Index in the
        ''' stack.
        ''' </summary>
        Public Sub Insert(Index As Integer, Button As SYVIRELButton)
            ' In SingleView the button's area stays hidden, because Add hid it unless the stack
            ' was empty.
            Add(Button)
            _Parent.InnerFlowButtons.Remove(Button)
            _Parent.InnerFlowButtons.Insert(Index, Button)
            _Parent.ReArrange()
        End Sub

        ''' <summary>
        ''' Start moves on after each insert, so the buttons keep their list order. For example,
        ''' Start 2 with [A, B] puts A at 2 and B at 3.
        ''' </summary>
        Public Sub InsertRange(Start As Integer, Buttons As List(Of SYVIRELButton))
            For Each Button As SYVIRELButton In Buttons
                Insert(Start, Button)
                Start += 1
            Next
        End Sub
        ''' <summary>
        ''' Empties the container's Controls entirely, including the areas. PreViewedButton keeps
        ''' its reference until the next Add, which sees a count of 0 and makes the new first button
        ''' the open one.
        ''' </summary>
        Public Sub Clear()
            _Parent.Controls.Clear()
            _Parent.InnerFlowButtons.Clear()
        End Sub
        Sub New(Parent As Panel)
            _Parent = Parent
        End Sub

    End Class


    ''' <summary>
    ''' Setters for a single area, chosen by stack position.
    ''' </summary>
    Public Class Panels
        Private _Parent As Panel

        Public Sub SetPanelWidth(Index As Integer, Width As Integer)
            ' An index below 0 or at or past Count is ignored without error.
            If Index >= _Parent.Buttons.Count Or Index < 0 Then Exit Sub
            _Parent.InnerFlowButtons.Item(Index).InnerPanel.Width = Width
            _Parent.ReArrange()
        End Sub

        Public Sub SetPanelHeight(Index As Integer, Height As Integer)
            If Index >= _Parent.Buttons.Count Or Index < 0 Then Exit Sub
            ' Example: area 0 grows from 50 to 80, so its bottom moves from 71 to 101 and button 1
            ' moves to 102 if area 0 is visible.
            _Parent.InnerFlowButtons.Item(Index).InnerPanel.Height = Height
            _Parent.ReArrange()
        End Sub

        Sub New(Parent As Panel)
            _Parent = Parent
        End Sub
    End Class

    ''' <summary>
    ''' Settings for all buttons. Each setter stores its own copy and the shared value for buttons
    ''' made later, and pushes the value to every existing button of this panel.
    ''' </summary>
    Public Class ButtonsSettings
        ''' <summary>
        ''' These fields only echo the last value set through this object. They start at the type
        ''' default (Nothing, 0 or an empty colour) and are never read back from the buttons.
        ''' </summary>
        Dim _Font As Font
        Dim _Cursor As Cursor
        Dim _ForeColor As Color
        Dim _BackColor As Color
        Dim _Width As Integer
        Dim _Height As Integer
        Dim _Left As Integer

        Dim _RightToLeft As Windows.Forms.RightToLeft

        Dim _ImageAlign As System.Drawing.ContentAlignment
        Dim _ImageIndex As Integer
        Dim _ImageKey As String
        Dim _ImageList As ImageList
        Dim _TextAlign As ContentAlignment
        Dim _TextImageRelation As TextImageRelation
        Private _Parent As Panel
        Public Sub New(ByRef Parent As Panel)
            _Parent = Parent
        End Sub

        Public Property Font As Font
            Get
                Return _Font
            End Get
            Set(value As Font)
                _Font = value
                PanelVariables.ButtonsFont = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.Font = value
                Next
            End Set
        End Property

        Public Property Cursor As Cursor
            Get
                Return _Cursor
            End Get
            Set(value As Cursor)
                _Cursor = value
                PanelVariables.ButtonsCursor = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.Cursor = value
                Next
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _ForeColor
            End Get
            Set(value As Color)
                _ForeColor = value
                PanelVariables.ButtonsForeColor = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.ForeColor = value
                Next
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _BackColor
            End Get
            Set(value As Color)
                _BackColor = value
                ' Applies the value to existing buttons even when it is empty, whereas the button
                ' constructor skips an empty colour.
                PanelVariables.ButtonsBackColor = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.BackColor = value
                Next
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _Height
            End Get
            Set(value As Integer)
                ' Each area follows its button through OnSizeChanged. The buttons below keep their
                ' Top until ReArrange runs, for example after a click or a SetHeight.
                _Height = value
                PanelVariables.ButtonsHeight = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.Height = value
                Next
            End Set
        End Property

        Public Property width As Integer
            Get
                Return _Width
            End Get
            Set(value As Integer)
                _Width = value
                PanelVariables.ButtonsWidth = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.Width = value
                Next
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return _Left
            End Get
            Set(value As Integer)
                _Left = value
                PanelVariables.ButtonsLeft = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.Left = value
                Next
            End Set
        End Property


        Public Property RightToLeft As RightToLeft
            Get
                Return _RightToLeft
            End Get
            Set(value As RightToLeft)
                _RightToLeft = value
                PanelVariables.ButtonsRightToLeft = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.RightToLeft = value
                Next
            End Set
        End Property

        Public Property ImageAlign As System.Drawing.ContentAlignment
            Get
                Return _ImageAlign
            End Get
            Set(value As System.Drawing.ContentAlignment)
                _ImageAlign = value
                PanelVariables.ButtonsImageAlign = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.ImageAlign = value
                Next
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return _ImageIndex
            End Get
            Set(value As Integer)
                _ImageIndex = value
                PanelVariables.ButtonsImageIndex = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.ImageIndex = value
                Next
            End Set
        End Property

        Public Property ImageKey As String
            Get
                Return _ImageKey
            End Get
            Set(value As String)
                _ImageKey = value
                PanelVariables.ButtonsImageKey = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.ImageKey = value
                Next
            End Set
        End Property

        Public Property ImageList As ImageList
            Get
                Return _ImageList
            End Get
            Set(value As ImageList)
                _ImageList = value
                PanelVariables.ButtonsImageList = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.ImageList = value
                Next
            End Set
        End Property

        Public Property TextAlign As ContentAlignment
            Get
                Return _TextAlign
            End Get
            Set(value As ContentAlignment)
                _TextAlign = value
                PanelVariables.ButtonsTextAlign = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.TextAlign = value
                Next
            End Set
        End Property

        Public Property TextImageRelation As TextImageRelation
            Get
                Return _TextImageRelation
            End Get
            Set(value As TextImageRelation)
                _TextImageRelation = value
                PanelVariables.ButtonsTextImageRelation = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.TextImageRelation = value
                Next
            End Set
        End Property


        ''' <summary>
        ''' The image is shared by every container. When the style is graphical it goes onto all of
        ''' this container's buttons, including the open one, replacing its Selected image.
        ''' </summary>
        Public Property MainImage As Image
            Get
                Return StateImages.MainImage
            End Get
            Set(value As Image)
                StateImages.MainImage = value
                If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                    For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                        PanelButton.BackgroundImage = value
                    Next
                End If
            End Set
        End Property

        ''' <summary>
        ''' Over and Down are only stored; they appear at the next mouse event on a graphical
        ''' button.
        ''' </summary>
        Public Property OverImage As Image
            Get
                Return StateImages.OverImage
            End Get
            Set(value As Image)
                StateImages.OverImage = value
            End Set
        End Property

        Public Property DownImage As Image
            Get
                Return StateImages.DownImage
            End Get
            Set(value As Image)
                StateImages.DownImage = value
            End Set
        End Property

        ''' <summary>
        ''' Only the open button in a graphical SingleView shows the new image straight away; other
        ''' buttons pick it up on their next opening click.
        ''' </summary>
        Public Property SelectedImage As Image
            Get
                Return StateImages.SelecedImage
            End Get
            Set(value As Image)
                StateImages.SelecedImage = value
                If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                    If PanelVariables.LayoutVeiw = LayoutView.SingleView AndAlso Not _Parent.PreViewedButton Is Nothing Then _Parent.PreViewedButton.BackgroundImage = value
                End If
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The same store, share and push pattern as ButtonsSettings, applied to the areas. The button
    ''' constructor reads only size, colours, cursor and background image, so layout, Left and
    ''' RightToLeft set here reach only the areas that already exist.
    ''' </summary>
    Public Class PanelsSettings
        Private _Parent As Panel

        Dim _BackgroundImage As Image
        Dim _BackgroundImageLayout As ImageLayout
        Dim _Cursor As Cursor
        Dim _ForeColor As Color
        Dim _BackColor As Color
        Dim _Height As Integer
        Dim _width As Integer
        Dim _Left As Integer
        Dim _RightToLeft As RightToLeft

        Public Sub New(ByRef Parent As Panel)
            _Parent = Parent
        End Sub

        Public Property BackgroundImage As Image
            Get
                Return _BackgroundImage
            End Get
            Set(value As Image)
                _BackgroundImage = value
                PanelVariables.PanelsBackgroundImage = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.BackgroundImage = value
                Next
            End Set
        End Property

        Public Property BackgroundImageLayout As ImageLayout
            Get
                Return _BackgroundImageLayout
            End Get
            Set(value As ImageLayout)
                _BackgroundImageLayout = value
                PanelVariables.PanelsBackgroundImageLayout = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.BackgroundImageLayout = value
                Next
            End Set
        End Property

        Public Property Cursor As Cursor
            Get
                Return _Cursor
            End Get
            Set(value As Cursor)
                _Cursor = value
                PanelVariables.PanelsCursor = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.Cursor = value
                Next
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _ForeColor
            End Get
            Set(value As Color)
                _ForeColor = value
                PanelVariables.PanelsForeColor = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.ForeColor = value
                Next
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _BackColor
            End Get
            Set(value As Color)
                _BackColor = value
                PanelVariables.PanelsBackColor = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.BackColor = value
                Next
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _Height
            End Get
            Set(value As Integer)
                ' Areas change height at once, but the buttons below are not restacked until
                ' ReArrange runs.
                _Height = value
                PanelVariables.PanelsHeight = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.Height = value
                Next
            End Set
        End Property

        Public Property width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                PanelVariables.PanelsWidth = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.Width = value
                Next
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return _Left
            End Get
            Set(value As Integer)
                _Left = value
                PanelVariables.PanelsLeft = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.Left = value
                Next
            End Set
        End Property

        Public Property RightToLeft As RightToLeft
            Get
                Return _RightToLeft
            End Get
            Set(value As RightToLeft)
                _RightToLeft = value
                PanelVariables.PanelsRightToLeft = value
                For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                    PanelButton.InnerPanel.RightToLeft = value
                Next
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Container-wide settings. Width, Height, BackColor, Left, Top and RightToLeft apply to this
    ''' container and to the shared values; LayoutVeiw and ButtonsStyle switch the shared mode that
    ''' every container's buttons read.
    ''' </summary>
    Public Class Settings
        Dim _Width As Integer
        Dim _Height As Integer
        Dim _BackColor As Color
        Dim _Left As Integer
        Dim _Top As Integer
        Dim _RightToLeft As RightToLeft
        Dim _LayoutVeiw As LayoutView = LayoutView.SingleView
        Dim _ButtonsStyle As ButtonsStyle = ButtonsStyle.System

        Private _Parent As Panel
        Public Sub New(ByRef Parent As Panel)
            _Parent = Parent
        End Sub
        Public Property LayoutVeiw As LayoutView
            Get
                Return _LayoutVeiw
            End Get
            Set(value As LayoutView)
                ' The local copy is stored before the check. The method exits early when the
                ' shared value already matches, for example after another container switched it,
                ' and then nothing is re-laid out.
                _LayoutVeiw = value
                If PanelVariables.LayoutVeiw = value Then
                    Exit Property
                End If
                PanelVariables.LayoutVeiw = value
                ' Leaving SingleView clears the Selected image from the button that was open, before
                ' the areas are reset.
                If PanelVariables.ButtonsStyle = ButtonsStyle.Graphical Then
                    If value = LayoutView.MultiView Then
                        If Not _Parent.PreViewedButton Is Nothing Then _Parent.PreViewedButton.BackgroundImage = StateImages.MainImage
                    End If
                End If
                ' Switching to SingleView closes every area and then reopens the first one through
                ' the click path.
                If value = LayoutView.SingleView Then
                    For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                        PanelButton.InnerPanel.Visible = False
                    Next
                    ' Points PreViewedButton at the second button, so ArrangeAll's close step hits
                    ' an area other than the one it has just opened for the first button.
                    _Parent.PreViewedButton = _Parent.InnerFlowButtons(1)
                    ' With the first area hidden, ArrangeAll opens it, closes the second (already
                    ' hidden), resets its image if graphical, makes the first button the open one
                    ' and restacks.
                    _Parent.ArrangeAll(_Parent.InnerFlowButtons.Item(0), New EventArgs)
                End If
            End Set
        End Property

        Public Property ButtonsStyle As ButtonsStyle
            Get
                Return _ButtonsStyle
            End Get
            Set(value As ButtonsStyle)
                _ButtonsStyle = value
                If PanelVariables.ButtonsStyle = value Then
                    Exit Property
                End If
                PanelVariables.ButtonsStyle = value
                ' Going graphical gives every button the Main image, stretched and borderless,
                ' including a button whose area is open.
                If value = ButtonsStyle.Graphical Then
                    For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                        PanelButton.BackgroundImage = StateImages.MainImage
                        PanelButton.BackgroundImageLayout = Windows.Forms.ImageLayout.Stretch
                        PanelButton.FlatStyle = Windows.Forms.FlatStyle.Flat
                        PanelButton.FlatAppearance.BorderSize = 0
                    Next
                Else
                    ' Going back to System removes the background image and restores the system
                    ' face with a one-pixel border.
                    For Each PanelButton As SYVIRELButton In _Parent.InnerFlowButtons
                        PanelButton.BackgroundImage = Nothing
                        PanelButton.FlatStyle = Windows.Forms.FlatStyle.System
                        PanelButton.FlatAppearance.BorderSize = 1
                    Next
                End If
            End Set
        End Property


        Public Property Width As Integer
            Get
                Return _Width
            End Get
            Set(value As Integer)
                _Width = value
                ' The container constructor reads the shared Width and Height, so containers
                ' created later get this size too.
                PanelVariables.Width = value
                _Parent.Width = value
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _Height
            End Get
            Set(value As Integer)
                _Height = value
                PanelVariables.Height = value
                _Parent.Height = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _BackColor
            End Get
            Set(value As Color)
                _BackColor = value
                PanelVariables.BackColor = value
                _Parent.BackColor = value
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return _Left
            End Get
            Set(value As Integer)
                _Left = value
                ' The shared Left, Top and BackColor are stored, but the container constructor
                ' does not read them.
                PanelVariables.Left = value
                _Parent.Left = value
            End Set
        End Property


        Public Property Top As Integer
            Get
                Return _Top
            End Get
            Set(value As Integer)
                _Top = value
                PanelVariables.Top = value
                _Parent.Top = value
            End Set
        End Property

        Public Property RightToLeft As Boolean
            Get
                Return _RightToLeft
            End Get
            Set(value As Boolean)
                ' The Boolean maps to Yes or No; any other RightToLeft value cannot be set through
                ' this property.
                Dim NewRightToLeft As Windows.Forms.RightToLeft = If(value, Windows.Forms.RightToLeft.Yes, Windows.Forms.RightToLeft.No)
                _RightToLeft = NewRightToLeft
                PanelVariables.RightToLeft = NewRightToLeft
                _Parent.RightToLeft = NewRightToLeft
            End Set
        End Property

    End Class
End Class
