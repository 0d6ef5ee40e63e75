' Keeps eight numeric input boxes in a plain decimal-point format and switches the form between
' eight calculation modes whose inputs are kept apart. Key presses in boxes 2 to 8 are filtered so
' only digits, backspace and a single point get in, and leaving any of the eight boxes rewrites
' its text as a normalized number. A mode button first moves focus away from the boxes, so a
' pending Leave normalization runs, then stores the eight texts in row iRC_Mode of sInput, sets
' the new mode, repaints the button highlight and calls Input_Show. iRC_Mode and sInput are the
' state all of these steps share.
Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

#Region "textBoxes"

    ''' <summary>
    ''' Runs when focus leaves the box, so the text is already normalized by the time a mode
    ''' button's Input_Save copies it.
    ''' </summary>
    Private Sub TextBox_Input1_Leave(sender As Object, e As EventArgs) Handles TextBox_Input1.Leave
        'Sicherheitsabfragen
        With TextBox_Input1
            Dim dTemp As Decimal
            ' Empty text, or text whose leading number is zero such as "0." or "0.00", becomes
            ' "0". Val returns 0 for an empty string, so testing both with Or is harmless. A
            ' comma is read as a point here too, so "0,5" is not taken for zero.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            ' Val reads only the leading number and stops at the first character it cannot use, so
            ' text that did not pass a key filter, such as a pasted "12abc", ends up as 12.
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            ' Decimal.ToString follows the current culture, which may write a comma, so it is
            ' turned back into a point. Rebuilding the text from the number also drops trailing
            ' zeros: "1.50" gives 1.5 and is shown as "1.5".
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Filters each typed character by its character code; setting e.Handled to True stops the
    ''' TextBox from inserting it, while leaving it False lets the character through.
    ''' </summary>
    Private Sub TextBox_Input2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input2.KeyPress
        With TextBox_Input2
            Select Case Asc(e.KeyChar)
                ' Codes 44 and 46 are comma and point. Both are swallowed and a point is appended
                ' instead, so the box holds at most one separator and it is always a point.
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        ' On an empty box the point comes with a leading zero. AppendText writes
                        ' at the end of the text, wherever the caret is.
                        If .Text.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                ' Code 48 is the digit zero. It is refused only when the text is exactly "0", so
                ' "00" cannot be typed, while "10" followed by 0 gives "100".
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                ' Digits 1 to 9 (codes 49 to 57) and backspace (code 8) have empty cases, which
                ' leave e.Handled False; "0" followed by 5 gives "05", which the Leave handler
                ' turns into "5".
                Case 49 To 57
                Case 8
                ' Every other character is swallowed, a minus sign included, so a negative value
                ' cannot be typed.
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same steps as the Leave handler of box 1, so a change to the normalization has to be made in
    ''' all eight Leave handlers.
    ''' </summary>
    Private Sub TextBox_Input2_Leave(sender As Object, e As EventArgs) Handles TextBox_Input2.Leave
        'Sicherheitsabfragen
        With TextBox_Input2
            Dim dTemp As Decimal
            ' With "0.00" Val gives 0 and the text becomes "0"; with "0.05" Val gives 0.05, so it
            ' falls through and stays "0.05".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as box 2, for box 3.
    ''' </summary>
    Private Sub TextBox_Input3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input3.KeyPress

        With TextBox_Input3
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        ' Example: empty box and key "," gives "0."; box "3" and key "," gives
                        ' "3."; in box "3." any separator key is ignored.
                        If .Text.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Example: ".5" becomes "0.5" in the second branch, "7." becomes "7" in the third, and "0.0"
    ''' becomes "0" in the first.
    ''' </summary>
    Private Sub TextBox_Input3_Leave(sender As Object, e As EventArgs) Handles TextBox_Input3.Leave
        'Sicherheitsabfragen
        With TextBox_Input3
            Dim dTemp As Decimal
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as box 2, for box 4.
    ''' </summary>
    Private Sub TextBox_Input4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input4.KeyPress
        With TextBox_Input4
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If .Text.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub TextBox_Input4_Leave(sender As Object, e As EventArgs) Handles TextBox_Input4.Leave
        'Sicherheitsabfragen
        With TextBox_Input4
            Dim dTemp As Decimal
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            ' Rebuilding the text from the number also removes leading zeros: "007" is shown as
            ' "7".
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as box 2, so the Leave handler below only has to clean up forms such as "5."
    ''' or "05" that typing can still produce.
    ''' </summary>
    Private Sub TextBox_Input5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input5.KeyPress
        With TextBox_Input5
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If .Text.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub TextBox_Input5_Leave(sender As Object, e As EventArgs) Handles TextBox_Input5.Leave
        'Sicherheitsabfragen
        With TextBox_Input5
            Dim dTemp As Decimal
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            ' A value beyond the Decimal range, such as a 30-digit number, makes CDec raise an
            ' OverflowException, which this handler does not catch.
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as box 2, for box 6.
    ''' </summary>
    Private Sub TextBox_Input6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input6.KeyPress
        With TextBox_Input6
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If .Text.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub TextBox_Input6_Leave(sender As Object, e As EventArgs) Handles TextBox_Input6.Leave
        'Sicherheitsabfragen
        With TextBox_Input6
            Dim dTemp As Decimal
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as box 2, for box 7.
    ''' </summary>
    Private Sub TextBox_Input7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input7.KeyPress
        With TextBox_Input7
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If .Text.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same steps as the Leave handler of box 1, for box 7.
    ''' </summary>
    Private Sub TextBox_Input7_Leave(sender As Object, e As EventArgs) Handles TextBox_Input7.Leave

        With TextBox_Input7
            Dim dTemp As Decimal
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as box 2, for box 8.
    ''' </summary>
    Private Sub TextBox_Input8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Input8.KeyPress
        With TextBox_Input8
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If .Text.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .AppendText(".")
                            e.Handled = True
                        End If
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub TextBox_Input8_Leave(sender As Object, e As EventArgs) Handles TextBox_Input8.Leave
        'Sicherheitsabfragen
        With TextBox_Input8
            Dim dTemp As Decimal
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            dTemp = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dTemp.ToString, ",", ".")
        End With
    End Sub

