' Sets up the input screen for the selected calculation mode and runs that mode's calculation;
' mode 1 is worked out here and finds how many equal fields of which length fit along a total
' length between two edge distances. Input_Show clears the result picture, fills the labels and
' text boxes from per-mode arrays, and shows or hides panels and status bar items according to
' iRC_Mode. Calc_Manager, reached from either button, starts the stopwatch, progress bar and
' traffic light, calls Input_Save, dispatches to the mode's Berechnung routine, then writes the
' result count and elapsed time. The cancel button only sets bCalcExit, which the mode-1 loop
' polls after each field count while Application.DoEvents lets the click be handled. iRC_Mode,
' iRC_ResAnz, bCalcExit and bCalcSuccesfull are the state these routines share.
Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    Private Sub Input_Show()
        ' The bitmap has the picture box's current size and is cleared to one colour, so it covers
        ' the whole result area before any drawing.
        Dim oBmp As Bitmap = New Bitmap(PictureBox_Result_GFX.Width, PictureBox_Result_GFX.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim oGraph As Graphics = Graphics.FromImage(oBmp)
        oGraph.Clear(Color.FromArgb(254, 249, 241))
        oGraph.Dispose()
        ' The previous image is disposed before the new one is assigned; after the assignment the
        ' property would point at the new bitmap instead.
        If PictureBox_Result_GFX.Image IsNot Nothing Then PictureBox_Result_GFX.Image.Dispose()
        PictureBox_Result_GFX.Image = oBmp

        Prepare_DGV()

        ' Labels and inputs come from arrays indexed by mode and field number 1 to 8; all eight
        ' are filled even where the panel is hidden below.
        Label_Input1.Text = sLX_InputLabel(iRC_Mode, 1)
        Label_Input2.Text = sLX_InputLabel(iRC_Mode, 2)
        Label_Input3.Text = sLX_InputLabel(iRC_Mode, 3)
        Label_Input4.Text = sLX_InputLabel(iRC_Mode, 4)
        Label_Input5.Text = sLX_InputLabel(iRC_Mode, 5)
        Label_Input6.Text = sLX_InputLabel(iRC_Mode, 6)
        Label_Input7.Text = sLX_InputLabel(iRC_Mode, 7)
        Label_Input8.Text = sLX_InputLabel(iRC_Mode, 8)

        ' Each mode keeps its own row in sInput, so switching modes brings back the values held
        ' for that mode.
        TextBox_Input1.Text = sInput(iRC_Mode, 1)
        TextBox_Input2.Text = sInput(iRC_Mode, 2)
        TextBox_Input3.Text = sInput(iRC_Mode, 3)
        TextBox_Input4.Text = sInput(iRC_Mode, 4)
        TextBox_Input5.Text = sInput(iRC_Mode, 5)
        TextBox_Input6.Text = sInput(iRC_Mode, 6)
        TextBox_Input7.Text = sInput(iRC_Mode, 7)
        TextBox_Input8.Text = sInput(iRC_Mode, 8)

        ' Modes 1 and 2 show eight inputs, 3 to 6 show seven, and 7 and 8 show only the first
        ' input plus Panel_Dec, hiding result count, stopwatch and traffic light; any other mode
        ' value leaves visibility unchanged.
        Select Case iRC_Mode
            Case 1
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex01_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = True
                Panel_Input3.Visible = True
                Panel_Input4.Visible = True
                Panel_Input5.Visible = True
                Panel_Input6.Visible = True
                Panel_Input7.Visible = True
                Panel_Input8.Visible = True

                Panel_Dec.Visible = False

                ' The mode text uses project string indices 9 to 14 for modes 1 to 6, and 18 and
                ' 19 for modes 7 and 8.
                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(9)
                Label_SB_ResultCount.Text = sLX_Main_StatusBar(5)
                Label_SB_ResultCount.Visible = True
                Label_SB_Stopwatch.Text = sLX_Main_StatusBar(4)
                Label_SB_Stopwatch.Visible = True
                PictureBox_TrafficLight.Visible = True

            Case 2
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex02_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = True
                Panel_Input3.Visible = True
                Panel_Input4.Visible = True
                Panel_Input5.Visible = True
                Panel_Input6.Visible = True
                Panel_Input7.Visible = True
                Panel_Input8.Visible = True

                Panel_Dec.Visible = False

                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(10)
                Label_SB_ResultCount.Text = sLX_Main_StatusBar(5)
                Label_SB_ResultCount.Visible = True
                Label_SB_Stopwatch.Text = sLX_Main_StatusBar(4)
                Label_SB_Stopwatch.Visible = True
                PictureBox_TrafficLight.Visible = True

            Case 3
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex03_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = True
                Panel_Input3.Visible = True
                Panel_Input4.Visible = True
                Panel_Input5.Visible = True
                Panel_Input6.Visible = True
                Panel_Input7.Visible = True
                Panel_Input8.Visible = False

                Panel_Dec.Visible = False

                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(11)
                Label_SB_ResultCount.Text = sLX_Main_StatusBar(5)
                Label_SB_ResultCount.Visible = True
                Label_SB_Stopwatch.Text = sLX_Main_StatusBar(4)
                Label_SB_Stopwatch.Visible = True
                PictureBox_TrafficLight.Visible = True

            Case 4
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex04_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = True
                Panel_Input3.Visible = True
                Panel_Input4.Visible = True
                Panel_Input5.Visible = True
                Panel_Input6.Visible = True
                Panel_Input7.Visible = True
                Panel_Input8.Visible = False

                Panel_Dec.Visible = False

                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(12)
                Label_SB_ResultCount.Text = sLX_Main_StatusBar(5)
                Label_SB_ResultCount.Visible = True
                Label_SB_Stopwatch.Text = sLX_Main_StatusBar(4)
                Label_SB_Stopwatch.Visible = True
                PictureBox_TrafficLight.Visible = True

            Case 5
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex05_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = True
                Panel_Input3.Visible = True
                Panel_Input4.Visible = True
                Panel_Input5.Visible = True
                Panel_Input6.Visible = True
                Panel_Input7.Visible = True
                Panel_Input8.Visible = False

                Panel_Dec.Visible = False

                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(13)
                Label_SB_ResultCount.Text = sLX_Main_StatusBar(5)
                Label_SB_ResultCount.Visible = True
                Label_SB_Stopwatch.Text = sLX_Main_StatusBar(4)
                Label_SB_Stopwatch.Visible = True
                PictureBox_TrafficLight.Visible = True

            Case 6
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex06_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = True
                Panel_Input3.Visible = True
                Panel_Input4.Visible = True
                Panel_Input5.Visible = True
                Panel_Input6.Visible = True
                Panel_Input7.Visible = True
                Panel_Input8.Visible = False

                Panel_Dec.Visible = False

                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(14)
                Label_SB_ResultCount.Text = sLX_Main_StatusBar(5)
                Label_SB_ResultCount.Visible = True
                Label_SB_Stopwatch.Text = sLX_Main_StatusBar(4)
                Label_SB_Stopwatch.Visible = True
                PictureBox_TrafficLight.Visible = True

            Case 7
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex07_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = False
                Panel_Input3.Visible = False
                Panel_Input4.Visible = False
                Panel_Input5.Visible = False
                Panel_Input6.Visible = False
                Panel_Input7.Visible = False
                Panel_Input8.Visible = False

                Panel_Dec.Visible = True

                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(18)
                Label_SB_ResultCount.Visible = False
                Label_SB_Stopwatch.Visible = False
                PictureBox_TrafficLight.Visible = False

            Case 8
                Panel_GFX_Input.BackgroundImage = My.Resources.sytedex07_220x220

                Panel_Input1.Visible = True
                Panel_Input2.Visible = False
                Panel_Input3.Visible = False
                Panel_Input4.Visible = False
                Panel_Input5.Visible = False
                Panel_Input6.Visible = False
                Panel_Input7.Visible = False
                Panel_Input8.Visible = False

                Panel_Dec.Visible = True

                Label_SB_CalcMode.Text = sLX_Main_StatusBar(1) & sLX_Main_Project(19)
                Label_SB_ResultCount.Visible = False
                Label_SB_Stopwatch.Visible = False
                PictureBox_TrafficLight.Visible = False
        End Select

        ' Resetting the count and success flag means a freshly shown mode reports no earlier
        ' result.
        iRC_ResAnz = 0
        bCalcSuccesfull = False
    End Sub

    Private Sub Button_Calc_Click(sender As Object, e As System.EventArgs) Handles Button_Calc.Click
        Button_Focus.Focus()

        Calc_Manager()
    End Sub

    ''' <summary>
    ''' A click on Button_Focus also starts a calculation, so it acts as a second trigger besides
    ''' Button_Calc.
    ''' </summary>
    Private Sub Button_Focus_Click(sender As Object, e As System.EventArgs) Handles Button_Focus.Click
        Calc_Manager()
    End Sub

    Private Sub Calc_Manager()
        ' While bExpired is set nothing runs and the form stays as it was.
        If bExpired Then
            Exit Sub
        End If

        ' Focus goes to Button_XCalc, whose click handler sets bCalcExit.
        Button_XCalc.Focus()

        ' Success is assumed up front; only the check at the end can clear it, and only for modes
        ' 1 to 6.
        bCalcSuccesfull = True

        Label_SB_Stopwatch.ForeColor = Color.FromArgb(0, 162, 232)
        Label_SB_Stopwatch.Text = sLX_Main_StatusBar(2)
        Label_SB_Stopwatch.Visible = True
        ' The calculation runs on the UI thread, so Refresh forces the status text to paint before
        ' the work starts.
        Label_SB_Stopwatch.Refresh()

        ' The measured time covers Input_Save and the mode routine.
        oTime = New Stopwatch
        oTime.Reset()
        oTime.Start()

        Select Case iRC_Mode
            ' Only modes 1 to 6 reset bCalcExit and show the cancel button; in modes 7 and 8 the
            ' flag keeps its old value, and the final check ignores it there.
            Case 1 To 6
                bCalcExit = False
                Button_XCalc.Visible = True
                Button_XCalc.Refresh()

                Button_Calc.Enabled = False
        End Select

        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        ProgressBar1.Refresh()

        PictureBox_TrafficLight.Image = My.Resources.trafficlight_red
        PictureBox_TrafficLight.Refresh()

        Cursor = Cursors.WaitCursor

        'Eingaben zwischenspeichern 
        Input_Save()

        ' Modes 3 and 5 share Berechnung_03, and modes 4 and 6 share Berechnung_04.
        Select Case iRC_Mode
            Case 1
                Berechnung_01()
            Case 2
                Berechnung_02()
            Case 3, 5
                Berechnung_03()
            Case 4, 6
                Berechnung_04()
            Case 7
                Berechnung_GS()
            Case 8
                Berechnung_GZF()
        End Select

        PictureBox_TrafficLight.Image = My.Resources.trafficlight_green
        PictureBox_TrafficLight.Refresh()
        Cursor = Cursors.Default
        ProgressBar1.Visible = False
        Label_SB_ResultCount.Text = sLX_Main_StatusBar(5) & iRC_ResAnz.ToString
        oTime.Stop()
        ' The division gives a fractional value, e.g. 1234 ms is shown as 1.234 s.
        Label_SB_Stopwatch.Text = sLX_Main_StatusBar(3) & oTime.ElapsedMilliseconds / 1000 & " s"
        Button_XCalc.Visible = False
        Button_Calc.Enabled = True

        Select Case iRC_Mode
            Case 1 To 6
                ' 99999 is where Berechnung_01 stops raising the count; reaching it adds ">"
                ' before the number and shows a warning.
                If iRC_ResAnz >= 99999 Then
                    Label_SB_ResultCount.Text = sLX_Main_StatusBar(5) & ">" & iRC_ResAnz.ToString
                    MsgBox(sLX_MSG(54, 2) & vbCrLf & sLX_MSG(54, 3) & vbCrLf & sLX_MSG(54, 4), MsgBoxStyle.Exclamation, sLX_MSG(54, 1))
                End If

        End Select

        ' An input error (RC_InputError) or a cancel leaves the run unsuccessful.
        If bCalcExit And iRC_Mode <= 6 Then bCalcSuccesfull = False
    End Sub

    ''' <summary>
    ''' The flag only takes effect when a running loop checks it; Berechnung_01 checks it once per
    ''' field count.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As System.EventArgs) Handles Button_XCalc.Click
        'Calculation canceled (Breaks the Calculating Loop)
        bCalcExit = True
    End Sub

    Private Sub Berechnung_01()
        'Modus 1: Felder entlang einer Länge

        dRC_Lges = Val(sInput(iRC_Mode, 1))
        ' Val reads the leading numeric part and gives 0 for text that is not a number, so a blank
        ' box arrives as 0 and is caught by the checks below.
        dRC_Tmin = Val(sInput(iRC_Mode, 2))
        dRC_Tmax = Val(sInput(iRC_Mode, 3))
        dRC_TSW = Val(sInput(iRC_Mode, 4))
        dRC_RA1min = Val(sInput(iRC_Mode, 5))
        dRC_RA1max = Val(sInput(iRC_Mode, 6))
        dRC_RA2min = Val(sInput(iRC_Mode, 7))
        dRC_RA2max = Val(sInput(iRC_Mode, 8))

        'Eingabeprüfung
        If dRC_Lges = 0.0 Then
            ' A zero total length puts 1 into the box as a starting value, sets error 1 and jumps
            ' to the shared error handler.
            TextBox_Input1.Text = "1"
            iRC_ErrNr = 1
            GoTo InputError
        End If

        ' A zero Tmax reports error 3 and writes 1 into its box, and also into Tmin's box when
        ' Tmin is zero too.
        If dRC_Tmax = 0.0 Then
            If dRC_Tmin = 0.0 Then
                TextBox_Input2.Text = "1"
            End If
            TextBox_Input3.Text = "1"
            iRC_ErrNr = 3
            GoTo InputError
        End If

        If dRC_Tmin = 0.0 Then
            TextBox_Input2.Text = "1"
            iRC_ErrNr = 2
            GoTo InputError
        End If

        ' A step below 0.1 is rejected, which also keeps a zero or negative Step out of the inner
        ' For loop.
        If dRC_TSW < 0.1 Then
            TextBox_Input4.Text = "0.1"
            iRC_ErrNr = 4
            GoTo InputError
        End If

        If dRC_Tmin > dRC_Tmax Then
            iRC_ErrNr = 2
            GoTo InputError
        End If

        ' Reversed edge-distance ranges report errors 5 and 7 and leave the boxes as typed.
        If dRC_RA1max < dRC_RA1min Then
            iRC_ErrNr = 5
            GoTo InputError
        End If

        If dRC_RA2min > dRC_RA2max Then
            iRC_ErrNr = 7
            GoTo InputError
        End If

        ' The flags act as bits, 1 for a fixed RA1 and 2 for a fixed RA2, so their sum in
        ' iFlag_RAXminmax ranges 0 to 3 and tells every combination apart.
        If dRC_RA1min = dRC_RA1max Then
            iFlag_RA1minmax = 1
        Else
            iFlag_RA1minmax = 0
        End If

        If dRC_RA2min = dRC_RA2max Then
            iFlag_RA2minmax = 2
        Else
            iFlag_RA2minmax = 0
        End If

        iFlag_RAXminmax = iFlag_RA1minmax + iFlag_RA2minmax

        'Minimale und maximale verfügbare Länge ermitteln
        dRC_Lmin = dRC_Lges - dRC_RA1max - dRC_RA2max
        dRC_Lmax = dRC_Lges - dRC_RA1min - dRC_RA2min

        'Minimale und maximale Felderanzahl ermitteln 
        dRC_Anzmin = Int(dRC_Lmin / dRC_Tmax)
        dRC_Anzmax = Int(dRC_Lmax / dRC_Tmin)

        'Rasterfeld
        Dim i, j As Decimal
        Dim iCol, iRow As Integer

        If dRC_Anzmin > dRC_Anzmax Then
            'z.B.: Anzmin=3; Anzmax=2
            dRC_Anzmin = dRC_Anzmax 'Anzmin=2
        End If

        If dRC_Tmin > dRC_Lmax OrElse dRC_Lmin <= dRC_Tmin Then
            'z.B. Tmin=240; Lmax=220; RA1min=0; RA1max=0; RA2min=0; RA2max=0
            'z.B. Tmin=240; Tmax=250; Lges=240; RA1min=0; RA1max=0; RA2min=0; RA2max=0
            'Feld wird nicht ausgegeben
            iRC_ErrNr = 1
            GoTo InputError
        End If

        ' Tmin is rounded up to the next multiple of the step, e.g. Tmin=210, TSW=25: Int(8.4)=8,
        ' so jStart=8*25+25=225.
        If dRC_Tmin / dRC_TSW = Int(dRC_Tmin / dRC_TSW) Then
            'z.B. Tswminmax=20; Tmin= 200
            dRC_jStart = dRC_Tmin
        Else
            'z.B. Tswminmax=25; Tmin= 200
            '    j=(Int(Tmin/Tswminmax)*Tswminmax)+Tswminmax
            dRC_jStart = (Int(dRC_Tmin / dRC_TSW) * dRC_TSW) + dRC_TSW
        End If

        'Berechnung der Ergebnisse
        iRC_ResAnz = 0
        ' A pair of field count i and field length j is kept only when i*j lies within Lmin to
        ' Lmax; continuing the example, 4 x 225=900 is kept while 3 x 225=675 is skipped.
        For i = dRC_Anzmin To dRC_Anzmax 'Felderanzahl von MinAnzahl bis MaxAnzahl
            'Summe der Länge = Anzahl der Felder * Feldlänge
            For j = dRC_jStart To dRC_Tmax Step dRC_TSW
                'dRC_LSumme wird der Summe der Rasterfeldlängen entsprechen
                dRC_LSumme = i * j
                If dRC_LSumme < dRC_Lmin Or dRC_LSumme > dRC_Lmax Then
                    Continue For
                End If
                ' When the count has reached 99999 it stops increasing, so further hits overwrite
                ' row 99999.
                If iRC_ResAnz < 99999 Then iRC_ResAnz += 1
                sRC_Result(iRC_ResAnz, 0) = i.ToString & " x " & j.ToString
                sRC_Result(iRC_ResAnz, 1) = "= " & (i * j).ToString
                'Optimierung des Raster Abstand 1 und 2
                RA_Optimizer()
                sRC_Result(iRC_ResAnz, 2) = dRC_RA1.ToString
                sRC_Result(iRC_ResAnz, 3) = dRC_RA2.ToString
                sRC_Result(iRC_ResAnz, 4) = i.ToString
                sRC_Result(iRC_ResAnz, 5) = j.ToString
                'Anzahl der Rasterpunkte in der Konstruktion
                iAnz_Rasterpunkte = i + 1
                sRC_Result(iRC_ResAnz, 6) = iAnz_Rasterpunkte.ToString

            Next j

            ' This loop fills the bar only up to 66; e.g. Anzmin=3, Anzmax=5, i=5 gives
            ' Int(200/3/1.5)=44.
            iProgressValue = Int(((i - dRC_Anzmin) * 100) / (dRC_Anzmax - dRC_Anzmin + 1) / 1.5)
            If iProgressValue > 66 Then iProgressValue = 66
            ProgressBar1.Value = iProgressValue
            ProgressBar1.Refresh()
            ' DoEvents lets a cancel click run; leaving here skips the column scan and
            ' Fill_DGV_Results, and iRC_ResAnz keeps the count reached so far.
            Application.DoEvents()

            If bCalcExit = True Then
                Exit Sub
            End If
        Next i

        'Spalten Durchlauf
        For iCol = 0 To iRC_LVColumns(iRC_Mode) - 1 'Spaltenanzahl
            '------
            'erster Wert der jeweiligen Spalte soll mit 1 beginnen
            'größten Wert in der jeweiligen Spalte sollen ermittelt werden
            '------

            For iRow = 1 To iRC_ResAnz 'Zeilenanzahl
                ' Rows start at 1 because results are stored from index 1; iRC_MaxWert is only
                ' raised here, never lowered, so it ends as the largest iRC_ErstWert of each
                ' column.
                If iRC_MaxWert(iCol) < iRC_ErstWert(iRow, iCol) Then iRC_MaxWert(iCol) = iRC_ErstWert(iRow, iCol)
            Next
        Next
        'ErgebnisArray in Datagridview zeigen
        Fill_DGV_Results()

        ' Exit Sub keeps the success path from falling into the InputError label.
        Exit Sub

' Every failed check arrives here with iRC_ErrNr already set.
InputError:
        RC_InputError()

    End Sub
End Class
