<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TestAFLPanel = New System.Windows.Forms.Panel()
        Me.PS_RTL = New System.Windows.Forms.Label()
        Me.PS_RTL_ComboBox = New System.Windows.Forms.ComboBox()
        Me.PS_Width_Apply = New System.Windows.Forms.Button()
        Me.PS_Height_Aplly = New System.Windows.Forms.Button()
        Me.PS_Left_Aplly = New System.Windows.Forms.Button()
        Me.PS_Top_Aplly = New System.Windows.Forms.Button()
        Me.PS_RTL_Aplly = New System.Windows.Forms.Button()
        Me.PS_Backcolor_Apply = New System.Windows.Forms.Button()
        Me.PS_Width_TXT = New System.Windows.Forms.TextBox()
        Me.PS_Height_TXT = New System.Windows.Forms.TextBox()
        Me.PS_Top_TXT = New System.Windows.Forms.TextBox()
        Me.PS_Left_TXT = New System.Windows.Forms.TextBox()
        Me.PS_Backcolor_Pic = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PS_Backcolor = New System.Windows.Forms.Label()
        Me.PS_Width = New System.Windows.Forms.Label()
        Me.PS_ShiftLayoutView = New System.Windows.Forms.Button()
        Me.PS_ShiftButtonsStyle = New System.Windows.Forms.Button()
        Me.TestButtonsPanel = New System.Windows.Forms.Panel()
        Me.BS_TextAlign_Apply = New System.Windows.Forms.Button()
        Me.BS_SelectedImage_Pic = New System.Windows.Forms.PictureBox()
        Me.BS_DownImage_Pic = New System.Windows.Forms.PictureBox()
        Me.BS_OverImage_Pic = New System.Windows.Forms.PictureBox()
        Me.BS_MainImage_Pic = New System.Windows.Forms.PictureBox()
        Me.BS_RTL = New System.Windows.Forms.Label()
        Me.BS_RTL_ComboBox = New System.Windows.Forms.ComboBox()
        Me.BS_RTL_Apply = New System.Windows.Forms.Button()
        Me.BS_SelectedImage_Apply = New System.Windows.Forms.Button()
        Me.BS_SelectedImage_Browse = New System.Windows.Forms.Button()
        Me.BS_SelectedImage_TXT = New System.Windows.Forms.TextBox()
        Me.BS_DownImage_Apply = New System.Windows.Forms.Button()
        Me.BS_DownImage_Browse = New System.Windows.Forms.Button()
        Me.BS_DownImage_TXT = New System.Windows.Forms.TextBox()
        Me.BS_OverImage_Apply = New System.Windows.Forms.Button()
        Me.BS_OverImage_Browse = New System.Windows.Forms.Button()
        Me.BS_OverImage_TXT = New System.Windows.Forms.TextBox()
        Me.BS_MainImage_Apply = New System.Windows.Forms.Button()
        Me.BS_MainImage_Browse = New System.Windows.Forms.Button()
        Me.BS_MainImage_TXT = New System.Windows.Forms.TextBox()
        Me.BS_SelectedImage = New System.Windows.Forms.Button()
        Me.BS_DownImage = New System.Windows.Forms.Button()
        Me.BS_OverImage = New System.Windows.Forms.Button()
        Me.BS_MainImage = New System.Windows.Forms.Button()
        Me.BS_TextAlign_BL = New System.Windows.Forms.Button()
        Me.BS_TextAlign_ML = New System.Windows.Forms.Button()
        Me.BS_TextAlign_TL = New System.Windows.Forms.Button()
        Me.BS_TextAlign_BC = New System.Windows.Forms.Button()
        Me.BS_TextAlign_MC = New System.Windows.Forms.Button()
        Me.BS_TextAlign_TC = New System.Windows.Forms.Button()
        Me.BS_TextAlign_BR = New System.Windows.Forms.Button()
        Me.BS_TextAlign_MR = New System.Windows.Forms.Button()
        Me.BS_TextAlign_TR = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BS_Forecolor_Apply = New System.Windows.Forms.Button()
        Me.BS_Forecolor_Pic = New System.Windows.Forms.PictureBox()
        Me.BS_Forecolor = New System.Windows.Forms.Label()
        Me.BS_Width_Apply = New System.Windows.Forms.Button()
        Me.BS_Height_Apply = New System.Windows.Forms.Button()
        Me.BS_Left_Apply = New System.Windows.Forms.Button()
        Me.BS_Backcolor_Apply = New System.Windows.Forms.Button()
        Me.BS_Width_TXT = New System.Windows.Forms.TextBox()
        Me.BS_Height_TXT = New System.Windows.Forms.TextBox()
        Me.BS_Left_TXT = New System.Windows.Forms.TextBox()
        Me.BS_Backcolor_Pic = New System.Windows.Forms.PictureBox()
        Me.BS_Height = New System.Windows.Forms.Label()
        Me.BS_Left = New System.Windows.Forms.Label()
        Me.BS_Backcolor = New System.Windows.Forms.Label()
        Me.BS_Width = New System.Windows.Forms.Label()
        Me.TestInnerPanelsPanel = New System.Windows.Forms.Panel()
        Me.INP_BackgroundImage_PIC = New System.Windows.Forms.PictureBox()
        Me.INP_RTL = New System.Windows.Forms.Label()
        Me.INP_RTL_ComboBox = New System.Windows.Forms.ComboBox()
        Me.INP_RTL_Apply = New System.Windows.Forms.Button()
        Me.INP_BackgroundImageLayout_Apply = New System.Windows.Forms.Button()
        Me.INP_BackgroundImage_Apply = New System.Windows.Forms.Button()
        Me.INP_BackgroundImage_Browse = New System.Windows.Forms.Button()
        Me.INP_BackgroundImage_TXT = New System.Windows.Forms.TextBox()
        Me.INP_BackgroundImageLayout_ComboBox = New System.Windows.Forms.ComboBox()
        Me.INP_BackgroundImageLayout = New System.Windows.Forms.Label()
        Me.INP_BackgroundImage = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.INP_Forecolor_Apply = New System.Windows.Forms.Button()
        Me.INP_Forecolor_Pic = New System.Windows.Forms.PictureBox()
        Me.INP_Forecolor = New System.Windows.Forms.Label()
        Me.INP_Width_Apply = New System.Windows.Forms.Button()
        Me.INP_Height_Apply = New System.Windows.Forms.Button()
        Me.INP_Left_Apply = New System.Windows.Forms.Button()
        Me.INP_Backcolor_Apply = New System.Windows.Forms.Button()
        Me.INP_Width_TXT = New System.Windows.Forms.TextBox()
        Me.INP_Height_TXT = New System.Windows.Forms.TextBox()
        Me.INP_Left_TXT = New System.Windows.Forms.TextBox()
        Me.INP_Backcolor_Pic = New System.Windows.Forms.PictureBox()
        Me.INP_Height = New System.Windows.Forms.Label()
        Me.INP_Left = New System.Windows.Forms.Label()
        Me.INP_Backcolor = New System.Windows.Forms.Label()
        Me.INP_Width = New System.Windows.Forms.Label()
        Me.TestApplicationPanel = New System.Windows.Forms.Panel()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.TestAFLPanel.SuspendLayout()
        CType(Me.PS_Backcolor_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TestButtonsPanel.SuspendLayout()
        CType(Me.BS_SelectedImage_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS_DownImage_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS_OverImage_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS_MainImage_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS_Forecolor_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BS_Backcolor_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TestInnerPanelsPanel.SuspendLayout()
        CType(Me.INP_BackgroundImage_PIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INP_Forecolor_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INP_Backcolor_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TestApplicationPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TestAFLPanel
        '
        Me.TestAFLPanel.Controls.Add(Me.PS_RTL)
        Me.TestAFLPanel.Controls.Add(Me.PS_RTL_ComboBox)
        Me.TestAFLPanel.Controls.Add(Me.PS_Width_Apply)
        Me.TestAFLPanel.Controls.Add(Me.PS_Height_Aplly)
        Me.TestAFLPanel.Controls.Add(Me.PS_Left_Aplly)
        Me.TestAFLPanel.Controls.Add(Me.PS_Top_Aplly)
        Me.TestAFLPanel.Controls.Add(Me.PS_RTL_Aplly)
        Me.TestAFLPanel.Controls.Add(Me.PS_Backcolor_Apply)
        Me.TestAFLPanel.Controls.Add(Me.PS_Width_TXT)
        Me.TestAFLPanel.Controls.Add(Me.PS_Height_TXT)
        Me.TestAFLPanel.Controls.Add(Me.PS_Top_TXT)
        Me.TestAFLPanel.Controls.Add(Me.PS_Left_TXT)
        Me.TestAFLPanel.Controls.Add(Me.PS_Backcolor_Pic)
        Me.TestAFLPanel.Controls.Add(Me.Label15)
        Me.TestAFLPanel.Controls.Add(Me.Label14)
        Me.TestAFLPanel.Controls.Add(Me.Label13)
        Me.TestAFLPanel.Controls.Add(Me.PS_Backcolor)
        Me.TestAFLPanel.Controls.Add(Me.PS_Width)
        Me.TestAFLPanel.Controls.Add(Me.PS_ShiftLayoutView)
        Me.TestAFLPanel.Controls.Add(Me.PS_ShiftButtonsStyle)
        Me.TestAFLPanel.Location = New System.Drawing.Point(0, 0)
        Me.TestAFLPanel.Name = "TestAFLPanel"
        Me.TestAFLPanel.Size = New System.Drawing.Size(463, 325)
        Me.TestAFLPanel.TabIndex = 85
        '
        'PS_RTL
        '
        Me.PS_RTL.AutoSize = True
        Me.PS_RTL.Location = New System.Drawing.Point(54, 277)
        Me.PS_RTL.Name = "PS_RTL"
        Me.PS_RTL.Size = New System.Drawing.Size(63, 13)
        Me.PS_RTL.TabIndex = 106
        Me.PS_RTL.Text = "RightToLeft"
        '
        'PS_RTL_ComboBox
        '
        Me.PS_RTL_ComboBox.FormattingEnabled = True
        Me.PS_RTL_ComboBox.Items.AddRange(New Object() {"Inherit", "Yes", "No"})
        Me.PS_RTL_ComboBox.Location = New System.Drawing.Point(143, 274)
        Me.PS_RTL_ComboBox.Name = "PS_RTL_ComboBox"
        Me.PS_RTL_ComboBox.Size = New System.Drawing.Size(68, 21)
        Me.PS_RTL_ComboBox.TabIndex = 105
        '
        'PS_Width_Apply
        '
        Me.PS_Width_Apply.Location = New System.Drawing.Point(232, 165)
        Me.PS_Width_Apply.Name = "PS_Width_Apply"
        Me.PS_Width_Apply.Size = New System.Drawing.Size(49, 23)
        Me.PS_Width_Apply.TabIndex = 104
        Me.PS_Width_Apply.Text = "Apply"
        Me.PS_Width_Apply.UseVisualStyleBackColor = True
        '
        'PS_Height_Aplly
        '
        Me.PS_Height_Aplly.Location = New System.Drawing.Point(232, 194)
        Me.PS_Height_Aplly.Name = "PS_Height_Aplly"
        Me.PS_Height_Aplly.Size = New System.Drawing.Size(49, 23)
        Me.PS_Height_Aplly.TabIndex = 103
        Me.PS_Height_Aplly.Text = "Apply"
        Me.PS_Height_Aplly.UseVisualStyleBackColor = True
        '
        'PS_Left_Aplly
        '
        Me.PS_Left_Aplly.Location = New System.Drawing.Point(232, 219)
        Me.PS_Left_Aplly.Name = "PS_Left_Aplly"
        Me.PS_Left_Aplly.Size = New System.Drawing.Size(49, 23)
        Me.PS_Left_Aplly.TabIndex = 102
        Me.PS_Left_Aplly.Text = "Apply"
        Me.PS_Left_Aplly.UseVisualStyleBackColor = True
        '
        'PS_Top_Aplly
        '
        Me.PS_Top_Aplly.Location = New System.Drawing.Point(232, 248)
        Me.PS_Top_Aplly.Name = "PS_Top_Aplly"
        Me.PS_Top_Aplly.Size = New System.Drawing.Size(49, 23)
        Me.PS_Top_Aplly.TabIndex = 101
        Me.PS_Top_Aplly.Text = "Apply"
        Me.PS_Top_Aplly.UseVisualStyleBackColor = True
        '
        'PS_RTL_Aplly
        '
        Me.PS_RTL_Aplly.Location = New System.Drawing.Point(232, 277)
        Me.PS_RTL_Aplly.Name = "PS_RTL_Aplly"
        Me.PS_RTL_Aplly.Size = New System.Drawing.Size(49, 23)
        Me.PS_RTL_Aplly.TabIndex = 100
        Me.PS_RTL_Aplly.Text = "Apply"
        Me.PS_RTL_Aplly.UseVisualStyleBackColor = True
        '
        'PS_Backcolor_Apply
        '
        Me.PS_Backcolor_Apply.Location = New System.Drawing.Point(232, 135)
        Me.PS_Backcolor_Apply.Name = "PS_Backcolor_Apply"
        Me.PS_Backcolor_Apply.Size = New System.Drawing.Size(49, 23)
        Me.PS_Backcolor_Apply.TabIndex = 99
        Me.PS_Backcolor_Apply.Text = "Apply"
        Me.PS_Backcolor_Apply.UseVisualStyleBackColor = True
        '
        'PS_Width_TXT
        '
        Me.PS_Width_TXT.Location = New System.Drawing.Point(143, 167)
        Me.PS_Width_TXT.Name = "PS_Width_TXT"
        Me.PS_Width_TXT.Size = New System.Drawing.Size(64, 20)
        Me.PS_Width_TXT.TabIndex = 98
        '
        'PS_Height_TXT
        '
        Me.PS_Height_TXT.Location = New System.Drawing.Point(143, 193)
        Me.PS_Height_TXT.Name = "PS_Height_TXT"
        Me.PS_Height_TXT.Size = New System.Drawing.Size(64, 20)
        Me.PS_Height_TXT.TabIndex = 97
        '
        'PS_Top_TXT
        '
        Me.PS_Top_TXT.Location = New System.Drawing.Point(143, 246)
        Me.PS_Top_TXT.Name = "PS_Top_TXT"
        Me.PS_Top_TXT.Size = New System.Drawing.Size(64, 20)
        Me.PS_Top_TXT.TabIndex = 96
        '
        'PS_Left_TXT
        '
        Me.PS_Left_TXT.Location = New System.Drawing.Point(143, 219)
        Me.PS_Left_TXT.Name = "PS_Left_TXT"
        Me.PS_Left_TXT.Size = New System.Drawing.Size(64, 20)
        Me.PS_Left_TXT.TabIndex = 95
        '
        'PS_Backcolor_Pic
        '
        Me.PS_Backcolor_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PS_Backcolor_Pic.Location = New System.Drawing.Point(143, 135)
        Me.PS_Backcolor_Pic.Name = "PS_Backcolor_Pic"
        Me.PS_Backcolor_Pic.Size = New System.Drawing.Size(64, 22)
        Me.PS_Backcolor_Pic.TabIndex = 93
        Me.PS_Backcolor_Pic.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(54, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "Hieght"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(54, 252)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 91
        Me.Label14.Text = "Top"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(54, 226)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Left"
        '
        'PS_Backcolor
        '
        Me.PS_Backcolor.AutoSize = True
        Me.PS_Backcolor.Location = New System.Drawing.Point(54, 144)
        Me.PS_Backcolor.Name = "PS_Backcolor"
        Me.PS_Backcolor.Size = New System.Drawing.Size(52, 13)
        Me.PS_Backcolor.TabIndex = 89
        Me.PS_Backcolor.Text = "Backcolor"
        '
        'PS_Width
        '
        Me.PS_Width.AutoSize = True
        Me.PS_Width.Location = New System.Drawing.Point(54, 174)
        Me.PS_Width.Name = "PS_Width"
        Me.PS_Width.Size = New System.Drawing.Size(35, 13)
        Me.PS_Width.TabIndex = 88
        Me.PS_Width.Text = "Width"
        '
        'PS_ShiftLayoutView
        '
        Me.PS_ShiftLayoutView.Location = New System.Drawing.Point(57, 64)
        Me.PS_ShiftLayoutView.Name = "PS_ShiftLayoutView"
        Me.PS_ShiftLayoutView.Size = New System.Drawing.Size(384, 23)
        Me.PS_ShiftLayoutView.TabIndex = 85
        Me.PS_ShiftLayoutView.Text = "Shift Layout View"
        Me.PS_ShiftLayoutView.UseVisualStyleBackColor = True
        '
        'PS_ShiftButtonsStyle
        '
        Me.PS_ShiftButtonsStyle.Location = New System.Drawing.Point(57, 86)
        Me.PS_ShiftButtonsStyle.Name = "PS_ShiftButtonsStyle"
        Me.PS_ShiftButtonsStyle.Size = New System.Drawing.Size(384, 23)
        Me.PS_ShiftButtonsStyle.TabIndex = 86
        Me.PS_ShiftButtonsStyle.Text = "Shift Buttons Style"
        Me.PS_ShiftButtonsStyle.UseVisualStyleBackColor = True
        '
        'TestButtonsPanel
        '
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_SelectedImage_Pic)
        Me.TestButtonsPanel.Controls.Add(Me.BS_DownImage_Pic)
        Me.TestButtonsPanel.Controls.Add(Me.BS_OverImage_Pic)
        Me.TestButtonsPanel.Controls.Add(Me.BS_MainImage_Pic)
        Me.TestButtonsPanel.Controls.Add(Me.BS_RTL)
        Me.TestButtonsPanel.Controls.Add(Me.BS_RTL_ComboBox)
        Me.TestButtonsPanel.Controls.Add(Me.BS_RTL_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_SelectedImage_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_SelectedImage_Browse)
        Me.TestButtonsPanel.Controls.Add(Me.BS_SelectedImage_TXT)
        Me.TestButtonsPanel.Controls.Add(Me.BS_DownImage_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_DownImage_Browse)
        Me.TestButtonsPanel.Controls.Add(Me.BS_DownImage_TXT)
        Me.TestButtonsPanel.Controls.Add(Me.BS_OverImage_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_OverImage_Browse)
        Me.TestButtonsPanel.Controls.Add(Me.BS_OverImage_TXT)
        Me.TestButtonsPanel.Controls.Add(Me.BS_MainImage_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_MainImage_Browse)
        Me.TestButtonsPanel.Controls.Add(Me.BS_MainImage_TXT)
        Me.TestButtonsPanel.Controls.Add(Me.BS_SelectedImage)
        Me.TestButtonsPanel.Controls.Add(Me.BS_DownImage)
        Me.TestButtonsPanel.Controls.Add(Me.BS_OverImage)
        Me.TestButtonsPanel.Controls.Add(Me.BS_MainImage)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_BL)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_ML)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_TL)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_BC)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_MC)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_TC)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_BR)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_MR)
        Me.TestButtonsPanel.Controls.Add(Me.BS_TextAlign_TR)
        Me.TestButtonsPanel.Controls.Add(Me.Label11)
        Me.TestButtonsPanel.Controls.Add(Me.Label10)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Forecolor_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Forecolor_Pic)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Forecolor)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Width_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Height_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Left_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Backcolor_Apply)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Width_TXT)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Height_TXT)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Left_TXT)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Backcolor_Pic)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Height)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Left)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Backcolor)
        Me.TestButtonsPanel.Controls.Add(Me.BS_Width)
        Me.TestButtonsPanel.Location = New System.Drawing.Point(0, 0)
        Me.TestButtonsPanel.Name = "TestButtonsPanel"
        Me.TestButtonsPanel.Size = New System.Drawing.Size(463, 518)
        Me.TestButtonsPanel.TabIndex = 105
        '
        'BS_TextAlign_Apply
        '
        Me.BS_TextAlign_Apply.Location = New System.Drawing.Point(295, 274)
        Me.BS_TextAlign_Apply.Name = "BS_TextAlign_Apply"
        Me.BS_TextAlign_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_TextAlign_Apply.TabIndex = 153
        Me.BS_TextAlign_Apply.Text = "Apply"
        Me.BS_TextAlign_Apply.UseVisualStyleBackColor = True
        '
        'BS_SelectedImage_Pic
        '
        Me.BS_SelectedImage_Pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BS_SelectedImage_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BS_SelectedImage_Pic.Location = New System.Drawing.Point(268, 425)
        Me.BS_SelectedImage_Pic.Name = "BS_SelectedImage_Pic"
        Me.BS_SelectedImage_Pic.Size = New System.Drawing.Size(67, 22)
        Me.BS_SelectedImage_Pic.TabIndex = 152
        Me.BS_SelectedImage_Pic.TabStop = False
        '
        'BS_DownImage_Pic
        '
        Me.BS_DownImage_Pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BS_DownImage_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BS_DownImage_Pic.Location = New System.Drawing.Point(268, 396)
        Me.BS_DownImage_Pic.Name = "BS_DownImage_Pic"
        Me.BS_DownImage_Pic.Size = New System.Drawing.Size(67, 22)
        Me.BS_DownImage_Pic.TabIndex = 151
        Me.BS_DownImage_Pic.TabStop = False
        '
        'BS_OverImage_Pic
        '
        Me.BS_OverImage_Pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BS_OverImage_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BS_OverImage_Pic.Location = New System.Drawing.Point(268, 368)
        Me.BS_OverImage_Pic.Name = "BS_OverImage_Pic"
        Me.BS_OverImage_Pic.Size = New System.Drawing.Size(67, 22)
        Me.BS_OverImage_Pic.TabIndex = 150
        Me.BS_OverImage_Pic.TabStop = False
        '
        'BS_MainImage_Pic
        '
        Me.BS_MainImage_Pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BS_MainImage_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BS_MainImage_Pic.Location = New System.Drawing.Point(268, 340)
        Me.BS_MainImage_Pic.Name = "BS_MainImage_Pic"
        Me.BS_MainImage_Pic.Size = New System.Drawing.Size(67, 22)
        Me.BS_MainImage_Pic.TabIndex = 149
        Me.BS_MainImage_Pic.TabStop = False
        '
        'BS_RTL
        '
        Me.BS_RTL.AutoSize = True
        Me.BS_RTL.Location = New System.Drawing.Point(62, 202)
        Me.BS_RTL.Name = "BS_RTL"
        Me.BS_RTL.Size = New System.Drawing.Size(63, 13)
        Me.BS_RTL.TabIndex = 148
        Me.BS_RTL.Text = "RightToLeft"
        '
        'BS_RTL_ComboBox
        '
        Me.BS_RTL_ComboBox.FormattingEnabled = True
        Me.BS_RTL_ComboBox.Items.AddRange(New Object() {"Inherit", "Yes", "No"})
        Me.BS_RTL_ComboBox.Location = New System.Drawing.Point(141, 199)
        Me.BS_RTL_ComboBox.Name = "BS_RTL_ComboBox"
        Me.BS_RTL_ComboBox.Size = New System.Drawing.Size(68, 21)
        Me.BS_RTL_ComboBox.TabIndex = 147
        '
        'BS_RTL_Apply
        '
        Me.BS_RTL_Apply.Location = New System.Drawing.Point(230, 202)
        Me.BS_RTL_Apply.Name = "BS_RTL_Apply"
        Me.BS_RTL_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_RTL_Apply.TabIndex = 146
        Me.BS_RTL_Apply.Text = "Apply"
        Me.BS_RTL_Apply.UseVisualStyleBackColor = True
        '
        'BS_SelectedImage_Apply
        '
        Me.BS_SelectedImage_Apply.Location = New System.Drawing.Point(400, 419)
        Me.BS_SelectedImage_Apply.Name = "BS_SelectedImage_Apply"
        Me.BS_SelectedImage_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_SelectedImage_Apply.TabIndex = 145
        Me.BS_SelectedImage_Apply.Text = "Apply"
        Me.BS_SelectedImage_Apply.UseVisualStyleBackColor = True
        '
        'BS_SelectedImage_Browse
        '
        Me.BS_SelectedImage_Browse.Location = New System.Drawing.Point(340, 420)
        Me.BS_SelectedImage_Browse.Name = "BS_SelectedImage_Browse"
        Me.BS_SelectedImage_Browse.Size = New System.Drawing.Size(54, 23)
        Me.BS_SelectedImage_Browse.TabIndex = 144
        Me.BS_SelectedImage_Browse.Text = "Browse"
        Me.BS_SelectedImage_Browse.UseVisualStyleBackColor = True
        '
        'BS_SelectedImage_TXT
        '
        Me.BS_SelectedImage_TXT.Location = New System.Drawing.Point(142, 419)
        Me.BS_SelectedImage_TXT.Name = "BS_SelectedImage_TXT"
        Me.BS_SelectedImage_TXT.Size = New System.Drawing.Size(120, 20)
        Me.BS_SelectedImage_TXT.TabIndex = 143
        '
        'BS_DownImage_Apply
        '
        Me.BS_DownImage_Apply.Location = New System.Drawing.Point(400, 393)
        Me.BS_DownImage_Apply.Name = "BS_DownImage_Apply"
        Me.BS_DownImage_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_DownImage_Apply.TabIndex = 142
        Me.BS_DownImage_Apply.Text = "Apply"
        Me.BS_DownImage_Apply.UseVisualStyleBackColor = True
        '
        'BS_DownImage_Browse
        '
        Me.BS_DownImage_Browse.Location = New System.Drawing.Point(340, 394)
        Me.BS_DownImage_Browse.Name = "BS_DownImage_Browse"
        Me.BS_DownImage_Browse.Size = New System.Drawing.Size(54, 23)
        Me.BS_DownImage_Browse.TabIndex = 141
        Me.BS_DownImage_Browse.Text = "Browse"
        Me.BS_DownImage_Browse.UseVisualStyleBackColor = True
        '
        'BS_DownImage_TXT
        '
        Me.BS_DownImage_TXT.Location = New System.Drawing.Point(142, 393)
        Me.BS_DownImage_TXT.Name = "BS_DownImage_TXT"
        Me.BS_DownImage_TXT.Size = New System.Drawing.Size(120, 20)
        Me.BS_DownImage_TXT.TabIndex = 140
        '
        'BS_OverImage_Apply
        '
        Me.BS_OverImage_Apply.Location = New System.Drawing.Point(400, 367)
        Me.BS_OverImage_Apply.Name = "BS_OverImage_Apply"
        Me.BS_OverImage_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_OverImage_Apply.TabIndex = 139
        Me.BS_OverImage_Apply.Text = "Apply"
        Me.BS_OverImage_Apply.UseVisualStyleBackColor = True
        '
        'BS_OverImage_Browse
        '
        Me.BS_OverImage_Browse.Location = New System.Drawing.Point(340, 368)
        Me.BS_OverImage_Browse.Name = "BS_OverImage_Browse"
        Me.BS_OverImage_Browse.Size = New System.Drawing.Size(54, 23)
        Me.BS_OverImage_Browse.TabIndex = 138
        Me.BS_OverImage_Browse.Text = "Browse"
        Me.BS_OverImage_Browse.UseVisualStyleBackColor = True
        '
        'BS_OverImage_TXT
        '
        Me.BS_OverImage_TXT.Location = New System.Drawing.Point(142, 367)
        Me.BS_OverImage_TXT.Name = "BS_OverImage_TXT"
        Me.BS_OverImage_TXT.Size = New System.Drawing.Size(120, 20)
        Me.BS_OverImage_TXT.TabIndex = 137
        '
        'BS_MainImage_Apply
        '
        Me.BS_MainImage_Apply.Location = New System.Drawing.Point(400, 339)
        Me.BS_MainImage_Apply.Name = "BS_MainImage_Apply"
        Me.BS_MainImage_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_MainImage_Apply.TabIndex = 136
        Me.BS_MainImage_Apply.Text = "Apply"
        Me.BS_MainImage_Apply.UseVisualStyleBackColor = True
        '
        'BS_MainImage_Browse
        '
        Me.BS_MainImage_Browse.Location = New System.Drawing.Point(340, 340)
        Me.BS_MainImage_Browse.Name = "BS_MainImage_Browse"
        Me.BS_MainImage_Browse.Size = New System.Drawing.Size(54, 23)
        Me.BS_MainImage_Browse.TabIndex = 135
        Me.BS_MainImage_Browse.Text = "Browse"
        Me.BS_MainImage_Browse.UseVisualStyleBackColor = True
        '
        'BS_MainImage_TXT
        '
        Me.BS_MainImage_TXT.Location = New System.Drawing.Point(142, 339)
        Me.BS_MainImage_TXT.Name = "BS_MainImage_TXT"
        Me.BS_MainImage_TXT.Size = New System.Drawing.Size(120, 20)
        Me.BS_MainImage_TXT.TabIndex = 134
        '
        'BS_SelectedImage
        '
        Me.BS_SelectedImage.Location = New System.Drawing.Point(22, 418)
        Me.BS_SelectedImage.Name = "BS_SelectedImage"
        Me.BS_SelectedImage.Size = New System.Drawing.Size(109, 23)
        Me.BS_SelectedImage.TabIndex = 128
        Me.BS_SelectedImage.Text = "Selected Image"
        Me.BS_SelectedImage.UseVisualStyleBackColor = True
        '
        'BS_DownImage
        '
        Me.BS_DownImage.Location = New System.Drawing.Point(22, 391)
        Me.BS_DownImage.Name = "BS_DownImage"
        Me.BS_DownImage.Size = New System.Drawing.Size(109, 23)
        Me.BS_DownImage.TabIndex = 127
        Me.BS_DownImage.Text = "Down Image"
        Me.BS_DownImage.UseVisualStyleBackColor = True
        '
        'BS_OverImage
        '
        Me.BS_OverImage.Location = New System.Drawing.Point(22, 366)
        Me.BS_OverImage.Name = "BS_OverImage"
        Me.BS_OverImage.Size = New System.Drawing.Size(109, 23)
        Me.BS_OverImage.TabIndex = 126
        Me.BS_OverImage.Text = "Over Image"
        Me.BS_OverImage.UseVisualStyleBackColor = True
        '
        'BS_MainImage
        '
        Me.BS_MainImage.Location = New System.Drawing.Point(22, 339)
        Me.BS_MainImage.Name = "BS_MainImage"
        Me.BS_MainImage.Size = New System.Drawing.Size(109, 23)
        Me.BS_MainImage.TabIndex = 125
        Me.BS_MainImage.Text = "Main Image"
        Me.BS_MainImage.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_BL
        '
        Me.BS_TextAlign_BL.Location = New System.Drawing.Point(162, 301)
        Me.BS_TextAlign_BL.Name = "BS_TextAlign_BL"
        Me.BS_TextAlign_BL.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_BL.TabIndex = 124
        Me.BS_TextAlign_BL.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_ML
        '
        Me.BS_TextAlign_ML.Location = New System.Drawing.Point(162, 277)
        Me.BS_TextAlign_ML.Name = "BS_TextAlign_ML"
        Me.BS_TextAlign_ML.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_ML.TabIndex = 123
        Me.BS_TextAlign_ML.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_TL
        '
        Me.BS_TextAlign_TL.Location = New System.Drawing.Point(162, 251)
        Me.BS_TextAlign_TL.Name = "BS_TextAlign_TL"
        Me.BS_TextAlign_TL.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_TL.TabIndex = 122
        Me.BS_TextAlign_TL.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_BC
        '
        Me.BS_TextAlign_BC.Location = New System.Drawing.Point(203, 301)
        Me.BS_TextAlign_BC.Name = "BS_TextAlign_BC"
        Me.BS_TextAlign_BC.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_BC.TabIndex = 121
        Me.BS_TextAlign_BC.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_MC
        '
        Me.BS_TextAlign_MC.Location = New System.Drawing.Point(203, 277)
        Me.BS_TextAlign_MC.Name = "BS_TextAlign_MC"
        Me.BS_TextAlign_MC.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_MC.TabIndex = 120
        Me.BS_TextAlign_MC.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_TC
        '
        Me.BS_TextAlign_TC.Location = New System.Drawing.Point(203, 251)
        Me.BS_TextAlign_TC.Name = "BS_TextAlign_TC"
        Me.BS_TextAlign_TC.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_TC.TabIndex = 119
        Me.BS_TextAlign_TC.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_BR
        '
        Me.BS_TextAlign_BR.Location = New System.Drawing.Point(240, 301)
        Me.BS_TextAlign_BR.Name = "BS_TextAlign_BR"
        Me.BS_TextAlign_BR.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_BR.TabIndex = 118
        Me.BS_TextAlign_BR.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_MR
        '
        Me.BS_TextAlign_MR.Location = New System.Drawing.Point(240, 277)
        Me.BS_TextAlign_MR.Name = "BS_TextAlign_MR"
        Me.BS_TextAlign_MR.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_MR.TabIndex = 115
        Me.BS_TextAlign_MR.UseVisualStyleBackColor = True
        '
        'BS_TextAlign_TR
        '
        Me.BS_TextAlign_TR.Location = New System.Drawing.Point(240, 251)
        Me.BS_TextAlign_TR.Name = "BS_TextAlign_TR"
        Me.BS_TextAlign_TR.Size = New System.Drawing.Size(31, 23)
        Me.BS_TextAlign_TR.TabIndex = 112
        Me.BS_TextAlign_TR.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(82, 282)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "Text Align"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 450)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(451, 64)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "ImageAlign, ImageIndex, ImageKey, ImageList, TextImageRelation, Font, and Cursor:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These proper" & _
            "ties are not tested here you can test them yourself"
        '
        'BS_Forecolor_Apply
        '
        Me.BS_Forecolor_Apply.Location = New System.Drawing.Point(230, 60)
        Me.BS_Forecolor_Apply.Name = "BS_Forecolor_Apply"
        Me.BS_Forecolor_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_Forecolor_Apply.TabIndex = 108
        Me.BS_Forecolor_Apply.Text = "Apply"
        Me.BS_Forecolor_Apply.UseVisualStyleBackColor = True
        '
        'BS_Forecolor_Pic
        '
        Me.BS_Forecolor_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BS_Forecolor_Pic.Location = New System.Drawing.Point(142, 64)
        Me.BS_Forecolor_Pic.Name = "BS_Forecolor_Pic"
        Me.BS_Forecolor_Pic.Size = New System.Drawing.Size(67, 22)
        Me.BS_Forecolor_Pic.TabIndex = 107
        Me.BS_Forecolor_Pic.TabStop = False
        '
        'BS_Forecolor
        '
        Me.BS_Forecolor.AutoSize = True
        Me.BS_Forecolor.Location = New System.Drawing.Point(62, 64)
        Me.BS_Forecolor.Name = "BS_Forecolor"
        Me.BS_Forecolor.Size = New System.Drawing.Size(54, 13)
        Me.BS_Forecolor.TabIndex = 106
        Me.BS_Forecolor.Text = "ForeColor"
        '
        'BS_Width_Apply
        '
        Me.BS_Width_Apply.Location = New System.Drawing.Point(230, 121)
        Me.BS_Width_Apply.Name = "BS_Width_Apply"
        Me.BS_Width_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_Width_Apply.TabIndex = 104
        Me.BS_Width_Apply.Text = "Apply"
        Me.BS_Width_Apply.UseVisualStyleBackColor = True
        '
        'BS_Height_Apply
        '
        Me.BS_Height_Apply.Location = New System.Drawing.Point(230, 150)
        Me.BS_Height_Apply.Name = "BS_Height_Apply"
        Me.BS_Height_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_Height_Apply.TabIndex = 103
        Me.BS_Height_Apply.Text = "Apply"
        Me.BS_Height_Apply.UseVisualStyleBackColor = True
        '
        'BS_Left_Apply
        '
        Me.BS_Left_Apply.Location = New System.Drawing.Point(230, 175)
        Me.BS_Left_Apply.Name = "BS_Left_Apply"
        Me.BS_Left_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_Left_Apply.TabIndex = 102
        Me.BS_Left_Apply.Text = "Apply"
        Me.BS_Left_Apply.UseVisualStyleBackColor = True
        '
        'BS_Backcolor_Apply
        '
        Me.BS_Backcolor_Apply.Location = New System.Drawing.Point(230, 91)
        Me.BS_Backcolor_Apply.Name = "BS_Backcolor_Apply"
        Me.BS_Backcolor_Apply.Size = New System.Drawing.Size(49, 23)
        Me.BS_Backcolor_Apply.TabIndex = 99
        Me.BS_Backcolor_Apply.Text = "Apply"
        Me.BS_Backcolor_Apply.UseVisualStyleBackColor = True
        '
        'BS_Width_TXT
        '
        Me.BS_Width_TXT.Location = New System.Drawing.Point(142, 127)
        Me.BS_Width_TXT.Name = "BS_Width_TXT"
        Me.BS_Width_TXT.Size = New System.Drawing.Size(67, 20)
        Me.BS_Width_TXT.TabIndex = 98
        '
        'BS_Height_TXT
        '
        Me.BS_Height_TXT.Location = New System.Drawing.Point(142, 153)
        Me.BS_Height_TXT.Name = "BS_Height_TXT"
        Me.BS_Height_TXT.Size = New System.Drawing.Size(67, 20)
        Me.BS_Height_TXT.TabIndex = 97
        '
        'BS_Left_TXT
        '
        Me.BS_Left_TXT.Location = New System.Drawing.Point(142, 179)
        Me.BS_Left_TXT.Name = "BS_Left_TXT"
        Me.BS_Left_TXT.Size = New System.Drawing.Size(67, 20)
        Me.BS_Left_TXT.TabIndex = 95
        '
        'BS_Backcolor_Pic
        '
        Me.BS_Backcolor_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BS_Backcolor_Pic.Location = New System.Drawing.Point(142, 95)
        Me.BS_Backcolor_Pic.Name = "BS_Backcolor_Pic"
        Me.BS_Backcolor_Pic.Size = New System.Drawing.Size(67, 22)
        Me.BS_Backcolor_Pic.TabIndex = 93
        Me.BS_Backcolor_Pic.TabStop = False
        '
        'BS_Height
        '
        Me.BS_Height.AutoSize = True
        Me.BS_Height.Location = New System.Drawing.Point(62, 151)
        Me.BS_Height.Name = "BS_Height"
        Me.BS_Height.Size = New System.Drawing.Size(38, 13)
        Me.BS_Height.TabIndex = 92
        Me.BS_Height.Text = "Hieght"
        '
        'BS_Left
        '
        Me.BS_Left.AutoSize = True
        Me.BS_Left.Location = New System.Drawing.Point(62, 177)
        Me.BS_Left.Name = "BS_Left"
        Me.BS_Left.Size = New System.Drawing.Size(26, 13)
        Me.BS_Left.TabIndex = 90
        Me.BS_Left.Text = "Left"
        '
        'BS_Backcolor
        '
        Me.BS_Backcolor.AutoSize = True
        Me.BS_Backcolor.Location = New System.Drawing.Point(62, 95)
        Me.BS_Backcolor.Name = "BS_Backcolor"
        Me.BS_Backcolor.Size = New System.Drawing.Size(52, 13)
        Me.BS_Backcolor.TabIndex = 89
        Me.BS_Backcolor.Text = "Backcolor"
        '
        'BS_Width
        '
        Me.BS_Width.AutoSize = True
        Me.BS_Width.Location = New System.Drawing.Point(62, 125)
        Me.BS_Width.Name = "BS_Width"
        Me.BS_Width.Size = New System.Drawing.Size(35, 13)
        Me.BS_Width.TabIndex = 88
        Me.BS_Width.Text = "Width"
        '
        'TestInnerPanelsPanel
        '
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImage_PIC)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_RTL)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_RTL_ComboBox)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_RTL_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImageLayout_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImage_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImage_Browse)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImage_TXT)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImageLayout_ComboBox)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImageLayout)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_BackgroundImage)
        Me.TestInnerPanelsPanel.Controls.Add(Me.Label16)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Forecolor_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Forecolor_Pic)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Forecolor)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Width_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Height_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Left_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Backcolor_Apply)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Width_TXT)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Height_TXT)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Left_TXT)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Backcolor_Pic)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Height)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Left)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Backcolor)
        Me.TestInnerPanelsPanel.Controls.Add(Me.INP_Width)
        Me.TestInnerPanelsPanel.Location = New System.Drawing.Point(0, 0)
        Me.TestInnerPanelsPanel.Name = "TestInnerPanelsPanel"
        Me.TestInnerPanelsPanel.Size = New System.Drawing.Size(463, 518)
        Me.TestInnerPanelsPanel.TabIndex = 125
        '
        'INP_BackgroundImage_PIC
        '
        Me.INP_BackgroundImage_PIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.INP_BackgroundImage_PIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INP_BackgroundImage_PIC.Location = New System.Drawing.Point(278, 55)
        Me.INP_BackgroundImage_PIC.Name = "INP_BackgroundImage_PIC"
        Me.INP_BackgroundImage_PIC.Size = New System.Drawing.Size(68, 22)
        Me.INP_BackgroundImage_PIC.TabIndex = 120
        Me.INP_BackgroundImage_PIC.TabStop = False
        '
        'INP_RTL
        '
        Me.INP_RTL.AutoSize = True
        Me.INP_RTL.Location = New System.Drawing.Point(62, 295)
        Me.INP_RTL.Name = "INP_RTL"
        Me.INP_RTL.Size = New System.Drawing.Size(63, 13)
        Me.INP_RTL.TabIndex = 119
        Me.INP_RTL.Text = "RightToLeft"
        '
        'INP_RTL_ComboBox
        '
        Me.INP_RTL_ComboBox.FormattingEnabled = True
        Me.INP_RTL_ComboBox.Items.AddRange(New Object() {"Inherit", "Yes", "No"})
        Me.INP_RTL_ComboBox.Location = New System.Drawing.Point(143, 287)
        Me.INP_RTL_ComboBox.Name = "INP_RTL_ComboBox"
        Me.INP_RTL_ComboBox.Size = New System.Drawing.Size(68, 21)
        Me.INP_RTL_ComboBox.TabIndex = 118
        '
        'INP_RTL_Apply
        '
        Me.INP_RTL_Apply.Location = New System.Drawing.Point(232, 290)
        Me.INP_RTL_Apply.Name = "INP_RTL_Apply"
        Me.INP_RTL_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_RTL_Apply.TabIndex = 117
        Me.INP_RTL_Apply.Text = "Apply"
        Me.INP_RTL_Apply.UseVisualStyleBackColor = True
        '
        'INP_BackgroundImageLayout_Apply
        '
        Me.INP_BackgroundImageLayout_Apply.Location = New System.Drawing.Point(402, 83)
        Me.INP_BackgroundImageLayout_Apply.Name = "INP_BackgroundImageLayout_Apply"
        Me.INP_BackgroundImageLayout_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_BackgroundImageLayout_Apply.TabIndex = 116
        Me.INP_BackgroundImageLayout_Apply.Text = "Apply"
        Me.INP_BackgroundImageLayout_Apply.UseVisualStyleBackColor = True
        '
        'INP_BackgroundImage_Apply
        '
        Me.INP_BackgroundImage_Apply.Location = New System.Drawing.Point(402, 55)
        Me.INP_BackgroundImage_Apply.Name = "INP_BackgroundImage_Apply"
        Me.INP_BackgroundImage_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_BackgroundImage_Apply.TabIndex = 115
        Me.INP_BackgroundImage_Apply.Text = "Apply"
        Me.INP_BackgroundImage_Apply.UseVisualStyleBackColor = True
        '
        'INP_BackgroundImage_Browse
        '
        Me.INP_BackgroundImage_Browse.Location = New System.Drawing.Point(348, 56)
        Me.INP_BackgroundImage_Browse.Name = "INP_BackgroundImage_Browse"
        Me.INP_BackgroundImage_Browse.Size = New System.Drawing.Size(54, 23)
        Me.INP_BackgroundImage_Browse.TabIndex = 114
        Me.INP_BackgroundImage_Browse.Text = "Browse"
        Me.INP_BackgroundImage_Browse.UseVisualStyleBackColor = True
        '
        'INP_BackgroundImage_TXT
        '
        Me.INP_BackgroundImage_TXT.Location = New System.Drawing.Point(143, 57)
        Me.INP_BackgroundImage_TXT.Name = "INP_BackgroundImage_TXT"
        Me.INP_BackgroundImage_TXT.Size = New System.Drawing.Size(129, 20)
        Me.INP_BackgroundImage_TXT.TabIndex = 113
        '
        'INP_BackgroundImageLayout_ComboBox
        '
        Me.INP_BackgroundImageLayout_ComboBox.FormattingEnabled = True
        Me.INP_BackgroundImageLayout_ComboBox.Items.AddRange(New Object() {"None", "Tile", "Center", "Stretch", "Zoom"})
        Me.INP_BackgroundImageLayout_ComboBox.Location = New System.Drawing.Point(143, 82)
        Me.INP_BackgroundImageLayout_ComboBox.Name = "INP_BackgroundImageLayout_ComboBox"
        Me.INP_BackgroundImageLayout_ComboBox.Size = New System.Drawing.Size(129, 21)
        Me.INP_BackgroundImageLayout_ComboBox.TabIndex = 112
        '
        'INP_BackgroundImageLayout
        '
        Me.INP_BackgroundImageLayout.AutoSize = True
        Me.INP_BackgroundImageLayout.Location = New System.Drawing.Point(9, 83)
        Me.INP_BackgroundImageLayout.Name = "INP_BackgroundImageLayout"
        Me.INP_BackgroundImageLayout.Size = New System.Drawing.Size(132, 13)
        Me.INP_BackgroundImageLayout.TabIndex = 111
        Me.INP_BackgroundImageLayout.Text = "Background Image Layout"
        '
        'INP_BackgroundImage
        '
        Me.INP_BackgroundImage.AutoSize = True
        Me.INP_BackgroundImage.Location = New System.Drawing.Point(9, 60)
        Me.INP_BackgroundImage.Name = "INP_BackgroundImage"
        Me.INP_BackgroundImage.Size = New System.Drawing.Size(96, 13)
        Me.INP_BackgroundImage.TabIndex = 110
        Me.INP_BackgroundImage.Text = "Background Image"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(3, 450)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(451, 64)
        Me.Label16.TabIndex = 109
        Me.Label16.Text = "Cursor:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this property is not tested here you can test them yoursel" & _
            "f"
        '
        'INP_Forecolor_Apply
        '
        Me.INP_Forecolor_Apply.Location = New System.Drawing.Point(230, 146)
        Me.INP_Forecolor_Apply.Name = "INP_Forecolor_Apply"
        Me.INP_Forecolor_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_Forecolor_Apply.TabIndex = 108
        Me.INP_Forecolor_Apply.Text = "Apply"
        Me.INP_Forecolor_Apply.UseVisualStyleBackColor = True
        '
        'INP_Forecolor_Pic
        '
        Me.INP_Forecolor_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INP_Forecolor_Pic.Location = New System.Drawing.Point(143, 146)
        Me.INP_Forecolor_Pic.Name = "INP_Forecolor_Pic"
        Me.INP_Forecolor_Pic.Size = New System.Drawing.Size(68, 22)
        Me.INP_Forecolor_Pic.TabIndex = 107
        Me.INP_Forecolor_Pic.TabStop = False
        '
        'INP_Forecolor
        '
        Me.INP_Forecolor.AutoSize = True
        Me.INP_Forecolor.Location = New System.Drawing.Point(62, 153)
        Me.INP_Forecolor.Name = "INP_Forecolor"
        Me.INP_Forecolor.Size = New System.Drawing.Size(54, 13)
        Me.INP_Forecolor.TabIndex = 106
        Me.INP_Forecolor.Text = "ForeColor"
        '
        'INP_Width_Apply
        '
        Me.INP_Width_Apply.Location = New System.Drawing.Point(230, 207)
        Me.INP_Width_Apply.Name = "INP_Width_Apply"
        Me.INP_Width_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_Width_Apply.TabIndex = 104
        Me.INP_Width_Apply.Text = "Apply"
        Me.INP_Width_Apply.UseVisualStyleBackColor = True
        '
        'INP_Height_Apply
        '
        Me.INP_Height_Apply.Location = New System.Drawing.Point(230, 236)
        Me.INP_Height_Apply.Name = "INP_Height_Apply"
        Me.INP_Height_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_Height_Apply.TabIndex = 103
        Me.INP_Height_Apply.Text = "Apply"
        Me.INP_Height_Apply.UseVisualStyleBackColor = True
        '
        'INP_Left_Apply
        '
        Me.INP_Left_Apply.Location = New System.Drawing.Point(230, 261)
        Me.INP_Left_Apply.Name = "INP_Left_Apply"
        Me.INP_Left_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_Left_Apply.TabIndex = 102
        Me.INP_Left_Apply.Text = "Apply"
        Me.INP_Left_Apply.UseVisualStyleBackColor = True
        '
        'INP_Backcolor_Apply
        '
        Me.INP_Backcolor_Apply.Location = New System.Drawing.Point(230, 177)
        Me.INP_Backcolor_Apply.Name = "INP_Backcolor_Apply"
        Me.INP_Backcolor_Apply.Size = New System.Drawing.Size(49, 23)
        Me.INP_Backcolor_Apply.TabIndex = 99
        Me.INP_Backcolor_Apply.Text = "Apply"
        Me.INP_Backcolor_Apply.UseVisualStyleBackColor = True
        '
        'INP_Width_TXT
        '
        Me.INP_Width_TXT.Location = New System.Drawing.Point(143, 209)
        Me.INP_Width_TXT.Name = "INP_Width_TXT"
        Me.INP_Width_TXT.Size = New System.Drawing.Size(68, 20)
        Me.INP_Width_TXT.TabIndex = 98
        '
        'INP_Height_TXT
        '
        Me.INP_Height_TXT.Location = New System.Drawing.Point(143, 235)
        Me.INP_Height_TXT.Name = "INP_Height_TXT"
        Me.INP_Height_TXT.Size = New System.Drawing.Size(68, 20)
        Me.INP_Height_TXT.TabIndex = 97
        '
        'INP_Left_TXT
        '
        Me.INP_Left_TXT.Location = New System.Drawing.Point(143, 261)
        Me.INP_Left_TXT.Name = "INP_Left_TXT"
        Me.INP_Left_TXT.Size = New System.Drawing.Size(68, 20)
        Me.INP_Left_TXT.TabIndex = 95
        '
        'INP_Backcolor_Pic
        '
        Me.INP_Backcolor_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INP_Backcolor_Pic.Location = New System.Drawing.Point(143, 177)
        Me.INP_Backcolor_Pic.Name = "INP_Backcolor_Pic"
        Me.INP_Backcolor_Pic.Size = New System.Drawing.Size(68, 22)
        Me.INP_Backcolor_Pic.TabIndex = 93
        Me.INP_Backcolor_Pic.TabStop = False
        '
        'INP_Height
        '
        Me.INP_Height.AutoSize = True
        Me.INP_Height.Location = New System.Drawing.Point(62, 240)
        Me.INP_Height.Name = "INP_Height"
        Me.INP_Height.Size = New System.Drawing.Size(38, 13)
        Me.INP_Height.TabIndex = 92
        Me.INP_Height.Text = "Hieght"
        '
        'INP_Left
        '
        Me.INP_Left.AutoSize = True
        Me.INP_Left.Location = New System.Drawing.Point(62, 266)
        Me.INP_Left.Name = "INP_Left"
        Me.INP_Left.Size = New System.Drawing.Size(26, 13)
        Me.INP_Left.TabIndex = 90
        Me.INP_Left.Text = "Left"
        '
        'INP_Backcolor
        '
        Me.INP_Backcolor.AutoSize = True
        Me.INP_Backcolor.Location = New System.Drawing.Point(62, 184)
        Me.INP_Backcolor.Name = "INP_Backcolor"
        Me.INP_Backcolor.Size = New System.Drawing.Size(52, 13)
        Me.INP_Backcolor.TabIndex = 89
        Me.INP_Backcolor.Text = "Backcolor"
        '
        'INP_Width
        '
        Me.INP_Width.AutoSize = True
        Me.INP_Width.Location = New System.Drawing.Point(62, 214)
        Me.INP_Width.Name = "INP_Width"
        Me.INP_Width.Size = New System.Drawing.Size(35, 13)
        Me.INP_Width.TabIndex = 88
        Me.INP_Width.Text = "Width"
        '
        'TestApplicationPanel
        '
        Me.TestApplicationPanel.Controls.Add(Me.Exit_BTN)
        Me.TestApplicationPanel.Location = New System.Drawing.Point(0, 0)
        Me.TestApplicationPanel.Name = "TestApplicationPanel"
        Me.TestApplicationPanel.Size = New System.Drawing.Size(463, 127)
        Me.TestApplicationPanel.TabIndex = 126
        '
        'Exit_BTN
        '
        Me.Exit_BTN.Location = New System.Drawing.Point(141, 73)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(147, 23)
        Me.Exit_BTN.TabIndex = 117
        Me.Exit_BTN.Text = "Exit"
        Me.Exit_BTN.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 569)
        Me.Controls.Add(Me.TestAFLPanel)
        Me.Controls.Add(Me.TestButtonsPanel)
        Me.Controls.Add(Me.TestApplicationPanel)
        Me.Controls.Add(Me.TestInnerPanelsPanel)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.TestAFLPanel.ResumeLayout(False)
        Me.TestAFLPanel.PerformLayout()
        CType(Me.PS_Backcolor_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TestButtonsPanel.ResumeLayout(False)
        Me.TestButtonsPanel.PerformLayout()
        CType(Me.BS_SelectedImage_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS_DownImage_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS_OverImage_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS_MainImage_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS_Forecolor_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BS_Backcolor_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TestInnerPanelsPanel.ResumeLayout(False)
        Me.TestInnerPanelsPanel.PerformLayout()
        CType(Me.INP_BackgroundImage_PIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INP_Forecolor_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INP_Backcolor_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TestApplicationPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TestAFLPanel As System.Windows.Forms.Panel
    Friend WithEvents PS_Width_Apply As System.Windows.Forms.Button
    Friend WithEvents PS_Height_Aplly As System.Windows.Forms.Button
    Friend WithEvents PS_Left_Aplly As System.Windows.Forms.Button
    Friend WithEvents PS_Top_Aplly As System.Windows.Forms.Button
    Friend WithEvents PS_RTL_Aplly As System.Windows.Forms.Button
    Friend WithEvents PS_Backcolor_Apply As System.Windows.Forms.Button
    Friend WithEvents PS_Width_TXT As System.Windows.Forms.TextBox
    Friend WithEvents PS_Height_TXT As System.Windows.Forms.TextBox
    Friend WithEvents PS_Top_TXT As System.Windows.Forms.TextBox
    Friend WithEvents PS_Left_TXT As System.Windows.Forms.TextBox
    Friend WithEvents PS_Backcolor_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PS_Backcolor As System.Windows.Forms.Label
    Friend WithEvents PS_Width As System.Windows.Forms.Label
    Friend WithEvents PS_ShiftLayoutView As System.Windows.Forms.Button
    Friend WithEvents PS_ShiftButtonsStyle As System.Windows.Forms.Button
    Friend WithEvents TestButtonsPanel As System.Windows.Forms.Panel
    Friend WithEvents BS_Width_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_Height_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_Left_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_Backcolor_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_Width_TXT As System.Windows.Forms.TextBox
    Friend WithEvents BS_Height_TXT As System.Windows.Forms.TextBox
    Friend WithEvents BS_Left_TXT As System.Windows.Forms.TextBox
    Friend WithEvents BS_Backcolor_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents BS_Height As System.Windows.Forms.Label
    Friend WithEvents BS_Left As System.Windows.Forms.Label
    Friend WithEvents BS_Backcolor As System.Windows.Forms.Label
    Friend WithEvents BS_Width As System.Windows.Forms.Label
    Friend WithEvents BS_Forecolor_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_Forecolor_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents BS_Forecolor As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BS_TextAlign_BR As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_MR As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_TR As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_BL As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_ML As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_TL As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_BC As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_MC As System.Windows.Forms.Button
    Friend WithEvents BS_TextAlign_TC As System.Windows.Forms.Button
    Friend WithEvents TestInnerPanelsPanel As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents INP_Forecolor_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_Forecolor_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents INP_Forecolor As System.Windows.Forms.Label
    Friend WithEvents INP_Width_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_Height_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_Left_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_Backcolor_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_Width_TXT As System.Windows.Forms.TextBox
    Friend WithEvents INP_Height_TXT As System.Windows.Forms.TextBox
    Friend WithEvents INP_Left_TXT As System.Windows.Forms.TextBox
    Friend WithEvents INP_Backcolor_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents INP_Height As System.Windows.Forms.Label
    Friend WithEvents INP_Left As System.Windows.Forms.Label
    Friend WithEvents INP_Backcolor As System.Windows.Forms.Label
    Friend WithEvents INP_Width As System.Windows.Forms.Label
    Friend WithEvents INP_BackgroundImageLayout As System.Windows.Forms.Label
    Friend WithEvents INP_BackgroundImage As System.Windows.Forms.Label
    Friend WithEvents INP_BackgroundImageLayout_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents INP_BackgroundImage_Browse As System.Windows.Forms.Button
    Friend WithEvents INP_BackgroundImage_TXT As System.Windows.Forms.TextBox
    Friend WithEvents INP_BackgroundImageLayout_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_BackgroundImage_Apply As System.Windows.Forms.Button
    Friend WithEvents TestApplicationPanel As System.Windows.Forms.Panel
    Friend WithEvents Exit_BTN As System.Windows.Forms.Button
    Friend WithEvents BS_SelectedImage As System.Windows.Forms.Button
    Friend WithEvents BS_DownImage As System.Windows.Forms.Button
    Friend WithEvents BS_OverImage As System.Windows.Forms.Button
    Friend WithEvents BS_MainImage As System.Windows.Forms.Button
    Friend WithEvents BS_SelectedImage_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_SelectedImage_Browse As System.Windows.Forms.Button
    Friend WithEvents BS_SelectedImage_TXT As System.Windows.Forms.TextBox
    Friend WithEvents BS_DownImage_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_DownImage_Browse As System.Windows.Forms.Button
    Friend WithEvents BS_DownImage_TXT As System.Windows.Forms.TextBox
    Friend WithEvents BS_OverImage_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_OverImage_Browse As System.Windows.Forms.Button
    Friend WithEvents BS_OverImage_TXT As System.Windows.Forms.TextBox
    Friend WithEvents BS_MainImage_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_MainImage_Browse As System.Windows.Forms.Button
    Friend WithEvents BS_MainImage_TXT As System.Windows.Forms.TextBox
    Friend WithEvents PS_RTL_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PS_RTL As System.Windows.Forms.Label
    Friend WithEvents BS_RTL As System.Windows.Forms.Label
    Friend WithEvents BS_RTL_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BS_RTL_Apply As System.Windows.Forms.Button
    Friend WithEvents BS_SelectedImage_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents BS_DownImage_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents BS_OverImage_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents BS_MainImage_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents BS_TextAlign_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_RTL As System.Windows.Forms.Label
    Friend WithEvents INP_RTL_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents INP_RTL_Apply As System.Windows.Forms.Button
    Friend WithEvents INP_BackgroundImage_PIC As System.Windows.Forms.PictureBox

End Class
