' Fills the form's shared string table sExp with export rows for the calculation mode in iRC_Mode,
' and leaves iExpCount at the index of the last row written. Each row has eight strings: a tag in
' column 0 ("B1", "B2", "S", or a table tag such as "T6-H" or "T6") and text in columns 1 to 7.
' Modes 1 to 6 share one layout: title, input block, result count and result table. They differ in
' how many inputs they export and how wide the table is. Mode 7 copies three values from the first
' row of DGV_Results, and mode 8 builds a three-column table partly from that grid.
Option Explicit On
Option Strict Off

Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works as a cursor walk: iExpCount is the next free row, and each row writes all eight
    ''' columns before advancing it, so the order of the assignments is the order of the rows in the
    ''' sheet. Rows beyond the last one written are never cleared, so entries from an earlier,
    ''' longer export stay in sExp past the final iExpCount, and readers must stop at that index.
    ''' sExp must already have room for every row of the chosen mode, or writing past its upper
    ''' bound raises an IndexOutOfRangeException.
    ''' </summary>
    Private Sub CreateExportField()

        '----------------------------------------------------------------------------------------------------------------
        'Procedure: Creates the list sExp that acts as a buffer for exporting the results to Microsoft Excel
        '----------------------------------------------------------------------------------------------------------------

        'Initialize export counter
        iExpCount = 0
        'Read from selected calculation mode
        Select Case iRC_Mode
            ' Worked size for this mode: title, spacer and input heading take rows 0 to 2, and the
            ' eight inputs take rows 3 to 10. Then come the spacer at row 11, result heading 12,
            ' count 13, spacer 14 and the table header at 15. With iRC_ResAnz = 10 the data fills
            ' rows 16 to 25, so sExp needs at least 26 rows and iExpCount ends at 25.
            Case Is = 1 'Modus 1: Felder entlang einer Länge
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                ' The title entry follows the mode number plus 12: mode 1 reads entry 13 here, and
                ' mode 8 reads entry 20 further down.
                sExp(iExpCount, 1) = sLX_Print_Project(13)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                ' Advancing after each completed row, not before, keeps iExpCount on the first
                ' unused row; the last step of the method depends on this to turn it into the
                ' index of the last used row.
                iExpCount += 1
                ' A tag of "S" with every text column empty gives a blank spacer row. Modes 1 to 6
                ' place one after the title, one after the inputs and one before the table.
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                ' Entry 9 heads the input rows, and entry 10, further down, heads the results;
                ' modes 1 to 6 and 8 use both, and mode 7 uses neither.
                sExp(iExpCount, 1) = sLX_Print_Project(9)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                For n As Integer = 1 To 8
                    ' Input slots are numbered from 1 and looked up by mode and slot in both
                    ' sLX_InputLabel and sInput, so label n pairs with value n. Modes 1 and 2
                    ' export eight inputs, modes 3 to 6 seven, and mode 8 one.
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_InputLabel(iRC_Mode, n)
                    sExp(iExpCount, 2) = sInput(iRC_Mode, n)
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    For k As Integer = 2 To 7
                        ' Runs after iExpCount has moved on, hence the iExpCount - 1 index back to
                        ' the row just written. Only column 2 holds text; the other columns are
                        ' empty strings, so the swap leaves them as they are. Example: an input of
                        ' "2.5" is stored as "2,5", while "1200" stays unchanged.
                        sExp(iExpCount - 1, k) = Replace(sExp(iExpCount - 1, k), ".", ",") 'Comma sign
                    Next
                Next
                'Leerzeile
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                ' Heading for the result block; the count row directly below sits under it, and
                ' the table header follows after a spacer.
                sExp(iExpCount, 1) = sLX_Print_Project(10)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                ' Entry 12 labels the number of result rows. iRC_ResAnz is an integer, so its text
                ' has no decimal point to swap, and the same value sets how many table rows
                ' follow.
                sExp(iExpCount, 1) = sLX_Print_Project(12)
                sExp(iExpCount, 2) = iRC_ResAnz.ToString
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                ' The digit in the tag matches the number of filled content columns, here 5. A
                ' header tag and its data rows ("T5-H", "T5") must carry the same digit, so change
                ' both when a column is added. Header index 7 sits in column 5 above sRC_Result(n,
                ' 6), so headers 5 and 6 are skipped in this mode.
                sExp(iExpCount, 0) = "T5-H"
                sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1)
                sExp(iExpCount, 2) = sLX_LV1_Header(iRC_Mode, 2)
                sExp(iExpCount, 3) = sLX_LV1_Header(iRC_Mode, 3)
                sExp(iExpCount, 4) = sLX_LV1_Header(iRC_Mode, 4)
                sExp(iExpCount, 5) = sLX_LV1_Header(iRC_Mode, 7)
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                ' Result rows in sRC_Result are read from index 1, matching the loop start. When
                ' iRC_ResAnz is 0 the body never runs, and the export ends with the table header
                ' alone. Result strings are copied without the point-to-comma swap used for
                ' inputs, so they reach the sheet in whatever form sRC_Result holds them.
                For n As Integer = 1 To iRC_ResAnz
                    sExp(iExpCount, 0) = "T5"
                    ' In modes 1 to 6, the header taken from sLX_LV1_Header index k always sits
                    ' above sRC_Result column k - 1. Here headers 1 to 4 sit over result columns 0
                    ' to 3, and header 7 over column 6; modes 3 and 5 pair header 9 with column 8,
                    ' and modes 4 and 6 pair header 13 with column 12.
                    sExp(iExpCount, 1) = sRC_Result(n, 0)
                    sExp(iExpCount, 2) = sRC_Result(n, 1)
                    sExp(iExpCount, 3) = sRC_Result(n, 2)
                    sExp(iExpCount, 4) = sRC_Result(n, 3)
                    sExp(iExpCount, 5) = sRC_Result(n, 6)
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    ' Columns 6 and 7 stay empty so each T5 row has the same width as its header
                    ' row.
                    iExpCount += 1
                Next
                Exit Select
            ' Mode 2 repeats the mode 1 layout with title entry 14 and a six-column table. With
            ' eight inputs and iRC_ResAnz = 10 it also spans 26 rows and ends at index 25.
            Case Is = 2 'Modus 2: Elemente mit Abständen
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                sExp(iExpCount, 1) = sLX_Print_Project(14)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(9)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                For n As Integer = 1 To 8
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_InputLabel(iRC_Mode, n)
                    ' Input values arrive as stored text from sInput. The swap below rewrites
                    ' points only, so a value already written with a comma passes through
                    ' unchanged.
                    sExp(iExpCount, 2) = sInput(iRC_Mode, n)
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    For k As Integer = 2 To 7
                        sExp(iExpCount - 1, k) = Replace(sExp(iExpCount - 1, k), ".", ",") 'Comma sign
                    Next
                Next
                'Leerzeile
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(10)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = sLX_Print_Project(12)
                sExp(iExpCount, 2) = iRC_ResAnz.ToString
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                ' Six filled columns, hence the "T6" tag. Headers 1 to 6 sit over result columns 0
                ' to 5 with no gap, so column 7 is the only empty one.
                sExp(iExpCount, 0) = "T6-H"
                sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1)
                sExp(iExpCount, 2) = sLX_LV1_Header(iRC_Mode, 2)
                sExp(iExpCount, 3) = sLX_LV1_Header(iRC_Mode, 3)
                sExp(iExpCount, 4) = sLX_LV1_Header(iRC_Mode, 4)
                sExp(iExpCount, 5) = sLX_LV1_Header(iRC_Mode, 5)
                sExp(iExpCount, 6) = sLX_LV1_Header(iRC_Mode, 6)
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                ' Same one-based walk over sRC_Result as in mode 1. The last data row written is
                ' index 15 + iRC_ResAnz, since the header sits at row 15.
                For n As Integer = 1 To iRC_ResAnz
                    sExp(iExpCount, 0) = "T6"
                    sExp(iExpCount, 1) = sRC_Result(n, 0)
                    sExp(iExpCount, 2) = sRC_Result(n, 1)
                    sExp(iExpCount, 3) = sRC_Result(n, 2)
                    sExp(iExpCount, 4) = sRC_Result(n, 3)
                    sExp(iExpCount, 5) = sRC_Result(n, 4)
                    sExp(iExpCount, 6) = sRC_Result(n, 5)
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                Next
                Exit Select

            ' Modes 3 to 6 export seven inputs instead of eight, so every later row sits one index
            ' lower than in modes 1 and 2. With iRC_ResAnz = 10 the header is row 14, the data
            ' rows are 15 to 24, and iExpCount ends at 24.
            Case Is = 3 'Modus 3: Punkte am Rechteckrand
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                sExp(iExpCount, 1) = sLX_Print_Project(15)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(9)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                For n As Integer = 1 To 7
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_InputLabel(iRC_Mode, n)
                    sExp(iExpCount, 2) = sInput(iRC_Mode, n)
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    ' The swap range stops at column 6 here rather than 7. Column 7 of the input
                    ' row was set to an empty string just above, so the stored row comes out the
                    ' same either way.
                    For k As Integer = 2 To 6
                        sExp(iExpCount - 1, k) = Replace(sExp(iExpCount - 1, k), ".", ",") 'Comma sign
                    Next
                Next
                'Leerzeile
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(10)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = sLX_Print_Project(12)
                sExp(iExpCount, 2) = iRC_ResAnz.ToString
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                ' The T6 tag is the same as in mode 2 even though the sixth column holds different
                ' data, because the tag digit counts filled columns rather than naming their
                ' content.
                sExp(iExpCount, 0) = "T6-H"
                sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1)
                sExp(iExpCount, 2) = sLX_LV1_Header(iRC_Mode, 2)
                sExp(iExpCount, 3) = sLX_LV1_Header(iRC_Mode, 3)
                sExp(iExpCount, 4) = sLX_LV1_Header(iRC_Mode, 4)
                sExp(iExpCount, 5) = sLX_LV1_Header(iRC_Mode, 5)
                ' Header index 9 stands above sRC_Result(n, 8) in column 6, where mode 2 uses
                ' header 6.
                sExp(iExpCount, 6) = sLX_LV1_Header(iRC_Mode, 9)
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                For n As Integer = 1 To iRC_ResAnz
                    sExp(iExpCount, 0) = "T6"
                    sExp(iExpCount, 1) = sRC_Result(n, 0)
                    sExp(iExpCount, 2) = sRC_Result(n, 1)
                    sExp(iExpCount, 3) = sRC_Result(n, 2)
                    sExp(iExpCount, 4) = sRC_Result(n, 3)
                    sExp(iExpCount, 5) = sRC_Result(n, 4)
                    ' Result column 8 goes into sheet column 6, so sRC_Result columns 5 to 7 are
                    ' not exported in this mode.
                    sExp(iExpCount, 6) = sRC_Result(n, 8)
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                Next
                Exit Select

            ' Mode 4 writes the widest table, "T7", filling all seven content columns. Header
            ' index 13 labels sRC_Result(n, 12) in column 7.
            Case Is = 4 'Modus 4: Elemente am Rechteckrand
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                ' Mode 4 reuses the seven-input layout of mode 3, with title entry 16 and the
                ' seven-column table.
                sExp(iExpCount, 1) = sLX_Print_Project(16)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(9)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                For n As Integer = 1 To 7
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_InputLabel(iRC_Mode, n)
                    sExp(iExpCount, 2) = sInput(iRC_Mode, n)
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    For k As Integer = 2 To 6
                        sExp(iExpCount - 1, k) = Replace(sExp(iExpCount - 1, k), ".", ",") 'Comma sign
                    Next
                Next
                'Leerzeile
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(10)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = sLX_Print_Project(12)
                sExp(iExpCount, 2) = iRC_ResAnz.ToString
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "T7-H"
                sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1)
                sExp(iExpCount, 2) = sLX_LV1_Header(iRC_Mode, 2)
                sExp(iExpCount, 3) = sLX_LV1_Header(iRC_Mode, 3)
                sExp(iExpCount, 4) = sLX_LV1_Header(iRC_Mode, 4)
                sExp(iExpCount, 5) = sLX_LV1_Header(iRC_Mode, 5)
                sExp(iExpCount, 6) = sLX_LV1_Header(iRC_Mode, 6)
                sExp(iExpCount, 7) = sLX_LV1_Header(iRC_Mode, 13)
                iExpCount += 1
                For n As Integer = 1 To iRC_ResAnz
                    sExp(iExpCount, 0) = "T7"
                    sExp(iExpCount, 1) = sRC_Result(n, 0)
                    sExp(iExpCount, 2) = sRC_Result(n, 1)
                    sExp(iExpCount, 3) = sRC_Result(n, 2)
                    sExp(iExpCount, 4) = sRC_Result(n, 3)
                    sExp(iExpCount, 5) = sRC_Result(n, 4)
                    sExp(iExpCount, 6) = sRC_Result(n, 5)
                    ' Every content column is filled, so no cell of a T7 row is blank. sRC_Result
                    ' columns 6 to 11 are not exported.
                    sExp(iExpCount, 7) = sRC_Result(n, 12)
                    iExpCount += 1
                Next
                Exit Select

            ' Mode 5 produces the same rows as mode 3 except for the title, which is entry 17. Its
            ' table again pairs header 9 with result column 8.
            Case Is = 5 'Modus 5: Punkte in der Rechteckfläche
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                sExp(iExpCount, 1) = sLX_Print_Project(17)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(9)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                For n As Integer = 1 To 7
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_InputLabel(iRC_Mode, n)
                    sExp(iExpCount, 2) = sInput(iRC_Mode, n)
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    For k As Integer = 2 To 6
                        sExp(iExpCount - 1, k) = Replace(sExp(iExpCount - 1, k), ".", ",") 'Comma sign
                    Next
                Next
                'Leerzeile
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(10)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = sLX_Print_Project(12)
                sExp(iExpCount, 2) = iRC_ResAnz.ToString
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "T6-H"
                sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1)
                sExp(iExpCount, 2) = sLX_LV1_Header(iRC_Mode, 2)
                sExp(iExpCount, 3) = sLX_LV1_Header(iRC_Mode, 3)
                sExp(iExpCount, 4) = sLX_LV1_Header(iRC_Mode, 4)
                sExp(iExpCount, 5) = sLX_LV1_Header(iRC_Mode, 5)
                sExp(iExpCount, 6) = sLX_LV1_Header(iRC_Mode, 9)
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                For n As Integer = 1 To iRC_ResAnz
                    sExp(iExpCount, 0) = "T6"
                    sExp(iExpCount, 1) = sRC_Result(n, 0)
                    sExp(iExpCount, 2) = sRC_Result(n, 1)
                    sExp(iExpCount, 3) = sRC_Result(n, 2)
                    sExp(iExpCount, 4) = sRC_Result(n, 3)
                    sExp(iExpCount, 5) = sRC_Result(n, 4)
                    sExp(iExpCount, 6) = sRC_Result(n, 8)
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                Next
                Exit Select

            ' Mode 6 matches mode 4 row for row except for its title, entry 18, and ends with the
            ' same seven-column T7 table.
            Case Is = 6 'Modus 6: Elemente in der Rechteckfläche
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                sExp(iExpCount, 1) = sLX_Print_Project(18)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(9)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                For n As Integer = 1 To 7
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_InputLabel(iRC_Mode, n)
                    sExp(iExpCount, 2) = sInput(iRC_Mode, n)
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    For k As Integer = 2 To 6
                        sExp(iExpCount - 1, k) = Replace(sExp(iExpCount - 1, k), ".", ",") 'Comma sign
                    Next
                Next
                'Leerzeile
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(10)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = sLX_Print_Project(12)
                sExp(iExpCount, 2) = iRC_ResAnz.ToString
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "T7-H"
                sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1)
                sExp(iExpCount, 2) = sLX_LV1_Header(iRC_Mode, 2)
                sExp(iExpCount, 3) = sLX_LV1_Header(iRC_Mode, 3)
                sExp(iExpCount, 4) = sLX_LV1_Header(iRC_Mode, 4)
                sExp(iExpCount, 5) = sLX_LV1_Header(iRC_Mode, 5)
                sExp(iExpCount, 6) = sLX_LV1_Header(iRC_Mode, 6)
                sExp(iExpCount, 7) = sLX_LV1_Header(iRC_Mode, 13)
                iExpCount += 1
                For n As Integer = 1 To iRC_ResAnz
                    sExp(iExpCount, 0) = "T7"
                    sExp(iExpCount, 1) = sRC_Result(n, 0)
                    sExp(iExpCount, 2) = sRC_Result(n, 1)
                    sExp(iExpCount, 3) = sRC_Result(n, 2)
                    sExp(iExpCount, 4) = sRC_Result(n, 3)
                    sExp(iExpCount, 5) = sRC_Result(n, 4)
                    sExp(iExpCount, 6) = sRC_Result(n, 5)
                    sExp(iExpCount, 7) = sRC_Result(n, 12)
                    iExpCount += 1
                Next
                Exit Select

            ' Mode 7 writes only a title, a spacer and, when the grid has data, three label/value
            ' rows. It exports no input heading, result heading or count. With a filled grid
            ' iExpCount ends at 4; with an empty grid it ends at 1.
            Case Is = 7 'Modus 7: Goldener Schnitt
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                sExp(iExpCount, 1) = sLX_Print_Project(19)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                If DGV_Results.RowCount > 0 Then
                    sExp(iExpCount, 0) = "S"
                    ' The three labels are the first three table headers with a colon appended.
                    ' Their values come from columns 0, 1 and 2 of grid row 0, because Item takes
                    ' the column index first and the row index second.
                    sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1) & ":"
                    ' Cell Value is an Object; with Option Strict Off it is converted to a string
                    ' for Replace at run time, and its point becomes a comma as for the inputs.
                    sExp(iExpCount, 2) = Replace(DGV_Results.Item(0, 0).Value, ".", ",")
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 2) & ":"
                    sExp(iExpCount, 2) = Replace(DGV_Results.Item(1, 0).Value, ".", ",")
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                    sExp(iExpCount, 0) = "S"
                    sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 3) & ":"
                    sExp(iExpCount, 2) = Replace(DGV_Results.Item(2, 0).Value, ".", ",")
                    sExp(iExpCount, 3) = ""
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                End If
                Exit Select

            ' Mode 8 keeps the title, input heading and result heading, but has one input and goes
            ' straight from the result heading to the table, with no count row or spacer in
            ' between. Worked size with iRC_ResAnz = 5: rows 0 to 5 hold title, spacer, input
            ' heading, input, spacer and result heading. The header is row 6, the data rows are 7
            ' to 11, and iExpCount ends at 11.
            Case Is = 8 'Modus 8: Goldene Zahlenfolge
                'Write project parameters
                sExp(iExpCount, 0) = "B1"
                sExp(iExpCount, 1) = sLX_Print_Project(20)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(9)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Write INPUT data
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = sLX_InputLabel(iRC_Mode, 1)
                ' With a single input there is no following loop to do the swap, so Replace is
                ' applied as the value is stored.
                sExp(iExpCount, 2) = Replace(sInput(iRC_Mode, 1), ".", ",")
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                'Leerzeile
                sExp(iExpCount, 0) = "S"
                sExp(iExpCount, 1) = ""
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                sExp(iExpCount, 0) = "B2"
                sExp(iExpCount, 1) = sLX_Print_Project(10)
                sExp(iExpCount, 2) = ""
                sExp(iExpCount, 3) = ""
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                ' Three filled columns, tagged T3. Header 1 sits over sRC_Result column 0, and
                ' headers 2 and 3 over grid columns 1 and 2.
                sExp(iExpCount, 0) = "T3-H"
                sExp(iExpCount, 1) = sLX_LV1_Header(iRC_Mode, 1)
                sExp(iExpCount, 2) = sLX_LV1_Header(iRC_Mode, 2)
                sExp(iExpCount, 3) = sLX_LV1_Header(iRC_Mode, 3)
                sExp(iExpCount, 4) = ""
                sExp(iExpCount, 5) = ""
                sExp(iExpCount, 6) = ""
                sExp(iExpCount, 7) = ""
                iExpCount += 1
                For n As Integer = 1 To iRC_ResAnz
                    sExp(iExpCount, 0) = "T3"
                    ' Column 1 comes from sRC_Result, whose rows start at 1, while columns 2 and 3
                    ' come from DGV_Results, whose rows start at 0. Result row n therefore pairs
                    ' with grid row n - 1; for example, n = 1 reads sRC_Result(1, 0) and grid row
                    ' 0.
                    sExp(iExpCount, 1) = sRC_Result(n, 0)
                    ' The grid must hold at least iRC_ResAnz rows, or the read for the last n
                    ' falls outside it and fails. Only these grid values get the decimal swap;
                    ' column 1 is taken from sRC_Result unchanged.
                    sExp(iExpCount, 2) = Replace(DGV_Results.Item(1, n - 1).Value, ".", ",")
                    sExp(iExpCount, 3) = Replace(DGV_Results.Item(2, n - 1).Value, ".", ",")
                    sExp(iExpCount, 4) = ""
                    sExp(iExpCount, 5) = ""
                    sExp(iExpCount, 6) = ""
                    sExp(iExpCount, 7) = ""
                    iExpCount += 1
                Next
                Exit Select

        End Select

        ' Turns the next-free-row cursor into the index of the last row written, so the number of
        ' rows is iExpCount + 1. There is no Case Else: a mode outside 1 to 8 writes nothing and
        ' leaves iExpCount at -1.
        iExpCount -= 1

    End Sub

End Class
