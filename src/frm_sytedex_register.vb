''' <summary>
''' Collects a customer name, a customer number and a three-part license key, and checks the key by
''' computing it again from the name and number. Load lays out the panels, styles the buttons,
''' applies the language strings and fills in name and number from order.ini when that file exists.
''' The keypress, text-changed and enter handlers filter input and move focus across the boxes.
''' Accept tries up to 75 candidate keys, each built from a rotation of sKey(2). On the first match
''' it calls SW_Register, reports the outcome and closes. Results leave through shared variables
''' such as bRegSuccess, which Load resets to False and which this form sets True only after a match
''' with no write error.
''' </summary>
Public Class frm_sytedex_register
    '#################################################################################################################################
    Private Sub frm_sytedex_register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)
        ' Stacks the button bar 1 pixel under the register panel and sizes the client area to fit
        ' both. With a width of 420, Accept lands at 420-116-116-6-10 = 172 and Cancel at
        ' 420-116-10 = 294. That leaves room for two 116-pixel buttons with a 6-pixel gap and a
        ' 10-pixel right margin.
        Panel_Register.Top = 39
        Panel_Buttonbar.Top = Panel_Register.Top + Panel_Register.Height + 1
        Me.ClientSize = New System.Drawing.Size(420, Panel_Buttonbar.Top + 43)
        Panel_Register.Width = Me.ClientSize.Width
        btn_Accept.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        btn_Cancel.Left = Me.ClientSize.Width - 116 - 10

        Dim ctrl1 As Control
        Dim ctrl2 As Control
        For Each ctrl1 In Panel_Register.Controls
            If TypeOf ctrl1 Is Button Then
                DirectCast(ctrl1, Button).BackColor = Button_BG_Color
                DirectCast(ctrl1, Button).FlatStyle = System.Windows.Forms.FlatStyle.Flat
                DirectCast(ctrl1, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctrl1, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctrl1, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctrl1, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctrl1
        ' The button bar gets the same flat styling as the register panel except for its border
        ' color.
        For Each ctrl2 In Panel_Buttonbar.Controls
            If TypeOf ctrl2 Is Button Then
                DirectCast(ctrl2, Button).BackColor = Button_BG_Color
                DirectCast(ctrl2, Button).FlatStyle = System.Windows.Forms.FlatStyle.Flat
                DirectCast(ctrl2, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ctrl2, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctrl2, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctrl2, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctrl2


        Call Language_Set()

        ' Cleared on every load, so closing through Cancel or a failed check leaves it False.
        bRegSuccess = False

        If FileExists(sAppDataFolder & "\order.ini") = True Then
            Call Order_Load()
            ' Uses the values Order_Load leaves in sOA_Register and sOA_KdNr to fill in the name
            ' and number, so the user only has to type the key.
            txt_KdName.Text = sOA_Register
            txt_KdNr.Text = sOA_KdNr
        End If
    End Sub
    '#################################################################################################################################
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        ' Closes without touching bRegSuccess, which stays at the False set in Load.
        Me.Close()
    End Sub
    '#################################################################################################################################
    Private Sub btn_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Accept.Click
        Dim i, K As Integer

        sProductID = "SYTEDEX"
        sKdName = txt_KdName.Text
        sKdNr = txt_KdNr.Text
        ' The three 5-character boxes are joined into the 15 characters compared below. A shorter
        ' key can never match, because Mid returns an empty string past its end.
        sLicenseKey = txt_Key1.Text & txt_Key2.Text & txt_Key3.Text
        iRegErrNr = 0
        If sKdName.Length < 1 Then
            iRegErrNr = 1
        Else
            ' Pads and cuts the name to exactly 7 characters. "Bob" becomes "Bob" plus four
            ' spaces, and "Johnson-Smith" becomes "Johnson".
            sKdName7 = sKdName & "       "
            sKdName7 = Mid(sKdName7, 1, 7)
            If sKdNr.Length < 5 Then
                iRegErrNr = 2
            Else
                ' iPass counts the rotations of sKey(2) already tried, starting from the unrotated
                ' key.
                iLKey = sKey(2).Length
                iPass = 0
                Do
                    ' Rebuilt on every pass because the permutation below overwrites sProdKey.
                    ' Only positions 1 to 15 are read later, which covers "SYTEDEX", the padded
                    ' name and the first character of the number.
                    sProdKey = sProductID & sKdName7 & sKdNr
                    ' Rotates sKey(2) right by iPass characters. For "ABCDE" with iPass 2, Trim1
                    ' is "DE", Trim2 is "ABC" and sXKey is "DEABC". With iPass 0, Trim1 is empty
                    ' and the key stays unrotated.
                    Dim Trim1 As String = sKey(2).Substring(iLKey - iPass, iPass)
                    Dim Trim2 As String = sKey(2).Substring(0, iLKey - iPass)
                    sXKey = Trim1 + Trim2
                    iPass = iPass + 1
                    ' Taken after the increment, so the unrotated pass is number 1 and pass 71
                    ' uses a rotation of 70.
                    sLicNr = Str(iPass)
                    sErfKey = ""
                    ' Maps each of the 15 characters of "SYTEDEX" + name + number through sKey(1) to
                    ' the character at the same position in sXKey. A character missing from
                    ' sKey(1) adds nothing, and one listed twice adds two.
                    For K = 1 To 15
                        For i = 1 To Len(sKey(1))
                            If Mid(sProdKey, K, 1) = Mid(sKey(1), i, 1) Then
                                sErfKey = sErfKey & Mid(sXKey, i, 1)
                            End If
                        Next i
                    Next K
                    ' Reorders the mapped characters with the fixed position list 6, 3, 9, 11, 5,
                    ' 1, 10, 13, 2, 15, 12, 4, 8, 14, 7, which uses each position from 1 to 15
                    ' once. If the mapping produced fewer than 15 characters, the missing
                    ' positions add nothing and the result is shorter.
                    sProdKey = sErfKey
                    sErfKey = ""
                    sErfKey = sErfKey & Mid(sProdKey, 6, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 3, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 9, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 11, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 5, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 1, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 10, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 13, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 2, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 15, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 12, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 4, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 8, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 14, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 7, 1)
                    ' Any differing position marks the pass as failed. The loop does not stop
                    ' early, so all 15 positions are always checked.
                    For i = 1 To 15
                        If Mid(sErfKey, i, 1) <> Mid(sLicenseKey, i, 1) Then
                            iRegErrNr = 9
                        End If
                    Next i
                    ' A failed pass is reset to 0 and the next rotation is tried. Only after pass
                    ' 75 does the 9 survive, which makes the Select Case below show the key error.
                    If iRegErrNr = 9 Then
                        If iPass = 75 Then Exit Do
                        iRegErrNr = 0
                    Else
                        ' Both flags are cleared before SW_Register runs, so a True left over from
                        ' an earlier attempt cannot be read afterwards.
                        bLicWriteError = False
                        bLic_STE_CheckError = False
                        ' The header text is changed and repainted before SW_Register runs, so it
                        ' shows while registration is underway. This happens only for a key
                        ' matched on pass 71.
                        If Val(sLicNr) = 71 Then lbl_Head.Text = sLX_Register(4)
                        lbl_Head.Refresh()
                        Call SW_Register()
                        ' A pass-71 key with a check error gets its own message. Otherwise a clean
                        ' write counts as success, and a write error gets a failure message. All
                        ' three paths close the form.
                        If Val(sLicNr) = 71 And bLic_STE_CheckError = True Then
                            MsgBox(sLX_MSG(113, 2) & vbNewLine & sLX_MSG(113, 3), MsgBoxStyle.Information, sLX_MSG(113, 1))
                        ElseIf bLicWriteError = False Then
                            MsgBox(sLX_MSG(104, 2) & vbNewLine & sLX_MSG(104, 3), MsgBoxStyle.Information, sLX_MSG(104, 1))
                            bRegSuccess = True
                        Else
                            MsgBox(sLX_MSG(111, 2) & vbNewLine & sLX_MSG(111, 3), MsgBoxStyle.Information, sLX_MSG(111, 1))
                        End If
                        Me.Close()
                        Exit Sub
                    End If
                Loop

            End If
        End If

        ' Reached only when no key matched or the input was rejected. A match returns earlier, so
        ' iRegErrNr here is 1, 2 or 9.
        Select Case iRegErrNr
            Case 1
                MsgBox(sLX_MSG(101, 2), MsgBoxStyle.Exclamation, sLX_MSG(101, 1))
                txt_KdName.Focus()
            Case 2
                MsgBox(sLX_MSG(102, 2), MsgBoxStyle.Exclamation, sLX_MSG(102, 1))
                txt_KdNr.Focus()
            Case 9
                MsgBox(sLX_MSG(103, 2) & vbNewLine & sLX_MSG(103, 3) & vbNewLine & sLX_MSG(103, 4), MsgBoxStyle.Critical, sLX_MSG(103, 1))
                ' Clears the wrong key and returns the user to the name box, leaving name and
                ' number in place for another try.
                txt_Key1.Text = ""
                txt_Key2.Text = ""
                txt_Key3.Text = ""
                txt_KdName.Focus()
        End Select
    End Sub
    '#################################################################################################################################
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        lbl_Head.Text = sLX_Register(1)
        lbl_KdName.Text = sLX_Register(2)
        lbl_KdNr.Text = sLX_General(6)
        lbl_Key1.Text = sLX_Register(3)

        btn_Cancel.Text = sLX_General(11)
        btn_Accept.Text = sLX_General(12)

        ' Sets the tooltip of the paste button, whose text the other language strings do not
        ' cover.
        ToolTip1.SetToolTip(btn_PasteCode, sLX_Register(5))
    End Sub
    '#################################################################################################################################
    Private Sub txt_KdName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_KdName.KeyPress
        ' Swallows any typed character not listed in sTXT_KdName. Text set in code, such as the
        ' prefill from order.ini, does not go through this filter.
        If InStr(sTXT_KdName, e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Kdname_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_KdName.Enter
        ' Selects everything on entry so the first keystroke replaces the old value.
        txt_KdName.SelectionStart = 0
        txt_KdName.SelectionLength = txt_KdName.TextLength
    End Sub
    '#################################################################################################################################
    Private Sub txt_KdNr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_KdNr.KeyPress
        If InStr(sTXT_KdNr, e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Kdnr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_KdNr.TextChanged
        ' A fifth character moves focus on to the first key box. Otherwise the caret is put after
        ' the last character.
        If (Len(txt_KdNr.Text)) = 5 Then
            txt_Key1.Focus()
        Else
            txt_KdNr.SelectionStart = Len(txt_KdNr.Text) + 1
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Kdnr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_KdNr.Enter
        txt_KdNr.SelectionStart = 0
        txt_KdNr.SelectionLength = txt_KdNr.TextLength
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Key1.KeyPress
        If InStr(sTXT_Key, e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Key1.TextChanged
        ' Setting Text moves the caret to the start, which is why the else branch puts it back at
        ' the end. The key is forced to upper case here, so the comparison in Accept sees
        ' upper-case letters however they were typed or pasted.
        txt_Key1.Text = txt_Key1.Text.ToUpper
        If (Len(txt_Key1.Text)) = 5 Then
            txt_Key2.Focus()
        Else
            txt_Key1.SelectionStart = Len(txt_Key1.Text) + 1
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Key1.Enter
        txt_Key1.SelectionStart = 0
        txt_Key1.SelectionLength = txt_Key1.TextLength
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Key2.KeyPress
        If InStr(sTXT_Key, e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Key2.TextChanged
        txt_Key2.Text = txt_Key2.Text.ToUpper
        If (Len(txt_Key2.Text)) = 5 Then
            txt_Key3.Focus()
        Else
            txt_Key2.SelectionStart = Len(txt_Key2.Text) + 1
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Key2.Enter
        txt_Key2.SelectionStart = 0
        txt_Key2.SelectionLength = txt_Key2.TextLength
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Key3.KeyPress
        If InStr(sTXT_Key, e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Key3.TextChanged
        ' A full last group moves focus to Accept, so Enter or Space can submit the key right
        ' away.
        txt_Key3.Text = txt_Key3.Text.ToUpper
        If (Len(txt_Key3.Text)) = 5 Then
            btn_Accept.Focus()
        Else
            txt_Key3.SelectionStart = Len(txt_Key3.Text) + 1
        End If
    End Sub
    '#################################################################################################################################
    Private Sub txt_Key3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Key3.Enter
        txt_Key3.SelectionStart = 0
        txt_Key3.SelectionLength = txt_Key3.TextLength
    End Sub
    '#################################################################################################################################
    Private Sub btn_PasteCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_PasteCode.Click
        btn_Focus.Focus()
        Try
            ' Expects three 5-character groups with one separator after each of the first two, for
            ' example "ABCDE-FGHIJ-KLMNO". The separators sit at indexes 5 and 11 and are not
            ' checked, and anything after the first 17 characters is ignored. The KeyPress filters
            ' do not apply here, but TextChanged still upper-cases each box and moves focus.
            Dim sTemp As String = CStr(Clipboard.GetData(DataFormats.Text))
            ' Clipboard text shorter than 17 characters leaves the boxes unchanged. Any exception
            ' while reading or cutting the text is caught and ignored, with the same result.
            If sTemp.Length < 17 Then Exit Sub
            sTemp = sTemp.Substring(0, 17)
            txt_Key1.Text = sTemp.Substring(0, 5)
            txt_Key2.Text = sTemp.Substring(6, 5)
            txt_Key3.Text = sTemp.Substring(12, 5)
        Catch ex As Exception
        End Try
    End Sub
    '#################################################################################################################################
End Class
