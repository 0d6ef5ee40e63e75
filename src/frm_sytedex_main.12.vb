' Holds the main form's handlers for cursor resets, decimal-place controls, two golden-ratio
' calculations, the status-bar blink timer and the copy and print buttons. Both calculations read
' their length from sInput for the current iRC_Mode and write rows into sRC_Result, with the row
' count in iRC_ResAnz. They then call Fill_DGV_Results to show those rows. The copy and print
' buttons first call CreateExportField, and then read its sExp table or open the print dialog.
Imports System.Threading
Imports System.Resources
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows
Imports System.Windows.Forms.Panel

Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

#Region "Panel: Main-Form-Mouseclicks"


    ''' <summary>
    ''' Each of these panel handlers puts the arrow cursor back, so a cursor changed elsewhere does
    ''' not stay while the mouse is over a panel.
    ''' </summary>
    Private Sub Panel_Main_MouseMove_1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Main.MouseMove
        Cursor = Cursors.Arrow
    End Sub
    Private Sub Panel_Input_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Input.MouseMove
        Cursor = Cursors.Arrow
    End Sub
    Private Sub Panel_Results_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Results.MouseMove
        Cursor = Cursors.Arrow
    End Sub
    Private Sub Panel_Result_GFX_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Result_GFX.MouseMove
        Cursor = Cursors.Arrow
    End Sub
    Private Sub Panel_SB_MouseMove_1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_SB.MouseMove
        Cursor = Cursors.Arrow
    End Sub
    Private Sub Panel_TB_MainCalc_MouseMove_1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_TB_MainCalc.MouseMove
        Cursor = Cursors.Arrow
    End Sub
    Private Sub Panel_TB_Settings_MouseMove_1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_TB_Settings.MouseMove
        Cursor = Cursors.Arrow
    End Sub
    Private Sub Panel_TB_Help_MouseMove_1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_TB_Help.MouseMove
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Panel: Result-Format-Management"


    Private Sub btn_Dec_Plus_Click(sender As System.Object, e As System.EventArgs) Handles btn_Dec_Plus.Click
        ' Focus moves to Button_Focus so the clicked button does not keep focus.
        Button_Focus.Focus()
        iDec += 1
        DecManager()

    End Sub

    Private Sub btn_Dec_Minus_Click(sender As System.Object, e As System.EventArgs) Handles btn_Dec_Minus.Click
        Button_Focus.Focus()
        iDec -= 1
        DecManager()
    End Sub

    ''' <summary>
    ''' Enables the buttons by iDec: 0 disables minus, and 9 or more disables plus. For example,
    ''' plus at 8 gives 9 and disables plus, so the buttons keep iDec within 0 to 9.
    ''' </summary>
    Private Sub DecManager()
        Select Case iDec
            Case 0
                btn_Dec_Minus.Enabled = False
                btn_Dec_Plus.Enabled = True
            Case 1 To 8
                btn_Dec_Minus.Enabled = True
                btn_Dec_Plus.Enabled = True
            Case Else
                btn_Dec_Minus.Enabled = True
                btn_Dec_Plus.Enabled = False
        End Select

        lbl_Dec.Text = iDec.ToString

        ' Modes 1 to 6 do not refill the results grid here; all other modes redraw it at the new
        ' precision.
        Select Case iRC_Mode
            Case 1 To 6
            Case Else
                Fill_DGV_Results()
        End Select
    End Sub

#End Region

#Region "GS - Goldener-Schnitt"
    Private Sub Berechnung_GS()

        ' Val returns 0 for empty or non-numeric text, so that input is caught by the zero check
        ' below.
        dRC_Lges = Val(sInput(iRC_Mode, 1))
        dGS_L = dRC_Lges

        ' A zero length sets the input back to "1", sets error 1 and stops before any result is
        ' written.
        If dGS_L = 0 Then
            TextBox_Input1.Text = "1"
            iRC_ErrNr = 1
            RC_InputError()
            Exit Sub
        End If

        dGS_Phi = (1 + System.Math.Sqrt(5)) / 2
        ' Phi minus 1 is about 0.618, so L=100 gives L1≈61.8 and L2≈38.2, and the two parts always
        ' add up to L.
        dGS_L1 = dGS_L * (dGS_Phi - 1)
        dGS_L2 = dGS_L - dGS_L1

        iRC_ResAnz = 1
        sRC_Result(iRC_ResAnz, 0) = dGS_L1.ToString
        sRC_Result(iRC_ResAnz, 1) = dGS_L2.ToString

        Fill_DGV_Results()
    End Sub
#End Region

