Option Strict Off
Option Explicit On 
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuFileNew = New System.Windows.Forms.MenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem()
        Me.mnuFileClose = New System.Windows.Forms.MenuItem()
        Me.mnuFileSep1 = New System.Windows.Forms.MenuItem()
        Me.mnuFileSave = New System.Windows.Forms.MenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.MenuItem()
        Me.mnuFileSep2 = New System.Windows.Forms.MenuItem()
        Me.mnuFilePrint = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuEdit = New System.Windows.Forms.MenuItem()
        Me.mnuEditUndo = New System.Windows.Forms.MenuItem()
        Me.mnuEditCopy = New System.Windows.Forms.MenuItem()
        Me.mnuEditCut = New System.Windows.Forms.MenuItem()
        Me.mnuEditPaste = New System.Windows.Forms.MenuItem()
        Me.mnuEditClear = New System.Windows.Forms.MenuItem()
        Me.mnuEditSep2 = New System.Windows.Forms.MenuItem()
        Me.mnuEditSelectAll = New System.Windows.Forms.MenuItem()
        Me.mnuView = New System.Windows.Forms.MenuItem()
        Me.mnuViewOption = New System.Windows.Forms.MenuItem()
        Me.mnuFormat = New System.Windows.Forms.MenuItem()
        Me.mnuFormatFonts = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatAlign = New System.Windows.Forms.MenuItem()
        Me.mnuFormatAlignL = New System.Windows.Forms.MenuItem()
        Me.mnuFormatAlignC = New System.Windows.Forms.MenuItem()
        Me.mnuFormatAlignR = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize12 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize14 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize18 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize20 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize26 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize30 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize54 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.mnuFormatSize100 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuUniCon = New System.Windows.Forms.MenuItem()
        Me.mnuUniConW = New System.Windows.Forms.MenuItem()
        Me.mnuUniConWRK = New System.Windows.Forms.MenuItem()
        Me.mnuUniConWPK = New System.Windows.Forms.MenuItem()
        Me.mnuUniConWIK = New System.Windows.Forms.MenuItem()
        Me.mnuUniConC = New System.Windows.Forms.MenuItem()
        Me.mnuUniCnu = New System.Windows.Forms.MenuItem()
        Me.mnuUniCnuSK = New System.Windows.Forms.MenuItem()
        Me.mnuUniCnuKS = New System.Windows.Forms.MenuItem()
        Me.mnuUniCun = New System.Windows.Forms.MenuItem()
        Me.mnuUniCunKA = New System.Windows.Forms.MenuItem()
        Me.mnuUniCunSA = New System.Windows.Forms.MenuItem()
        Me.mnuUniConSep1 = New System.Windows.Forms.MenuItem()
        Me.mnuUniConvert = New System.Windows.Forms.MenuItem()
        Me.mnuUniConKeyB = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.frame1 = New System.Windows.Forms.GroupBox()
        Me.txtUni = New System.Windows.Forms.TextBox()
        Me.lblTarget = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtUni1 = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.sbStatusBar = New System.Windows.Forms.StatusBar()
        Me.sbStatusBar1 = New System.Windows.Forms.StatusBarPanel()
        Me.sbStatusBar2 = New System.Windows.Forms.StatusBarPanel()
        Me.sbStatusWord = New System.Windows.Forms.StatusBarPanel()
        Me.sbStatusLine = New System.Windows.Forms.StatusBarPanel()
        Me.sbStatusOvr = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarCaps = New System.Windows.Forms.StatusBarPanel()
        Me.sbStatusDate = New System.Windows.Forms.StatusBarPanel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnTild = New System.Windows.Forms.Button()
        Me.btnNum1 = New System.Windows.Forms.Button()
        Me.btnNum2 = New System.Windows.Forms.Button()
        Me.btnNum3 = New System.Windows.Forms.Button()
        Me.btnNum4 = New System.Windows.Forms.Button()
        Me.btnNum5 = New System.Windows.Forms.Button()
        Me.btnNum6 = New System.Windows.Forms.Button()
        Me.btnNum7 = New System.Windows.Forms.Button()
        Me.btnNum8 = New System.Windows.Forms.Button()
        Me.btnNum9 = New System.Windows.Forms.Button()
        Me.btnNum0 = New System.Windows.Forms.Button()
        Me.btnHyphen = New System.Windows.Forms.Button()
        Me.btnEqual = New System.Windows.Forms.Button()
        Me.btnBslash = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnTab = New System.Windows.Forms.Button()
        Me.btnAlphaRone0 = New System.Windows.Forms.Button()
        Me.btnAlphaRone1 = New System.Windows.Forms.Button()
        Me.btnAlphaRone2 = New System.Windows.Forms.Button()
        Me.btnAlphaRone3 = New System.Windows.Forms.Button()
        Me.btnAlphaRone4 = New System.Windows.Forms.Button()
        Me.btnAlphaRone5 = New System.Windows.Forms.Button()
        Me.btnAlphaRone6 = New System.Windows.Forms.Button()
        Me.btnAlphaRone7 = New System.Windows.Forms.Button()
        Me.btnAlphaRone8 = New System.Windows.Forms.Button()
        Me.btnAlphaRone9 = New System.Windows.Forms.Button()
        Me.btnAlphaRone10 = New System.Windows.Forms.Button()
        Me.btnAlphaRone11 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo6 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo3 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo9 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo5 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo10 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo0 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo8 = New System.Windows.Forms.Button()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo7 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo4 = New System.Windows.Forms.Button()
        Me.btnCaps = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo2 = New System.Windows.Forms.Button()
        Me.btnAlphaRtwo1 = New System.Windows.Forms.Button()
        Me.btnShiftR = New System.Windows.Forms.Button()
        Me.btnAlphaRthree9 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree8 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree7 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree6 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree5 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree4 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree3 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree2 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree1 = New System.Windows.Forms.Button()
        Me.btnAlphaRthree0 = New System.Windows.Forms.Button()
        Me.btnShiftL = New System.Windows.Forms.Button()
        Me.btnSpaceBar = New System.Windows.Forms.Button()
        Me.btnCtrlL = New System.Windows.Forms.Button()
        Me.btnCtrlR = New System.Windows.Forms.Button()
        Me.btnAltR = New System.Windows.Forms.Button()
        Me.btnAltL = New System.Windows.Forms.Button()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.tlbNew = New System.Windows.Forms.ToolBarButton()
        Me.tlbOpen = New System.Windows.Forms.ToolBarButton()
        Me.tlbSave = New System.Windows.Forms.ToolBarButton()
        Me.tlbPrint = New System.Windows.Forms.ToolBarButton()
        Me.tlbSep1 = New System.Windows.Forms.ToolBarButton()
        Me.tlbCut = New System.Windows.Forms.ToolBarButton()
        Me.tlbCopy = New System.Windows.Forms.ToolBarButton()
        Me.tlbPaste = New System.Windows.Forms.ToolBarButton()
        Me.tlbSep2 = New System.Windows.Forms.ToolBarButton()
        Me.tlbConvert = New System.Windows.Forms.ToolBarButton()
        Me.tlbConfigure = New System.Windows.Forms.ToolBarButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbKeyboard = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbDestination = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSource = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.frame1.SuspendLayout()
        CType(Me.sbStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbStatusBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbStatusWord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbStatusOvr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarCaps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbStatusDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuFormat, Me.mnuUniCon, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileClose, Me.mnuFileSep1, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuFileSep2, Me.mnuFilePrint, Me.MenuItem3, Me.MenuItem2})
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Index = 0
        Me.mnuFileNew.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuFileNew.Text = "&New"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Index = 1
        Me.mnuFileOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuFileOpen.Text = "&Open"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Index = 2
        Me.mnuFileClose.Text = "&Close"
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Index = 3
        Me.mnuFileSep1.Text = "-"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Index = 4
        Me.mnuFileSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Index = 5
        Me.mnuFileSaveAs.Text = "Save &As"
        '
        'mnuFileSep2
        '
        Me.mnuFileSep2.Index = 6
        Me.mnuFileSep2.Text = "-"
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Index = 7
        Me.mnuFilePrint.Text = "&Print"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 8
        Me.MenuItem3.Text = "-"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 9
        Me.MenuItem2.Text = "&Exit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditUndo, Me.mnuEditCopy, Me.mnuEditCut, Me.mnuEditPaste, Me.mnuEditClear, Me.mnuEditSep2, Me.mnuEditSelectAll})
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuEditUndo
        '
        Me.mnuEditUndo.Index = 0
        Me.mnuEditUndo.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.mnuEditUndo.Text = "&Undo"
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Index = 1
        Me.mnuEditCopy.Text = "&Copy"
        '
        'mnuEditCut
        '
        Me.mnuEditCut.Index = 2
        Me.mnuEditCut.Text = "C&ut"
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Index = 3
        Me.mnuEditPaste.Text = "Pa&ste"
        '
        'mnuEditClear
        '
        Me.mnuEditClear.Index = 4
        Me.mnuEditClear.Text = "Clea&r"
        '
        'mnuEditSep2
        '
        Me.mnuEditSep2.Index = 5
        Me.mnuEditSep2.Text = "-"
        '
        'mnuEditSelectAll
        '
        Me.mnuEditSelectAll.Index = 6
        Me.mnuEditSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mnuEditSelectAll.Text = "Select &All"
        '
        'mnuView
        '
        Me.mnuView.Index = 2
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewOption})
        Me.mnuView.Text = "&View"
        '
        'mnuViewOption
        '
        Me.mnuViewOption.Index = 0
        Me.mnuViewOption.Text = "&Option"
        '
        'mnuFormat
        '
        Me.mnuFormat.Index = 3
        Me.mnuFormat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFormatFonts, Me.MenuItem23, Me.mnuFormatAlign, Me.mnuFormatSize, Me.MenuItem17, Me.MenuItem1})
        Me.mnuFormat.Text = "F&ormat"
        '
        'mnuFormatFonts
        '
        Me.mnuFormatFonts.Index = 0
        Me.mnuFormatFonts.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.mnuFormatFonts.Text = "&Fonts"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 1
        Me.MenuItem23.Text = "-"
        '
        'mnuFormatAlign
        '
        Me.mnuFormatAlign.Index = 2
        Me.mnuFormatAlign.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFormatAlignL, Me.mnuFormatAlignC, Me.mnuFormatAlignR})
        Me.mnuFormatAlign.Text = "&Align"
        '
        'mnuFormatAlignL
        '
        Me.mnuFormatAlignL.Index = 0
        Me.mnuFormatAlignL.Text = "&Left"
        '
        'mnuFormatAlignC
        '
        Me.mnuFormatAlignC.Index = 1
        Me.mnuFormatAlignC.Text = "&Center"
        '
        'mnuFormatAlignR
        '
        Me.mnuFormatAlignR.Index = 2
        Me.mnuFormatAlignR.Text = "&Right"
        '
        'mnuFormatSize
        '
        Me.mnuFormatSize.Index = 3
        Me.mnuFormatSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFormatSize12, Me.mnuFormatSize14, Me.mnuFormatSize18, Me.mnuFormatSize20, Me.mnuFormatSize26, Me.mnuFormatSize30, Me.mnuFormatSize54, Me.MenuItem15, Me.mnuFormatSize100})
        Me.mnuFormatSize.Text = "&Size"
        '
        'mnuFormatSize12
        '
        Me.mnuFormatSize12.Index = 0
        Me.mnuFormatSize12.Text = "1&2"
        '
        'mnuFormatSize14
        '
        Me.mnuFormatSize14.Index = 1
        Me.mnuFormatSize14.Text = "1&4"
        '
        'mnuFormatSize18
        '
        Me.mnuFormatSize18.Index = 2
        Me.mnuFormatSize18.Text = "1&8"
        '
        'mnuFormatSize20
        '
        Me.mnuFormatSize20.Index = 3
        Me.mnuFormatSize20.Text = "2&0"
        '
        'mnuFormatSize26
        '
        Me.mnuFormatSize26.Index = 4
        Me.mnuFormatSize26.Text = "2&6"
        '
        'mnuFormatSize30
        '
        Me.mnuFormatSize30.Index = 5
        Me.mnuFormatSize30.Text = "&30"
        '
        'mnuFormatSize54
        '
        Me.mnuFormatSize54.Index = 6
        Me.mnuFormatSize54.Text = "&54"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 7
        Me.MenuItem15.Text = "-"
        '
        'mnuFormatSize100
        '
        Me.mnuFormatSize100.Index = 8
        Me.mnuFormatSize100.Text = "&100"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 4
        Me.MenuItem17.Text = "-"
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = False
        Me.MenuItem1.Index = 5
        Me.MenuItem1.Text = "&Paragraph"
        '
        'mnuUniCon
        '
        Me.mnuUniCon.Index = 4
        Me.mnuUniCon.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUniConW, Me.mnuUniConC, Me.mnuUniConSep1, Me.mnuUniConvert, Me.mnuUniConKeyB})
        Me.mnuUniCon.Text = "Tool"
        '
        'mnuUniConW
        '
        Me.mnuUniConW.Index = 0
        Me.mnuUniConW.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUniConWRK, Me.mnuUniConWPK, Me.mnuUniConWIK})
        Me.mnuUniConW.Text = "&Writer"
        '
        'mnuUniConWRK
        '
        Me.mnuUniConWRK.Index = 0
        Me.mnuUniConWRK.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftR
        Me.mnuUniConWRK.Text = "&Remington Keyboard (Kruti)"
        '
        'mnuUniConWPK
        '
        Me.mnuUniConWPK.Index = 1
        Me.mnuUniConWPK.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.mnuUniConWPK.Text = "&Phoenetic Keyboard (Shusha)"
        '
        'mnuUniConWIK
        '
        Me.mnuUniConWIK.Index = 2
        Me.mnuUniConWIK.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftI
        Me.mnuUniConWIK.Text = "&Inscript Keyboard (Default)"
        '
        'mnuUniConC
        '
        Me.mnuUniConC.Enabled = False
        Me.mnuUniConC.Index = 1
        Me.mnuUniConC.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUniCnu, Me.mnuUniCun})
        Me.mnuUniConC.Text = "&Convertor"
        '
        'mnuUniCnu
        '
        Me.mnuUniCnu.Index = 0
        Me.mnuUniCnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUniCnuSK, Me.mnuUniCnuKS})
        Me.mnuUniCnu.Text = "&Non-Unicode"
        '
        'mnuUniCnuSK
        '
        Me.mnuUniCnuSK.Index = 0
        Me.mnuUniCnuSK.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        Me.mnuUniCnuSK.Text = "&Shusha to Kruti"
        '
        'mnuUniCnuKS
        '
        Me.mnuUniCnuKS.Index = 1
        Me.mnuUniCnuKS.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftK
        Me.mnuUniCnuKS.Text = "&Kruti to Shusha"
        '
        'mnuUniCun
        '
        Me.mnuUniCun.Index = 1
        Me.mnuUniCun.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUniCunKA, Me.mnuUniCunSA})
        Me.mnuUniCun.Text = "&Unicode"
        '
        'mnuUniCunKA
        '
        Me.mnuUniCunKA.Index = 0
        Me.mnuUniCunKA.Shortcut = System.Windows.Forms.Shortcut.CtrlShift1
        Me.mnuUniCunKA.Text = "Kruti to &Arial Unicode MS"
        '
        'mnuUniCunSA
        '
        Me.mnuUniCunSA.Index = 1
        Me.mnuUniCunSA.Shortcut = System.Windows.Forms.Shortcut.CtrlShift2
        Me.mnuUniCunSA.Text = "&Shusha to Arial Unicode MS"
        '
        'mnuUniConSep1
        '
        Me.mnuUniConSep1.Index = 2
        Me.mnuUniConSep1.Text = "-"
        '
        'mnuUniConvert
        '
        Me.mnuUniConvert.Index = 3
        Me.mnuUniConvert.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.mnuUniConvert.Text = "&Convert"
        '
        'mnuUniConKeyB
        '
        Me.mnuUniConKeyB.Checked = True
        Me.mnuUniConKeyB.Index = 4
        Me.mnuUniConKeyB.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.mnuUniConKeyB.Text = "&KeyBoard"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 5
        Me.mnuHelp.Text = "&Help"
        '
        'frame1
        '
        Me.frame1.Controls.Add(Me.txtUni)
        Me.frame1.Controls.Add(Me.lblTarget)
        Me.frame1.Controls.Add(Me.lblNote)
        Me.frame1.Controls.Add(Me.Label6)
        Me.frame1.Controls.Add(Me.lblSource)
        Me.frame1.Controls.Add(Me.Label5)
        Me.frame1.Controls.Add(Me.txtUni1)
        Me.frame1.Controls.Add(Me.ProgressBar1)
        Me.frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.frame1.Location = New System.Drawing.Point(2, 72)
        Me.frame1.Name = "frame1"
        Me.frame1.Size = New System.Drawing.Size(493, 368)
        Me.frame1.TabIndex = 0
        Me.frame1.TabStop = False
        '
        'txtUni
        '
        Me.txtUni.AutoSize = False
        Me.txtUni.Font = New System.Drawing.Font("Arial Unicode MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUni.Location = New System.Drawing.Point(3, 8)
        Me.txtUni.MaxLength = 0
        Me.txtUni.Multiline = True
        Me.txtUni.Name = "txtUni"
        Me.txtUni.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUni.Size = New System.Drawing.Size(488, 328)
        Me.txtUni.TabIndex = 0
        Me.txtUni.Text = ""
        '
        'lblTarget
        '
        Me.lblTarget.AutoSize = True
        Me.lblTarget.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarget.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTarget.Location = New System.Drawing.Point(388, 162)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(73, 18)
        Me.lblTarget.TabIndex = 4
        Me.lblTarget.Text = "Target Text"
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.SystemColors.Control
        Me.lblNote.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.Maroon
        Me.lblNote.Location = New System.Drawing.Point(8, 341)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(480, 18)
        Me.lblNote.TabIndex = 7
        Me.lblNote.Text = "Click on Keys of Keyboard to enter text into textbox."
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Wingdings 3", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(456, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 27)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Î"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSource.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSource.Location = New System.Drawing.Point(21, 161)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(77, 18)
        Me.lblSource.TabIndex = 3
        Me.lblSource.Text = "Source Text"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Wingdings 3", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 27)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Ï"
        '
        'txtUni1
        '
        Me.txtUni1.AutoSize = False
        Me.txtUni1.Font = New System.Drawing.Font("Kruti Dev 016", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUni1.Location = New System.Drawing.Point(3, 184)
        Me.txtUni1.MaxLength = 0
        Me.txtUni1.Multiline = True
        Me.txtUni1.Name = "txtUni1"
        Me.txtUni1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUni1.Size = New System.Drawing.Size(488, 152)
        Me.txtUni1.TabIndex = 2
        Me.txtUni1.Text = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Cursor = System.Windows.Forms.Cursors.No
        Me.ProgressBar1.Location = New System.Drawing.Point(203, 124)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(68, 17)
        Me.ProgressBar1.Step = 0
        Me.ProgressBar1.TabIndex = maxUndo
        '
        'sbStatusBar
        '
        Me.sbStatusBar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbStatusBar.Location = New System.Drawing.Point(0, 603)
        Me.sbStatusBar.Name = "sbStatusBar"
        Me.sbStatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbStatusBar1, Me.sbStatusBar2, Me.sbStatusWord, Me.sbStatusLine, Me.sbStatusOvr, Me.StatusBarCaps, Me.sbStatusDate})
        Me.sbStatusBar.ShowPanels = True
        Me.sbStatusBar.Size = New System.Drawing.Size(495, 20)
        Me.sbStatusBar.SizingGrip = False
        Me.sbStatusBar.TabIndex = 1
        '
        'sbStatusBar1
        '
        Me.sbStatusBar1.Text = "Status : Idle"
        Me.sbStatusBar1.Width = 138
        '
        'sbStatusBar2
        '
        Me.sbStatusBar2.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.sbStatusBar2.Width = 75
        '
        'sbStatusWord
        '
        Me.sbStatusWord.Text = "W :"
        Me.sbStatusWord.Width = 60
        '
        'sbStatusLine
        '
        Me.sbStatusLine.Text = "L :"
        Me.sbStatusLine.Width = 40
        '
        'sbStatusOvr
        '
        Me.sbStatusOvr.Width = 40
        '
        'StatusBarCaps
        '
        Me.StatusBarCaps.Width = 40
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnTild
        '
        Me.btnTild.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTild.ForeColor = System.Drawing.Color.Maroon
        Me.btnTild.Location = New System.Drawing.Point(2, 444)
        Me.btnTild.Name = "btnTild"
        Me.btnTild.Size = New System.Drawing.Size(31, 32)
        Me.btnTild.TabIndex = 2
        Me.btnTild.Text = "`"
        '
        'btnNum1
        '
        Me.btnNum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum1.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum1.Location = New System.Drawing.Point(32, 444)
        Me.btnNum1.Name = "btnNum1"
        Me.btnNum1.Size = New System.Drawing.Size(32, 32)
        Me.btnNum1.TabIndex = 3
        Me.btnNum1.Text = "1"
        '
        'btnNum2
        '
        Me.btnNum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum2.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum2.Location = New System.Drawing.Point(63, 444)
        Me.btnNum2.Name = "btnNum2"
        Me.btnNum2.Size = New System.Drawing.Size(32, 32)
        Me.btnNum2.TabIndex = 3
        Me.btnNum2.Text = "2"
        '
        'btnNum3
        '
        Me.btnNum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum3.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum3.Location = New System.Drawing.Point(94, 444)
        Me.btnNum3.Name = "btnNum3"
        Me.btnNum3.Size = New System.Drawing.Size(32, 32)
        Me.btnNum3.TabIndex = 3
        Me.btnNum3.Text = "3"
        '
        'btnNum4
        '
        Me.btnNum4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum4.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum4.Location = New System.Drawing.Point(125, 444)
        Me.btnNum4.Name = "btnNum4"
        Me.btnNum4.Size = New System.Drawing.Size(32, 32)
        Me.btnNum4.TabIndex = 3
        Me.btnNum4.Text = "4"
        '
        'btnNum5
        '
        Me.btnNum5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum5.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum5.Location = New System.Drawing.Point(156, 444)
        Me.btnNum5.Name = "btnNum5"
        Me.btnNum5.Size = New System.Drawing.Size(32, 32)
        Me.btnNum5.TabIndex = 3
        Me.btnNum5.Text = "5"
        '
        'btnNum6
        '
        Me.btnNum6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum6.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum6.Location = New System.Drawing.Point(187, 444)
        Me.btnNum6.Name = "btnNum6"
        Me.btnNum6.Size = New System.Drawing.Size(32, 32)
        Me.btnNum6.TabIndex = 3
        Me.btnNum6.Text = "6"
        '
        'btnNum7
        '
        Me.btnNum7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum7.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum7.Location = New System.Drawing.Point(218, 444)
        Me.btnNum7.Name = "btnNum7"
        Me.btnNum7.Size = New System.Drawing.Size(32, 32)
        Me.btnNum7.TabIndex = 3
        Me.btnNum7.Text = "7"
        '
        'btnNum8
        '
        Me.btnNum8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum8.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum8.Location = New System.Drawing.Point(249, 444)
        Me.btnNum8.Name = "btnNum8"
        Me.btnNum8.Size = New System.Drawing.Size(32, 32)
        Me.btnNum8.TabIndex = 3
        Me.btnNum8.Text = "8"
        '
        'btnNum9
        '
        Me.btnNum9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum9.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum9.Location = New System.Drawing.Point(280, 444)
        Me.btnNum9.Name = "btnNum9"
        Me.btnNum9.Size = New System.Drawing.Size(32, 32)
        Me.btnNum9.TabIndex = 3
        Me.btnNum9.Text = "9"
        '
        'btnNum0
        '
        Me.btnNum0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNum0.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNum0.Location = New System.Drawing.Point(311, 444)
        Me.btnNum0.Name = "btnNum0"
        Me.btnNum0.Size = New System.Drawing.Size(32, 32)
        Me.btnNum0.TabIndex = 3
        Me.btnNum0.Text = "0"
        '
        'btnHyphen
        '
        Me.btnHyphen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHyphen.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnHyphen.Location = New System.Drawing.Point(342, 444)
        Me.btnHyphen.Name = "btnHyphen"
        Me.btnHyphen.Size = New System.Drawing.Size(32, 32)
        Me.btnHyphen.TabIndex = 3
        Me.btnHyphen.Text = "-"
        '
        'btnEqual
        '
        Me.btnEqual.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEqual.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnEqual.Location = New System.Drawing.Point(373, 444)
        Me.btnEqual.Name = "btnEqual"
        Me.btnEqual.Size = New System.Drawing.Size(32, 32)
        Me.btnEqual.TabIndex = 3
        Me.btnEqual.Text = "="
        '
        'btnBslash
        '
        Me.btnBslash.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBslash.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnBslash.Location = New System.Drawing.Point(404, 444)
        Me.btnBslash.Name = "btnBslash"
        Me.btnBslash.Size = New System.Drawing.Size(32, 32)
        Me.btnBslash.TabIndex = 3
        Me.btnBslash.Text = "\"
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnBack.Location = New System.Drawing.Point(435, 444)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(59, 32)
        Me.btnBack.TabIndex = 3
        Me.btnBack.Text = "Back"
        '
        'btnTab
        '
        Me.btnTab.BackColor = System.Drawing.SystemColors.Control
        Me.btnTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTab.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnTab.Location = New System.Drawing.Point(2, 475)
        Me.btnTab.Name = "btnTab"
        Me.btnTab.Size = New System.Drawing.Size(78, 32)
        Me.btnTab.TabIndex = 2
        Me.btnTab.Text = "Tab"
        '
        'btnAlphaRone0
        '
        Me.btnAlphaRone0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone0.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone0.Location = New System.Drawing.Point(79, 475)
        Me.btnAlphaRone0.Name = "btnAlphaRone0"
        Me.btnAlphaRone0.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone0.TabIndex = 4
        Me.btnAlphaRone0.Text = "q"
        '
        'btnAlphaRone1
        '
        Me.btnAlphaRone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone1.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone1.Location = New System.Drawing.Point(110, 475)
        Me.btnAlphaRone1.Name = "btnAlphaRone1"
        Me.btnAlphaRone1.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone1.TabIndex = 4
        Me.btnAlphaRone1.Text = "w"
        '
        'btnAlphaRone2
        '
        Me.btnAlphaRone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone2.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone2.Location = New System.Drawing.Point(141, 475)
        Me.btnAlphaRone2.Name = "btnAlphaRone2"
        Me.btnAlphaRone2.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone2.TabIndex = 4
        Me.btnAlphaRone2.Text = "e"
        '
        'btnAlphaRone3
        '
        Me.btnAlphaRone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone3.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone3.Location = New System.Drawing.Point(172, 475)
        Me.btnAlphaRone3.Name = "btnAlphaRone3"
        Me.btnAlphaRone3.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone3.TabIndex = 4
        Me.btnAlphaRone3.Text = "r"
        '
        'btnAlphaRone4
        '
        Me.btnAlphaRone4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone4.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone4.Location = New System.Drawing.Point(203, 475)
        Me.btnAlphaRone4.Name = "btnAlphaRone4"
        Me.btnAlphaRone4.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone4.TabIndex = 4
        Me.btnAlphaRone4.Text = "t"
        '
        'btnAlphaRone5
        '
        Me.btnAlphaRone5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone5.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone5.Location = New System.Drawing.Point(234, 475)
        Me.btnAlphaRone5.Name = "btnAlphaRone5"
        Me.btnAlphaRone5.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone5.TabIndex = 4
        Me.btnAlphaRone5.Text = "y"
        '
        'btnAlphaRone6
        '
        Me.btnAlphaRone6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone6.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone6.Location = New System.Drawing.Point(265, 475)
        Me.btnAlphaRone6.Name = "btnAlphaRone6"
        Me.btnAlphaRone6.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone6.TabIndex = 4
        Me.btnAlphaRone6.Text = "u"
        '
        'btnAlphaRone7
        '
        Me.btnAlphaRone7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone7.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone7.Location = New System.Drawing.Point(296, 475)
        Me.btnAlphaRone7.Name = "btnAlphaRone7"
        Me.btnAlphaRone7.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone7.TabIndex = 4
        Me.btnAlphaRone7.Text = "i"
        '
        'btnAlphaRone8
        '
        Me.btnAlphaRone8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone8.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone8.Location = New System.Drawing.Point(327, 475)
        Me.btnAlphaRone8.Name = "btnAlphaRone8"
        Me.btnAlphaRone8.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone8.TabIndex = 4
        Me.btnAlphaRone8.Text = "o"
        '
        'btnAlphaRone9
        '
        Me.btnAlphaRone9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone9.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone9.Location = New System.Drawing.Point(358, 475)
        Me.btnAlphaRone9.Name = "btnAlphaRone9"
        Me.btnAlphaRone9.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone9.TabIndex = 4
        Me.btnAlphaRone9.Text = "p"
        '
        'btnAlphaRone10
        '
        Me.btnAlphaRone10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone10.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone10.Location = New System.Drawing.Point(389, 475)
        Me.btnAlphaRone10.Name = "btnAlphaRone10"
        Me.btnAlphaRone10.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone10.TabIndex = 4
        Me.btnAlphaRone10.Text = "["
        '
        'btnAlphaRone11
        '
        Me.btnAlphaRone11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRone11.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRone11.Location = New System.Drawing.Point(420, 475)
        Me.btnAlphaRone11.Name = "btnAlphaRone11"
        Me.btnAlphaRone11.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRone11.TabIndex = 4
        Me.btnAlphaRone11.Text = "]"
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.Maroon
        Me.Button29.Enabled = False
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.ForeColor = System.Drawing.Color.Maroon
        Me.Button29.Location = New System.Drawing.Point(451, 475)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(43, 32)
        Me.Button29.TabIndex = 4
        '
        'btnAlphaRtwo6
        '
        Me.btnAlphaRtwo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo6.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo6.Location = New System.Drawing.Point(257, 506)
        Me.btnAlphaRtwo6.Name = "btnAlphaRtwo6"
        Me.btnAlphaRtwo6.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo6.TabIndex = 4
        Me.btnAlphaRtwo6.Text = "j"
        '
        'btnAlphaRtwo3
        '
        Me.btnAlphaRtwo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo3.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo3.Location = New System.Drawing.Point(164, 506)
        Me.btnAlphaRtwo3.Name = "btnAlphaRtwo3"
        Me.btnAlphaRtwo3.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo3.TabIndex = 4
        Me.btnAlphaRtwo3.Text = "f"
        '
        'btnAlphaRtwo9
        '
        Me.btnAlphaRtwo9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo9.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo9.Location = New System.Drawing.Point(350, 506)
        Me.btnAlphaRtwo9.Name = "btnAlphaRtwo9"
        Me.btnAlphaRtwo9.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo9.TabIndex = 4
        Me.btnAlphaRtwo9.Text = ";"
        '
        'btnAlphaRtwo5
        '
        Me.btnAlphaRtwo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo5.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo5.Location = New System.Drawing.Point(226, 506)
        Me.btnAlphaRtwo5.Name = "btnAlphaRtwo5"
        Me.btnAlphaRtwo5.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo5.TabIndex = 4
        Me.btnAlphaRtwo5.Text = "h"
        '
        'btnAlphaRtwo10
        '
        Me.btnAlphaRtwo10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo10.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo10.Location = New System.Drawing.Point(381, 506)
        Me.btnAlphaRtwo10.Name = "btnAlphaRtwo10"
        Me.btnAlphaRtwo10.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo10.TabIndex = 4
        Me.btnAlphaRtwo10.Text = "'"
        '
        'btnAlphaRtwo0
        '
        Me.btnAlphaRtwo0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo0.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo0.Location = New System.Drawing.Point(71, 506)
        Me.btnAlphaRtwo0.Name = "btnAlphaRtwo0"
        Me.btnAlphaRtwo0.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo0.TabIndex = 4
        Me.btnAlphaRtwo0.Text = "a"
        '
        'btnAlphaRtwo8
        '
        Me.btnAlphaRtwo8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo8.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo8.Location = New System.Drawing.Point(319, 506)
        Me.btnAlphaRtwo8.Name = "btnAlphaRtwo8"
        Me.btnAlphaRtwo8.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo8.TabIndex = 4
        Me.btnAlphaRtwo8.Text = "l"
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnEnter.Location = New System.Drawing.Point(412, 506)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(82, 32)
        Me.btnEnter.TabIndex = 4
        Me.btnEnter.Text = "Enter"
        '
        'btnAlphaRtwo7
        '
        Me.btnAlphaRtwo7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo7.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo7.Location = New System.Drawing.Point(288, 506)
        Me.btnAlphaRtwo7.Name = "btnAlphaRtwo7"
        Me.btnAlphaRtwo7.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo7.TabIndex = 4
        Me.btnAlphaRtwo7.Text = "k"
        '
        'btnAlphaRtwo4
        '
        Me.btnAlphaRtwo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo4.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo4.Location = New System.Drawing.Point(195, 506)
        Me.btnAlphaRtwo4.Name = "btnAlphaRtwo4"
        Me.btnAlphaRtwo4.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo4.TabIndex = 4
        Me.btnAlphaRtwo4.Text = "g"
        '
        'btnCaps
        '
        Me.btnCaps.BackColor = System.Drawing.Color.DarkBlue
        Me.btnCaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaps.ForeColor = System.Drawing.Color.White
        Me.btnCaps.Location = New System.Drawing.Point(2, 506)
        Me.btnCaps.Name = "btnCaps"
        Me.btnCaps.Size = New System.Drawing.Size(70, 32)
        Me.btnCaps.TabIndex = 2
        Me.btnCaps.Text = "Caps"
        '
        'btnAlphaRtwo2
        '
        Me.btnAlphaRtwo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo2.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo2.Location = New System.Drawing.Point(133, 506)
        Me.btnAlphaRtwo2.Name = "btnAlphaRtwo2"
        Me.btnAlphaRtwo2.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo2.TabIndex = 4
        Me.btnAlphaRtwo2.Text = "d"
        '
        'btnAlphaRtwo1
        '
        Me.btnAlphaRtwo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRtwo1.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRtwo1.Location = New System.Drawing.Point(102, 506)
        Me.btnAlphaRtwo1.Name = "btnAlphaRtwo1"
        Me.btnAlphaRtwo1.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRtwo1.TabIndex = 4
        Me.btnAlphaRtwo1.Text = "s"
        '
        'btnShiftR
        '
        Me.btnShiftR.BackColor = System.Drawing.SystemColors.Control
        Me.btnShiftR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShiftR.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnShiftR.Location = New System.Drawing.Point(397, 537)
        Me.btnShiftR.Name = "btnShiftR"
        Me.btnShiftR.Size = New System.Drawing.Size(97, 32)
        Me.btnShiftR.TabIndex = 14
        Me.btnShiftR.Text = "Shift"
        '
        'btnAlphaRthree9
        '
        Me.btnAlphaRthree9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree9.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree9.Location = New System.Drawing.Point(366, 537)
        Me.btnAlphaRthree9.Name = "btnAlphaRthree9"
        Me.btnAlphaRthree9.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree9.TabIndex = 13
        Me.btnAlphaRthree9.Text = "/"
        '
        'btnAlphaRthree8
        '
        Me.btnAlphaRthree8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree8.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree8.Location = New System.Drawing.Point(335, 537)
        Me.btnAlphaRthree8.Name = "btnAlphaRthree8"
        Me.btnAlphaRthree8.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree8.TabIndex = 12
        Me.btnAlphaRthree8.Text = "."
        '
        'btnAlphaRthree7
        '
        Me.btnAlphaRthree7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree7.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree7.Location = New System.Drawing.Point(304, 537)
        Me.btnAlphaRthree7.Name = "btnAlphaRthree7"
        Me.btnAlphaRthree7.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree7.TabIndex = 17
        Me.btnAlphaRthree7.Text = ","
        '
        'btnAlphaRthree6
        '
        Me.btnAlphaRthree6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree6.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree6.Location = New System.Drawing.Point(273, 537)
        Me.btnAlphaRthree6.Name = "btnAlphaRthree6"
        Me.btnAlphaRthree6.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree6.TabIndex = 16
        Me.btnAlphaRthree6.Text = "m"
        '
        'btnAlphaRthree5
        '
        Me.btnAlphaRthree5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree5.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree5.Location = New System.Drawing.Point(242, 537)
        Me.btnAlphaRthree5.Name = "btnAlphaRthree5"
        Me.btnAlphaRthree5.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree5.TabIndex = 15
        Me.btnAlphaRthree5.Text = "n"
        '
        'btnAlphaRthree4
        '
        Me.btnAlphaRthree4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree4.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree4.Location = New System.Drawing.Point(211, 537)
        Me.btnAlphaRthree4.Name = "btnAlphaRthree4"
        Me.btnAlphaRthree4.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree4.TabIndex = 11
        Me.btnAlphaRthree4.Text = "b"
        '
        'btnAlphaRthree3
        '
        Me.btnAlphaRthree3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree3.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree3.Location = New System.Drawing.Point(180, 537)
        Me.btnAlphaRthree3.Name = "btnAlphaRthree3"
        Me.btnAlphaRthree3.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree3.TabIndex = 7
        Me.btnAlphaRthree3.Text = "v"
        '
        'btnAlphaRthree2
        '
        Me.btnAlphaRthree2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree2.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree2.Location = New System.Drawing.Point(149, 537)
        Me.btnAlphaRthree2.Name = "btnAlphaRthree2"
        Me.btnAlphaRthree2.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree2.TabIndex = 6
        Me.btnAlphaRthree2.Text = "c"
        '
        'btnAlphaRthree1
        '
        Me.btnAlphaRthree1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree1.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree1.Location = New System.Drawing.Point(118, 537)
        Me.btnAlphaRthree1.Name = "btnAlphaRthree1"
        Me.btnAlphaRthree1.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree1.TabIndex = 8
        Me.btnAlphaRthree1.Text = "x"
        '
        'btnAlphaRthree0
        '
        Me.btnAlphaRthree0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlphaRthree0.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAlphaRthree0.Location = New System.Drawing.Point(87, 537)
        Me.btnAlphaRthree0.Name = "btnAlphaRthree0"
        Me.btnAlphaRthree0.Size = New System.Drawing.Size(32, 32)
        Me.btnAlphaRthree0.TabIndex = 10
        Me.btnAlphaRthree0.Text = "z"
        '
        'btnShiftL
        '
        Me.btnShiftL.BackColor = System.Drawing.SystemColors.Control
        Me.btnShiftL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShiftL.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnShiftL.Location = New System.Drawing.Point(2, 537)
        Me.btnShiftL.Name = "btnShiftL"
        Me.btnShiftL.Size = New System.Drawing.Size(86, 32)
        Me.btnShiftL.TabIndex = 5
        Me.btnShiftL.Text = "Shift"
        '
        'btnSpaceBar
        '
        Me.btnSpaceBar.BackColor = System.Drawing.SystemColors.Control
        Me.btnSpaceBar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpaceBar.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnSpaceBar.Location = New System.Drawing.Point(121, 568)
        Me.btnSpaceBar.Name = "btnSpaceBar"
        Me.btnSpaceBar.Size = New System.Drawing.Size(251, 32)
        Me.btnSpaceBar.TabIndex = 18
        Me.btnSpaceBar.Text = "Space Bar"
        '
        'btnCtrlL
        '
        Me.btnCtrlL.BackColor = System.Drawing.SystemColors.Control
        Me.btnCtrlL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlL.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnCtrlL.Location = New System.Drawing.Point(2, 568)
        Me.btnCtrlL.Name = "btnCtrlL"
        Me.btnCtrlL.Size = New System.Drawing.Size(62, 32)
        Me.btnCtrlL.TabIndex = 18
        Me.btnCtrlL.Text = "^ Ctrl"
        '
        'btnCtrlR
        '
        Me.btnCtrlR.BackColor = System.Drawing.SystemColors.Control
        Me.btnCtrlR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlR.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnCtrlR.Location = New System.Drawing.Point(434, 568)
        Me.btnCtrlR.Name = "btnCtrlR"
        Me.btnCtrlR.Size = New System.Drawing.Size(60, 32)
        Me.btnCtrlR.TabIndex = 20
        Me.btnCtrlR.Text = "^ Ctrl"
        '
        'btnAltR
        '
        Me.btnAltR.BackColor = System.Drawing.SystemColors.Control
        Me.btnAltR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAltR.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAltR.Location = New System.Drawing.Point(371, 568)
        Me.btnAltR.Name = "btnAltR"
        Me.btnAltR.Size = New System.Drawing.Size(64, 32)
        Me.btnAltR.TabIndex = 19
        Me.btnAltR.Text = "Alt"
        '
        'btnAltL
        '
        Me.btnAltL.BackColor = System.Drawing.SystemColors.Control
        Me.btnAltL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAltL.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAltL.Location = New System.Drawing.Point(63, 568)
        Me.btnAltL.Name = "btnAltL"
        Me.btnAltL.Size = New System.Drawing.Size(59, 32)
        Me.btnAltL.TabIndex = 18
        Me.btnAltL.Text = "Alt"
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tlbNew, Me.tlbOpen, Me.tlbSave, Me.tlbPrint, Me.tlbSep1, Me.tlbCut, Me.tlbCopy, Me.tlbPaste, Me.tlbSep2, Me.tlbConvert, Me.tlbConfigure})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(20, 20)
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(1, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(494, 42)
        Me.ToolBar1.TabIndex = 21
        Me.ToolBar1.Wrappable = False
        '
        'tlbNew
        '
        Me.tlbNew.ImageIndex = 32
        Me.tlbNew.Text = "New"
        '
        'tlbOpen
        '
        Me.tlbOpen.ImageIndex = 28
        Me.tlbOpen.Text = "Open"
        '
        'tlbSave
        '
        Me.tlbSave.ImageIndex = 23
        Me.tlbSave.Text = "Save"
        '
        'tlbPrint
        '
        Me.tlbPrint.ImageIndex = 30
        Me.tlbPrint.Text = "Print"
        '
        'tlbSep1
        '
        Me.tlbSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlbCut
        '
        Me.tlbCut.ImageIndex = 29
        Me.tlbCut.Text = "Cut"
        '
        'tlbCopy
        '
        Me.tlbCopy.ImageIndex = 33
        Me.tlbCopy.Text = "Copy"
        '
        'tlbPaste
        '
        Me.tlbPaste.ImageIndex = 34
        Me.tlbPaste.Text = "Paste"
        '
        'tlbSep2
        '
        Me.tlbSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlbConvert
        '
        Me.tlbConvert.ImageIndex = 19
        Me.tlbConvert.Text = "&Convert"
        '
        'tlbConfigure
        '
        Me.tlbConfigure.ImageIndex = 22
        Me.tlbConfigure.Text = "Configure"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbKeyboard)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbMode)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 33)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'cmbKeyboard
        '
        Me.cmbKeyboard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbKeyboard.ItemHeight = 13
        Me.cmbKeyboard.Items.AddRange(New Object() {"Phoenetic"})
        Me.cmbKeyboard.Location = New System.Drawing.Point(158, 8)
        Me.cmbKeyboard.Name = "cmbKeyboard"
        Me.cmbKeyboard.Size = New System.Drawing.Size(78, 21)
        Me.cmbKeyboard.Sorted = True
        Me.cmbKeyboard.TabIndex = maxUndo
        Me.cmbKeyboard.Text = "Phoenetic"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(107, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Keyboard"
        '
        'cmbMode
        '
        Me.cmbMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMode.ItemHeight = 13
        Me.cmbMode.Items.AddRange(New Object() {"Convertor", "Writer"})
        Me.cmbMode.Location = New System.Drawing.Point(33, 9)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(73, 21)
        Me.cmbMode.Sorted = True
        Me.cmbMode.TabIndex = 23
        Me.cmbMode.Text = "Writer"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(2, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Mode"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbDestination)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmbSource)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(240, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 33)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'cmbDestination
        '
        Me.cmbDestination.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbDestination.ItemHeight = 13
        Me.cmbDestination.Items.AddRange(New Object() {"Inscript(Yogesh)", "Mangal", "Phoenetic(Shusha)", "Remington(Kruti)", "Unicode(Arial)"})
        Me.cmbDestination.Location = New System.Drawing.Point(148, 9)
        Me.cmbDestination.Name = "cmbDestination"
        Me.cmbDestination.Size = New System.Drawing.Size(104, 21)
        Me.cmbDestination.Sorted = True
        Me.cmbDestination.TabIndex = 26
        Me.cmbDestination.Text = "Unicode(Arial)"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(130, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 16)
        Me.Label3.TabIndex = maxUndo
        Me.Label3.Text = "To"
        '
        'cmbSource
        '
        Me.cmbSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSource.ItemHeight = 13
        Me.cmbSource.Items.AddRange(New Object() {"Inscript(Yogesh)", "Mangal", "Phoenetic(Shusha)", "Remington(Kruti)", "Unicode(Arial)"})
        Me.cmbSource.Location = New System.Drawing.Point(35, 9)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.Size = New System.Drawing.Size(95, 21)
        Me.cmbSource.Sorted = True
        Me.cmbSource.TabIndex = 23
        Me.cmbSource.Text = "Remington(Kruti)"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(3, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "From"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 7500
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "parivartak.chm"
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Mangal", 8.25!)
        Me.FontDialog1.ShowApply = True
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(495, 623)
        Me.Controls.Add(Me.sbStatusBar)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.frame1)
        Me.Controls.Add(Me.btnCtrlR)
        Me.Controls.Add(Me.btnAltR)
        Me.Controls.Add(Me.btnSpaceBar)
        Me.Controls.Add(Me.btnAltL)
        Me.Controls.Add(Me.btnCtrlL)
        Me.Controls.Add(Me.btnShiftR)
        Me.Controls.Add(Me.btnAlphaRthree9)
        Me.Controls.Add(Me.btnAlphaRthree8)
        Me.Controls.Add(Me.btnAlphaRthree7)
        Me.Controls.Add(Me.btnAlphaRthree6)
        Me.Controls.Add(Me.btnAlphaRthree5)
        Me.Controls.Add(Me.btnAlphaRthree4)
        Me.Controls.Add(Me.btnAlphaRthree3)
        Me.Controls.Add(Me.btnAlphaRthree2)
        Me.Controls.Add(Me.btnAlphaRthree1)
        Me.Controls.Add(Me.btnAlphaRthree0)
        Me.Controls.Add(Me.btnShiftL)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.btnAlphaRtwo10)
        Me.Controls.Add(Me.btnAlphaRtwo9)
        Me.Controls.Add(Me.btnAlphaRtwo8)
        Me.Controls.Add(Me.btnAlphaRtwo7)
        Me.Controls.Add(Me.btnAlphaRtwo6)
        Me.Controls.Add(Me.btnAlphaRtwo5)
        Me.Controls.Add(Me.btnAlphaRtwo4)
        Me.Controls.Add(Me.btnAlphaRtwo3)
        Me.Controls.Add(Me.btnAlphaRtwo2)
        Me.Controls.Add(Me.btnAlphaRtwo1)
        Me.Controls.Add(Me.btnAlphaRtwo0)
        Me.Controls.Add(Me.btnCaps)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.btnAlphaRone11)
        Me.Controls.Add(Me.btnAlphaRone10)
        Me.Controls.Add(Me.btnAlphaRone9)
        Me.Controls.Add(Me.btnAlphaRone8)
        Me.Controls.Add(Me.btnAlphaRone7)
        Me.Controls.Add(Me.btnAlphaRone6)
        Me.Controls.Add(Me.btnAlphaRone5)
        Me.Controls.Add(Me.btnAlphaRone4)
        Me.Controls.Add(Me.btnAlphaRone3)
        Me.Controls.Add(Me.btnAlphaRone2)
        Me.Controls.Add(Me.btnAlphaRone1)
        Me.Controls.Add(Me.btnAlphaRone0)
        Me.Controls.Add(Me.btnTab)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnBslash)
        Me.Controls.Add(Me.btnEqual)
        Me.Controls.Add(Me.btnHyphen)
        Me.Controls.Add(Me.btnNum0)
        Me.Controls.Add(Me.btnNum9)
        Me.Controls.Add(Me.btnNum8)
        Me.Controls.Add(Me.btnNum7)
        Me.Controls.Add(Me.btnNum6)
        Me.Controls.Add(Me.btnNum5)
        Me.Controls.Add(Me.btnNum4)
        Me.Controls.Add(Me.btnNum3)
        Me.Controls.Add(Me.btnNum2)
        Me.Controls.Add(Me.btnNum1)
        Me.Controls.Add(Me.btnTild)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parivartak v2.2 - Hindi Unicode Converter & Writer"
        Me.frame1.ResumeLayout(False)
        CType(Me.sbStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbStatusBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbStatusWord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbStatusOvr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarCaps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbStatusDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
