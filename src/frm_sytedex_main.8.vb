' Searches for layouts of equal openings (count, opening length OL, spacer ZR) that fit the longer
' of two lengths within an edge-distance range, and keeps those whose OL and ZR also fill the
' shorter length exactly. Berechnung_04 validates the inputs of the current mode and collects
' candidates; RA_Optimizer splits each candidate's leftover into two edge distances. The kept rows
' become display strings and column widths, and Fill_DGV_Results shows them. Both routines share
' form-level fields, so RA_Optimizer needs dRC_Lges, dRC_LSumme and the flags set first. Any
' invalid input jumps to label 0, which calls RC_InputError.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices


Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    Private Sub Berechnung_04()

        ' Val reads the leading numeric part, so empty or non-numeric text gives 0, which the zero
        ' checks below catch. Inputs 6 and 7 give one edge-distance range that both sides use.
        dRC_Lges1 = Val(sInput(iRC_Mode, 1))
        dRC_Lges2 = Val(sInput(iRC_Mode, 2))
        dRC_OLmin = Val(sInput(iRC_Mode, 3))
        dRC_OLmax = Val(sInput(iRC_Mode, 4))
        dRC_TSW = Val(sInput(iRC_Mode, 5))
        dRC_RA1min = Val(sInput(iRC_Mode, 6))
        dRC_RA1max = Val(sInput(iRC_Mode, 7))
        dRC_RA2min = dRC_RA1min
        dRC_RA2max = dRC_RA1max

        ' Each check sets iRC_ErrNr, sometimes resets a box to a default, and jumps to label 0.
        ' The first check that fails decides the error.
        If dRC_Lges1 = 0 Then TextBox_Input1.Text = "1" : iRC_ErrNr = 1 : GoTo 0
        If dRC_Lges2 = 0 Then TextBox_Input2.Text = "1" : iRC_ErrNr = 2 : GoTo 0
        ' The Else belongs to the inner If. With OLmax zero, both boxes are reset when OLmin is
        ' also zero, otherwise only box 4; both paths report error 4.
        If dRC_OLmax = 0 Then If dRC_OLmin = 0 Then TextBox_Input3.Text = "1" : TextBox_Input4.Text = "1" : iRC_ErrNr = 4 : GoTo 0 Else TextBox_Input4.Text = "1" : iRC_ErrNr = 4 : GoTo 0
        If dRC_OLmin = 0 Then TextBox_Input3.Text = "1" : iRC_ErrNr = 3 : GoTo 0
        ' TSW is the step of every loop below, so it must be at least 0.1; zero or a negative
        ' value is caught here.
        If dRC_TSW < 0.1 Then TextBox_Input5.Text = "0.1" : iRC_ErrNr = 5 : GoTo 0

        'kontrollieren, ob dRC_OLmin kleinstmöglichen Wert der Summe ist
        If dRC_OLmin >= dRC_Lges1 Then iRC_ErrNr = 3 : GoTo 0
        If dRC_OLmin >= dRC_Lges2 Then iRC_ErrNr = 3 : GoTo 0
        If dRC_OLmin > dRC_OLmax Then iRC_ErrNr = 3 : GoTo 0

        If dRC_OLmax >= dRC_Lges1 Then iRC_ErrNr = 4 : GoTo 0
        If dRC_OLmax >= dRC_Lges2 Then iRC_ErrNr = 4 : GoTo 0 '< in >= korriegiert 05.06.2013


        dRC_RA1minT = dRC_RA1min + (dRC_OLmin / 2)
        dRC_RA1maxT = dRC_RA1max + (dRC_OLmax / 2)
        dRC_RA2minT = dRC_RA2min + (dRC_OLmin / 2)
        dRC_RA2maxT = dRC_RA2max + (dRC_OLmax / 2)

        If dRC_RA1max < dRC_RA1min Then iRC_ErrNr = 5 : GoTo 0
        If dRC_RA2min > dRC_RA2max Then iRC_ErrNr = 7 : GoTo 0

        ' RA2 copies the RA1 range, so both flags are set or neither is, giving a sum of 0 or 3
        ' for RA_Optimizer.
        iFlag_RA1minmax = 0 : If dRC_RA1min = dRC_RA1max Then iFlag_RA1minmax = 1
        iFlag_RA2minmax = 0 : If dRC_RA2min = dRC_RA2max Then iFlag_RA2minmax = 2

        iFlag_RAXminmax = iFlag_RA1minmax + iFlag_RA2minmax


        Dim dRC_L_xZR As Decimal
        Dim n2E As Integer
        Dim n2 As Integer

        ' The longer length drives the search and the shorter one is checked later. n2E selects
        ' error 2 when input 1 is the longer, and error 1 otherwise.
        If dRC_Lges1 >= dRC_Lges2 Then
            dRC_Lges = dRC_Lges1 : dRC_LgesMin = dRC_Lges2 : n2E = 2
        Else
            dRC_Lges = dRC_Lges2 : dRC_LgesMin = dRC_Lges1 : n2E = 1
        End If

        ' This is the span left for openings and spacers. Example: Lges 1000 with RA 20..50 gives
        ' Lmin 900 and Lmax 960.
        dRC_Lmin = dRC_Lges - dRC_RA1max - dRC_RA2max
        dRC_Lmax = dRC_Lges - dRC_RA1min - dRC_RA2min

        dRC_Anzmin = 2
        ' With Lmax 960 and OLmin 100, at most Int(9.6) = 9 openings fit.
        dRC_Anzmax = Int(dRC_Lmax / dRC_OLmin)

        If dRC_OLmin > dRC_Lmax Then
            Select Case n2E
                Case 1 : iRC_ErrNr = 1 : GoTo 0
                Case 2 : iRC_ErrNr = 2 : GoTo 0
            End Select
            GoTo 0
        End If

        ' If two minimal openings plus two maximal edges overflow, RA1max shrinks so that two
        ' OLmin openings and one TSW spacer fit, and box 7 shows the new value. Example: Lges 300,
        ' OLmin 100, RA1max 60, TSW 10 gives RA1max 45 and Lmin 210.
        If dRC_Lges <= 2 * dRC_RA1max Then
            iRC_ErrNr = 7
            GoTo 0
        ElseIf dRC_Lges - 2 * dRC_OLmin - 2 * dRC_RA1max <= 0 Then
            dRC_RA1max = ((dRC_Lges - 2 * dRC_OLmin) - dRC_TSW) / 2  ' 20.11.2015
            dRC_RA2max = dRC_RA1max                                  ' 20.11.2015
            dRC_Lmin = dRC_Lges - dRC_RA1max - dRC_RA2max
            TextBox_Input7.Text = dRC_RA1max
        End If

        ' Rounds OLmin up to a multiple of TSW: 95 with step 10 starts at 100, and 100 stays 100.
        If dRC_OLmin / dRC_TSW = Int(dRC_OLmin / dRC_TSW) Then dRC_jStart = dRC_OLmin Else dRC_jStart = Int(dRC_OLmin / dRC_TSW) * dRC_TSW + dRC_TSW


        iRC_ResAnzTmp = 0
        'Schleife von anz1
        For dRC_L_OR09_anz1 As Decimal = dRC_Anzmin To dRC_Anzmax Step 1
            'Schleife für die Elementlänge OL
            For dRC_LZ As Decimal = dRC_jStart To dRC_OLmax Step dRC_TSW

                ' Spacer bounds for n openings of length LZ. Example: n 3, LZ 100, Lmax 960, Lmin
                ' 900 gives ZRmax 330 and ZRmin 300. Because n starts at 2, the divisor is never
                ' zero.
                dRC_LSumme = dRC_L_OR09_anz1 * dRC_LZ
                dRC_LZRmax = (dRC_Lmax - dRC_LSumme) / (dRC_L_OR09_anz1 - 1)
                dRC_LZRmin = (dRC_Lmin - dRC_LSumme) / (dRC_L_OR09_anz1 - 1)


                ' The spacer between openings must be at least one step, so a smaller minimum
                ' starts at one step.
                If dRC_LZRmax < dRC_TSW Then Continue For
                If dRC_LZRmin < dRC_TSW Then dRC_LZRmin = dRC_TSW

                ' Uses the same round-up to the step grid as the start of OL.
                If dRC_LZRmin / dRC_TSW = Int(dRC_LZRmin / dRC_TSW) Then dRC_kStart = dRC_LZRmin Else dRC_kStart = Int(dRC_LZRmin / dRC_TSW) * dRC_TSW + dRC_TSW

                For dRC_L_OR09_k As Decimal = dRC_kStart To dRC_LZRmax Step dRC_TSW
                    dRC_LZR = dRC_L_OR09_k
                    ' LSumme is now the full span of openings and spacers, e.g. 3*100 + 2*300 =
                    ' 900, which RA_Optimizer reads.
                    dRC_LSumme = dRC_L_OR09_anz1 * dRC_LZ + dRC_LZR * (dRC_L_OR09_anz1 - 1)

                    ' The count stops at 99999, so later hits overwrite the last row. Columns 0 to
                    ' 4 are count, OL, ZR, RA1 and RA2.
                    If iRC_ResAnzTmp < 99999 Then iRC_ResAnzTmp += 1
                    dRC_Result(iRC_ResAnzTmp, 0) = dRC_L_OR09_anz1
                    dRC_Result(iRC_ResAnzTmp, 1) = dRC_LZ
                    dRC_Result(iRC_ResAnzTmp, 2) = dRC_LZR

                    RA_Optimizer() '30.10.2015 andere Automatik für RA
                    'dRC_RA1min, dRC_RA2min, dRC_RA1max, dRC_RA2max, dRC_RA1min, dRC_RA2min , dRC_RA1, dRC_RA2  dRC_LSumme
                    dRC_Result(iRC_ResAnzTmp, 3) = dRC_RA1
                    dRC_Result(iRC_ResAnzTmp, 4) = dRC_RA2

                Next
            Next

            ' Fills the first third of the bar. DoEvents lets the UI run and set bCalcExit, which
            ' ends the calculation.
            iProgressValue = Int(dRC_L_OR09_anz1 * 100 / dRC_Anzmax / 3)
            If iProgressValue > 33 Then iProgressValue = 33
            ProgressBar1.Value = iProgressValue
            ProgressBar1.Refresh() ' Update the progress bar. 
            Application.DoEvents()
            If bCalcExit = True Then Exit Sub
        Next
        '------------> Result anzeigen
        n2 = 0
        iRC_ResAnz = 0
        For i1 = 1 To iRC_ResAnzTmp
            ' From 2 upward, n2 grows until n2 openings and n2-1 spacers reach the shorter length
            ' net of edges. Only an exact hit is kept. Example: 750 left with OL 100 and ZR 50
            ' gives 850 at n2 6, so the row is dropped.
            dRC_L_ohne_RA = dRC_LgesMin - dRC_Result(i1, 3) - dRC_Result(i1, 4)
            n2 = 1
            Do
                n2 += 1
                dRC_L_xZR = n2 * dRC_Result(i1, 1) + (n2 - 1) * dRC_Result(i1, 2)
            Loop While dRC_L_xZR < dRC_L_ohne_RA

            If dRC_L_xZR = dRC_L_ohne_RA Then
                iRC_n2 = n2
                If iRC_ResAnz < 99999 Then iRC_ResAnz += 1

                ' Lengths of Str of integer parts (Str adds a leading space to non-negative
                ' numbers) become display widths through iRC_MaxWert.
                iRC_ErstWert(iRC_ResAnz, 0) = Len(Str(Int(dRC_Result(i1, 0)))) ' = anz1
                iRC_ErstWert(iRC_ResAnz, 1) = Len(Str(Int(dRC_Result(i1, 0) - 1))) ' = (anz1-1)
                iRC_ErstWert(iRC_ResAnz, 2) = Len(Str(iRC_n2)) ' = anz2
                iRC_ErstWert(iRC_ResAnz, 3) = Len(Str(iRC_n2 - 1)) ' = (anz2-1)
                iRC_ErstWert(iRC_ResAnz, 4) = Len(Str(Int(dRC_Result(i1, 3)))) ' = RA1

                ' Columns 0 to 3 are "count x length" texts for the long side's openings and
                ' spacers, then the short side's.
                sRC_Result(iRC_ResAnz, 0) = dRC_Result(i1, 0).ToString & " x " & dRC_Result(i1, 1).ToString
                sRC_Result(iRC_ResAnz, 1) = (dRC_Result(i1, 0) - 1).ToString & " x " & dRC_Result(i1, 2).ToString
                '---------------neu ab 01.03.2012
                sRC_Result(iRC_ResAnz, 2) = iRC_n2.ToString & " x " & dRC_Result(i1, 1).ToString
                sRC_Result(iRC_ResAnz, 3) = (iRC_n2 - 1).ToString & " x " & dRC_Result(i1, 2).ToString
                '24.05.2012 ab hier------------------->>>>
                sRC_Result(iRC_ResAnz, 4) = dRC_Result(i1, 3).ToString
                ' OT is the pitch, one opening plus one spacer.
                dRC_OT = dRC_Result(i1, 2) + dRC_Result(i1, 1)
                sRC_Result(iRC_ResAnz, 5) = dRC_OT.ToString
                iRC_ErstWert(iRC_ResAnz, 5) = Len(Str(Int(dRC_OT)))

                '15.01.2016
                sRC_Result(iRC_ResAnz, 6) = dRC_Result(i1, 0).ToString  ' anz1
                sRC_Result(iRC_ResAnz, 7) = iRC_n2.ToString  'anz2
                sRC_Result(iRC_ResAnz, 8) = (dRC_Result(i1, 0) - 1).ToString  'anz1-1
                sRC_Result(iRC_ResAnz, 9) = (iRC_n2 - 1).ToString 'anz2-1
                sRC_Result(iRC_ResAnz, 10) = dRC_Result(i1, 1).ToString 'OL
                sRC_Result(iRC_ResAnz, 11) = dRC_Result(i1, 2).ToString 'ZR
                ' Mode 4 counts openings along two sides of each length, and mode 6 multiplies the
                ' counts. Other modes keep the earlier value of iAnz_Objekte.
                Select Case iRC_Mode
                    Case 4
                        iAnz_Objekte = ((2 * dRC_Result(i1, 0)) + (2 * iRC_n2))
                    Case 6
                        iAnz_Objekte = ((dRC_Result(i1, 0) * iRC_n2))
                End Select

                sRC_Result(iRC_ResAnz, 12) = iAnz_Objekte.ToString


            End If
            ' Second pass moves the bar from 33 to 66.
            iProgressValue = 33 + Int(i1 * 100 / iRC_ResAnzTmp / 3)
            If iProgressValue > 66 Then iProgressValue = 66
            ProgressBar1.Value = iProgressValue
            ProgressBar1.Refresh() ' Update the progress bar. 
            Application.DoEvents()
            If bCalcExit = True Then Exit Sub
        Next


        ' The search treated the longer length as side 1. When input 2 is longer, side columns are
        ' swapped so each matches its input. Equal lengths are not swapped.
        If dRC_Lges2 > dRC_Lges1 Then 'Vertauschung von anz1und anz2 und l1 und l2 
            For i1 = 1 To iRC_ResAnz
                sRC_TempResult = sRC_Result(i1, 0)
                sRC_Result(i1, 0) = sRC_Result(i1, 2)
                sRC_Result(i1, 2) = sRC_TempResult

                iRC_TempResult = iRC_ErstWert(i1, 0)
                iRC_ErstWert(i1, 0) = iRC_ErstWert(i1, 2)
                iRC_ErstWert(i1, 2) = iRC_TempResult

                sRC_TempResult = sRC_Result(i1, 1)
                sRC_Result(i1, 1) = sRC_Result(i1, 3)
                sRC_Result(i1, 3) = sRC_TempResult

                iRC_TempResult = iRC_ErstWert(i1, 1)
                iRC_ErstWert(i1, 1) = iRC_ErstWert(i1, 3)
                iRC_ErstWert(i1, 3) = iRC_TempResult

                sRC_TempResult = sRC_Result(i1, 6)
                sRC_Result(i1, 6) = sRC_Result(i1, 7)
                sRC_Result(i1, 7) = sRC_TempResult

                iRC_TempResult = iRC_ErstWert(i1, 6)
                iRC_ErstWert(i1, 6) = iRC_ErstWert(i1, 7)
                iRC_ErstWert(i1, 7) = iRC_TempResult

                sRC_TempResult = sRC_Result(i1, 8)
                sRC_Result(i1, 8) = sRC_Result(i1, 9)
                sRC_Result(i1, 9) = sRC_TempResult

                iRC_TempResult = iRC_ErstWert(i1, 8)
                iRC_ErstWert(i1, 8) = iRC_ErstWert(i1, 9)
                iRC_ErstWert(i1, 9) = iRC_TempResult

            Next

        End If


        '------------> Result anzeigen
        For j1 = 0 To iRC_LVColumns(iRC_Mode) - 1
            ' Keeps the largest width per displayed column. Here the values only grow.
            For i1 = 1 To iRC_ResAnz
                If iRC_MaxWert(j1) < iRC_ErstWert(i1, j1) Then iRC_MaxWert(j1) = iRC_ErstWert(i1, j1)
            Next
        Next

        Fill_DGV_Results()
        Exit Sub

