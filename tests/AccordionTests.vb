Imports Accordion = WindowsApplication2.SYVIRELAutoFlowButtonsPanel

''' <summary>
''' The accordion control's public calls, on a form as a caller uses them.
''' </summary>
Public Class AccordionTests
    ''' <summary>
    ''' Host is rebuilt for each test. Items mirrors Container.Buttons in the same order so that
    ''' AssertStacked can index both alike, and every test that adds, inserts or removes updates
    ''' both.
    ''' </summary>
    Private Host As Form
    Private Container As Accordion.Panel
    Private Items As List(Of Accordion.SYVIRELButton)

    <SetUp> Public Sub Build()
        ' This runs before the panel is built because the settings are Shared. Without it a value
        ' left by an earlier test, such as a button height of 40, would show up in the new
        ' buttons.
        ResetSharedSettings()
        Host = New Form
        Container = New Accordion.Panel(Host)
        Items = New List(Of Accordion.SYVIRELButton)
        For Index As Integer = 0 To 4
            Items.Add(New Accordion.SYVIRELButton With {.Text = "Button " & Index})
            Container.Buttons.Add(Items(Index))
        Next
        ' The form is shown because a child's Visible reads False while its form is hidden, which
        ' would break every InnerPanel.Visible check.
        Host.Show()
    End Sub

    <TearDown> Public Sub Close()
        Host.Dispose()
    End Sub

    ''' <summary>
    ''' Each button must start one pixel below what comes before it: the previous open area's
    ''' bottom, or the previous button's bottom when that area is closed. For example, a 20-high
    ''' button at 0 with a closed area puts the next one at 21. A hidden previous button gives its
    ''' Top to the next one.
    ''' </summary>
    Private Sub AssertStacked()
        For Index As Integer = 1 To Container.Buttons.Count - 1
            Dim Previous As Accordion.SYVIRELButton = Items(Index - 1)
            If Not Previous.Visible Then
                Assert.AreEqual(Previous.Top, Items(Index).Top, "Button " & Index & " takes the hidden one's place")
                ' This skips the area check for this index as well.
                Continue For
            End If
            Assert.AreEqual(If(Previous.InnerPanel.Visible, Previous.InnerPanel.Bottom, Previous.Bottom) + 1, Items(Index).Top, "Button " & Index)
            Assert.AreEqual(Items(Index).Bottom + 1, Items(Index).InnerPanel.Top)
        Next
    End Sub

    <Test> Public Sub AddStacksEachButtonBelowTheOneBefore()
        Assert.AreEqual(5, Container.Buttons.Count)
        Assert.AreEqual(0, Items(0).Top)
        ' 180 by 20 and 180 by 50 are the defaults that ResetSharedSettings restores.
        Assert.AreEqual(New Size(180, 20), Items(3).Size)
        Assert.AreEqual(New Size(180, 50), Items(3).InnerPanel.Size)
        Assert.AreSame(Container, Items(3).InnerPanel.Parent)
        For Index As Integer = 0 To 4
            ' In single view only the first area opens when buttons are added.
            Assert.AreEqual(Index = 0, Items(Index).InnerPanel.Visible)
        Next
        AssertStacked()
        ' After a click on the last button, a new one goes below its open area.
        Items(4).PerformClick()
        ' After the click area 0 is closed, so buttons sit at 0, 21, 42, 63 and 84. Area 4 spans
        ' 105 to 155, and the new button is expected at 156.
        Items.Add(New Accordion.SYVIRELButton)
        Container.Buttons.Add(Items(5))
        AssertStacked()
    End Sub

    <Test> Public Sub AddInMultiViewOpensEveryArea()
        Dim Other As New Accordion.Panel(Host)
        ' LayoutVeiw is a shared setting that ResetSharedSettings does not touch, so Finally puts
        ' it back to SingleView for later tests.
        Other.Settings.LayoutVeiw = Accordion.LayoutView.MultiView
        ' Items is cleared so that it mirrors Other's three buttons instead of Container's five.
        Items.Clear()
        Try
            For Index As Integer = 0 To 2
                Items.Add(New Accordion.SYVIRELButton)
                Other.Buttons.Add(Items(Index))
                Assert.IsTrue(Items(Index).InnerPanel.Visible)
            Next
            ' Container is pointed at Other so AssertStacked walks the multi-view stack.
            Container = Other
            AssertStacked()
        Finally
            Other.Settings.LayoutVeiw = Accordion.LayoutView.SingleView
        End Try
    End Sub

    <Test> Public Sub InsertPlacesTheButtonInTheStackAndWiresItsClick()
        Dim Inserted As New Accordion.SYVIRELButton With {.Text = "Inserted"}
        Container.Buttons.Insert(2, Inserted)
        ' The mirror list is updated at the same index so both stay aligned.
        Items.Insert(2, Inserted)
        Assert.AreSame(Container, Inserted.Parent)
        Assert.AreEqual(New Size(180, 20), Inserted.Size)
        ' The new area stays closed because area 0 is still the open one.
        Assert.IsFalse(Inserted.InnerPanel.Visible)
        AssertStacked()
        Inserted.PerformClick()
        Assert.IsTrue(Inserted.InnerPanel.Visible)
        ' In single view, opening area 2 closes area 0.
        Assert.IsFalse(Items(0).InnerPanel.Visible)
        AssertStacked()
    End Sub

    <Test> Public Sub InsertRangeKeepsTheOrderOfTheList()
        Dim Range As New List(Of Accordion.SYVIRELButton) From {New Accordion.SYVIRELButton, New Accordion.SYVIRELButton}
        Container.Buttons.InsertRange(0, Range)
        Items.InsertRange(0, Range)
        Assert.AreEqual(7, Container.Buttons.Count)
        ' The range's first button lands at index 0, so it takes Top 0.
        Assert.AreEqual(0, Range(0).Top)
        AssertStacked()
    End Sub

    <Test> Public Sub RemoveTakesTheButtonAndItsAreaOut()
        ' The area is kept so its Parent can be checked after the button is gone.
        Dim Area As Panel = Items(0).InnerPanel
        Container.Buttons.Remove(Items(0))
        Items.RemoveAt(0)
        Assert.IsNull(Area.Parent)
        Assert.AreEqual(0, Items(0).Top)
        ' This overload takes an index. After the first removal, index 1 is the original Button 2,
        ' which is why the check runs before Items.RemoveAt(1).
        Container.Buttons.Remove(1)
        Assert.IsNull(Items(1).Parent)
        Items.RemoveAt(1)
        Assert.AreEqual(3, Container.Buttons.Count)
        AssertStacked()
        Container.Buttons.Clear()
        Assert.AreEqual(0, Container.Buttons.Count)
        ' Clear must also remove the areas from the container's controls.
        Assert.AreEqual(0, Container.Controls.Count)
    End Sub

    <Test> Public Sub ReArrangeRestacksAfterAHeightChangeWithAreaZeroOpen()
        Container.ButtonsSettings.Height = 40
        ' With height 40, button 0 spans 0 to 40, area 0 spans 41 to 91, and button 1 is expected
        ' at 92.
        Container.ReArrange()
        Assert.IsTrue(Items(0).InnerPanel.Visible)
        Assert.AreEqual(40, Items(1).Height)
        AssertStacked()
    End Sub

    <Test> Public Sub ButtonAndPanelCallsLeaveEveryAreaAsItWas()
        ' Area 3 is opened first so that each later call can be checked to leave it open.
        Items(3).PerformClick()
        ' Hiding button 1 makes AssertStacked expect button 2 at button 1's Top.
        Container.Buttons.Hide(1)
        Container.Buttons.SetWidth(3, 90)
        Container.Buttons.SetHeight(0, 33)
        ' These calls size only area 3, which gives the 70 by 120 expected below.
        Container.Panels.SetPanelWidth(3, 70)
        Container.Panels.SetPanelHeight(3, 120)
        For Index As Integer = 0 To 4
            Assert.AreEqual(Index = 3, Items(Index).InnerPanel.Visible)
        Next
        Assert.IsFalse(Items(1).Visible)
        Assert.AreEqual(New Size(90, 20), Items(3).Size)
        Assert.AreEqual(33, Items(0).Height)
        Assert.AreEqual(New Size(70, 120), Items(3).InnerPanel.Size)
        AssertStacked()
        ' Hiding the open button closes its area too.
        Container.Buttons.Hide(3)
        Assert.IsFalse(Items(3).InnerPanel.Visible)
        AssertStacked()
    End Sub

    <Test> Public Sub SettingsReachTheContainerButtonsAndAreas()
        Container.Settings.Width = 260
        Container.Settings.Height = 240
        Container.Settings.Left = 3
        Container.Settings.Top = 4
        Container.Settings.BackColor = Color.Gray
        ' The Settings RightToLeft is a Boolean, which the container shows as RightToLeft.Yes.
        Container.Settings.RightToLeft = True
        Assert.AreEqual(New Rectangle(3, 4, 260, 240), Container.Bounds)
        Assert.AreEqual(Color.Gray, Container.BackColor)
        Assert.AreEqual(RightToLeft.Yes, Container.RightToLeft)
        Container.ButtonsSettings.width = 150
        Container.ButtonsSettings.ForeColor = Color.Blue
        Container.ButtonsSettings.BackColor = Color.Green
        Container.ButtonsSettings.Font = New Font(FontFamily.GenericSerif, 11)
        Container.ButtonsSettings.Cursor = Cursors.Hand
        Container.PanelsSettings.Height = 60
        Container.PanelsSettings.BackColor = Color.Pink
        Container.PanelsSettings.Cursor = Cursors.Cross
        Container.PanelsSettings.BackgroundImage = New Bitmap(4, 4)
        ' Buttons that already exist take the new width at once.
        Assert.AreEqual({150, 150}, {Items(0).Width, Items(4).Width})
        Assert.AreEqual(Color.Blue, Items(4).ForeColor)
        Assert.AreEqual({60, 60}, {Items(0).InnerPanel.Height, Items(4).InnerPanel.Height})
        Assert.AreEqual(Color.Pink, Items(4).InnerPanel.BackColor)
        Dim Later As New Accordion.SYVIRELButton
        ' A button added after the settings changed must pick up every one of them at Add.
        Container.Buttons.Add(Later)
        Assert.AreEqual(150, Later.Width)
        ' The width stays 180 because only the areas' height was changed.
        Assert.AreEqual(New Size(180, 60), Later.InnerPanel.Size)
        Assert.AreEqual(Color.Pink, Later.InnerPanel.BackColor)
        Assert.AreEqual({Color.Blue, Color.Green}, {Later.ForeColor, Later.BackColor})
        Assert.AreSame(Container.ButtonsSettings.Font, Later.Font)
        Assert.AreEqual({Cursors.Hand, Cursors.Cross}, {Later.Cursor, Later.InnerPanel.Cursor})
        Assert.AreSame(Container.PanelsSettings.BackgroundImage, Later.InnerPanel.BackgroundImage)
        ' The Selected image in Graphical style, set before any button of that container exists.
        Dim Empty As New Accordion.Panel(Host)
        Empty.Settings.ButtonsStyle = Accordion.ButtonsStyle.Graphical
        Try
            ' This assignment has no buttons to reach. The test passes as long as it does not
            ' throw, and Finally restores System because ButtonsStyle is also not reset.
            Empty.ButtonsSettings.SelectedImage = Empty.ButtonsSettings.SelectedImage
        Finally
            Empty.Settings.ButtonsStyle = Accordion.ButtonsStyle.System
        End Try
    End Sub
End Class
