' Localises and lays out the main window's three toolbars, switches between them, and handles the
' Help and Settings buttons. Language_Set loads the language file and writes every caption and
' tooltip. TB_Init chains the toolbar sub-panels side by side, and TB_Manager shows only the panel
' picked in iTB_Selected, which the three radio buttons set. Every version-page request in this
' class sets two shared flags, bUpdateCheck_manuell and bUpdateCheck_ShowMessage, before
' navigating. WebBrowser1_DocumentCompleted later reads those flags to decide whether to show a
' message after it parses the reply into the sVC_ fields and saves them.
Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form


    Private Sub Language_Set()
        ' The language file is loaded first, so every sLX_ lookup below reads the strings of the
        ' current sLanguage.
        LanguageFile_Load()

        ' Form Caption
        Me.Text = sLX_General(1)

        ' Top
        Label_Top.Text = sLX_General(1)
        ' These two tooltips use ToolTip_Label_W, while all other controls share ToolTip1.
        ToolTip_Label_W.SetToolTip(Label_W_Min, sLX_General(25))
        ToolTip_Label_W.SetToolTip(Label_W_End, sLX_General(28))

        ' Picks the status text from iDateDiff. Values below 1 and above 30 share the same suffix,
        ' and exactly 1 has its own. Any value from 2 to 30 is written between two fixed strings,
        ' so iDateDiff = 5 gives sLX_General(20) & sLX_General(23) & "5" & sLX_General(24).
        Select Case iDateDiff
            Case Is < 1
                Label_SW.Text = sLX_General(20) & sLX_General(21)
            Case 1
                Label_SW.Text = sLX_General(20) & sLX_General(22)
            Case 2 To 30
                Label_SW.Text = sLX_General(20) & sLX_General(23) & iDateDiff.ToString & sLX_General(24)
            Case Is > 30
                Label_SW.Text = sLX_General(20) & sLX_General(21)
        End Select


        ' Main-Calc
        RadioButton_MainCalc.Text = sLX_Main_Project(1)
        ' Every index from 2 to 25 of sLX_Main_Project is consumed in order below. Reordering
        ' entries in the language file moves captions onto the wrong controls.
        Label_TB_MainCalc_Sub1.Text = sLX_Main_Project(2)

        Button_MainCalc_1.Text = sLX_Main_Project(3)
        Button_MainCalc_2.Text = sLX_Main_Project(4)
        Button_MainCalc_3.Text = sLX_Main_Project(5)
        Button_MainCalc_4.Text = sLX_Main_Project(6)
        Button_MainCalc_5.Text = sLX_Main_Project(7)
        Button_MainCalc_6.Text = sLX_Main_Project(8)

        ToolTip1.SetToolTip(Button_MainCalc_1, sLX_Main_Project(9))
        ToolTip1.SetToolTip(Button_MainCalc_2, sLX_Main_Project(10))
        ToolTip1.SetToolTip(Button_MainCalc_3, sLX_Main_Project(11))
        ToolTip1.SetToolTip(Button_MainCalc_4, sLX_Main_Project(12))
        ToolTip1.SetToolTip(Button_MainCalc_5, sLX_Main_Project(13))
        ToolTip1.SetToolTip(Button_MainCalc_6, sLX_Main_Project(14))

        Label_TB_MainCalc_Sub2.Text = sLX_Main_Project(15)

        Button_MainCalc_GS.Text = sLX_Main_Project(16)

        Button_MainCalc_GZF.Text = sLX_Main_Project(17)

        ToolTip1.SetToolTip(Button_MainCalc_GS, sLX_Main_Project(18))
        ToolTip1.SetToolTip(Button_MainCalc_GZF, sLX_Main_Project(19))

        Label_TB_MainCalc_Sub3.Text = sLX_Main_Project(20)
        Button_CopyProject.Text = sLX_Main_Project(21)
        Button_PrintProject.Text = sLX_Main_Project(22)

        Label_Head_Input.Text = sLX_Main_Project(23)
        Label_Head_Results.Text = sLX_Main_Project(24)
        Label_Head_Result_GFX.Text = sLX_Main_Project(25)

        ' Settings
        RadioButton_Settings.Text = sLX_Main_Settings(1)
        Label_TB_Settings_Sub1.Text = sLX_Main_Settings(2)
        Button_Settings_General.Text = sLX_Main_Settings(3)

        ' Help
        RadioButton_Help.Text = sLX_Main_Help(1)
        Label_TB_Help_Sub1.Text = sLX_Main_Help(2)
        Button_Help_Handbook.Text = sLX_Main_Help(3)

        Label_TB_Help_Sub2.Text = sLX_Main_Help(4)
        Button_Help_EULA.Text = sLX_Main_Help(5)
        Button_Help_OrderAssistant.Text = sLX_Main_Help(6)
        Button_Help_Activate.Text = sLX_Main_Help(7)

        Label_TB_Help_Sub3.Text = sLX_Main_Help(8)
        Button_Help_UpdateCheck.Text = sLX_Main_Help(9)
        Button_Help_HP_lormelin.Text = sLX_Main_Help(10)
        Button_Help_Mail_lormelin.Text = sLX_Main_Help(11)

        Label_TB_Help_Sub4.Text = sLX_Main_Help(12)
        Button_Help_Intro.Text = sLX_Main_Help(13)
        Button_Help_About_SYTEDEX.Text = sLX_Main_Help(14)


        ' The tab radio buttons are chained left to right with 6-pixel gaps. This runs after their
        ' texts are set, so each Right reflects the current width.
        RadioButton_MainCalc.Left = 6
        RadioButton_Settings.Left  = RadioButton_MainCalc.Right + 6
        RadioButton_Help.Left = RadioButton_Settings.Right + 6

        Button_Calc.Text = sLX_General(32)
        Button_XCalc.Text = sLX_General(31)

        ' The decimal plus, minus and label controls take their tooltips from sLX_General indexes
        ' 33 to 35.
        ToolTip1.SetToolTip(btn_Dec_Plus, sLX_General(33))
        ToolTip1.SetToolTip(btn_Dec_Minus,sLX_General(34))
        ToolTip1.SetToolTip(lbl_Dec,sLX_General(35))

    End Sub
    ''' <summary>
    ''' Builds each toolbar from its button positions. Each sub-panel starts 3 pixels right of the
    ''' previous panel's Right, and its width is its last button's Right plus 6. The caption label
    ''' runs from 2 pixels left of the first button to 2 pixels past the last, so a first button at
    ''' Left 10 and a last at Right 200 give a label with Left 8 and Width 194.
    ''' </summary>
    Private Sub TB_Init()

        ' MainCalc
        Panel_TB_MainCalc_Sub1.Left = 0
        Panel_TB_MainCalc_Sub1.Width = Button_MainCalc_6.Right + 6
        Label_TB_MainCalc_Sub1.Left = Button_MainCalc_1.Left - 2
        Label_TB_MainCalc_Sub1.Width = Button_MainCalc_6.Right - Label_TB_MainCalc_Sub1.Left + 2

        Panel_TB_MainCalc_Sub2.Left = Panel_TB_MainCalc_Sub1.Right + 3
        Panel_TB_MainCalc_Sub2.Width = Button_MainCalc_GZF.Right + 6
        Label_TB_MainCalc_Sub2.Left = Button_MainCalc_GS.Left - 2
        Label_TB_MainCalc_Sub2.Width = Button_MainCalc_GZF.Right - Label_TB_MainCalc_Sub2.Left + 2
        ' The separator label sits at the sub-panel's own left edge, between it and the previous
        ' sub-panel.
        Label_TB_MainCalc_Sub2_Separator.Left = 0

        Panel_TB_MainCalc_Sub3.Left = Panel_TB_MainCalc_Sub2.Right + 3
        Panel_TB_MainCalc_Sub3.Width = Button_CopyProject.Right + 6
        Label_TB_MainCalc_Sub3.Left = Button_CopyProject.Left - 2
        Label_TB_MainCalc_Sub3.Width = Button_CopyProject.Right - Label_TB_MainCalc_Sub3.Left + 2
        Label_TB_MainCalc_Sub3_Separator.Left = 0

        ' The end panel only carries a separator, so its width is left unchanged.
        Panel_TB_MainCalc_SubEnd.Left = Panel_TB_MainCalc_Sub3.Right + 3
        Label_TB_MainCalc_SubEnd_Separator.Left = 0

        ' Settings
        Panel_TB_Settings_Sub1.Left = 0
        Panel_TB_Settings_Sub1.Width = Button_Settings_General.Right + 6
        Label_TB_Settings_Sub1.Left = Button_Settings_General.Left - 2
        Label_TB_Settings_Sub1.Width = Button_Settings_General.Right - Label_TB_Settings_Sub1.Left + 2

        Panel_TB_Settings_SubEnd.Left = Panel_TB_Settings_Sub1.Right + 3
        Label_TB_Settings_SubEnd_Separator.Left = 0

        ' Help
        Panel_TB_Help_Sub1.Left = 0
        Panel_TB_Help_Sub1.Width = Button_Help_Handbook.Right + 6
        Label_TB_Help_Sub1.Left = Button_Help_Handbook.Left - 2
        Label_TB_Help_Sub1.Width = Button_Help_Handbook.Right - Label_TB_Help_Sub1.Left + 2

        Panel_TB_Help_Sub2.Left = Panel_TB_Help_Sub1.Right + 3
        Panel_TB_Help_Sub2.Width = Button_Help_Activate.Right + 6
        ' This group's caption starts at the EULA button and ends at the Activate button.
        Label_TB_Help_Sub2.Left = Button_Help_EULA.Left - 2
        Label_TB_Help_Sub2.Width = Button_Help_Activate.Right - Label_TB_Help_Sub2.Left + 2
        Label_TB_Help_Sub2_Separator.Left = 0

        Panel_TB_Help_Sub3.Left = Panel_TB_Help_Sub2.Right + 3
        Panel_TB_Help_Sub3.Width = Button_Help_Mail_lormelin.Right + 6
        Label_TB_Help_Sub3.Left = Button_Help_UpdateCheck.Left - 2
        Label_TB_Help_Sub3.Width = Button_Help_Mail_lormelin.Right - Label_TB_Help_Sub3.Left + 2
        Label_TB_Help_Sub3_Separator.Left = 0

        Panel_TB_Help_Sub4.Left = Panel_TB_Help_Sub3.Right + 3
        Panel_TB_Help_Sub4.Width = Button_Help_About_SYTEDEX.Right + 6
        Label_TB_Help_Sub4.Left = Button_Help_Intro.Left - 2
        Label_TB_Help_Sub4.Width = Button_Help_About_SYTEDEX.Right - Label_TB_Help_Sub4.Left + 2
        Label_TB_Help_Sub4_Separator.Left = 0

        Panel_TB_Help_SubEnd.Left = Panel_TB_Help_Sub4.Right + 3
        Label_TB_Help_SubEnd_Separator.Left = 0


    End Sub
    ''' <summary>
    ''' Shows one toolbar by moving all three panels to Left 4000, outside the form, and then
    ''' bringing back only the selected one. An iTB_Selected outside 1 to 3 leaves all three
    ''' off-screen.
    ''' </summary>
    Private Sub TB_Manager()

        ' All toolbars sit directly below Panel_Top, offset by the form border width.
        Panel_TB_MainCalc.Top = Panel_Top.Height + iFormBorderWidth
        Panel_TB_Settings.Top = Panel_Top.Height + iFormBorderWidth
        Panel_TB_Help.Top = Panel_Top.Height + iFormBorderWidth

        Panel_TB_MainCalc.Left = 4000
        Panel_TB_Settings.Left = 4000
        Panel_TB_Help.Left = 4000

        Select Case iTB_Selected

            Case 1
                Panel_TB_MainCalc.Left = iFormBorderWidth

            Case 2
                Panel_TB_Settings.Left = iFormBorderWidth

            Case 3
                Panel_TB_Help.Left = iFormBorderWidth


        End Select
        ' View_Manager runs after every toolbar switch.
        View_Manager()

    End Sub
    Private Sub RadioButton_MainCalc_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_MainCalc.CheckedChanged
        ' CheckedChanged also fires on the button that becomes unchecked, and this guard keeps
        ' TB_Manager from running twice per switch.
        if not RadioButton_MainCalc.Checked then exit sub
        iTB_Selected = 1
        TB_Manager()
    End Sub
    Private Sub RadioButton_Settings_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Settings.CheckedChanged
        if not RadioButton_Settings.Checked then exit sub
        iTB_Selected = 2
        TB_Manager()
    End Sub
    Private Sub RadioButton_Help_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Help.CheckedChanged
        if not RadioButton_Help.Checked then exit sub
        iTB_Selected = 3
        TB_Manager()
    End Sub
    Private Sub Button_Help_Handbook_Click(sender As Object, e As EventArgs) Handles Button_Help_Handbook.Click
        ' Focus is moved to Button_Focus before every action, so the clicked toolbar button does
        ' not stay focused.
        Me.Button_Focus.Focus()
        BASIC_ShowHelpFile()
    End Sub
    Private Sub Button_Help_EULA_Click(sender As Object, e As EventArgs) Handles Button_Help_EULA.Click
        Me.Button_Focus.Focus()
        BASIC_ShowLicenseText()
    End Sub
    Private Sub Button_Help_OrderAssistant_Click(sender As Object, e As EventArgs) Handles Button_Help_OrderAssistant.Click
        Me.Button_Focus.Focus()
        ' Setting manual to True with no message makes the reply handler refresh and save the
        ' version and price fields silently. A parse failure still reports through errX4, because
        ' manual is True.
        bUpdateCheck_manuell = True
        bUpdateCheck_ShowMessage = false
        ' Navigation is asynchronous, so the order form can open before
        ' WebBrowser1_DocumentCompleted has stored the new values.
        WebBrowser1.Navigate("https://www.vendor-site.example/version/sytedex.php?v=" & sVC_Content)
        frm_sytedex_orderform.ShowDialog()
    End Sub
    Private Sub Button_Help_Activate_Click(sender As Object, e As EventArgs) Handles Button_Help_Activate.Click
        Me.Button_Focus.Focus()
        frm_sytedex_register.ShowDialog()
        ' XHideActivate runs only when the register dialog set bRegSuccess.
        If bRegSuccess then Xhideactivate()
    End Sub
    Private Sub Button_Help_UpdateCheck_Click(sender As Object, e As EventArgs) Handles Button_Help_UpdateCheck.Click
        Me.Button_Focus.Focus()
        bUpdateCheck_manuell = True
        ' Both flags are True, so the reply handler reports the result in every outcome, including
        ' "already current".
        bUpdateCheck_ShowMessage = true
        WebBrowser1.Navigate("https://www.vendor-site.example/version/sytedex.php?v=" & sVC_Content)
    End Sub
    Private Sub Button_Help_HP_lormelin_Click(sender As Object, e As EventArgs) Handles Button_Help_HP_lormelin.Click
        Me.Button_Focus.Focus()
        BASIC_Open("https://www.vendor-site.example")
    End Sub
    Private Sub Button_Help_Mail_lormelin_Click(sender As Object, e As EventArgs) Handles Button_Help_Mail_lormelin.Click
        Me.Button_Focus.Focus()
        BASIC_Open("mailto:info@vendor-site.example")
    End Sub
    Private Sub Button_Help_Intro_Click(sender As Object, e As EventArgs) Handles Button_Help_Intro.Click
        Me.Button_Focus.Focus()
        frm_sytedex_intro.ShowDialog()
    End Sub
    Private Sub Button_Help_About_SYTEDEX_Click(sender As Object, e As EventArgs) Handles Button_Help_About_SYTEDEX.Click
        Me.Button_Focus.Focus()
        frm_sytedex_info.ShowDialog()
    End Sub
    Private Sub Button_Help_About_SYTEDEX_MouseMove(sender As Object, e As MouseEventArgs) Handles Button_Help_About_SYTEDEX.MouseMove

    End Sub
    Private Sub Button_Help_About_SYTEDEX_MouseLeave(sender As Object, e As EventArgs) Handles Button_Help_About_SYTEDEX.MouseLeave

    End Sub
    ''' <summary>
    ''' Runs for every page WebBrowser1 loads. It copies the reply text into sVC_Content, then
    ''' extracts six fields and saves them before deciding on any message.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        'V3.9.48.V,P8,89P,U8,89U,N8,89N,B8,89P,D8.0DB
        'V = Version
        'P = Preis
        'U = Update-Preis
        'N = NN-Preis
        'B = Post-Preis
        'D = DB-Version

        sVC_Content = ""
        'Zuerst inhalt von sVC_Content aufnehmen
        sVC_Content = WebBrowser1.DocumentText


        ' Each marker pass records the first occurrence of its letter as the start and the last
        ' occurrence as the end. The field is the text strictly between them: V at positions 1 and
        ' 9 gives Mid(s, 2, 7). If the letter appears only once, the end stays 0 and control jumps
        ' to errX4.
        iVC_StartPos = 0
        iVC_EndPos = 0

        For i As Integer = 1 To Len(sVC_Content)
            If Mid(sVC_Content, i, 1) = "V" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "V" Then
                iVC_EndPos = i
            End If
        Next

        ' A missing marker aborts before sVC_VersionServer is assigned, so all sVC_ fields from
        ' this point on keep their previous values.
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then GoTo errX4


        '----------------------------------------------------------------------------

        sVC_VersionServer = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)


        iVC_StartPos = 0
        iVC_EndPos = 0

        For i As Integer = 1 To Len(sVC_Content)
            If Mid(sVC_Content, i, 1) = "P" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "P" Then
                iVC_EndPos = i
            End If
        Next

        ' The price, update-price, NN, post and DB-version fields follow the same first-to-last
        ' pattern, each with its own letter.
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then GoTo errX4

        '----------------------------------------------------------------------------

        sVC_Price = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)


        iVC_StartPos = 0
        iVC_EndPos = 0

        For i As Integer = 1 To Len(sVC_Content)
            If Mid(sVC_Content, i, 1) = "U" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "U" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then GoTo errX4

        '----------------------------------------------------------------------------

        sVC_UPrice = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0

        For i As Integer = 1 To Len(sVC_Content)
            If Mid(sVC_Content, i, 1) = "N" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "N" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then GoTo errX4

        '----------------------------------------------------------------------------

        sVC_NN = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0

        For i As Integer = 1 To Len(sVC_Content)
            If Mid(sVC_Content, i, 1) = "B" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "B" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then GoTo errX4

        '----------------------------------------------------------------------------

        sVC_Post = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0

        For i As Integer = 1 To Len(sVC_Content)
            If Mid(sVC_Content, i, 1) = "D" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "D" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then GoTo errX4
        '----------------------------------------------------------------------------
        sVC_DB_Version = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)


        ' The ini is written before the ShowMessage check, so even the silent start-up check saves
        ' the fetched values.
        Ini_Save(sAppDataFolder & "\RasterCalc\sytedex.ini")
        If Not bUpdateCheck_ShowMessage Then Exit Sub

        ' Equal versions produce a message only on a manual check. A mismatch reaches the message
        ' branches whenever ShowMessage is True.
        If sVC_Version = sVC_VersionServer Then
            If Not bUpdateCheck_manuell Then Exit Sub
            MsgBox( sLX_MSG(107, 2) & sVC_Version & sLX_MSG(107, 3), MsgBoxStyle.Information,sLX_MSG(107, 1))
        Else
            If Not bShareware Then
                If Mid(sVC_Version, 1, 2) = Mid(sVC_VersionServer, 1, 2) Then
                    MsgBox(sLX_MSG(108, 2) & sVC_Version & sLX_MSG(108, 3) & vbCrLf & sLX_MSG(108, 4) & sVC_VersionServer & sLX_MSG(108, 5) & vbCrLf & vbCrLf &  sLX_MSG(108, 8), MsgBoxStyle.Information, sLX_MSG(108, 1))
                Else
                    MsgBox(sLX_MSG(108, 2) & sVC_Version & sLX_MSG(108, 3) & vbCrLf & sLX_MSG(108, 4) & sVC_VersionServer & sLX_MSG(108, 5) & vbCrLf & vbCrLf & sLX_MSG(108, 6) & vbCrLf & sLX_MSG(108, 7) & vbCrLf &  sLX_MSG(108, 8), MsgBoxStyle.Information, sLX_MSG(108, 1))
                End If
            Else
                MsgBox(sLX_MSG(108, 2) & sVC_Version & sLX_MSG(108, 3) & vbCrLf & sLX_MSG(108, 4) & sVC_VersionServer & sLX_MSG(108, 5) & vbCrLf & vbCrLf &  sLX_MSG(108, 8), MsgBoxStyle.Information, sLX_MSG(108, 1))
            End If

        End If
        Exit Sub

