''' <summary>
''' Holds the calculator's inputs, limits, intermediate values and result tables, plus the
''' per-section interface texts and page-layout values for the print preview, as public module
''' fields that any code in the project can read and write without passing them along. VB array
''' declarations give upper bounds, not sizes, so each dimension holds one more element than
''' written. All arrays are allocated together the first time the module is used.
''' </summary>
Module mdl_sytedex_dim
#Region " Dim Section with language independent variables for the calculator and the print preview "

#Region "Dim Definitions for the Calculator"
    Public iTB_Selected As Integer       '1=Projekt 2=Einstellungen 3=Hilfe (Leiste unter der Titelzeile)
    Public sLangOld As String
    Public iRC_Mode As Integer    ' Rechenmodus 1 bis 6 (Buttons 1 bis 6), 7: Goldener Schnitt, 8: Goldene Zahlenfolge
    Public bCalcExit As Boolean
    Public iRC_ErrNr As Integer
    ''' <summary>
    ''' Holds 10 by 9 strings, the same shape as sInput-labels in sLX_InputLabel, so an index pair
    ''' can address an input and its label alike.
    ''' </summary>
    Public sInput(9, 8) As String
    ''' <summary>
    ''' One trailing As Decimal types all five names in the list, not only the last one; the same
    ''' applies to the other comma lists below.
    ''' </summary>
    Public dRC_Lges, dRC_Lges1, dRC_Lges2, dRC_LgesMin, dRC_L_ohne_RA As Decimal   ' Gesamtlänge
    Public dRC_RA1min As Decimal
    Public dRC_RA1max As Decimal
    Public dRC_RA2min As Decimal
    Public dRC_RA2max As Decimal
    Public dRC_Tmin As Decimal
    Public dRC_Tmax As Decimal
    Public dRC_TSW As Decimal
    Public dRC_OLmin As Decimal
    Public dRC_OLmax As Decimal
    Public dRC_ZRmin As Decimal
    Public dRC_ZRmax As Decimal
    Public dRC_OAnz As Decimal
    Public dRC_OT As Decimal
    Public dRC_LZR As Decimal
    Public dRC_LZRmin As Decimal
    Public dRC_LZRmax As Decimal
    Public dRC_RA1minT As Decimal
    Public dRC_RA1maxT As Decimal
    Public dRC_RA2minT As Decimal
    Public dRC_RA2maxT As Decimal
    Public dRC_Lmin As Decimal
    Public dRC_Lmax As Decimal
    Public dRC_Anzmin As Decimal
    Public dRC_Anzmax As Decimal
    Public dRC_jStart As Decimal
    Public dRC_kStart As Decimal
    Public dRC_LSumme As Decimal
    '>>> Neu
    Public iFlag_RA1minmax As Integer       ' 1 : RA1 min = RA1 max, sonst 0
    ''' <summary>
    ''' The value 2 differs from the value 1 used by iFlag_RA1minmax, so the two flags can be told
    ''' apart.
    ''' </summary>
    Public iFlag_RA2minmax As Integer       ' 2 : RA2 min = RA2 max, sonst 0
    Public iFlag_RAXminmax As Integer
    Public iRC_n2 As Integer
    Public sRC_TempResult As String
    Public iRC_TempResult As Integer
    Public iRC_ResAnz As Integer
    Public iRC_ResAnzLV As Integer
    Public iRC_ResAnzTmp As Integer
    Public dRC_RAges, dRC_RA12, dRC_RA1, dRC_RA2 As Decimal
    Public iAnz_Rasterpunkte As Integer
    Public iAnz_Objekte As Integer
    Public iProgressValue As Integer
    Public iDec As Integer

    ' Changed 08.05.2009
    Public x_dRA, x_dRA1, x_dRA2 As Decimal
    Public x_iN, x_iN1, x_iN2 As Integer
    Public x_dProdukt1, x_dProdukt2, x_dT, x_dOL As Decimal
    Public x_iM, x_iM1, x_iM2 As Integer
    Public x_dZR, x_dL, x_dL1, x_dL2 As Decimal
    ' Changed 08.05.2009

#End Region

#Region "Dim Definitions for Print-Preview"
    Public sLX_General(50) As String                ' Texts for the GLOBAL INTERFACE BUTTONS
    Public sLX_Register(9) As String                ' Texts for the REGISTER
    Public sLX_OrderAssistant(39) As String         ' Texts for the ORDER ASSISTANT
    Public sLX_General_Settings(9) As String        ' Texts for the SETTINGS
    ''' <summary>
    ''' Holds 200 rows by 10 columns of message texts.
    ''' </summary>
    Public sLX_MSG(199, 9) As String           ' Texts for the MESSAGES
    Public sLX_InputLabel(9, 8) As String           ' Texts for the Input-Labels
    Public sLX_LV1_Header(9, 15) As String         ' Texts for the LV1-Header
    Public sLX_Main_TT(60) As String                ' Language_Texts for the TOOL-TIPS in MAIN
    Public sLX_Main_Results(50) As String           ' Language_Texts for the RESULTS-FRAME in MAIN
    Public sLX_Main_Header_Label_Buttons(49) As String   ' Button-Labels in Main Header
    Public sLX_Main_StatusBar(19) As String   ' Button-Labels in Main StatusBar
    Public sLX_Print_Menu(9) As String
    Public sLX_Main_Project(29) As String
    Public sLX_Main_Settings(39) As String
    Public sLX_Main_Help(39) As String
    Public sLX_Print_Project(29) As String


    ''' <summary>
    ''' Has 10 entries, matching sPrintLV_SpaltenHeader, so both can share one column index.
    ''' </summary>
    Public iPrintLV_XPos(9) As Integer
    Public sPrintLV_SpaltenHeader(9) As String
    ''' <summary>
    ''' The three dGZF arrays each hold 16 entries with indices 0 to 15, so one index runs across
    ''' all three.
    ''' </summary>
    Public dGZF_z(15) As Decimal
    Public dGZF_az(15) As Decimal
    Public dGZF_Lz(15) As Decimal

    ''' <summary>
    ''' sExp and sPrint have the same shape, 20000 rows by 8 columns, so a row index can move
    ''' between them.
    ''' </summary>
    Public sExp(19999, 7) As String
    Public sPrint(19999, 7) As String


    Public iSeite As Integer
    Public iSeitenAnz As Integer
    Public iResultsPerPage As Integer
    Public iPrintResultCounter As Integer
    Public iPrintLV_SpaltenAnz As Integer
    Public iPrint_LinkerRand As Integer
    Public iPrint_Seitenbreite As Integer
    Public bFillMode As Boolean
    Public dGS_L, dGS_L1, dGS_L2, dGS_Phi As Decimal
    Public dGZF_L As Decimal
#End Region


    ''' <summary>
    ''' dRC_Result, sRC_Result and iRC_ErstWert share a shape of 100000 rows by 13 columns. At 16
    ''' bytes per Decimal, this array alone takes about 20.8 MB once it is allocated.
    ''' </summary>
    Public dRC_Result(99999, 12) As Decimal
    ''' <summary>
    ''' Has 13 entries, one for each result column, as iRC_MaxWert does.
    ''' </summary>
    Public iRC_LVColumns(12) As Integer
    Public sRC_Result(99999, 12) As String
    Public iRC_MaxWert(12) As Integer
    Public iRC_ErstWert(99999, 12) As Integer
    ''' <summary>
    ''' This is the only field given an initial value. The other String fields start as Nothing.
    ''' </summary>
    Public s_Temp As String = ""

    Public bCalcSuccesfull As Boolean
    Public iExpCount As Integer
    Public iPrintC As Integer
    Public iPrint_MaxBreite As Integer
    Public iPrint_MaxBreite_verfuegbar As Integer
    Public dPrint_Massstab As Decimal
    Public iPrint_BreitenSumme As Integer
    Public iPrint_BreitenRest As Integer
    Public iPrint_SPAnz As Integer

    Public iFontSize As Integer
    Public iZH As Integer

    Public sLogoFileName As String

#End Region

End Module
