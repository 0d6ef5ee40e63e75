''' <summary>
''' Globals for licence, trial, window, version check and order data, and the procedures that load
''' and save them: scaling settings (ini\asm.ini), program settings (sytedex.ini) and the language
''' files (lng\sytedex_de.lng, lng\sytedex_en.lng).
''' </summary>
Module mdl_sytedex_ini

#Region " Dim Section "

#Region "Lizenz / Shareware"
    Public bShareware As Boolean = True                 ' TRUE: Shareware / FALSE: Vollversion
    Public bExpired As Boolean                          ' Testzeitraum oder Zeitlizenz abgelaufen
    Public bLic_STE_Expired As Boolean
    Public bLic_STE_CheckError As Boolean
    Public bLicWriteError As Boolean
    Public bRegSuccess As Boolean
    Public sKdName As String = ""
    Public sKdNr As String = ""
    Public sLicNr As String = ""
    Public sLicenseKey As String = ""
    Public sLicenseDate As String = ""
    Public sLicenseDate2 As String = ""
    Public sSerialNoIni As String = ""
    Public sKdName7, sProductID, sProdKey, sErfKey, sXKey As String
    Public iLKey, iPass, iRegErrNr As Integer
    ''' <summary>
    ''' sKey(1) lists the characters of product ID, name and customer number; the character at the
    ''' same position of the rotated sKey(2) replaces each of them.
    ''' </summary>
    Public sKey(2) As String
    Public sTXT_KdName, sTXT_KdNr, sTXT_Key As String  ' Zeichen, die der Registrierdialog zulässt
    Public lRuns As Long                                ' Programmstarts
    Public sTStamp As String = ""                       ' Datum des ersten Starts (Testzeitraum)
    Public iDateDiff As Integer                         ' verbleibende Testtage
    Public mDateDiff As Long                            ' vergangene Testtage
    Public lDateDiff As Long                            ' Tage bis zum Ablauf der Zeitlizenz
    Public sYear, sMonth, sDay As String
#End Region

#Region "Fenster / Einstellungen"
    Public bStart As Boolean
    Public bMainWindow_maximized As Boolean
    Public iMainWindow_width As Integer = 1051
    Public iMainWindow_height As Integer = 672
    Public bMouseLeft_BorderDown As Boolean
    Public iASM_Main As New Dictionary(Of String, Integer)   ' AutoScaleMode des Hauptfensters
    Public iASM_Other(1) As Integer                     ' (0) AutoScaleMode, (1) Flag der Dialoge
    Public sLanguage As String = "de"
    Public bSetAutoUpdateCheck As Boolean
#End Region

#Region "Versionsprüfung"
    Public sVC_Version, sVC_VersionServer, sVC_Content As String
    Public sVC_Price, sVC_UPrice, sVC_NN, sVC_Post, sVC_DB_Version As String
    Public iVC_StartPos, iVC_EndPos As Integer
    Public bUpdateCheck_manuell, bUpdateCheck_ShowMessage As Boolean
#End Region

#Region "Bestell-Assistent"
    Public sOA_Company, sOA_Anrede, sOA_Vorname, sOA_Name, sOA_Street, sOA_ZIP, sOA_City As String
    Public sOA_Country, sOA_Email, sOA_Register, sOA_KdNr, sOA_Remarks As String
    Public dOA_LicAnz, dOA_ULicAnz, dOA_GP As Decimal
    Public iOA_Payment As Integer = 1
    Public bOA_InfoMail As Boolean
#End Region

#Region "Button-Farben"
    Public Button_BG_Color As Color = Color.FromArgb(162, 162, 175)
    Public Button_BG_MouseOver_Color As Color = Color.FromArgb(221, 221, 227)
    Public Button_BG_MouseDown_Color As Color = Color.White
    Public Button_Border_Color As Color = Color.FromArgb(127, 157, 185)
    Public Button_Border_BBar_Color As Color = Color.FromArgb(12, 34, 52)
#End Region

#End Region

#Region " AutoScaleMode "
    ''' <summary>
    ''' Reads ini\asm.ini of the program folder: key, tab, value.
    ''' </summary>
    Public Sub ASM_Load()
        Dim sKeyName As String
        DB_Load(sAppPath & "\ini\asm.ini", vbTab)
        For n As Integer = 0 To iDB_Field_ZeilenCount
            sKeyName = Trim(sDB_Field(n, 0))
            Select Case sKeyName
                Case "" : Continue For
                Case "other" : iASM_Other(0) = Val(sDB_Field(n, 1))
                Case "other_ASM" : iASM_Other(1) = Val(sDB_Field(n, 1))
                Case Else : iASM_Main(sKeyName) = Val(sDB_Field(n, 1))
            End Select
        Next
    End Sub
