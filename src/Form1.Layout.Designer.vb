Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.myGoldMenuButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnAktualizace = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnAktualNelze = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnAktivace = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.myGoldKontextMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmSprávcePoložek = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiZálohování = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiJumplist = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiMožnostiOkna = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuSeparator1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmiAktualizace = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiAktivace = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiOProgramu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiZavřítProgram = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbSkupina = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbPoznámka = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonButton13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton14 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton15 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton16 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton18 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton23 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnUndo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnRedo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCut = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCopy = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPaste = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnBold = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnItalic = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnUnderline = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnLeft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnCenter = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnRight = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.btnFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSizePlus = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSizeMinus = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.KryptonContextMenu1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuImageSelect1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.KryptonDropButton2 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.KryptonContextMenu2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuImageSelect2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuImageSelect()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.rtbox = New rtbPrint.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.bgSlot1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.hbtnSlot1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tbFind = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.ButtonSpecAny2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tbReplace = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.ButtonSpecAny3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.bgStyl = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.lbStyly = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.tbStyleNew = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.lblNáhledstylu = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.panSave = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPoznámka = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbSlupina = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ZapisJL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.niNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.bgwAktualizaceAktivac = New System.ComponentModel.BackgroundWorker()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.KryptonPanel1.SuspendLayout()
        Me.KryptonPanel2.SuspendLayout()
        Me.bgSlot1.SuspendLayout()
        Me.bgStyl.SuspendLayout()
        Me.panSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'myGoldMenuButton
        '
        Me.myGoldMenuButton.KryptonContextMenu = Me.myGoldKontextMenu
        Me.myGoldMenuButton.Text = "Menu"
        Me.myGoldMenuButton.UniqueName = "myGoldMenuButton"
        '
        'HbtnAktualizace
        '
        Me.HbtnAktualizace.Text = "Nová verze ke stažení"
        Me.HbtnAktualizace.UniqueName = "HbtnAktualizace"
        Me.HbtnAktualizace.Visible = False
        '
        'HbtnAktualNelze
        '
        Me.HbtnAktualNelze.Text = "Aktualizace nelze ověřit"
        Me.HbtnAktualNelze.UniqueName = "HbtnAktualNelze"
        Me.HbtnAktualNelze.Visible = False
        '
        'HbtnAktivace
        '
        Me.HbtnAktivace.Text = "Aktivovat program"
        Me.HbtnAktivace.UniqueName = "HbtnAktivace"
        Me.HbtnAktivace.Visible = False
        '
        'myGoldKontextMenu
        '
        Me.myGoldKontextMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading2, Me.KryptonContextMenuItems5, Me.KryptonContextMenuSeparator1, Me.KryptonContextMenuItems1})
        Me.KryptonContextMenuHeading2.Text = "Gold! MyMemory 5"
        Me.KryptonContextMenuItems5.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmSprávcePoložek, Me.cmiZálohování, Me.cmiJumplist, Me.cmiMožnostiOkna})
        Me.cmSprávcePoložek.Text = "Správce poznámek"
        Me.cmiZálohování.Text = "Zálohování"
        Me.cmiJumplist.Text = "Jumplist"
        Me.cmiMožnostiOkna.Text = "Možnosti programu"
        Me.KryptonContextMenuItems1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiAktualizace, Me.cmiAktivace, Me.cmiOProgramu, Me.cmiZavřítProgram})
        Me.cmiAktualizace.Text = "Zkontrolovat aktualizace"
        Me.cmiAktivace.Text = "Aktivace"
        Me.cmiOProgramu.Text = "O programu"
        Me.cmiZavřítProgram.Text = "Zavřít program"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.panSave)
        Me.KryptonPanel1.Controls.Add(Me.ZapisJL)
        Me.KryptonPanel1.Controls.Add(Me.rtbox)
        Me.KryptonPanel1.Controls.Add(Me.bgSlot1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(984, 661)
        Me.KryptonPanel1.TabIndex = 0
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.BackColor = System.Drawing.Color.Transparent
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel6)
        Me.KryptonPanel2.Controls.Add(Me.cbSkupina)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel7)
        Me.KryptonPanel2.Controls.Add(Me.cbPoznámka)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton13)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton14)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton15)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton16)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton18)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton23)
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton5)
        Me.KryptonPanel2.Controls.Add(Me.btnUndo)
        Me.KryptonPanel2.Controls.Add(Me.btnRedo)
        Me.KryptonPanel2.Controls.Add(Me.btnCut)
        Me.KryptonPanel2.Controls.Add(Me.btnCopy)
        Me.KryptonPanel2.Controls.Add(Me.btnPaste)
        Me.KryptonPanel2.Controls.Add(Me.btnBold)
        Me.KryptonPanel2.Controls.Add(Me.btnItalic)
        Me.KryptonPanel2.Controls.Add(Me.btnUnderline)
        Me.KryptonPanel2.Controls.Add(Me.btnLeft)
        Me.KryptonPanel2.Controls.Add(Me.btnCenter)
        Me.KryptonPanel2.Controls.Add(Me.btnRight)
        Me.KryptonPanel2.Controls.Add(Me.btnFont)
        Me.KryptonPanel2.Controls.Add(Me.btnSizePlus)
        Me.KryptonPanel2.Controls.Add(Me.btnSizeMinus)
        Me.KryptonPanel2.Controls.Add(Me.KryptonDropButton1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonDropButton2)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(984, 68)
        Me.KryptonPanel2.TabIndex = 0
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(6, 8)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel6.Values.Text = "Skupina"
        '
        'cbSkupina
        '
        Me.cbSkupina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSkupina.Location = New System.Drawing.Point(62, 5)
        Me.cbSkupina.Name = "cbSkupina"
        Me.cbSkupina.Size = New System.Drawing.Size(140, 21)
        Me.cbSkupina.TabIndex = 0
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(210, 8)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(64, 20)
        Me.KryptonLabel7.Values.Text = "Poznámka"
        '
        'cbPoznámka
        '
        Me.cbPoznámka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPoznámka.Location = New System.Drawing.Point(276, 5)
        Me.cbPoznámka.Name = "cbPoznámka"
        Me.cbPoznámka.Size = New System.Drawing.Size(180, 21)
        Me.cbPoznámka.TabIndex = 1
        '
        'KryptonButton13
        '
        Me.KryptonButton13.Location = New System.Drawing.Point(466, 3)
        Me.KryptonButton13.Name = "KryptonButton13"
        Me.KryptonButton13.Size = New System.Drawing.Size(70, 25)
        Me.KryptonButton13.Values.Text = "Nová"
        '
        'KryptonButton14
        '
        Me.KryptonButton14.Location = New System.Drawing.Point(540, 3)
        Me.KryptonButton14.Name = "KryptonButton14"
        Me.KryptonButton14.Size = New System.Drawing.Size(70, 25)
        Me.KryptonButton14.Values.Text = "Uložit"
        '
        'KryptonButton15
        '
        Me.KryptonButton15.Location = New System.Drawing.Point(614, 3)
        Me.KryptonButton15.Name = "KryptonButton15"
        Me.KryptonButton15.Size = New System.Drawing.Size(70, 25)
        Me.KryptonButton15.Values.Text = "Styly"
        '
        'KryptonButton16
        '
        Me.KryptonButton16.Location = New System.Drawing.Point(688, 3)
        Me.KryptonButton16.Name = "KryptonButton16"
        Me.KryptonButton16.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton16.Values.Text = "Náhled tisku"
        '
        'KryptonButton18
        '
        Me.KryptonButton18.Location = New System.Drawing.Point(782, 3)
        Me.KryptonButton18.Name = "KryptonButton18"
        Me.KryptonButton18.Size = New System.Drawing.Size(70, 25)
        Me.KryptonButton18.Values.Text = "Stránka"
        '
        'KryptonButton23
        '
        Me.KryptonButton23.Location = New System.Drawing.Point(856, 3)
        Me.KryptonButton23.Name = "KryptonButton23"
        Me.KryptonButton23.Size = New System.Drawing.Size(70, 25)
        Me.KryptonButton23.Values.Text = "Tisk"
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Location = New System.Drawing.Point(930, 3)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(34, 25)
        '
        'btnUndo
        '
        Me.btnUndo.Location = New System.Drawing.Point(6, 36)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(60, 25)
        Me.btnUndo.Values.Text = "Zpět"
        '
        'btnRedo
        '
        Me.btnRedo.Location = New System.Drawing.Point(68, 36)
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(60, 25)
        Me.btnRedo.Values.Text = "Znovu"
        '
        'btnCut
        '
        Me.btnCut.Location = New System.Drawing.Point(136, 36)
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(64, 25)
        Me.btnCut.Values.Text = "Vyjmout"
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(202, 36)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(72, 25)
        Me.btnCopy.Values.Text = "Kopírovat"
        '
        'btnPaste
        '
        Me.btnPaste.Location = New System.Drawing.Point(276, 36)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(60, 25)
        Me.btnPaste.Values.Text = "Vložit"
        '
        'btnBold
        '
        Me.btnBold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnBold.Location = New System.Drawing.Point(344, 36)
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(28, 25)
        Me.btnBold.Values.Text = "B"
        '
        'btnItalic
        '
        Me.btnItalic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic)
        Me.btnItalic.Location = New System.Drawing.Point(374, 36)
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(28, 25)
        Me.btnItalic.Values.Text = "I"
        '
        'btnUnderline
        '
        Me.btnUnderline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline)
        Me.btnUnderline.Location = New System.Drawing.Point(404, 36)
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(28, 25)
        Me.btnUnderline.Values.Text = "U"
        '
        'btnLeft
        '
        Me.btnLeft.Location = New System.Drawing.Point(440, 36)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(60, 25)
        Me.btnLeft.Values.Text = "Vlevo"
        '
        'btnCenter
        '
        Me.btnCenter.Location = New System.Drawing.Point(502, 36)
        Me.btnCenter.Name = "btnCenter"
        Me.btnCenter.Size = New System.Drawing.Size(60, 25)
        Me.btnCenter.Values.Text = "Na střed"
        '
        'btnRight
        '
        Me.btnRight.Location = New System.Drawing.Point(564, 36)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(60, 25)
        Me.btnRight.Values.Text = "Vpravo"
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(632, 36)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(60, 25)
        Me.btnFont.Values.Text = "Písmo"
        '
        'btnSizePlus
        '
        Me.btnSizePlus.Location = New System.Drawing.Point(694, 36)
        Me.btnSizePlus.Name = "btnSizePlus"
        Me.btnSizePlus.Size = New System.Drawing.Size(34, 25)
        Me.btnSizePlus.Values.Text = "A+"
        '
        'btnSizeMinus
        '
        Me.btnSizeMinus.Location = New System.Drawing.Point(730, 36)
        Me.btnSizeMinus.Name = "btnSizeMinus"
        Me.btnSizeMinus.Size = New System.Drawing.Size(34, 25)
        Me.btnSizeMinus.Values.Text = "A-"
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.KryptonContextMenu = Me.KryptonContextMenu1
        Me.KryptonDropButton1.Location = New System.Drawing.Point(772, 36)
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.Size = New System.Drawing.Size(90, 25)
        Me.KryptonDropButton1.Values.Text = "Barva písma"
        Me.KryptonContextMenu1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading3, Me.KryptonContextMenuImageSelect1})
        Me.KryptonContextMenuHeading3.Text = "Barva písma"
        Me.KryptonContextMenuImageSelect1.ImageList = Me.ImageList1
        '
        'KryptonDropButton2
        '
        Me.KryptonDropButton2.KryptonContextMenu = Me.KryptonContextMenu2
        Me.KryptonDropButton2.Location = New System.Drawing.Point(864, 36)
        Me.KryptonDropButton2.Name = "KryptonDropButton2"
        Me.KryptonDropButton2.Size = New System.Drawing.Size(100, 25)
        Me.KryptonDropButton2.Values.Text = "Zvýraznění"
        Me.KryptonContextMenu2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading4, Me.KryptonContextMenuImageSelect2})
        Me.KryptonContextMenuHeading4.Text = "Barva zvýraznění"
        Me.KryptonContextMenuImageSelect2.ImageList = Me.ImageList2
        '
        'rtbox
        '
        Me.rtbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbox.Name = "rtbox"
        Me.rtbox.TabIndex = 1
        Me.rtbox.Text = ""
        '
        'bgSlot1
        '
        Me.bgSlot1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.hbtnSlot1})
        Me.bgSlot1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bgSlot1.MaximumSize = New System.Drawing.Size(0, 200)
        Me.bgSlot1.MinimumSize = New System.Drawing.Size(0, 32)
        Me.bgSlot1.Name = "bgSlot1"
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonLabel8)
        Me.bgSlot1.Panel.Controls.Add(Me.tbFind)
        Me.bgSlot1.Panel.Controls.Add(Me.KryptonLabel9)
        Me.bgSlot1.Panel.Controls.Add(Me.tbReplace)
        Me.bgSlot1.Panel.Controls.Add(Me.bgStyl)
        Me.bgSlot1.Size = New System.Drawing.Size(984, 200)
        Me.bgSlot1.TabIndex = 2
        Me.bgSlot1.ValuesPrimary.Heading = "Hledání a styly"
        Me.bgSlot1.ValuesSecondary.Heading = "Najděte a nahraďte text, uložte si vlastní styly"
        Me.hbtnSlot1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonMinimize
        Me.hbtnSlot1.UniqueName = "hbtnSlot1"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(8, 12)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabel8.Values.Text = "Najít"
        '
        'tbFind
        '
        Me.tbFind.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny2})
        Me.tbFind.Location = New System.Drawing.Point(70, 10)
        Me.tbFind.Name = "tbFind"
        Me.tbFind.Size = New System.Drawing.Size(220, 20)
        Me.ButtonSpecAny2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        Me.ButtonSpecAny2.UniqueName = "ButtonSpecAny2"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(8, 42)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabel9.Values.Text = "Nahradit"
        '
        'tbReplace
        '
        Me.tbReplace.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny3})
        Me.tbReplace.Location = New System.Drawing.Point(70, 40)
        Me.tbReplace.Name = "tbReplace"
        Me.tbReplace.Size = New System.Drawing.Size(220, 20)
        Me.ButtonSpecAny3.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        Me.ButtonSpecAny3.UniqueName = "ButtonSpecAny3"
        '
        'bgStyl
        '
        Me.bgStyl.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup2})
        Me.bgStyl.Location = New System.Drawing.Point(310, 2)
        Me.bgStyl.Name = "bgStyl"
        Me.bgStyl.Panel.Controls.Add(Me.tbStyleNew)
        Me.bgStyl.Panel.Controls.Add(Me.lbStyly)
        Me.bgStyl.Panel.Controls.Add(Me.lblNáhledstylu)
        Me.bgStyl.Size = New System.Drawing.Size(480, 140)
        Me.bgStyl.ValuesPrimary.Heading = "Styly"
        Me.bgStyl.ValuesSecondary.Heading = "Nový styl: název a šipka; vybraný styl: Použít"
        Me.ButtonSpecHeaderGroup2.Text = "Použít"
        Me.ButtonSpecHeaderGroup2.UniqueName = "ButtonSpecHeaderGroup2"
        '
        'tbStyleNew
        '
        Me.tbStyleNew.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1})
        Me.tbStyleNew.Location = New System.Drawing.Point(4, 4)
        Me.tbStyleNew.Name = "tbStyleNew"
        Me.tbStyleNew.Size = New System.Drawing.Size(180, 20)
        Me.ButtonSpecAny1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        Me.ButtonSpecAny1.UniqueName = "ButtonSpecAny1"
        '
        'lbStyly
        '
        Me.lbStyly.Location = New System.Drawing.Point(4, 28)
        Me.lbStyly.Name = "lbStyly"
        Me.lbStyly.Size = New System.Drawing.Size(180, 56)
        '
        'lblNáhledstylu
        '
        Me.lblNáhledstylu.Location = New System.Drawing.Point(190, 4)
        Me.lblNáhledstylu.Name = "lblNáhledstylu"
        Me.lblNáhledstylu.Size = New System.Drawing.Size(280, 80)
        Me.lblNáhledstylu.Values.Text = "Náhled stylu"
        '
        'panSave
        '
        Me.panSave.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup1})
        Me.panSave.Location = New System.Drawing.Point(300, 150)
        Me.panSave.Name = "panSave"
        Me.panSave.Panel.Controls.Add(Me.KryptonLabel1)
        Me.panSave.Panel.Controls.Add(Me.txtPoznámka)
        Me.panSave.Panel.Controls.Add(Me.KryptonLabel2)
        Me.panSave.Panel.Controls.Add(Me.cbSlupina)
        Me.panSave.Panel.Controls.Add(Me.KryptonButton1)
        Me.panSave.Panel.Controls.Add(Me.KryptonButton2)
        Me.panSave.Size = New System.Drawing.Size(340, 160)
        Me.panSave.ValuesPrimary.Heading = "Uložit novou poznámku"
        Me.panSave.ValuesSecondary.Heading = "Zadejte název a skupinu"
        Me.panSave.Visible = False
        Me.ButtonSpecHeaderGroup1.Text = "Uložit"
        Me.ButtonSpecHeaderGroup1.UniqueName = "ButtonSpecHeaderGroup1"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(8, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(70, 20)
        Me.KryptonLabel1.Values.Text = "Název"
        '
        'txtPoznámka
        '
        Me.txtPoznámka.Location = New System.Drawing.Point(80, 10)
        Me.txtPoznámka.Name = "txtPoznámka"
        Me.txtPoznámka.Size = New System.Drawing.Size(240, 20)
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(8, 42)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(70, 20)
        Me.KryptonLabel2.Values.Text = "Skupina"
        '
        'cbSlupina
        '
        Me.cbSlupina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSlupina.Location = New System.Drawing.Point(80, 40)
        Me.cbSlupina.Name = "cbSlupina"
        Me.cbSlupina.Size = New System.Drawing.Size(240, 21)
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(150, 72)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(80, 25)
        Me.KryptonButton1.Values.Text = "Uložit"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Location = New System.Drawing.Point(240, 72)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(80, 25)
        Me.KryptonButton2.Values.Text = "Zrušit"
        '
        'ZapisJL
        '
        Me.ZapisJL.Name = "ZapisJL"
        Me.ZapisJL.Visible = False
        '
        'niNotify
        '
        ' Mono's NotifyIcon(container) leaves the container out; added here, the icon leaves the tray when the form is disposed.
        Me.components.Add(Me.niNotify)
        Me.niNotify.Icon = Me.Icon
        Me.niNotify.Text = "Gold! MyMemory 5"
        Me.niNotify.Visible = True
        '
        'Print dialogs
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.myGoldMenuButton, Me.HbtnAktualizace, Me.HbtnAktualNelze, Me.HbtnAktivace})
        Me.ClientSize = New System.Drawing.Size(984, 661)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.MinimumSize = New System.Drawing.Size(1000, 500)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gold! MyMemory 5"
        Me.KryptonPanel2.ResumeLayout(False)
        Me.bgStyl.ResumeLayout(False)
        Me.bgSlot1.ResumeLayout(False)
        Me.panSave.ResumeLayout(False)
        Me.KryptonPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
