''' <summary>
''' A settings dialog where the user turns the automatic update check on or off and picks one of two
''' interface languages. On load it lays out its panels in code, styles the buttons flat, fills the
''' language list and selects the current language. Changing the selection sets sLanguage, reloads
''' the language file and relabels the dialog at once. Apply stores the choice and writes the ini
''' file, while Exit restores the language remembered at load.
''' </summary>
Public Class frm_sytedex_settings

#Region "Controls"
    Private Sub frm_sytedex_settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' iASM_Other(1) works as a switch: only when it equals 1 is AutoScaleMode taken from
        ' iASM_Other(0).
        If iASM_Other(1) = 1 Then : Me.AutoScaleMode = iASM_Other(0) : End If
        '
        CheckBox_VCheck.Checked = bSetAutoUpdateCheck
        '
        Button_Focus.Top = -100 : Button_Focus.Left = -200
        Panel_General.Top = 39
        ' The panels stack downward from y=39, with the button bar 1 px below the general panel.
        ' The client height then adds 43 px for the bar.
        Panel_Buttonbar.Top = Panel_General.Top + Panel_General.Height + 1
        '
        Me.ClientSize = New Size(524, Panel_Buttonbar.Top + 43)
        Panel_General.Width = Me.ClientSize.Width
        ' Right-aligns both buttons in the 524 px client area. Exit lands at 524-116-10=398 and
        ' Apply at 524-248=276, which leaves 116 px per button, a 6 px gap and a 10 px right
        ' margin.
        btn_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        btn_Exit.Left = Me.ClientSize.Width - 116 - 10
        '
        Dim c As Control
        For Each c In Panel_Language.Controls
            If TypeOf c Is Button Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        ' Button-bar buttons get the same flat style as the language buttons but use a different
        ' border colour.
        For Each c In Panel_Buttonbar.Controls
            If TypeOf c Is Button Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        '
        Fill_ComboLanguage()
        ' The language at load is kept so Exit can undo a choice that was only previewed and never
        ' applied.
        sLangOld = sLanguage
        With ComboBox_Language
            ' Any code other than "en" shows "deutsch". Assigning SelectedItem raises
            ' SelectedIndexChanged, which loads the language file before Language_Set runs here.
            Select Case sLanguage
                Case "en" : .SelectedItem = "english"
                Case Else : .SelectedItem = "deutsch"
            End Select
        End With
        Language_Set()
    End Sub

    Private Sub btn_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        ' The language file is reloaded only when the preview actually changed the language.
        If sLangOld <> sLanguage Then
            sLanguage = sLangOld
            LanguageFile_Load()
        End If
        Me.Close()
    End Sub

    Private Sub btn_Apply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Apply.Click
        bSetAutoUpdateCheck = CheckBox_VCheck.Checked
        '
        Select Case ComboBox_Language.SelectedItem
            Case "deutsch" : sLanguage = "de"
            Case "english" : sLanguage = "en"
        End Select
        '
        sFName = sAppDataFolder & "\RasterCalc\sytedex.ini"
        Call Ini_Save(sFName)
        '
        Me.Close()
    End Sub
#End Region

#Region "Procedures"
    Private Sub Fill_ComboLanguage()
        With ComboBox_Language
            .Items.Clear()
            .Items.Add("deutsch")
            .Items.Add("english")
            .Sorted = True
        End With
    End Sub

    Private Sub ComboBox_Language_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_Language.KeyPress
        ' Swallows every key press, so the language can be changed only through the drop-down
        ' list.
        e.Handled = True
    End Sub

    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        lbl_Head.Text = sLX_General_Settings(1)
        '
        CheckBox_VCheck.Text = sLX_General_Settings(2)
        '
        Label_Language.Text = sLX_General_Settings(3)
        '
        btn_Exit.Text = sLX_General(11)
        btn_Apply.Text = sLX_General(12)
    End Sub

    Private Sub ComboBox_Language_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Language.DrawItem
        Dim cBG, cFG As Color
        Dim s As String = CStr(ComboBox_Language.Items(e.Index))
        '
        If CBool((e.State And DrawItemState.HotLight Or e.State And DrawItemState.Selected)) Then
            e.DrawBackground()
        Else
            cBG = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
            '
            Using oBrush As New SolidBrush(cBG)
                e.Graphics.FillRectangle(oBrush, e.Bounds)
            End Using
        End If
        Using oBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(s, e.Font, oBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    Private Sub Button_Combo_Language_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Combo_Language.Click
        With ComboBox_Language
            If Not .DroppedDown Then .DroppedDown = True
        End With
        ' Moves focus to the off-screen Button_Focus and away from the combo box.
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_Language_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Language.SelectedIndexChanged
        Select Case ComboBox_Language.SelectedItem
            Case "deutsch" : sLanguage = "de"
            Case "english" : sLanguage = "en"
        End Select
        '
        Label_Language_Text.Text = " " & ComboBox_Language.Items(ComboBox_Language.SelectedIndex)
        Call LanguageFile_Load()
        Call Language_Set()
    End Sub
#End Region

End Class
