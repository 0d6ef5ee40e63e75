''' <summary>
''' Start, the eight calculation modes, input checks, copy, settings and the trial, through the
''' main window as the program joins it.
''' </summary>
Public Class MainTests

    ''' <summary>
    ''' Builds one comparable line from the result grid: the Value of each listed column in row
    ''' iRow, joined with " | ". The grid indexer takes the column first, so Row(grid, 0, 0, 2, 8)
    ''' reads cells (0,0), (2,0) and (8,0), giving for example "9 x 10 | 5 x 10 | 60".
    ''' </summary>
    Private Shared Function Row(ByVal oGrid As DataGridView, ByVal iRow As Integer, ParamArray iCols() As Integer) As String
        Return String.Join(" | ", iCols.Select(Function(c) CStr(oGrid(c, iRow).Value)))
    End Function

    <Fact>
    Public Sub Start_ShowsSplashGermanTextsTrialDays_AndKeepsInputsRunCountAndMaximisedWindow()
        Dim oMain As frm_sytedex_main = StartProgram()
        ' The settings file is read twice below from this folder, once after the first start and
        ' once after closing the window.
        Dim sFolder As String = sAppDataFolder
        Run(Sub()
                Assert.True(IntroShown)
                Assert.True(oMain.Visible)
                Assert.Equal("SYTEDEX", oMain.Label_Top.Text)
                Assert.Equal("Projekt", oMain.RadioButton_MainCalc.Text)
                Assert.Equal("Berechnen", oMain.Button_Calc.Text)
                Assert.Equal("Gesamtlänge L:", oMain.Label_Input1.Text)
                Assert.Equal("Shareware-Version – noch 30 Tage", oMain.Label_SW.Text)
                ' The first start counts one run and has already written it to sytedex.ini. The
                ' tab after the value pins the stored count to exactly 1, so a value such as 10 or
                ' 12 would not match.
                Assert.Equal(1, lRuns)
                Assert.Contains("Runs" & vbTab & "1" & vbTab, File.ReadAllText(sFolder & "/RasterCalc/sytedex.ini"))
                ' This input must come back on the second start through the Input rows that
                ' Ini_Save writes and Ini_Load reads into sInput.
                oMain.TextBox_Input1.Text = "2750"
                ' The title bar's maximise button, clicked as the user does. The close label ends the
                ' process (End), so the window is closed here, which saves the same way.
                GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance). _
                    Invoke(oMain.Label_W_Max, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                oMain.Close()
                Assert.Contains("Maximized" & vbTab & "1" & vbTab, File.ReadAllText(sFolder & "/RasterCalc/sytedex.ini"))
                ' The CRLF rows read back without a line feed in their first field.
                DB_Load(sFolder & "/RasterCalc/sytedex.ini", vbTab)
                ' Ini_Save writes its keys in list order, so row 1 holds the second key. A field
                ' that still carried a line feed would not equal "AutoUpdateCheck".
                Assert.Equal("AutoUpdateCheck", sDB_Field(1, 0))
            End Sub)
        oMain = StartProgram(Nothing, True)
        Run(Sub()
                ' The run count read from the file goes from 1 to 2.
                Assert.Equal(2, lRuns)
                Assert.Equal("2750", oMain.TextBox_Input1.Text)
                ' The saved Maximized flag brings the window back at the full width of the working
                ' area.
                Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width, oMain.Width)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode1_FieldsAlongALength()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_1, "1000", "200", "250", "25", "0", "50", "0", "50")
                Assert.Equal(3, oMain.DGV_Results.RowCount)
                ' Row 0 is 4 fields of 225 making 900, plus margins of 50 and 50, which gives the
                ' length of 1000 with 5 points. Row 2 fills the whole length with 5 x 200 and zero
                ' margins.
                Assert.Equal("4 x 225 | = 900 | 50 | 50 | 4 | 225 | 5", Row(oMain.DGV_Results, 0, 0, 1, 2, 3, 4, 5, 6))
                Assert.Equal("5 x 200 | = 1000 | 0 | 0", Row(oMain.DGV_Results, 2, 0, 1, 2, 3))
                Assert.Equal("Ergebnisse: 3", oMain.Label_SB_ResultCount.Text)
                ' The sketch of the selected row is drawn on the picture box.
                Dim oSketch As Bitmap = CType(oMain.PictureBox_Result_GFX.Image, Bitmap)
                ' Every pixel index p is mapped to x = p Mod Width and y = p \ Width. One pixel
                ' that differs from the background colour (254, 249, 241) is enough to prove
                ' something was drawn.
                Assert.True(Enumerable.Range(0, oSketch.Width * oSketch.Height).Any( _
                            Function(p) oSketch.GetPixel(p Mod oSketch.Width, p \ oSketch.Width) <> Color.FromArgb(254, 249, 241)))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode2_ElementsWithGaps()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_2, "1000", "100", "100", "50", "0", "0", "0", "0")
                Assert.Equal(4, oMain.DGV_Results.RowCount)
                ' Elements and gaps add up to the length: 2 x 100 + 1 x 800 = 1000, and in row 3,
                ' 7 x 100 + 6 x 50 = 1000.
                Assert.Equal("2 x 100 | 1 x 800 | 0 | 0 | 900", Row(oMain.DGV_Results, 0, 0, 1, 2, 3, 4))
                Assert.Equal("7 x 100 | 6 x 50 | 150", Row(oMain.DGV_Results, 3, 0, 1, 4))
                ' Nine elements leave gaps of 0 to 12.5 within the margins: one step, 9 x 100 and 8 x 10,
                ' is the 31st result.
                Calculate(oMain, oMain.Button_MainCalc_2, "1000", "100", "100", "10", "0", "50", "0", "50")
                Assert.Equal("Ergebnisse: 31", oMain.Label_SB_ResultCount.Text)
                ' Bars that scale to less than one pixel are still drawn.
                Calculate(oMain, oMain.Button_MainCalc_2, "100000", "10", "10", "10", "49000", "49000", "49000", "49000")
                ' With margins of 49000 only one result remains, and its tiny bars must be drawn
                ' without failing.
                Assert.Equal(1, oMain.DGV_Results.RowCount)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode3_PointsAroundARectangle()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_3, "100", "60", "10", "20", "10", "5", "5")
                Assert.Equal(1, oMain.DGV_Results.RowCount)
                ' 9 steps of 10 plus margins of 5 and 5 give 100, and 5 steps plus the margins
                ' give 60. That puts 10 points on each long side and 6 on each short side; with
                ' shared corners the count is 2 x 10 + 2 x 6 - 4 = 28.
                Assert.Equal("9 x 10 | = 90 | 5 x 10 | = 50 | 5 | 28", Row(oMain.DGV_Results, 0, 0, 1, 2, 3, 4, 8))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode4_OpeningsAndSpacersAroundARectangle()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_4, "500", "300", "100", "100", "50", "0", "0")
                Assert.Equal(1, oMain.DGV_Results.RowCount)
                ' Along 500, 3 openings and 2 spacers of 100 take 300 + 200. Along 300, 2 openings
                ' and 1 spacer take 200 + 100.
                Assert.Equal("3 x 100 | 2 x 100 | 2 x 100 | 1 x 100 | 0 | 200 | 10", Row(oMain.DGV_Results, 0, 0, 1, 2, 3, 4, 5, 12))
                ' With four openings the smallest spacer allowed by the margins is below one step,
                ' so the spacers start at one step: 10, 20 and 30.
                Calculate(oMain, oMain.Button_MainCalc_4, "500", "500", "100", "100", "10", "0", "45")
                Assert.Equal("Ergebnisse: 18", oMain.Label_SB_ResultCount.Text)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode5_FullGridOfPoints()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_5, "100", "60", "10", "20", "10", "5", "5")
                ' The same input as mode 3, now filling the whole grid: 10 x 6 = 60 points.
                Assert.Equal("9 x 10 | 5 x 10 | 60", Row(oMain.DGV_Results, 0, 0, 2, 8))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode6_FullGridOfOpenings()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_6, "500", "300", "100", "100", "50", "0", "0")
                ' 3 openings by 2 openings give 6.
                Assert.Equal("3 x 100 | 2 x 100 | 6", Row(oMain.DGV_Results, 0, 0, 2, 12))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode7_GoldenSection_WithMoreDecimals()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_GS, "100")
                ' 100 x 0.618 gives 61.80, and the rest is 38.20, shown with the default 2
                ' decimals.
                Assert.Equal("100 | 61.80 | 38.20", Row(oMain.DGV_Results, 0, 0, 1, 2))
                oMain.btn_Dec_Plus.PerformClick()
                Assert.Equal("3", oMain.lbl_Dec.Text)
                ' The plus button raises the decimals to 3, and the rows already shown are
                ' reformatted.
                Assert.Equal("100 | 61.803 | 38.197", Row(oMain.DGV_Results, 0, 0, 1, 2))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Mode8_GoldenSequence_WithFewerDecimals()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_GZF, "100")
                ' Row 6 is step 0 with factor 1 and value 100. Six steps lie above it and six
                ' below, which makes 13 rows; step 6 has factor 17.94, the sixth power of the
                ' golden ratio, giving 1794.43.
                Assert.Equal(13, oMain.DGV_Results.RowCount)
                Assert.Equal("6 | 17.94 | 1794.43", Row(oMain.DGV_Results, 0, 0, 1, 2))
                Assert.Equal("0 | 1 | 100", Row(oMain.DGV_Results, 6, 0, 1, 2))
                oMain.btn_Dec_Minus.PerformClick()
                ' Fewer decimals reformat the rows already shown, here to one decimal.
                Assert.Equal("6 | 17.9 | 1794.4", Row(oMain.DGV_Results, 0, 0, 1, 2))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub InputError_MarksTheBox_AndNoResultIsReported()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_1, "0", "200", "250", "25", "0", "50", "0", "50")
                Assert.Equal({"SYTEDEX – Eingabefehler|Bitte überprüfen Sie den markierten Eingabewert."}, Messages)
                ' The rejected length is replaced by "1" and its single character is selected,
                ' which marks the box.
                Assert.Equal("1", oMain.TextBox_Input1.Text)
                Assert.Equal(1, oMain.TextBox_Input1.SelectionLength)
                Assert.Equal(0, oMain.DGV_Results.RowCount)
                ' A value below one written with a comma keeps its value when focus leaves the box.
                oMain.TextBox_Input4.Focus()
                oMain.TextBox_Input4.Text = "0,5"
                oMain.TextBox_Input1.Focus()
                ' The comma is turned into a decimal point, so the value stays 0.5 and is not
                ' lost.
                Assert.Equal("0.5", oMain.TextBox_Input4.Text)
                Messages.Clear()
                Calculate(oMain, oMain.Button_MainCalc_1, "1000", "300", "310", "5", "0", "0", "0", "0")
                ' Field sizes from 300 to 310 in steps of 5 give no result for a length of 1000,
                ' and the user is told so.
                Assert.Equal({"SYTEDEX – Kein Ergebnis|Mit diesen Eingabewerten gibt es kein Ergebnis."}, Messages)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub LongRuns_CancelStops_AndOver99999ResultsAreCutWithMessage54()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                ' The timer presses the cancel button half a second into a calculation that would
                ' otherwise run long.
                Dim oCancel As New System.Windows.Forms.Timer With {.Interval = 500}
                AddHandler oCancel.Tick, Sub()
                                             oCancel.Stop()
                                             oMain.Button_XCalc.PerformClick()
                                         End Sub
                oCancel.Start()
                Dim oClock As Stopwatch = Stopwatch.StartNew()
                Calculate(oMain, oMain.Button_MainCalc_2, "20000", "100", "1000", "0.1", "0", "0", "0", "0")
                ' The cancelled run has to end well inside 20 seconds, with no rows and no
                ' message.
                Assert.InRange(oClock.ElapsedMilliseconds, 0, 20000)
                Assert.Equal(0, oMain.DGV_Results.RowCount)
                Assert.False(oMain.Button_XCalc.Visible)
                Assert.Empty(Messages)
                Calculate(oMain, oMain.Button_MainCalc_1, "100000", "100", "200", "0.1", "0", "10000", "0", "10000")
                Assert.Equal({"SYTEDEX – Ergebnisse|Es gibt mehr als 99.999 Ergebnisse." & vbCrLf & "Die Liste wurde bei 99.999 Ergebnissen abgeschnitten." & vbCrLf & "Bitte schränken Sie die Eingabewerte ein."}, Messages)
                ' The status bar marks the cut list with ">99999" and does not show an exact
                ' count.
                Assert.Equal("Ergebnisse: >99999", oMain.Label_SB_ResultCount.Text)
                Assert.Equal(8, oMain.DGV_Results.RowCount)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Copy_PutsTheTabSeparatedProjectOnTheClipboard()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Calculate(oMain, oMain.Button_MainCalc_1, "1000", "200", "250", "25", "0", "50", "0", "50")
                oMain.Button_CopyProject.PerformClick()
                Assert.Equal({"SYTEDEX – Kopieren|Das Projekt wurde in die Zwischenablage kopiert."}, Messages)
                Dim sText As String = Clipboard.GetText()
                Assert.StartsWith("SYTEDEX – Modus 1: Felder gleicher Teilung entlang einer Länge" & vbTab, sText)
                Assert.Contains("Gesamtlänge L:" & vbTab & "1000" & vbTab, sText)
                Assert.Contains("Anzahl der Ergebnisse:" & vbTab & "3" & vbTab, sText)
                Assert.Contains("n x T" & vbTab & "Summe" & vbTab & "RA1" & vbTab & "RA2" & vbTab & "Rasterpunkte", sText)
                ' The copied project holds every result, including 4 x 250 with zero margins,
                ' which the input margins from 0 to 50 allow.
                Assert.Contains("4 x 250" & vbTab & "= 1000" & vbTab & "0" & vbTab & "0" & vbTab & "5" & vbTab, sText)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Settings_EnglishOnApply_CancelKeepsGerman()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                WhenShown(Of frm_sytedex_settings)(Sub(f)
                                                        f.ComboBox_Language.SelectedItem = "english"
                                                        Assert.Equal("General settings", f.lbl_Head.Text)
                                                        ' Leaving with the exit button drops the English
                                                        ' choice, so the language and the loaded texts below
                                                        ' stay German.
                                                        f.btn_Exit.PerformClick()
                                                    End Sub)
                oMain.Button_Settings_General.PerformClick()
                Assert.Equal("de", sLanguage)
                Assert.Equal("Berechnen", sLX_General(32))
                WhenShown(Of frm_sytedex_settings)(Sub(f)
                                                        f.ComboBox_Language.SelectedItem = "english"
                                                        f.btn_Apply.PerformClick()
                                                    End Sub)
                oMain.Button_Settings_General.PerformClick()
                Assert.Equal("Calculate", oMain.Button_Calc.Text)
                Assert.Equal("Help", oMain.RadioButton_Help.Text)
                Assert.Equal("Total length L:", oMain.Label_Input1.Text)
                ' Apply switches the whole main window to English and saves the language in
                ' sytedex.ini.
                Assert.Contains("Language" & vbTab & "en" & vbTab, File.ReadAllText(sAppDataFolder & "/RasterCalc/sytedex.ini"))
                ' A settings file that cannot be written is reported.
                File.Delete(sAppDataFolder & "/RasterCalc/sytedex.ini")
                ' A directory at the file's path makes writing sytedex.ini fail.
                Directory.CreateDirectory(sAppDataFolder & "/RasterCalc/sytedex.ini")
                Messages.Clear()
                ' Applied from the dialog's own loop, so the harness's timer can close the message box.
                WhenShown(Of frm_sytedex_settings)(Sub(f) f.BeginInvoke(New MethodInvoker(Sub() f.btn_Apply.PerformClick())))
                oMain.Button_Settings_General.PerformClick()
                ' The message comes in English because English was applied above.
                Assert.Equal({"SYTEDEX - I/O error|The file  " & sAppDataFolder & "\RasterCalc\sytedex.ini  could not be opened!"}, Messages)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Trial_After30Days_CalculateDoesNothing()
        ' A first start 31 days back lies past the 30-day trial, so the program starts as expired.
        Dim oMain As frm_sytedex_main = StartProgram(IniWith("Runs", "5", "TStamp", Now.AddDays(-31).ToShortDateString()))
        Run(Sub()
                Assert.True(bExpired)
                Assert.Equal("Shareware-Version – Testzeitraum abgelaufen", oMain.Label_SW.Text)
                Calculate(oMain, oMain.Button_MainCalc_1, "1000", "200", "250", "25", "0", "50", "0", "50")
                Assert.Equal(0, oMain.DGV_Results.RowCount)
                Assert.Empty(Messages)
                oMain.Close()
                ' bExpired is a module-wide field, so it is cleared here to keep the expired state
                ' out of later tests in the same process.
                bExpired = False
            End Sub)
    End Sub

End Class