#End Region

#Region " Registrierung "
    Public Sub KeyField_Def()
        sKey(1) = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789 -.&ÄÖÜäöüß'"
        sKey(2) = "Q7MZC4XKT9RB2HWNF5LPGV8DJ3YSAE6UMK4TC9QZX2HRW7BNL5FPD8GVJ3SYE6AUQ7ZMC4KXT9BRH2"
        sTXT_KdName = sKey(1) & Chr(8)
        sTXT_KdNr = "0123456789" & Chr(8)
        sTXT_Key = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghjklmnpqrstuvwxyz23456789" & Chr(8)
    End Sub

    ''' <summary>
    ''' Called by the register dialog after the key check matched: registers the running program
    ''' and records the registration in PreCut\pcoreg.ini, where the About dialog reads it (rows:
    ''' name, customer number, key, licence date, licence number; label, tab, value). Licence 71
    ''' (time licence) needs its licence date in sLicenseDate2, not passed yet; otherwise
    ''' bLic_STE_CheckError is set and nothing is registered.
    ''' </summary>
    Public Sub SW_Register()
        Dim sFName As String = sAppDataFolder & "\PreCut\pcoreg.ini"
        sLicenseDate = ""
        If Val(sLicNr) = 71 Then
            ' Same check as the main form's Load: 0 or more days left means valid.
            Try
                lDateDiff = DateDiff("d", Now.ToLongDateString, sLicenseDate2)
            Catch ex As Exception
                bLic_STE_CheckError = True
                Exit Sub
            End Try
            bLic_STE_Expired = (lDateDiff < 0)
            If bLic_STE_Expired Then
                bLic_STE_CheckError = True
                Exit Sub
            End If
            ' Stored form read by the About dialog: each character of "dd.mm.yyyy" 17 code points up.
            For i As Integer = 1 To Len(sLicenseDate2)
                sLicenseDate &= Chr(Asc(Mid(sLicenseDate2, i, 1)) + 17)
            Next
        End If

        bShareware = False

        Try
            System.IO.Directory.CreateDirectory(sAppDataFolder & "\PreCut")
            System.IO.File.Delete(sFName)
        Catch ex As Exception
            bLicWriteError = True
            Exit Sub
        End Try
        Erase sDB_Field
        ReDim sDB_Field(4, 1)
        sDB_Field(0, 0) = "Name" : sDB_Field(0, 1) = sKdName
        sDB_Field(1, 0) = "KdNr" : sDB_Field(1, 1) = sKdNr
        sDB_Field(2, 0) = "Key" : sDB_Field(2, 1) = sLicenseKey
        sDB_Field(3, 0) = "LicDate" : sDB_Field(3, 1) = sLicenseDate
        sDB_Field(4, 0) = "LicNr" : sDB_Field(4, 1) = Trim(sLicNr)
        DB_Save(sFName, vbTab, 4, 1)
        ' DB_Save reports its errors only to the user, so a missing file tells that writing failed.
        If Not FileExists(sFName) Then bLicWriteError = True
    End Sub
#End Region

#Region " Einstellungen (sytedex.ini) "
    ''' <summary>
    ''' Copies the values of sytedex.ini (key, tab, values) into the globals.
    ''' </summary>
    Public Sub Ini_Load(ByVal sFName As String)
        Dim sKeyName As String
        DB_Load(sFName, vbTab)
        For n As Integer = 0 To iDB_Field_ZeilenCount
            sKeyName = Trim(sDB_Field(n, 0))
            Select Case sKeyName
                Case "Language" : sLanguage = sDB_Field(n, 1)
                Case "AutoUpdateCheck" : bSetAutoUpdateCheck = (sDB_Field(n, 1) = "1")
                Case "Runs" : lRuns = Val(sDB_Field(n, 1))
                Case "TStamp" : sTStamp = sDB_Field(n, 1)
                Case "Width" : iMainWindow_width = Val(sDB_Field(n, 1))
                Case "Height" : iMainWindow_height = Val(sDB_Field(n, 1))
                Case "Maximized" : bMainWindow_maximized = (sDB_Field(n, 1) = "1")
                Case "Mode" : iRC_Mode = Val(sDB_Field(n, 1))
                Case "Dec" : iDec = Val(sDB_Field(n, 1))
                Case "VC_VersionServer" : sVC_VersionServer = sDB_Field(n, 1)
                Case "VC_Price" : sVC_Price = sDB_Field(n, 1)
                Case "VC_UPrice" : sVC_UPrice = sDB_Field(n, 1)
                Case "VC_NN" : sVC_NN = sDB_Field(n, 1)
                Case "VC_Post" : sVC_Post = sDB_Field(n, 1)
                Case "VC_DB_Version" : sVC_DB_Version = sDB_Field(n, 1)
                Case "Input1", "Input2", "Input3", "Input4", "Input5", "Input6", "Input7", "Input8"
                    For k As Integer = 1 To 8
                        sInput(Val(Mid(sKeyName, 6)), k) = sDB_Field(n, k)
                    Next
            End Select
        Next
    End Sub

    Public Sub Ini_Save(ByVal sFName As String)
        Dim sKeys() As String = {"Language", "AutoUpdateCheck", "Runs", "TStamp", "Width", "Height", "Maximized", "Mode", "Dec", _
                                 "VC_VersionServer", "VC_Price", "VC_UPrice", "VC_NN", "VC_Post", "VC_DB_Version"}
        Dim sValues() As String = {sLanguage, IIf(bSetAutoUpdateCheck, "1", "0"), lRuns.ToString, sTStamp, iMainWindow_width.ToString, _
                                   iMainWindow_height.ToString, IIf(bMainWindow_maximized, "1", "0"), iRC_Mode.ToString, iDec.ToString, _
                                   sVC_VersionServer, sVC_Price, sVC_UPrice, sVC_NN, sVC_Post, sVC_DB_Version}
        Erase sDB_Field
        ReDim sDB_Field(sKeys.Length + 7, 8)
        For n As Integer = 0 To sKeys.Length - 1
            sDB_Field(n, 0) = sKeys(n)
            sDB_Field(n, 1) = sValues(n)
        Next
        For m As Integer = 1 To 8
            sDB_Field(sKeys.Length + m - 1, 0) = "Input" & m.ToString
            For k As Integer = 1 To 8
                sDB_Field(sKeys.Length + m - 1, k) = sInput(m, k)
            Next
        Next
        DB_Save(sFName, vbTab, sKeys.Length + 7, 8)
    End Sub
