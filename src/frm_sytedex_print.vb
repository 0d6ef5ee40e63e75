' Print dialog: shows the project in the export buffer sExp (filled by CreateExportField) as a print
' preview, page by page, and prints it on the default printer.
Imports System.Drawing.Printing

Public Class frm_sytedex_print

#Region "Controls"
    Private Sub frm_sytedex_print_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)
        '
        Dim c As Control
        For Each c In Panel_Navigation.Controls
            If TypeOf c Is Button Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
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
        Language_Set()
        '
        Print_Prepare()
        iSeite = 1
        ' One page at a time: Windows shows Rows rows of pages (at least 1), Mono shows Rows + 1.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then PPC_Print.Rows = 0
        ' The buffer may have changed since the dialog was last open.
        PPC_Print.InvalidatePreview()
        Page_Show()
    End Sub

    Private Sub btn_PrevPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_PrevPage.Click
        If iSeite > 1 Then iSeite -= 1
        Page_Show()
    End Sub

    Private Sub btn_NextPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_NextPage.Click
        If iSeite < iSeitenAnz Then iSeite += 1
        Page_Show()
    End Sub

    Private Sub btn_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        ' Mono's preview control leaves its preview controller on the document, so printing goes
        ' through the controller Windows uses by default; the preview gets its own back afterwards.
        Dim oController As PrintController = PrintDocument_Project.PrintController
        PrintDocument_Project.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
        PrintDocument_Project.Print()
        PrintDocument_Project.PrintController = oController
    End Sub

    Private Sub btn_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        Me.Close()
    End Sub
#End Region

