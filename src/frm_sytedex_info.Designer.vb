<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sytedex_info
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sytedex_info))
        Me.LinkLabel_News = New System.Windows.Forms.LinkLabel()
        Me.Label_C4 = New System.Windows.Forms.Label()
        Me.lbl_Rights = New System.Windows.Forms.Label()
        Me.lbl_Copyright = New System.Windows.Forms.Label()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.Label_C6 = New System.Windows.Forms.Label()
        Me.Panel_License = New System.Windows.Forms.Panel()
        Me.lbl_Lic_Expired = New System.Windows.Forms.Label()
        Me.lbl_Lic_Nr = New System.Windows.Forms.Label()
        Me.lbl_Kd_Nr = New System.Windows.Forms.Label()
        Me.lbl_Kunde = New System.Windows.Forms.Label()
        Me.lbl_Reg = New System.Windows.Forms.Label()
        Me.lbl_Shareware = New System.Windows.Forms.Label()
        Me.lbl_C4 = New System.Windows.Forms.Label()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.lbl_Starts = New System.Windows.Forms.Label()
        Me.lbl_C3 = New System.Windows.Forms.Label()
        Me.lbl_C2 = New System.Windows.Forms.Label()
        Me.lbl_C1 = New System.Windows.Forms.Label()
        Me.lbl_Contact = New System.Windows.Forms.Label()
        Me.Panel_Contact = New System.Windows.Forms.Panel()
        Me.LinkLabel_Web = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel_Email = New System.Windows.Forms.LinkLabel()
        Me.lbl_C5 = New System.Windows.Forms.Label()
        Me.lbl_ProgName = New System.Windows.Forms.Label()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Panel_Logo_lormelin = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel_License.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Contact.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkLabel_News
        '
        Me.LinkLabel_News.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.LinkLabel_News.AutoSize = True
        Me.LinkLabel_News.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_News.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel_News.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel_News.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_News.Location = New System.Drawing.Point(275, 42)
        Me.LinkLabel_News.Name = "LinkLabel_News"
        Me.LinkLabel_News.Size = New System.Drawing.Size(178, 15)
        Me.LinkLabel_News.TabIndex = 20
        Me.LinkLabel_News.TabStop = True
        Me.LinkLabel_News.Text = "https://twitter.com/lormelin_de"
        '
        'Label_C4
        '
        Me.Label_C4.AutoSize = True
        Me.Label_C4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_C4.ForeColor = System.Drawing.Color.Black
        Me.Label_C4.Location = New System.Drawing.Point(70, 74)
        Me.Label_C4.Name = "Label_C4"
        Me.Label_C4.Size = New System.Drawing.Size(56, 15)
        Me.Label_C4.TabIndex = 18
        Me.Label_C4.Text = "Germany"
        '
        'lbl_Rights
        '
        Me.lbl_Rights.AutoSize = True
        Me.lbl_Rights.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rights.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Rights.Location = New System.Drawing.Point(70, 80)
        Me.lbl_Rights.Name = "lbl_Rights"
        Me.lbl_Rights.Size = New System.Drawing.Size(145, 15)
        Me.lbl_Rights.TabIndex = 3
        Me.lbl_Rights.Text = "_Alle Rechte vorbehalten."
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.AutoSize = True
        Me.lbl_Copyright.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Copyright.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Copyright.Location = New System.Drawing.Point(70, 64)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(226, 15)
        Me.lbl_Copyright.TabIndex = 2
        Me.lbl_Copyright.Text = "_Copyright © 2000-2014 by Cydelio Pelmevo"
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Version.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_Version.Location = New System.Drawing.Point(70, 40)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(167, 15)
        Me.lbl_Version.TabIndex = 1
        Me.lbl_Version.Text = "_Version 1.2.3.4 (10.08.2010)"
        '
        'Label_C6
        '
        Me.Label_C6.AutoSize = True
        Me.Label_C6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_C6.ForeColor = System.Drawing.Color.Black
        Me.Label_C6.Location = New System.Drawing.Point(214, 42)
        Me.Label_C6.Name = "Label_C6"
        Me.Label_C6.Size = New System.Drawing.Size(39, 15)
        Me.Label_C6.TabIndex = 19
        Me.Label_C6.Text = "News:"
        '
        'Panel_License
        '
        Me.Panel_License.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_License.Controls.Add(Me.lbl_Lic_Expired)
        Me.Panel_License.Controls.Add(Me.lbl_Lic_Nr)
        Me.Panel_License.Controls.Add(Me.lbl_Kd_Nr)
        Me.Panel_License.Controls.Add(Me.lbl_Kunde)
        Me.Panel_License.Controls.Add(Me.lbl_Reg)
        Me.Panel_License.Controls.Add(Me.lbl_Shareware)
        Me.Panel_License.Location = New System.Drawing.Point(0, 106)
        Me.Panel_License.Name = "Panel_License"
        Me.Panel_License.Size = New System.Drawing.Size(460, 90)
        Me.Panel_License.TabIndex = 19
        '
        'lbl_Lic_Expired
        '
        Me.lbl_Lic_Expired.AutoSize = True
        Me.lbl_Lic_Expired.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Lic_Expired.ForeColor = System.Drawing.Color.Black
        Me.lbl_Lic_Expired.Location = New System.Drawing.Point(70, 64)
        Me.lbl_Lic_Expired.Name = "lbl_Lic_Expired"
        Me.lbl_Lic_Expired.Size = New System.Drawing.Size(160, 15)
        Me.lbl_Lic_Expired.TabIndex = 20
        Me.lbl_Lic_Expired.Text = "Lizenz gültig bis: 12.12.2013"
        '
        'lbl_Lic_Nr
        '
        Me.lbl_Lic_Nr.AutoSize = True
        Me.lbl_Lic_Nr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Lic_Nr.ForeColor = System.Drawing.Color.Black
        Me.lbl_Lic_Nr.Location = New System.Drawing.Point(275, 64)
        Me.lbl_Lic_Nr.Name = "lbl_Lic_Nr"
        Me.lbl_Lic_Nr.Size = New System.Drawing.Size(163, 15)
        Me.lbl_Lic_Nr.TabIndex = 7
        Me.lbl_Lic_Nr.Text = "(Students + Teachers Edition)"
        Me.lbl_Lic_Nr.UseMnemonic = False
        '
        'lbl_Kd_Nr
        '
        Me.lbl_Kd_Nr.AutoSize = True
        Me.lbl_Kd_Nr.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Kd_Nr.ForeColor = System.Drawing.Color.Black
        Me.lbl_Kd_Nr.Location = New System.Drawing.Point(70, 42)
        Me.lbl_Kd_Nr.Name = "lbl_Kd_Nr"
        Me.lbl_Kd_Nr.Size = New System.Drawing.Size(128, 18)
        Me.lbl_Kd_Nr.TabIndex = 6
        Me.lbl_Kd_Nr.Text = "_Kunden-Nr.: 12345"
        '
        'lbl_Kunde
        '
        Me.lbl_Kunde.AutoSize = True
        Me.lbl_Kunde.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Kunde.ForeColor = System.Drawing.Color.Black
        Me.lbl_Kunde.Location = New System.Drawing.Point(70, 24)
        Me.lbl_Kunde.Name = "lbl_Kunde"
        Me.lbl_Kunde.Size = New System.Drawing.Size(118, 18)
        Me.lbl_Kunde.TabIndex = 5
        Me.lbl_Kunde.Text = "Name, Nachname"
        '
        'lbl_Reg
        '
        Me.lbl_Reg.AutoSize = True
        Me.lbl_Reg.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg.ForeColor = System.Drawing.Color.Black
        Me.lbl_Reg.Location = New System.Drawing.Point(70, 6)
        Me.lbl_Reg.Name = "lbl_Reg"
        Me.lbl_Reg.Size = New System.Drawing.Size(187, 15)
        Me.lbl_Reg.TabIndex = 4
        Me.lbl_Reg.Text = "_Dieses Produkt ist lizenziert für:"
        '
        'lbl_Shareware
        '
        Me.lbl_Shareware.AutoSize = True
        Me.lbl_Shareware.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Shareware.ForeColor = System.Drawing.Color.Firebrick
        Me.lbl_Shareware.Location = New System.Drawing.Point(70, 40)
        Me.lbl_Shareware.Name = "lbl_Shareware"
        Me.lbl_Shareware.Size = New System.Drawing.Size(308, 26)
        Me.lbl_Shareware.TabIndex = 8
        Me.lbl_Shareware.Text = "_unregistrierte Shareware-Version"
        '
        'lbl_C4
        '
        Me.lbl_C4.AutoSize = True
        Me.lbl_C4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_C4.ForeColor = System.Drawing.Color.Black
        Me.lbl_C4.Location = New System.Drawing.Point(214, 58)
        Me.lbl_C4.Name = "lbl_C4"
        Me.lbl_C4.Size = New System.Drawing.Size(46, 15)
        Me.lbl_C4.TabIndex = 13
        Me.lbl_C4.Text = "E-Mail:"
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.LightGray
        Me.Panel_Buttonbar.Controls.Add(Me.lbl_Starts)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_OK)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 298)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(460, 45)
        Me.Panel_Buttonbar.TabIndex = 21
        '
        'lbl_Starts
        '
        Me.lbl_Starts.AutoSize = True
        Me.lbl_Starts.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Starts.ForeColor = System.Drawing.Color.Black
        Me.lbl_Starts.Location = New System.Drawing.Point(70, 20)
        Me.lbl_Starts.Name = "lbl_Starts"
        Me.lbl_Starts.Size = New System.Drawing.Size(127, 15)
        Me.lbl_Starts.TabIndex = 15
        Me.lbl_Starts.Text = "Programm-Starts: 123"
        '
        'lbl_C3
        '
        Me.lbl_C3.AutoSize = True
        Me.lbl_C3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_C3.ForeColor = System.Drawing.Color.Black
        Me.lbl_C3.Location = New System.Drawing.Point(70, 58)
        Me.lbl_C3.Name = "lbl_C3"
        Me.lbl_C3.Size = New System.Drawing.Size(102, 15)
        Me.lbl_C3.TabIndex = 12
        Me.lbl_C3.Text = "D-12345 Musterstadt"
        '
        'lbl_C2
        '
        Me.lbl_C2.AutoSize = True
        Me.lbl_C2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_C2.ForeColor = System.Drawing.Color.Black
        Me.lbl_C2.Location = New System.Drawing.Point(70, 42)
        Me.lbl_C2.Name = "lbl_C2"
        Me.lbl_C2.Size = New System.Drawing.Size(102, 15)
        Me.lbl_C2.TabIndex = 11
        Me.lbl_C2.Text = "Musterweg 1"
        '
        'lbl_C1
        '
        Me.lbl_C1.AutoSize = True
        Me.lbl_C1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_C1.ForeColor = System.Drawing.Color.Black
        Me.lbl_C1.Location = New System.Drawing.Point(70, 26)
        Me.lbl_C1.Name = "lbl_C1"
        Me.lbl_C1.Size = New System.Drawing.Size(71, 15)
        Me.lbl_C1.TabIndex = 10
        Me.lbl_C1.Text = "Cydelio Pelmevo"
        '
        'lbl_Contact
        '
        Me.lbl_Contact.AutoSize = True
        Me.lbl_Contact.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Contact.ForeColor = System.Drawing.Color.Black
        Me.lbl_Contact.Location = New System.Drawing.Point(70, 6)
        Me.lbl_Contact.Name = "lbl_Contact"
        Me.lbl_Contact.Size = New System.Drawing.Size(59, 18)
        Me.lbl_Contact.TabIndex = 5
        Me.lbl_Contact.Text = "Contact:"
        '
        'Panel_Contact
        '
        Me.Panel_Contact.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Contact.Controls.Add(Me.LinkLabel_News)
        Me.Panel_Contact.Controls.Add(Me.Label_C6)
        Me.Panel_Contact.Controls.Add(Me.Label_C4)
        Me.Panel_Contact.Controls.Add(Me.Panel_Logo_lormelin)
        Me.Panel_Contact.Controls.Add(Me.LinkLabel_Web)
        Me.Panel_Contact.Controls.Add(Me.LinkLabel_Email)
        Me.Panel_Contact.Controls.Add(Me.lbl_C5)
        Me.Panel_Contact.Controls.Add(Me.lbl_C4)
        Me.Panel_Contact.Controls.Add(Me.lbl_C3)
        Me.Panel_Contact.Controls.Add(Me.lbl_C2)
        Me.Panel_Contact.Controls.Add(Me.lbl_C1)
        Me.Panel_Contact.Controls.Add(Me.lbl_Contact)
        Me.Panel_Contact.Location = New System.Drawing.Point(0, 197)
        Me.Panel_Contact.Name = "Panel_Contact"
        Me.Panel_Contact.Size = New System.Drawing.Size(460, 100)
        Me.Panel_Contact.TabIndex = 20
        '
        'LinkLabel_Web
        '
        Me.LinkLabel_Web.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.LinkLabel_Web.AutoSize = True
        Me.LinkLabel_Web.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_Web.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel_Web.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel_Web.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_Web.Location = New System.Drawing.Point(275, 26)
        Me.LinkLabel_Web.Name = "LinkLabel_Web"
        Me.LinkLabel_Web.Size = New System.Drawing.Size(138, 15)
        Me.LinkLabel_Web.TabIndex = 16
        Me.LinkLabel_Web.TabStop = True
        Me.LinkLabel_Web.Text = "https://www.lormelin.example"
        '
        'LinkLabel_Email
        '
        Me.LinkLabel_Email.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.LinkLabel_Email.AutoSize = True
        Me.LinkLabel_Email.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel_Email.ForeColor = System.Drawing.Color.Black
        Me.LinkLabel_Email.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel_Email.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel_Email.Location = New System.Drawing.Point(275, 58)
        Me.LinkLabel_Email.Name = "LinkLabel_Email"
        Me.LinkLabel_Email.Size = New System.Drawing.Size(125, 15)
        Me.LinkLabel_Email.TabIndex = 15
        Me.LinkLabel_Email.TabStop = True
        Me.LinkLabel_Email.Text = "lormelin@lormelin.example"
        '
        'lbl_C5
        '
        Me.lbl_C5.AutoSize = True
        Me.lbl_C5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_C5.ForeColor = System.Drawing.Color.Black
        Me.lbl_C5.Location = New System.Drawing.Point(214, 26)
        Me.lbl_C5.Name = "lbl_C5"
        Me.lbl_C5.Size = New System.Drawing.Size(53, 15)
        Me.lbl_C5.TabIndex = 14
        Me.lbl_C5.Text = "Internet:"
        '
        'lbl_ProgName
        '
        Me.lbl_ProgName.AutoSize = True
        Me.lbl_ProgName.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProgName.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_ProgName.Location = New System.Drawing.Point(70, 8)
        Me.lbl_ProgName.Name = "lbl_ProgName"
        Me.lbl_ProgName.Size = New System.Drawing.Size(131, 29)
        Me.lbl_ProgName.TabIndex = 0
        Me.lbl_ProgName.Text = "_RasterCalc"
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Panel8)
        Me.Panel_Head.Controls.Add(Me.lbl_Rights)
        Me.Panel_Head.Controls.Add(Me.lbl_Copyright)
        Me.Panel_Head.Controls.Add(Me.lbl_Version)
        Me.Panel_Head.Controls.Add(Me.lbl_ProgName)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(460, 106)
        Me.Panel_Head.TabIndex = 18
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_OK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OK.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OK.ForeColor = System.Drawing.Color.Black
        Me.Button_OK.Image = My.Resources.Resources.accept_16
        Me.Button_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OK.Location = New System.Drawing.Point(334, 10)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(109, 25)
        Me.Button_OK.TabIndex = 14
        Me.Button_OK.TabStop = False
        Me.Button_OK.Text = "_OK"
        Me.Button_OK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'Panel_Logo_lormelin
        '
        Me.Panel_Logo_lormelin.BackgroundImage = My.Resources.Resources.lormelin_56
        Me.Panel_Logo_lormelin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_Logo_lormelin.Location = New System.Drawing.Point(6, 24)
        Me.Panel_Logo_lormelin.Name = "Panel_Logo_lormelin"
        Me.Panel_Logo_lormelin.Size = New System.Drawing.Size(60, 50)
        Me.Panel_Logo_lormelin.TabIndex = 17
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.logo_sytedex_48
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel8.Location = New System.Drawing.Point(6, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(48, 48)
        Me.Panel8.TabIndex = 18
        '
        'frm_sytedex_info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.Button_OK
        Me.ClientSize = New System.Drawing.Size(460, 343)
        Me.Controls.Add(Me.Panel_License)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Contact)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sytedex_info"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_sytedex_info"
        Me.Panel_License.ResumeLayout(False)
        Me.Panel_License.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Buttonbar.PerformLayout()
        Me.Panel_Contact.ResumeLayout(False)
        Me.Panel_Contact.PerformLayout()
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LinkLabel_News As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label_C4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Rights As System.Windows.Forms.Label
    Friend WithEvents lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Label_C6 As System.Windows.Forms.Label
    Friend WithEvents Panel_License As System.Windows.Forms.Panel
    Friend WithEvents lbl_Lic_Expired As System.Windows.Forms.Label
    Friend WithEvents lbl_Lic_Nr As System.Windows.Forms.Label
    Friend WithEvents lbl_Kd_Nr As System.Windows.Forms.Label
    Friend WithEvents lbl_Kunde As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg As System.Windows.Forms.Label
    Friend WithEvents lbl_Shareware As System.Windows.Forms.Label
    Friend WithEvents Panel_Logo_lormelin As System.Windows.Forms.Panel
    Friend WithEvents lbl_C4 As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents lbl_Starts As System.Windows.Forms.Label
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents lbl_C3 As System.Windows.Forms.Label
    Friend WithEvents lbl_C2 As System.Windows.Forms.Label
    Friend WithEvents lbl_C1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Contact As System.Windows.Forms.Label
    Friend WithEvents Panel_Contact As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel_Web As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel_Email As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_C5 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProgName As System.Windows.Forms.Label
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
End Class
