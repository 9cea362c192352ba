Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts txtUni1 into txtUni using the source and destination chosen in the combo boxes. No
    ''' two branches share a source/destination pair, so at most one runs.
    ''' </summary>
    Public Sub fnConvert()
        ProgressBar1.Visible = True
        txtUni.Enabled = False
        ' Guards every branch, so ln is never zero and the percentage division below cannot divide
        ' by zero.
        If txtUni1.Text <> "" Then
            If cmbSource.Text = "Remington(Kruti)" And cmbDestination.Text = "Phoenetic(Shusha)" Then
                If txtUni1.Text = "" Then Exit Sub
                ' Output is built by setting SelectedText. With the box emptied, each assignment
                ' inserts at the caret and moves it past the new text, so results append in order.
                txtUni.Text = ""
                ln = Len(txtUni1.Text)
                j = 0
                ProgressBar1.Maximum = ln
                ' Runs from 0 to ln inclusive. On the last pass Mid$ starts one past the end and
                ' returns an empty string.
                Do While ln >= j
                    ' Linear search where the first match wins. If a character appears twice in
                    ' the table, the lower index decides. A character with no match produces no
                    ' output and is dropped.
                    For i = 0 To UBound(strShusha)
                        If Mid$(txtUni1.Text, j + 1, 1) = strKruti(i) Then
                            txtUni.SelectedText = strShusha(i)
                            Exit For
                        End If
                    Next i
                    ' Lets the form repaint the progress bar and status text during a long
                    ' conversion. txtUni is disabled above so it cannot be edited meanwhile.
                    System.Windows.Forms.Application.DoEvents()
                    ' j never exceeds ln, which is Maximum, so Value stays in range.
                    Me.ProgressBar1.Value = j
                    ' For example, ln = 200 and j = 50 gives 25 %. Math.Round rounds halves to
                    ' even, so 12.5 shows as 12.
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
                ' Runs after the per-character pass because it merges character pairs that only
                ' exist in the mapped output.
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
                ' Reorders and merges signs in the Unicode output. It must run after the whole
                ' text is mapped, since its patterns span several mapped characters.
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
            Me.sbStatusBar.Panels(0).Text = "Status: Idle"
        End If
        ProgressBar1.Visible = False
        txtUni.Enabled = True
    End Sub
    ''' <summary>
    ''' Collapses two-character sequences in the Kruti output into single codes. Each step works on
    ''' the previous result, so order matters if the patterns are changed.
    ''' </summary>
    Sub fnReplaceSK()
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Yk", "y")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Lk", "l")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Ok", "o")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Ck", "c")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Yk", "y")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Pk", "p")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Xk", "x")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("iz", "ç")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Ek", "e")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Tk", "t")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Uk", "u")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("¸k", ";")
    End Sub
    Sub fnReplaceKS()
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Yk", "y")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Lk", "l")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Ok", "o")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Ck", "c")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Yk", "y")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Pk", "p")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Xk", "x")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("iz", "ç")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Ek", "e")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Tk", "t")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("Uk", "u")
    End Sub
    ''' <summary>
    ''' Turns the Unicode text, still in legacy visual order, into logical Unicode order. Earlier
    ''' rules create the pairs later rules look for. For example, "अाे" becomes "आे" at the first
    ''' step and then "ओ" further down.
    ''' </summary>
    Sub fnReplace()
        txt = txtUni.Text
        txtUni.Text = txt.Replace("अा", "आ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("अौ", "औ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("अो", "ओ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ाे", "ो")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ाै", "ौ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("आो", "ओ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("आौ", "औ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("एे", "ऐ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("एै", "ऎ")
        txt = txtUni.Text
        ' A virama followed by the aa sign is deleted. A legacy half form plus aa makes a full
        ' letter, so "क्ा" becomes "क".
        txtUni.Text = txt.Replace("्ा", "")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("्ो", "े")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("्ौ", "ै")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("आे", "ओ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("आै", "औ")
        txt = txtUni.Text
        ' Moves the anusvara after the e and ai signs, which is the order Unicode stores them in.
        txtUni.Text = txt.Replace("ंे", "ें")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ंै", "ैं")
        txt = txtUni.Text
        ' The short i sign comes before its consonant in legacy text, and in this output it sits
        ' behind a U+200B. These rules drop the U+200B and put the sign after the consonant:
        ' U+200B + "िक" becomes "कि". Only the consonants listed here are handled.
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िक", "कि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िख", "खि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िग", "गि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िघ", "घि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िच", "चि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िछ", "छि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िज", "जि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िझ", "झि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िट", "टि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िठ", "ठि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िड", "डि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िढ", "ढि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िण", "णि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "ित", "ति")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िथ", "थि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िद", "दि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िध", "धि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िन", "नि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िप", "पि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िब", "बि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िभ", "भि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िम", "मि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िय", "यि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िर", "रि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िल", "लि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िव", "वि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िश", "शि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िष", "षि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िस", "सि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िह", "हि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace(ChrW(&H200B) & "िफ", "फि")
        txt = txtUni.Text
        ' Must run after the U+200B rules. When the consonant is the first part of a conjunct, the
        ' i sign is moved past the virama and second consonant so it closes the conjunct: U+200B
        ' "िस्क" becomes "सिक्" at the step above, then "स्कि" here.
        txtUni.Text = txt.Replace("ि्क", "्कि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ख", "्खि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ग", "्गि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्घ", "्घि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्च", "्चि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्छ", "्छि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ज", "्जि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्झ", "्झि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ट", "्टि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ठ", "्ठि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ड", "्डि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ढ", "्ढि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ण", "्णि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्त", "्ति")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्थ", "्थि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्द", "्दि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ध", "्धि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्न", "्नि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्प", "्पि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ब", "्बि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्भ", "्भि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्म", "्मि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्य", "्यि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्र", "्रि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ल", "्लि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्व", "्वि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्श", "्शि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ष", "्षि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्स", "्सि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि्ह", "्हि")

        txt = txtUni.Text
        ' U+200D + "र्" is the reph, which legacy text writes after the syllable. This first group
        ' moves it in front of a following vowel sign so the consonant rules below can match it.
        txtUni.Text = txt.Replace("े" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्े")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ि" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ि")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ी" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ी")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ो" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ो")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ा" & ChrW(&H200D) & "र्", ChrW(&H200D) & "र्ा")

        txt = txtUni.Text
        ' Must run after the vowel-sign group. It puts the reph before the consonant and drops the
        ' U+200D: "क" + "े" + U+200D + "र्" becomes "र्के".
        txtUni.Text = txt.Replace("क" & ChrW(&H200D) & "र्", "र्क")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ख" & ChrW(&H200D) & "र्", "र्ख")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ग" & ChrW(&H200D) & "र्", "र्ग")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("घ" & ChrW(&H200D) & "र्", "र्घ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("च" & ChrW(&H200D) & "र्", "र्च")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("छ" & ChrW(&H200D) & "र्", "र्छ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ज" & ChrW(&H200D) & "र्", "र्ज")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("झ" & ChrW(&H200D) & "र्", "र्झ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ट" & ChrW(&H200D) & "र्", "र्ट")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ठ" & ChrW(&H200D) & "र्", "र्ठ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ड" & ChrW(&H200D) & "र्", "र्ड")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ढ" & ChrW(&H200D) & "र्", "र्ढ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ण" & ChrW(&H200D) & "र्", "र्ण")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("त" & ChrW(&H200D) & "र्", "र्त")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("थ" & ChrW(&H200D) & "र्", "र्थ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("द" & ChrW(&H200D) & "र्", "र्द")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ध" & ChrW(&H200D) & "र्", "र्ध")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("न" & ChrW(&H200D) & "र्", "र्न")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("प" & ChrW(&H200D) & "र्", "र्प")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ब" & ChrW(&H200D) & "र्", "र्ब")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("भ" & ChrW(&H200D) & "र्", "र्भ")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("म" & ChrW(&H200D) & "र्", "र्म")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("य" & ChrW(&H200D) & "र्", "र्य")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("र" & ChrW(&H200D) & "र्", "र्र")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ल" & ChrW(&H200D) & "र्", "र्ल")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("व" & ChrW(&H200D) & "र्", "र्व")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("श" & ChrW(&H200D) & "र्", "र्श")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ष" & ChrW(&H200D) & "र्", "र्ष")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("स" & ChrW(&H200D) & "र्", "र्स")
        txt = txtUni.Text
        txtUni.Text = txt.Replace("ह" & ChrW(&H200D) & "र्", "र्ह")

        txt = txtUni.Text
        ' The reph mark after इ is read as ई.
        txtUni.Text = txt.Replace("इ" & ChrW(&H200D) & "र्", "ई")
        txt = txtUni.Text
        ' The aa sign followed by the candra sign becomes the single candra o sign.
        txtUni.Text = txt.Replace("ाॅ", "ॉ")
    End Sub

End Class
