Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    Private Sub DGV_Results_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_Results.SelectionChanged
        ' While bFillMode is set, selection changes leave the shared parameters and the preview
        ' untouched.
        If mdl_sytedex_dim.bFillMode Then Exit Sub
        Dim iAkt As Integer
        iAkt = DGV_Results.CurrentRow.Index
        ' Column indices are specific to each mode and must match that mode's table layout. Modes
        ' 3 and 5 read the same columns, as do modes 4 and 6.
        Select Case mdl_sytedex_dim.iRC_Mode
            Case 1 ' Modus 1: Felder entlang einer Länge
                mdl_sytedex_dim.x_dRA1 = CDec(DGV_Results(2, iAkt).Value) ' Randabstand RA1
                mdl_sytedex_dim.x_dRA2 = CDec(DGV_Results(3, iAkt).Value) ' Randabstand RA2
                ' The cell passes through Decimal before CInt, which rounds halves to even. For
                ' example, 2.5 becomes 2 and 3.5 becomes 4.
                mdl_sytedex_dim.x_iN = CInt(CDec(DGV_Results(4, iAkt).Value)) ' n
                mdl_sytedex_dim.x_dT = CDec(DGV_Results(5, iAkt).Value) ' Teilung in mm
            Case 2 ' Modus 2: Elemente mit Abständen
                mdl_sytedex_dim.x_dRA1 = CDec(DGV_Results(2, iAkt).Value) ' Randabstand RA1
                mdl_sytedex_dim.x_dRA2 = CDec(DGV_Results(3, iAkt).Value) ' Randabstand RA2
                mdl_sytedex_dim.x_iN = CInt(CDec(DGV_Results(5, iAkt).Value)) ' n
                mdl_sytedex_dim.x_dOL = CDec(DGV_Results(6, iAkt).Value) ' Elementlänge OL
                mdl_sytedex_dim.x_iM = CInt(CDec(DGV_Results(7, iAkt).Value)) ' m
                mdl_sytedex_dim.x_dZR = CDec(DGV_Results(8, iAkt).Value) ' Zwischenraum in mm
            Case 3 ' Modus 3: Punkte am Rechteckrand
                mdl_sytedex_dim.x_dRA = CDec(DGV_Results(4, iAkt).Value) ' Randabstand RA
                mdl_sytedex_dim.x_iN1 = CInt(CDec(DGV_Results(5, iAkt).Value)) ' n1
                mdl_sytedex_dim.x_iN2 = CInt(CDec(DGV_Results(6, iAkt).Value)) ' n2
                mdl_sytedex_dim.x_dT = CDec(DGV_Results(7, iAkt).Value) 'Teilung
            Case 4 ' Modus 4: Elemente am Rechteckrand
                mdl_sytedex_dim.x_dRA = CDec(DGV_Results(4, iAkt).Value) ' Randabstand RA
                mdl_sytedex_dim.x_iN1 = CInt(CDec(DGV_Results(6, iAkt).Value)) ' n1
                mdl_sytedex_dim.x_iN2 = CInt(CDec(DGV_Results(7, iAkt).Value)) ' n2
                mdl_sytedex_dim.x_iM1 = CInt(CDec(DGV_Results(8, iAkt).Value)) ' m1
                mdl_sytedex_dim.x_iM2 = CInt(CDec(DGV_Results(9, iAkt).Value)) ' m2
                mdl_sytedex_dim.x_dOL = CDec(DGV_Results(10, iAkt).Value) ' Elementlänge OL
                mdl_sytedex_dim.x_dZR = CDec(DGV_Results(11, iAkt).Value) 'Zwischenraum
            Case 5 ' Modus 5: Punkte in der Rechteckfläche
                mdl_sytedex_dim.x_dRA = CDec(DGV_Results(4, iAkt).Value) ' Randabstand RA
                mdl_sytedex_dim.x_iN1 = CInt(CDec(DGV_Results(5, iAkt).Value)) ' n1
                mdl_sytedex_dim.x_iN2 = CInt(CDec(DGV_Results(6, iAkt).Value)) ' n2
                mdl_sytedex_dim.x_dT = CDec(DGV_Results(7, iAkt).Value) 'Teilung
            Case 6 ' Modus 6: Elemente in der Rechteckfläche
                mdl_sytedex_dim.x_dRA = CDec(DGV_Results(4, iAkt).Value) ' Randabstand RA
                mdl_sytedex_dim.x_iN1 = CInt(CDec(DGV_Results(6, iAkt).Value)) ' n1
                mdl_sytedex_dim.x_iN2 = CInt(CDec(DGV_Results(7, iAkt).Value)) ' n2
                mdl_sytedex_dim.x_iM1 = CInt(CDec(DGV_Results(8, iAkt).Value)) ' m1
                mdl_sytedex_dim.x_iM2 = CInt(CDec(DGV_Results(9, iAkt).Value)) ' m2
                mdl_sytedex_dim.x_dOL = CDec(DGV_Results(10, iAkt).Value) ' Elementlänge OL
                mdl_sytedex_dim.x_dZR = CDec(DGV_Results(11, iAkt).Value) 'Zwischenraum
            Case 7 ' Modus 7: Goldener Schnitt
                ' do nothing
            Case 8 ' Modus 8: Goldene Zahlenfolge
                ' Rows 10, 11 and 12 all load entries 11 to 13, the same ones row 10 reads through
                ' the general rule, so the lower rows repeat the last length set.
                Select Case iAkt
                    Case 10, 11, 12
                        mdl_sytedex_dim.x_dL = mdl_sytedex_dim.dGZF_Lz(11)
                        mdl_sytedex_dim.x_dL1 = mdl_sytedex_dim.dGZF_Lz(12)
                        mdl_sytedex_dim.x_dL2 = mdl_sytedex_dim.dGZF_Lz(13)
                    Case Else
                        ' Other rows read three consecutive entries starting one past the row
                        ' index. For example, row 3 loads entries 4, 5 and 6.
                        mdl_sytedex_dim.x_dL = mdl_sytedex_dim.dGZF_Lz(iAkt + 1)
                        mdl_sytedex_dim.x_dL1 = mdl_sytedex_dim.dGZF_Lz(iAkt + 2)
                        mdl_sytedex_dim.x_dL2 = mdl_sytedex_dim.dGZF_Lz(iAkt + 3)
                End Select
                mdl_sytedex_dim.dRC_Lges = mdl_sytedex_dim.x_dL
        End Select
        ' This redraw also runs for mode 7 and for unlisted modes, using whatever parameters are
        ' already set.
        GFX_Show()
    End Sub

End Class
