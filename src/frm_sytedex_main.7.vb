Imports System.Resources
Imports System.Security.Permissions
Partial Public Class frm_sytedex_main

    ' Berechnung von Abmessung von L für die angegebenen Werte (durch Berechnung partielle Zulässige Längen)


    Private Sub Berechnung_03()

        ' Val yields 0 for empty or non-numeric text, so the zero checks below also catch those
        ' inputs.
        dRC_Lges1 = Val(sInput(iRC_Mode, 1))
        dRC_Lges2 = Val(sInput(iRC_Mode, 2))
        dRC_Tmin = Val(sInput(iRC_Mode, 3))
        dRC_Tmax = Val(sInput(iRC_Mode, 4))
        dRC_TSW = Val(sInput(iRC_Mode, 5))
        dRC_RA1min = Val(sInput(iRC_Mode, 6))
        dRC_RA1max = Val(sInput(iRC_Mode, 7))
        ' Both margins share the limits of input 6 and 7.
        dRC_RA2min = dRC_RA1min
        dRC_RA2max = dRC_RA1max

        'Fehler-Prüfung
        'dim-test
        If dRC_Lges1 = 0 Then
            TextBox_Input1.Text = "1"
            iRC_ErrNr = 1
            GoTo Berechnung_03_ende
        End If
        If dRC_Lges2 = 0 Then
            TextBox_Input2.Text = "1"
            iRC_ErrNr = 2
            GoTo Berechnung_03_ende
        End If
        If dRC_Tmax = 0 Then
            If dRC_Tmin = 0 Then
                TextBox_Input3.Text = "1"
            End If
            TextBox_Input4.Text = "1"
            iRC_ErrNr = 4
            GoTo Berechnung_03_ende
        End If
        If dRC_Tmin = 0 Then
            TextBox_Input3.Text = "1"
            iRC_ErrNr = 3
            GoTo Berechnung_03_ende
        End If
        If dRC_TSW < 0.1 Then
            TextBox_Input5.Text = "1"
            iRC_ErrNr = 5
            GoTo Berechnung_03_ende
        End If

        'grösser / kleiner-test
        If dRC_Tmin > dRC_Tmax Then
            iRC_ErrNr = 2
            GoTo Berechnung_03_ende
        End If

        If dRC_RA1max < dRC_RA1min Then
            iRC_ErrNr = 5
            GoTo Berechnung_03_ende
        End If
        If dRC_RA2min > dRC_RA2max Then
            iRC_ErrNr = 7
            GoTo Berechnung_03_ende
        End If
        ' Each edge must be longer than twice the largest margin.
        If dRC_Lges1 <= dRC_RA1max + dRC_RA1max Then
            iRC_ErrNr = 7
            GoTo Berechnung_03_ende
        End If
        If dRC_Lges2 <= dRC_RA2max + dRC_RA2max Then
            iRC_ErrNr = 7
            GoTo Berechnung_03_ende
        End If


        'Berechnung von dRC_Lges, dRC_Lmin, dRC_Lmax
        'Benötigte Werte
        iFlag_RA1minmax = 0
        If dRC_RA1min = dRC_RA1max Then
            iFlag_RA1minmax = 1
        End If
        iFlag_RA2minmax = 0
        If dRC_RA2min = dRC_RA2max Then
            iFlag_RA2minmax = 2
        End If
        ' The first flag adds 1 and the second adds 2, so the sum 0 to 3 tells which margins are
        ' fixed.
        iFlag_RAXminmax = iFlag_RA1minmax + iFlag_RA2minmax

        'Länge L, kleinere/grössere Löser Länge bei ungleichen Eingabewerten
        If dRC_Lges1 >= dRC_Lges2 Then
            ' dRC_Lges is the longer edge and dRC_LgesMin the shorter one, whatever the input
            ' order.
            dRC_Lges = dRC_Lges1
            dRC_LgesMin = dRC_Lges2
        Else
            dRC_Lges = dRC_Lges2
            dRC_LgesMin = dRC_Lges1
        End If
        'partielle zulässige Längen Lmin und Lmax
        dRC_Lmin = dRC_Lges - dRC_RA1max - dRC_RA2max
        ' The pitch span on the longer edge lies between Lmin and Lmax. For example, Lges 100 with
        ' margins 5 to 10 gives Lmin 80 and Lmax 90.
        dRC_Lmax = dRC_Lges - dRC_RA1min - dRC_RA2min

        'partielle zulässige Werte Anzmin und Anzmax der zu verwendenden Raster
        dRC_Anzmin = Int(dRC_Lmin / dRC_Tmax)
        ' Pitch counts run from Lmin / Tmax down-rounded to Lmax / Tmin down-rounded. For example,
        ' Lmin 80, Lmax 90, Tmin 10 and Tmax 20 give counts 4 to 9.
        dRC_Anzmax = Int(dRC_Lmax / dRC_Tmin)
        If dRC_Anzmin > dRC_Anzmax Then
            dRC_Anzmin = dRC_Anzmax
        End If

        'Test, ob Werte dRC_Lmin und dRC_Lmax durch eine Komb. von Teil-Rasterwerten erzeugt wird
        'dRC_Lmin und dRC_Lmax duch einzelnen Raster erzeugt?
        If dRC_Tmin > dRC_Lmax Then
            iRC_ErrNr = 3
            GoTo Berechnung_03_ende
        End If
        ' A pitch longer than Lmax cannot fit even once.
        If dRC_Tmax > dRC_Lmax Then
            iRC_ErrNr = 4
            GoTo Berechnung_03_ende
        End If

        'Anfangswert für j der Hauptschleife: j.Minimum, bei dem der Teil-Raster funktionieren kann
        If dRC_Tmin / dRC_TSW = Int(dRC_Tmin / dRC_TSW) Then
            dRC_jStart = dRC_Tmin
        Else
            ' Rounds Tmin up to the next multiple of the pitch step. For example, Tmin 2.5 with
            ' step 1 starts at 3.
            dRC_jStart = Int(dRC_Tmin / dRC_TSW) * dRC_TSW + dRC_TSW
        End If

        'Hauptschleife: Ermittlung der Soll-Anz und Summe-Längen(L-Summe)
        'von dRC_Result (Einträge der übergebenen Sollwerte in dRC_Result im Haupt-Programm)
        'nach dem test auf dRC_Lmin = und <= dRC_Lmax
        iRC_ResAnzTmp = 0
        For n = dRC_Anzmin To dRC_Anzmax Step 1
            For j = dRC_jStart To dRC_Tmax Step dRC_TSW
                'Berechnung von Summe-Länge
                dRC_LSumme = n * j
                'Test, ob L-Summe in die Grenzen des Rasters Fällt
                If dRC_LSumme < dRC_Lmin Or dRC_LSumme > dRC_Lmax Then
                    ' Products n * j outside Lmin to Lmax go to the next j.
                    GoTo RC3_Naechster_n_j
                End If
                'Ergebnis wertung
                If iRC_ResAnzTmp < 99999 Then
                    ' The count stops at 99999, so any further hit overwrites that last row.
                    iRC_ResAnzTmp += 1
                End If
                dRC_Result(iRC_ResAnzTmp, 0) = n
                dRC_Result(iRC_ResAnzTmp, 1) = j
                ' RA_Optimizer runs before dRC_RA1 and dRC_RA2 are read for this n and j.
                RA_Optimizer()
                dRC_Result(iRC_ResAnzTmp, 2) = dRC_RA1
                dRC_Result(iRC_ResAnzTmp, 3) = dRC_RA2
