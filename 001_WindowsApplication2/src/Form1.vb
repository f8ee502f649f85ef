''' <summary>
''' Builds a demo window around two SYVIRELAutoFlowButtonsPanel.Panel instances and lets the user
''' reconfigure one of them while it runs. On load, TestPanel is filled with 101 generated buttons.
''' LeftPanel gets four buttons whose inner panels take over the designer's editor panels. Each
''' editor stages a value first, in a swatch's BackColor, a picture's BackgroundImage, a text box, a
''' combo box or the ButtonsTextAlign field, and a matching Apply handler then copies it into
''' TestPanel or into its Settings, ButtonsSettings or PanelsSettings. GetColor and GetImage are the
''' shared dialog helpers that fill the staging controls.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The panel under test, which every Apply handler writes to; it is only created in Form1_Load,
    ''' so the handlers rely on the form having loaded first.
    ''' </summary>
    Dim TestPanel As SYVIRELAutoFlowButtonsPanel.Panel
    ''' <summary>
    ''' Acts as the navigator: each of its buttons carries one editor panel in its InnerPanel.
    ''' </summary>
    Dim LeftPanel As SYVIRELAutoFlowButtonsPanel.Panel
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TestPanel = New SYVIRELAutoFlowButtonsPanel.Panel(Me)
        TestPanel.Name = "TestPanel"
        ' Me.Height is the form's outer height, title bar and borders included, so with Top at 7
        ' the panel runs past the bottom of the client area.
        TestPanel.Height = Me.Height
        TestPanel.Width = 350
        TestPanel.Top = 7
        TestPanel.Left = 520
        TestPanel.BorderStyle = BorderStyle.FixedSingle
        TestPanel.PanelsSettings.BackColor = Color.Aqua
        ' The range is inclusive, giving 101 buttons named BTN0 to BTN100; names BTN1 to BTN4
        ' reappear below, but in LeftPanel's own collection.
        For i As Integer = 0 To 100
            Dim btn As New SYVIRELAutoFlowButtonsPanel.SYVIRELButton()
            btn.Name = "BTN" & i
            btn.Text = "Button " & i
            TestPanel.Buttons.Add(btn)
        Next

        LeftPanel = New SYVIRELAutoFlowButtonsPanel.Panel(Me)
        LeftPanel.Name = "LeftPanel"
        LeftPanel.Height = Me.Height - 10
        LeftPanel.Width = 520
        LeftPanel.Top = 7
        LeftPanel.Left = 10
        ' Docking to the left makes WinForms place the panel against the form's left edge and
        ' stretch it to the client height, so the Left, Top and Height set above are overridden
        ' and only the 520 width still counts.
        LeftPanel.Dock = DockStyle.Left

        ' With Left 5 and width 490, each navigator button ends at 495, inside the 520-pixel
        ' panel.
        LeftPanel.ButtonsSettings.width = 490
        LeftPanel.ButtonsSettings.Left = 5
        LeftPanel.ButtonsSettings.Height = 50
        LeftPanel.BorderStyle = BorderStyle.FixedSingle
        LeftPanel.PanelsSettings.BackColor = Color.Aqua


        Dim btn1 As New SYVIRELAutoFlowButtonsPanel.SYVIRELButton()
        btn1.Name = "BTN1"
        btn1.Text = "AutoFlowLayoutPanel"
        ' The inner panel is sized to the editor it hosts, so each button's height differs: 325,
        ' 518, 518 and 127 for the four editors.
        btn1.InnerPanel.Width = 463
        btn1.InnerPanel.Height = 325
        ' A WinForms control has a single parent, so adding the designer-built TestAFLPanel here
        ' moves it off the form and into this button's inner panel.
        btn1.InnerPanel.Controls.Add(TestAFLPanel)
        LeftPanel.Buttons.Add(btn1)

        Dim btn2 As New SYVIRELAutoFlowButtonsPanel.SYVIRELButton()
        btn2.Name = "BTN2"
        btn2.Text = "Buttons"
        btn2.InnerPanel.Width = 463
        btn2.InnerPanel.Height = 518
        btn2.InnerPanel.Controls.Add(TestButtonsPanel)
        LeftPanel.Buttons.Add(btn2)

        Dim btn3 As New SYVIRELAutoFlowButtonsPanel.SYVIRELButton()
        btn3.Name = "BTN3"
        btn3.Text = "Inner Panels"
        btn3.InnerPanel.Width = 463
        btn3.InnerPanel.Height = 518
        btn3.InnerPanel.Controls.Add(TestInnerPanelsPanel)
        LeftPanel.Buttons.Add(btn3)

        Dim btn4 As New SYVIRELAutoFlowButtonsPanel.SYVIRELButton()
        btn4.Name = "BTN4"
        btn4.Text = "Test Application"
        btn4.InnerPanel.Width = 463
        btn4.InnerPanel.Height = 127
        btn4.InnerPanel.Controls.Add(TestApplicationPanel)
        LeftPanel.Buttons.Add(btn4)

    End Sub


    Private Sub PS_ShiftLayoutView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_ShiftLayoutView.Click
        ' A two-state toggle: any value other than MultiView, including one set elsewhere,
        ' switches to MultiView.
        If TestPanel.Settings.LayoutVeiw = SYVIRELAutoFlowButtonsPanel.LayoutView.MultiView Then
            TestPanel.Settings.LayoutVeiw = SYVIRELAutoFlowButtonsPanel.LayoutView.SingleView
        Else
            TestPanel.Settings.LayoutVeiw = SYVIRELAutoFlowButtonsPanel.LayoutView.MultiView
        End If
    End Sub

    Private Sub PS_ShiftButtonsStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_ShiftButtonsStyle.Click
        ' Same toggle pattern: anything other than Graphical becomes Graphical.
        If TestPanel.Settings.ButtonsStyle = SYVIRELAutoFlowButtonsPanel.ButtonsStyle.Graphical Then
            TestPanel.Settings.ButtonsStyle = SYVIRELAutoFlowButtonsPanel.ButtonsStyle.System
        Else
            TestPanel.Settings.ButtonsStyle = SYVIRELAutoFlowButtonsPanel.ButtonsStyle.Graphical
        End If
    End Sub

    Private Sub PS_Backcolor_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_Backcolor_Apply.Click
        ' Writes the panel's own BackColor, while INP_Backcolor_Apply goes through PanelsSettings
        ' instead.
        TestPanel.BackColor = PS_Backcolor_Pic.BackColor
    End Sub

    Private Sub PS_Backcolor_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_Backcolor_Pic.Click
        ' The swatch's BackColor is the staging store; nothing reaches TestPanel until
        ' PS_Backcolor_Apply is clicked.
        PS_Backcolor_Pic.BackColor = GetColor(PS_Backcolor_Pic.BackColor)
    End Sub

    Private Sub PS_Width_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_Width_Apply.Click
        ' Empty text is skipped before IsNumeric; a decimal is rounded by CInt to the nearest even
        ' integer, so "12.5" gives 12 and "13.5" gives 14, while "3000000000" passes IsNumeric yet
        ' makes CInt throw OverflowException.
        If PS_Width_TXT.Text <> "" Then
            If IsNumeric(PS_Width_TXT.Text) Then
                ' VB names are case-insensitive, so width is the same member as Width.
                TestPanel.width = CInt(PS_Width_TXT.Text)
            End If
        End If
    End Sub

    Private Sub PS_Height_Aplly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_Height_Aplly.Click
        If PS_Height_TXT.Text <> "" Then
            If IsNumeric(PS_Height_TXT.Text) Then
                TestPanel.Height = CInt(PS_Height_TXT.Text)
            End If
        End If
    End Sub

    Private Sub PS_Left_Aplly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_Left_Aplly.Click
        If PS_Left_TXT.Text <> "" Then
            If IsNumeric(PS_Left_TXT.Text) Then
                ' The value goes through Settings.Left, not through the panel control's Left
                ' property as Top does below.
                TestPanel.Settings.Left = CInt(PS_Left_TXT.Text)
            End If
        End If
    End Sub

    Private Sub PS_Top_Aplly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_Top_Aplly.Click
        If PS_Top_TXT.Text <> "" Then
            If IsNumeric(PS_Top_TXT.Text) Then
                TestPanel.Top = CInt(PS_Top_TXT.Text)
            End If
        End If
    End Sub
    Private Sub PS_RTL_Aplly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PS_RTL_Aplly.Click
        ' With nothing selected, SelectedItem would be Nothing, so the handler stops before
        ' parsing.
        If PS_RTL_ComboBox.SelectedIndex < 0 Then Exit Sub
        ' Enum.Parse matches the item text against member names case-sensitively, so the combo
        ' items must read exactly No, Yes or Inherit; any other text throws ArgumentException.
        TestPanel.RightToLeft = CType([Enum].Parse(GetType(RightToLeft), CStr(PS_RTL_ComboBox.SelectedItem)), RightToLeft)
    End Sub
    Private Sub BS_Forecolor_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_Forecolor_Pic.Click
        BS_Forecolor_Pic.BackColor = GetColor(BS_Forecolor_Pic.BackColor)
    End Sub

    Private Sub BS_Forecolor_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_Forecolor_Apply.Click
        TestPanel.ButtonsSettings.ForeColor = BS_Forecolor_Pic.BackColor
    End Sub

    Private Sub BS_Backcolor_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_Backcolor_Pic.Click
        BS_Backcolor_Pic.BackColor = GetColor(BS_Backcolor_Pic.BackColor)
    End Sub

    Private Sub BS_Backcolor_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_Backcolor_Apply.Click
        TestPanel.ButtonsSettings.BackColor = BS_Backcolor_Pic.BackColor
    End Sub

    Private Sub BS_Width_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_Width_Apply.Click
        If BS_Width_TXT.Text <> "" Then
            If IsNumeric(BS_Width_TXT.Text) Then
                TestPanel.ButtonsSettings.width = CInt(BS_Width_TXT.Text)
            End If
        End If
    End Sub

    Private Sub BS_Height_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_Height_Apply.Click
        If BS_Height_TXT.Text <> "" Then
            If IsNumeric(BS_Height_TXT.Text) Then
                ' Unlike the width and left handlers, this one follows the assignment with a
                ' ReArrange call.
                TestPanel.ButtonsSettings.Height = CInt(BS_Height_TXT.Text)
            End If
            ' ReArrange runs whenever the box is non-empty, even if the text is not numeric and
            ' the height was left unchanged.
            TestPanel.ReArrange()
        End If
    End Sub

    Private Sub BS_Left_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_Left_Apply.Click
        If BS_Left_TXT.Text <> "" Then
            If IsNumeric(BS_Left_TXT.Text) Then
                TestPanel.ButtonsSettings.Left = CInt(BS_Left_TXT.Text)
            End If
        End If
    End Sub
    Private Sub BS_RTL_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_RTL_Apply.Click
        If BS_RTL_ComboBox.SelectedIndex < 0 Then Exit Sub
        TestPanel.ButtonsSettings.RightToLeft = CType([Enum].Parse(GetType(RightToLeft), CStr(BS_RTL_ComboBox.SelectedItem)), RightToLeft)
    End Sub
    ''' <summary>
    ''' Staged alignment shared by the nine position buttons and the Apply button; it starts at
    ''' MiddleCenter, so Apply before any choice sends MiddleCenter.
    ''' </summary>
    Dim ButtonsTextAlign As System.Drawing.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
    Private Sub BS_TextAlign_TL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_TL.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.TopLeft
    End Sub

    Private Sub BS_TextAlign_TC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_TC.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.TopCenter
    End Sub

    Private Sub BS_TextAlign_TR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_TR.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.TopRight
    End Sub

    Private Sub BS_TextAlign_ML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_ML.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

    Private Sub BS_TextAlign_MC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_MC.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub

    Private Sub BS_TextAlign_MR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_MR.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.MiddleRight
    End Sub

    Private Sub BS_TextAlign_BL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_BL.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.BottomLeft
    End Sub

    Private Sub BS_TextAlign_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_BC.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.BottomCenter
    End Sub

    Private Sub BS_TextAlign_BR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_BR.Click
        ButtonsTextAlign = System.Drawing.ContentAlignment.BottomRight
    End Sub

    Private Sub BS_TextAlign_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_TextAlign_Apply.Click
        ' Only this handler touches TestPanel; the nine buttons above merely overwrite the staged
        ' field, and the last one clicked wins.
        TestPanel.ButtonsSettings.TextAlign = ButtonsTextAlign
    End Sub

    Private Sub BS_MainImage_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_MainImage_Browse.Click
        ' The current preview image is passed in so that cancelling the dialog leaves both the
        ' preview and its path box as they were.
        BS_MainImage_Pic.BackgroundImage = GetImage(BS_MainImage_TXT, BS_MainImage_Pic.BackgroundImage)
    End Sub

    Private Sub BS_MainImage_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_MainImage_Pic.Click
        ' Clicking the preview picture opens the same browse dialog, passing the event arguments
        ' through.
        BS_MainImage_Browse_Click(sender, e)
    End Sub

    Private Sub BS_MainImage_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_MainImage_Apply.Click
        ' Sends the picture's BackgroundImage as it stands, which is Nothing if the last file
        ' chosen failed to load.
        TestPanel.ButtonsSettings.MainImage = BS_MainImage_Pic.BackgroundImage
    End Sub

    Private Sub BS_OverImage_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_OverImage_Browse.Click
        BS_OverImage_Pic.BackgroundImage = GetImage(BS_OverImage_TXT, BS_OverImage_Pic.BackgroundImage)
    End Sub

    Private Sub BS_OverImage_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_OverImage_Pic.Click
        BS_OverImage_Browse_Click(sender, e)
    End Sub

    Private Sub BS_OverImage_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_OverImage_Apply.Click
        TestPanel.ButtonsSettings.OverImage = BS_OverImage_Pic.BackgroundImage
    End Sub

    Private Sub BS_DownImage_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_DownImage_Browse.Click
        BS_DownImage_Pic.BackgroundImage = GetImage(BS_DownImage_TXT, BS_DownImage_Pic.BackgroundImage)
    End Sub

    Private Sub BS_DownImage_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_DownImage_Pic.Click
        BS_DownImage_Browse_Click(sender, e)
    End Sub

    Private Sub BS_DownImage_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_DownImage_Apply.Click
        TestPanel.ButtonsSettings.DownImage = BS_DownImage_Pic.BackgroundImage
    End Sub

    Private Sub BS_SelectedImage_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_SelectedImage_Browse.Click
        BS_SelectedImage_Pic.BackgroundImage = GetImage(BS_SelectedImage_TXT, BS_SelectedImage_Pic.BackgroundImage)
    End Sub

    Private Sub BS_SelectedImage_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_SelectedImage_Pic.Click
        BS_SelectedImage_Browse_Click(sender, e)
    End Sub

    Private Sub BS_SelectedImage_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS_SelectedImage_Apply.Click
        TestPanel.ButtonsSettings.SelectedImage = BS_SelectedImage_Pic.BackgroundImage
    End Sub

    Private Sub INP_BackgroundImage_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_BackgroundImage_Browse.Click
        INP_BackgroundImage_PIC.BackgroundImage = GetImage(INP_BackgroundImage_TXT, INP_BackgroundImage_PIC.BackgroundImage)
    End Sub

    Private Sub INP_BackgroundImage_PIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_BackgroundImage_PIC.Click
        INP_BackgroundImage_Browse_Click(sender, e)
    End Sub

    Private Sub INP_BackgroundImage_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_BackgroundImage_Apply.Click
        TestPanel.PanelsSettings.BackgroundImage = INP_BackgroundImage_PIC.BackgroundImage
    End Sub

    Private Sub INP_BackgroundImageLayout_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_BackgroundImageLayout_Apply.Click
        If INP_BackgroundImageLayout_ComboBox.SelectedIndex < 0 Then Exit Sub
        ' The selected index is stored as a plain number, so the combo's item order must match the
        ' numeric values of the property's enum type.
        TestPanel.PanelsSettings.BackgroundImageLayout = INP_BackgroundImageLayout_ComboBox.SelectedIndex
    End Sub

    Private Sub INP_Forecolor_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_Forecolor_Pic.Click
        INP_Forecolor_Pic.BackColor = GetColor(INP_Forecolor_Pic.BackColor)
    End Sub

    Private Sub INP_Forecolor_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_Forecolor_Apply.Click
        TestPanel.PanelsSettings.ForeColor = INP_Forecolor_Pic.BackColor
    End Sub

    Private Sub INP_Backcolor_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_Backcolor_Pic.Click
        INP_Backcolor_Pic.BackColor = GetColor(INP_Backcolor_Pic.BackColor)
    End Sub

    Private Sub INP_Backcolor_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_Backcolor_Apply.Click
        TestPanel.PanelsSettings.BackColor = INP_Backcolor_Pic.BackColor
    End Sub

    Private Sub INP_Width_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_Width_Apply.Click
        If INP_Width_TXT.Text <> "" Then
            If IsNumeric(INP_Width_TXT.Text) Then
                TestPanel.PanelsSettings.width = CInt(INP_Width_TXT.Text)
            End If
        End If
    End Sub

    Private Sub INP_Height_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_Height_Apply.Click
        If INP_Height_TXT.Text <> "" Then
            If IsNumeric(INP_Height_TXT.Text) Then
                ' A value that fails IsNumeric leaves the height unchanged, but ReArrange below
                ' still runs.
                TestPanel.PanelsSettings.Height = CInt(INP_Height_TXT.Text)
            End If
            TestPanel.ReArrange()
        End If
    End Sub

    Private Sub INP_Left_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_Left_Apply.Click
        If INP_Left_TXT.Text <> "" Then
            If IsNumeric(INP_Left_TXT.Text) Then
                ' The value goes to PanelsSettings.Left rather than to the panel control itself.
                TestPanel.PanelsSettings.Left = CInt(INP_Left_TXT.Text)
            End If
        End If
    End Sub
    Private Sub INP_RTL_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INP_RTL_Apply.Click
        If INP_RTL_ComboBox.SelectedIndex < 0 Then Exit Sub
        TestPanel.PanelsSettings.RightToLeft = CType([Enum].Parse(GetType(RightToLeft), CStr(INP_RTL_ComboBox.SelectedItem)), RightToLeft)
    End Sub
    ''' <summary>
    ''' The End statement stops the process at once, so FormClosing and FormClosed are not raised
    ''' for this form.
    ''' </summary>
    Private Sub Exit_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_BTN.Click
        End
    End Sub
    ''' <summary>
    ''' Shared by every colour swatch: the swatch passes its own colour in and gets either the
    ''' chosen colour or that same colour back.
    ''' </summary>
    Private Function GetColor(ByVal Current As Color) As Color
        ' Cancel keeps the colour the swatch already shows.
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Return Current
        Return ColorDialog1.Color
    End Function
    Private Function GetImage(ByVal TextBox As TextBox, ByVal Current As Image) As Image
        ' Both checks make the dialog refuse typed names that do not exist, so an OK result always
        ' points at an existing file.
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        ' Filter entries come in description|pattern pairs, four pairs here, and the dialog starts
        ' on the first one.
        OpenFileDialog1.Filter = "JPG Images (*.jpeg) |*.jpg| PNG Images (*.png) |*.png| BMP Images (*.bmp)|*.bmp| All Files | *.*"
        ' Cancel keeps the preview image and the path text as they are.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return Current
        Try
            ' Image.FromFile keeps the file open and locked for as long as the returned image is
            ' in use.
            Dim Image As Image = Image.FromFile(OpenFileDialog1.FileName)
            ' The path box is updated only after the image has loaded, so it never shows a file
            ' that failed to load.
            TextBox.Text = OpenFileDialog1.FileName
            Return Image
        Catch ex As Exception
            TextBox.Text = ""
            Return Nothing
        End Try
    End Function

End Class