errX4:
        ' Parse failures stay silent on the automatic start-up check and show the sLX_MSG 109
        ' message only when manual is True.
        If Not bUpdateCheck_manuell Then Exit Sub
        MsgBox( sLX_MSG(109, 2), MsgBoxStyle.Information,sLX_MSG(109, 1))

    End Sub
    ''' <summary>
    ''' Silent version check at start: the reply refreshes and stores version and prices, no message.
    ''' </summary>
    Private Sub Check_Version()
        ' With both flags False, the reply handler still parses and saves the values, and errX4
        ' also exits without a message.
        bUpdateCheck_manuell = False
        bUpdateCheck_ShowMessage = False
        WebBrowser1.Navigate("https://www.vendor-site.example/version/sytedex.php?v=" & sVC_Content)
    End Sub
    Private Sub Button_Settings_General_Click(sender As Object, e As EventArgs) Handles Button_Settings_General.Click
        Button_Focus.Focus()
        frm_sytedex_settings.ShowDialog()
        ' Labels are rebuilt only when the settings dialog left sLanguage different from sLangOld.
        If sLanguage = sLangOld Then Exit Sub
        Language_Set()
        ' Input labels and table headers of the current mode follow the new language.
        Input_Save()
        Input_Show()
        ' Label_SW is re-anchored 20 pixels right of the Help tab, because Language_Set
        ' repositions the tabs.
        Label_SW.Left = RadioButton_Help.Right + 20
    End Sub
    ''' <summary>
    ''' After a successful activation, this disables further activation and hides the status label
    ''' set in Language_Set.
    ''' </summary>
    Private Sub XHideActivate()
        Button_Help_Activate.Enabled = False
        Label_SW.Visible = False
        BASIC_Activating()
    End Sub
    Private Sub BASIC_Deactivating()
        ' Only the flag changes here, and no layout is refreshed.
        bExpired = True
    End Sub
    ''' <summary>
    ''' Clears the expiry flag and stores today's date as text. Month and day are zero-padded to two
    ''' digits, so 7 March gives sMonth "03" and sDay "07". TB_Manager then re-applies the visible
    ''' toolbar.
    ''' </summary>
    Private Sub BASIC_Activating()
        bExpired = false
        sYear = Now.Year.ToString
        sMonth = Now.Month.ToString
        if sMonth.Length = 1 then sMonth = "0" & sMonth
        sDay = Now.Day.ToString
        if sDay.Length = 1 then sDay = "0" & sDay
        TB_Manager()
    End Sub


    ''' <summary>
    ''' Filters keystrokes so that only digits, one decimal point and backspace reach the box. Any
    ''' key marked Handled is dropped.
    ''' </summary>
    Private Sub TextBox_Input1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input1.KeyPress
        Dim t As String
        With TextBox_Input1
            Select Case Asc(e.KeyChar)
                ' Both comma (44) and period (46) are entered as ".". A second point is rejected.
                ' In an empty box, "0." is appended instead. Handled is set because the text is
                ' added manually through AppendText, which writes at the end of the text rather
                ' than at the caret.
                Case 44, 46
                    '.
                    t = .Text
                    If t.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If t.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                Case 48
                    '0
                    t = .Text
                    ' When the box holds exactly "0", another 0 is blocked, so "00" cannot form.
                    ' Zeros after other digits pass.
                    If t.IndexOf("0") = 0 And t.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49, 50, 51, 52, 53, 54, 55, 56, 57
                    '1 bis 9
                Case 8
                    '     Asc(8) bedeutet Backspace
                Case Else
                    ' Letters, signs and control keys other than backspace are suppressed.
                    e.Handled = True
            End Select
        End With
    End Sub
End Class
