' Declares the fields and controls behind a Windows Forms window: many String and Button arrays,
' an undo stack pair, file and mode flags, and menu, toolbar, status bar, timer, dialog and
' printing components. Because the class is Partial, the compiler merges it with any other Partial
' Form1 declaration into one type. The constructor calls InitializeComponent first, so the
' WithEvents control fields are filled in before any later setup reads them. Most fields start at
' their type's default (0, False or Nothing), so code that reads them must assign them first.
' Dispose releases the component container and then the base form.
Option Explicit On 

Imports System.Management
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Dim noteIndex As Integer
    ''' <summary>
    ''' The explicit zero matches the Integer default; it only documents the starting value, and any
    ''' code that tests this field sees 0 until something assigns it.
    ''' </summary>
    Dim capsState As Integer = 0
    Dim n As Integer
    Dim r1 As Integer
    Dim r2 As Integer
    Dim r3 As Integer
    Dim uniCod As String
    Dim s As String
    Dim hold As String
    ''' <summary>
    ''' In VB.NET the trailing As String applies to every name in the list, so all five fields are
    ''' String and start as Nothing, not as empty strings.
    ''' </summary>
    Dim hold1, hold2, hold3, hold4, hold5 As String
    ''' <summary>
    ''' Declared As Object, so whatever is stored here is late-bound: member calls and arithmetic on
    ''' it are resolved at run time, and an Integer put here is boxed.
    ''' </summary>
    Dim TLen As Object
    Dim FileNum As Object
    Dim ln_wd As String

    ''' <summary>
    ''' All four names share the Integer type from the single As clause. Being Public, they can be
    ''' changed from outside the form as well as inside it.
    ''' </summary>
    Public Position, a, i, uni As Integer
    Public c, k As Integer
    Public SelectionStart As Integer
    Public SelectionEnd As Integer
    ''' <summary>
    ''' These Boolean flags all start False. Any check against them reads False until some code sets
    ''' them.
    ''' </summary>
    Private Saved As Boolean
    Private ModeValue As Boolean
    Private Changed As Boolean
    Private sav As Boolean
    Private ModValue As Boolean
    Private FileName As String
    Private b As String
    Private m As String
    Private tmode As String
    ''' <summary>
    ''' Both Integer limits start at 0. A loop bounded by them runs once (from 0 to 0) or not at all
    ''' until they are given real values.
    ''' </summary>
    Private uLimitKrutiUni As Integer
    Private uLimitArialUni As Integer
    Private FindFlags As Integer
    Private rtLen As Integer
    Private ctr As Integer
    Private ctr1 As Integer
    Private stPos As Integer
    Private blnBack As Boolean

    ''' <summary>
    ''' maxUndo is the upper bound, not the count. Declaring gstrStack(maxUndo) gives indices 0
    ''' through 25, which is 26 slots.
    ''' </summary>
    Private Const maxUndo As Integer = 25
    Private gblnIgnoreChange As Boolean
    Private gintIndex As Integer
    ''' <summary>
    ''' gstrStack and stackBK are declared with the same bound, so any index in 0 to 25 is valid in
    ''' both. An index of 26 or more throws IndexOutOfRangeException.
    ''' </summary>
    Private gstrStack(maxUndo) As String
    Private stackBK(maxUndo) As String

    Public j As Double
    Public ln As Double
    Public str As String
    Public halant As String
    ''' <summary>
    ''' These arrays have no size, so each one is Nothing until it is assigned or ReDim'd. Indexing
    ''' one before that throws NullReferenceException.
    ''' </summary>
    Public strShushaUniC() As String
    Public strArialUnicodeMS() As String
    Public strShushaArial() As String
    Public strNum() As String
    Public strAlphaR1() As String
    Public strAlphaR2() As String
    Public strAlphaR3() As String
    Public strNote() As String
    Public strNumS() As String   'Shift Start
    Public strAlphaSR1() As String
    Public strAlphaSR2() As String
    Public strAlphaSR3() As String   'Shift End
    ''' <summary>
    ''' Declared with Dim at class level, these arrays are Private to the form, unlike the Public
    ''' arrays above. Like those, each one is Nothing until assigned.
    ''' </summary>
    Dim strKrutiUniC() As String
    Dim strKruti() As String
    Dim strShusha() As String
    Dim strYogesh() As String
    Dim strKrutiUni() As String
    Dim strShushaUni() As String
    ''' <summary>
    ''' Button arrays hold only references. Putting a control in an array does not add it to the
    ''' form, and the array stays Nothing until it is assigned.
    ''' </summary>
    Dim btnNum() As Button     'Krutidev Key
    Dim btnAlphaR1() As Button
    Dim btnAlphaR2() As Button
    Dim filepath As String

    Dim btnAlphaR3() As Button
    Dim btnNumS() As Button   'Hindi Key for Shift
    Dim btnAlphaSR1() As Button
    Dim btnAlphaSR2() As Button
    Dim btnAlphaSR3() As Button


    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these menu items. Assigning a different MenuItem to
    ''' the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents MainMenu1 As MainMenu
    Friend WithEvents mnuFile As MenuItem
    Friend WithEvents mnuFileNew As MenuItem
    Friend WithEvents mnuFileOpen As MenuItem
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New runs first so the base Form is constructed before InitializeComponent creates and
    ''' places the controls. Any custom setup has to come after that call, or the control fields are
    ''' still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path it is False,
        ' and managed objects such as the container must not be touched then.
        If disposing Then
            ' components can be Nothing when no component was added to the container, so it is
            ' checked before Dispose is called.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs on both paths, so the form's own handle and its controls are
        ' released whether or not disposing was True.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these control fields reachable from anywhere in the same assembly, and
    ''' WithEvents lets Handles clauses bind to their events.
    ''' </summary>
    Friend WithEvents mnuFormat As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tlbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbNew As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' ToolBar and ToolBarButton are the older WinForms toolbar types. Clicks on the buttons reach
    ''' code through the ToolBar's ButtonClick event, not through events on each button.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents sbStatusDate As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarCaps As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbStatusOvr As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbStatusLine As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuFormatAlign As System.Windows.Forms.MenuItem
    Friend WithEvents sbStatusWord As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbStatusBar2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbStatusBar1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The StatusBar shows its StatusBarPanel fields only when ShowPanels is True; otherwise only
    ''' its own Text is displayed.
    ''' </summary>
    Friend WithEvents sbStatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents mnuFormatAlignL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniConSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatAlignC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatAlignR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniCunSA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniCunKA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniCun As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize18 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize20 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniCnuKS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniCnuSK As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize26 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniCnu As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize30 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize54 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUniConKeyB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatSize100 As System.Windows.Forms.MenuItem
    Friend WithEvents cmbKeyboard As System.Windows.Forms.ComboBox
    Friend WithEvents mnuUniConC As System.Windows.Forms.MenuItem
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDestination As System.Windows.Forms.ComboBox
    Friend WithEvents mnuUniConWIK As System.Windows.Forms.MenuItem
    Friend WithEvents cmbSource As System.Windows.Forms.ComboBox
    Friend WithEvents mnuUniConWPK As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' tlbSep1 and tlbSep2 are ToolBarButton fields like the others; whether they draw as
    ''' separators depends on their Style property.
    ''' </summary>
    Friend WithEvents tlbPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuUniConWRK As System.Windows.Forms.MenuItem
    Friend WithEvents tlbCut As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuUniConW As System.Windows.Forms.MenuItem
    Friend WithEvents tlbCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuUniCon As System.Windows.Forms.MenuItem
    Friend WithEvents tlbPaste As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbConvert As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuViewOption As System.Windows.Forms.MenuItem
    Friend WithEvents tlbConfigure As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Key buttons are declared one by one here. The Button arrays above start as Nothing, so they
    ''' only hold these controls after code stores them there.
    ''' </summary>
    Friend WithEvents btnTild As System.Windows.Forms.Button
    Friend WithEvents btnNum1 As System.Windows.Forms.Button
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents btnNum2 As System.Windows.Forms.Button
    Friend WithEvents btnNum3 As System.Windows.Forms.Button
    Friend WithEvents mnuEditSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents btnNum4 As System.Windows.Forms.Button
    Friend WithEvents mnuEditClear As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditPaste As System.Windows.Forms.MenuItem
    Friend WithEvents btnNum5 As System.Windows.Forms.Button
    Friend WithEvents mnuEditCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCopy As System.Windows.Forms.MenuItem
    Friend WithEvents btnNum6 As System.Windows.Forms.Button
    Friend WithEvents btnNum7 As System.Windows.Forms.Button
    Friend WithEvents btnNum8 As System.Windows.Forms.Button
    Friend WithEvents mnuEditUndo As System.Windows.Forms.MenuItem
    Friend WithEvents btnNum9 As System.Windows.Forms.Button
    Friend WithEvents btnNum0 As System.Windows.Forms.Button
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents btnHyphen As System.Windows.Forms.Button
    Friend WithEvents btnEqual As System.Windows.Forms.Button
    Friend WithEvents mnuFilePrint As System.Windows.Forms.MenuItem
    Friend WithEvents btnBslash As System.Windows.Forms.Button
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnTab As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone0 As System.Windows.Forms.Button
    Friend WithEvents mnuFileSave As System.Windows.Forms.MenuItem
    Friend WithEvents btnAlphaRone1 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone2 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone3 As System.Windows.Forms.Button
    Friend WithEvents mnuFileClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFormatFonts As System.Windows.Forms.MenuItem
    Friend WithEvents btnAlphaRone4 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone5 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone6 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone7 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone8 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone9 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone10 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRone11 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo0 As System.Windows.Forms.Button
    Friend WithEvents btnCaps As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo3 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo4 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo2 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo1 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo6 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo9 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo5 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo10 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo8 As System.Windows.Forms.Button
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRtwo7 As System.Windows.Forms.Button
    Friend WithEvents btnShiftR As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree9 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree8 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree7 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree6 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree5 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree4 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree3 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree2 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree1 As System.Windows.Forms.Button
    Friend WithEvents btnAlphaRthree0 As System.Windows.Forms.Button
    Friend WithEvents btnShiftL As System.Windows.Forms.Button
    Friend WithEvents btnSpaceBar As System.Windows.Forms.Button
    Friend WithEvents btnCtrlL As System.Windows.Forms.Button
    Friend WithEvents btnCtrlR As System.Windows.Forms.Button
    Friend WithEvents btnAltR As System.Windows.Forms.Button
    Friend WithEvents btnAltL As System.Windows.Forms.Button
    ''' <summary>
    ''' Each dialog returns DialogResult.OK only when the user confirms, and FileName is meaningful
    ''' only in that case.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtUni1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUni As System.Windows.Forms.TextBox
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    ''' <summary>
    ''' The three Timers raise Tick on the UI thread, and only while Enabled is True, at their
    ''' Interval in milliseconds.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents mnuUniConvert As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' PrintDialog and PrintDocument use the System.Drawing.Printing import. The document draws its
    ''' pages in its PrintPage event, and PrintDialog only picks printer settings.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' FontDialog returns the chosen Font in its Font property only after ShowDialog returns OK.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem

#End Region
End Class
