''' <summary>
''' Print project (Print button after a calculation): the preview pages of the print dialog
''' frm_sytedex_print, a table over several pages, and printing to the PDF printer (CUPS stand-in).
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Presses Print in the main window; oAct gets the open dialog, which is closed afterwards.
    ''' </summary>
    Private Shared Sub OpenPrint(ByVal oMain As frm_sytedex_main, ByVal oAct As Action(Of frm_sytedex_print))
        ' The handler is queued before the click so that the harness timer finds it while the
        ' dialog is open. Closing the dialog with its exit button lets the click return. Callers
        ' then assert only on values their callback stored.
        WhenShown(Of frm_sytedex_print)(Sub(f)
                                            oAct(f)
                                            f.btn_Exit.PerformClick()
                                        End Sub)
        oMain.Button_PrintProject.PerformClick()
    End Sub

    ''' <summary>
    ''' The lines the dialog laid out on page p, the filled columns of each joined by " | ".
    ''' </summary>
    Private Shared Function PageLines(ByVal p As Integer) As List(Of String)
        Dim sLines As New List(Of String)
        ' Page p covers rows from (p - 1) * iResultsPerPage up to, but not including, the smaller
        ' of p * iResultsPerPage and iPrint_SPAnz, so the last page may be short. For example,
        ' with 10 rows per page and 25 rows, page 3 gives rows 20 to 24, and a page past the end
        ' gives an empty list.
        For n As Integer = (p - 1) * iResultsPerPage To Math.Min(p * iResultsPerPage, iPrint_SPAnz) - 1
            ' Only columns 1 to 7 of the row are read, and empty cells are dropped, so a label row
            ' with one value comes out as two parts, as in "Gesamtlänge L: | 1000".
            sLines.Add(String.Join(" | ", Enumerable.Range(1, 7).Select(Function(k) sPrint(n, k)).Where(Function(s) s <> "")))
        Next
        Return sLines
    End Function

    <Fact>
    Public Sub Preview_Mode1AndMode4_HoldTitleInputsCountAndTable()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Dim sPage As List(Of String) = Nothing
                Dim sLabel As String = ""
                Dim oAt As Point
                Calculate(oMain, oMain.Button_MainCalc_1, "1000", "200", "250", "25", "0", "50", "0", "50")
                OpenPrint(oMain, Sub(f)
                                     sPage = PageLines(1)
                                     sLabel = f.lbl_Page.Text
                                     oAt = f.Location
                                 End Sub)
                Assert.Equal(New Point(oMain.Left + 790, oMain.Top + 150), oAt)
                Assert.Equal("Seite 1 von 1", sLabel)
                ' The 19 lines are the title at index 0, then the inputs, the result count at 13,
                ' the column header at 15 and the three results at 16 to 18.
                Assert.Equal(19, sPage.Count)
                Assert.Equal("SYTEDEX – Modus 1: Felder gleicher Teilung entlang einer Länge", sPage(0))
                Assert.Equal("Gesamtlänge L: | 1000", sPage(3))
                Assert.Equal("Anzahl der Ergebnisse: | 3", sPage(13))
                Assert.Equal("n x T | Summe | RA1 | RA2 | Rasterpunkte", sPage(15))
                ' The first result splits the length 1000 typed in as 50 + 4 × 225 + 50.
                Assert.Equal("4 x 225 | = 900 | 50 | 50 | 5", sPage(16))
                '
                Calculate(oMain, oMain.Button_MainCalc_4, "500", "300", "100", "100", "50", "0", "0")
                OpenPrint(oMain, Sub(f) sPage = PageLines(1))
                Assert.Equal("SYTEDEX – Modus 4: Elemente und Zwischenräume um den Rand eines Rechtecks", sPage(0))
                Assert.Equal("Länge L1: | 500", sPage(3))
                Assert.Equal("Anzahl der Ergebnisse: | 1", sPage(12))
                Assert.Equal("n1 x OL | m1 x ZR | n2 x OL | m2 x ZR | RA | Achsmaß | Elemente", sPage(14))
                ' The first two columns give 3 × 100 + 2 × 100 = 500, the L1 typed in.
                Assert.Equal("3 x 100 | 2 x 100 | 2 x 100 | 1 x 100 | 0 | 200 | 10", sPage(15))
                ' The single result at index 15 is the last line, giving 16 lines.
                Assert.Equal(16, sPage.Count)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub LongList_RunsOverPagesWithTheHeaderOnEach_AndPrintsThemToThePdfPrinter()
        Dim oMain As frm_sytedex_main = StartProgram()
        Dim sPdfFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Setting the start one second back lets a file written in the same second as the start
        ' still pass the last-write-time filter below.
        Dim dStart As DateTime = DateTime.Now.AddSeconds(-1)
        Dim iPages As Integer
        Run(Sub()
                Dim sLabels As New List(Of String)
                Dim sFirstLines As New List(Of String)
                Dim iShown As Integer
                Calculate(oMain, oMain.Button_MainCalc_1, "10000", "100", "300", "1", "0", "100", "0", "100")
                OpenPrint(oMain, Sub(f)
                                     iPages = iSeitenAnz
                                     For p As Integer = 1 To iSeitenAnz
                                         ' Page 1 starts with the title and the inputs, so its
                                         ' header is at index 15; every later page must start with
                                         ' the header at index 0.
                                         sFirstLines.Add(PageLines(p)(If(p = 1, 15, 0)))
                                         sLabels.Add(f.lbl_Page.Text)
                                         ' Each label is read before moving on, so sLabels(1) is
                                         ' the label of page 2; the loop also clicks once past the
                                         ' last page.
                                         f.btn_NextPage.PerformClick()
                                     Next
                                     iShown = f.PPC_Print.StartPage
                                     ' The user sees the preview before printing.
                                     f.PPC_Print.Refresh()
                                     f.btn_Print.PerformClick()
                                 End Sub)
                Assert.InRange(iPages, 2, 20)
                Assert.All(sFirstLines, Sub(s) Assert.Equal("n x T | Summe | RA1 | RA2 | Rasterpunkte", s))
                Assert.Equal("Seite 2 von " & iPages, sLabels(1))
                ' After those clicks StartPage is iPages - 1, the zero-based index of the last
                ' page, so the click past the end leaves the preview on that page.
                Assert.Equal(iPages - 1, iShown)
                oMain.Close()
            End Sub)
        ' cups-pdf writes the job into ~/PDF a little later.
        Dim sText As String = ""
        ' The loop polls up to 60 times, half a second apart, for the first PDF in the folder
        ' written since dStart.
        For i As Integer = 1 To 60
            Dim sPdf As String = If(Directory.Exists(sPdfFolder), Directory.GetFiles(sPdfFolder, "*.pdf").FirstOrDefault(Function(s) File.GetLastWriteTime(s) >= dStart), Nothing)
            If sPdf IsNot Nothing Then
                ' The extra second gives the writer time to finish the file before it is read.
                Threading.Thread.Sleep(1000)
                ' The "-" argument sends the text to standard output, and -layout keeps the
                ' columns apart; pages come out separated by form feeds.
                Dim oRun As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & sPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                sText = oRun.StandardOutput.ReadToEnd()
                oRun.WaitForExit()
                ' Deleting the file leaves no finished job in the folder for a later run.
                File.Delete(sPdf)
                Exit For
            End If
            Threading.Thread.Sleep(500)
        Next
        ' Trimming the trailing form feed makes the split give one entry per page. If no PDF was
        ' found, sText stays empty, the split gives a single entry, and the page-count check
        ' fails.
        Dim sPdfPages() As String = sText.TrimEnd(vbFormFeed).Split(vbFormFeed)
        Assert.Equal(iPages, sPdfPages.Length)
        Assert.Contains("SYTEDEX – Modus 1", sPdfPages(0))
        For p As Integer = 1 To iPages
            ' The optional spaces in "n ?x ?T" accept extracted text that runs those parts
            ' together.
            Assert.Matches("n ?x ?T\s+Summe\s+RA1\s+RA2\s+Rasterpunkte", sPdfPages(p - 1))
            Assert.Contains("Seite " & p & " von " & iPages, sPdfPages(p - 1))
        Next
    End Sub

End Class
