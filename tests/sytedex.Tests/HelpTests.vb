Imports System.Reflection

''' <summary>
''' The Help bar's handbook, licence text, homepage and e-mail, the About links (all handed to the
''' opener stand-in stubs/xdg-open) and the title bar press (the user32 stand-in stubs/user32.c).
''' </summary>
Public Class HelpTests

    Private Shared ReadOnly sLog As String = Environment.GetEnvironmentVariable("SYTEDEX_OPEN_LOG")

    Private Shared Function LogCount() As Integer
        Return If(File.Exists(sLog), File.ReadAllLines(sLog).Length, 0)
    End Function

    ''' <summary>
    ''' The iCount requests recorded after the first iBefore, sorted: each opener is a child process,
    ''' so the lines may come a moment later and in any order.
    ''' </summary>
    Private Shared Function Opened(ByVal iBefore As Integer, ByVal iCount As Integer) As String()
        For i As Integer = 1 To 50
            If LogCount() >= iBefore + iCount Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return File.ReadAllLines(sLog).Skip(iBefore).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray()
    End Function

    <Fact>
    Public Sub HandbookByF1AndButton_AndLicenceText_OpenTheShippedDocumentOfTheLanguageInUse()
        Dim iBefore As Integer = LogCount()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                ' F1 arrives as a key message at the control with the focus; KeyPreview hands it to the form.
                oMain.TextBox_Input1.Focus()
                GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance). _
                    Invoke(oMain.TextBox_Input1, {Message.Create(oMain.TextBox_Input1.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero)})
                oMain.RadioButton_Help.Checked = True
                oMain.Button_Help_Handbook.PerformClick()
                oMain.Button_Help_EULA.PerformClick()
                oMain.Close()
            End Sub)
        Dim sHandbook As String = Path.Combine(Application.StartupPath, "doc", "handbook_de.txt")
        Dim sLicence As String = Path.Combine(Application.StartupPath, "doc", "license_de.txt")
        Assert.Equal({sHandbook, sHandbook, sLicence}, Opened(iBefore, 3))
        Assert.StartsWith("SYTEDEX 4 - Handbuch", File.ReadAllText(sHandbook).TrimStart(ChrW(&HFEFF)))
        Assert.StartsWith("SYTEDEX 4 - Lizenzvertrag", File.ReadAllText(sLicence).TrimStart(ChrW(&HFEFF)))

        iBefore = LogCount()
        oMain = StartProgram(IniWith("Language", "en"))
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                oMain.Button_Help_EULA.PerformClick()
                oMain.Close()
            End Sub)
        Dim sLicenceEn As String = Path.Combine(Application.StartupPath, "doc", "license_en.txt")
        Assert.Equal({sLicenceEn}, Opened(iBefore, 1))
        Assert.StartsWith("SYTEDEX 4 - Licence agreement", File.ReadAllText(sLicenceEn))
    End Sub

    <Fact>
    Public Sub HomepageEMailAndTheAboutLinks_OpenTheirAddresses()
        Dim iBefore As Integer = LogCount()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                oMain.Button_Help_HP_lormelin.PerformClick()
                oMain.Button_Help_Mail_lormelin.PerformClick()
                WhenShown(Of frm_sytedex_info)(Sub(f)
                                                    ' A LinkLabel has no PerformClick: its LinkClicked event is raised as a click does.
                                                    Dim oClick As MethodInfo = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                    For Each oLink As LinkLabel In {f.LinkLabel_Web, f.LinkLabel_News, f.LinkLabel_Email}
                                                        oClick.Invoke(oLink, {New LinkLabelLinkClickedEventArgs(oLink.Links(0))})
                                                    Next
                                                    f.Button_OK.PerformClick()
                                                End Sub)
                oMain.Button_Help_About_SYTEDEX.PerformClick()
                oMain.Close()
            End Sub)
        Assert.Equal({"https://twitter.com/lormelin_de", "https://www.lormelin.example", "https://www.vendor-site.example", _
                      "mailto:info@vendor-site.example", "mailto:lormelin@lormelin.example"}, Opened(iBefore, 5))
    End Sub

    <Fact>
    Public Sub TitleBarPress_WithTheButtonAlreadyUp_ReturnsAtOnceAndMovesNothing()
        Dim oMain As frm_sytedex_main = StartProgram()
        Run(Sub()
                Dim oStart As Point = oMain.Location
                ' The press as the title bar receives it; the user32 stand-in follows the pointer only
                ' while the left button is down, which no one holds here.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance). _
                    Invoke(oMain.Panel_Top, {New MouseEventArgs(MouseButtons.Left, 1, 300, 10, 0)})
                Application.DoEvents()
                Assert.Equal(oStart, oMain.Location)
                oMain.Close()
            End Sub)
    End Sub

End Class