RC3_Naechster_n_j:
            Next

            'Update ProgressBar1 in the range of (0 - 33)
            iProgressValue = Int(n * 100 / dRC_Anzmax / 3)
            ' The first phase fills 0 to 33. n = Anzmax gives 33.
            If iProgressValue > 33 Then
                iProgressValue = 33
            End If
            ProgressBar1.Value = iProgressValue
            ProgressBar1.Refresh()
            ' DoEvents lets the form handle a cancel that sets bCalcExit. Leaving early skips
            ' Fill_DGV_Results.
            System.Windows.Forms.Application.DoEvents()
            If bCalcExit = True Then
                Exit Sub
            End If
        Next

        'Weiterbearbeitung: (Berechnung der Anzahl gleicher Raster n2 aus kleinerer Gesamt-Länge LgesMin)
        iRC_ResAnz = 0
        ' The shorter edge minus the same two margins must be a whole multiple of the same pitch
        ' j, or the entry is dropped. For example, LgesMin 60 with margins 5 and 5 leaves 50, and
        ' pitch 10 gives n2 = 5.
        For i = 1 To iRC_ResAnzTmp Step 1
            'Ermittlung der Länge ohne "Restaugen" bei kleinerer/grösserer Löserlänge
            dRC_L_ohne_RA = dRC_LgesMin - dRC_Result(i, 2) - dRC_Result(i, 3)
            'Weiterbearbeitung des Ergebnisse
            If dRC_L_ohne_RA / dRC_Result(i, 1) = Int(dRC_L_ohne_RA / dRC_Result(i, 1)) Then
                'Berechnung der Variabel für die Anzahl der gleichen Raster bei der kleineren/grösseren Gesamt-Länge
                iRC_n2 = Int(dRC_L_ohne_RA / dRC_Result(i, 1))
                'Weiterbearbeitung des Ergebnisse f. Anzahl der gleiche Raster bei kleiner/grösserer Gesamt-Länge
                If iRC_ResAnz < 99999 Then
                    iRC_ResAnz += 1
                End If
                sRC_Result(iRC_ResAnz, 0) = dRC_Result(i, 0).ToString & " x " & dRC_Result(i, 1).ToString
                sRC_Result(iRC_ResAnz, 1) = "= " & (dRC_Result(i, 0) * dRC_Result(i, 1)).ToString
                sRC_Result(iRC_ResAnz, 2) = iRC_n2.ToString & " x " & dRC_Result(i, 1).ToString
                sRC_Result(iRC_ResAnz, 3) = "= " & (iRC_n2 * dRC_Result(i, 1)).ToString
                sRC_Result(iRC_ResAnz, 4) = dRC_Result(i, 2).ToString
                sRC_Result(iRC_ResAnz, 5) = dRC_Result(i, 0).ToString
                sRC_Result(iRC_ResAnz, 6) = iRC_n2.ToString
                sRC_Result(iRC_ResAnz, 7) = dRC_Result(i, 1).ToString
                Select Case iRC_Mode
                    Case 3
                        ' Mode 3 counts 2n + 2n2, so n 8 and n2 5 give 26. Mode 5 counts (1 + n)(1
                        ' + n2), so the same counts give 54. Any other mode keeps the previous
                        ' value.
                        iAnz_Rasterpunkte = 2 * dRC_Result(i, 0) + 2 * iRC_n2
                    Case 5
                        iAnz_Rasterpunkte = (1 + dRC_Result(i, 0)) * (1 + iRC_n2)
                End Select
                sRC_Result(iRC_ResAnz, 8) = iAnz_Rasterpunkte.ToString
            End If

            'Update ProgressBar1 in the range of (33 -66)
            iProgressValue = 33 + Int(i * 100 / iRC_ResAnzTmp / 3)
            If iProgressValue > 66 Then
                iProgressValue = 66
            End If
            ProgressBar1.Value = iProgressValue
            ProgressBar1.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If bCalcExit = True Then
                Exit Sub
            End If
        Next

        'Ergebnis invertion (neue Sortierung) sollte dRC_Lges2 grösser als dRC_Lges1 sein
        If dRC_Lges2 > dRC_Lges1 Then
            ' Results were built with the longer edge in the first columns. When the second input
            ' is longer, the columns are swapped back to input order.
            For i = 1 To iRC_ResAnz Step 1
                'Ergebnis invertion (neue Sortierung) für Längen-Werte (String)
                sRC_TempResult = sRC_Result(i, 0)
                sRC_Result(i, 0) = sRC_Result(i, 2)
                sRC_Result(i, 2) = sRC_TempResult
                'Ergebnis invertion (neue Sortierung) für Anz-Werte
                iRC_TempResult = iRC_ErstWert(i, 0)
                iRC_ErstWert(i, 0) = iRC_ErstWert(i, 2)
                iRC_ErstWert(i, 2) = iRC_TempResult

                'Ergebnis invertion (neue Sortierung) für Rest-Werte (String)
                sRC_TempResult = sRC_Result(i, 1)
                sRC_Result(i, 1) = sRC_Result(i, 3)
                sRC_Result(i, 3) = sRC_TempResult
                'Ergebnis invertion (neue Sortierung) für Rest-Werte
                iRC_TempResult = iRC_ErstWert(i, 1)
                iRC_ErstWert(i, 1) = iRC_ErstWert(i, 3)
                iRC_ErstWert(i, 3) = iRC_TempResult

                'Ergebnis invertion (neue Sortierung) für Par-Val-Werte (String)
                sRC_TempResult = sRC_Result(i, 5)
                sRC_Result(i, 5) = sRC_Result(i, 6)
                sRC_Result(i, 6) = sRC_TempResult
                'Ergebnis invertion (neue Sortierung) für Par-Val-Werte
                iRC_TempResult = iRC_ErstWert(i, 5)
                iRC_ErstWert(i, 5) = iRC_ErstWert(i, 6)
                iRC_ErstWert(i, 6) = iRC_TempResult
            Next i
        End If

        'Berechnung die Maxwert für sortierung
        For j = 0 To iRC_LVColumns(iRC_Mode) - 1
            For i = 1 To iRC_ResAnz
                If iRC_MaxWert(j) < iRC_ErstWert(i, j) Then
                    iRC_MaxWert(j) = iRC_ErstWert(i, j)
                End If
            Next i
        Next j

        'Anfüllung der Werte in DataGridView_Results_***
        'mit Sortierung durch Klick oder Doppel-Klick
        Fill_DGV_Results()

        'Ende der Berechnung
        Exit Sub

' Every input error jumps here, and iRC_ErrNr selects the report.
Berechnung_03_ende:
        RC_InputError()
    End Sub


End Class
