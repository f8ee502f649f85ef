''' <summary>
''' Shared steps of the tests. The accordion's settings are Shared, so each test that builds an
''' accordion first puts them back to their defaults, as in a new process.
''' </summary>
Module Helpers
    Sub ResetSharedSettings()
        Dim Scratch As New SYVIRELAutoFlowButtonsPanel.Panel(New Form)
        Scratch.ButtonsSettings.Height = 20
        Scratch.ButtonsSettings.width = 180
        Scratch.ButtonsSettings.Left = 0
        Scratch.ButtonsSettings.RightToLeft = RightToLeft.No
        Scratch.ButtonsSettings.Font = Nothing
        Scratch.ButtonsSettings.ForeColor = Color.Empty
        Scratch.ButtonsSettings.BackColor = Color.Empty
        Scratch.ButtonsSettings.Cursor = Nothing
        Scratch.PanelsSettings.ForeColor = Color.Empty
        Scratch.PanelsSettings.Cursor = Nothing
        Scratch.PanelsSettings.BackgroundImage = Nothing
        Scratch.Settings.Left = 0
        Scratch.PanelsSettings.Height = 50
        Scratch.PanelsSettings.width = 180
        Scratch.PanelsSettings.BackColor = Color.Empty
    End Sub

    Function OpenForm1() As Form1
        ResetSharedSettings()
        Dim Program As New Form1
        Program.Show()
        Application.DoEvents()
        Return Program
    End Function

    Function Find(Of T As Control)(Program As Form, Name As String) As T
        Return CType(Program.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' Clicks a page of the settings accordion (BTN1 to BTN4), which opens it.
    ''' </summary>
    Sub OpenPage(Program As Form, Page As Integer)
        CType(Program.Controls("LeftPanel").Controls("BTN" & Page), Button).PerformClick()
    End Sub

    Function TestButton(Program As Form, Index As Integer) As SYVIRELAutoFlowButtonsPanel.SYVIRELButton
        Return CType(Program.Controls("TestPanel").Controls("BTN" & Index), SYVIRELAutoFlowButtonsPanel.SYVIRELButton)
    End Function

    ''' <summary>
    ''' Types into a field and clicks its Apply button.
    ''' </summary>
    Sub Apply(Program As Form, Field As String, Text As String, ApplyButton As String)
        Find(Of TextBox)(Program, Field).Text = Text
        Find(Of Button)(Program, ApplyButton).PerformClick()
    End Sub

    ''' <summary>
    ''' Run as its own process by the Exit test: opens the Test Application page and clicks Exit.
    ''' Coming back from that click means Exit did not end the program.
    ''' </summary>
    Function Main() As Integer
        Dim Program As Form1 = OpenForm1()
        OpenPage(Program, 4)
        Find(Of Button)(Program, "Exit_BTN").PerformClick()
        Return 3
    End Function
End Module
