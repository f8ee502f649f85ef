Imports System.Reflection
Imports Library = AutoFlowButtonsPanel.SYVIRELAutoFlowButtonsPanel

''' <summary>
''' The control library: the user control and its wrapper classes. What the wrappers keep private
''' (the wrapped control, the list) is read by reflection.
''' </summary>
Public Class LibraryTests
    ''' <summary>
    ''' A wrong name makes GetProperty return Nothing, so the call fails with a
    ''' NullReferenceException rather than an assertion.
    ''' </summary>
    Private Shared Function Inner(Of T)(Owner As Object, Name As String) As T
        Return CType(Owner.GetType().GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner), T)
    End Function

    <Test> Public Sub UserControlGoesOnAForm()
        Using Host As New Form
            Dim Control As New Library
            Host.Controls.Add(Control)
            Assert.AreSame(Host, Control.Parent)
            Assert.AreEqual(AutoScaleMode.Font, Control.AutoScaleMode)
        End Using
    End Sub

    <Test> Public Sub PanelReadsAndWritesItsPanel()
        Dim Area As New Library.SYVIRELPanel
        Area.BackColor = Color.Aqua
        Area.Height = 77
        Area.Name = "Area"
        ' The wrapper's RightToLeft is a Boolean, not the RightToLeft enum.
        Area.RightToLeft = True
        Assert.AreEqual({Color.Aqua.ToArgb(), 77}, {Area.BackColor.ToArgb(), Area.Height})
        Assert.AreEqual("Area", Area.Name)
        Assert.IsTrue(Area.RightToLeft)
        Area.RightToLeft = False
        Assert.IsFalse(Area.RightToLeft)
        Dim Inside As New Label
        Area.Controls.Add(Inside)
        ' The label's parent carries the wrapper's name and height, so Controls.Add reached the
        ' same panel that the setters wrote to.
        Assert.AreEqual("Area", Inside.Parent.Name)
        Assert.AreEqual(77, Inside.Parent.Height)
    End Sub

    <Test> Public Sub ButtonReadsAndWritesItsButtonAndRaisesClick()
        Dim Wrapper As New Library.SYVIRELButton
        Wrapper.Text = "Button 0"
        Wrapper.Height = 31
        Wrapper.TextAlign = ContentAlignment.TopRight
        ' The wrapped Button is read through its non-public MyButton property.
        Dim Wrapped As Button = Inner(Of Button)(Wrapper, "MyButton")
        Assert.AreEqual("Button 0", Wrapped.Text)
        Assert.AreEqual(31, Wrapped.Height)
        Assert.AreEqual(ContentAlignment.TopRight, Wrapper.TextAlign)
        Dim Clicks As Integer
        AddHandler Wrapper.Click, Sub() Clicks += 1
        Using Host As New Form
            ' The button goes on a shown form because PerformClick raises Click only when the
            ' control can be selected.
            Host.Controls.Add(Wrapped)
            Host.Show()
            Wrapped.PerformClick()
        End Using
        ' The count is checked after the form is disposed; the one click on the wrapped button
        ' must reach the wrapper's Click.
        Assert.AreEqual(1, Clicks)
    End Sub

    <Test> Public Sub ButtonsCollectionKeepsItsListAndWiresAddButton()
        Dim Collection As New Library.SYVIRELButtonsCollection
        Dim First As New Library.SYVIRELButton, Second As New Library.SYVIRELButton, Third As New Library.SYVIRELButton
        Collection.AddButton(First)
        ' VB keeps a Click event's handlers in a private ClickEvent field. With one handler, its
        ' Target and Method show who AddButton wired.
        Dim Handlers As [Delegate] = CType(GetType(Library.SYVIRELButton).GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(First), [Delegate])
        Assert.AreSame(Collection, Handlers.Target)
        Assert.AreEqual("ArrangeAll", Handlers.Method.Name)
        Collection.Insert(0, Second)
        Collection.InsertRange(1, New List(Of Library.SYVIRELButton) From {Third})
        Dim Buttons As List(Of Library.SYVIRELButton) = Inner(Of List(Of Library.SYVIRELButton))(Collection, "Buttons")
        ' Insert at 0 followed by InsertRange at 1 gives the order Second, Third, First.
        Assert.AreEqual({Second, Third, First}, Buttons.ToArray())
        ' The first call removes Second by index, and the next removes First by instance.
        Collection.RemoveButton(0)
        Collection.RemoveButton(First)
        Assert.AreEqual({Third}, Buttons.ToArray())
        Collection.Clear()
        Assert.IsEmpty(Buttons)
    End Sub
End Class
