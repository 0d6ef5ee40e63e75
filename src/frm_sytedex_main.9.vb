' Shows the results of a calculation in the DGV_Results grid and reports the two ways a
' calculation can end without results. Prepare_DGV empties the grid and builds a column set chosen
' by iRC_Mode. Fill_DGV_Results calls it, then copies rows from sRC_Result (or, for modes 7 and 8,
' from numeric fields) into those columns by position, moving ProgressBar1 from 66 toward 100.
' RC_InputError and RC_NoResult handle failures: one focuses the input box numbered by iRC_ErrNr,
' the other blanks the result picture. Callers must set iRC_Mode, and for filling also iRC_ResAnz
' and the result arrays, first.
Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the calculation as failed and clears the grid down to the current mode's empty
    ''' columns. It then focuses input box 1 to 8, as given by iRC_ErrNr, and selects all of its
    ''' text so that typing replaces the bad value. Any other number leaves focus where it was. The
    ''' warning is shown last.
    ''' </summary>
    Private Sub RC_InputError()
        bCalcSuccesfull = False
        ' Clearing here drops the stale rows and disables copy and print before the message box
        ' appears.
        Prepare_DGV()
        Select Case iRC_ErrNr
            ' Selecting from 0 for the full length marks the whole entry, e.g. all 4 characters of
            ' "12,5".
            Case 1 : TextBox_Input1.Focus() : TextBox_Input1.Select(0, Len(TextBox_Input1.Text))
            Case 2 : TextBox_Input2.Focus() : TextBox_Input2.Select(0, Len(TextBox_Input2.Text))
            Case 3 : TextBox_Input3.Focus() : TextBox_Input3.Select(0, Len(TextBox_Input3.Text))
            Case 4 : TextBox_Input4.Focus() : TextBox_Input4.Select(0, Len(TextBox_Input4.Text))
            Case 5 : TextBox_Input5.Focus() : TextBox_Input5.Select(0, Len(TextBox_Input5.Text))
            Case 6 : TextBox_Input6.Focus() : TextBox_Input6.Select(0, Len(TextBox_Input6.Text))
            Case 7 : TextBox_Input7.Focus() : TextBox_Input7.Select(0, Len(TextBox_Input7.Text))
            Case 8 : TextBox_Input8.Focus() : TextBox_Input8.Select(0, Len(TextBox_Input8.Text))
        End Select
        ' Index 2 of the message row is passed as the text and index 1 as the caption, the same
        ' pattern RC_NoResult uses.
        MsgBox(sLX_MSG(51, 2), MsgBoxStyle.Exclamation, sLX_MSG(51, 1))
    End Sub

    Private Sub RC_NoResult()
        ' Modes 7 and 8 return here, before any drawing or message, so they never blank the
        ' picture or show the no-result notice.
        If iRC_Mode = 7 Or iRC_Mode = 8 Then Exit Sub
        ' The bitmap matches the picture box's current size. A zero width or height makes the
        ' Bitmap constructor throw.
        Dim myBitmap As New Bitmap(PictureBox_Result_GFX.Width, PictureBox_Result_GFX.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim oGraph As Graphics
        oGraph = Graphics.FromImage(myBitmap)
        oGraph.Clear(Color.WhiteSmoke)
        ' Only the Graphics is released once the fill is done. The bitmap lives on as the picture
        ' box's image.
        oGraph.Dispose()
        ' The previous image is disposed before it is replaced so that its GDI memory is freed.
        ' The new bitmap is in turn disposed by the next call.
        If PictureBox_Result_GFX.Image IsNot Nothing Then PictureBox_Result_GFX.Image.Dispose()
        PictureBox_Result_GFX.Image = myBitmap
        MsgBox(sLX_MSG(52, 2), MsgBoxStyle.Information, sLX_MSG(52, 1))
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's columns for iRC_Mode. Each column's key is the name later used with
    ''' .Columns(...), and its header comes from sLX_LV1_Header(mode, k), where k is the column's
    ''' 1-based position. A mode outside 1 to 8 leaves the grid with no columns. bFillMode is left
    ''' True on return. Only Fill_DGV_Results sets it back to False.
    ''' </summary>
    Private Sub Prepare_DGV()

        bFillMode = True
        With DGV_Results
            ' Rows and columns are both zeroed so the column set always reflects the current mode
            ' alone, not the previous one.
            .RowCount = 0
            .ColumnCount = 0
            .Refresh()
            Select Case iRC_Mode

                Case 1
                    ' Mode 1 has seven columns in the order of the seven values s(0) to s(6) that
                    ' Fill_DGV_Results adds. Columns n and T are hidden. The visible widths total
                    ' 4×108+85 = 517.
                    .Columns.Add("nxT", sLX_LV1_Header(iRC_Mode, 1)) : .Columns("nxT").Width = 108 : .Columns("nxT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns.Add("RESULT", sLX_LV1_Header(iRC_Mode, 2)) : .Columns("RESULT").Width = 108 : .Columns("RESULT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("RA1", sLX_LV1_Header(iRC_Mode, 3)) : .Columns("RA1").Width = 108 : .Columns("RA1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight : .Columns("RA1").ValueType = GetType(System.Decimal)
                    .Columns.Add("RA2", sLX_LV1_Header(iRC_Mode, 4)) : .Columns("RA2").Width = 108 : .Columns("RA2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("n", sLX_LV1_Header(iRC_Mode, 5)) : .Columns("n").Visible = False
                    .Columns.Add("T", sLX_LV1_Header(iRC_Mode, 6)) : .Columns("T").Visible = False
                    .Columns.Add("RP", sLX_LV1_Header(iRC_Mode, 7)) : .Columns("RP").Width = 85 : .Columns("RP").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case 2
                    ' Mode 2 has nine columns, matching s(0) to s(8). OL, m and ZR are hidden. The
                    ' visible widths are 2×94+3×90+59 = 517.
                    .Columns.Add("nxOL", sLX_LV1_Header(iRC_Mode, 1)) : .Columns("nxOL").Width = 94 : .Columns("nxOL").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("mxZR", sLX_LV1_Header(iRC_Mode, 2)) : .Columns("mxZR").Width = 94 : .Columns("mxZR").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("RA1", sLX_LV1_Header(iRC_Mode, 3)) : .Columns("RA1").Width = 90 : .Columns("RA1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("RA2", sLX_LV1_Header(iRC_Mode, 4)) : .Columns("RA2").Width = 90 : .Columns("RA2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("OT", sLX_LV1_Header(iRC_Mode, 5)) : .Columns("OT").Width = 90 : .Columns("OT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("n", sLX_LV1_Header(iRC_Mode, 6)) : .Columns("n").Width = 59 : .Columns("n").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("OL", sLX_LV1_Header(iRC_Mode, 7)) : .Columns("OL").Visible = False
                    .Columns.Add("m", sLX_LV1_Header(iRC_Mode, 8)) : .Columns("m").Visible = False
                    .Columns.Add("ZR", sLX_LV1_Header(iRC_Mode, 9)) : .Columns("ZR").Visible = False
                Case 3, 5
                    ' Modes 3 and 5 share one layout of nine columns. n1, n2 and T are hidden, and
                    ' the visible widths are 5×88+77 = 517.
                    .Columns.Add("n1xT", sLX_LV1_Header(iRC_Mode, 1)) : .Columns("n1xT").Width = 88 : .Columns("n1xT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("RESULT1", sLX_LV1_Header(iRC_Mode, 2)) : .Columns("RESULT1").Width = 88 : .Columns("RESULT1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("n2xT", sLX_LV1_Header(iRC_Mode, 3)) : .Columns("n2xT").Width = 88 : .Columns("n2xT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("RESULT2", sLX_LV1_Header(iRC_Mode, 4)) : .Columns("RESULT2").Width = 88 : .Columns("RESULT2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("RA", sLX_LV1_Header(iRC_Mode, 5)) : .Columns("RA").Width = 88 : .Columns("RA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("n1", sLX_LV1_Header(iRC_Mode, 6)) : .Columns("n1").Visible = False
                    .Columns.Add("n2", sLX_LV1_Header(iRC_Mode, 7)) : .Columns("n2").Visible = False
                    .Columns.Add("T", sLX_LV1_Header(iRC_Mode, 8)) : .Columns("T").Visible = False
                    .Columns.Add("RP", sLX_LV1_Header(iRC_Mode, 9)) : .Columns("RP").Width = 77 : .Columns("RP").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case 4, 6
                    ' Modes 4 and 6 have thirteen columns, matching s(0) to s(12). Six are hidden,
                    ' and the visible widths are 6×75+67 = 517.
                    .Columns.Add("n1xOL", sLX_LV1_Header(iRC_Mode, 1)) : .Columns("n1xOL").Width = 75 : .Columns("n1xOL").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("m1xZR", sLX_LV1_Header(iRC_Mode, 2)) : .Columns("m1xZR").Width = 75 : .Columns("m1xZR").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("n2xOL", sLX_LV1_Header(iRC_Mode, 3)) : .Columns("n2xOL").Width = 75 : .Columns("n2xOL").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("m2xZR", sLX_LV1_Header(iRC_Mode, 4)) : .Columns("m2xZR").Width = 75 : .Columns("m2xZR").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("RA", sLX_LV1_Header(iRC_Mode, 5)) : .Columns("RA").Width = 75 : .Columns("RA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("OT", sLX_LV1_Header(iRC_Mode, 6)) : .Columns("OT").Width = 75 : .Columns("OT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("n1", sLX_LV1_Header(iRC_Mode, 7)) : .Columns("n1").Visible = False
                    .Columns.Add("n2", sLX_LV1_Header(iRC_Mode, 8)) : .Columns("n2").Visible = False
                    .Columns.Add("m1", sLX_LV1_Header(iRC_Mode, 9)) : .Columns("m1").Visible = False
                    .Columns.Add("m2", sLX_LV1_Header(iRC_Mode, 10)) : .Columns("m2").Visible = False
                    .Columns.Add("OL", sLX_LV1_Header(iRC_Mode, 11)) : .Columns("OL").Visible = False
                    .Columns.Add("ZR", sLX_LV1_Header(iRC_Mode, 12)) : .Columns("ZR").Visible = False
                    .Columns.Add("Obj", sLX_LV1_Header(iRC_Mode, 13)) : .Columns("Obj").Width = 67 : .Columns("Obj").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case 7
                    ' Mode 7 has three wide columns, 3×178 = 534, filled from the three single
                    ' values in Fill_DGV_Results.
                    .Columns.Add("L", sLX_LV1_Header(iRC_Mode, 1)) : .Columns("L").Width = 178 : .Columns("L").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("L1", sLX_LV1_Header(iRC_Mode, 2)) : .Columns("L1").Width = 178 : .Columns("L1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("L2", sLX_LV1_Header(iRC_Mode, 3)) : .Columns("L2").Width = 178 : .Columns("L2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case 8
                    ' Mode 8 has three columns of 172+172+173 = 517, one row per entry.
                    .Columns.Add("Z", sLX_LV1_Header(iRC_Mode, 1)) : .Columns("Z").Width = 172 : .Columns("Z").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns.Add("aZ", sLX_LV1_Header(iRC_Mode, 2)) : .Columns("aZ").Width = 172 : .Columns("aZ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns.Add("LZ", sLX_LV1_Header(iRC_Mode, 3)) : .Columns("LZ").Width = 173 : .Columns("LZ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select

        End With
        ' Copy and print stay disabled until Fill_DGV_Results lists at least one row.
        Button_CopyProject.Enabled = False
        Button_PrintProject.Enabled = False

    End Sub

    ''' <summary>
    ''' Rebuilds the grid for iRC_Mode and fills it. Rows are read from sRC_Result(row, field), with
    ''' rows starting at 1 and field 0 upward. A value ending in ",0" loses those two characters.
    ''' For modes 1 to 6 the row loops update the progress bar and can stop early on bCalcExit. If
    ''' they stop early, the grid keeps the rows added so far, bFillMode stays True and the buttons
    ''' stay disabled.
    ''' </summary>
    Private Sub Fill_DGV_Results()

        Dim sRow As String = "-"
        Dim m As Integer
        Dim n As Integer = 0
        ' There is room for 20 cells. The widest mode, 4 or 6, uses 13 of them.
        Dim s(19) As String

        Prepare_DGV()
        bFillMode = True
        ' iRC_ResAnzLV is the number of rows actually listed in modes 1 to 6. When bShareware is
        ' set it is capped at 8, e.g. 25 results list 8 rows.
        iRC_ResAnzLV = iRC_ResAnz
        If bShareware And iRC_ResAnzLV > 8 Then iRC_ResAnzLV = 8
        ' With no results the picture is blanked and the user told. The Select still runs, but the
        ' loops run zero times, so modes 1 to 6 show headers only.
        If iRC_ResAnz = 0 Then RC_NoResult()

        Select Case iRC_Mode

            Case 1
                For cntA As Integer = 1 To iRC_ResAnzLV
                    sRow = sRC_Result(cntA, 0)
                    n = 0
                    ' Only a ",0" at the very end is removed. For "12,0", n=3 equals Len-1=3, so
                    ' Mid keeps "12". For "10,05", n=3 but Len-1=4, so it is kept. For "1,0,0",
                    ' InStr finds the first ",0" at 2, not 4, so nothing is cut.
                    n = InStr(sRow, ",0")
                    If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                    s(0) = sRow
                    For cnt1 As Integer = 1 To 6
                        sRow = sRC_Result(cntA, cnt1)
                        n = 0
                        n = InStr(sRow, ",0")
                        If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                        s(cnt1) = sRow
                    Next cnt1
                    If iRC_ResAnzLV > 0 Then
                        ' The fill phase covers the top third of the bar. With 8 rows, row 4 gives
                        ' 66+Int(16.67) = 82 and row 8 gives 66+Int(33.33) = 99. The next line
                        ' keeps the value at or below 100.
                        iProgressValue = 66 + Int(cntA * 100 / iRC_ResAnzLV / 3)
                        If iProgressValue > 100 Then iProgressValue = 100
                        ProgressBar1.Value = iProgressValue
                        ProgressBar1.Refresh()
                        ' Every 1000th row, e.g. rows 1000 and 2000 of 2500, queued window
                        ' messages are processed so the form stays responsive. bCalcExit is tested
                        ' right after.
                        If cntA / 1000 = Int(cntA / 1000) Then
                            Application.DoEvents()
                        End If
                        If bCalcExit Then Exit Sub
                    End If
                    With DGV_Results.Rows
                        ' Values go into the columns by position, so this order must match the
                        ' column order Prepare_DGV built for mode 1.
                        .Add(s(0), s(1), s(2), s(3), s(4), s(5), s(6))
                    End With
                Next cntA

            Case 2
                For cntA As Integer = 1 To iRC_ResAnzLV
                    sRow = sRC_Result(cntA, 0)
                    n = 0
                    n = InStr(sRow, ",0")
                    If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                    s(0) = sRow
                    ' Mode 2 reads nine fields per row, 0 to 8, one for each of its columns,
                    ' hidden ones included.
                    For cnt1 As Integer = 1 To 8
                        sRow = sRC_Result(cntA, cnt1)
                        n = 0
                        n = InStr(sRow, ",0")
                        If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                        s(cnt1) = sRow
                    Next cnt1
                    If iRC_ResAnzLV > 0 Then
                        iProgressValue = 66 + Int(cntA * 100 / iRC_ResAnzLV / 3)
                        If iProgressValue > 100 Then iProgressValue = 100
                        ProgressBar1.Value = iProgressValue
                        ProgressBar1.Refresh()
                        If cntA / 1000 = Int(cntA / 1000) Then
                            Application.DoEvents()
                        End If
                        If bCalcExit Then Exit Sub
                    End If
                    With DGV_Results.Rows
                        .Add(s(0), s(1), s(2), s(3), s(4), s(5), s(6), s(7), s(8))
                    End With
                Next cntA

            Case 3, 5
                ' Modes 3 and 5 read nine fields per row with the same trimming and progress
                ' logic.
                For m = 1 To iRC_ResAnzLV
                    sRow = sRC_Result(m, 0)
                    n = 0
                    n = InStr(sRow, ",0")
                    If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                    s(0) = sRow
                    For cnt1 As Integer = 1 To 8
                        sRow = sRC_Result(m, cnt1)
                        n = 0
                        n = InStr(sRow, ",0")
                        If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                        s(cnt1) = sRow
                    Next cnt1
                    If iRC_ResAnzLV > 0 Then
                        iProgressValue = 66 + Int(m * 100 / iRC_ResAnzLV / 3)
                        If iProgressValue > 100 Then iProgressValue = 100
                        ProgressBar1.Value = iProgressValue
                        ProgressBar1.Refresh()
                        If m / 1000 = Int(m / 1000) Then
                            Application.DoEvents()
                        End If
                        If bCalcExit Then Exit Sub
                    End If
                    With DGV_Results.Rows
                        .Add(s(0), s(1), s(2), s(3), s(4), s(5), s(6), s(7), s(8))
                    End With
                Next m

            Case 4, 6
                For m = 1 To iRC_ResAnzLV
                    sRow = sRC_Result(m, 0)
                    n = 0
                    n = InStr(sRow, ",0")
                    If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                    s(0) = sRow
                    ' Modes 4 and 6 read thirteen fields per row, 0 to 12.
                    For cnt1 As Integer = 1 To 12
                        sRow = sRC_Result(m, cnt1)
                        n = 0
                        n = InStr(sRow, ",0")
                        If n > 0 And n = Len(sRow) - 1 Then sRow = Mid(sRow, 1, n - 1)
                        s(cnt1) = sRow
                    Next cnt1
                    If iRC_ResAnzLV > 0 Then
                        iProgressValue = 66 + Int(m * 100 / iRC_ResAnzLV / 3)
                        If iProgressValue > 100 Then iProgressValue = 100
                        ProgressBar1.Value = iProgressValue
                        ProgressBar1.Refresh()
                        If m / 1000 = Int(m / 1000) Then
                            Application.DoEvents()
                        End If
                        If bCalcExit Then Exit Sub
                    End If
                    With DGV_Results.Rows
                        .Add(s(0), s(1), s(2), s(3), s(4), s(5), s(6), s(7), s(8), s(9), s(10), s(11), s(12))
                    End With
                Next m

            ' Mode 7 adds exactly one row from three rounded values, without reading the result
            ' count, so the row is added even when iRC_ResAnz is 0. For example, with iDec=2,
            ' 3.14159 becomes "3.14".
            Case 7
                ' Invariant culture writes "." as the decimal separator whatever the system
                ' locale. Math.Round throws if iDec is outside 0 to 28.
                s(0) = System.Math.Round(dGS_L, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                s(1) = System.Math.Round(dGS_L1, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                s(2) = System.Math.Round(dGS_L2, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                With DGV_Results.Rows
                    .Add(s(0), s(1), s(2))
                End With


            Case 8
                ' Mode 8 loops to iRC_ResAnz rather than iRC_ResAnzLV, without progress updates or
                ' an exit check. The first cell is copied unchanged, while the other two come from
                ' the 1-based numeric arrays, rounded to iDec places.
                For m = 1 To iRC_ResAnz
                    s(0) = sRC_Result(m, 0)
                    s(1) = System.Math.Round(dGZF_az(m), iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    s(2) = System.Math.Round(dGZF_Lz(m), iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    With DGV_Results.Rows
                        .Add(s(0), s(1), s(2))
                    End With
                Next

        End Select

        ' The flag is cleared only here, after every row has been added.
        bFillMode = False
        ' Turning the current row's selection off and back on forces a selection change after
        ' bFillMode is False, so any selection handling sees the finished grid.
        If DGV_Results.CurrentRow IsNot Nothing Then
            n = DGV_Results.CurrentRow.Index
            DGV_Results.Rows(n).Selected = False
            DGV_Results.Rows(n).Selected = True
        End If

        ' The buttons are re-enabled only when iRC_ResAnzLV counted at least one row.
        If iRC_ResAnzLV > 0 Then
            Button_CopyProject.Enabled = True
            Button_PrintProject.Enabled = True
        End If

    End Sub

End Class
