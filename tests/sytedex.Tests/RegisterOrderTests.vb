''' <summary>
''' Activation, About and the order assistant, opened from the Help bar of a started program. Only
''' the rejecting paths of the key check are driven: no test makes or enters a key that passes.
''' </summary>
Public Class RegisterOrderTests

    ''' <summary>
    ''' The driving action runs in the dialog's message loop, outside the try block of Run, so its
    ''' exception is parked here. NoFault rethrows it after the click that opened the dialog has
    ''' returned.
    ''' </summary>
    Private Shared oFault As Exception

    ''' <summary>
    ''' The next dialog of type T is driven by oAct, then closed. It runs from the dialog's own message
    ''' loop, not from the harness's timer, which closes the dialog's message boxes only between its
    ''' own runs.
    ''' </summary>
    Private Shared Sub Drive(Of T As Form)(ByVal oAct As Action(Of T))
        ' BeginInvoke posts the work to the dialog's own queue, so it runs after the timer tick
        ' that found the dialog has finished.
        WhenShown(Of T)(Sub(f) f.BeginInvoke(New MethodInvoker(
            Sub()
                ' Mono shows a dialog before its Load ends, and a message box of that Load runs this
                ' from its own loop: then it waits for the rest of Load.
                If New StackTrace().GetFrames().Any(Function(fr) fr.GetMethod().DeclaringType Is GetType(Form) AndAlso fr.GetMethod().Name = "OnLoad") Then
                    ' Calling Drive again queues a new request for type T. A later tick hands the
                    ' same dialog over once more, and this repeats until Load is off the stack.
                    Drive(oAct)
                    Exit Sub
                End If
                ' Catching every exception keeps it out of the dialog's message loop. The Close
                ' after the catch then still runs, so the opening click returns even when the
                ' action failed.
                Try
                    oAct(f)
                Catch ex As Exception
                    oFault = ex
                End Try
                f.Close()
            End Sub)))
    End Sub

    ''' <summary>
    ''' After the dialog returned: fails the test when driving it threw.
    ''' </summary>
    Private Shared Sub NoFault()
        ' The field is cleared before throwing so that a fault can fail only the test it belongs
        ' to.
        Dim ex As Exception = oFault
        oFault = Nothing
        If ex IsNot Nothing Then Throw New Exception("in the dialog", ex)
    End Sub

    ''' <summary>
    ''' The last request with sPart that the opener stand-in (stubs/xdg-open) recorded; the opener
    ''' runs as a child process, so its line may come a moment later.
    ''' </summary>
    Private Shared Function OpenLog(ByVal sPart As String) As String
        Dim sLog As String = Environment.GetEnvironmentVariable("SYTEDEX_OPEN_LOG")
        ' The log is polled 50 times, 100 ms apart, so the wait is about five seconds. An empty
        ' result makes the callers' Contains checks fail.
        For i As Integer = 1 To 50
            If File.Exists(sLog) Then
                ' Taking the last matching line means an older request with the same text is not
                ' picked up.
                Dim sLine As String = File.ReadAllLines(sLog).LastOrDefault(Function(s) s.Contains(sPart))
                If sLine IsNot Nothing Then Return sLine
            End If
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub Activate_RejectsMissingNameShortNumberAndWrongKey_PasteCodeFillsTheKeyBoxes()
        Dim oMain As frm_sytedex_main = StartProgram()
        Dim sPasted As String = "", sAfterWrongKey As String = "x"
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                Drive(Of frm_sytedex_register)(
                    Sub(f)
                        ' An empty name is rejected first, giving the first expected message.
                        f.btn_Accept.PerformClick()
                        f.txt_KdName.Text = "Muster GmbH"
                        ' A four-digit number gives the second message; the later five-digit
                        ' number passes this check and reaches the key check.
                        f.txt_KdNr.Text = "1234"
                        f.btn_Accept.PerformClick()
                        ' The pasted code is split at its dashes into the three key boxes, as the
                        ' assertion on sPasted shows.
                        Clipboard.SetText("ABCDE-FGHJK-LMNPQ")
                        f.btn_PasteCode.PerformClick()
                        sPasted = f.txt_Key1.Text & " " & f.txt_Key2.Text & " " & f.txt_Key3.Text
                        f.txt_KdNr.Text = "12345"
                        f.btn_Accept.PerformClick()
                        ' sAfterWrongKey starts as "x", so an empty result shows that the wrong
                        ' key cleared all three boxes.
                        sAfterWrongKey = f.txt_Key1.Text & f.txt_Key2.Text & f.txt_Key3.Text
                    End Sub)
                ' Drive is registered before the click because the click opens the dialog and
                ' returns only after the dialog has closed.
                oMain.Button_Help_Activate.PerformClick()
                NoFault()
                Assert.Equal("ABCDE FGHJK LMNPQ", sPasted)
                Assert.Equal("", sAfterWrongKey)
                ' Each rejected Accept leaves exactly one message box, recorded as title|text, in
                ' the order the checks ran.
                Assert.Equal({"SYTEDEX – Aktivierung|Bitte geben Sie Ihren Namen ein.",
                              "SYTEDEX – Aktivierung|Die Kundennummer muss 5 Stellen haben.",
                              "SYTEDEX – Aktivierung|Der Freischaltcode ist ungültig." & vbNewLine &
                              "Bitte prüfen Sie Name, Kundennummer und Freischaltcode." & vbNewLine &
                              "Der Name muss genau wie in der Lizenz-E-Mail geschrieben sein."}, Messages)
                ' After only rejected keys the program stays shareware, and pcoreg.ini is not
                ' written.
                Assert.True(bShareware)
                Assert.False(File.Exists(sAppDataFolder & "/PreCut/pcoreg.ini"))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub About_OnANewInstallation_ShowsTheSharewareViewAndTheRunCount()
        Dim oMain As frm_sytedex_main = StartProgram()
        Dim sSeen As String = ""
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                Drive(Of frm_sytedex_info)(
                    Sub(f) sSeen = f.lbl_Shareware.Text & "|" & f.lbl_Shareware.Visible & "|" & f.lbl_Kunde.Visible & "|" & f.lbl_Starts.Text)
                oMain.Button_Help_About_SYTEDEX.PerformClick()
                NoFault()
                Assert.Equal("Shareware-Version|True|False|Programmstarts: 1", sSeen)
                ' An empty list shows that opening About raised no message box.
                Assert.Empty(Messages)
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Order_EachMissingFieldGivesItsMessage_AndMarksItsBox()
        Dim oMain As frm_sytedex_main = StartProgram()
        Dim sMarked As New List(Of String)
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                Drive(Of frm_sytedex_orderform)(
                    Sub(f)
                        ' A new installation has no customer number.
                        Assert.Equal("-", f.Label_R_CusNo.Text)
                        ' Clearing the list here means that only the messages from the checks
                        ' below are compared.
                        Messages.Clear()
                        ' A license count of "0" counts as missing and gets its own message,
                        ' unlike the other boxes.
                        f.TextBox_L.Text = "0"
                        ' Each box in turn is the first one missing; it is filled after its message.
                        Dim oBoxes() As TextBox = {f.TextBox_L, f.TextBox_Surname, f.TextBox_Street, f.TextBox_ZIP_Code, f.TextBox_Place,
                                                   f.TextBox_Country, f.TextBox_EMail, f.TextBox_EMail, f.TextBox_Register}
                        Dim sFill() As String = {"1", "Muster", "Hauptstraße 1", "12345", "Musterstadt", "Deutschland", "max@", "max@example.org", "x"}
                        For i As Integer = 0 To oBoxes.Length - 1
                            ' Leaving the surname box fills the licensee box; it stays empty for its own check.
                            f.TextBox_Register.Text = ""
                            ' Pressing the e-mail button runs the checks; the marked box is the
                            ' one holding the focus afterwards, read through ActiveControl.
                            f.Button_EMail.PerformClick()
                            sMarked.Add(f.ActiveControl.Name)
                            oBoxes(i).Text = sFill(i)
                        Next
                    End Sub)
                oMain.Button_Help_OrderAssistant.PerformClick()
                NoFault()
                Assert.Equal({"TextBox_L", "TextBox_Surname", "TextBox_Street", "TextBox_ZIP_Code", "TextBox_Place", "TextBox_Country",
                              "TextBox_EMail", "TextBox_EMail", "TextBox_Register"}, sMarked)
                Dim sM13 As String = "SYTEDEX – Bestell-Assistent|Bitte füllen Sie das markierte Feld vollständig und korrekt aus."
                ' Only the license count has its own message; the eight other rejections share
                ' sM13.
                Assert.Equal({"SYTEDEX – Bestell-Assistent|Bitte geben Sie die Anzahl der Lizenzen ein.", sM13, sM13, sM13, sM13, sM13, sM13, sM13, sM13}, Messages)
                ' No order is ever complete here, so order.ini must not exist.
                Assert.False(File.Exists(sAppDataFolder & "/order.ini"))
                oMain.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Order_CompleteOrderIsKeptAndMailed_AndTheOrderFormOpens()
        Dim oMain As frm_sytedex_main = StartProgram()
        Dim sTotal As String = "", sReadBack As String = "", sRegister As String = ""
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                Drive(Of frm_sytedex_orderform)(
                    Sub(f)
                        f.TextBox_L.Text = "2"
                        f.TextBox_U.Text = "1"
                        f.TextBox_Company.Text = "Muster GmbH"
                        f.TextBox_Title.Text = "Herr"
                        f.TextBox_FirstName.Text = "Max"
                        f.TextBox_Surname.Text = "Muster"
                        f.TextBox_Street.Text = "Hauptstraße 1"
                        f.TextBox_ZIP_Code.Text = "12345"
                        f.TextBox_Place.Text = "Musterstadt"
                        f.TextBox_Country.Text = "Deutschland"
                        f.TextBox_EMail.Text = "max@example.org"
                        f.TextBox_Register.Text = "Muster GmbH"
                        ' The remarks hold &, # and %, which the mail body must escape as %26, %23
                        ' and %25.
                        f.TextBox_Remarks.Text = "Halle 3 & 4, Tor #2, 100%"
                        f.Button_EMail.PerformClick()
                        ' The total is read after the e-mail button so that it holds the computed
                        ' price.
                        sTotal = f.Label_R_Price_Total.Text
                        f.Button_Orderform.PerformClick()
                    End Sub)
                oMain.Button_Help_OrderAssistant.PerformClick()
                NoFault()
                oMain.Close()
            End Sub)
        ' The next start, a new process, begins without customer data.
        For Each oField In GetType(mdl_sytedex_ini).GetFields().Where(Function(x) x.Name.StartsWith("sOA_"))
            oField.SetValue(Nothing, Nothing)
        Next
        ' The True argument keeps the settings folder of the first run.
        oMain = StartProgram(Nothing, True)
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                Drive(Of frm_sytedex_orderform)(
                    Sub(f) sReadBack = String.Join("|", f.TextBox_Company.Text, f.TextBox_Title.Text, f.TextBox_FirstName.Text, f.TextBox_Surname.Text,
                                                   f.TextBox_Street.Text, f.TextBox_ZIP_Code.Text, f.TextBox_Place.Text, f.TextBox_Country.Text,
                                                   f.TextBox_EMail.Text, f.TextBox_Register.Text))
                oMain.Button_Help_OrderAssistant.PerformClick()
                NoFault()
                ' Driving the register dialog in the new run checks that the name box is prefilled
                ' from the licensee entered in the order.
                Drive(Of frm_sytedex_register)(Sub(f) sRegister = f.txt_KdName.Text)
                oMain.Button_Help_Activate.PerformClick()
                NoFault()
                oMain.Close()
            End Sub)
        ' 2 × 59.90 + 1 × 19.90 = 119.80 + 19.90 = 139.70, written with a decimal point.
        Assert.Equal("139.70", sTotal)
        Assert.Equal("Muster GmbH|Herr|Max|Muster|Hauptstraße 1|12345|Musterstadt|Deutschland|max@example.org|Muster GmbH", sReadBack)
        Assert.Equal("Muster GmbH", sRegister)
        Dim sMail As String = OpenLog("mailto: bestellung@beispielsoft.example?subject=Bestellung SYTEDEX&body=")
        ' In the mail body, lines are joined with %0a, and the unit prices are written with a
        ' decimal comma.
        Assert.Contains("Anzahl: 2 Lizenz(en) SYTEDEX 4 zu je EUR 59,90%0aund 1 Update-Lizenz(en) zu je EUR 19,90", sMail)
        Assert.Contains("Gesamtpreis:%0aEUR 139.70", sMail)
        Assert.Contains("Muster GmbH%0aHerr Max Muster%0aHauptstraße 1%0a12345 Musterstadt%0aDeutschland%0a%0d%0a", sMail)
        Assert.Contains("Halle 3 %26 4, Tor %232, 100%25%0d%0a", sMail)
        ' The logged request for the order form is passed to File.Exists, so it must name a file
        ' that exists.
        Assert.True(File.Exists(OpenLog("orderform_de.txt")))
    End Sub

    <Fact>
    Public Sub Order_TabOrderFollowsTheLayout()
        Dim oMain As frm_sytedex_main = StartProgram()
        Dim sOrder As New List(Of String)
        Run(Sub()
                oMain.RadioButton_Help.Checked = True
                Drive(Of frm_sytedex_orderform)(
                    Sub(f)
                        ' Starting from Nothing returns the first control in tab order; each later
                        ' call steps forward and also descends into containers.
                        Dim c As Control = f.GetNextControl(Nothing, True)
                        Do While c IsNot Nothing
                            ' Panels and labels are skipped, so only the fields and buttons a user
                            ' tabs through are collected.
                            If c.TabStop AndAlso Not TypeOf c Is Panel AndAlso Not TypeOf c Is Label Then sOrder.Add(c.Name)
                            c = f.GetNextControl(c, True)
                        Loop
                    End Sub)
                oMain.Button_Help_OrderAssistant.PerformClick()
                NoFault()
                oMain.Close()
            End Sub)
        Assert.Equal({"TextBox_L", "TextBox_U", "TextBox_Company", "TextBox_Title", "TextBox_FirstName", "TextBox_Surname", "TextBox_Street",
                      "TextBox_ZIP_Code", "TextBox_Place", "TextBox_Country", "TextBox_EMail", "TextBox_Register", "RadioButton1",
                      "CheckBox_InfoMail", "TextBox_Remarks", "Button_PriceList", "Button_Orderform", "Button_EMail", "Button_Cancel"}, sOrder)
    End Sub

End Class
