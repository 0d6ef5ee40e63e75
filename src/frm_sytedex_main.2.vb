' Runs the main window: startup with settings and trial or license checks, layout of a borderless
' window that draws its own title bar, hand-made edge resizing and dragging, and saving state on
' exit. Load sets bStart so Resize does not record sizes while settings load, reads the ini file
' from the app data folder, applies language and window geometry, and shows an intro dialog before
' the form appears. Resize lays out every panel from ClientSize and stores the normal-state size.
' MouseMove and MouseUp share bMouseLeft_BorderDown and iSelectedBorder for edge dragging. Both
' ways of closing save the input and the ini file.
Imports System.IO                             ' Classes for file and directory operations (Folder)

Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

#Region ":: Locals"
#End Region

#Region ":: APIs"
#End Region

#Region ":: Form Load, Init"
    ''' <summary>
    ''' Startup order matters: working directory and folders first, then the ini file, then language
    ''' and geometry, then the license or trial check that may disable features, then the toolbars,
    ''' and the form is shown last.
    ''' </summary>
    Private Sub frm_sytedex_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ASM_Load()
        ' AutoScaleMode is only overridden when the table entry keyed by the form name plus "_ASM"
        ' is 1; the mode itself comes from the entry keyed by the form name alone.
        If iASM_Main(Me.Name & "_" & "ASM") = 1 Then Me.AutoScaleMode = iASM_Main(Me.Name)

        WebBrowser1.Visible = False
        ' While bStart is True the Resize handler exits at once, so size changes made during
        ' loading do not overwrite the stored window size; it is cleared after Language_Set.
        bStart = True
        Me.Hide()
        Dim bShareware As Boolean = True ' TRUE: sytedex Shareware/False: Full Version

        ' Only a path with a drive letter (second character ":") changes the drive; a UNC path
        ' skips ChDrive and only ChDir runs.
        If Mid(Application.StartupPath, 2, 1) = ":" Then ChDrive(Application.StartupPath) ' Current Drive = Application.Startup Pat (WorkPath)
        ChDir(Application.StartupPath)              ' Current Directory = Application.Startup Path (WorkPath)
        sVC_Version = Application.ProductVersion    ' Visual Basic Version (sytedex) = Assembly Version
        mdl_sytedex_ini.bShareware = bShareware         ' bShareware = global variable in mdl_sytedex_ini.vb
        KeyField_Def()                              ' Language Codes

        ' Default settings are copied from the program's ini folder only when the target folder is
        ' missing, so existing user settings are never replaced here; the RasterCalc subfolder is
        ' checked on its own.
        If Not FolderExists(sAppDataFolder) Then CopyFolder(Application.StartupPath & "\ini", sAppDataFolder, False, False)
        If Not FolderExists(sAppDataFolder & "\RasterCalc") Then CopyFolder(Application.StartupPath & "\ini\RasterCalc", sAppDataFolder & "\RasterCalc", True, True)

        Ini_Load(sAppDataFolder & "\RasterCalc\sytedex.ini")
        ' The run counter is saved straight away, so the trial start stamp is written only on the
        ' very first run and kept from then on.
        lRuns = lRuns + 1
        If lRuns = 1 Then sTStamp = Now.ToShortDateString.ToString
        Ini_Save(sAppDataFolder & "\RasterCalc\sytedex.ini")

        Language_Set()
        bStart = False

#Region ":: Main Window Properties"
        ' The maximum size follows the primary screen's working area, so maximizing the borderless
        ' form does not cover the taskbar.
        Me.MaximumSize = New Size(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width, System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - 2)
        Me.MinimumSize = New Size(iForm_Width_Min, iForm_Height_Min)
        If bMainWindow_maximized = True Then
            Me.WindowState = FormWindowState.Maximized
            Me.Size = Me.MaximumSize
            Label_W_Max.Image = My.Resources.wwin_16
        Else
            Me.WindowState = FormWindowState.Normal
            Me.Size = New Size(iMainWindow_width, iMainWindow_height)
            Label_W_Max.Image = My.Resources.wmax_16
            Try ' center main window
                ' Centers on the working area, for example 1920x1040 with a 1000x700 window gives
                ' (460, 170); on any failure the window goes to the top-left corner.
                Me.Location = New Point(CInt(Int((System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)), CInt(Int((System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)))
            Catch ex As Exception
                Me.Location = New Point(0, 0)
            End Try
        End If
#End Region

        Form_Init()
        ' The version check runs only in the shareware build.
        If bShareware Then Check_Version()

#Region ":: Check License Date(s)"
        If Not mdl_sytedex_ini.bShareware Then
            ' Only a license number that parses to 71 goes through the expiry check; any other
            ' licensed case just hides the activation controls.
            If Val(sLicNr) = 71 Then
                ' Counts the days from today to sLicenseDate2; zero or more means the license date
                ' has not passed yet.
                lDateDiff = DateDiff("d", Now.ToLongDateString, sLicenseDate2)
                If lDateDiff >= 0 Then
                    bLic_STE_Expired = False

                    ' deactivate part(s) of your product here
                    Button_Help_Activate.Enabled = False
                    'Visible / Invisible
                    Label_SW.Visible = False
                Else
                    BASIC_Deactivating()
                    bLic_STE_Expired = True
                    Label_SW.Text = sLX_General(19) & sLicenseDate2
                End If
            Else
                XHideActivate()
            End If
        Else
            ' Trial arithmetic: mDateDiff is the number of days since the first-run stamp and
            ' iDateDiff is the days left out of 30. For example, 10 days gives 20 left and nothing
            ' happens, and 30 days gives 0, which is below 1, so features are disabled. A system
            ' clock set 2 days before the stamp gives -2 days and 32 left, which is above 30, so
            ' it is also disabled.
            mdl_sytedex_ini.mDateDiff = DateDiff("d", sTStamp, Now.ToLongDateString)
            mdl_sytedex_ini.iDateDiff = 30 - mdl_sytedex_ini.mDateDiff
            Select Case iDateDiff
                Case Is < 1
                    BASIC_Deactivating()
                Case Is > 30
                    BASIC_Deactivating()
            End Select
        End If
#End Region

        ' In shareware mode the language texts are applied a second time, after the trial check
        ' has run.
        If mdl_sytedex_ini.bShareware Then Language_Set()

        iTB_Selected = 1
        TB_Manager()
        TB_Init()
        DecManager()

        ' The intro dialog is modal and the main form is still hidden at this point, so the main
        ' window appears only after the intro closes.
        frm_sytedex_intro.ShowDialog()

        Me.Width = Me.Width + 1 : Me.Width = Me.Width - 1 ' just to force FormResize
        ' Outside Windows, Mono never returns from this Show, made inside the form's own first Show,
        ' while the form is maximized: it waits for a show message that never comes. There the form
        ' is shown in the normal state and set maximized again; its Size is already the working area.
        Dim bMonoMaximized As Boolean = Environment.OSVersion.Platform <> PlatformID.Win32NT And Me.WindowState = FormWindowState.Maximized
        If bMonoMaximized Then Me.WindowState = FormWindowState.Normal
        ' bStart is already False, so the forced width change above has run the Resize layout
        ' before the form becomes visible.
        Me.Show()
        If bMonoMaximized Then Me.WindowState = FormWindowState.Maximized


        ' The automatic update check goes through the hidden WebBrowser, with the content version
        ' in the query string; bUpdateCheck_manuell = False marks it as not started by the user.
        If bSetAutoUpdateCheck Then
            bUpdateCheck_manuell = False
            bUpdateCheck_ShowMessage = True
            WebBrowser1.Navigate("https://updates.example/version/sytedex.php?v=" & sVC_Content)
        End If

        Input_Show()
    End Sub
#End Region

#Region ":: Form Init"
    ''' <summary>
    ''' Sets the window size limits, state and position from the stored settings, sets the captions
    ''' and tooltips from the language table, and positions the top-level panels. The form
    ''' background color set here is the same color the title bar labels return to on MouseLeave.
    ''' </summary>
    Private Sub Form_Init()
        Me.MaximumSize = New Size(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width, System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - 2)
        Me.MinimumSize = New Size(iForm_Width_Min, iForm_Height_Min)


        If bMainWindow_maximized = True Then
            Me.WindowState = FormWindowState.Maximized
            Me.Size = Me.MaximumSize
            Label_W_Max.Image = My.Resources.wwin_16
        Else
            Me.WindowState = FormWindowState.Normal
            Me.Size = New Size(iMainWindow_width, iMainWindow_height)
            Label_W_Max.Image = My.Resources.wmax_16
            Try ' center main window
                Me.Location = New Point(CInt(Int((System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)), CInt(Int((System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)))
            Catch ex As Exception
                Me.Location = New Point(0, 0)
            End Try
        End If

        ' Tooltip indices 25, 26 and 28 belong to minimize, maximize and close; the Resize handler
        ' switches the maximize tooltip between 26 and 27 depending on the window state.
        Me.Text = sLX_General(1) : ToolTip_Label_W.SetToolTip(Label_W_Min, sLX_General(25)) : ToolTip_Label_W.SetToolTip(Label_W_Max, sLX_General(26)) : ToolTip_Label_W.SetToolTip(Label_W_End, sLX_General(28))

        Me.BackColor = Color.FromArgb(12, 34, 52)

        'Title Bar (Top)
        Panel_Top.Left = iFormBorderWidth : Panel_Top.Top = iFormBorderWidth
        Panel_TB_Top.Top = Panel_Top.Top + 30

        ' Main Panel
        Panel_Main.Left = iFormBorderWidth
        ' Panel_Main starts 1 px below the toolbar panel; Resize repeats this so the two stay
        ' aligned.
        Panel_Main.Top = Panel_TB_MainCalc.Top + Panel_TB_MainCalc.Height + 1
        Button_XCalc.Visible = False

    End Sub
#End Region

#Region ":: Resize"
    ''' <summary>
    ''' Lays everything out from the client size. Panels use the border width as inset, the title
    ''' buttons are placed from the right edge, and the status bar is fixed at the bottom. Only the
    ''' normal-state size is stored, so restoring from maximized goes back to the last normal size.
    ''' </summary>
    Private Sub frm_sytedex_main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If bStart Then Exit Sub
        If Me.WindowState = FormWindowState.Normal Then
            iMainWindow_width = Me.Size.Width
            iMainWindow_height = Me.Size.Height
            ToolTip_Label_W.SetToolTip(Label_W_Max, sLX_General(26))
        Else
            ToolTip_Label_W.SetToolTip(Label_W_Max, sLX_General(27))
        End If
        ' Title buttons sit 46 px apart from the right. For example, with Panel_Top.Width 1000 and
        ' a border of 4, close is at 958, maximize at 912 and minimize at 866.
        Panel_Top.Width = Me.ClientSize.Width - 2 * iFormBorderWidth
        Label_Top.Left = CInt(Int((Me.ClientSize.Width - Label_Top.Width) / 2))
        Label_W_Min.Left = Panel_Top.Width - 138 + iFormBorderWidth
        Label_W_Max.Left = Panel_Top.Width - 92 + iFormBorderWidth
        Label_W_End.Left = Panel_Top.Width - 46 + iFormBorderWidth

        Panel_TB_Top.Width = Panel_Top.Width - Panel_TB_Top.Left
        Panel_TB_MainCalc.Width = Panel_Top.Width
        Panel_TB_Settings.Width = Panel_Top.Width
        Panel_TB_Help.Width = Panel_Top.Width

        Label_SW.Left = RadioButton_Help.Right + 20

        Panel_Main.Width = Me.ClientSize.Width - 2 * iFormBorderWidth
        ' The 30 px left below Panel_Main is space for the status bar, which Panel_SB takes at
        ' ClientSize.Height - 27.
        Panel_Main.Height = Me.ClientSize.Height - Panel_Main.Top - 30
        Panel_Main.Top = Panel_TB_MainCalc.Top + Panel_TB_MainCalc.Height + 1


        '----------------------------------------------------------------------------
        ' Data Grid View Results
        '----------------------------------------------------------------------------
        Panel_Results.Height = Panel_Main.Height - Panel_Results.Top - 6
        DGV_Results.Height = Panel_Results.Height - DGV_Results.Top - 10

        '----------------------------------------------------------------------------
        ' Results Gfx
        '----------------------------------------------------------------------------
        Panel_Result_GFX.Height = Panel_Main.Height - Panel_Result_GFX.Top - 6
        Panel_Result_GFX.Width = Panel_Main.Width - Panel_Result_GFX.Left - 6
        PictureBox_Result_GFX.Height = Panel_Result_GFX.Height - PictureBox_Result_GFX.Top - 10
        PictureBox_Result_GFX.Width = Panel_Result_GFX.Width - PictureBox_Result_GFX.Left - 10


        Panel_SB.Top = Me.ClientSize.Height - 27
        Panel_SB.Width = Panel_Top.Width
        ' Status bar items are chained right to left: the clock is at the right edge, the traffic
        ' light is 16 px left of it, and the progress bar is 128 px further left.
        Label_SB_DateTime.Left = Panel_SB.Width - Label_SB_DateTime.Width + 7
        PictureBox_TrafficLight.Left = Label_SB_DateTime.Left - 16
        ProgressBar1.Left = PictureBox_TrafficLight.Left - 128

        ' Button_Focus is moved outside the client area, so it can hold focus without being seen.
        Button_Focus.Top = -100 : Button_Focus.Left = -200

        GFX_Show()

    End Sub
#End Region

#Region ":: FormClosing"
    ''' <summary>
    ''' Covers closes that raise FormClosing; the close label saves the same data itself because End
    ''' does not raise this event.
    ''' </summary>
    Private Sub frm_sytedex_main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Input_Save()
        Ini_Save(sAppDataFolder & "\RasterCalc\sytedex.ini")

    End Sub
#End Region

#Region ":: Input / Output"
#Region "::: Keys"
    ''' <summary>
    ''' F1 opens help and returns at once; Enter starts a calculation.
    ''' </summary>
    Private Sub frm_sytedex_main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            BASIC_ShowHelpFile()
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            Calc_Manager()
        End If
    End Sub
#End Region
#End Region

#Region ":: Button + Mouse Actions - Form"
#Region "::: Mouse Form Resize"
    ''' <summary>
    ''' Resizes the borderless form by hand. Border codes: 1 left, 2 right, 3 top, 4 bottom, 5
    ''' top-left, 6 bottom-left, 7 top-right, 8 bottom-right. While the left button is held,
    ''' bMouseLeft_BorderDown skips the hit test, so the drag continues after the pointer leaves the
    ''' tolerance band; MouseUp clears it.
    ''' </summary>
    Private Sub frm_sytedex_main_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Dim MyPoint As Point
        Dim FormRight, FormBottom As Integer
        If Me.WindowState = FormWindowState.Maximized Then Exit Sub
        ' The pointer is converted to screen coordinates because every test below compares it with
        ' Me.Location, which is in screen coordinates.
        MyPoint = Me.PointToScreen(New Point(e.X, e.Y))
        FormRight = Me.Right
        FormBottom = Me.Bottom
        If Not bMouseLeft_BorderDown Then
            iSelectedBorder = 0
            ' The left band is tested with the corner tolerance. Inside it, the top and bottom
            ' corners are checked first, then the narrower border tolerance for the plain left
            ' edge.
            If MyPoint.X > Me.Location.X - iFormCornerTolerance And MyPoint.X < Me.Location.X + iFormCornerTolerance Then
                If MyPoint.Y > Me.Location.Y - iFormCornerTolerance And MyPoint.Y < Me.Location.Y + iFormCornerTolerance Then
                    Me.Cursor = System.Windows.Forms.Cursors.SizeNWSE
                    iSelectedBorder = 5
                ElseIf MyPoint.Y > Me.Location.Y + Me.Height - iFormCornerTolerance And MyPoint.Y < Me.Location.Y + Me.Height + iFormCornerTolerance Then
                    Me.Cursor = System.Windows.Forms.Cursors.SizeNESW
                    iSelectedBorder = 6
                ElseIf MyPoint.X > Me.Location.X - iFormBorderTolerance And MyPoint.X < Me.Location.X + iFormBorderTolerance Then
                    Me.Cursor = System.Windows.Forms.Cursors.SizeWE
                    iSelectedBorder = 1
                End If
            ElseIf MyPoint.X > Me.Location.X + Me.Width - iFormCornerTolerance And MyPoint.X < Me.Location.X + Me.Width + iFormCornerTolerance Then
                If MyPoint.Y > Me.Location.Y - iFormCornerTolerance And MyPoint.Y < Me.Location.Y + iFormCornerTolerance Then
                    Me.Cursor = System.Windows.Forms.Cursors.SizeNESW
                    iSelectedBorder = 7
                ElseIf MyPoint.Y > Me.Location.Y + Me.Height - iFormCornerTolerance And MyPoint.Y < Me.Location.Y + Me.Height + iFormCornerTolerance Then
                    Me.Cursor = System.Windows.Forms.Cursors.SizeNWSE
                    iSelectedBorder = 8
                ElseIf MyPoint.X > Me.Location.X + Me.Width - iFormBorderTolerance And MyPoint.X < Me.Location.X + Me.Width + iFormBorderTolerance Then
                    Me.Cursor = System.Windows.Forms.Cursors.SizeWE
                    iSelectedBorder = 2
                End If
            ElseIf MyPoint.Y > Me.Location.Y - iFormBorderTolerance And MyPoint.Y < Me.Location.Y + iFormBorderTolerance Then
                Me.Cursor = System.Windows.Forms.Cursors.SizeNS
                iSelectedBorder = 3
            ElseIf MyPoint.Y > Me.Location.Y + Me.Height - iFormBorderTolerance And MyPoint.Y < Me.Location.Y + Me.Height + iFormBorderTolerance Then
                Me.Cursor = System.Windows.Forms.Cursors.SizeNS
                iSelectedBorder = 4
            End If
            If iSelectedBorder = 0 Then Me.Cursor = System.Windows.Forms.Cursors.Arrow
            If iSelectedBorder = 0 Then Exit Sub
        End If
        ' Right and bottom edges just set the size from the pointer. Left and top edges move the
        ' position and compute the size from the right or bottom edge saved before the move, so
        ' that opposite edge stays fixed. For example, with Right 900 and the pointer at X 100,
        ' Left becomes 100 and Width 800.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            bMouseLeft_BorderDown = True
            Select Case iSelectedBorder
                Case 1
                    If Me.Width > iForm_Width_Min Then
                        Me.Left = MyPoint.X
                        Me.Width = FormRight - MyPoint.X
                    ElseIf Me.Width = iForm_Width_Min And MyPoint.X < Me.Left Then
                        Me.Left = MyPoint.X
                        Me.Width = FormRight - MyPoint.X
                    End If
                Case 2
                    Me.Width = MyPoint.X - Me.Location.X
                Case 3
                    If Me.Height > iForm_Height_Min Then
                        Me.Top = MyPoint.Y
                        Me.Height = FormBottom - MyPoint.Y
                    ElseIf Me.Height = iForm_Height_Min And MyPoint.Y < Me.Top Then
                        Me.Top = MyPoint.Y
                        Me.Height = FormBottom - MyPoint.Y
                    End If
                Case 4
                    Me.Height = MyPoint.Y - Me.Location.Y
                Case 5
                    If Me.Width > iForm_Width_Min Then
                        Me.Left = MyPoint.X
                        Me.Width = FormRight - MyPoint.X
                    ElseIf Me.Width = iForm_Width_Min And MyPoint.X < Me.Left Then
                        Me.Left = MyPoint.X
                        Me.Width = FormRight - MyPoint.X
                    End If
                    If Me.Height > iForm_Height_Min Then
                        Me.Top = MyPoint.Y
                        Me.Height = FormBottom - MyPoint.Y
                    ElseIf Me.Height = iForm_Height_Min And MyPoint.Y < Me.Top Then
                        Me.Top = MyPoint.Y
                        Me.Height = FormBottom - MyPoint.Y
                    End If
                Case 6
                    If Me.Width > iForm_Width_Min Then
                        Me.Left = MyPoint.X
                        Me.Width = FormRight - MyPoint.X
                    ElseIf Me.Width = iForm_Width_Min And MyPoint.X < Me.Left Then
                        Me.Left = MyPoint.X
                        Me.Width = FormRight - MyPoint.X
                    End If
                    Me.Height = MyPoint.Y - Me.Location.Y
                Case 7
                    Me.Width = MyPoint.X - Me.Location.X
                    If Me.Height > iForm_Height_Min Then
                        Me.Top = MyPoint.Y
                        Me.Height = FormBottom - MyPoint.Y
                    ElseIf Me.Height = iForm_Height_Min And MyPoint.Y < Me.Top Then
                        Me.Top = MyPoint.Y
                        Me.Height = FormBottom - MyPoint.Y
                    End If
                Case 8
                    Me.Width = MyPoint.X - Me.Location.X
                    Me.Height = MyPoint.Y - Me.Location.Y
            End Select
        End If

    End Sub

#End Region

#Region ":::: Mouse Move/Drag: Menudriven"
    Private Sub Label_W_Min_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_Min.MouseMove
        ' Pressed state uses the brighter blue and hover uses the darker one; MouseLeave goes back
        ' to the form background color.
        If e.Button = Windows.Forms.MouseButtons.Left Then Label_W_Min.BackColor = Color.FromArgb(24, 69, 105) Else Label_W_Min.BackColor = Color.FromArgb(20, 57, 88)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Label_W_Min_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_W_Min.MouseLeave
        Label_W_Min.BackColor = Color.FromArgb(12, 34, 52)
    End Sub

    Private Sub Label_W_Min_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_Min.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then Label_W_Min.BackColor = Color.FromArgb(24, 69, 105)
    End Sub

    Private Sub Label_W_Min_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_Min.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Label_W_Max_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_Max.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then Label_W_Max.BackColor = Color.FromArgb(24, 69, 105) Else Label_W_Max.BackColor = Color.FromArgb(20, 57, 88)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Label_W_Max_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_W_Max.MouseLeave
        Label_W_Max.BackColor = Color.FromArgb(12, 34, 52)
    End Sub

    Private Sub Label_W_Max_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_Max.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then Label_W_Max.BackColor = Color.FromArgb(24, 69, 105)
    End Sub

    Private Sub Label_W_Max_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_Max.MouseClick
        ' When returning to the normal state, the size stored by Resize is restored explicitly;
        ' bMainWindow_maximized keeps the choice for the next start.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If Me.WindowState = FormWindowState.Normal Then
                Me.WindowState = FormWindowState.Maximized
                Label_W_Max.Image = My.Resources.wwin_16
                bMainWindow_maximized = True
            Else
                Me.WindowState = FormWindowState.Normal
                Label_W_Max.Image = My.Resources.wmax_16
                bMainWindow_maximized = False
                Me.Size = New Size(iMainWindow_width, iMainWindow_height)
            End If
        End If
    End Sub

    Private Sub Label_W_End_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_End.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then Label_W_End.BackColor = Color.FromArgb(221, 0, 33) Else Label_W_End.BackColor = Color.FromArgb(136, 0, 21)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Label_W_End_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_W_End.MouseLeave
        Label_W_End.BackColor = Color.FromArgb(12, 34, 52)
    End Sub

    Private Sub Label_W_End_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_End.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then Label_W_End.BackColor = Color.FromArgb(221, 0, 33)
    End Sub

    ''' <summary>
    ''' Saves the input and the ini file before End, because End stops the program at once without
    ''' running FormClosing.
    ''' </summary>
    Private Sub Label_W_End_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_W_End.MouseClick
        Input_Save()
        Ini_Save(sAppDataFolder & "\RasterCalc\sytedex.ini")
        End
    End Sub

#End Region

#Region ":::: Mouse Move / Up"
    ''' <summary>
    ''' Ends any edge drag and clears the selected border, so the next MouseMove runs the hit test
    ''' again.
    ''' </summary>
    Private Sub frm_sytedex_main_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        bMouseLeft_BorderDown = False : iSelectedBorder = 0
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
#End Region

#Region ":::: Mouse Move / Down (Form Drag)"
    ''' <summary>
    ''' Hands the drag to the window manager as if the caption had been pressed: ReleaseCapture
    ''' drops the mouse capture, and WM_NCLBUTTONDOWN with HTCAPTION starts a native move. A
    ''' maximized window cannot be dragged.
    ''' </summary>
    Private Sub Panel_Top_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseDown
        If Me.WindowState = FormWindowState.Maximized Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub Panel_Top_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseMove
        ' bring cursor back to arrow while moving the form.
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Label_Top_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_Top.MouseDown
        If Me.WindowState = FormWindowState.Maximized Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub Label_Top_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' bring cursor back to arrow while moving the form.
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_Main_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_SB_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_TB_MainCalc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_TB_Settings_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_TB_Help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Me.Cursor also applies to child controls, so each panel resets it to the arrow; otherwise a
    ''' resize cursor set at the form edge would stay while the pointer is over the panel.
    ''' </summary>
    Private Sub Panel_TB_MainCalc_Sub1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_TB_MainCalc_Sub1.MouseMove
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_TB_MainCalc_Sub1_MouseMove_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_TB_MainCalc_Sub1.MouseMove
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_TB_Settings_Sub1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_TB_Settings_Sub1.MouseMove
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub Panel_TB_Help_Sub1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_TB_Help_Sub1.MouseMove
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
#End Region
#End Region

#Region ":: StatusBar"
    ''' <summary>
    ''' Sets the interval to 1000 ms on each tick, so the clock updates once per second after the
    ''' first tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim dTmp As Date
        Dim tTmp As Date

        Timer1.Interval = 1000
        dTmp = CDate(Now.ToLongDateString)
        tTmp = CDate(Now.ToLongTimeString)
        Label_SB_DateTime.Text = "│  " & dTmp & "  │  " & tTmp & "  │"

        If bShareware Then
            ' Blinks the label by swapping two colors each second; if its color is neither of
            ' them, nothing changes.
            Select Case Label_SW.ForeColor
                Case Color.Orange
                    Label_SW.ForeColor = Color.FromArgb(255, 1, 62)
                Case Color.FromArgb(255, 1, 62)
                    Label_SW.ForeColor = Color.Orange
            End Select
        End If
    End Sub
#End Region

End Class