#End Region

#Region "Mode_Buttons"

    ''' <summary>
    ''' Resets all eight mode buttons to Button_BG_Color before highlighting the active one, so the
    ''' previous mode need not be known to clear its highlight.
    ''' </summary>
    Private Sub View_Manager()
        ' die Hintergrundfarben der Modusbuttons setzen
        With Me
            .Button_MainCalc_1.BackColor = Button_BG_Color
            .Button_MainCalc_2.BackColor = Button_BG_Color
            .Button_MainCalc_3.BackColor = Button_BG_Color
            .Button_MainCalc_4.BackColor = Button_BG_Color
            .Button_MainCalc_5.BackColor = Button_BG_Color
            .Button_MainCalc_6.BackColor = Button_BG_Color
            .Button_MainCalc_GS.BackColor = Button_BG_Color
            .Button_MainCalc_GZF.BackColor = Button_BG_Color
            ' Modes 1 to 6 map to the numbered buttons, 7 to GS and 8 to GZF, the same numbers the
            ' click handlers assign; any other value leaves every button at the background color.
            Select Case iRC_Mode
                Case 1 : .Button_MainCalc_1.BackColor = Color.FromArgb(221, 221, 227)
                Case 2 : .Button_MainCalc_2.BackColor = Color.FromArgb(221, 221, 227)
                Case 3 : .Button_MainCalc_3.BackColor = Color.FromArgb(221, 221, 227)
                Case 4 : .Button_MainCalc_4.BackColor = Color.FromArgb(221, 221, 227)
                Case 5 : .Button_MainCalc_5.BackColor = Color.FromArgb(221, 221, 227)
                Case 6 : .Button_MainCalc_6.BackColor = Color.FromArgb(221, 221, 227)
                Case 7 : .Button_MainCalc_GS.BackColor = Color.FromArgb(221, 221, 227)
                Case 8 : .Button_MainCalc_GZF.BackColor = Color.FromArgb(221, 221, 227)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Column n of row iRC_Mode holds the text of box n. This must run while iRC_Mode still names
    ''' the mode being left, or the texts would be filed under the new mode.
    ''' </summary>
    Private Sub Input_Save()
        ' die Eingabefelder im Array speichern
        sInput(iRC_Mode, 1) = Me.TextBox_Input1.Text
        sInput(iRC_Mode, 2) = Me.TextBox_Input2.Text
        sInput(iRC_Mode, 3) = Me.TextBox_Input3.Text
        sInput(iRC_Mode, 4) = Me.TextBox_Input4.Text
        sInput(iRC_Mode, 5) = Me.TextBox_Input5.Text
        sInput(iRC_Mode, 6) = Me.TextBox_Input6.Text
        sInput(iRC_Mode, 7) = Me.TextBox_Input7.Text
        sInput(iRC_Mode, 8) = Me.TextBox_Input8.Text
    End Sub

    ''' <summary>
    ''' Order matters: save under the old mode, change iRC_Mode, repaint the highlight, then call
    ''' Input_Show with the new mode in place.
    ''' </summary>
    Private Sub Button_MainCalc_1_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_1.Click
        ' Moving focus to Button_Focus raises Leave on a text box that still has focus, so its
        ' text is normalized before Input_Save reads it; this comes before the same-mode check, so
        ' it happens on every click.
        Me.Button_Focus.Focus()
        ' Clicking the active mode's button does nothing more, so its inputs are neither saved nor
        ' shown again.
        If iRC_Mode = 1 Then Exit Sub
        Input_Save()
        iRC_Mode = 1
        View_Manager()
        Input_Show()
    End Sub

    ''' <summary>
    ''' Same sequence as the mode 1 button, with mode 2.
    ''' </summary>
    Private Sub Button_MainCalc_2_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_2.Click
        Me.Button_Focus.Focus()
        If iRC_Mode = 2 Then Exit Sub
        Input_Save()
        iRC_Mode = 2
        View_Manager()
        Input_Show()
    End Sub

    Private Sub Button_MainCalc_3_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_3.Click
        Me.Button_Focus.Focus()
        If iRC_Mode = 3 Then Exit Sub
        Input_Save()
        iRC_Mode = 3
        View_Manager()
        Input_Show()
    End Sub

    Private Sub Button_MainCalc_4_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_4.Click
        Me.Button_Focus.Focus()
        If iRC_Mode = 4 Then Exit Sub
        Input_Save()
        iRC_Mode = 4
        View_Manager()
        Input_Show()
    End Sub

    Private Sub Button_MainCalc_5_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_5.Click
        Me.Button_Focus.Focus()
        If iRC_Mode = 5 Then Exit Sub
        Input_Save()
        iRC_Mode = 5
        View_Manager()
        Input_Show()
    End Sub

    Private Sub Button_MainCalc_6_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_6.Click
        Me.Button_Focus.Focus()
        If iRC_Mode = 6 Then Exit Sub
        Input_Save()
        iRC_Mode = 6
        View_Manager()
        Input_Show()
    End Sub

    ''' <summary>
    ''' GS is mode 7, matching case 7 in View_Manager.
    ''' </summary>
    Private Sub Button_MainCalc_GS_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_GS.Click
        Me.Button_Focus.Focus()
        If iRC_Mode = 7 Then Exit Sub
        Input_Save()
        iRC_Mode = 7
        View_Manager()
        Input_Show()
    End Sub

    ''' <summary>
    ''' GZF is mode 8, matching case 8 in View_Manager.
    ''' </summary>
    Private Sub Button_MainCalc_GZF_Click(sender As Object, e As EventArgs) Handles Button_MainCalc_GZF.Click
        Me.Button_Focus.Focus()
        If iRC_Mode = 8 Then Exit Sub
        Input_Save()
        iRC_Mode = 8
        View_Manager()
        Input_Show()
    End Sub
#End Region


End Class
