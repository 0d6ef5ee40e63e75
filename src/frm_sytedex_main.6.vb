' Enumerates every grid-aligned layout of equal elements separated by equal gaps that fits the
' span left between two end allowances, and stores each layout as a result row. Berechnung_02
' reads eight numbers from sInput for the current iRC_Mode. Impossible combinations set iRC_ErrNr
' and fall through to RC_InputError. Otherwise it walks element count, element length and gap on
' the TSW grid, calling RA_Optimizer for each row and writing dRC_RA1 and dRC_RA2 into it. It then
' collects column maxima and hands the rows to Fill_DGV_Results, with all values passing between
' these methods through the form's shared fields.
Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    Private Sub Berechnung_02()

        '---------------------------------------------------------------------------------
        'Eingabewerte aus dem Input-Feld übernehmen
        '---------------------------------------------------------------------------------
        dRC_Lges = Val(sInput(iRC_Mode, 1))
        dRC_OLmin = Val(sInput(iRC_Mode, 2))
        dRC_OLmax = Val(sInput(iRC_Mode, 3))
        dRC_TSW = Val(sInput(iRC_Mode, 4))
        dRC_RA1min = Val(sInput(iRC_Mode, 5))
        dRC_RA1max = Val(sInput(iRC_Mode, 6))
        dRC_RA2min = Val(sInput(iRC_Mode, 7))
        dRC_RA2max = Val(sInput(iRC_Mode, 8))

        '---------------------------------------------------------------------------------
        'Prüfen auf unmögliche Wert-Kombinationen
        '---------------------------------------------------------------------------------
        If dRC_Lges = 0 Then
            ' An invalid field gets "1" written into its textbox and iRC_ErrNr selects the
            ' message; every error branch falls through to RC_InputError at the end of the method.
            TextBox_Input1.Text = "1"
            iRC_ErrNr = 1
        Else

            ' With OLmax at 0 the error is 3, and OLmin's box is also reset when it is 0 as well;
            ' OLmin at 0 on its own is error 2.
            If dRC_OLmax = 0 Then
                If dRC_OLmin = 0 Then TextBox_Input2.Text = "1"
                TextBox_Input3.Text = "1"
                iRC_ErrNr = 3

            Else

                If dRC_OLmin = 0 Then
                    TextBox_Input2.Text = "1"
                    iRC_ErrNr = 2

                Else

                    ' TSW is the step for element lengths and gaps and a divisor throughout, so
                    ' values below 0.1, including 0 and negatives, stop here.
                    If dRC_TSW < 0.1 Then
                        TextBox_Input4.Text = "1"
                        iRC_ErrNr = 4

                    Else

                        ' OLmin above OLmax reuses error 2 but writes no textbox.
                        If dRC_OLmin > dRC_OLmax Then
                            iRC_ErrNr = 2


                        Else
                            'RAt berechnen; "RA_min + (OL_min / 2)"
                            dRC_RA1minT = dRC_RA1min + (dRC_OLmin / 2)
                            dRC_RA1maxT = dRC_RA1max + (dRC_OLmax / 2)
                            dRC_RA2minT = dRC_RA2min + (dRC_OLmin / 2)
                            dRC_RA2maxT = dRC_RA2max + (dRC_OLmax / 2)

                            ' Reversed RA1 or RA2 ranges are rejected; equal min and max is
                            ' allowed and is flagged below.
                            If dRC_RA1max < dRC_RA1min Then
                                iRC_ErrNr = 5

                            Else

                                If dRC_RA2min > dRC_RA2max Then
                                    iRC_ErrNr = 7

                                Else


                                    'Checken auf gleiche Werte für RA1 min und max 
                                    'bzw. auf RA2 min und max
                                    'z.B. mit: 
                                    'L_ges:7900 ; LO1_min:500 ; LO1_max:500 ; LO_TSW:50 ; 
                                    'LA1_min:0 ; LA1_max:0 ; LA2_min:0 ; LA2_max:0 ;
                                    iFlag_RA1minmax = 0
                                    ' The two flags use the distinct values 1 and 2, so
                                    ' iFlag_RAXminmax ends as 0 (both ranges open), 1 (RA1 fixed),
                                    ' 2 (RA2 fixed) or 3 (both fixed).
                                    If dRC_RA1min = dRC_RA1max Then iFlag_RA1minmax = 1
                                    iFlag_RA2minmax = 0
                                    If dRC_RA2min = dRC_RA2max Then iFlag_RA2minmax = 2
                                    iFlag_RAXminmax = iFlag_RA1minmax + iFlag_RA2minmax


                                    'restliches "Lmin, Lmax" berechnen
                                    dRC_Lmin = dRC_Lges - dRC_RA1max - dRC_RA2max
                                    dRC_Lmax = dRC_Lges - dRC_RA1min - dRC_RA2min

                                    'Anzahl der Elemente in Spanne Anz_min, Anz_max
                                    dRC_Anzmin = 2
                                    ' At least two elements are needed because gaps are divided by
                                    ' i - 1; the most is how many shortest elements fit into Lmax,
                                    ' e.g. Int(7900 / 500) = 15.
                                    dRC_Anzmax = Int(dRC_Lmax / dRC_OLmin)

                                    ' The layout fails with error 1 if one shortest element
                                    ' exceeds Lmax here, or if Lmin does not exceed OLmin below.
                                    If dRC_OLmin > dRC_Lmax Then
                                        iRC_ErrNr = 1

                                    Else


                                        If dRC_Lmin <= dRC_OLmin Then
                                            iRC_ErrNr = 1

                                        Else
                                            'TSW-Teilbarkeit feststellen
                                            If dRC_OLmin / dRC_TSW = Int(dRC_OLmin / dRC_TSW) Then
                                                dRC_jStart = dRC_OLmin
                                            Else
                                                dRC_jStart = Int(dRC_OLmin / dRC_TSW) * dRC_TSW + dRC_TSW
                                            End If

                                            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                                            '+++++++++++++++ die eigentliche Berechnung ++++++++++++++
                                            Dim iZaehler As Integer = 0
                                            iRC_ResAnz = 0
                                            For i = dRC_Anzmin To dRC_Anzmax            'i = Anzahl Elemente
                                                For j = dRC_jStart To dRC_OLmax Step dRC_TSW    'j = 1. Länge

                                                    iZaehler = iZaehler + 1

                                                    dRC_LSumme = i * j
                                                    ' i elements leave i - 1 gaps that share the
                                                    ' remaining span: Lges 7900, all RA 0, i 2 and j 500
                                                    ' give (7900 - 1000) / 1 = 6900 for both limits.
                                                    dRC_LZRmax = (dRC_Lmax - dRC_LSumme) / (i - 1)
                                                    dRC_LZRmin = (dRC_Lmin - dRC_LSumme) / (i - 1)


                                                    ' The gap must reach one TSW step, so a smaller
                                                    ' minimum starts at one step. The maximum check
                                                    ' drops the negative gaps of too many or too long
                                                    ' elements.
                                                    If dRC_LZRmin < dRC_TSW Then dRC_LZRmin = dRC_TSW
                                                    If dRC_LZRmax < dRC_TSW Then ' k = LZWischenräume
                                                        '++ Variante 1 : Fehler!  kein passendes leftover gefunden ++
                                                    Else

                                                        'TSW-Teilbarkeit feststellen
                                                        If dRC_LZRmin / dRC_TSW = Int(dRC_LZRmin / dRC_TSW) Then
                                                            dRC_kStart = dRC_LZRmin
                                                        Else
                                                            dRC_kStart = Int(dRC_LZRmin / dRC_TSW) * dRC_TSW + dRC_TSW
                                                        End If

                                                        For k = dRC_kStart To dRC_LZRmax Step dRC_TSW
                                                            '++++++++++++++++++++++++++++++++++++++++++++++
                                                            '++++++++++++++++ das Ergebnis ++++++++++++++++
                                                            dRC_LZR = k
                                                            ' dRC_LSumme now holds elements plus gaps, i * j + k
                                                            ' * (i - 1); with i 2, j 500 and k 6900 it is 7900.
                                                            dRC_LSumme = i * j + dRC_LZR * (i - 1)
                                                            '== fester Wert ==

                                                            '++++++++++++++++++
                                                            If iRC_ResAnz < 99999 Then iRC_ResAnz = iRC_ResAnz + 1
                                                            'Ergebnis A kommt in die Spalte "n x OL"
                                                            sRC_Result(iRC_ResAnz, 0) = i.ToString & " x " & j.ToString
                                                            'Ergebnis B kommt in die Spalte "m x ZR"
                                                            sRC_Result(iRC_ResAnz, 1) = (i - 1).ToString & " x " & dRC_LZR.ToString
                                                            '== fester Wert ==

                                                            '== reiner Rechenwert ==
                                                            dRC_OT = dRC_LZR + j
                                                            ' Column 4 holds gap plus element length, the
                                                            ' distance from one element's start to the next:
                                                            ' 6900 + 500 = 7400 in the example.
                                                            sRC_Result(iRC_ResAnz, 4) = dRC_OT.ToString
                                                            '== reiner Rechenwert ==

                                                            'Optimum auf Rankabstand ermitteln
                                                            'dann kommt auch hier i.d.F raus noch je ein passender RA1 und RA2
                                                            RA_Optimizer()  'i.d.F hier aufgerufen

                                                            ' Columns 2 and 3 take dRC_RA1 and dRC_RA2 as they
                                                            ' stand after RA_Optimizer returns, so the call must
                                                            ' come before these lines.
                                                            sRC_Result(iRC_ResAnz, 2) = dRC_RA1.ToString
                                                            sRC_Result(iRC_ResAnz, 3) = dRC_RA2.ToString

                                                            ' Columns 5 to 8 repeat count, length, gap count and
                                                            ' gap as bare numbers beside the text forms in
                                                            ' columns 0 and 1.
                                                            sRC_Result(iRC_ResAnz, 5) = i.ToString
                                                            sRC_Result(iRC_ResAnz, 6) = j.ToString
                                                            sRC_Result(iRC_ResAnz, 7) = (i - 1).ToString
                                                            sRC_Result(iRC_ResAnz, 8) = dRC_LZR.ToString
                                                            '++++++++++++++++++++++++++++++++++++++++++++++

                                                        Next k
                                                    End If ' Zwischenräume

                                                    ' Progress sets iZaehler against the j step count
                                                    ' times the number of i values, divides by 1.5 and
                                                    ' caps at 66, so this stage fills about two thirds
                                                    ' of the bar at most; the jStart <> OLmax guard
                                                    ' keeps the divisor from being 0. Example: iZaehler
                                                    ' 50 against 100 gives 50 / 1.5 ≈ 33.3.
                                                    If dRC_jStart <> dRC_OLmax Then iProgressValue = Int(Convert.ToDouble(iZaehler * 100 / (((dRC_OLmax - dRC_jStart) / dRC_TSW) * ((dRC_Anzmax - dRC_Anzmin) + 1)))) / 1.5
                                                    If iProgressValue > 66 Then iProgressValue = 66
                                                    ProgressBar1.Value = iProgressValue
                                                    ProgressBar1.Refresh()
                                                    ' DoEvents lets the form handle pending messages
                                                    ' during the long loop, and bCalcExit is read right
                                                    ' after, once per element length; leaving there
                                                    ' skips Fill_DGV_Results and RC_InputError but keeps
                                                    ' the rows stored so far.
                                                    Application.DoEvents()

                                                    If bCalcExit = True Then Exit Sub

                                                Next j


                                            Next i

                                            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                                            ''++++++++++++++++ Ende der Berechnung ++++++++++++++++++


                                            'Ermitteln der MAXIMA einer jeden Spalte
                                            For k = 0 To iRC_LVColumns(iRC_Mode) - 1
                                                For j = 1 To iRC_ResAnz
                                                    If iRC_MaxWert(k) < iRC_ErstWert(j, k) Then
                                                        iRC_MaxWert(k) = iRC_ErstWert(j, k)
                                                    End If
                                                Next
                                            Next

                                            ' Exit Sub after the grid fill keeps the success path
                                            ' away from RC_InputError.
                                            Fill_DGV_Results()
                                            Exit Sub

                                        End If 'If OL Sonderfall
                                    End If 'If OLmin > dRC_Lmax  
                                End If 'If RA_min > RA_max  (linkes + rechtes RA)
                            End If 'If RA_max < RA_min  (linkes RA)
                        End If 'If OLmin > OLmax
                    End If 'If TSW < 0.1
                End If 'If OLmin = 0
            End If 'If OLmax = 0
        End If 'If Lges = 0

        '---------------------------------------------------------------------------------
        RC_InputError()


    End Sub


End Class