#End Region

#Region " Sprachdateien "
    ''' <summary>
    ''' Reads lng\sytedex_[sLanguage].lng: array name, tab, index, (tab, second index,) tab, text.
    ''' </summary>
    Public Sub LanguageFile_Load()
        Dim i As Integer
        DB_Load(sAppPath & "\lng\sytedex_" & sLanguage & ".lng", vbTab)
        For n As Integer = 0 To iDB_Field_ZeilenCount
            i = Val(sDB_Field(n, 1))
            Select Case Trim(sDB_Field(n, 0))
                Case "General" : sLX_General(i) = sDB_Field(n, 2)
                Case "General_Settings" : sLX_General_Settings(i) = sDB_Field(n, 2)
                Case "Register" : sLX_Register(i) = sDB_Field(n, 2)
                Case "OrderAssistant" : sLX_OrderAssistant(i) = sDB_Field(n, 2)
                Case "Main_Project" : sLX_Main_Project(i) = sDB_Field(n, 2)
                Case "Main_Settings" : sLX_Main_Settings(i) = sDB_Field(n, 2)
                Case "Main_Help" : sLX_Main_Help(i) = sDB_Field(n, 2)
                Case "Main_StatusBar" : sLX_Main_StatusBar(i) = sDB_Field(n, 2)
                Case "Print_Project" : sLX_Print_Project(i) = sDB_Field(n, 2)
                Case "Print_Menu" : sLX_Print_Menu(i) = sDB_Field(n, 2)
                Case "MSG" : sLX_MSG(i, Val(sDB_Field(n, 2))) = sDB_Field(n, 3)
                Case "InputLabel" : sLX_InputLabel(i, Val(sDB_Field(n, 2))) = sDB_Field(n, 3)
                Case "LV1_Header" : sLX_LV1_Header(i, Val(sDB_Field(n, 2))) = sDB_Field(n, 3)
            End Select
        Next
    End Sub
#End Region

#Region " Bestellung "
    ''' <summary>
    ''' Reads the customer data of the order assistant from order.ini (key, tab, value).
    ''' </summary>
    Public Sub Order_Load()
        DB_Load(sAppDataFolder & "\order.ini", vbTab)
        For n As Integer = 0 To iDB_Field_ZeilenCount
            Select Case Trim(sDB_Field(n, 0))
                Case "Company" : sOA_Company = sDB_Field(n, 1)
                Case "Anrede" : sOA_Anrede = sDB_Field(n, 1)
                Case "Vorname" : sOA_Vorname = sDB_Field(n, 1)
                Case "Name" : sOA_Name = sDB_Field(n, 1)
                Case "Street" : sOA_Street = sDB_Field(n, 1)
                Case "ZIP" : sOA_ZIP = sDB_Field(n, 1)
                Case "City" : sOA_City = sDB_Field(n, 1)
                Case "Country" : sOA_Country = sDB_Field(n, 1)
                Case "Email" : sOA_Email = sDB_Field(n, 1)
                Case "Register" : sOA_Register = sDB_Field(n, 1)
                Case "KdNr" : sOA_KdNr = sDB_Field(n, 1)
                Case "Payment" : iOA_Payment = Val(sDB_Field(n, 1))
                Case "InfoMail" : bOA_InfoMail = (sDB_Field(n, 1) = "1")
            End Select
        Next
    End Sub

    Public Sub Order_Save()
        Dim sKeys() As String = {"Company", "Anrede", "Vorname", "Name", "Street", "ZIP", "City", "Country", "Email", "Register", "KdNr", "Payment", "InfoMail"}
        Dim sValues() As String = {sOA_Company, sOA_Anrede, sOA_Vorname, sOA_Name, sOA_Street, sOA_ZIP, sOA_City, sOA_Country, sOA_Email, _
                                   sOA_Register, sOA_KdNr, iOA_Payment.ToString, IIf(bOA_InfoMail, "1", "0")}
        Erase sDB_Field
        ReDim sDB_Field(sKeys.Length - 1, 1)
        For n As Integer = 0 To sKeys.Length - 1
            sDB_Field(n, 0) = sKeys(n)
            sDB_Field(n, 1) = sValues(n)
        Next
        DB_Save(sAppDataFolder & "\order.ini", vbTab, sKeys.Length - 1, 1)
    End Sub

    ''' <summary>
    ''' Opens the printable order form (doc\orderform_[sLanguage].txt beside the program).
    ''' </summary>
    Public Sub BASIC_ShowOrderForm()
        BASIC_Open(System.IO.Path.Combine(sAppPath, "doc", "orderform_" & sLanguage & ".txt"))
    End Sub
#End Region

#Region " Hilfe "
    ''' <summary>
    ''' Opens the handbook (doc\handbook_[sLanguage].txt) in the desktop's document viewer.
    ''' </summary>
    Public Sub BASIC_ShowHelpFile()
        BASIC_Open(System.IO.Path.Combine(sAppPath, "doc", "handbook_" & sLanguage & ".txt"))
    End Sub

    ''' <summary>
    ''' Opens the licence agreement (doc\license_[sLanguage].txt) in the desktop's document viewer.
    ''' </summary>
    Public Sub BASIC_ShowLicenseText()
        BASIC_Open(System.IO.Path.Combine(sAppPath, "doc", "license_" & sLanguage & ".txt"))
    End Sub
#End Region

End Module
