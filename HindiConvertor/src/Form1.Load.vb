' Prepares Form1 for use when it first loads. It fills the form's string lookup tables, sets the
' limit fields from two of them and seeds the Unicode text box. It builds arrays of key captions
' and of on-screen keyboard buttons, and applies the captions only when the keyboard combo box
' reads "Phoenetic". It then starts Timer3, shows the date, calls Get_Settings, puts the progress
' bar into the status bar and, while flag is False, disables the save, save-as and print commands.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.ApplicationServices


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once, from the form's Load event, before the form is first shown, so every table and
    ''' array below is ready before the user can type or convert.
    ''' </summary>
    Private Sub Form1_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' filepath starts as the literal "New" and not as a real path.
        filepath = "New"
        ' strKruti and strShusha both have an upper bound of 104, so each holds 105 entries and
        ' any index valid in one is valid in the other. Some entries are several characters long,
        ' such as "[k" here and "ba" or "sa" in strShusha.
        strKruti = New String(104) {" ", "k", "f", "h", "S", "s", "q", "w", ",", "A", "a", "Z", "z", "+", "`", "W", vbCrLf, "U", "L", "D", "T", "Y", "E", "O", "C", "R", "P", "X", "F", "¸", "H", "?", """", "{", "M", "[", ".", "I", "/", "'", "Ö", "<", "b", "m", "d", "[k", "g", "n", "r", "i", "j", "V", "Q", "B", "v", "N", ":", "#", "=", "Ñ", "Ø", "Ý", "|", "¡", "í", ")", "Ü", "G", "}", "Å", "K", "¼", "½", "1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "&", "]", "@", "%", "\", "-", "~", "Ÿ", "¶", "G", "ª", "c", "l", "y", "u", "e", "t", "o", "p", "x", "ç", ";"}
        strShusha = New String(104) {" ", "a", "i", "I", "O", "o", "u", "U", "e", ".", "M", "-", "`", ",", "R", "^", vbCr, "n", "s", "@", "j", "l", "m", "v", "b", "%", "c", "g", "q", "y", "B", "G", "Y", "x", "D", "#", "N", "P", "Q", "S", "J", "Z", "[", "]", "k", "K", "h", "d", "t", "p", "r", "T", "f", "z", "A", "C", "$", "É", "~", "Ì", "Ë", "Í", "V", "Ð", "_", "w", "E", "L", "W", "}", "&", "³", "´", "1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "¹", "Ê", "À", "Á", "Æ", "º", "\", "<", "F", "L", "/", "ba", "sa", "la", "na", "ma", "ja", "va", "ca", "ga", "p`", "ya"}
        ' strKrutiUni has an upper bound of 98 and strShushaUni on the next line has 99, so these
        ' two tables differ in length by one entry.
        strKrutiUni = New String(98) {" ", vbCr, "k", "h", "f", "q", "w", "s", "S", "a", "t", "Z", "B", "b", "C", "c", "d", "D", "E", "e", "F", "g", "G", "H", "i", "I", "j", "K", "z", "L", "l", "M", "m", "n", "N", "Ñ", "O", "o", "Ö", "Ø", "P", "p", "Q", "R", "r", "T", "U", "u", "Ü", "v", "V", "W", "X", "x", "Y", "y", "Ý", "z", """", "'", "-", "#", "%", "&", ")", ",", ".", "/", ":", ";", "?", "@", "[", "\", "]", "`", "{", "|", "}", "¡", "¸", "+", "<", "=", "¶", "¼", "½", "ª", "Å", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"}
        strShushaUni = New String(99) {" ", vbCrLf, "`", "a", "[", "i", "u", "U", "o", "O", "M", "ja", "-", "z", "[", "b", "ba", "k", "@", "m", "ma", "q", "h", "L", "B", "p", "P", "r", "&", "`", "s", "sa", "D", "]", "d", "C", "Ì", "v", "va", "J", "Ë", "c", "ca", "f", "%", "t", "j", "n", "na", "E", "A", "T", "^", "g", "ga", "l", "la", "Í", "`", "Y", "S", "º", "É", "Á", "¹", "w", "e", "N", "Q", "$", "ya", "G", "À", "#", "Æ", "Ê", "R", "x", "V", "W", "Ð", "y", ",", "Z", "~", "F", "³", "´", "/", "}", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"}
        ' VB's Chr(148) and Chr(147) are built from the system ANSI code page, so those two
        ' entries depend on the machine's locale settings.
        strKrutiUniC = New String(129) {" ", vbCr, "z", "v", "b", "Ã", "m", "Å", "_", ",", "d", "£", "x", "?", "³", "p", "N", "t", ">", "´", "V", "B", "M", "<", ".", "r", "F", "n", "/", "u", "i", "Q", "c", "H", "e", ";", "j", "y", "o", "'", """", "l", "g", "+", "h", "q", "w", "`", "W", "s", "S", "~", "A", "k", "a", "f", "E", "R", "C", "D", "G", "I", "J", "K", "L", "N", "O", "P", "T", "U", "V", "X", "Y", "Z", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", ")", "!", "@", "#", "$", "%", "^", "&", "*", "(", "-", "=", "+", "\", "|", ":", "{", "}", "[", "]", "¼", "½", "¨", "©", "Ø", "Ñ", "—", "¡", "Ù", "ä", "¶", "ª", "Ì", "í", "ç", "Á", "¸", "á", "â", "’", Chr(148), "¢", "æ", "‘", Chr(147), "±"}
        ' Some entries begin with ChrW(&H200B), a zero-width space, or ChrW(&H200D), a zero-width
        ' joiner. Neither renders on its own, but each makes the string one character longer than
        ' the visible text. Like strKrutiUniC, this table has 130 entries.
        strArialUnicodeMS = New String(129) {" ", vbCrLf, "्र", "अ", "इ", "ई", "उ", "ऊ", "ऋ", "ए", "क", "ख", "ग", "घ्", "ङ", "च", "छ", "ज", "झ", "ञ", "ट", "ठ", "ड", "ढ", "ण्", "त", "थ्", "द", "ध्", "न", "प", "फ", "ब", "भ्", "म", "य", "र", "ल", "व", "श्", "ष्", "स", "ह", "़", "ी", "ु", "ू", "ृ", "ॅ", "े", "ै", "्", "।", "ा", "ं", ChrW(&H200B) & "ि", "म्", "त्", "ब्", "क्", "ळ", "प्", "श्र", "ज्ञ", "स्", "छ", "व्", "च्", "ज्", "न्", "ट", "ग्", "ल्", ChrW(&H200D) & "र्", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "द्ध", "!", "/", "रु", "+", ":", "‘", "–", "’", ";", ".", "त्र", "़", "?", "द्य", "रू", "क्ष्", "द्व", "ख्", ",", "(", ")", "ो", "ौ", "क्र", "कृ", "कृ", "ँ", "त्त्", "क्त", "फ्", "्र", "द्द", "द्द", "प्र", "प्र", "य्", "ह्य", "हृ", "श्", "ष्", "े", "द्र", "श्", "ष्", ChrW(&H200D) & "र्ं"}
        ' strShushaUniC and strShushaArial both have an upper bound of 102, so they hold 103
        ' entries each, and both end with a vbTab entry.
        strShushaUniC = New String(102) {" ", "a", "i", "I", "Ý", "Ü", "O", "o", "u", "U", "e", "y", "Y", "x", "W", "V", "v", "T", "t", "s", "S", "r", "R", "q", "Q", "p", "P", "m", "l", "j", "A", "k", "K", "D", "d", "^", "]", "[", "@", "%", "$", "#", "-", "\", "?", "/", ".", "C", "c", "b", "B", "h", "G", "g", "f", "F", "N", "Z", "z", "º", "Ñ", "n", "M", "L", "Ì", "E", "Ë", "Ê", "É", "Ð", "Æ", "Â", "À", "Á", "9", "8", "7", "6", "5", "4", """", "³", "3", "2", vbCr, "¹", "1", "0", ">", "M", "<", "´", "~", "}", "`", "_", ",", ")", "&", "'", "'", "J", vbTab}
        strShushaArial = New String(102) {" ", "ा", ChrW(&H200B) & "ि", "ी", "ौ", "ो", "ै", "े", "ु", "ू", "ए", "य्", "ष्", "क्ष्", "द्व", "द्य", "व्", "ट", "त", "स्", "श्", "र", "ृ", "थ्", "ध्", "प", "प्", "म्", "ल्", "ज्", "अ", "क", "ख", "ड", "द", "ॅ", "उ", "इ", "क्", "त्", "रू", "ख्", ChrW(&H200D) & "र्", "्", "ऋ", "्र", "।", "छ", "च्", "ब्", "भ्", "ह", "घ्", "ग्", "फ", "फ्", "ण्", "ढ", "ठ", ".", "!", "न्", "ं", "ळ", "कृ", "श्र्", "क्र", ",", "रु", "ँ", "?", ";", "/", ":", "9", "8", "7", "6", "5", "4", "ष्", "(", "3", "2", vbCrLf, "–", "1", "0", "क्त", "ड", "त्त्", ")", "त्र", "ऊ", "्र", "द्द", "़", "द्ध", "ज्ञ", "‘", "’", "झ्", vbTab}
        ' These limits hold the table lengths: both are 130, because strArialUnicodeMS
        ' and strKrutiUniC are the same size. They stay equal only while those two tables keep the
        ' same length.
        uLimitKrutiUni = strArialUnicodeMS.Length
        uLimitArialUni = strKrutiUniC.Length
        ' The text box starts with two spaces, and the next line places the caret after them, at
        ' position 2, so typing begins at the end of the seeded text.
        txtUni.Text = "  "
        txtUni.SelectionStart = Len(txtUni.Text)

        ' Each caption array has the same length as the button array built from it below: 10, 12,
        ' 11 and 10. The loops take their bound from the string array and index the button array
        ' with it, so a longer string array would throw an index-out-of-range error.
        strNum = New String(9) {"०", "१", "२", "३", "४", "५", "६", "७", "८", "९"}
        strAlphaR1 = New String(11) {"थ्", "द्ध", "ए", "र", "त", "य्", "ु", "ि", "े", "प", "इ", "उ"}
        strAlphaR2 = New String(10) {"ा", "स्", "द", "फ", "ग्", "ह", "ज्", "क", "ल्", "ः", "‘"}
        strAlphaR3 = New String(9) {"ठ", "क्ष्", "च्", "व्", "ब्", "न्", "म्", "़", "।", "्र"}
        ' The S-suffixed arrays have the same lengths as their unsuffixed partners, but this
        ' handler never assigns them to buttons.
        strNumS = New String(9) {"हृ", "!", "क्", "ख्", "रू", "त्", "ॉ", "ज्ञ", "ह्", "ह्य"}
        strAlphaSR1 = New String(11) {"ध्", "द्व", "श्र्", "ृ", "ट", "ष्", "ू", "ी", "ै", "प्", "ठ्ठ", "ऊ"}
        strAlphaSR2 = New String(10) {"अ", "श्", "ड", "थ्", "घ्", "ञ्", "झ्", "ख", "ळ", ":", "‘‘"}
        strAlphaSR3 = New String(9) {"ढ", "श्", "छ", "द्य", "भ्", "ण्", "ं", "त्त्", "क्त", "ऋ"}
        ' strNote holds 13 help messages, indexed 0 to 12.
        strNote = New String(12) {"Press Ctrl+k for Keyboard Layout", "Click on Keys of Keyboard to enter text into textbox.", "Change Mode-ComboBox for toggle between Writer and Convertor", "Press Ctrl+Shift+P for Phoenetic(Shusha) Layout for typing", "Press Ctrl+Shift+R for Remington(Kruti) Layout for typing", "Press Ctrl+Shift+I for Inscript(Default) Layout for typing", "Press Ctrl+Shift+S for Shusha to Kruti Non-Unicode Convertor", "Press Ctrl+Shift+K for Kruti to Shusha Non-Unicode Convertor", "Change Mode-ComboBox for Convertor Mode", "Press Ctrl+Shift+1 for Kruti to Arial Unicode Convertor", "Press Ctrl+Shift+2 for Shusha to Arial Unicode Convertor", "Press Ctrl+Shift+K for Yogesh to Mangal Unicode Convertor", "Change Mode-ComboBox for toggle between Writer and Convertor"}
        btnNum = New Button(9) {btnNum0, btnNum1, btnNum2, btnNum3, btnNum4, btnNum5, btnNum6, btnNum7, btnNum8, btnNum9}
        btnAlphaR1 = New Button(11) {btnAlphaRone0, btnAlphaRone1, btnAlphaRone2, btnAlphaRone3, btnAlphaRone4, btnAlphaRone5, btnAlphaRone6, btnAlphaRone7, btnAlphaRone8, btnAlphaRone9, btnAlphaRone10, btnAlphaRone11}
        btnAlphaR2 = New Button(10) {btnAlphaRtwo0, btnAlphaRtwo1, btnAlphaRtwo2, btnAlphaRtwo3, btnAlphaRtwo4, btnAlphaRtwo5, btnAlphaRtwo6, btnAlphaRtwo7, btnAlphaRtwo8, btnAlphaRtwo9, btnAlphaRtwo10}
        btnAlphaR3 = New Button(9) {btnAlphaRthree0, btnAlphaRthree1, btnAlphaRthree2, btnAlphaRthree3, btnAlphaRthree4, btnAlphaRthree5, btnAlphaRthree6, btnAlphaRthree7, btnAlphaRthree8, btnAlphaRthree9}

        ' The comparison is an exact string match. For any other combo box text, the buttons keep
        ' whatever captions and fonts they already have.
        If cmbKeyboard.Text = "Phoenetic" Then

            For n = 0 To UBound(strNum)
                btnNum(n).Text = strNum(n)
                btnNum(n).ForeColor = Color.DarkBlue
                ' Each button gets its own new Font, using the form's font family at size 11.
                btnNum(n).Font = New Font(Me.Font.FontFamily, 11)

            Next

            For r1 = 0 To UBound(strAlphaR1)
                btnAlphaR1(r1).Text = strAlphaR1(r1)
                btnAlphaR1(r1).ForeColor = Color.DarkBlue
                btnAlphaR1(r1).Font = New Font(Me.Font.FontFamily, 11)

            Next

            For r2 = 0 To UBound(strAlphaR2)
                btnAlphaR2(r2).Text = strAlphaR2(r2)
                btnAlphaR2(r2).ForeColor = Color.DarkBlue
                btnAlphaR2(r2).Font = New Font(Me.Font.FontFamily, 11)

            Next

            For r3 = 0 To UBound(strAlphaR3)
                btnAlphaR3(r3).Text = strAlphaR3(r3)
                btnAlphaR3(r3).ForeColor = Color.DarkBlue
                btnAlphaR3(r3).Font = New Font(Me.Font.FontFamily, 11)
            Next

        End If

        Timer3.Start()

        ' Status Bar Update
        sbStatusDate.Text = DateTime.Today
        ' Get_Settings is called only after all of the tables, captions and the timer above have
        ' been set up.
        Get_Settings()
        ' Adding ProgressBar1 to the status bar's Controls collection makes the status bar its
        ' parent, which removes it from any container it was in before.
        sbStatusBar.Controls.Add(ProgressBar1)

        ' This block only disables controls. When flag is True, the menu items and toolbar buttons
        ' keep whatever enabled state they already had. Buttons(2) and Buttons(3) are the third
        ' and fourth toolbar buttons, because the index is zero-based.
        If flag = False Then
            mnuFileSave.Enabled = False
            mnuFileSaveAs.Enabled = False
            mnuFilePrint.Enabled = False
            ToolBar1.Buttons(2).Enabled = False
            ToolBar1.Buttons(3).Enabled = False
        End If

    End Sub
End Class
