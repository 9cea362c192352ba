Imports System.Drawing.Printing
Imports System.IO
Imports System.Linq

''' <summary>File > Print and Help > Help, through their hosts here: CUPS and the help viewer.</summary>
Public Class PrintAndHelpTests
    ''' <summary>
    ''' The page count comes from a PreviewPrintController, which renders the pages in memory and
    ''' does not send them to a printer. The second print must give the same count. If it continued
    ''' from where the first print stopped, it would give fewer pages.
    ''' </summary>
    <Fact>
    Public Sub PrintFillsPageAfterPageAndEachPrintStartsAtTheFirstCharacter()
        ' Module1.flag is raised only while Form1 is constructed and shown, then lowered. Later
        ' tests therefore start with it False, as TrialTests.Dispose also leaves it.
        Module1.flag = True
        Dim frm As Form1 = Opened()
        Module1.flag = False
        ' 150 numbered lines are more than one page holds, so a correct print must give at least
        ' two pages.
        frm.txtUni.Text = String.Join(vbCrLf, Enumerable.Range(1, 150).Select(Function(n) "line " & n))
        Dim preview As New PreviewPrintController
        frm.PrintDocument1.PrintController = preview
        ' Answering clicks the button captioned OK on the first modal box that File > Print opens.
        ' If no button has that caption, Click closes the box instead.
        Answering(AddressOf frm.mnuFilePrint.PerformClick, "OK")
        ' GetPreviewPageInfo has one entry per page of the most recent print through this
        ' controller.
        Dim pages As Integer = preview.GetPreviewPageInfo().Length
        Assert.True(pages > 1, pages & " page(s)")
        Answering(AddressOf frm.mnuFilePrint.PerformClick, "OK")
        Assert.Equal(pages, preview.GetPreviewPageInfo().Length)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub HelpStartsTheViewerOnTheHelpFileInTheOutputFolder()
        ' The temporary file starts empty. The script written beside it appends the working
        ' directory and its first argument into it, so the test learns the full path the viewer
        ' was given.
        Dim viewed As String = Path.GetTempFileName()
        Dim viewer As String = viewed & ".sh"
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$PWD/$1"" > " & viewed & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Dim frm As Form1 = Opened()
        frm.mnuHelp.PerformClick()
        Dim waited As Integer = 0
        ' The viewer runs as a separate process, so the test polls for at most 100 × 50 ms, about
        ' five seconds, until the file is no longer empty.
        While New FileInfo(viewed).Length = 0 AndAlso waited < 100
            Threading.Thread.Sleep(50) : waited += 1
        End While
        Dim helpFile As String = File.ReadAllText(viewed).Trim()
        Assert.Equal("parivartak.chm", Path.GetFileName(helpFile))
        Assert.True(File.Exists(helpFile))
        ' BaseDirectory ends in a slash and GetDirectoryName does not, so the slash is trimmed
        ' before the two are compared.
        Assert.Equal(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c), Path.GetDirectoryName(helpFile))
        frm.Hide()
    End Sub
End Class
