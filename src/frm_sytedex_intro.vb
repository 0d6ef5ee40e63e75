Option Strict On
Option Explicit On
Option Infer Off
''' <summary>
''' Intro Form. Sie wird beim Start des Programms aufgerufen. Sie wird nach 
''' 4 Sekunden geschlossen oder durch klicken der Maus auf der Form geschlossen.
''' </summary>
Public Class frm_sytedex_intro
    ''' <summary>
    ''' Ausgabe der Form-Daten für: Sprache und Lizenz.
    ''' </summary>
    Private Sub frm_sytedex_intro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored scale mode is applied only when element 1 of iASM_Other equals 1.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = CType(iASM_Other(0), AutoScaleMode)

        'System.Drawing.Color.Transparent (die anderen Controls werden transparent)
        Me.TransparencyKey = Color.FromArgb(237, 28, 36)

        'Sprache setzen
        Call Language_Set()
        'Lizenzdaten anzeigen
        With Me
            ' Runs after Language_Set so that the expiry text below replaces the trial text it
            ' set; the trial flag wins over an expired licence.
            If bShareware = False Then
                If bLic_STE_Expired Then
                    ' The shareware label overlaps the licence and customer labels, so only one of
                    ' the two groups is shown.
                    .Label_Shareware.Visible = True
                    .Label_Shareware.Text = sLX_General(19) & sLicenseDate2
                    .Label_Kunde.Visible = False
                    .Label_RegInfo.Visible = False
                Else
                    .Label_Shareware.Visible = False
                    .Label_Kunde.Text = sKdName
                    .Label_Kunde.Visible = True
                    .Label_RegInfo.Visible = True
                End If
            Else
                .Label_Shareware.Visible = True
                .Label_Kunde.Visible = False
                .Label_RegInfo.Visible = False
            End If
        End With
        ' Starten des Timers.
        Timer1.Start()
    End Sub
    Private Sub Language_Set()
        ' Sprache auswerten
        With Me
            .Label_Product.Text = sLX_General(1)
            .Label_RegInfo.Text = sLX_General(5)
            .Label_Shareware.Text = sLX_General(20)
            .Label_Copyright.Text = sLX_General(3)
            .Label_Version.Text = sLX_General(2) & "4.0"
        End With
    End Sub
    ''' <summary>
    ''' Schliesst das Form.
    ''' </summary>
    Private Sub frm_sytedex_intro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires 4000 ms after the start in Load; the first tick closes the form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub
End Class
