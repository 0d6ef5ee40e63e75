Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one UI thread with a message loop. A timer on that thread closes message
''' boxes (their title and text go to Messages), closes the intro (IntroShown) and hands dialogs of
''' a requested type to the test while they are open.
''' </summary>
Public Module UI
    Private oThread As Thread
    Private oInvoker As Control
    Private oWatch As System.Windows.Forms.Timer
    Private oWaiting As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Public Messages As New List(Of String)
    Public IntroShown As Boolean

    Public Sub Run(ByVal oBody As Action)
        If oThread Is Nothing Then Start()
        Dim oError As ExceptionDispatchInfo = Nothing
        oInvoker.Invoke(New MethodInvoker(Sub()
                                              Try
                                                  oBody()
                                              Catch ex As Exception
                                                  oError = ExceptionDispatchInfo.Capture(ex)
                                              End Try
                                          End Sub))
        If oError IsNot Nothing Then oError.Throw()
    End Sub

    ''' <summary>
    ''' The next form of type T that opens is handed to oAct (on the UI thread) instead of the user.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal oAct As Action(Of T))
        oWaiting.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) oAct(CType(f, T))))
    End Sub

    ''' <summary>
    ''' Starts the program as its user would, on a new settings folder unless bSameFolder: optional
    ''' sytedex.ini lines replace those of the shipped file. Returns the shown main window.
    ''' </summary>
    Public Function StartProgram(Optional ByVal sIniLines() As String = Nothing, Optional ByVal bSameFolder As Boolean = False) As frm_sytedex_main
        Dim oMain As frm_sytedex_main = Nothing
        Run(Sub()
                If Not bSameFolder Then sAppDataFolder = Path.Combine(Path.GetTempPath(), "sytedex-test-" & Guid.NewGuid().ToString("N"))
                If sIniLines IsNot Nothing Then
                    Directory.CreateDirectory(sAppDataFolder & "/RasterCalc")
                    File.WriteAllText(sAppDataFolder & "/RasterCalc/sytedex.ini", String.Join(vbCrLf, sIniLines) & vbCr)
                End If
                ' A new process starts with these module values at zero.
                bExpired = False : dRC_Lges = 0 : iRC_ResAnz = 0
                Messages.Clear()
                IntroShown = False
                oMain = New frm_sytedex_main()
                oMain.Show()
            End Sub)
        Return oMain
    End Function

    ''' <summary>
    ''' The lines of the shipped sytedex.ini with the named keys given new values.
    ''' </summary>
    Public Function IniWith(ParamArray sKeyValues() As String) As String()
        Dim sLines() As String = File.ReadAllText(Path.Combine(Application.StartupPath, "ini/RasterCalc/sytedex.ini")).Replace(vbLf, "").Split(vbCr)
        For i As Integer = 0 To sKeyValues.Length - 1 Step 2
            For n As Integer = 0 To sLines.Length - 1
                If sLines(n).StartsWith(sKeyValues(i) & vbTab) Then sLines(n) = sKeyValues(i) & vbTab & sKeyValues(i + 1)
            Next
        Next
        Return sLines.Where(Function(s) s <> "").ToArray()
    End Function

    ''' <summary>
    ''' Switches to a mode, types the inputs into the visible boxes and presses Calculate.
    ''' </summary>
    Public Sub Calculate(ByVal oMain As frm_sytedex_main, ByVal oMode As Button, ParamArray sInputs() As String)
        oMode.PerformClick()
        Dim oBoxes() As TextBox = {oMain.TextBox_Input1, oMain.TextBox_Input2, oMain.TextBox_Input3, oMain.TextBox_Input4, _
                                   oMain.TextBox_Input5, oMain.TextBox_Input6, oMain.TextBox_Input7, oMain.TextBox_Input8}
        For i As Integer = 0 To sInputs.Length - 1
            oBoxes(i).Text = sInputs(i)
        Next
        oMain.Button_Calc.PerformClick()
    End Sub

    Private Sub Start()
        Dim oReady As New ManualResetEvent(False)
        oThread = New Thread(Sub()
                                 oInvoker = New Control()
                                 oInvoker.CreateControl()
                                 oWatch = New System.Windows.Forms.Timer With {.Interval = 100}
                                 AddHandler oWatch.Tick, AddressOf Watch
                                 oWatch.Start()
                                 oReady.Set()
                                 Application.Run()
                             End Sub)
        oThread.SetApartmentState(ApartmentState.STA)
        oThread.IsBackground = True
        oThread.Start()
        oReady.WaitOne()
    End Sub

    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim oText As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(f.Text & "|" & CStr(oText.GetValue(f)))
                f.Close()
            ElseIf TypeOf f Is frm_sytedex_intro Then
                IntroShown = True
                f.Close()
            Else
                For Each oWait In oWaiting.ToList()
                    If oWait.Key.IsInstanceOfType(f) Then
                        oWaiting.Remove(oWait)
                        oWait.Value.Invoke(f)
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

End Module
