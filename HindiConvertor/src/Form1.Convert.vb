' Converts the text in txtUni1 from the encoding chosen in cmbSource to the one chosen in
' cmbDestination and writes the result into txtUni. fnConvert walks the input one character at a
' time, finds that character in one lookup array and appends the entry at the same index of a
' parallel array. After that pass, a replacement routine can rewrite the output: fnReplaceSK when
' converting to Kruti, fnReplace when converting to Unicode. The lookup arrays and the counters
' ln, j and i belong to the form, so the arrays must be filled before fnConvert runs. ProgressBar1
' and the first status bar panel report progress while the conversion runs.
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' At most one of the five branches runs, because each one tests a different source/destination
    ''' pair. An unsupported pair converts nothing and only resets the status text. txtUni stays
    ''' disabled while text is appended to it and is re-enabled at the end.
    ''' </summary>
    Public Sub fnConvert()
        ProgressBar1.Visible = True
        txtUni.Enabled = False
        ' Empty input skips every branch, which also keeps ln above zero for the percentage
        ' divisions below.
        If txtUni1.Text <> "" Then
            If cmbSource.Text = "Remington(Kruti)" And cmbDestination.Text = "Phoenetic(Shusha)" Then
                If txtUni1.Text = "" Then Exit Sub
                ' Clearing the box leaves the caret at the end, so each SelectedText assignment
                ' below appends its text.
                txtUni.Text = ""
                ' ln, j and i are not declared in this method, so every branch overwrites the same
                ' form-level counters.
                ln = Len(txtUni1.Text)
                j = 0
                ProgressBar1.Maximum = ln
                ' j runs from 0 to ln inclusive, so the loop makes ln + 1 passes and
                ' ProgressBar1.Value reaches Maximum on the last one. On that last pass Mid$ reads
                ' past the end and returns an empty string.
                Do While ln >= j
                    ' This is a linear search of parallel arrays: index i in strKruti pairs with
                    ' index i in strShusha, and the first match wins. A character with no match is
                    ' left out of the output. The bound comes from strShusha, so strKruti must be
                    ' at least as long.
                    For i = 0 To UBound(strShusha)
                        If Mid$(txtUni1.Text, j + 1, 1) = strKruti(i) Then
                            txtUni.SelectedText = strShusha(i)
                            Exit For
                        End If
                    Next i
                    ' Lets the form repaint and handle messages between characters, so the
                    ' progress bar and status text visibly update.
                    System.Windows.Forms.Application.DoEvents()
                    Me.ProgressBar1.Value = j
                    ' Shows the share of characters done. For example, ln = 200 and j = 50 gives
                    ' Math.Round(50 * 100 / 200) = 25, shown as "Processing ...25 %".
                    Me.sbStatusBar.Panels(0).Text = "Processing ..." & Math.Round(ProgressBar1.Value * 100 / ln) & " %"
                    j = j + 1
                Loop
                ProgressBar1.Visible = False
            End If
            If cmbSource.Text = "Phoenetic(Shusha)" And cmbDestination.Text = "Remington(Kruti)" Then
                If txtUni1.Text = "" Then Exit Sub
                txtUni.Text = ""
                ln = Len(txtUni1.Text)
                j = 0
                ProgressBar1.Maximum = ln
                Do While ln >= j
                    For i = 0 To UBound(strShusha)
                        ' Uses the same tables as the first branch, read the other way: a match in
                        ' strShusha emits the strKruti entry at the same index.
                        If Mid$(txtUni1.Text, j + 1, 1) = strShusha(i) Then
                            txtUni.SelectedText = strKruti(i)
                            Exit For
                        End If
                    Next i
                    System.Windows.Forms.Application.DoEvents()
                    Me.ProgressBar1.Value = j
                    Me.sbStatusBar.Panels(0).Text = "Processing ..." & Math.Round(ProgressBar1.Value * 100 / ln) & " %"
                    j = j + 1
                Loop
                ' Merges pairs of output characters into one, so it has to run after the loop has
                ' produced the whole text.
                fnReplaceSK()
                ProgressBar1.Visible = False
            End If
            If cmbSource.Text = "Phoenetic(Shusha)" And cmbDestination.Text = "Unicode(Arial)" Then
                If txtUni1.Text = "" Then Exit Sub
                txtUni.Text = ""
                ln = Len(txtUni1.Text)
                j = 0
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = ln
                Do While ln >= j
                    ' Mid$ extracts a single character, so only strShushaUniC entries of exactly
                    ' one character can ever match.
                    For i = 0 To UBound(strShushaUniC)
                        If Mid$(txtUni1.Text, j + 1, 1) = strShushaUniC(i) Then
                            txtUni.SelectedText = strShushaArial(i)
                            Exit For
                        End If
                    Next i
                    Me.ProgressBar1.Value = j
                    Me.sbStatusBar.Panels(0).Text = "Processing ..." & Math.Round(ProgressBar1.Value * 100 / ln) & " %"
                    j = j + 1
                Loop
                ' The one-to-one lookup cannot produce merged vowels, reordered vowel signs or
                ' reph, so fnReplace rewrites those sequences afterwards.
                fnReplace()
                ProgressBar1.Visible = False
            End If
            If cmbSource.Text = "Remington(Kruti)" And cmbDestination.Text = "Unicode(Arial)" Then
                If txtUni1.Text = "" Then Exit Sub
                txtUni.Text = ""
                ln = Len(txtUni1.Text)
                j = 0
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = ln
                Do While ln >= j
                    ' The UBound of strKrutiUniC also bounds the index into strArialUnicodeMS, so
                    ' the two arrays must line up entry for entry.
                    For i = 0 To UBound(strKrutiUniC)
                        If Mid$(txtUni1.Text, j + 1, 1) = strKrutiUniC(i) Then
                            txtUni.SelectedText = strArialUnicodeMS(i)
                            Exit For
                        End If
                    Next i
                    System.Windows.Forms.Application.DoEvents()
                    Me.ProgressBar1.Value = j
                    Me.sbStatusBar.Panels(0).Text = "Processing ..." & Math.Round(ProgressBar1.Value * 100 / ln) & " %"
                    j = j + 1
                Loop
                fnReplace()
                ProgressBar1.Visible = False
            End If
            If cmbSource.Text = "Unicode(Arial)" And cmbDestination.Text = "Remington(Kruti)" Then
                If txtUni1.Text = "" Then Exit Sub
                txtUni.Text = ""
                ln = Len(txtUni1.Text)
                j = 0
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = ln
                Do While ln >= j
                    For i = 0 To UBound(strKrutiUniC)
                        ' Reverse lookup on the Kruti-to-Unicode tables, one input character at a
                        ' time, with no replacement pass afterwards.
                        If Mid$(txtUni1.Text, j + 1, 1) = strArialUnicodeMS(i) Then
                            txtUni.SelectedText = strKrutiUniC(i)
                            Exit For
                        End If
                    Next i
                    System.Windows.Forms.Application.DoEvents()
                    Me.ProgressBar1.Value = j
                    Me.sbStatusBar.Panels(0).Text = "Processing ..." & Math.Round(ProgressBar1.Value * 100 / ln) & " %"
                    j = j + 1
                Loop
                ProgressBar1.Visible = False
            End If
            ' Reached whether or not a branch ran.
            Me.sbStatusBar.Panels(0).Text = "Status: Idle"
        End If
        ProgressBar1.Visible = False
        txtUni.Enabled = True
    End Sub
    ''' <summary>
    ''' Each Replace reassigns the whole text, so the rules apply in order and each one sees the
    ''' results of the earlier ones. For example, "Ok" becomes "o".
    ''' </summary>
    Sub fnReplaceSK()
        txtUni.Text = txtUni.Text.Replace("Yk", "y")
        txtUni.Text = txtUni.Text.Replace("Lk", "l")
        txtUni.Text = txtUni.Text.Replace("Ok", "o")
        txtUni.Text = txtUni.Text.Replace("Ck", "c")
        txtUni.Text = txtUni.Text.Replace("Yk", "y")
        txtUni.Text = txtUni.Text.Replace("Pk", "p")
        txtUni.Text = txtUni.Text.Replace("Xk", "x")
        ' This is the only rule whose second character is not "k".
        txtUni.Text = txtUni.Text.Replace("iz", "ç")
        txtUni.Text = txtUni.Text.Replace("Ek", "e")
        txtUni.Text = txtUni.Text.Replace("Tk", "t")
        txtUni.Text = txtUni.Text.Replace("Uk", "u")
        ' fnReplaceKS has every other rule of this method but not this one.
        txtUni.Text = txtUni.Text.Replace("¸k", ";")
    End Sub
    ''' <summary>
    ''' Has the same rules as fnReplaceSK except the "¸k" rule. fnConvert does not call it.
    ''' </summary>
    Sub fnReplaceKS()
        txtUni.Text = txtUni.Text.Replace("Yk", "y")
        txtUni.Text = txtUni.Text.Replace("Lk", "l")
        txtUni.Text = txtUni.Text.Replace("Ok", "o")
        txtUni.Text = txtUni.Text.Replace("Ck", "c")
        txtUni.Text = txtUni.Text.Replace("Yk", "y")
        txtUni.Text = txtUni.Text.Replace("Pk", "p")
        txtUni.Text = txtUni.Text.Replace("Xk", "x")
        txtUni.Text = txtUni.Text.Replace("iz", "ç")
        txtUni.Text = txtUni.Text.Replace("Ek", "e")
        txtUni.Text = txtUni.Text.Replace("Tk", "t")
        txtUni.Text = txtUni.Text.Replace("Uk", "u")
    End Sub
    ''' <summary>
    ''' Runs an ordered chain of rewrites on the Unicode output. Each rule reassigns txtUni.Text, so
    ''' later rules see earlier results and the groups below must keep their order.
    ''' </summary>
    Sub fnReplace()
        ' Joins an independent अ with the vowel sign after it. Because this runs before the आो
        ' rule, the three characters अ ा ो become आो here and then ओ further down.
        txtUni.Text = txtUni.Text.Replace("अा", "आ")
        txtUni.Text = txtUni.Text.Replace("अौ", "औ")
        txtUni.Text = txtUni.Text.Replace("अो", "ओ")
        ' An aa sign followed by an e or ai sign merges into the o or au sign.
        txtUni.Text = txtUni.Text.Replace("ाे", "ो")
        txtUni.Text = txtUni.Text.Replace("ाै", "ौ")
        txtUni.Text = txtUni.Text.Replace("आो", "ओ")
        txtUni.Text = txtUni.Text.Replace("आौ", "औ")
        txtUni.Text = txtUni.Text.Replace("एे", "ऐ")
        txtUni.Text = txtUni.Text.Replace("एै", "ऎ")
        ' Deletes a virama together with the aa sign after it, so a half consonant plus aa becomes
        ' the full consonant: क्ा becomes क.
        txtUni.Text = txtUni.Text.Replace("्ा", "")
        ' A virama plus the o sign becomes the e sign on the full consonant: क्ो becomes के.
        txtUni.Text = txtUni.Text.Replace("्ो", "े")
        txtUni.Text = txtUni.Text.Replace("्ौ", "ै")
        txtUni.Text = txtUni.Text.Replace("आे", "ओ")
        txtUni.Text = txtUni.Text.Replace("आै", "औ")
        ' Puts the anusvara after the vowel sign, the order in which Unicode stores them.
        txtUni.Text = txtUni.Text.Replace("ंे", "ें")
        txtUni.Text = txtUni.Text.Replace("ंै", "ैं")
        ' The i sign arrives before its consonant, marked by a zero-width space (U+200B). This
        ' group drops the marker and moves the sign after the consonant: U+200B ि क becomes कि.
        ' For consonants not listed, the marker and the leading sign stay as they are.
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िक", "कि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िख", "खि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िग", "गि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िघ", "घि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िच", "चि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िछ", "छि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िज", "जि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िझ", "झि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िट", "टि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िठ", "ठि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िड", "डि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िढ", "ढि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िण", "णि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "ित", "ति")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िथ", "थि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िद", "दि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िध", "धि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िन", "नि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िप", "पि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िब", "बि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िभ", "भि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िम", "मि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िय", "यि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िर", "रि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िल", "लि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िव", "वि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िश", "शि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िष", "षि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िस", "सि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िह", "हि")
        txtUni.Text = txtUni.Text.Replace(ChrW(&H200B) & "िफ", "फि")
        ' An i sign in front of a virama and a consonant moves after that consonant, closing the
        ' conjunct: स ि ् थ becomes स्थि. This runs after the U+200B group, so cases with the
        ' marker are already rewritten.
        txtUni.Text = txtUni.Text.Replace("ि्क", "्कि")
        txtUni.Text = txtUni.Text.Replace("ि्ख", "्खि")
        txtUni.Text = txtUni.Text.Replace("ि्ग", "्गि")
        txtUni.Text = txtUni.Text.Replace("ि्घ", "्घि")
        txtUni.Text = txtUni.Text.Replace("ि्च", "्चि")
        txtUni.Text = txtUni.Text.Replace("ि्छ", "्छि")
        txtUni.Text = txtUni.Text.Replace("ि्ज", "्जि")
        txtUni.Text = txtUni.Text.Replace("ि्झ", "्झि")
        txtUni.Text = txtUni.Text.Replace("ि्ट", "्टि")
        txtUni.Text = txtUni.Text.Replace("ि्ठ", "्ठि")
        txtUni.Text = txtUni.Text.Replace("ि्ड", "्डि")
        txtUni.Text = txtUni.Text.Replace("ि्ढ", "्ढि")
        txtUni.Text = txtUni.Text.Replace("ि्ण", "्णि")
        txtUni.Text = txtUni.Text.Replace("ि्त", "्ति")
        txtUni.Text = txtUni.Text.Replace("ि्थ", "्थि")
        txtUni.Text = txtUni.Text.Replace("ि्द", "्दि")
        txtUni.Text = txtUni.Text.Replace("ि्ध", "्धि")
        txtUni.Text = txtUni.Text.Replace("ि्न", "्नि")
        txtUni.Text = txtUni.Text.Replace("ि्प", "्पि")
        txtUni.Text = txtUni.Text.Replace("ि्ब", "्बि")
        txtUni.Text = txtUni.Text.Replace("ि्भ", "्भि")
        txtUni.Text = txtUni.Text.Replace("ि्म", "्मि")
        txtUni.Text = txtUni.Text.Replace("ि्य", "्यि")
        txtUni.Text = txtUni.Text.Replace("ि्र", "्रि")
        txtUni.Text = txtUni.Text.Replace("ि्ल", "्लि")
        txtUni.Text = txtUni.Text.Replace("ि्व", "्वि")
        txtUni.Text = txtUni.Text.Replace("ि्श", "्शि")
        txtUni.Text = txtUni.Text.Replace("ि्ष", "्षि")
        txtUni.Text = txtUni.Text.Replace("ि्स", "्सि")
        txtUni.Text = txtUni.Text.Replace("ि्ह", "्हि")

        ' A vowel sign followed by a zero-width joiner (U+200D) and र् is moved after र्. This
        ' leaves the consonant before it directly next to the joiner for the next group. Only
        ' these five signs are moved.
        txtUni.Text = txtUni.Text.Replace("े" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्े")
        txtUni.Text = txtUni.Text.Replace("ि" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ि")
        txtUni.Text = txtUni.Text.Replace("ी" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ी")
        txtUni.Text = txtUni.Text.Replace("ो" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ो")
        txtUni.Text = txtUni.Text.Replace("ा" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ा")

        ' A consonant followed by U+200D and र् becomes र् plus the consonant, and the joiner is
        ' dropped. Traced together with the group above: क ि U+200D र् first becomes क U+200D र्
        ' ि, then र्कि.
        txtUni.Text = txtUni.Text.Replace("क" & ChrW(&H200D) & "र्", "र्क")
        txtUni.Text = txtUni.Text.Replace("ख" & ChrW(&H200D) & "र्", "र्ख")
        txtUni.Text = txtUni.Text.Replace("ग" & ChrW(&H200D) & "र्", "र्ग")
        txtUni.Text = txtUni.Text.Replace("घ" & ChrW(&H200D) & "र्", "र्घ")
        txtUni.Text = txtUni.Text.Replace("च" & ChrW(&H200D) & "र्", "र्च")
        txtUni.Text = txtUni.Text.Replace("छ" & ChrW(&H200D) & "र्", "र्छ")
        txtUni.Text = txtUni.Text.Replace("ज" & ChrW(&H200D) & "र्", "र्ज")
        txtUni.Text = txtUni.Text.Replace("झ" & ChrW(&H200D) & "र्", "र्झ")
        txtUni.Text = txtUni.Text.Replace("ट" & ChrW(&H200D) & "र्", "र्ट")
        txtUni.Text = txtUni.Text.Replace("ठ" & ChrW(&H200D) & "र्", "र्ठ")
        txtUni.Text = txtUni.Text.Replace("ड" & ChrW(&H200D) & "र्", "र्ड")
        txtUni.Text = txtUni.Text.Replace("ढ" & ChrW(&H200D) & "र्", "र्ढ")
        txtUni.Text = txtUni.Text.Replace("ण" & ChrW(&H200D) & "र्", "र्ण")
        txtUni.Text = txtUni.Text.Replace("त" & ChrW(&H200D) & "र्", "र्त")
        txtUni.Text = txtUni.Text.Replace("थ" & ChrW(&H200D) & "र्", "र्थ")
        txtUni.Text = txtUni.Text.Replace("द" & ChrW(&H200D) & "र्", "र्द")
        txtUni.Text = txtUni.Text.Replace("ध" & ChrW(&H200D) & "र्", "र्ध")
        txtUni.Text = txtUni.Text.Replace("न" & ChrW(&H200D) & "र्", "र्न")
        txtUni.Text = txtUni.Text.Replace("प" & ChrW(&H200D) & "र्", "र्प")
        txtUni.Text = txtUni.Text.Replace("ब" & ChrW(&H200D) & "र्", "र्ब")
        txtUni.Text = txtUni.Text.Replace("भ" & ChrW(&H200D) & "र्", "र्भ")
        txtUni.Text = txtUni.Text.Replace("म" & ChrW(&H200D) & "र्", "र्म")
        txtUni.Text = txtUni.Text.Replace("य" & ChrW(&H200D) & "र्", "र्य")
        txtUni.Text = txtUni.Text.Replace("र" & ChrW(&H200D) & "र्", "र्र")
        txtUni.Text = txtUni.Text.Replace("ल" & ChrW(&H200D) & "र्", "र्ल")
        txtUni.Text = txtUni.Text.Replace("व" & ChrW(&H200D) & "र्", "र्व")
        txtUni.Text = txtUni.Text.Replace("श" & ChrW(&H200D) & "र्", "र्श")
        txtUni.Text = txtUni.Text.Replace("ष" & ChrW(&H200D) & "र्", "र्ष")
        txtUni.Text = txtUni.Text.Replace("स" & ChrW(&H200D) & "र्", "र्स")
        txtUni.Text = txtUni.Text.Replace("ह" & ChrW(&H200D) & "र्", "र्ह")

        ' इ followed by U+200D and र् becomes ई.
        txtUni.Text = txtUni.Text.Replace("इ" & ChrW(&H200D) & "र्", "ई")
        ' An aa sign followed by the candra sign becomes the single candra o sign ॉ.
        txtUni.Text = txtUni.Text.Replace("ाॅ", "ॉ")
    End Sub

End Class