#Region "GZF - Goldene-Zahlenfolge"
    Private Sub Berechnung_GZF()
        Dim i As Integer = 0

        dGZF_L = Val(sInput(iRC_Mode, 1))

        If dGZF_L = 0 Then
            TextBox_Input1.Text = "1"
            iRC_ErrNr = 1
            RC_InputError()
            Exit Sub
        End If

        dGS_Phi = (1 + System.Math.Sqrt(5)) / 2

        ' Fills indexes 1 to 13 with the exponents 6 down to -6, so index 7 holds exponent 0.
        For z As Integer = 6 To -6 Step -1
            i += 1
            dGZF_z(i) = z
        Next

        ' Each entry gives phi to the power of its exponent in the form a·phi+b with Fibonacci
        ' coefficients. For example, index 1 is 8·phi+5≈17.94 and index 8 is phi−1≈0.618.
        dGZF_az(1) = 8 * dGS_Phi + 5
        dGZF_az(2) = 5 * dGS_Phi + 3
        dGZF_az(3) = 3 * dGS_Phi + 2
        dGZF_az(4) = 2 * dGS_Phi + 1
        dGZF_az(5) = 1 * dGS_Phi + 1
        dGZF_az(6) = 1 * dGS_Phi
        dGZF_az(7) = 1
        dGZF_az(8) = 1 * dGS_Phi - 1
        dGZF_az(9) = -1 * dGS_Phi + 2
        dGZF_az(10) = 2 * dGS_Phi - 3
        dGZF_az(11) = -3 * dGS_Phi + 5
        dGZF_az(12) = 5 * dGS_Phi - 8
        dGZF_az(13) = -8 * dGS_Phi + 13

        ' Scales each power by the input length, so L=10 gives index 7 = 10.
        For i = 1 To 13
            dGZF_Lz(i) = dGZF_az(i) * dGZF_L
        Next

        iRC_ResAnz = 13
        For i = 1 To 13
            sRC_Result(i, 0) = dGZF_z(i).ToString
            sRC_Result(i, 1) = dGZF_az(i).ToString
            sRC_Result(i, 2) = dGZF_Lz(i).ToString
        Next

        Fill_DGV_Results()


    End Sub
#End Region

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick

        ' Sets the blink rate to 400 ms from the first tick onward.
        Timer2.Interval = 400

        If bCalcSuccesfull = False Then

            ' While the calculation has not succeeded, each tick swaps the label between blue and
            ' orange and changes the traffic-light image. If the label has any other colour,
            ' nothing changes.
            Select Case Label_SB_Stopwatch.ForeColor

                Case Color.FromArgb(0, 162, 232)
                    Label_SB_Stopwatch.ForeColor = Color.Orange

                    PictureBox_TrafficLight.Image = My.Resources.trafficlight_yellow_1
                    PictureBox_TrafficLight.Refresh()

                Case Color.Orange
                    Label_SB_Stopwatch.ForeColor = Color.FromArgb(0, 162, 232)

                    PictureBox_TrafficLight.Image = My.Resources.trafficlight_yellow_2
                    PictureBox_TrafficLight.Refresh()

            End Select

        End If

    End Sub

#Region "CopyPrintToolbox"

    Private Sub Button_CopyProject_Click(sender As Object, e As System.EventArgs) Handles Button_CopyProject.Click
        Button_Focus.Focus()

        ' When bExpired is set, the export does not run.
        If mdl_sytedex_ini.bExpired Then

            Exit Sub
        End If

        Dim sExportTemp As String = ""

        CreateExportField()

        ' Rows 0 to iExpCount inclusive become tab-separated lines of columns 1 to 7. Line breaks
        ' are removed from column 1 so they do not split a row.
        For i As Integer = 0 To iExpCount

            sExportTemp &= Replace(sExp(i, 1), vbCrLf, "") & vbTab & sExp(i, 2) & vbTab & sExp(i, 3) & vbTab & sExp(i, 4) & vbTab & sExp(i, 5) & vbTab & sExp(i, 6) & vbTab & sExp(i, 7)

            sExportTemp &= vbCrLf
        Next

        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, sExportTemp)

        ' Message 53 from sLX_MSG supplies the confirmation, with item 2 as the text and item 1 as
        ' the title.
        MsgBox(sLX_MSG(53, 2), MsgBoxStyle.Information, sLX_MSG(53, 1))
    End Sub

    Private Sub Button_PrintProject_Click(sender As Object, e As System.EventArgs) Handles Button_PrintProject.Click
        Button_Focus.Focus()

        If mdl_sytedex_ini.bExpired Then

            Exit Sub
        End If

        CreateExportField()


        Dim position As New System.Drawing.Point



        ' Places the print dialog at a fixed offset from this form's top-left corner. It is shown
        ' modally, so this handler waits until the dialog closes.
        position.X = Location.X + 790
        position.Y = Location.Y + 150

        frm_sytedex_print.Location = position
        frm_sytedex_print.ShowDialog()
    End Sub
#End Region

End Class
