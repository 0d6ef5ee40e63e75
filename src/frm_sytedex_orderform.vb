''' <summary>
''' Runs an order dialog that collects license counts and customer data, computes the total price,
''' and composes an order e-mail that is opened as a mailto link. Load applies layout and button
''' styling, sets the texts through Language_Set, shows an info box, and fills the customer fields
''' from the shared sKdNr and sOA_ values after Order_Load when order.ini exists in sAppDataFolder,
''' or with blanks otherwise. The two count boxes filter keystrokes, normalize their text on Leave
''' and call PriceCalc, which writes the shared dOA_ counts and total. Button_EMail_Click reruns
''' PriceCalc, validates the fields in a fixed order, copies them into the shared sOA_ variables,
''' calls Order_Save and then Bestellmail, which builds the mailto query through AddMailParam.
''' </summary>
Public Class frm_sytedex_orderform

#Region "Form Events"

    Private Sub frm_sytedex_orderform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        ' Fensterbreite an AutoScaleMode anpassen
        If iASM_Other(1) = 1 Then

            ' The override applies only when element 1 of iASM_Other is 1; element 0 then supplies
            ' the AutoScaleMode value, cast directly from its integer.
            Me.AutoScaleMode = CType(iASM_Other(0), AutoScaleMode)

        End If

        ' Höhen der Buttonbar anpassen
        Panel_Buttonbar.Top = Panel_Misc.Top + Panel_Misc.Height + 1
        ' The form is sized so its width ends at the right edge of Panel_Order and its height
        ' leaves 44 pixels for the button bar, which was just placed 1 pixel below Panel_Misc. The
        ' bar must be moved first because the height is derived from its new Top.
        Me.ClientSize = New Size(Panel_Order.Left + Panel_Order.Width, Panel_Buttonbar.Top + 44)
        ' Buttons im Buttonbar-Panel anpassen
        Dim oCtrls As Control
        ' Only Button controls inside the bar get the flat colour scheme; any other control type
        ' in the panel keeps its designer look.
        For Each oCtrls In Panel_Buttonbar.Controls
            If TypeOf (oCtrls) Is Button Then
                With CType(oCtrls, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        ' Texts are set before the message box and the price labels, so the dialog already shows
        ' translated captions while the box is open.
        Language_Set()

        ' The defaults are one license of the first kind and none of the second, so the first
        ' PriceCalc already yields a nonzero total.
        TextBox_L.Text = "1"
        TextBox_U.Text = "0"

        ' The info box is modal, so the customer fields below are filled only after the user
        ' dismisses it.
        MsgBox(sLX_MSG(11, 2) & vbCrLf & vbCrLf & sLX_MSG(11, 3) & vbCrLf & vbCrLf & sLX_MSG(11, 4) & vbCrLf & vbCrLf & sLX_MSG(11, 5), MsgBoxStyle.Information, sLX_MSG(11, 1))

        Label_R_Price_L.Text = sVC_Price
        Label_R_Price_U.Text = sVC_UPrice

        ' Run after the price labels and count boxes are set, because PriceCalc reads both boxes
        ' and both price strings.
        PriceCalc()


        If FileExists(sAppDataFolder & "\order.ini") = True Then

            Order_Load()

            ' A customer number is shown only when it is exactly 5 characters long. Any other
            ' length, including empty, shows a dash.
            If sKdNr.Length = 5 Then
                Label_R_CusNo.Text = sKdNr
            Else
                Label_R_CusNo.Text = "-"
            End If

            TextBox_Company.Text = sOA_Company
            TextBox_Title.Text = sOA_Anrede
            TextBox_FirstName.Text = sOA_Vorname
            TextBox_Surname.Text = sOA_Name
            TextBox_Street.Text = sOA_Street
            TextBox_ZIP_Code.Text = sOA_ZIP
            TextBox_Place.Text = sOA_City
            TextBox_Country.Text = sOA_Country
            TextBox_EMail.Text = sOA_Email
            TextBox_Register.Text = sOA_Register

        Else

            ' Without order.ini every customer field is explicitly cleared, so nothing from a
            ' previous opening of the form carries over.
            Label_R_CusNo.Text = "-"
            TextBox_Company.Text = ""
            TextBox_Title.Text = ""
            TextBox_FirstName.Text = ""
            TextBox_Surname.Text = ""
            TextBox_Street.Text = ""
            TextBox_ZIP_Code.Text = ""
            TextBox_Place.Text = ""
            TextBox_Country.Text = ""
            TextBox_EMail.Text = ""
            TextBox_Register.Text = ""

        End If


        Dim oTabStop As New TabStopSorter(Me, Nothing)


    End Sub

#End Region

#Region "Language"
    Private Sub Language_Set()

        Me.Text = sLX_General(1)
        ' Each caption is looked up by a fixed index into sLX_OrderAssistant. Index 4 serves both
        ' order lines and index 6 both price labels, so changing one of those entries changes two
        ' captions.
        Label_Head.Text = sLX_OrderAssistant(1) '(Option O/U)
        Label_Order.Text = sLX_OrderAssistant(3)
        Label_Order_L1.Text = sLX_OrderAssistant(4)
        Label_Order_L2.Text = sLX_OrderAssistant(5)
        Label_Order_U1.Text = sLX_OrderAssistant(4)
        Label_Order_U2.Text = sLX_OrderAssistant(7)
        Label_Price_L.Text = sLX_OrderAssistant(6)
        Label_Price_U.Text = sLX_OrderAssistant(6)
        Label_Price_Total.Text = sLX_OrderAssistant(39) '(Option O/U)

        Label_CustomerData.Text = sLX_OrderAssistant(8)
        Label_Company.Text = sLX_OrderAssistant(9)
        Label_Name.Text = sLX_OrderAssistant(10)
        Label_Street.Text = sLX_OrderAssistant(11)
        Label_Address.Text = sLX_OrderAssistant(12)
        Label_Country.Text = sLX_OrderAssistant(13)
        Label_EMail.Text = sLX_OrderAssistant(14)
        Label_Register.Text = sLX_OrderAssistant(15)
        Label_CusNo.Text = sLX_OrderAssistant(2) '(Option O/U)

        Label_Payment.Text = sLX_OrderAssistant(16)
        ' The superscript marks tie the payment options to the footnote labels: options 1 and 2
        ' point to the ¹ note, option 3 to the ² note.
        RadioButton1.Text = sLX_OrderAssistant(17) & " ¹"
        RadioButton2.Text = sLX_OrderAssistant(18) & " ¹"
        RadioButton3.Text = sLX_OrderAssistant(19) & " ²"
        Label_Pay1_1.Text = "¹... " & sLX_OrderAssistant(20)
        Label_Pay1_2.Text = sLX_OrderAssistant(21)
        Label_Pay2_1.Text = "²... " & sLX_OrderAssistant(22)
        Label_Misc.Text = sLX_OrderAssistant(23)
        CheckBox_InfoMail.Text = sLX_OrderAssistant(24)
        Label_Remarks.Text = sLX_OrderAssistant(25)

        Button_Cancel.Text = sLX_General(11)
        Button_PriceList.Text = sLX_OrderAssistant(26)
        Button_Orderform.Text = sLX_OrderAssistant(27)
        Button_EMail.Text = sLX_OrderAssistant(28)

    End Sub
#End Region

#Region "Button Execute"
    Private Sub Button_PriceList_Click(sender As Object, e As System.EventArgs) Handles Button_PriceList.Click
        ' Focus moves to Button_Focus before the browser is started, so the clicked button does
        ' not stay focused.
        Button_Focus.Focus()
        BASIC_Open("https://www.beispielsoft.example/preisliste/")
    End Sub

    Private Sub Button_OrderForm_Click(sender As Object, e As System.EventArgs) Handles Button_Orderform.Click
        Button_Focus.Focus()
        BASIC_ShowOrderForm()
    End Sub
#End Region

#Region "Order"
    Private Sub Button_EMail_Click(sender As Object, e As System.EventArgs) Handles Button_EMail.Click
        Button_Focus.Focus()

        ' Counts and total are recomputed from the current box texts, so the message uses what is
        ' on screen even if a Leave event did not run.
        PriceCalc()

        ' iStep stays 0 only when every check passes and the mail is sent. Otherwise it holds the
        ' number of the first failed check (1 = no licenses, 2 to 8 = a required field), which the
        ' Select at the end maps to a focus and a message.
        Dim iStep As Integer = 0
        ' Validation the control fields
        If dOA_LicAnz < 1 And dOA_ULicAnz < 1 Then
            iStep = 1
        Else
            ' Each field is trimmed and the trimmed text written back into its box, so the user
            ' sees exactly what will be sent. Company, title and first name are optional, which is
            ' why they are not tested.
            sOA_Company = Trim(TextBox_Company.Text)
            TextBox_Company.Text = sOA_Company
            sOA_Anrede = Trim(TextBox_Title.Text)
            TextBox_Title.Text = sOA_Anrede
            sOA_Vorname = Trim(TextBox_FirstName.Text)
            TextBox_FirstName.Text = sOA_Vorname
            sOA_Name = Trim(TextBox_Surname.Text)
            TextBox_Surname.Text = sOA_Name
            If sOA_Name = "" Then
                iStep = 2
            Else
                sOA_Street = Trim(TextBox_Street.Text)
                TextBox_Street.Text = sOA_Street
                If sOA_Street = "" Then
                    iStep = 3
                Else
                    sOA_ZIP = Trim(TextBox_ZIP_Code.Text)
                    TextBox_ZIP_Code.Text = sOA_ZIP
                    If sOA_ZIP = "" Then
                        iStep = 4
                    Else
                        sOA_City = Trim(TextBox_Place.Text)
                        TextBox_Place.Text = sOA_City
                        If sOA_City = "" Then
                            iStep = 5
                        Else
                            sOA_Country = Trim(TextBox_Country.Text)
                            TextBox_Country.Text = sOA_Country
                            If sOA_Country = "" Then
                                iStep = 6
                            Else
                                sOA_Email = Trim(TextBox_EMail.Text)
                                TextBox_EMail.Text = sOA_Email
                                If sOA_Email = "" Then
                                    iStep = 7
                                Else
                                    Dim sTld As String = ""
                                    If sOA_Email.IndexOf("@") > 0 Then
                                        sTld = sOA_Email.Substring(sOA_Email.IndexOf("@") + 1)

                                    Else
                                        iStep = 7
                                        ' Without an "@" there is no domain part to test, so the
                                        ' jump skips the remaining nested checks and goes straight
                                        ' to reporting.
                                        GoTo EndOfCodeCheck
                                    End If
                                    If sTld.IndexOf(".") > 0 Then

                                        If sTld.LastIndexOf(".") = sTld.Length - 1 Then
                                            iStep = 7
                                        Else
                                            sOA_Register = Trim(TextBox_Register.Text)
                                            TextBox_Register.Text = sOA_Register
                                            If sOA_Register = "" Then
                                                iStep = 8
                                            Else
                                                ' iOA_Payment is set only from a checked option. If
                                                ' none is checked it keeps its earlier value, and
                                                ' the payment Select below adds a line only for
                                                ' values 1 to 3.
                                                If RadioButton1.Checked Then iOA_Payment = 1
                                                If RadioButton2.Checked Then iOA_Payment = 2
                                                If RadioButton3.Checked Then iOA_Payment = 3
                                                ' The CheckState enum converts to Boolean: Unchecked
                                                ' gives False, Checked and Indeterminate give True.
                                                bOA_InfoMail = CheckBox_InfoMail.CheckState

                                                sOA_Remarks = Trim(TextBox_Remarks.Text)

                                                Dim sOA_EMailMessage As String = ""
                                                Dim sOA_HeadLine As String = ""

                                                sOA_HeadLine = sLX_OrderAssistant(29) & vbCrLf ' Nachricht des Bestell-Assistenten
                                                sOA_HeadLine = sOA_HeadLine & sLX_OrderAssistant(30) & vbCrLf ' Hiermit bestelle ich ...
                                                ' Step 1 already ruled out both counts being below
                                                ' 1, so the final Else covers the case where both
                                                ' counts are at least 1 and lists both license
                                                ' lines, joined by text 37.
                                                If dOA_LicAnz > 0 And dOA_ULicAnz < 1 Then
                                                    sOA_EMailMessage = sOA_HeadLine & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(33) & "EUR " & sVC_Price & vbLf
                                                ElseIf dOA_LicAnz < 1 And dOA_ULicAnz > 0 Then
                                                    sOA_EMailMessage = sOA_HeadLine & sLX_OrderAssistant(32) & dOA_ULicAnz.ToString & sLX_OrderAssistant(38) & "EUR " & sVC_UPrice & vbLf
                                                Else
                                                    sOA_EMailMessage = sOA_HeadLine & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(33) & "EUR " & sVC_Price & vbLf
                                                    sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(37)
                                                    sOA_EMailMessage = sOA_EMailMessage & dOA_ULicAnz.ToString & sLX_OrderAssistant(38) & "EUR " & sVC_UPrice & vbLf
                                                End If
                                                sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(36) & vbLf
                                                ' The total uses the dOA_GP value from the PriceCalc
                                                ' call at the start of this handler, formatted with
                                                ' two decimals.
                                                sOA_EMailMessage = sOA_EMailMessage & "EUR " & dOA_GP.ToString("f2") & vbCrLf
                                                sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(16) & ":" & vbLf

                                                Select Case iOA_Payment

                                                    Case 1
                                                        sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(17) & vbCrLf
                                                    Case 2
                                                        sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(18) & vbCrLf
                                                    Case 3
                                                        sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(19) & vbCrLf

                                                End Select

                                                sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(34) & vbLf

                                                ' The company line is added only when a company was
                                                ' entered. The name line always follows, even when
                                                ' title and first name are empty.
                                                If Len(sOA_Company) > 0 Then
                                                    sOA_EMailMessage = sOA_EMailMessage & sOA_Company & vbLf
                                                End If

                                                sOA_EMailMessage = sOA_EMailMessage & sOA_Anrede & " " & sOA_Vorname & " " & sOA_Name & vbLf
                                                sOA_EMailMessage = sOA_EMailMessage & sOA_Street & vbLf
                                                sOA_EMailMessage = sOA_EMailMessage & sOA_ZIP & " " & sOA_City & vbLf
                                                sOA_EMailMessage = sOA_EMailMessage & sOA_Country & vbLf & vbCrLf

                                                sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(35) & sOA_Register & vbCrLf

                                                ' The customer number comes from sOA_KdNr here,
                                                ' while the form label was filled from sKdNr at load
                                                ' time.
                                                If sOA_KdNr <> "" Then

                                                    sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(2) & " " & sOA_KdNr & vbCrLf

                                                End If

                                                sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(14) & " " & sOA_Email & vbCrLf

                                                If bOA_InfoMail Then
                                                    sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(24) & vbCrLf
                                                End If

                                                If sOA_Remarks.Length > 0 Then
                                                    sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(25) & vbLf
                                                    sOA_EMailMessage = sOA_EMailMessage & sOA_Remarks & vbCrLf
                                                End If

                                                ' The message ends with texts from sLX_General and
                                                ' the running application's product version.
                                                sOA_EMailMessage = sOA_EMailMessage & sLX_OrderAssistant(31) & sLX_General(1) & ", " & sLX_General(2) & Application.ProductVersion


                                                ' Order_Save runs with the sOA_ fields just filled
                                                ' and before the mail client opens, so it is reached
                                                ' only when every check passed.
                                                Order_Save()

                                                Bestellmail("bestellung@beispielsoft.example", sLX_OrderAssistant(3), sOA_EMailMessage)
                                            End If
                                        End If
                                    Else
                                        iStep = 7
                                    End If
EndOfCodeCheck:
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Each failure focuses and selects the failing box before showing the message. Steps 2 to
        ' 8 share message 13, and step 1 uses message 12 and points to the first count box.
        Select Case iStep

            Case 1
                TextBox_L.Focus()
                TextBox_L.SelectAll()
                MsgBox(sLX_MSG(12, 2), MsgBoxStyle.Critical, sLX_MSG(12, 1))

            Case 2
                TextBox_Surname.Focus()
                TextBox_Surname.SelectAll()
                MsgBox(sLX_MSG(13, 2), MsgBoxStyle.Critical, sLX_MSG(13, 1))

            Case 3
                TextBox_Street.Focus()
                TextBox_Street.SelectAll()
                MsgBox(sLX_MSG(13, 2), MsgBoxStyle.Critical, sLX_MSG(13, 1))

            Case 4
                TextBox_ZIP_Code.Focus()
                TextBox_ZIP_Code.SelectAll()
                MsgBox(sLX_MSG(13, 2), MsgBoxStyle.Critical, sLX_MSG(13, 1))

            Case 5
                TextBox_Place.Focus()
                TextBox_Place.SelectAll()
                MsgBox(sLX_MSG(13, 2), MsgBoxStyle.Critical, sLX_MSG(13, 1))

            Case 6
                TextBox_Country.Focus()
                TextBox_Country.SelectAll()
                MsgBox(sLX_MSG(13, 2), MsgBoxStyle.Critical, sLX_MSG(13, 1))

            Case 7
                TextBox_EMail.Focus()
                TextBox_EMail.SelectAll()
                MsgBox(sLX_MSG(13, 2), MsgBoxStyle.Critical, sLX_MSG(13, 1))

            Case 8
                TextBox_Register.Focus()
                TextBox_Register.SelectAll()
                MsgBox(sLX_MSG(13, 2), MsgBoxStyle.Critical, sLX_MSG(13, 1))

        End Select

    End Sub

    ''' <summary>
    ''' Subject and body are optional. An empty one is left out of the query, and with both empty
    ''' the link holds only the recipient.
    ''' </summary>
    Private Sub Bestellmail(ByVal sRecipient As String, Optional ByVal sSubject As String = "", Optional ByVal sBody As String = "")

        Dim sParam As String = ""

        If sSubject.Length > 0 Then
            ' The subject is appended as given, without any encoding.
            AddMailParam(sParam, "subject=" & sSubject)
        End If
        If sBody.Length > 0 Then
            ' The body's line breaks are percent-encoded because a mailto URI cannot carry raw CR
            ' or LF characters, and so are "%", "&" and "#", which would end or cut the body. The
            ' remaining text is appended as typed.
            AddMailParam(sParam, "body=" & sBody.Replace("%", "%25").Replace("&", "%26").Replace("#", "%23").Replace(vbCr, "%0d").Replace(vbLf, "%0a"))
        End If

        ' The recipient is followed directly by the query string, which AddMailParam starts with
        ' "?".
        BASIC_Open("mailto: " & sRecipient & sParam)

    End Sub

    ''' <summary>
    ''' Joins query parameters into sAllParam, which is passed by reference: the first parameter is
    ''' prefixed with "?", later ones with "&amp;". Example: "subject=A" then "body=B" yields
    ''' "?subject=A&amp;body=B".
    ''' </summary>
    Private Sub AddMailParam(ByRef sAllParam As String, ByVal sParam As String)

        If sAllParam = String.Empty Then
            sAllParam = "?" & sParam
        Else
            sAllParam = sAllParam & "&" & sParam
        End If

    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub TextBox_L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_L.KeyPress

        With TextBox_L

            ' Only the digits 0 to 9 and Backspace (8) are let through; every other key is
            ' swallowed by setting Handled.
            Select Case Asc(e.KeyChar)
                Case 48 '../..0

                    Dim sInput As String = .Text

                    ' A "0" is blocked when the box holds exactly "0", which prevents "00". The
                    ' whole text is tested, not the caret position.
                    If sInput.IndexOf("0") = 0 And sInput.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 '1...9

                Case 8 '<-

                Case Else
                    e.Handled = True
            End Select

        End With

    End Sub

    Private Sub TextBox_L_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_L.Leave

        With TextBox_L

            ' Empty text and anything Val reads as zero become "0". A leading "." gets a "0" in
            ' front and a trailing "." is dropped.
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"

            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text

                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If
            End If

            Dim XX As New Decimal

            ' Val reads only "." as a decimal separator, so commas are turned into dots first. The
            ' round trip through a Decimal drops leading zeros, e.g. "007" becomes "7".
            XX = Val(Replace(.Text, ",", "."))

            ' Decimal.ToString follows the current culture, so any comma it produces is turned
            ' back into a dot to keep the box readable by Val.
            .Text = Replace(XX.ToString, ",", ".")

        End With

        ' The total is refreshed on every Leave, so the price label follows the edited count.
        PriceCalc()

    End Sub

    Private Sub TextBox_U_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_U.KeyPress

        With TextBox_U

            ' Same key filter as the first count box: digits and Backspace only, with a second
            ' leading "0" blocked.
            Select Case Asc(e.KeyChar)
                Case 48 '../..0

                    Dim sInput As String = .Text

                    If sInput.IndexOf("0") = 0 And sInput.Length = 1 Then
                        e.Handled = True
                    End If
                Case 49 To 57 '1...9

                Case 8 '<-

                Case Else
                    e.Handled = True
            End Select

        End With

    End Sub

    Private Sub TextBox_U_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_U.Leave

        With TextBox_U

            ' Same normalization as the first count box, applied to the second count.
            If Len(.Text) = 0 Or Val(.Text) = 0 Then
                .Text = "0"

            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text

                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If
            End If

            Dim XX As New Decimal

            XX = Val(Replace(.Text, ",", "."))

            .Text = Replace(XX.ToString, ",", ".")

        End With

        PriceCalc()

    End Sub

    ''' <summary>
    ''' Reads both counts with Val and multiplies each by its unit price, whose decimal comma is
    ''' swapped for a dot first. Example: counts 2 and 1 with prices "49,90" and "10,00" give 2 ×
    ''' 49.9 + 1 × 10 = 109.8, shown as 109.80 in the current culture's format. The counts and total
    ''' are kept in the shared dOA_ fields for the order message.
    ''' </summary>
    Private Sub PriceCalc()

        dOA_LicAnz = Val(TextBox_L.Text)
        dOA_ULicAnz = Val(TextBox_U.Text)

        dOA_GP = dOA_LicAnz * Val(Replace(sVC_Price, ",", ".")) + _
                  dOA_ULicAnz * Val(Replace(sVC_UPrice, ",", "."))

        Label_R_Price_Total.Text = dOA_GP.ToString("f2")

    End Sub

    Private Sub TextBox_Company_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Company.Leave

        sOA_Company = Trim(TextBox_Company.Text)
        TextBox_Company.Text = sOA_Company

        ' The register field is prefilled from the company only while it is still empty, so
        ' anything the user typed there is never overwritten.
        sOA_Register = Trim(TextBox_Register.Text)
        If sOA_Register.Length = 0 Then

            TextBox_Register.Text = sOA_Company

        End If

    End Sub

    Private Sub TextBox_Surname_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Surname.Leave

        ' The first name is trimmed here too, since the register prefill combines it with the
        ' surname.
        sOA_Vorname = Trim(TextBox_FirstName.Text)
        TextBox_FirstName.Text = sOA_Vorname

        sOA_Name = Trim(TextBox_Surname.Text)
        TextBox_Surname.Text = sOA_Name

        sOA_Register = Trim(TextBox_Register.Text)
        If sOA_Register.Length = 0 Then

            ' When the register is empty it becomes first name, a space and surname. With an empty
            ' first name this leaves a leading space.
            TextBox_Register.Text = sOA_Vorname & " " & sOA_Name

        End If

    End Sub

#End Region

End Class
