<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sytedex_settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sytedex_settings))
        Me.Panel_General = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.Panel_Language = New System.Windows.Forms.Panel()
        Me.Label_Language_Text = New System.Windows.Forms.Label()
        Me.Button_Combo_Language = New System.Windows.Forms.Button()
        Me.ComboBox_Language = New System.Windows.Forms.ComboBox()
        Me.Label_Language = New System.Windows.Forms.Label()
        Me.Panel_VCheck = New System.Windows.Forms.Panel()
        Me.CheckBox_VCheck = New System.Windows.Forms.CheckBox()
        Me.btn_Apply = New System.Windows.Forms.Button()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_General.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Language.SuspendLayout()
        Me.Panel_VCheck.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_General
        '
        Me.Panel_General.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_General.Controls.Add(Me.Panel_Language)
        Me.Panel_General.Controls.Add(Me.Panel_VCheck)
        Me.Panel_General.Location = New System.Drawing.Point(0, 39)
        Me.Panel_General.Name = "Panel_General"
        Me.Panel_General.Size = New System.Drawing.Size(520, 88)
        Me.Panel_General.TabIndex = 69
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(463, 294)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 70
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.LightGray
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.btn_Exit)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 129)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(541, 44)
        Me.Panel_Buttonbar.TabIndex = 68
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(541, 37)
        Me.Panel_Head.TabIndex = 67
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_Head.Location = New System.Drawing.Point(48, 9)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(274, 23)
        Me.lbl_Head.TabIndex = 1
        Me.lbl_Head.Text = "_Pre-Cut Optimizer - Einstellungen"
        '
        'btn_Exit
        '
        Me.btn_Exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btn_Exit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btn_Exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_Exit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Exit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exit.ForeColor = System.Drawing.Color.Black
        Me.btn_Exit.Image = My.Resources.Resources.cancel_16
        Me.btn_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Exit.Location = New System.Drawing.Point(399, 10)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(116, 26)
        Me.btn_Exit.TabIndex = 6
        Me.btn_Exit.TabStop = False
        Me.btn_Exit.Text = "_Abbrechen"
        Me.btn_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Exit.UseVisualStyleBackColor = False
        '
        'Panel_Language
        '
        Me.Panel_Language.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Language.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Language.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Language.Controls.Add(Me.Label_Language_Text)
        Me.Panel_Language.Controls.Add(Me.Button_Combo_Language)
        Me.Panel_Language.Controls.Add(Me.ComboBox_Language)
        Me.Panel_Language.Controls.Add(Me.Label_Language)
        Me.Panel_Language.Location = New System.Drawing.Point(10, 53)
        Me.Panel_Language.Name = "Panel_Language"
        Me.Panel_Language.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Language.TabIndex = 3
        '
        'Label_Language_Text
        '
        Me.Label_Language_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Language_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Language_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Language_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Language_Text.Location = New System.Drawing.Point(170, 0)
        Me.Label_Language_Text.Name = "Label_Language_Text"
        Me.Label_Language_Text.Size = New System.Drawing.Size(211, 22)
        Me.Label_Language_Text.TabIndex = 61
        Me.Label_Language_Text.Text = " -"
        Me.Label_Language_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Combo_Language
        '
        Me.Button_Combo_Language.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Combo_Language.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Language.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Combo_Language.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Combo_Language.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Language.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Language.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Language.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Language.Location = New System.Drawing.Point(381, 0)
        Me.Button_Combo_Language.Name = "Button_Combo_Language"
        Me.Button_Combo_Language.Size = New System.Drawing.Size(19, 22)
        Me.Button_Combo_Language.TabIndex = 60
        Me.Button_Combo_Language.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Language.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Language.UseVisualStyleBackColor = False
        '
        'ComboBox_Language
        '
        Me.ComboBox_Language.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox_Language.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Language.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Language.FormattingEnabled = True
        Me.ComboBox_Language.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_Language.Location = New System.Drawing.Point(171, 0)
        Me.ComboBox_Language.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Language.Name = "ComboBox_Language"
        Me.ComboBox_Language.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Language.TabIndex = 1
        '
        'Label_Language
        '
        Me.Label_Language.BackColor = System.Drawing.Color.Transparent
        Me.Label_Language.ForeColor = System.Drawing.Color.Black
        Me.Label_Language.Location = New System.Drawing.Point(5, 2)
        Me.Label_Language.Name = "Label_Language"
        Me.Label_Language.Size = New System.Drawing.Size(160, 18)
        Me.Label_Language.TabIndex = 0
        Me.Label_Language.Text = "_Sprache / Language:"
        Me.Label_Language.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_VCheck
        '
        Me.Panel_VCheck.BackColor = System.Drawing.Color.Transparent
        Me.Panel_VCheck.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_VCheck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_VCheck.Controls.Add(Me.CheckBox_VCheck)
        Me.Panel_VCheck.Location = New System.Drawing.Point(10, 20)
        Me.Panel_VCheck.Name = "Panel_VCheck"
        Me.Panel_VCheck.Size = New System.Drawing.Size(500, 22)
        Me.Panel_VCheck.TabIndex = 2
        '
        'CheckBox_VCheck
        '
        Me.CheckBox_VCheck.AutoSize = True
        Me.CheckBox_VCheck.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_VCheck.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_VCheck.Name = "CheckBox_VCheck"
        Me.CheckBox_VCheck.Size = New System.Drawing.Size(472, 17)
        Me.CheckBox_VCheck.TabIndex = 1
        Me.CheckBox_VCheck.Text = "_bei Programmstart automatisch Version auf Aktualität prüfen (Internet-Verbindung " & _
    "erforderlich) "
        Me.CheckBox_VCheck.UseVisualStyleBackColor = False
        '
        'btn_Apply
        '
        Me.btn_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btn_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btn_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Apply.ForeColor = System.Drawing.Color.Black
        Me.btn_Apply.Image = My.Resources.Resources.accept_16
        Me.btn_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Apply.Location = New System.Drawing.Point(279, 10)
        Me.btn_Apply.Name = "btn_Apply"
        Me.btn_Apply.Size = New System.Drawing.Size(116, 26)
        Me.btn_Apply.TabIndex = 7
        Me.btn_Apply.TabStop = False
        Me.btn_Apply.Text = "_Übernehmen"
        Me.btn_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Apply.UseVisualStyleBackColor = False
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.settings_32
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 2)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sytedex_settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.btn_Exit
        Me.ClientSize = New System.Drawing.Size(553, 327)
        Me.Controls.Add(Me.Panel_General)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.Controls.Add(Me.Button_Focus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sytedex_settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_sytedex_settings"
        Me.Panel_General.ResumeLayout(False)
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Language.ResumeLayout(False)
        Me.Panel_VCheck.ResumeLayout(False)
        Me.Panel_VCheck.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox_VCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_General As System.Windows.Forms.Panel
    Friend WithEvents Panel_Language As System.Windows.Forms.Panel
    Friend WithEvents Label_Language_Text As System.Windows.Forms.Label
    Friend WithEvents Button_Combo_Language As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Language As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Language As System.Windows.Forms.Label
    Friend WithEvents Panel_VCheck As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents btn_Apply As System.Windows.Forms.Button
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents lbl_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Button_Focus As System.Windows.Forms.Button

End Class
