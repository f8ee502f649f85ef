''' <summary>
''' The program's jobs, through Form1 as a user drives it.
''' </summary>
Public Class ProgramTests
    Private Program As Form1

    <SetUp> Public Sub Start()
        ' OpenForm1 resets the shared settings before it builds and shows a fresh Form1.
        Program = OpenForm1()
    End Sub

    <TearDown> Public Sub Close()
        Program.Dispose()
    End Sub

    <Test> Public Sub StartShowsBothAccordions()
        ' Both accordions are looked up by name among the form's direct children.
        Dim LeftPanel As Control = Program.Controls("LeftPanel")
        Dim TestPanel As Control = Program.Controls("TestPanel")
        Assert.AreEqual(DockStyle.Left, LeftPanel.Dock)
        Dim Pages As New List(Of String)
        For Page As Integer = 1 To 4
            Dim PageButton = CType(LeftPanel.Controls("BTN" & Page), SYVIRELAutoFlowButtonsPanel.SYVIRELButton)
            Pages.Add(PageButton.Text)
            ' Only page 1 of the settings accordion starts open.
            Assert.AreEqual(Page = 1, PageButton.InnerPanel.Visible)
        Next
        Assert.AreEqual({"AutoFlowLayoutPanel", "Buttons", "Inner Panels", "Test Application"}, Pages.ToArray())
        Assert.That(TestPanel.Left, [Is].GreaterThanOrEqualTo(LeftPanel.Right))
        ' The test accordion holds 101 buttons, BTN0 to BTN100, with only area 0 open.
        For Index As Integer = 0 To 100
            Assert.AreEqual("Button " & Index, TestButton(Program, Index).Text)
            Assert.AreEqual(Color.Aqua, TestButton(Program, Index).InnerPanel.BackColor)
            Assert.AreEqual(Index = 0, TestButton(Program, Index).InnerPanel.Visible)
        Next
    End Sub

    <Test> Public Sub SingleViewClickOpensOnlyThatArea()
        TestButton(Program, 3).PerformClick()
        Assert.IsFalse(TestButton(Program, 0).InnerPanel.Visible)
        Assert.IsTrue(TestButton(Program, 3).InnerPanel.Visible)
        ' Area 0 is now closed, so button 1 sits right under button 0, while open area 3 pushes
        ' button 4 down.
        Assert.AreEqual(TestButton(Program, 0).Bottom + 1, TestButton(Program, 1).Top)
        Assert.AreEqual(TestButton(Program, 3).InnerPanel.Bottom + 1, TestButton(Program, 4).Top)
        ' A click on the open button changes nothing.
        TestButton(Program, 3).PerformClick()
        ' In single view a click on the open button leaves its area open.
        Assert.IsTrue(TestButton(Program, 3).InnerPanel.Visible)
        Assert.AreEqual(TestButton(Program, 3).InnerPanel.Bottom + 1, TestButton(Program, 4).Top)
    End Sub

    <Test> Public Sub ShiftLayoutViewTogglesMultiView()
        ' The same button toggles the mode back, and Finally clicks it again so later tests start
        ' in single view.
        Dim Shift As Button = Find(Of Button)(Program, "PS_ShiftLayoutView")
        Shift.PerformClick()
        Try
            TestButton(Program, 2).PerformClick()
            ' In multi view, opening area 2 leaves area 0 open.
            Assert.IsTrue(TestButton(Program, 0).InnerPanel.Visible)
            Assert.IsTrue(TestButton(Program, 2).InnerPanel.Visible)
            TestButton(Program, 0).PerformClick()
            ' Here a click on an open button closes its area.
            Assert.IsFalse(TestButton(Program, 0).InnerPanel.Visible)
            Assert.AreEqual(TestButton(Program, 0).Bottom + 1, TestButton(Program, 1).Top)
            Assert.AreEqual(TestButton(Program, 2).InnerPanel.Bottom + 1, TestButton(Program, 3).Top)
        Finally
            Shift.PerformClick()
        End Try
        ' Area 2 was open before the switch back, so returning to single view is expected to leave
        ' only area 0 open.
        For Index As Integer = 0 To 3
            Assert.AreEqual(Index = 0, TestButton(Program, Index).InnerPanel.Visible)
        Next
    End Sub

    <Test> Public Sub ShiftButtonsStyleUsesTheStateImages()
        Dim Shift As Button = Find(Of Button)(Program, "PS_ShiftButtonsStyle")
        Shift.PerformClick()
        Try
            Dim MainImage As Image = TestButton(Program, 2).BackgroundImage
            Assert.IsNotNull(MainImage)
            ' Graphical style gives flat buttons with a background image.
            Assert.AreEqual(FlatStyle.Flat, TestButton(Program, 2).FlatStyle)
            ' OnMouseEnter is protected, so it is invoked by reflection to act as a hover; a
            ' different image must then be shown.
            GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(TestButton(Program, 2), {EventArgs.Empty})
            Assert.AreNotSame(MainImage, TestButton(Program, 2).BackgroundImage)
            TestButton(Program, 2).PerformClick()
            ' After the click the button must show the exact SelectedImage object from the
            ' settings.
            Assert.AreSame(CType(Program.Controls("TestPanel"), SYVIRELAutoFlowButtonsPanel.Panel).ButtonsSettings.SelectedImage, TestButton(Program, 2).BackgroundImage)
        Finally
            Shift.PerformClick()
        End Try
        ' Switching back must clear the image and restore FlatStyle.System.
        Assert.IsNull(TestButton(Program, 2).BackgroundImage)
        Assert.AreEqual(FlatStyle.System, TestButton(Program, 2).FlatStyle)
    End Sub

    <Test> Public Sub AutoFlowLayoutPanelPageSetsTheTestAccordion()
        Dim TestPanel As Control = Program.Controls("TestPanel")
        ' Setting the picture box colour stands in for the user's pick, and Apply copies it.
        Find(Of PictureBox)(Program, "PS_Backcolor_Pic").BackColor = Color.Orange
        Find(Of Button)(Program, "PS_Backcolor_Apply").PerformClick()
        Apply(Program, "PS_Width_TXT", "300", "PS_Width_Apply")
        Apply(Program, "PS_Height_TXT", "400", "PS_Height_Aplly")
        Apply(Program, "PS_Left_TXT", "0", "PS_Left_Aplly")
        Apply(Program, "PS_Top_TXT", "12", "PS_Top_Aplly")
        Find(Of ComboBox)(Program, "PS_RTL_ComboBox").SelectedItem = "Yes"
        Find(Of Button)(Program, "PS_RTL_Aplly").PerformClick()
        ' Left 0, Top 12, Width 300 and Height 400 all come from the four fields above.
        Assert.AreEqual(New Rectangle(0, 12, 300, 400), TestPanel.Bounds)
        Assert.AreEqual(Color.Orange, TestPanel.BackColor)
        Assert.AreEqual(RightToLeft.Yes, TestPanel.RightToLeft)
        ' Empty or non-numeric text is ignored.
        Apply(Program, "PS_Width_TXT", "wide", "PS_Width_Apply")
        Apply(Program, "PS_Height_TXT", "", "PS_Height_Aplly")
        ' The size stays at the 300 by 400 applied before.
        Assert.AreEqual(New Size(300, 400), TestPanel.Size)
    End Sub

    <Test> Public Sub ButtonsPageSetsTheTestButtons()
        OpenPage(Program, 2)
        Find(Of PictureBox)(Program, "BS_Forecolor_Pic").BackColor = Color.Red
        Find(Of Button)(Program, "BS_Forecolor_Apply").PerformClick()
        Find(Of PictureBox)(Program, "BS_Backcolor_Pic").BackColor = Color.Yellow
        Find(Of Button)(Program, "BS_Backcolor_Apply").PerformClick()
        ' The settings accordion has set 490, 5 and 50 as the shared button values.
        Apply(Program, "BS_Width_TXT", "490", "BS_Width_Apply")
        Apply(Program, "BS_Height_TXT", "50", "BS_Height_Apply")
        Apply(Program, "BS_Left_TXT", "5", "BS_Left_Apply")
        Find(Of ComboBox)(Program, "BS_RTL_ComboBox").SelectedItem = "No"
        Find(Of Button)(Program, "BS_RTL_Apply").PerformClick()
        Find(Of Button)(Program, "BS_TextAlign_BR").PerformClick()
        Find(Of Button)(Program, "BS_TextAlign_Apply").PerformClick()
        ' Step 50 samples buttons 0, 50 and 100.
        For Index As Integer = 0 To 100 Step 50
            Dim Tested = TestButton(Program, Index)
            ' Top is taken from the button itself because it depends on the stacking.
            Assert.AreEqual(New Rectangle(5, Tested.Top, 490, 50), Tested.Bounds)
            Assert.AreEqual({Color.Red, Color.Yellow}, {Tested.ForeColor, Tested.BackColor})
            Assert.AreEqual(RightToLeft.No, Tested.RightToLeft)
            Assert.AreEqual(ContentAlignment.BottomRight, Tested.TextAlign)
        Next
        ' Area 0 is open, so button 1 starts below it, while button 1's area is closed.
        Assert.AreEqual(TestButton(Program, 0).InnerPanel.Bottom + 1, TestButton(Program, 1).Top)
        Assert.AreEqual(TestButton(Program, 1).Bottom + 1, TestButton(Program, 2).Top)

        ' The images are not reset by ResetSharedSettings, so they are saved here and put back in
        ' Finally.
        Dim Settings = CType(Program.Controls("TestPanel"), SYVIRELAutoFlowButtonsPanel.Panel).ButtonsSettings
        Dim Images As Image() = {Settings.MainImage, Settings.OverImage, Settings.DownImage, Settings.SelectedImage}
        Try
            For Each Name As String In {"Main", "Over", "Down", "Selected"}
                ' Each picture gets a new 4 by 4 bitmap, and its Apply button copies it into the
                ' settings.
                Find(Of PictureBox)(Program, "BS_" & Name & "Image_Pic").BackgroundImage = New Bitmap(4, 4)
                Find(Of Button)(Program, "BS_" & Name & "Image_Apply").PerformClick()
            Next
            Assert.AreEqual({Find(Of PictureBox)(Program, "BS_MainImage_Pic").BackgroundImage, Find(Of PictureBox)(Program, "BS_OverImage_Pic").BackgroundImage, Find(Of PictureBox)(Program, "BS_DownImage_Pic").BackgroundImage, Find(Of PictureBox)(Program, "BS_SelectedImage_Pic").BackgroundImage},
                            {Settings.MainImage, Settings.OverImage, Settings.DownImage, Settings.SelectedImage})
        Finally
            Settings.MainImage = Images(0) : Settings.OverImage = Images(1) : Settings.DownImage = Images(2) : Settings.SelectedImage = Images(3)
        End Try
    End Sub

    <Test> Public Sub InnerPanelsPageSetsTheTestAreas()
        OpenPage(Program, 3)
        Dim Background As New Bitmap(4, 4)
        Find(Of PictureBox)(Program, "INP_BackgroundImage_PIC").BackgroundImage = Background
        Find(Of Button)(Program, "INP_BackgroundImage_Apply").PerformClick()
        ' Index 4 is expected to give ImageLayout.Zoom, the enum's value 4.
        Find(Of ComboBox)(Program, "INP_BackgroundImageLayout_ComboBox").SelectedIndex = 4
        Find(Of Button)(Program, "INP_BackgroundImageLayout_Apply").PerformClick()
        Find(Of PictureBox)(Program, "INP_Forecolor_Pic").BackColor = Color.Red
        Find(Of Button)(Program, "INP_Forecolor_Apply").PerformClick()
        Find(Of PictureBox)(Program, "INP_Backcolor_Pic").BackColor = Color.Yellow
        Find(Of Button)(Program, "INP_Backcolor_Apply").PerformClick()
        Apply(Program, "INP_Width_TXT", "150", "INP_Width_Apply")
        Apply(Program, "INP_Height_TXT", "80", "INP_Height_Apply")
        Apply(Program, "INP_Left_TXT", "7", "INP_Left_Apply")
        Find(Of ComboBox)(Program, "INP_RTL_ComboBox").SelectedItem = "Yes"
        Find(Of Button)(Program, "INP_RTL_Apply").PerformClick()
        For Index As Integer = 0 To 100 Step 50
            Dim Area As Panel = TestButton(Program, Index).InnerPanel
            Assert.AreSame(Background, Area.BackgroundImage)
            Assert.AreEqual(ImageLayout.Zoom, Area.BackgroundImageLayout)
            Assert.AreEqual({Color.Red, Color.Yellow}, {Area.ForeColor, Area.BackColor})
            ' Left 7, Width 150 and Height 80 come from the fields applied above.
            Assert.AreEqual(New Rectangle(7, Area.Top, 150, 80), Area.Bounds)
            Assert.AreEqual(RightToLeft.Yes, Area.RightToLeft)
        Next
        Assert.AreEqual(TestButton(Program, 0).InnerPanel.Bottom + 1, TestButton(Program, 1).Top)
        ' 82 is the 1-pixel gap above area 0, plus its 80 height, plus the 1-pixel gap before
        ' button 1.
        Assert.AreEqual(82, TestButton(Program, 1).Top - TestButton(Program, 0).Bottom)
    End Sub

    <Test> Public Sub ExitEndsTheProgram()
        ' This runs the test assembly itself under mono; Helpers.Main clicks Exit there and
        ' returns 3 only if the program did not end.
        Dim Start As New ProcessStartInfo("mono", """" & GetType(ProgramTests).Assembly.Location & """") With {.UseShellExecute = False}
        Using Probe As Process = Process.Start(Start)
            ' WaitForExit returns False if the process is still running after 60 seconds, and exit
            ' code 0 means Exit ended it.
            Assert.IsTrue(Probe.WaitForExit(60000))
            Assert.AreEqual(0, Probe.ExitCode)
        End Using
    End Sub
End Class
