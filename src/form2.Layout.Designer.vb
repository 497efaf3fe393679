Partial Class form2
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form2))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.bgSlot1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.tempTrans1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonGroupBox6 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.KryptonGroupBox5 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbSkupina = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.cbPoznámka = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroupBox4 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.tbNewPozName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.tbNewSkuName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.cbPřesunSekce = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txNázevNové = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.bgSlot2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.HbtnAktualizovat = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonGroupBox11 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonRadioButton4 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonGroupBox8 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonButton12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox9 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.rtbNáhled = New System.Windows.Forms.RichTextBox()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbBackupSkPo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.listZálohy = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox7 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.bgSlot3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HbtnAktivaceOnline = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox10 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTrackBar1 = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.cbJumpSku = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblJumpNáhled = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbJumpPoz = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.bgSlot4 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HbtnUložit = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.bgSlot5 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnSlot5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.myGoldHeadico = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.bgSlot1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot1.Panel.SuspendLayout()
        Me.bgSlot1.SuspendLayout()
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox6.Panel.SuspendLayout()
        Me.KryptonGroupBox6.SuspendLayout()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox5.Panel.SuspendLayout()
        Me.KryptonGroupBox5.SuspendLayout()
        CType(Me.cbSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPoznámka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox4.Panel.SuspendLayout()
        Me.KryptonGroupBox4.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        CType(Me.cbPřesunSekce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.bgSlot2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot2.Panel.SuspendLayout()
        Me.bgSlot2.SuspendLayout()
        CType(Me.KryptonGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox11.Panel.SuspendLayout()
        Me.KryptonGroupBox11.SuspendLayout()
        CType(Me.KryptonGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox8.Panel.SuspendLayout()
        Me.KryptonGroupBox8.SuspendLayout()
        CType(Me.KryptonGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox9.Panel.SuspendLayout()
        Me.KryptonGroupBox9.SuspendLayout()
        CType(Me.cbBackupSkPo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listZálohy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox7.Panel.SuspendLayout()
        Me.KryptonGroupBox7.SuspendLayout()
        CType(Me.bgSlot3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot3.Panel.SuspendLayout()
        Me.bgSlot3.SuspendLayout()
        CType(Me.KryptonGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox10.Panel.SuspendLayout()
        Me.KryptonGroupBox10.SuspendLayout()
        CType(Me.cbJumpSku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbJumpPoz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgSlot4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot4.SuspendLayout()
        CType(Me.bgSlot5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgSlot5.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(865, 512)
        Me.KryptonPanel1.StateCommon.Image = CType(resources.GetObject("KryptonPanel1.StateCommon.Image"), System.Drawing.Image)
        Me.KryptonPanel1.StateCommon.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.KryptonPanel1.TabIndex = 2
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot1)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot2)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot3)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot4)
        Me.FlowLayoutPanel1.Controls.Add(Me.bgSlot5)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(865, 512)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'bgSlot1
        '
        Me.bgSlot1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.tempTrans1, Me.hbtnSlot1})
        Me.bgSlot1.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot1.Location = New System.Drawing.Point(0, 1)
        Me.bgSlot1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 3)
        Me.bgSlot1.MaximumSize = New System.Drawing.Size(864, 476)
        Me.bgSlot1.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot1.Name = "bgSlot1"
        '
        'bgSlot1.Panel
        '
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonGroupBox6)
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonGroupBox5)
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonGroupBox4)
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonGroupBox3)
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonGroupBox2)
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.bgSlot1.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot1.TabIndex = 0
        Me.bgSlot1.ValuesPrimary.Heading = "Správce poznámek"
        Me.bgSlot1.ValuesPrimary.Image = CType(resources.GetObject("bgSlot1.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot1.ValuesSecondary.Heading = "Chcete změnit název nebo umístění poznámky? Tady to dokážete"
        '
        'tempTrans1
        '
        Me.tempTrans1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.tempTrans1.Image = CType(resources.GetObject("tempTrans1.Image"), System.Drawing.Image)
        Me.tempTrans1.UniqueName = "8555BCC6878C418B44B33C4AB1AEC896"
        '
        'hbtnSlot1
        '
        Me.hbtnSlot1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.hbtnSlot1.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'KryptonGroupBox6
        '
        Me.KryptonGroupBox6.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox6.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox6.Location = New System.Drawing.Point(330, 9)
        Me.KryptonGroupBox6.Name = "KryptonGroupBox6"
        '
        'KryptonGroupBox6.Panel
        '
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.RichTextBox1)
        Me.KryptonGroupBox6.Size = New System.Drawing.Size(529, 402)
        Me.KryptonGroupBox6.TabIndex = 76
        Me.KryptonGroupBox6.Text = "Náhled vybrané poznámky"
        Me.KryptonGroupBox6.Values.Heading = "Náhled vybrané poznámky"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(519, 374)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.ZoomFactor = 0.3!
        '
        'KryptonGroupBox5
        '
        Me.KryptonGroupBox5.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.KryptonGroupBox5.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonGroupBox5.Location = New System.Drawing.Point(11, 9)
        Me.KryptonGroupBox5.Name = "KryptonGroupBox5"
        '
        'KryptonGroupBox5.Panel
        '
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.KryptonLabel8)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.cbSkupina)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.cbPoznámka)
        Me.KryptonGroupBox5.Size = New System.Drawing.Size(309, 88)
        Me.KryptonGroupBox5.TabIndex = 75
        Me.KryptonGroupBox5.Text = "Vyberte pro manipulaci"
        Me.KryptonGroupBox5.Values.Heading = "Vyberte pro manipulaci"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(3, 31)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(67, 20)
        Me.KryptonLabel8.TabIndex = 72
        Me.KryptonLabel8.Values.Text = "Poznámka"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(3, 9)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel7.TabIndex = 71
        Me.KryptonLabel7.Values.Text = "Skupina"
        '
        'cbSkupina
        '
        Me.cbSkupina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSkupina.DropDownWidth = 120
        Me.cbSkupina.Location = New System.Drawing.Point(90, 4)
        Me.cbSkupina.Name = "cbSkupina"
        Me.cbSkupina.Size = New System.Drawing.Size(115, 21)
        Me.cbSkupina.StateCommon.ComboBox.Back.Color1 = System.Drawing.Color.White
        Me.cbSkupina.StateCommon.ComboBox.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.cbSkupina.TabIndex = 0
        Me.cbSkupina.TabStop = False
        '
        'cbPoznámka
        '
        Me.cbPoznámka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPoznámka.DropDownWidth = 120
        Me.cbPoznámka.Location = New System.Drawing.Point(90, 30)
        Me.cbPoznámka.Name = "cbPoznámka"
        Me.cbPoznámka.Size = New System.Drawing.Size(115, 21)
        Me.cbPoznámka.StateCommon.ComboBox.Back.Color1 = System.Drawing.Color.White
        Me.cbPoznámka.StateCommon.ComboBox.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.cbPoznámka.TabIndex = 1
        Me.cbPoznámka.TabStop = False
        '
        'KryptonGroupBox4
        '
        Me.KryptonGroupBox4.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox4.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox4.Location = New System.Drawing.Point(11, 229)
        Me.KryptonGroupBox4.Name = "KryptonGroupBox4"
        '
        'KryptonGroupBox4.Panel
        '
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.tbNewPozName)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.tbNewSkuName)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonButton5)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonButton6)
        Me.KryptonGroupBox4.Size = New System.Drawing.Size(309, 88)
        Me.KryptonGroupBox4.TabIndex = 74
        Me.KryptonGroupBox4.Text = "Přejmenovat"
        Me.KryptonGroupBox4.Values.Heading = "Přejmenovat"
        '
        'tbNewPozName
        '
        Me.tbNewPozName.Location = New System.Drawing.Point(90, 40)
        Me.tbNewPozName.Name = "tbNewPozName"
        Me.tbNewPozName.Size = New System.Drawing.Size(115, 20)
        Me.tbNewPozName.TabIndex = 2
        Me.tbNewPozName.TabStop = False
        '
        'tbNewSkuName
        '
        Me.tbNewSkuName.Location = New System.Drawing.Point(90, 9)
        Me.tbNewSkuName.Name = "tbNewSkuName"
        Me.tbNewSkuName.Size = New System.Drawing.Size(115, 20)
        Me.tbNewSkuName.TabIndex = 0
        Me.tbNewSkuName.TabStop = False
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 40)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(67, 20)
        Me.KryptonLabel5.TabIndex = 3
        Me.KryptonLabel5.Values.Text = "Poznámku"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(3, 9)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel6.TabIndex = 2
        Me.KryptonLabel6.Values.Text = "Skupinu"
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Location = New System.Drawing.Point(211, 35)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton5.TabIndex = 3
        Me.KryptonButton5.TabStop = False
        Me.KryptonButton5.Values.Text = "Provést"
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Location = New System.Drawing.Point(211, 4)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton6.TabIndex = 1
        Me.KryptonButton6.TabStop = False
        Me.KryptonButton6.Values.Text = "Provést"
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox3.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(11, 166)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.cbPřesunSekce)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonButton3)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(309, 57)
        Me.KryptonGroupBox3.TabIndex = 1
        Me.KryptonGroupBox3.Text = "Přesun poznámky"
        Me.KryptonGroupBox3.Values.Heading = "Přesun poznámky"
        '
        'cbPřesunSekce
        '
        Me.cbPřesunSekce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPřesunSekce.DropDownWidth = 120
        Me.cbPřesunSekce.Location = New System.Drawing.Point(90, 7)
        Me.cbPřesunSekce.Name = "cbPřesunSekce"
        Me.cbPřesunSekce.Size = New System.Drawing.Size(115, 21)
        Me.cbPřesunSekce.StateCommon.ComboBox.Back.Color1 = System.Drawing.Color.White
        Me.cbPřesunSekce.StateCommon.ComboBox.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.cbPřesunSekce.TabIndex = 0
        Me.cbPřesunSekce.TabStop = False
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(3, 8)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabel3.TabIndex = 2
        Me.KryptonLabel3.Values.Text = "Do sekce"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(211, 4)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton3.TabIndex = 1
        Me.KryptonButton3.TabStop = False
        Me.KryptonButton3.Values.Text = "Provést"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox2.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(11, 103)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txNázevNové)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonButton4)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(309, 57)
        Me.KryptonGroupBox2.TabIndex = 2
        Me.KryptonGroupBox2.Text = "Vytvoření sekce"
        Me.KryptonGroupBox2.Values.Heading = "Vytvoření sekce"
        '
        'txNázevNové
        '
        Me.txNázevNové.Location = New System.Drawing.Point(90, 9)
        Me.txNázevNové.Name = "txNázevNové"
        Me.txNázevNové.Size = New System.Drawing.Size(115, 20)
        Me.txNázevNové.TabIndex = 0
        Me.txNázevNové.TabStop = False
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(3, 9)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(44, 20)
        Me.KryptonLabel4.TabIndex = 2
        Me.KryptonLabel4.Values.Text = "Název"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Location = New System.Drawing.Point(211, 4)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton4.TabIndex = 1
        Me.KryptonButton4.TabStop = False
        Me.KryptonButton4.Values.Text = "Provést"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox1.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(11, 323)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonButton2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonButton1)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(309, 88)
        Me.KryptonGroupBox1.TabIndex = 0
        Me.KryptonGroupBox1.Text = "Smazat"
        Me.KryptonGroupBox1.Values.Heading = "Smazat"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 40)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(165, 20)
        Me.KryptonLabel2.TabIndex = 3
        Me.KryptonLabel2.Values.Text = "Smazat vybranou poznámku"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 9)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(134, 20)
        Me.KryptonLabel1.TabIndex = 2
        Me.KryptonLabel1.Values.Text = "Smazat vybranou sekci"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(211, 35)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton2.TabIndex = 1
        Me.KryptonButton2.TabStop = False
        Me.KryptonButton2.Values.Text = "Provést"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(211, 4)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton1.TabIndex = 0
        Me.KryptonButton1.TabStop = False
        Me.KryptonButton1.Values.Text = "Provést"
        '
        'bgSlot2
        '
        Me.bgSlot2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup5, Me.HbtnAktualizovat, Me.ButtonSpecHeaderGroup1, Me.hbtnSlot2})
        Me.bgSlot2.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot2.Location = New System.Drawing.Point(0, 36)
        Me.bgSlot2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot2.MaximumSize = New System.Drawing.Size(864, 497)
        Me.bgSlot2.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot2.Name = "bgSlot2"
        '
        'bgSlot2.Panel
        '
        Me.bgSlot2.Panel.Controls.Add(Me.KryptonGroupBox11)
        Me.bgSlot2.Panel.Controls.Add(Me.KryptonGroupBox8)
        Me.bgSlot2.Panel.Controls.Add(Me.KryptonGroupBox7)
        Me.bgSlot2.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot2.TabIndex = 1
        Me.bgSlot2.ValuesPrimary.Heading = "Zálohování poznámek"
        Me.bgSlot2.ValuesPrimary.Image = CType(resources.GetObject("bgSlot2.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot2.ValuesSecondary.Heading = "Nepodceňujte tvorbu záloh poznámek"
        '
        'ButtonSpecHeaderGroup5
        '
        Me.ButtonSpecHeaderGroup5.Text = "Vytvořit zálohu"
        Me.ButtonSpecHeaderGroup5.UniqueName = "5950E33206AE404BBAB53DC247367798"
        '
        'HbtnAktualizovat
        '
        Me.HbtnAktualizovat.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.FormClose
        Me.HbtnAktualizovat.Text = "Aktualizovat"
        Me.HbtnAktualizovat.UniqueName = "78AFBFDC5148427FC78EB5F79966D4D9"
        Me.HbtnAktualizovat.Visible = False
        '
        'ButtonSpecHeaderGroup1
        '
        Me.ButtonSpecHeaderGroup1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup1.Image = CType(resources.GetObject("ButtonSpecHeaderGroup1.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup1.UniqueName = "2DF07041B560409720BF4C649EA786FA"
        '
        'hbtnSlot2
        '
        Me.hbtnSlot2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.hbtnSlot2.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'KryptonGroupBox11
        '
        Me.KryptonGroupBox11.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox11.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox11.Location = New System.Drawing.Point(11, 85)
        Me.KryptonGroupBox11.Name = "KryptonGroupBox11"
        '
        'KryptonGroupBox11.Panel
        '
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.KryptonRadioButton4)
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.KryptonRadioButton3)
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.KryptonRadioButton2)
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.KryptonRadioButton1)
        Me.KryptonGroupBox11.Size = New System.Drawing.Size(840, 57)
        Me.KryptonGroupBox11.TabIndex = 77
        Me.KryptonGroupBox11.Text = "Automatická tvorba záloh při zavírání programu"
        Me.KryptonGroupBox11.Values.Heading = "Automatická tvorba záloh při zavírání programu"
        '
        'KryptonRadioButton4
        '
        Me.KryptonRadioButton4.Location = New System.Drawing.Point(10, 8)
        Me.KryptonRadioButton4.Name = "KryptonRadioButton4"
        Me.KryptonRadioButton4.Size = New System.Drawing.Size(54, 20)
        Me.KryptonRadioButton4.TabIndex = 4
        Me.KryptonRadioButton4.Values.Text = "Nikdy"
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(320, 8)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(235, 20)
        Me.KryptonRadioButton3.TabIndex = 3
        Me.KryptonRadioButton3.Values.Text = "Pouze při červené nebo žluté kontrolce"
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(138, 8)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(174, 20)
        Me.KryptonRadioButton2.TabIndex = 2
        Me.KryptonRadioButton2.Values.Text = "Pouze při červené kontrolce"
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(75, 8)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(49, 20)
        Me.KryptonRadioButton1.TabIndex = 1
        Me.KryptonRadioButton1.Values.Text = "Vždy"
        '
        'KryptonGroupBox8
        '
        Me.KryptonGroupBox8.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox8.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox8.Location = New System.Drawing.Point(11, 148)
        Me.KryptonGroupBox8.Name = "KryptonGroupBox8"
        '
        'KryptonGroupBox8.Panel
        '
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonButton12)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonButton9)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonGroupBox9)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonLabel11)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.cbBackupSkPo)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.listZálohy)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonButton8)
        Me.KryptonGroupBox8.Size = New System.Drawing.Size(840, 287)
        Me.KryptonGroupBox8.TabIndex = 0
        Me.KryptonGroupBox8.Text = "Obnova poznámek ze zálohy"
        Me.KryptonGroupBox8.Values.Heading = "Obnova poznámek ze zálohy"
        '
        'KryptonButton12
        '
        Me.KryptonButton12.Location = New System.Drawing.Point(288, 63)
        Me.KryptonButton12.Name = "KryptonButton12"
        Me.KryptonButton12.Size = New System.Drawing.Size(116, 25)
        Me.KryptonButton12.TabIndex = 81
        Me.KryptonButton12.TabStop = False
        Me.KryptonButton12.Values.Text = "Otevřít složku"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.KryptonLabel9.Location = New System.Drawing.Point(3, 204)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(340, 52)
        Me.KryptonLabel9.TabIndex = 80
        Me.KryptonLabel9.Values.Text = "Obnovaná poznámka nemusí nahradit původní v případě, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "že v názvu jsou české znaky." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Místo ""Plánovač.rtf"" může být ob" & _
    "noven napříkal ""Planovac.rtf"""
        '
        'KryptonButton9
        '
        Me.KryptonButton9.Location = New System.Drawing.Point(288, 1)
        Me.KryptonButton9.Name = "KryptonButton9"
        Me.KryptonButton9.Size = New System.Drawing.Size(116, 25)
        Me.KryptonButton9.TabIndex = 2
        Me.KryptonButton9.TabStop = False
        Me.KryptonButton9.Values.Text = "Odstranit zálohu"
        '
        'KryptonGroupBox9
        '
        Me.KryptonGroupBox9.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox9.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox9.Location = New System.Drawing.Point(410, 1)
        Me.KryptonGroupBox9.Name = "KryptonGroupBox9"
        '
        'KryptonGroupBox9.Panel
        '
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.rtbNáhled)
        Me.KryptonGroupBox9.Size = New System.Drawing.Size(420, 255)
        Me.KryptonGroupBox9.TabIndex = 78
        Me.KryptonGroupBox9.Text = "Náhled vybrané poznámky"
        Me.KryptonGroupBox9.Values.Heading = "Náhled vybrané poznámky"
        '
        'rtbNáhled
        '
        Me.rtbNáhled.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbNáhled.BackColor = System.Drawing.Color.White
        Me.rtbNáhled.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbNáhled.Location = New System.Drawing.Point(3, 3)
        Me.rtbNáhled.Name = "rtbNáhled"
        Me.rtbNáhled.ReadOnly = True
        Me.rtbNáhled.Size = New System.Drawing.Size(410, 227)
        Me.rtbNáhled.TabIndex = 3
        Me.rtbNáhled.Text = ""
        Me.rtbNáhled.ZoomFactor = 0.3!
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Location = New System.Drawing.Point(7, 41)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(67, 20)
        Me.KryptonLabel11.TabIndex = 77
        Me.KryptonLabel11.Values.Text = "Poznámka"
        '
        'cbBackupSkPo
        '
        Me.cbBackupSkPo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBackupSkPo.DropDownWidth = 120
        Me.cbBackupSkPo.Location = New System.Drawing.Point(80, 36)
        Me.cbBackupSkPo.Name = "cbBackupSkPo"
        Me.cbBackupSkPo.Size = New System.Drawing.Size(202, 21)
        Me.cbBackupSkPo.StateCommon.ComboBox.Back.Color1 = System.Drawing.Color.White
        Me.cbBackupSkPo.StateCommon.ComboBox.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.cbBackupSkPo.TabIndex = 1
        Me.cbBackupSkPo.TabStop = False
        '
        'listZálohy
        '
        Me.listZálohy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.listZálohy.DropDownWidth = 120
        Me.listZálohy.Location = New System.Drawing.Point(7, 5)
        Me.listZálohy.Name = "listZálohy"
        Me.listZálohy.Size = New System.Drawing.Size(275, 21)
        Me.listZálohy.StateCommon.ComboBox.Back.Color1 = System.Drawing.Color.White
        Me.listZálohy.StateCommon.ComboBox.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.listZálohy.TabIndex = 0
        Me.listZálohy.TabStop = False
        '
        'KryptonButton8
        '
        Me.KryptonButton8.Location = New System.Drawing.Point(288, 32)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(116, 25)
        Me.KryptonButton8.TabIndex = 3
        Me.KryptonButton8.TabStop = False
        Me.KryptonButton8.Values.Text = "Obnovit"
        '
        'KryptonGroupBox7
        '
        Me.KryptonGroupBox7.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox7.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox7.Location = New System.Drawing.Point(11, 9)
        Me.KryptonGroupBox7.Name = "KryptonGroupBox7"
        '
        'KryptonGroupBox7.Panel
        '
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.KryptonButton7)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroupBox7.Size = New System.Drawing.Size(840, 70)
        Me.KryptonGroupBox7.TabIndex = 76
        Me.KryptonGroupBox7.Text = "Vytvořit zálohu poznámek"
        Me.KryptonGroupBox7.Values.Heading = "Vytvořit zálohu poznámek"
        '
        'KryptonButton7
        '
        Me.KryptonButton7.Location = New System.Drawing.Point(740, 15)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton7.TabIndex = 0
        Me.KryptonButton7.TabStop = False
        Me.KryptonButton7.Values.Text = "Vytvořit"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(3, 4)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(530, 36)
        Me.KryptonLabel10.TabIndex = 71
        Me.KryptonLabel10.Values.Text = "Veškeré poznámky současného uživatele budou zálohovány do zkomprimovaného zip souboru." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "V případě potřeby lze jednotlivé poznámky obnovit."
        '
        'bgSlot3
        '
        Me.bgSlot3.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HbtnAktivaceOnline, Me.ButtonSpecHeaderGroup2, Me.hbtnSlot3})
        Me.bgSlot3.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot3.Location = New System.Drawing.Point(0, 71)
        Me.bgSlot3.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot3.MaximumSize = New System.Drawing.Size(864, 232)
        Me.bgSlot3.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot3.Name = "bgSlot3"
        '
        'bgSlot3.Panel
        '
        Me.bgSlot3.Panel.Controls.Add(Me.KryptonLabel14)
        Me.bgSlot3.Panel.Controls.Add(Me.KryptonGroupBox10)
        Me.bgSlot3.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot3.TabIndex = 2
        Me.bgSlot3.ValuesPrimary.Heading = "Jumplist / Připíchnuté poznámky"
        Me.bgSlot3.ValuesPrimary.Image = CType(resources.GetObject("bgSlot3.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot3.ValuesSecondary.Heading = "Dostaňte se k poznámkám ještě rychleji"
        '
        'HbtnAktivaceOnline
        '
        Me.HbtnAktivaceOnline.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.FormClose
        Me.HbtnAktivaceOnline.Text = "Aktivovat program online"
        Me.HbtnAktivaceOnline.UniqueName = "41A181305DD94898A8AB2B56E9B1F57B"
        Me.HbtnAktivaceOnline.Visible = False
        '
        'ButtonSpecHeaderGroup2
        '
        Me.ButtonSpecHeaderGroup2.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup2.Image = CType(resources.GetObject("ButtonSpecHeaderGroup2.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup2.UniqueName = "F85C9798A2D742773381D7E5C9A11B05"
        '
        'hbtnSlot3
        '
        Me.hbtnSlot3.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.True
        Me.hbtnSlot3.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.hbtnSlot3.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.KryptonLabel14.Location = New System.Drawing.Point(428, 23)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(384, 132)
        Me.KryptonLabel14.TabIndex = 81
        Me.KryptonLabel14.Values.Text = resources.GetString("KryptonLabel14.Values.Text")
        '
        'KryptonGroupBox10
        '
        Me.KryptonGroupBox10.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonGroupBox10.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupBoxSuper
        Me.KryptonGroupBox10.Location = New System.Drawing.Point(11, 5)
        Me.KryptonGroupBox10.Name = "KryptonGroupBox10"
        '
        'KryptonGroupBox10.Panel
        '
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonLabel12)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonButton11)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonButton10)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonLabel13)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonTrackBar1)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.cbJumpSku)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.lblJumpNáhled)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.cbJumpPoz)
        Me.KryptonGroupBox10.Size = New System.Drawing.Size(411, 164)
        Me.KryptonGroupBox10.TabIndex = 76
        Me.KryptonGroupBox10.Text = "Připojení poznámky do Jumplistu"
        Me.KryptonGroupBox10.Values.Heading = "Připojení poznámky do Jumplistu"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Location = New System.Drawing.Point(3, 31)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(67, 20)
        Me.KryptonLabel12.TabIndex = 72
        Me.KryptonLabel12.Values.Text = "Poznámka"
        '
        'KryptonButton11
        '
        Me.KryptonButton11.Location = New System.Drawing.Point(90, 74)
        Me.KryptonButton11.Name = "KryptonButton11"
        Me.KryptonButton11.Size = New System.Drawing.Size(115, 25)
        Me.KryptonButton11.TabIndex = 2
        Me.KryptonButton11.TabStop = False
        Me.KryptonButton11.Values.Text = "Připojit na pozici"
        Me.KryptonButton11.Visible = False
        '
        'KryptonButton10
        '
        Me.KryptonButton10.Location = New System.Drawing.Point(105, 105)
        Me.KryptonButton10.Name = "KryptonButton10"
        Me.KryptonButton10.Size = New System.Drawing.Size(100, 25)
        Me.KryptonButton10.TabIndex = 3
        Me.KryptonButton10.TabStop = False
        Me.KryptonButton10.Values.Text = "Uvolnit pozici"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(3, 9)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel13.TabIndex = 71
        Me.KryptonLabel13.Values.Text = "Skupina"
        '
        'KryptonTrackBar1
        '
        Me.KryptonTrackBar1.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ButtonStandalone
        Me.KryptonTrackBar1.DrawBackground = True
        Me.KryptonTrackBar1.Location = New System.Drawing.Point(226, 26)
        Me.KryptonTrackBar1.Maximum = 7
        Me.KryptonTrackBar1.Minimum = 1
        Me.KryptonTrackBar1.Name = "KryptonTrackBar1"
        Me.KryptonTrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.KryptonTrackBar1.Size = New System.Drawing.Size(27, 107)
        Me.KryptonTrackBar1.TabIndex = 4
        Me.KryptonTrackBar1.TabStop = False
        Me.KryptonTrackBar1.Value = 7
        '
        'cbJumpSku
        '
        Me.cbJumpSku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbJumpSku.DropDownWidth = 120
        Me.cbJumpSku.Location = New System.Drawing.Point(90, 4)
        Me.cbJumpSku.Name = "cbJumpSku"
        Me.cbJumpSku.Size = New System.Drawing.Size(115, 21)
        Me.cbJumpSku.StateCommon.ComboBox.Back.Color1 = System.Drawing.Color.White
        Me.cbJumpSku.StateCommon.ComboBox.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.cbJumpSku.TabIndex = 0
        Me.cbJumpSku.TabStop = False
        '
        'lblJumpNáhled
        '
        Me.lblJumpNáhled.Location = New System.Drawing.Point(257, 3)
        Me.lblJumpNáhled.Name = "lblJumpNáhled"
        Me.lblJumpNáhled.Size = New System.Drawing.Size(108, 132)
        Me.lblJumpNáhled.TabIndex = 77
        Me.lblJumpNáhled.Values.Text = "Náhled Jumplistu:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7."
        '
        'cbJumpPoz
        '
        Me.cbJumpPoz.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1})
        Me.cbJumpPoz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbJumpPoz.DropDownWidth = 120
        Me.cbJumpPoz.Location = New System.Drawing.Point(90, 30)
        Me.cbJumpPoz.Name = "cbJumpPoz"
        Me.cbJumpPoz.Size = New System.Drawing.Size(115, 21)
        Me.cbJumpPoz.StateCommon.ComboBox.Back.Color1 = System.Drawing.Color.White
        Me.cbJumpPoz.StateCommon.ComboBox.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.cbJumpPoz.TabIndex = 1
        Me.cbJumpPoz.TabStop = False
        '
        'ButtonSpecAny1
        '
        Me.ButtonSpecAny1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        Me.ButtonSpecAny1.UniqueName = "5213B94A7AED435AF08E7CD6DF397CC6"
        '
        'bgSlot4
        '
        Me.bgSlot4.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.HbtnUložit, Me.ButtonSpecHeaderGroup3, Me.hbtnSlot4})
        Me.bgSlot4.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot4.Location = New System.Drawing.Point(0, 106)
        Me.bgSlot4.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot4.MaximumSize = New System.Drawing.Size(864, 225)
        Me.bgSlot4.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot4.Name = "bgSlot4"
        Me.bgSlot4.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot4.TabIndex = 3
        Me.bgSlot4.ValuesPrimary.Heading = "FreeSlot"
        Me.bgSlot4.ValuesPrimary.Image = CType(resources.GetObject("bgSlot4.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot4.ValuesSecondary.Description = "FreeSlot"
        Me.bgSlot4.ValuesSecondary.Heading = "FreeSlot"
        Me.bgSlot4.Visible = False
        '
        'HbtnUložit
        '
        Me.HbtnUložit.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.FormClose
        Me.HbtnUložit.Text = "Uložit změny"
        Me.HbtnUložit.UniqueName = "E376096D0A3543229E943D645B4B0B90"
        Me.HbtnUložit.Visible = False
        '
        'ButtonSpecHeaderGroup3
        '
        Me.ButtonSpecHeaderGroup3.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup3.Image = CType(resources.GetObject("ButtonSpecHeaderGroup3.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup3.UniqueName = "9CDDFB889A9B404AC68D807F7382F970"
        '
        'hbtnSlot4
        '
        Me.hbtnSlot4.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.hbtnSlot4.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'bgSlot5
        '
        Me.bgSlot5.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup4, Me.hbtnSlot5})
        Me.bgSlot5.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgSlot5.Location = New System.Drawing.Point(0, 141)
        Me.bgSlot5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgSlot5.MaximumSize = New System.Drawing.Size(864, 225)
        Me.bgSlot5.MinimumSize = New System.Drawing.Size(864, 32)
        Me.bgSlot5.Name = "bgSlot5"
        Me.bgSlot5.Size = New System.Drawing.Size(864, 32)
        Me.bgSlot5.TabIndex = 4
        Me.bgSlot5.ValuesPrimary.Heading = "FreeSlot"
        Me.bgSlot5.ValuesPrimary.Image = CType(resources.GetObject("bgSlot5.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgSlot5.ValuesSecondary.Description = "FreeSlot"
        Me.bgSlot5.ValuesSecondary.Heading = "FreeSlot"
        Me.bgSlot5.Visible = False
        '
        'ButtonSpecHeaderGroup4
        '
        Me.ButtonSpecHeaderGroup4.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.ButtonSpecHeaderGroup4.Image = CType(resources.GetObject("ButtonSpecHeaderGroup4.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup4.UniqueName = "804125304DEB4171678D0269417FEF1E"
        '
        'hbtnSlot5
        '
        Me.hbtnSlot5.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.hbtnSlot5.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        '
        'myGoldHeadico
        '
        Me.myGoldHeadico.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.myGoldHeadico.Image = CType(resources.GetObject("myGoldHeadico.Image"), System.Drawing.Image)
        Me.myGoldHeadico.UniqueName = "C7DEF0ABD7BC400794AD84381453E9D4"
        '
        'form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.myGoldHeadico})
        Me.ClientSize = New System.Drawing.Size(865, 512)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 550)
        Me.MinimumSize = New System.Drawing.Size(881, 550)
        Me.Name = "form2"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gold! MyMemory 5: Možnosti programu"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.bgSlot1.Panel.ResumeLayout(False)
        CType(Me.bgSlot1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot1.ResumeLayout(False)
        Me.KryptonGroupBox6.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.ResumeLayout(False)
        Me.KryptonGroupBox5.Panel.ResumeLayout(False)
        Me.KryptonGroupBox5.Panel.PerformLayout()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.ResumeLayout(False)
        CType(Me.cbSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPoznámka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.Panel.ResumeLayout(False)
        Me.KryptonGroupBox4.Panel.PerformLayout()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.ResumeLayout(False)
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        Me.KryptonGroupBox3.Panel.PerformLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        CType(Me.cbPřesunSekce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.bgSlot2.Panel.ResumeLayout(False)
        CType(Me.bgSlot2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot2.ResumeLayout(False)
        Me.KryptonGroupBox11.Panel.ResumeLayout(False)
        Me.KryptonGroupBox11.Panel.PerformLayout()
        CType(Me.KryptonGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox11.ResumeLayout(False)
        Me.KryptonGroupBox8.Panel.ResumeLayout(False)
        Me.KryptonGroupBox8.Panel.PerformLayout()
        CType(Me.KryptonGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox8.ResumeLayout(False)
        Me.KryptonGroupBox9.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox9.ResumeLayout(False)
        CType(Me.cbBackupSkPo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listZálohy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox7.Panel.ResumeLayout(False)
        Me.KryptonGroupBox7.Panel.PerformLayout()
        CType(Me.KryptonGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox7.ResumeLayout(False)
        Me.bgSlot3.Panel.ResumeLayout(False)
        Me.bgSlot3.Panel.PerformLayout()
        CType(Me.bgSlot3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot3.ResumeLayout(False)
        Me.KryptonGroupBox10.Panel.ResumeLayout(False)
        Me.KryptonGroupBox10.Panel.PerformLayout()
        CType(Me.KryptonGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox10.ResumeLayout(False)
        CType(Me.cbJumpSku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbJumpPoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgSlot4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot4.ResumeLayout(False)
        CType(Me.bgSlot5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgSlot5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
