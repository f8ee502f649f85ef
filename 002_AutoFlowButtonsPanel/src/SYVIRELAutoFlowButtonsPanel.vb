''' <summary>
''' Groups three nested classes that wrap Windows Forms controls behind forwarding properties and
''' keep a list of wrapped buttons. SYVIRELPanel and SYVIRELButton each create their own private
''' Panel or Button and pass each property read or write straight to it, so besides that inner
''' control they hold no state except the button's public Panel field. SYVIRELButton re-raises the
''' inner button's Click as its own Click event with no arguments. SYVIRELButtonsCollection stores
''' SYVIRELButton references in a List. Only AddButton subscribes ArrangeAll to a button's Click,
''' and the removal methods and Clear detach it again.
''' </summary>
Public Class SYVIRELAutoFlowButtonsPanel
    Public Class SYVIRELPanel
        ''' <summary>
        ''' Created once per wrapper and never reassigned, so every property below reads and writes
        ''' this same Panel, and callers reach it only through these properties and Controls.
        ''' </summary>
        Private MyPanel As New Panel
        ''' <summary>
        ''' Each property passes straight through to the inner Panel with no checks of its own, so
        ''' any validation, exception or default value comes from Panel itself.
        ''' </summary>
        Public Property BackColor() As System.Drawing.Color
            Get
                Return MyPanel.BackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                MyPanel.BackColor = value
            End Set
        End Property

        Public Property BackgroundImage() As System.Drawing.Image
            Get
                Return MyPanel.BackgroundImage
            End Get
            Set(ByVal value As System.Drawing.Image)
                MyPanel.BackgroundImage = value
            End Set
        End Property

        Public Property BackgroundImageLayout() As System.Windows.Forms.ImageLayout
            Get
                Return MyPanel.BackgroundImageLayout
            End Get
            Set(ByVal value As System.Windows.Forms.ImageLayout)
                MyPanel.BackgroundImageLayout = value
            End Set
        End Property

        ''' <summary>
        ''' Bottom, Bounds and Right are read-only here. Of the size and position values, only
        ''' Height can be set through this wrapper, so these change when Height is set or when the
        ''' inner panel is resized or moved some other way.
        ''' </summary>
        Public ReadOnly Property Bottom() As Integer
            Get
                Return MyPanel.Bottom
            End Get
        End Property

        Public ReadOnly Property Bounds() As System.Drawing.Rectangle
            Get
                Return MyPanel.Bounds
            End Get
        End Property

        ''' <summary>
        ''' Returns a fixed string and does not touch the inner panel.
        ''' </summary>
        Public ReadOnly Property Author() As String
            Get
                Return "John Sample"
            End Get
        End Property

        Public Property ContextMenu() As System.Windows.Forms.ContextMenu
            Get
                Return MyPanel.ContextMenu
            End Get
            Set(ByVal value As System.Windows.Forms.ContextMenu)
                MyPanel.ContextMenu = value
            End Set
        End Property

        Public Property ContextMenuStrip() As System.Windows.Forms.ContextMenuStrip
            Get
                Return MyPanel.ContextMenuStrip
            End Get
            Set(ByVal value As System.Windows.Forms.ContextMenuStrip)
                MyPanel.ContextMenuStrip = value
            End Set
        End Property

        Public Property Cursor() As System.Windows.Forms.Cursor
            Get
                Return MyPanel.Cursor
            End Get
            Set(ByVal value As System.Windows.Forms.Cursor)
                MyPanel.Cursor = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return MyPanel.Enabled
            End Get
            Set(ByVal value As Boolean)
                MyPanel.Enabled = value
            End Set
        End Property

        ''' <summary>
        ''' True only while the inner panel itself has keyboard focus; a focused child control
        ''' inside it leaves this False.
        ''' </summary>
        Public ReadOnly Property Focused() As Boolean
            Get
                Return MyPanel.Focused
            End Get
        End Property

        Public Property Font() As System.Drawing.Font
            Get
                Return MyPanel.Font
            End Get
            Set(ByVal value As System.Drawing.Font)
                MyPanel.Font = value
            End Set
        End Property

        Public Property ForeColor() As System.Drawing.Color
            Get
                Return MyPanel.ForeColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                MyPanel.ForeColor = value
            End Set
        End Property

        ''' <summary>
        ''' Reading Handle makes Windows Forms create the inner panel's window handle if it does not
        ''' exist yet, so even this query has that side effect.
        ''' </summary>
        Public ReadOnly Property Handle() As System.IntPtr
            Get
                Return MyPanel.Handle
            End Get
        End Property

        Public Property Height() As Integer
            Get
                Return MyPanel.Height
            End Get
            Set(ByVal value As Integer)
                MyPanel.Height = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return MyPanel.Name
            End Get
            Set(ByVal value As String)
                MyPanel.Name = value
            End Set
        End Property

        Public ReadOnly Property Right() As Integer
            Get
                Return MyPanel.Right
            End Get
        End Property

        ''' <summary>
        ''' Maps the three-valued RightToLeft enum to a Boolean. The getter relies on implicit
        ''' enum-to-Boolean conversion: No (0) gives False, Yes (1) gives True, and Inherit (2),
        ''' being non-zero, also gives True. The setter only ever writes Yes or No, so Inherit
        ''' cannot be restored through this property.
        ''' </summary>
        Public Property RightToLeft() As Boolean
            Get
                Return MyPanel.RightToLeft
            End Get
            Set(ByVal value As Boolean)
                MyPanel.RightToLeft = If(value, System.Windows.Forms.RightToLeft.Yes, System.Windows.Forms.RightToLeft.No)
            End Set
        End Property

        Public Property Text() As String
            Get
                Return MyPanel.Text
            End Get
            Set(ByVal value As String)
                MyPanel.Text = value
            End Set
        End Property

        Public Property TabStop() As Boolean
            Get
                Return MyPanel.TabStop
            End Get
            Set(ByVal value As Boolean)
                MyPanel.TabStop = value
            End Set
        End Property

        Public Property TabIndex() As Integer
            Get
                Return MyPanel.TabIndex
            End Get
            Set(ByVal value As Integer)
                MyPanel.TabIndex = value
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return MyPanel.Visible
            End Get
            Set(ByVal value As Boolean)
                MyPanel.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' Width can only be read; Height is the one dimension that can be changed through this
        ''' wrapper.
        ''' </summary>
        Public ReadOnly Property width() As Integer
            Get
                Return MyPanel.Width
            End Get
        End Property

        ''' <summary>
        ''' Returns the inner panel's live child collection, so controls added to it become children
        ''' of the wrapped Panel and appear inside it.
        ''' </summary>
        Public ReadOnly Property Controls() As System.Windows.Forms.Control.ControlCollection
            Get
                Return MyPanel.Controls
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Wraps one Button the same way SYVIRELPanel wraps a Panel, adding image and alignment
    ''' properties and a Click event.
    ''' </summary>
    Public Class SYVIRELButton
        ''' <summary>
        ''' WithEvents is required for the Handles clause on RaiseClick; without it the inner
        ''' button's clicks would never reach this wrapper's Click event.
        ''' </summary>
        Private WithEvents MyButton As New Button
        Public Panel As SYVIRELPanel

        'Default button events
        Public Event Click()
        ''' <summary>
        ''' Re-raises the inner button's Click as this wrapper's parameterless Click, dropping
        ''' sender and EventArgs, so a handler shared by several buttons cannot tell from its
        ''' arguments which one fired.
        ''' </summary>
        Private Sub RaiseClick() Handles MyButton.Click
            RaiseEvent Click()
        End Sub


        ''' <summary>
        ''' The inner Button already exists once construction finishes, because field initializers
        ''' such as MyButton run right after this base call.
        ''' </summary>
        Public Sub New()
            MyBase.new()
        End Sub
        'Set & get properties
        Public Property BackColor() As System.Drawing.Color
            Get
                Return MyButton.BackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                MyButton.BackColor = value
            End Set
        End Property

        Public Property BackgroundImage() As System.Drawing.Image
            Get
                Return MyButton.BackgroundImage
            End Get
            Set(ByVal value As System.Drawing.Image)
                MyButton.BackgroundImage = value
            End Set
        End Property

        Public Property BackgroundImageLayout() As System.Windows.Forms.ImageLayout
            Get
                Return MyButton.BackgroundImageLayout
            End Get
            Set(ByVal value As System.Windows.Forms.ImageLayout)
                MyButton.BackgroundImageLayout = value
            End Set
        End Property

        Public ReadOnly Property Bottom() As Integer
            Get
                Return MyButton.Bottom
            End Get
        End Property

        Public ReadOnly Property Bounds() As System.Drawing.Rectangle
            Get
                Return MyButton.Bounds
            End Get
        End Property

        ''' <summary>
        ''' Returns a fixed string and does not touch the inner button.
        ''' </summary>
        Public ReadOnly Property Author() As String
            Get
                Return "John Sample"
            End Get
        End Property

        Public Property ContextMenu() As System.Windows.Forms.ContextMenu
            Get
                Return MyButton.ContextMenu
            End Get
            Set(ByVal value As System.Windows.Forms.ContextMenu)
                MyButton.ContextMenu = value
            End Set
        End Property

        Public Property ContextMenuStrip() As System.Windows.Forms.ContextMenuStrip
            Get
                Return MyButton.ContextMenuStrip
            End Get
            Set(ByVal value As System.Windows.Forms.ContextMenuStrip)
                MyButton.ContextMenuStrip = value
            End Set
        End Property

        Public Property Cursor() As System.Windows.Forms.Cursor
            Get
                Return MyButton.Cursor
            End Get
            Set(ByVal value As System.Windows.Forms.Cursor)
                MyButton.Cursor = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return MyButton.Enabled
            End Get
            Set(ByVal value As Boolean)
                MyButton.Enabled = value
            End Set
        End Property

        Public ReadOnly Property Focused() As Boolean
            Get
                Return MyButton.Focused
            End Get
        End Property

        Public Property Font() As System.Drawing.Font
            Get
                Return MyButton.Font
            End Get
            Set(ByVal value As System.Drawing.Font)
                MyButton.Font = value
            End Set
        End Property

        Public Property ForeColor() As System.Drawing.Color
            Get
                Return MyButton.ForeColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                MyButton.ForeColor = value
            End Set
        End Property

        ''' <summary>
        ''' As with the panel, reading Handle forces creation of the inner button's window handle if
        ''' it has none yet.
        ''' </summary>
        Public ReadOnly Property Handle() As System.IntPtr
            Get
                Return MyButton.Handle
            End Get
        End Property

        Public Property Height() As Integer
            Get
                Return MyButton.Height
            End Get
            Set(ByVal value As Integer)
                MyButton.Height = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return MyButton.Name
            End Get
            Set(ByVal value As String)
                MyButton.Name = value
            End Set
        End Property

        Public ReadOnly Property Right() As Integer
            Get
                Return MyButton.Right
            End Get
        End Property

        ''' <summary>
        ''' Same Boolean mapping as SYVIRELPanel.RightToLeft: Inherit reads back as True, and only
        ''' Yes or No can be written.
        ''' </summary>
        Public Property RightToLeft() As Boolean
            Get
                Return MyButton.RightToLeft
            End Get
            Set(ByVal value As Boolean)
                MyButton.RightToLeft = If(value, System.Windows.Forms.RightToLeft.Yes, System.Windows.Forms.RightToLeft.No)
            End Set
        End Property

        Public Property Text() As String
            Get
                Return MyButton.Text
            End Get
            Set(ByVal value As String)
                MyButton.Text = value
            End Set
        End Property

        Public Property TabStop() As Boolean
            Get
                Return MyButton.TabStop
            End Get
            Set(ByVal value As Boolean)
                MyButton.TabStop = value
            End Set
        End Property

        Public Property TabIndex() As Integer
            Get
                Return MyButton.TabIndex
            End Get
            Set(ByVal value As Integer)
                MyButton.TabIndex = value
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return MyButton.Visible
            End Get
            Set(ByVal value As Boolean)
                MyButton.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only like the panel's width; Height is the only dimension this wrapper can set.
        ''' </summary>
        Public ReadOnly Property width() As Integer
            Get
                Return MyButton.Width
            End Get
        End Property

        'Button members
        Public Property Image() As System.Drawing.Image
            Get
                Return MyButton.Image
            End Get
            Set(ByVal value As System.Drawing.Image)
                MyButton.Image = value
            End Set
        End Property

        Public Property ImageAlign() As System.Drawing.ContentAlignment
            Get
                Return MyButton.ImageAlign
            End Get
            Set(ByVal value As System.Drawing.ContentAlignment)
                MyButton.ImageAlign = value
            End Set
        End Property

        ''' <summary>
        ''' On the inner button, ImageIndex and ImageKey exclude each other: setting one resets the
        ''' other, and both select an image from ImageList.
        ''' </summary>
        Public Property ImageIndex() As Integer
            Get
                Return MyButton.ImageIndex
            End Get
            Set(ByVal value As Integer)
                MyButton.ImageIndex = value
            End Set
        End Property

        Public Property ImageKey() As String
            Get
                Return MyButton.ImageKey
            End Get
            Set(ByVal value As String)
                MyButton.ImageKey = value
            End Set
        End Property

        Public Property ImageList() As System.Windows.Forms.ImageList
            Get
                Return MyButton.ImageList
            End Get
            Set(ByVal value As System.Windows.Forms.ImageList)
                MyButton.ImageList = value
            End Set
        End Property

        Public Property TextAlign() As System.Drawing.ContentAlignment
            Get
                Return MyButton.TextAlign
            End Get
            Set(ByVal value As System.Drawing.ContentAlignment)
                MyButton.TextAlign = value
            End Set
        End Property

        Public Property TextImageRelation() As System.Windows.Forms.TextImageRelation
            Get
                Return MyButton.TextImageRelation
            End Get
            Set(ByVal value As System.Windows.Forms.TextImageRelation)
                MyButton.TextImageRelation = value
            End Set
        End Property


    End Class
    ''' <summary>
    ''' Keeps SYVIRELButton references in order and ties their Click events to ArrangeAll when they
    ''' are added through AddButton.
    ''' </summary>
    Public Class SYVIRELButtonsCollection


        Private CCollection As Control.ControlCollection
        ''' <summary>
        ''' Order follows the AddButton, Insert and InsertRange calls, and the same button may
        ''' appear more than once.
        ''' </summary>
        Private WithEvents Buttons As New List(Of SYVIRELButton)
        ''' <summary>
        ''' Appends the button and subscribes ArrangeAll to its Click. Adding the same button twice
        ''' stores it twice and subscribes twice, so one click runs ArrangeAll twice until both
        ''' entries are removed.
        ''' </summary>
        Public Sub AddButton(ByVal Button As SYVIRELButton)
            Me.Buttons.Add(Button)
            AddHandler Button.Click, AddressOf ArrangeAll
        End Sub

        ''' <summary>
        ''' List.Insert accepts Index from 0 to Count inclusive, where Count appends, and throws
        ''' ArgumentOutOfRangeException otherwise. Unlike AddButton, no Click handler is attached,
        ''' so clicks on a button inserted here do not run ArrangeAll.
        ''' </summary>
        Public Sub Insert(ByVal Index As Integer, ByVal Button As SYVIRELButton)
            Me.Buttons.Insert(Index, Button)
        End Sub

        ''' <summary>
        ''' Inserts the elements of the given list at Start in their own order; Start may be 0 to
        ''' Count, and a null list throws ArgumentNullException. The parameter named Buttons shadows
        ''' the field, which is why the field is reached as Me.Buttons. No Click handlers are
        ''' attached to these buttons.
        ''' </summary>
        Public Sub InsertRange(ByVal Start As Integer, ByVal Buttons As List(Of SYVIRELButton))
            Me.Buttons.InsertRange(Start, Buttons)
        End Sub

        ''' <summary>
        ''' Target of each Click handler the class attaches; it shows a fixed message box and
        ''' neither reads nor reorders the buttons.
        ''' </summary>
        Sub ArrangeAll()
            MsgBox("DoneE:\D\User\Projects\Test\AutoFlowButtonsPanel\AutoFlowButtonsPanel\UserControl1.vb")
        End Sub

        ''' <summary>
        ''' Index must be from 0 to Count - 1. A Click handler from AddButton is detached from the
        ''' removed button.
        ''' </summary>
        Public Sub RemoveButton(ByVal index As Integer)
            ' The indexer throws for a bad index before anything changes. For a button that came
            ' from Insert or InsertRange and so has no handler, RemoveHandler does nothing and
            ' raises no error.
            RemoveHandler Me.Buttons(index).Click, AddressOf ArrangeAll
            Me.Buttons.RemoveAt(index)
        End Sub

        ''' <summary>
        ''' Removes only the first occurrence, matched by reference because SYVIRELButton does not
        ''' override Equals. A button not in the list is ignored without error; a removed one loses
        ''' a Click handler from AddButton.
        ''' </summary>
        Public Sub RemoveButton(ByVal Button As SYVIRELButton)
            ' Detaching only when Remove returns True keeps subscriptions matched to entries: for
            ' a button added twice, one call leaves one entry and one subscription, so a click
            ' still runs ArrangeAll exactly once.
            If Me.Buttons.Remove(Button) Then RemoveHandler Button.Click, AddressOf ArrangeAll
        End Sub

        ''' <summary>
        ''' Empties the list and detaches the Click handlers that AddButton attached.
        ''' </summary>
        Public Sub Clear()
            ' Handlers are detached before the list is emptied, because afterwards no references
            ' remain to reach them; the loop only reads the list, so its enumeration is not
            ' disturbed.
            For Each Button As SYVIRELButton In Me.Buttons
                RemoveHandler Button.Click, AddressOf ArrangeAll
            Next
            Me.Buttons.Clear()
        End Sub
    End Class



End Class