#Region "Procedures"
    Private Sub Language_Set()
        Me.Text = sLX_Print_Menu(1)
        lbl_Head.Text = sLX_Print_Menu(1)
        btn_Print.Text = sLX_Print_Menu(2)
        btn_Exit.Text = sLX_Print_Menu(3)
        btn_PrevPage.Text = sLX_Print_Menu(6)
        btn_NextPage.Text = sLX_Print_Menu(7)
        lbl_Printer.Text = sLX_Print_Menu(8) & " " & PrintDocument_Project.PrinterSettings.PrinterName
    End Sub

    Private Sub Page_Show()
        PPC_Print.StartPage = iSeite - 1
        lbl_Page.Text = sLX_Print_Menu(4) & iSeite & sLX_Print_Menu(5) & iSeitenAnz
        btn_PrevPage.Enabled = iSeite > 1
        btn_NextPage.Enabled = iSeite < iSeitenAnz
    End Sub

    ''' <summary>
    ''' Copies rows 0 to iExpCount of sExp into sPrint, iResultsPerPage lines to a page (two more
    ''' lines at the bottom of the page stay free for the page number). A table row at the top of a
    ''' page gets the table header in front of it. Page p holds the sPrint rows (p - 1) *
    ''' iResultsPerPage to p * iResultsPerPage - 1; iPrint_SPAnz counts the rows.
    ''' </summary>
    Private Sub Print_Prepare()
        Dim sTag As String
        '
        iFontSize = 10
        ' Line height in the printer's unit, 1/100 inch.
        iZH = 20
        With PrintDocument_Project.DefaultPageSettings
            iResultsPerPage = (.PaperSize.Height - .Margins.Top - .Margins.Bottom) \ iZH - 2
        End With
        '
        iPrint_SPAnz = 0
        iPrintLV_SpaltenAnz = 0
        For i As Integer = 0 To iExpCount
            sTag = sExp(i, 0)
            If sTag.StartsWith("T") And sTag.EndsWith("-H") Then
                ' "T5-H": a table of 5 columns
                iPrintLV_SpaltenAnz = Val(Mid(sTag, 2))
                For k As Integer = 0 To 7
                    sPrintLV_SpaltenHeader(k) = sExp(i, k)
                Next
            ElseIf sTag.StartsWith("T") And iPrint_SPAnz Mod iResultsPerPage = 0 Then
                For k As Integer = 0 To 7
                    sPrint(iPrint_SPAnz, k) = sPrintLV_SpaltenHeader(k)
                Next
                iPrint_SPAnz += 1
            End If
            For k As Integer = 0 To 7
                sPrint(iPrint_SPAnz, k) = sExp(i, k)
            Next
            iPrint_SPAnz += 1
        Next
        iSeitenAnz = (iPrint_SPAnz + iResultsPerPage - 1) \ iResultsPerPage
    End Sub

    ''' <summary>
    ''' Measures the texts with the printer's graphics: iPrint_MaxBreite is the widest label of the
    ''' "S" lines (their values start right of it), iPrintLV_XPos the left edge of each table column.
    ''' A table wider than the page is scaled down by dPrint_Massstab; the width left over is shared
    ''' out among the columns, so the table spans the page width.
    ''' </summary>
    Private Sub Print_Columns(ByVal g As Graphics, ByVal rPage As Rectangle)
        Dim oFont As New Font("Arial", iFontSize)
        Dim oBold As New Font("Arial", iFontSize, FontStyle.Bold)
        Dim iBreite(7) As Integer
        '
        iPrint_LinkerRand = rPage.Left
        iPrint_Seitenbreite = rPage.Width
        iPrint_MaxBreite_verfuegbar = iPrint_Seitenbreite
        iPrint_MaxBreite = 0
        For n As Integer = 0 To iPrint_SPAnz - 1
            If sPrint(n, 0) = "S" Then
                iPrint_MaxBreite = Math.Max(iPrint_MaxBreite, CInt(g.MeasureString(sPrint(n, 1), oFont).Width))
            ElseIf sPrint(n, 0).StartsWith("T") Then
                For k As Integer = 1 To iPrintLV_SpaltenAnz
                    iBreite(k) = Math.Max(iBreite(k), CInt(g.MeasureString(sPrint(n, k), If(sPrint(n, 0).EndsWith("-H"), oBold, oFont)).Width) + iZH)
                Next
            End If
        Next
        '
        iPrint_BreitenSumme = 0
        For k As Integer = 1 To iPrintLV_SpaltenAnz
            iPrint_BreitenSumme += iBreite(k)
        Next
        dPrint_Massstab = If(iPrint_BreitenSumme > iPrint_MaxBreite_verfuegbar, iPrint_MaxBreite_verfuegbar / iPrint_BreitenSumme, 1)
        iPrint_BreitenRest = iPrint_MaxBreite_verfuegbar - Int(iPrint_BreitenSumme * dPrint_Massstab)
        iPrintLV_XPos(1) = iPrint_LinkerRand
        For k As Integer = 2 To iPrintLV_SpaltenAnz
            iPrintLV_XPos(k) = iPrintLV_XPos(k - 1) + Int(iBreite(k - 1) * dPrint_Massstab) + iPrint_BreitenRest \ iPrintLV_SpaltenAnz
        Next
    End Sub

    Private Sub PrintDocument_Project_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument_Project.BeginPrint
        iPrintC = 0
    End Sub

    ''' <summary>
    ''' Draws page iPrintC: its sPrint rows one below the other, then "Seite x von y" at the bottom.
    ''' </summary>
    Private Sub PrintDocument_Project_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument_Project.PrintPage
        Dim oFont As New Font("Arial", iFontSize)
        Dim oBold As New Font("Arial", iFontSize, FontStyle.Bold)
        Dim oTitle As New Font("Arial", 14, FontStyle.Bold)
        Dim oTable As Font
        Dim oTableHeader As Font
        Dim sTag As String
        Dim iY As Integer = e.MarginBounds.Top
        '
        iPrintC += 1
        If iPrintC = 1 Then Print_Columns(e.Graphics, e.MarginBounds)
        oTable = New Font("Arial", CSng(iFontSize * dPrint_Massstab))
        oTableHeader = New Font("Arial", CSng(iFontSize * dPrint_Massstab), FontStyle.Bold Or FontStyle.Underline)
        ' Row 0 is the title: wider than the page, it gets a smaller font.
        Dim dBreite As Single = e.Graphics.MeasureString(sPrint(0, 1), oTitle).Width
        If dBreite > iPrint_Seitenbreite Then oTitle = New Font("Arial", 14 * iPrint_Seitenbreite / dBreite, FontStyle.Bold)
        Dim sSeite As String = sLX_Print_Menu(4) & iPrintC & sLX_Print_Menu(5) & iSeitenAnz
        Dim dSeiteBreite As Single = e.Graphics.MeasureString(sSeite, oFont).Width
        ' Outside Windows, Mono draws the text of a printed page (not of the preview) 100/72 too
        ' large and too far from the corner of the page; this scale undoes that.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT And Not PrintDocument_Project.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72, 0.72)
        '
        For iPrintResultCounter = (iPrintC - 1) * iResultsPerPage To Math.Min(iPrintC * iResultsPerPage, iPrint_SPAnz) - 1
            sTag = sPrint(iPrintResultCounter, 0)
            If sTag = "B1" Then
                e.Graphics.DrawString(sPrint(iPrintResultCounter, 1), oTitle, Brushes.Black, iPrint_LinkerRand, iY)
            ElseIf sTag = "B2" Then
                e.Graphics.DrawString(sPrint(iPrintResultCounter, 1), oBold, Brushes.Black, iPrint_LinkerRand, iY)
            ElseIf sTag = "S" Then
                e.Graphics.DrawString(sPrint(iPrintResultCounter, 1), oFont, Brushes.Black, iPrint_LinkerRand, iY)
                e.Graphics.DrawString(sPrint(iPrintResultCounter, 2), oFont, Brushes.Black, iPrint_LinkerRand + iPrint_MaxBreite + iZH, iY)
            Else
                ' Table header ("Tn-H") or table row ("Tn")
                For k As Integer = 1 To iPrintLV_SpaltenAnz
                    e.Graphics.DrawString(sPrint(iPrintResultCounter, k), If(sTag.EndsWith("-H"), oTableHeader, oTable), Brushes.Black, iPrintLV_XPos(k), iY)
                Next
            End If
            iY += iZH
        Next
        ' The page number sits right-aligned under the last line.
        e.Graphics.DrawString(sSeite, oFont, Brushes.Black, iPrint_LinkerRand + iPrint_Seitenbreite - dSeiteBreite, e.MarginBounds.Bottom - iZH)
        e.Graphics.ResetTransform()
        e.HasMorePages = iPrintC < iSeitenAnz
    End Sub
#End Region

End Class
