' Keeps shared file-system state and I/O helpers in module-level fields: folder paths, a table of
' delimited text, and lock-file data. DB_Load reads a delimited text file into sDB_IO_Field, one
' line per element, then splits each nonempty line into the two-dimensional sDB_Field and sets the
' row and column counters. DB_Save and DB_Save2 write sDB_Field back, using row and column counts
' passed in by the caller. The lock-file procedures derive a .lck name from a given file name, and
' LockFile_Read goes through DB_Load, so it replaces whatever table sDB_Field held.
Imports System.IO

Module mdl_sytedex_io

    Public sAppPath As String = My.Application.Info.DirectoryPath
    Public sAppDataMainFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    ''' <summary>
    ''' Paths here are joined with a backslash, not Path.Combine.
    ''' </summary>
    Public sAppDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\LORMELIN"
    Public sUserDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\RasterCalc"

    ''' <summary>
    ''' DB_Load and the save procedures have parameters named sFName and sTrenn that hide these
    ''' fields, so those procedures never read or set them.
    ''' </summary>
    Public sPath As String = ""
    Public sFName As String = ""
    Public sTrenn As String = ""

    Public sDB_IO_Field(19999) As String                               ' Eingabestring
    ''' <summary>
    ''' Holds the split table as row by column. DB_Load re-dimensions it to the raw line count plus
    ''' two rows by 100 columns, so a line can hold at most 99 delimiters.
    ''' </summary>
    Public sDB_Field(19999, 99) As String
    Public iDB_Field_ZeilenCount As Integer
    Public iDB_Field_SpaltenCount As Integer

    ' Lock-Files
    Public sLockFile_Data(9) As String

    ' CBC-Parameter-Datei
    Public bCBC_Write_Protected As Boolean

#Region "General Procedures"

    Public Function FileExists(ByVal sFile As String) As Boolean
        Return System.IO.File.Exists(sFile)
    End Function

    Public Function FolderExists(ByVal sPath As String) As Boolean
        Return System.IO.Directory.Exists(sPath)
    End Function

    Public Sub CopyFolder(ByVal sSrcPath As String, ByVal sDestPath As String, Optional ByVal bSubFolder As Boolean = True, Optional ByVal bOverWrite As Boolean = True)

        Dim sFile As String, sFolder As String

        ' make sure target folder exists
        If Not System.IO.Directory.Exists(sDestPath) Then
            System.IO.Directory.CreateDirectory(sDestPath)
        End If

        ' Files kopieren

        Dim sFiles() As String = System.IO.Directory.GetFiles(sSrcPath)
        For i As Integer = 0 To sFiles.Length - 1
            sFile = System.IO.Path.GetFileName(sFiles(i))
            ' With bOverWrite False, files that already exist in the target are skipped. Otherwise
            ' Copy replaces them.
            If bOverWrite Or Not (System.IO.File.Exists(sDestPath & "\" & sFile)) Then
                System.IO.File.Copy(sFiles(i), sDestPath & "\" & sFile, True)
            End If
        Next

        ' Unterverzeichnisse kopieren

        If bSubFolder Then
            Dim sfolders() As String = System.IO.Directory.GetDirectories(sSrcPath)

            For i As Integer = 0 To sfolders.Length - 1
                ' Skips a subfolder that is the target itself, so copying a folder into one of its
                ' own children does not recurse into the copy.
                If sfolders(i) <> sDestPath Then
                    sFolder = System.IO.Path.GetFileName(sfolders(i))
                    ' Nested folders are always copied with their subfolders, whatever bSubFolder
                    ' was.
                    CopyFolder(sfolders(i), sDestPath & "\" & sFolder, True, bOverWrite)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hands a page, a mailto: address or a document to the desktop's opener. Windows opens it
    ''' through the shell; elsewhere xdg-open is started with it as its argument.
    ''' </summary>
    Public Sub BASIC_Open(ByVal sTarget As String)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            System.Diagnostics.Process.Start(sTarget)
        Else
            ' The quotes keep a target containing spaces as one argument to xdg-open.
            System.Diagnostics.Process.Start("xdg-open", """" & sTarget & """")
        End If
    End Sub

#End Region

#Region " Datenbank-Files "

    Public Sub DB_Load(ByVal sFName As String, ByVal sTrenn As String)

        Dim i As Integer, n As Integer
        Dim iFieldPos() As Integer
        Dim j As Integer      ' Anzahl Trennzeichen je Zeile

        ' Datei überprüfen
        If FileExists(sFName) = False Then
            ' LX-Messages:
            If sLX_MSG(110, 1) = "" Then
                sLX_MSG(110, 1) = "SYTEDEX - I/O-Fehler"
                sLX_MSG(110, 2) = "Die Datei  "
                sLX_MSG(110, 3) = "  konnte nicht geöffnet werden!"
                sLX_MSG(110, 4) = "Eventuell wurde diese Datei verschoben, umbenannt oder gelöscht."
            End If
            MsgBox(sLX_MSG(110, 2) & sFName & sLX_MSG(110, 3) & Chr(13) & Chr(10) & sLX_MSG(110, 4), MsgBoxStyle.Critical, sLX_MSG(110, 1))
            Exit Sub
        Else    'Datei einlesen
            Erase sDB_IO_Field
            ' CRLF is read as CR first, then the text is split on CR, so no row starts with the LF
            ' character.
            sDB_IO_Field = My.Computer.FileSystem.ReadAllText(sFName, System.Text.Encoding.Default).Replace(vbCrLf, vbCr).Split(vbCr)
            ' iDB_Field_ZeilenCount counts raw lines, empty ones included. It is the last index,
            ' not a count. For example, a file ending in CR splits into one extra empty element.
            iDB_Field_ZeilenCount = UBound(sDB_IO_Field, 1)
        End If

        Erase sDB_Field
        ReDim sDB_Field(0 To iDB_Field_ZeilenCount + 1, 0 To 99)
        ReDim iFieldPos(0 To 99)

        ' Felder zerlegen
        n = -1
        ' Empty lines are skipped, and n counts only the nonempty ones, so sDB_Field rows are
        ' packed while the raw line count stays unchanged.
        For i = 0 To iDB_Field_ZeilenCount

            If sDB_IO_Field(i) <> "" Then
                n = n + 1
                If i = 1 Then
                    iDB_Field_SpaltenCount = j
                End If
                j = 0

                ' Trennzeichen suchen
                For k = 1 To Len(sDB_IO_Field(i))
                    ' Each character is compared with sTrenn, so a delimiter longer than one
                    ' character never matches.
                    If Mid(sDB_IO_Field(i), k, 1) = sTrenn Then
                        j = j + 1
                        iFieldPos(j) = k
                    End If
                Next

                ' Felder eintragen

                If j < 1 Then
                    sDB_Field(n, 0) = sDB_IO_Field(i)
                Else
                    ' Example with ";" and the line "a;bb;c": the delimiters sit at 2 and 5,
                    ' giving j = 2. Field 0 is "a", field 1 starts at 3 with length 5-2-1 = 2,
                    ' giving "bb", and field 2 is the rest after position 5, "c".
                    sDB_Field(n, 0) = Mid(sDB_IO_Field(i), 1, iFieldPos(1) - 1)
                    For m = 1 To j - 1
                        sDB_Field(n, m) = Mid(sDB_IO_Field(i), iFieldPos(m) + 1, iFieldPos(m + 1) - iFieldPos(m) - 1)
                    Next
                    sDB_Field(n, j) = Mid(sDB_IO_Field(i), iFieldPos(j) + 1, Len(sDB_IO_Field(i)) - iFieldPos(j) + 1)
                End If
            End If

        Next
        ' The column counter ends up as the delimiter count of the last nonempty line, which is
        ' the highest column index that the save procedures expect.
        iDB_Field_SpaltenCount = j

    End Sub

    ''' <summary>
    ''' The parameters hide the module counters of the same names, so the caller decides how many
    ''' rows and columns are written.
    ''' </summary>
    Public Sub DB_Save(ByVal sFName As String, ByVal sTrenn As String, _
                       ByVal iDB_Field_ZeilenCount As Integer, _
                       ByVal iDB_Field_SpaltenCount As Integer)
        Dim write As StreamWriter = Nothing
        Dim sOut As String
        Try
            write = New StreamWriter(sFName, False, System.Text.Encoding.Default)
            For i As Integer = 0 To iDB_Field_ZeilenCount
                sOut = ""
                ' Example: with a column count of 2, the row "a","bb","c" is written as "a;bb;c".
                ' Every row but the last ends with CRLF, and the last ends with a bare CR, which
                ' DB_Load turns into an empty trailing element and skips.
                For j As Integer = 0 To iDB_Field_SpaltenCount - 1
                    sOut = sOut & sDB_Field(i, j) & sTrenn
                Next j
                If (i < iDB_Field_ZeilenCount) Then
                    sOut = sOut & sDB_Field(i, iDB_Field_SpaltenCount) & vbCrLf
                Else
                    sOut = sOut & sDB_Field(i, iDB_Field_SpaltenCount) & vbCr
                End If
                write.Write(sOut)
            Next i

        Catch ex As Exception
            ' A file that cannot be opened or written is reported, as DB_Load does.
            MsgBox(sLX_MSG(110, 2) & sFName & sLX_MSG(110, 3), MsgBoxStyle.Critical, sLX_MSG(110, 1))
        Finally
            If Not IsNothing(write) Then write.Close()
        End Try
    End Sub

    Public Sub DB_Save2(ByVal sFName As String, ByVal sTrenn As String, _
                       ByVal iDB_Field_ZeilenCount As Integer, _
                       ByVal iDB_Field_SpaltenCount As Integer)
        Dim write As StreamWriter = Nothing
        Dim sOut As String = ""
        Try
            ' Writes UTF-16 rather than the system code page, and covers rows 0 to count minus 1.
            ' Because i stays below the row count, every row ends with CRLF.
            write = New StreamWriter(sFName, False, System.Text.Encoding.Unicode)
            For i As Integer = 0 To iDB_Field_ZeilenCount - 1
                sOut = ""
                For j As Integer = 0 To iDB_Field_SpaltenCount - 1
                    sOut = sOut & sDB_Field(i, j) & sTrenn
                Next j
                If (i < iDB_Field_ZeilenCount) Then
                    sOut = sOut & sDB_Field(i, iDB_Field_SpaltenCount) & vbCrLf
                Else
                    sOut = sOut & sDB_Field(i, iDB_Field_SpaltenCount) & vbCr
                End If
                write.Write(sOut)
            Next i

        Catch ex As Exception
            ' A file that cannot be opened or written is reported, as DB_Load does.
            MsgBox(sLX_MSG(110, 2) & sFName & sLX_MSG(110, 3), MsgBoxStyle.Critical, sLX_MSG(110, 1))
        Finally
            If Not IsNothing(write) Then write.Close()
        End Try
    End Sub


    '   Create CBC Lock-File
    Public Sub LockFile_Create(ByVal sFileName_LCK As String)
        ' lock-file anlegen
        If sFileName_LCK.Length < 5 Then Exit Sub

        Dim writer As StreamWriter
        Dim sFile As String = sFileName_LCK.Substring(0, sFileName_LCK.Length - 3) & "lck"
        writer = Nothing
        Dim sOut As String = ""

        Try
            writer = New StreamWriter(sFile, False, System.Text.Encoding.Unicode)

            ' Each line is a key and a tab and a value. DB_Load with a tab delimiter puts the
            ' value in column 1.
            sOut = "user-name:" & vbTab & Environment.UserName & vbCrLf
            writer.Write(sOut)
            sOut = "machine:" & vbTab & Environment.MachineName & vbCrLf
            writer.Write(sOut)
            sOut = "lock-date:" & vbTab & Now().ToShortDateString() & vbCrLf
            writer.Write(sOut)
            sOut = "lock-time:" & vbTab & Now().ToLongTimeString() & vbCrLf
            writer.Write(sOut)
            sOut = "customer:" & vbTab & sKdNr & vbCrLf
            writer.Write(sOut)
            sOut = "cus-name:" & vbTab & sKdName & vbCrLf
            writer.Write(sOut)
            sOut = "license-no:" & vbTab & Trim(sLicNr) & vbCrLf
            writer.Write(sOut)
            sOut = "cbc-counter:" & vbTab & lRuns.ToString() & vbCrLf
            writer.Write(sOut)
            ' The last line ends with CR alone, in the same way as DB_Save's final row.
            sOut = "cbc-serial:" & vbTab & sSerialNoIni & vbCr

            writer.Write(sOut)

        Catch ex As Exception
        Finally
            If Not IsNothing(writer) Then writer.Close()
        End Try
    End Sub

    '   Read CBC-Lockfile
    Public Function LockFile_Read(ByVal sFileName_LCK As String) As Boolean
        ' lock-file lesen
        If sFileName_LCK.Length < 5 Then Return False

        Dim sFile As String = sFileName_LCK.Substring(0, sFileName_LCK.Length - 3) & "lck"
        Dim iDim As Integer

        Try

            If System.IO.File.Exists(sFile) Then
                ' DB_Load overwrites sDB_Field and both counters, so any table loaded earlier must
                ' be saved before this call.
                DB_Load(sFile, vbTab)
                iDim = iDB_Field_ZeilenCount

                ' The nine-line lock file splits into ten elements because of its trailing CR,
                ' giving iDim = 9. Rows 0 to 8 then fill nine slots, and slots not read keep their
                ' earlier values.
                For j As Integer = 0 To iDim - 1
                    sLockFile_Data(j) = sDB_Field(j, 1)
                Next j

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Sub LockFile_Delete(ByVal sFileName_LCK As String)
        ' Aufräumen - löschen der Lock-Datei

        If sFileName_LCK = Nothing Then Exit Sub
        If sFileName_LCK.Length < 5 Then Exit Sub

        Dim sFile As String = sFileName_LCK.Substring(0, sFileName_LCK.Length - 3) & "lck"

        Try
            If System.IO.File.Exists(sFile) Then
                System.IO.File.Delete(sFile)
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Module
