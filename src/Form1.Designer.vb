<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        CheckBox1 = New CheckBox()
        ListBox1 = New ListBox()
        Label1 = New Label()
        CheckBox2 = New CheckBox()
        GroupBox1 = New GroupBox()
        CheckBox10 = New CheckBox()
        CheckBox7 = New CheckBox()
        CheckBox6 = New CheckBox()
        CheckBox4 = New CheckBox()
        CheckBox3 = New CheckBox()
        Label2 = New Label()
        ListBox2 = New ListBox()
        Label3 = New Label()
        ListBox3 = New ListBox()
        CheckBox5 = New CheckBox()
        Label4 = New Label()
        ListBox4 = New ListBox()
        Label5 = New Label()
        ListBox5 = New ListBox()
        Label8 = New Label()
        ListBox8 = New ListBox()
        Label9 = New Label()
        ListBox9 = New ListBox()
        Label10 = New Label()
        ListBox10 = New ListBox()
        Label11 = New Label()
        ListBox11 = New ListBox()
        Button1 = New Button()
        PictureBox1 = New PictureBox()
        Label15 = New Label()
        LinkLabel1 = New LinkLabel()
        Button2 = New Button()
        ToolTip1 = New ToolTip(components)
        CheckBox9 = New CheckBox()
        Label6 = New Label()
        CheckBox8 = New CheckBox()
        CheckBox11 = New CheckBox()
        Label14 = New Label()
        Label16 = New Label()
        ListBox7 = New ListBox()
        Label17 = New Label()
        CheckBox12 = New CheckBox()
        CheckBox13 = New CheckBox()
        CheckBox14 = New CheckBox()
        CheckBox15 = New CheckBox()
        Label20 = New Label()
        Label21 = New Label()
        Label22 = New Label()
        Label23 = New Label()
        Label26 = New Label()
        Label27 = New Label()
        ListBox6 = New ListBox()
        PictureBox2 = New PictureBox()
        GroupBox2 = New GroupBox()
        Label18 = New Label()
        Label13 = New Label()
        Label12 = New Label()
        Label7 = New Label()
        PictureBox3 = New PictureBox()
        GroupBox3 = New GroupBox()
        ListBox12 = New ListBox()
        ListBox13 = New ListBox()
        Timer1 = New Timer(components)
        Label19 = New Label()
        Label24 = New Label()
        Label25 = New Label()
        ListBox14 = New ListBox()
        GroupBox1.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox2, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox2.SuspendLayout()
        CType(PictureBox3, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox3.SuspendLayout()
        SuspendLayout()
        ' 
        ' CheckBox1
        ' 
        CheckBox1.AutoSize = True
        CheckBox1.Location = New Point(21, 190)
        CheckBox1.Margin = New Padding(1)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New Size(141, 19)
        CheckBox1.TabIndex = 0
        CheckBox1.Text = "Lossless Compression"
        ToolTip1.SetToolTip(CheckBox1, "A lossless state means that the image appears with the full fidelity intended.")
        CheckBox1.UseVisualStyleBackColor = True
        ' 
        ' ListBox1
        ' 
        ListBox1.FormattingEnabled = True
        ListBox1.ItemHeight = 15
        ListBox1.Items.AddRange(New Object() {"10 fps", "20 fps", "30 fps (d)", "40 fps", "45 fps", "50 fps", "60 fps"})
        ListBox1.Location = New Point(260, 160)
        ListBox1.Margin = New Padding(1)
        ListBox1.Name = "ListBox1"
        ListBox1.Size = New Size(74, 109)
        ListBox1.TabIndex = 1
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(258, 143)
        Label1.Margin = New Padding(1, 0, 1, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(52, 15)
        Label1.TabIndex = 2
        Label1.Text = "Max FPS"
        ToolTip1.SetToolTip(Label1, "Default is 30 fps. B-series Nvidia vGPU limited to 45 fps")
        ' 
        ' CheckBox2
        ' 
        CheckBox2.AutoSize = True
        CheckBox2.Location = New Point(7, 21)
        CheckBox2.Margin = New Padding(1)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New Size(85, 19)
        CheckBox2.TabIndex = 3
        CheckBox2.Text = "BlastCodec"
        CheckBox2.UseVisualStyleBackColor = True
        ' 
        ' GroupBox1
        ' 
        GroupBox1.BackColor = SystemColors.ControlLight
        GroupBox1.Controls.Add(CheckBox10)
        GroupBox1.Controls.Add(CheckBox7)
        GroupBox1.Controls.Add(CheckBox6)
        GroupBox1.Controls.Add(CheckBox4)
        GroupBox1.Controls.Add(CheckBox3)
        GroupBox1.Controls.Add(CheckBox2)
        GroupBox1.Location = New Point(14, 15)
        GroupBox1.Margin = New Padding(1)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Padding = New Padding(1)
        GroupBox1.Size = New Size(107, 144)
        GroupBox1.TabIndex = 4
        GroupBox1.TabStop = False
        GroupBox1.Text = "Codecs"
        ToolTip1.SetToolTip(GroupBox1, "VM freeze if adaptive is disabled")
        ' 
        ' CheckBox10
        ' 
        CheckBox10.AutoSize = True
        CheckBox10.Checked = True
        CheckBox10.CheckState = CheckState.Checked
        CheckBox10.Enabled = False
        CheckBox10.Location = New Point(7, 116)
        CheckBox10.Margin = New Padding(1)
        CheckBox10.Name = "CheckBox10"
        CheckBox10.Size = New Size(73, 19)
        CheckBox10.TabIndex = 8
        CheckBox10.Text = "Adaptive"
        CheckBox10.UseVisualStyleBackColor = True
        ' 
        ' CheckBox7
        ' 
        CheckBox7.AutoSize = True
        CheckBox7.Location = New Point(7, 97)
        CheckBox7.Margin = New Padding(1)
        CheckBox7.Name = "CheckBox7"
        CheckBox7.Size = New Size(97, 19)
        CheckBox7.TabIndex = 7
        CheckBox7.Text = "H.265 (HEVC)"
        CheckBox7.UseVisualStyleBackColor = True
        ' 
        ' CheckBox6
        ' 
        CheckBox6.AutoSize = True
        CheckBox6.Location = New Point(7, 40)
        CheckBox6.Margin = New Padding(1)
        CheckBox6.Name = "CheckBox6"
        CheckBox6.Size = New Size(50, 19)
        CheckBox6.TabIndex = 6
        CheckBox6.Text = "PNG"
        CheckBox6.UseVisualStyleBackColor = True
        ' 
        ' CheckBox4
        ' 
        CheckBox4.AutoSize = True
        CheckBox4.Location = New Point(7, 59)
        CheckBox4.Margin = New Padding(1)
        CheckBox4.Name = "CheckBox4"
        CheckBox4.Size = New Size(46, 19)
        CheckBox4.TabIndex = 5
        CheckBox4.Text = "AV1"
        CheckBox4.UseVisualStyleBackColor = True
        ' 
        ' CheckBox3
        ' 
        CheckBox3.AutoSize = True
        CheckBox3.Location = New Point(7, 78)
        CheckBox3.Margin = New Padding(1)
        CheckBox3.Name = "CheckBox3"
        CheckBox3.Size = New Size(56, 19)
        CheckBox3.TabIndex = 4
        CheckBox3.Text = "H.264"
        CheckBox3.UseVisualStyleBackColor = True
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(17, 289)
        Label2.Margin = New Padding(1, 0, 1, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(103, 15)
        Label2.TabIndex = 6
        Label2.Text = "H.264/265 min QP"
        ToolTip1.SetToolTip(Label2, "Determine the amount of data discarded")
        ' 
        ' ListBox2
        ' 
        ListBox2.FormattingEnabled = True
        ListBox2.ItemHeight = 15
        ListBox2.Items.AddRange(New Object() {"1", "10 (default)", "21", "25", "31", "33", "36", "39", "41", "45", "51"})
        ListBox2.Location = New Point(20, 306)
        ListBox2.Margin = New Padding(1)
        ListBox2.Name = "ListBox2"
        ListBox2.Size = New Size(87, 94)
        ListBox2.TabIndex = 5
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(123, 289)
        Label3.Margin = New Padding(1, 0, 1, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(105, 15)
        Label3.TabIndex = 8
        Label3.Text = "H.264/265 max QP"
        ToolTip1.SetToolTip(Label3, "Determine the amount of data discarded")
        ' 
        ' ListBox3
        ' 
        ListBox3.FormattingEnabled = True
        ListBox3.ItemHeight = 15
        ListBox3.Items.AddRange(New Object() {"1", "10", "21", "25", "31", "33", "36  (default)", "39", "41", "45", "51"})
        ListBox3.Location = New Point(125, 305)
        ListBox3.Margin = New Padding(1)
        ListBox3.Name = "ListBox3"
        ListBox3.Size = New Size(88, 94)
        ListBox3.TabIndex = 7
        ' 
        ' CheckBox5
        ' 
        CheckBox5.AutoSize = True
        CheckBox5.Location = New Point(485, 232)
        CheckBox5.Margin = New Padding(1)
        CheckBox5.Name = "CheckBox5"
        CheckBox5.Size = New Size(58, 19)
        CheckBox5.TabIndex = 9
        CheckBox5.Text = "Audio"
        ToolTip1.SetToolTip(CheckBox5, "Enables or turns off audio support")
        CheckBox5.UseVisualStyleBackColor = True
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(361, 288)
        Label4.Margin = New Padding(1, 0, 1, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(77, 15)
        Label4.TabIndex = 13
        Label4.Text = "Blast max QP"
        ToolTip1.SetToolTip(Label4, "The quantization applies to non-text areas only")
        ' 
        ' ListBox4
        ' 
        ListBox4.FormattingEnabled = True
        ListBox4.ItemHeight = 15
        ListBox4.Items.AddRange(New Object() {"0 (default)", "1", "2", "3", "4", "5", "6", "7", "8"})
        ListBox4.Location = New Point(364, 305)
        ListBox4.Margin = New Padding(1)
        ListBox4.Name = "ListBox4"
        ListBox4.Size = New Size(88, 94)
        ListBox4.TabIndex = 12
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(263, 288)
        Label5.Margin = New Padding(1, 0, 1, 0)
        Label5.Name = "Label5"
        Label5.Size = New Size(75, 15)
        Label5.TabIndex = 11
        Label5.Text = "Blast min QP"
        ToolTip1.SetToolTip(Label5, "The quantization applies to non-text areas only")
        ' 
        ' ListBox5
        ' 
        ListBox5.FormattingEnabled = True
        ListBox5.ItemHeight = 15
        ListBox5.Items.AddRange(New Object() {"0 (default)", "1", "2", "3", "4", "5", "6", "7", "8"})
        ListBox5.Location = New Point(266, 305)
        ListBox5.Margin = New Padding(1)
        ListBox5.Name = "ListBox5"
        ListBox5.Size = New Size(87, 94)
        ListBox5.TabIndex = 10
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(593, 288)
        Label8.Margin = New Padding(1, 0, 1, 0)
        Label8.Name = "Label8"
        Label8.Size = New Size(97, 15)
        Label8.TabIndex = 21
        Label8.Text = "Adapt. Qual. Mid"
        ' 
        ' ListBox8
        ' 
        ListBox8.FormattingEnabled = True
        ListBox8.ItemHeight = 15
        ListBox8.Items.AddRange(New Object() {"100", "90", "80", "70", "60", "50", "40", "35 (default)", "30", "20", "10"})
        ListBox8.Location = New Point(594, 305)
        ListBox8.Margin = New Padding(1)
        ListBox8.Name = "ListBox8"
        ListBox8.Size = New Size(88, 94)
        ListBox8.TabIndex = 20
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(494, 288)
        Label9.Margin = New Padding(1, 0, 1, 0)
        Label9.Name = "Label9"
        Label9.Size = New Size(98, 15)
        Label9.TabIndex = 19
        Label9.Text = "Adapt. Qual. Low"
        ToolTip1.SetToolTip(Label9, "Areas that change often")
        ' 
        ' ListBox9
        ' 
        ListBox9.FormattingEnabled = True
        ListBox9.ItemHeight = 15
        ListBox9.Items.AddRange(New Object() {"100", "90", "80", "70", "60", "50", "40", "30", "25 (default)", "20", "10"})
        ListBox9.Location = New Point(495, 305)
        ListBox9.Margin = New Padding(1)
        ListBox9.Name = "ListBox9"
        ListBox9.Size = New Size(87, 94)
        ListBox9.TabIndex = 18
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Location = New Point(693, 288)
        Label10.Margin = New Padding(1, 0, 1, 0)
        Label10.Name = "Label10"
        Label10.Size = New Size(102, 15)
        Label10.TabIndex = 23
        Label10.Text = "Adapt. Qual. High"
        ToolTip1.SetToolTip(Label10, "Statics areas (100 will not provide a lossless image)")
        ' 
        ' ListBox10
        ' 
        ListBox10.FormattingEnabled = True
        ListBox10.ItemHeight = 15
        ListBox10.Items.AddRange(New Object() {"100", "90 (default)", "80", "70", "60", "50", "40", "30", "20", "10"})
        ListBox10.Location = New Point(694, 305)
        ListBox10.Margin = New Padding(1)
        ListBox10.Name = "ListBox10"
        ListBox10.Size = New Size(88, 94)
        ListBox10.TabIndex = 22
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Location = New Point(159, 5)
        Label11.Margin = New Padding(1, 0, 1, 0)
        Label11.Name = "Label11"
        Label11.Size = New Size(58, 15)
        Label11.TabIndex = 25
        Label11.Text = "Max Blast"
        ToolTip1.SetToolTip(Label11, "Default is 6200 Kbps (screen content only)")
        ' 
        ' ListBox11
        ' 
        ListBox11.FormattingEnabled = True
        ListBox11.ItemHeight = 15
        ListBox11.Items.AddRange(New Object() {"100 Kbps", "1 Mbps", "6,2 Mbps  (d)", "10 Mbps", "50 Mbps", "100 Mbps"})
        ListBox11.Location = New Point(161, 37)
        ListBox11.Margin = New Padding(1)
        ListBox11.Name = "ListBox11"
        ListBox11.Size = New Size(90, 94)
        ListBox11.TabIndex = 24
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(614, 243)
        Button1.Margin = New Padding(1)
        Button1.Name = "Button1"
        Button1.Size = New Size(79, 25)
        Button1.TabIndex = 26
        Button1.Text = "Reset Blast"
        ToolTip1.SetToolTip(Button1, "Reset Blast settings to default")
        Button1.UseVisualStyleBackColor = True
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Image)
        PictureBox1.Location = New Point(614, 14)
        PictureBox1.Margin = New Padding(1)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(169, 67)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 31
        PictureBox1.TabStop = False
        ToolTip1.SetToolTip(PictureBox1, "Alex Sample")
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Font("Segoe UI", 6.75F, FontStyle.Regular, GraphicsUnit.Point)
        Label15.ForeColor = Color.DimGray
        Label15.Location = New Point(679, 200)
        Label15.Margin = New Padding(1, 0, 1, 0)
        Label15.Name = "Label15"
        Label15.Size = New Size(109, 12)
        Label15.TabIndex = 33
        Label15.Text = "Version 1.3 (late dec 2023)"
        ' 
        ' LinkLabel1
        ' 
        LinkLabel1.AutoSize = True
        LinkLabel1.Location = New Point(654, 81)
        LinkLabel1.Margin = New Padding(1, 0, 1, 0)
        LinkLabel1.Name = "LinkLabel1"
        LinkLabel1.Size = New Size(95, 15)
        LinkLabel1.TabIndex = 34
        LinkLabel1.TabStop = True
        LinkLabel1.Text = "https://configtool.example"
        ' 
        ' Button2
        ' 
        Button2.Location = New Point(703, 244)
        Button2.Margin = New Padding(1)
        Button2.Name = "Button2"
        Button2.Size = New Size(79, 25)
        Button2.TabIndex = 35
        Button2.Text = "Blast Logs"
        ToolTip1.SetToolTip(Button2, "Open logs folder")
        Button2.UseVisualStyleBackColor = True
        ' 
        ' CheckBox9
        ' 
        CheckBox9.AutoSize = True
        CheckBox9.Location = New Point(485, 253)
        CheckBox9.Margin = New Padding(1)
        CheckBox9.Name = "CheckBox9"
        CheckBox9.Size = New Size(97, 19)
        CheckBox9.TabIndex = 38
        CheckBox9.Text = "UDP Protocol"
        ToolTip1.SetToolTip(CheckBox9, "LOGOUT MANDATORY. Enables or turns off support for the UDP transport protocol")
        CheckBox9.UseVisualStyleBackColor = True
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(342, 143)
        Label6.Margin = New Padding(1, 0, 1, 0)
        Label6.Name = "Label6"
        Label6.Size = New Size(89, 15)
        Label6.TabIndex = 37
        Label6.Text = "Max Cache Size"
        ToolTip1.SetToolTip(Label6, "Default is 256 KB")
        ' 
        ' CheckBox8
        ' 
        CheckBox8.AutoSize = True
        CheckBox8.Location = New Point(21, 167)
        CheckBox8.Margin = New Padding(1)
        CheckBox8.Name = "CheckBox8"
        CheckBox8.Size = New Size(107, 19)
        CheckBox8.TabIndex = 8
        CheckBox8.Text = "Encoder Switch"
        ToolTip1.SetToolTip(CheckBox8, "Dynamically switch between either the JPG/PNG codec or the Blast Codec, and H.264, depending on the screen content type")
        CheckBox8.UseVisualStyleBackColor = True
        ' 
        ' CheckBox11
        ' 
        CheckBox11.AutoSize = True
        CheckBox11.Location = New Point(42, 22)
        CheckBox11.Margin = New Padding(1)
        CheckBox11.Name = "CheckBox11"
        CheckBox11.Size = New Size(61, 19)
        CheckBox11.TabIndex = 43
        CheckBox11.Text = "Enable"
        ToolTip1.SetToolTip(CheckBox11, "The Encoder CPU Controller dynamically scales down or up the maximum FPS that Blast displays according to the recent average system CPU usage")
        CheckBox11.UseVisualStyleBackColor = True
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(47, 46)
        Label14.Margin = New Padding(1, 0, 1, 0)
        Label14.Name = "Label14"
        Label14.Size = New Size(50, 15)
        Label14.TabIndex = 45
        Label14.Text = "Min FPS"
        ToolTip1.SetToolTip(Label14, "Default is 30 fps")
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(160, 143)
        Label16.Margin = New Padding(1, 0, 1, 0)
        Label16.Name = "Label16"
        Label16.Size = New Size(77, 15)
        Label16.TabIndex = 48
        Label16.Text = "Min Blast BW"
        ToolTip1.SetToolTip(Label16, "Default is 256 Kbps. Set to 128 for low bandwidth or high latency conditions")
        ' 
        ' ListBox7
        ' 
        ListBox7.FormattingEnabled = True
        ListBox7.ItemHeight = 15
        ListBox7.Items.AddRange(New Object() {"5 fps (d)", "10 fps", "20 fps", "30 fps", "40 fps", "50 fps", "55 fps"})
        ListBox7.Location = New Point(30, 63)
        ListBox7.Margin = New Padding(1)
        ListBox7.Name = "ListBox7"
        ListBox7.Size = New Size(89, 109)
        ListBox7.TabIndex = 44
        ToolTip1.SetToolTip(ListBox7, "The lowest rate that the Blast Extreme maximum frames per second can reach when the Encoder CPU Controller is enabled")
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(260, 5)
        Label17.Margin = New Padding(1, 0, 1, 0)
        Label17.Name = "Label17"
        Label17.Size = New Size(61, 15)
        Label17.TabIndex = 50
        Label17.Text = "Max Blast "
        ToolTip1.SetToolTip(Label17, "Default is 1 Gbps (screen content, audio, file transfer)")
        ' 
        ' CheckBox12
        ' 
        CheckBox12.AutoSize = True
        CheckBox12.Location = New Point(667, 219)
        CheckBox12.Name = "CheckBox12"
        CheckBox12.Size = New Size(121, 19)
        CheckBox12.TabIndex = 51
        CheckBox12.Text = "Transparent Mode"
        ToolTip1.SetToolTip(CheckBox12, "Useful for full screen video tests")
        CheckBox12.UseVisualStyleBackColor = True
        ' 
        ' CheckBox13
        ' 
        CheckBox13.AutoSize = True
        CheckBox13.Location = New Point(21, 258)
        CheckBox13.Margin = New Padding(1)
        CheckBox13.Name = "CheckBox13"
        CheckBox13.Size = New Size(84, 19)
        CheckBox13.TabIndex = 53
        CheckBox13.Text = "H.265 HCA"
        ToolTip1.SetToolTip(CheckBox13, "MUST BE ENABLED ON CLIENT. Increase color fidelity (H.265)")
        CheckBox13.UseVisualStyleBackColor = True
        ' 
        ' CheckBox14
        ' 
        CheckBox14.AutoSize = True
        CheckBox14.Location = New Point(21, 236)
        CheckBox14.Margin = New Padding(1)
        CheckBox14.Name = "CheckBox14"
        CheckBox14.Size = New Size(84, 19)
        CheckBox14.TabIndex = 54
        CheckBox14.Text = "H.264 HCA"
        ToolTip1.SetToolTip(CheckBox14, "MUST BE ENABLED ON CLIENT. Increase color fidelity (H.264)")
        CheckBox14.UseVisualStyleBackColor = True
        ' 
        ' CheckBox15
        ' 
        CheckBox15.AutoSize = True
        CheckBox15.BackgroundImageLayout = ImageLayout.None
        CheckBox15.Location = New Point(21, 213)
        CheckBox15.Margin = New Padding(1)
        CheckBox15.Name = "CheckBox15"
        CheckBox15.Size = New Size(50, 19)
        CheckBox15.TabIndex = 55
        CheckBox15.Text = "HDR"
        ToolTip1.SetToolTip(CheckBox15, "Not a GPO setting. MUST BE ENABLED ON CLIENT. Black Screen may occur at logon. Expand the range of brightness in a digital image to provide a more realistic depiction of a scene")
        CheckBox15.UseVisualStyleBackColor = True
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(502, 26)
        Label20.Margin = New Padding(1, 0, 1, 0)
        Label20.Name = "Label20"
        Label20.Size = New Size(74, 15)
        Label20.TabIndex = 56
        Label20.Text = "ScreenWidth"
        ToolTip1.SetToolTip(Label20, "Default is 256 KB")
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Location = New Point(549, 26)
        Label21.Margin = New Padding(1, 0, 1, 0)
        Label21.Name = "Label21"
        Label21.Size = New Size(78, 15)
        Label21.TabIndex = 57
        Label21.Text = "ScreenHeight"
        ToolTip1.SetToolTip(Label21, "Default is 256 KB")
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Location = New Point(536, 25)
        Label22.Margin = New Padding(1, 0, 1, 0)
        Label22.Name = "Label22"
        Label22.Size = New Size(13, 15)
        Label22.TabIndex = 58
        Label22.Text = "x"
        ToolTip1.SetToolTip(Label22, "Default is 256 KB")
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Location = New Point(475, 25)
        Label23.Margin = New Padding(1, 0, 1, 0)
        Label23.Name = "Label23"
        Label23.Size = New Size(31, 15)
        Label23.TabIndex = 59
        Label23.Text = "Res :"
        ToolTip1.SetToolTip(Label23, "Default is 256 KB")
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Location = New Point(343, 22)
        Label26.Name = "Label26"
        Label26.Size = New Size(97, 15)
        Label26.TabIndex = 64
        Label26.Text = "BW Burst Interval"
        ToolTip1.SetToolTip(Label26, "Not a GPO setting. This option specifies the interval of time during which the network bandwidth can temporarily exceed the bandwidth cap set by the Max BW Burst")
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.Location = New Point(343, 6)
        Label27.Margin = New Padding(1, 0, 1, 0)
        Label27.Name = "Label27"
        Label27.Size = New Size(61, 15)
        Label27.TabIndex = 63
        Label27.Text = "Max Blast "
        ToolTip1.SetToolTip(Label27, "Not a GPO setting. This option specifies the interval of time during which the network bandwidth can temporarily exceed the bandwidth cap set by the Max BW Burst")
        ' 
        ' ListBox6
        ' 
        ListBox6.FormattingEnabled = True
        ListBox6.ItemHeight = 15
        ListBox6.Items.AddRange(New Object() {"0 KB", "256 KB  (d)", "2 MB", "16 MB", "32 MB", "256 MB", "1 GB"})
        ListBox6.Location = New Point(344, 160)
        ListBox6.Margin = New Padding(1)
        ListBox6.Name = "ListBox6"
        ListBox6.Size = New Size(88, 109)
        ListBox6.TabIndex = 36
        ' 
        ' PictureBox2
        ' 
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), Image)
        PictureBox2.Location = New Point(228, 305)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New Size(23, 94)
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 39
        PictureBox2.TabStop = False
        ' 
        ' GroupBox2
        ' 
        GroupBox2.BackColor = SystemColors.ControlLight
        GroupBox2.Controls.Add(Label18)
        GroupBox2.Controls.Add(Label13)
        GroupBox2.Controls.Add(Label12)
        GroupBox2.Controls.Add(Label7)
        GroupBox2.Location = New Point(614, 99)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(169, 101)
        GroupBox2.TabIndex = 41
        GroupBox2.TabStop = False
        GroupBox2.Text = "Tips"
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(6, 78)
        Label18.Name = "Label18"
        Label18.Size = New Size(144, 15)
        Label18.TabIndex = 3
        Label18.Text = "Check client Blast settings"
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Location = New Point(6, 58)
        Label13.Name = "Label13"
        Label13.Size = New Size(163, 15)
        Label13.TabIndex = 2
        Label13.Text = "Disable cache for quality tests"
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(6, 38)
        Label12.Name = "Label12"
        Label12.Size = New Size(100, 15)
        Label12.TabIndex = 1
        Label12.Text = "Disable Blast GPO"
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(6, 19)
        Label7.Name = "Label7"
        Label7.Size = New Size(118, 15)
        Label7.TabIndex = 0
        Label7.Text = "Run as Administrator"
        ' 
        ' PictureBox3
        ' 
        PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), Image)
        PictureBox3.Location = New Point(463, 305)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New Size(23, 94)
        PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox3.TabIndex = 42
        PictureBox3.TabStop = False
        ' 
        ' GroupBox3
        ' 
        GroupBox3.BackColor = SystemColors.ControlLight
        GroupBox3.Controls.Add(CheckBox11)
        GroupBox3.Controls.Add(Label14)
        GroupBox3.Controls.Add(ListBox7)
        GroupBox3.Location = New Point(452, 46)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(148, 178)
        GroupBox3.TabIndex = 46
        GroupBox3.TabStop = False
        GroupBox3.Text = "Encoder CPU Controller"
        ' 
        ' ListBox12
        ' 
        ListBox12.FormattingEnabled = True
        ListBox12.ItemHeight = 15
        ListBox12.Items.AddRange(New Object() {"128 Kbps", "256 Kbps (d)", "512 Kbps", "1 Mbps", "2 Mbps", "8 Mbps", "10 Gbps"})
        ListBox12.Location = New Point(162, 160)
        ListBox12.Margin = New Padding(1)
        ListBox12.Name = "ListBox12"
        ListBox12.Size = New Size(89, 109)
        ListBox12.TabIndex = 47
        ' 
        ' ListBox13
        ' 
        ListBox13.FormattingEnabled = True
        ListBox13.ItemHeight = 15
        ListBox13.Items.AddRange(New Object() {"256 Kbps", "1 Mbps", "10 Mbps", "100 Mbps  ", "1 Gbps (d)", "10 Gbps"})
        ListBox13.Location = New Point(260, 37)
        ListBox13.Margin = New Padding(1)
        ListBox13.Name = "ListBox13"
        ListBox13.Size = New Size(74, 94)
        ListBox13.TabIndex = 49
        ' 
        ' Timer1
        ' 
        Timer1.Enabled = True
        Timer1.Interval = 6500
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.ForeColor = Color.Red
        Label19.Location = New Point(461, 7)
        Label19.Name = "Label19"
        Label19.Size = New Size(32, 15)
        Label19.TabIndex = 52
        Label19.Text = "Blast"
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Location = New Point(159, 21)
        Label24.Name = "Label24"
        Label24.Size = New Size(57, 15)
        Label24.TabIndex = 60
        Label24.Text = "BW Slope"
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.Location = New Point(260, 21)
        Label25.Name = "Label25"
        Label25.Size = New Size(55, 15)
        Label25.TabIndex = 61
        Label25.Text = "BW Burst"
        ' 
        ' ListBox14
        ' 
        ListBox14.FormattingEnabled = True
        ListBox14.ItemHeight = 15
        ListBox14.Items.AddRange(New Object() {"250 ms", "500 ms", "1000 ms (d)", "2500 ms", "5000 ms", "10000 ms"})
        ListBox14.Location = New Point(344, 37)
        ListBox14.Margin = New Padding(1)
        ListBox14.Name = "ListBox14"
        ListBox14.Size = New Size(87, 94)
        ListBox14.TabIndex = 62
        ' 
        ' Form1
        ' 
        AutoScaleMode = AutoScaleMode.None
        ClientSize = New Size(800, 409)
        Controls.Add(Label26)
        Controls.Add(Label27)
        Controls.Add(ListBox14)
        Controls.Add(Label25)
        Controls.Add(Label24)
        Controls.Add(Label23)
        Controls.Add(Label22)
        Controls.Add(Label21)
        Controls.Add(Label20)
        Controls.Add(CheckBox15)
        Controls.Add(CheckBox14)
        Controls.Add(CheckBox13)
        Controls.Add(Label19)
        Controls.Add(CheckBox12)
        Controls.Add(Label17)
        Controls.Add(ListBox13)
        Controls.Add(Label16)
        Controls.Add(ListBox12)
        Controls.Add(GroupBox3)
        Controls.Add(Label15)
        Controls.Add(PictureBox3)
        Controls.Add(GroupBox2)
        Controls.Add(PictureBox2)
        Controls.Add(CheckBox9)
        Controls.Add(CheckBox8)
        Controls.Add(Label6)
        Controls.Add(ListBox6)
        Controls.Add(Button2)
        Controls.Add(LinkLabel1)
        Controls.Add(PictureBox1)
        Controls.Add(Button1)
        Controls.Add(Label11)
        Controls.Add(ListBox11)
        Controls.Add(Label10)
        Controls.Add(ListBox10)
        Controls.Add(Label8)
        Controls.Add(ListBox8)
        Controls.Add(Label9)
        Controls.Add(ListBox9)
        Controls.Add(Label4)
        Controls.Add(ListBox4)
        Controls.Add(Label5)
        Controls.Add(ListBox5)
        Controls.Add(CheckBox5)
        Controls.Add(Label3)
        Controls.Add(ListBox3)
        Controls.Add(Label2)
        Controls.Add(ListBox2)
        Controls.Add(GroupBox1)
        Controls.Add(Label1)
        Controls.Add(ListBox1)
        Controls.Add(CheckBox1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Margin = New Padding(1)
        MaximizeBox = False
        Name = "Form1"
        Text = "QuariLor"
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        CType(PictureBox3, ComponentModel.ISupportInitialize).EndInit()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ListBox3 As ListBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ListBox5 As ListBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ListBox8 As ListBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ListBox9 As ListBox
    Friend WithEvents Label10 As Label
    Friend WithEvents ListBox10 As ListBox
    Friend WithEvents Label11 As Label
    Friend WithEvents ListBox11 As ListBox
    Friend WithEvents Button1 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label15 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Button2 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label6 As Label
    Friend WithEvents ListBox6 As ListBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents Label14 As Label
    Friend WithEvents ListBox7 As ListBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents ListBox12 As ListBox
    Friend WithEvents Label17 As Label
    Friend WithEvents ListBox13 As ListBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label19 As Label
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents ListBox14 As ListBox

End Class