0:


        ' RC_InputError reports the problem from iRC_ErrNr.
        RC_InputError()

    End Sub

    ''' <summary>
    ''' Splits the leftover Lges - LSumme into RA1 and RA2, according to which edge ranges are
    ''' fixed.
    ''' </summary>
    Private Sub RA_Optimizer()

        Select Case iFlag_RAXminmax

            'Fall regulärer RA
            Case 0
                ' Splits evenly, then clamps each side in turn and gives the rest to the other, so
                ' the last clamp wins. Example: RAges 100 with range 20..45 ends with RA2 45 and
                ' RA1 55.
                dRC_RAges = dRC_Lges - dRC_LSumme
                dRC_RA12 = dRC_RAges / 2
                dRC_RA1 = dRC_RA12
                dRC_RA2 = dRC_RA12
                If dRC_RA1 < dRC_RA1min Then dRC_RA1 = dRC_RA1min : dRC_RA2 = dRC_RAges - dRC_RA1
                If dRC_RA1 > dRC_RA1max Then dRC_RA1 = dRC_RA1max : dRC_RA2 = dRC_RAges - dRC_RA1
                If dRC_RA2 < dRC_RA2min Then dRC_RA2 = dRC_RA2min : dRC_RA1 = dRC_RAges - dRC_RA2
                If dRC_RA2 > dRC_RA2max Or dRC_RA2 < dRC_RA2min Then dRC_RA2 = dRC_RA2max : dRC_RA1 = dRC_RAges - dRC_RA2

                'Fall RA1
            Case 1
                ' RA1 is fixed at its minimum and RA2 takes the rest.
                dRC_RA1 = dRC_RA1min
                dRC_RA2 = ((dRC_Lges - dRC_LSumme) - dRC_RA1)

                'Fall RA2
            Case 2
                ' RA2 is fixed at its minimum and RA1 takes the rest.
                dRC_RA2 = dRC_RA2min
                dRC_RA1 = ((dRC_Lges - dRC_LSumme) - dRC_RA2)

                'Fall beide
            Case 3
                dRC_RAges = dRC_Lges - dRC_LSumme
                ' With both ranges fixed, equal minimums split the leftover evenly, otherwise each
                ' side gets its minimum.
                If dRC_RA1min = dRC_RA2min Then
                    dRC_RA12 = dRC_RAges / 2
                    dRC_RA1 = dRC_RA12
                    dRC_RA2 = dRC_RA12
                Else
                    dRC_RA1 = dRC_RA1min
                    dRC_RA2 = dRC_RA2min
                End If

        End Select

    End Sub


End Class
