''' <summary>
''' Shows the program's about and licence dialog. On load it styles the button bar and reads
''' customer and licence fields from a tab-separated registration file in the application data
''' folder. It then turns the stored licence date into a display string, fills all captions in
''' Language_Set, and switches between the licensed and shareware labels. The load order matters
''' because Language_Set reads the customer values and the converted date prepared just before it.
''' The link labels pass fixed addresses to BASIC_Open, and OK closes the form.
''' </summary>
Public Class frm_sytedex_info

    Private Sub frm_sytedex_info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '------------------------------------------------------------------------------------------------------------
        ' AutoScaleMode setzen
        '
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        '------------------------------------------------------------------------------------------------------------
        ' Farben/Styles setzen
        '
        For Each ctl_Button As Control In Panel_Buttonbar.Controls
            ' Only Button controls are restyled and other controls on the bar keep their look; the
            ' type test also guarantees that the DirectCast calls below cannot fail.
            If TypeOf (ctl_Button) Is Button Then
                DirectCast(ctl_Button, Button).BackColor = Button_BG_Color
                DirectCast(ctl_Button, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl_Button, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ctl_Button, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl_Button, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl_Button, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '------------------------------------------------------------------------------------------------------------
        ' Platzhalter füllen
        '
        ' Kundendaten aus Datenbank auslesen und den entsprechenden Variablen zuweisen
        sFName = sAppDataFolder & "\PreCut\pcoreg.ini"
        ' Without a registration record (new installation) the values stay as they are.
        If FileExists(sFName) Then
            ' The four values come from column 1 of rows 0 to 3 of the loaded table.
            DB_Load(sFName, vbTab)
            sKdName = sDB_Field(0, 1)
            sKdNr = sDB_Field(1, 1)
            sLicenseKey = sDB_Field(2, 1)
            sLicenseDate = sDB_Field(3, 1)
        End If
        sLicenseDate2 = ""
        ' Only a value of exactly 10 characters is converted; any other length, including an empty
        ' one, shows "-".
        If sLicenseDate.Length = 10 Then
            Dim Cx As Integer
            For i As Integer = 1 To 10
                ' Each character code is lowered by 17, so for example code 66 becomes 49.
                ' Positions 3 and 6 are always replaced by a dot, giving two characters, dot, two
                ' characters, dot, four characters.
                Cx = Asc(Mid(sLicenseDate, i, 1))
                Cx -= 17
                If i = 3 Then Cx = Asc(".")
                If i = 6 Then Cx = Asc(".")
                sLicenseDate2 += Chr(Cx)
            Next
        Else
            sLicenseDate2 = "-"
        End If

        '------------------------------------------------------------------------------------------------------------
        ' Sprachen
        '
        Language_Set()

        '------------------------------------------------------------------------------------------------------------
        ' Shareware-Version?
        '
        If Not bShareware Then
            ' In the licensed case the customer, customer number, licence number and date labels
            ' are shown and the shareware note is hidden; shareware mode reverses all five.
            lbl_Shareware.Visible = False
            lbl_Kunde.Visible = True
            lbl_Kd_Nr.Visible = True
            lbl_Lic_Nr.Visible = True
            lbl_Lic_Expired.Visible = True
        Else
            lbl_Shareware.Visible = True
            lbl_Kunde.Visible = False
            lbl_Kd_Nr.Visible = False
            lbl_Lic_Nr.Visible = False
            lbl_Lic_Expired.Visible = False
        End If
    End Sub

    Private Sub Button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        Me.Close()

    End Sub

    Private Sub LinkLabel_Web_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Web.LinkClicked

        BASIC_Open("https://www.lormelin.example")

    End Sub

    Private Sub LinkLabel_News_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_News.LinkClicked

        BASIC_Open("https://twitter.com/lormelin_de")

    End Sub

    Private Sub LinkLabel_Email_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Email.LinkClicked

        BASIC_Open("mailto:lormelin@lormelin.example")

    End Sub


    ''' <summary>
    ''' Sets every caption by fixed index from the sLX_General text table and appends the
    ''' registration values and the run count, so it must run after the Load handler has read the
    ''' registration file.
    ''' </summary>
    Private Sub Language_Set()

        '---------- MENÜS ---------------------------------------------------------------------
        Me.Text = sLX_General(1)
        lbl_ProgName.Text = sLX_General(1)
        ' The version caption joins text entry 2, the assembly's product version and a fixed
        ' suffix.
        lbl_Version.Text = sLX_General(2) & Application.ProductVersion & "  (18.04.2022)"
        lbl_Copyright.Text = sLX_General(3)
        lbl_Rights.Text = sLX_General(4)
        lbl_Reg.Text = sLX_General(5)                   ' _Dieses Produkt ist lizenziert für:"
        lbl_Shareware.Text = sLX_General(20)            ' _unregistrierte Shareware-Version"
        lbl_Kunde.Text = sKdName                        '  Wert aus Konfigurationsdatei setzen
        lbl_Kd_Nr.Text = sLX_General(6) & sKdNr         '  Wert aus Konfigurationsdatei setzen
        lbl_Starts.Text = sLX_General(8) & lRuns.ToString
        lbl_Contact.Text = sLX_General(9)               ' _Contact:
        ' Val reads the leading numeric part of sLicNr, so an empty or non-numeric value counts as
        ' 0 and takes this branch; values of 71 or more show entry 16 in brackets and the
        ' converted date instead.
        If Val(sLicNr) < 71 Then
            lbl_Lic_Nr.Text = sLX_General(7) & sLicNr
            lbl_Lic_Expired.Text = sLX_General(17) & sLX_General(18)
        Else
            lbl_Lic_Nr.Text = "(" & sLX_General(16) & ")"
            lbl_Lic_Expired.Text = sLX_General(17) & sLicenseDate2
            ' The red colour is only ever set here, never reset, so otherwise the label keeps its
            ' designer colour.
            If bLic_STE_Expired Then lbl_Lic_Expired.ForeColor = Color.Firebrick
        End If
        Button_OK.Text = sLX_General(10)                ' _OK

    End Sub

End Class
